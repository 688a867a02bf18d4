<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZGATEWAYitem
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtNum = New System.Windows.Forms.Label
        Me.txtTCPreg = New System.Windows.Forms.Label
        Me.txtTCPtag = New System.Windows.Forms.Label
        Me.txtRisorsa = New System.Windows.Forms.Label
        Me.txtAddr = New System.Windows.Forms.Label
        Me.txtTCPdt = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.txtNum.BackColor = System.Drawing.Color.RoyalBlue
        Me.txtNum.ForeColor = System.Drawing.Color.White
        Me.txtNum.Location = New System.Drawing.Point(3, 2)
        Me.txtNum.Size = New System.Drawing.Size(29, 16)
        Me.txtNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtTCPreg.BackColor = System.Drawing.Color.White
        Me.txtTCPreg.Location = New System.Drawing.Point(37, 2)
        Me.txtTCPreg.Size = New System.Drawing.Size(44, 16)
        Me.txtTCPtag.BackColor = System.Drawing.Color.White
        Me.txtTCPtag.Location = New System.Drawing.Point(86, 2)
        Me.txtTCPtag.Size = New System.Drawing.Size(140, 16)
        Me.txtRisorsa.BackColor = System.Drawing.Color.White
        Me.txtRisorsa.Location = New System.Drawing.Point(231, 2)
        Me.txtRisorsa.Size = New System.Drawing.Size(230, 16)
        Me.txtAddr.BackColor = System.Drawing.Color.White
        Me.txtAddr.Location = New System.Drawing.Point(466, 2)
        Me.txtAddr.Size = New System.Drawing.Size(60, 16)
        Me.txtTCPdt.BackColor = System.Drawing.Color.White
        Me.txtTCPdt.Location = New System.Drawing.Point(531, 2)
        Me.txtTCPdt.Size = New System.Drawing.Size(110, 16)
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.txtNum)
        Me.Controls.Add(Me.txtTCPreg)
        Me.Controls.Add(Me.txtTCPtag)
        Me.Controls.Add(Me.txtRisorsa)
        Me.Controls.Add(Me.txtAddr)
        Me.Controls.Add(Me.txtTCPdt)
        Me.Name = "ucZGATEWAYitem"
        Me.Size = New System.Drawing.Size(644, 21)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents txtNum As System.Windows.Forms.Label
    Friend WithEvents txtTCPreg As System.Windows.Forms.Label
    Friend WithEvents txtTCPtag As System.Windows.Forms.Label
    Friend WithEvents txtRisorsa As System.Windows.Forms.Label
    Friend WithEvents txtAddr As System.Windows.Forms.Label
    Friend WithEvents txtTCPdt As System.Windows.Forms.Label
End Class
