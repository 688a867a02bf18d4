<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScala
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScala))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.numIngressoInizioScala = New System.Windows.Forms.NumericUpDown
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numUscitaInizioScala = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.numUscitaFineScala = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.numIngressoFineScala = New System.Windows.Forms.NumericUpDown
        Me.lblFaultValue = New System.Windows.Forms.Label
        Me.numFault = New System.Windows.Forms.NumericUpDown
        Me.cmbAnaSize = New System.Windows.Forms.ComboBox
        Me.lblMBbit = New System.Windows.Forms.Label
        Me.cmbFaultMode = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        CType(Me.numIngressoInizioScala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUscitaInizioScala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUscitaFineScala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIngressoFineScala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOK.BackgroundImage = Global.EasyZLINK1.My.Resources.Resources.ok_trasp
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCancel.BackgroundImage = Nothing
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'numIngressoInizioScala
        '
        Me.numIngressoInizioScala.AccessibleDescription = Nothing
        Me.numIngressoInizioScala.AccessibleName = Nothing
        resources.ApplyResources(Me.numIngressoInizioScala, "numIngressoInizioScala")
        Me.numIngressoInizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIngressoInizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIngressoInizioScala.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.numIngressoInizioScala.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIngressoInizioScala.Name = "numIngressoInizioScala"
        Me.numIngressoInizioScala.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label67
        '
        Me.Label67.AccessibleDescription = Nothing
        Me.Label67.AccessibleName = Nothing
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'numUscitaInizioScala
        '
        Me.numUscitaInizioScala.AccessibleDescription = Nothing
        Me.numUscitaInizioScala.AccessibleName = Nothing
        resources.ApplyResources(Me.numUscitaInizioScala, "numUscitaInizioScala")
        Me.numUscitaInizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numUscitaInizioScala.ForeColor = System.Drawing.Color.Black
        Me.numUscitaInizioScala.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.numUscitaInizioScala.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUscitaInizioScala.Name = "numUscitaInizioScala"
        Me.numUscitaInizioScala.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'numUscitaFineScala
        '
        Me.numUscitaFineScala.AccessibleDescription = Nothing
        Me.numUscitaFineScala.AccessibleName = Nothing
        resources.ApplyResources(Me.numUscitaFineScala, "numUscitaFineScala")
        Me.numUscitaFineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numUscitaFineScala.ForeColor = System.Drawing.Color.Black
        Me.numUscitaFineScala.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.numUscitaFineScala.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUscitaFineScala.Name = "numUscitaFineScala"
        Me.numUscitaFineScala.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'numIngressoFineScala
        '
        Me.numIngressoFineScala.AccessibleDescription = Nothing
        Me.numIngressoFineScala.AccessibleName = Nothing
        resources.ApplyResources(Me.numIngressoFineScala, "numIngressoFineScala")
        Me.numIngressoFineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIngressoFineScala.ForeColor = System.Drawing.Color.Black
        Me.numIngressoFineScala.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.numIngressoFineScala.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIngressoFineScala.Name = "numIngressoFineScala"
        Me.numIngressoFineScala.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblFaultValue
        '
        Me.lblFaultValue.AccessibleDescription = Nothing
        Me.lblFaultValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblFaultValue, "lblFaultValue")
        Me.lblFaultValue.BackColor = System.Drawing.Color.Transparent
        Me.lblFaultValue.ForeColor = System.Drawing.Color.White
        Me.lblFaultValue.Name = "lblFaultValue"
        '
        'numFault
        '
        Me.numFault.AccessibleDescription = Nothing
        Me.numFault.AccessibleName = Nothing
        resources.ApplyResources(Me.numFault, "numFault")
        Me.numFault.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numFault.ForeColor = System.Drawing.Color.Black
        Me.numFault.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.numFault.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFault.Name = "numFault"
        Me.numFault.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbAnaSize
        '
        Me.cmbAnaSize.AccessibleDescription = Nothing
        Me.cmbAnaSize.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbAnaSize, "cmbAnaSize")
        Me.cmbAnaSize.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbAnaSize.BackgroundImage = Nothing
        Me.cmbAnaSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnaSize.ForeColor = System.Drawing.Color.Black
        Me.cmbAnaSize.FormattingEnabled = True
        Me.cmbAnaSize.Items.AddRange(New Object() {resources.GetString("cmbAnaSize.Items"), resources.GetString("cmbAnaSize.Items1"), resources.GetString("cmbAnaSize.Items2"), resources.GetString("cmbAnaSize.Items3")})
        Me.cmbAnaSize.Name = "cmbAnaSize"
        '
        'lblMBbit
        '
        Me.lblMBbit.AccessibleDescription = Nothing
        Me.lblMBbit.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMBbit, "lblMBbit")
        Me.lblMBbit.BackColor = System.Drawing.Color.Transparent
        Me.lblMBbit.ForeColor = System.Drawing.Color.White
        Me.lblMBbit.Name = "lblMBbit"
        '
        'cmbFaultMode
        '
        Me.cmbFaultMode.AccessibleDescription = Nothing
        Me.cmbFaultMode.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbFaultMode, "cmbFaultMode")
        Me.cmbFaultMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbFaultMode.BackgroundImage = Nothing
        Me.cmbFaultMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFaultMode.ForeColor = System.Drawing.Color.Black
        Me.cmbFaultMode.FormattingEnabled = True
        Me.cmbFaultMode.Items.AddRange(New Object() {resources.GetString("cmbFaultMode.Items"), resources.GetString("cmbFaultMode.Items1")})
        Me.cmbFaultMode.Name = "cmbFaultMode"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'frmScala
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.EasyZLINK1.My.Resources.Resources.Sfondo_Easy_New2
        Me.Controls.Add(Me.cmbFaultMode)
        Me.Controls.Add(Me.cmbAnaSize)
        Me.Controls.Add(Me.lblMBbit)
        Me.Controls.Add(Me.numFault)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.numUscitaFineScala)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.numIngressoFineScala)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numUscitaInizioScala)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.numIngressoInizioScala)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblFaultValue)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScala"
        CType(Me.numIngressoInizioScala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUscitaInizioScala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUscitaFineScala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numIngressoFineScala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numIngressoInizioScala As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numUscitaInizioScala As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numUscitaFineScala As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numIngressoFineScala As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFaultValue As System.Windows.Forms.Label
    Friend WithEvents numFault As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbAnaSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblMBbit As System.Windows.Forms.Label
    Friend WithEvents cmbFaultMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
