<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDigitale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkInvert = New System.Windows.Forms.CheckBox
        Me.lblFault = New System.Windows.Forms.Label
        Me.cmbFault = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'chkInvert
        '
        Me.chkInvert.Location = New System.Drawing.Point(20, 20)
        Me.chkInvert.Name = "chkInvert"
        Me.chkInvert.Size = New System.Drawing.Size(260, 24)
        Me.chkInvert.Text = "Invert the signal"
        '
        'lblFault
        '
        Me.lblFault.Location = New System.Drawing.Point(20, 56)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.Size = New System.Drawing.Size(260, 20)
        Me.lblFault.Text = "Output on fault"
        '
        'cmbFault
        '
        Me.cmbFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFault.Items.AddRange(New Object() {"Hold", "0 (OFF)", "1 (ON)"})
        Me.cmbFault.Location = New System.Drawing.Point(20, 78)
        Me.cmbFault.Name = "cmbFault"
        Me.cmbFault.Size = New System.Drawing.Size(260, 21)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(60, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 30)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(160, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 30)
        Me.btnCancel.Text = "Cancel"
        '
        'frmDigitale
        '
        Me.ClientSize = New System.Drawing.Size(300, 170)
        Me.Controls.Add(Me.chkInvert)
        Me.Controls.Add(Me.lblFault)
        Me.Controls.Add(Me.cmbFault)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDigitale"
        Me.Text = "Logic"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkInvert As System.Windows.Forms.CheckBox
    Friend WithEvents lblFault As System.Windows.Forms.Label
    Friend WithEvents cmbFault As System.Windows.Forms.ComboBox
End Class
