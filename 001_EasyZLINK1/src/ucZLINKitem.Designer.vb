<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZLINKitem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtNum = New System.Windows.Forms.Label()
        Me.txtSrg = New System.Windows.Forms.Label()
        Me.txtDst = New System.Windows.Forms.Label()
        Me.pbConnect = New System.Windows.Forms.PictureBox()
        CType(Me.pbConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNum
        '
        Me.txtNum.AutoSize = True
        Me.txtNum.BackColor = System.Drawing.Color.RoyalBlue
        Me.txtNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtNum.ForeColor = System.Drawing.Color.White
        Me.txtNum.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtNum.Location = New System.Drawing.Point(3, 2)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(36, 25)
        Me.txtNum.TabIndex = 188
        Me.txtNum.Text = "50"
        '
        'txtSrg
        '
        Me.txtSrg.BackColor = System.Drawing.Color.White
        Me.txtSrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtSrg.ForeColor = System.Drawing.Color.Black
        Me.txtSrg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSrg.Location = New System.Drawing.Point(39, 1)
        Me.txtSrg.Name = "txtSrg"
        Me.txtSrg.Size = New System.Drawing.Size(213, 27)
        Me.txtSrg.TabIndex = 189
        Me.txtSrg.Text = "50"
        '
        'txtDst
        '
        Me.txtDst.BackColor = System.Drawing.Color.White
        Me.txtDst.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtDst.ForeColor = System.Drawing.Color.Black
        Me.txtDst.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtDst.Location = New System.Drawing.Point(426, 1)
        Me.txtDst.Name = "txtDst"
        Me.txtDst.Size = New System.Drawing.Size(221, 27)
        Me.txtDst.TabIndex = 190
        Me.txtDst.Text = "50"
        '
        'pbConnect
        '
        Me.pbConnect.Image = My.Resources.Resources.ConnectDigital
        Me.pbConnect.Location = New System.Drawing.Point(252, 1)
        Me.pbConnect.Name = "pbConnect"
        Me.pbConnect.Size = New System.Drawing.Size(174, 27)
        Me.pbConnect.TabIndex = 193
        Me.pbConnect.TabStop = False
        '
        'ucZLINKitem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.pbConnect)
        Me.Controls.Add(Me.txtDst)
        Me.Controls.Add(Me.txtSrg)
        Me.Controls.Add(Me.txtNum)
        Me.Name = "ucZLINKitem"
        Me.Size = New System.Drawing.Size(650, 29)
        CType(Me.pbConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNum As System.Windows.Forms.Label
    Friend WithEvents txtSrg As System.Windows.Forms.Label
    Friend WithEvents txtDst As System.Windows.Forms.Label
    Friend WithEvents pbConnect As System.Windows.Forms.PictureBox

End Class
