<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZLINKstatItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSrg = New System.Windows.Forms.Label()
        Me.txtDst = New System.Windows.Forms.Label()
        Me.pbConnect = New System.Windows.Forms.PictureBox()
        Me.pnlFailRead = New System.Windows.Forms.Panel()
        Me.pnlFailWrite = New System.Windows.Forms.Panel()
        CType(Me.pbConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSrg
        '
        Me.txtSrg.BackColor = System.Drawing.Color.White
        Me.txtSrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtSrg.ForeColor = System.Drawing.Color.Black
        Me.txtSrg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtSrg.Location = New System.Drawing.Point(3, 1)
        Me.txtSrg.Name = "txtSrg"
        Me.txtSrg.Size = New System.Drawing.Size(207, 27)
        Me.txtSrg.TabIndex = 189
        Me.txtSrg.Text = "50"
        '
        'txtDst
        '
        Me.txtDst.BackColor = System.Drawing.Color.White
        Me.txtDst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDst.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtDst.ForeColor = System.Drawing.Color.Black
        Me.txtDst.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtDst.Location = New System.Drawing.Point(411, 1)
        Me.txtDst.Name = "txtDst"
        Me.txtDst.Size = New System.Drawing.Size(207, 27)
        Me.txtDst.TabIndex = 190
        Me.txtDst.Text = "50"
        '
        'pbConnect
        '
        Me.pbConnect.Image = My.Resources.Resources.ConnectDigital
        Me.pbConnect.Location = New System.Drawing.Point(237, 1)
        Me.pbConnect.Name = "pbConnect"
        Me.pbConnect.Size = New System.Drawing.Size(174, 27)
        Me.pbConnect.TabIndex = 193
        Me.pbConnect.TabStop = False
        '
        'pnlFailRead
        '
        Me.pnlFailRead.BackColor = System.Drawing.Color.Red
        Me.pnlFailRead.Location = New System.Drawing.Point(210, 1)
        Me.pnlFailRead.Name = "pnlFailRead"
        Me.pnlFailRead.Size = New System.Drawing.Size(27, 27)
        Me.pnlFailRead.TabIndex = 194
        '
        'pnlFailWrite
        '
        Me.pnlFailWrite.BackColor = System.Drawing.Color.Red
        Me.pnlFailWrite.Location = New System.Drawing.Point(618, 1)
        Me.pnlFailWrite.Name = "pnlFailWrite"
        Me.pnlFailWrite.Size = New System.Drawing.Size(27, 27)
        Me.pnlFailWrite.TabIndex = 195
        '
        'ucZLINKstatItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.pnlFailWrite)
        Me.Controls.Add(Me.pnlFailRead)
        Me.Controls.Add(Me.pbConnect)
        Me.Controls.Add(Me.txtDst)
        Me.Controls.Add(Me.txtSrg)
        Me.Name = "ucZLINKstatItem"
        Me.Size = New System.Drawing.Size(650, 29)
        CType(Me.pbConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSrg As System.Windows.Forms.Label
    Friend WithEvents txtDst As System.Windows.Forms.Label
    Friend WithEvents pbConnect As System.Windows.Forms.PictureBox
    Friend WithEvents pnlFailRead As System.Windows.Forms.Panel
    Friend WithEvents pnlFailWrite As System.Windows.Forms.Panel

End Class
