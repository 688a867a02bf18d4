Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.ButtonHome = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New EasyZSG.DratefenTabControl()
        Me.TabPage35 = New EasyZSG.DratefenTabPage()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label_versione = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TabPage30 = New EasyZSG.DratefenTabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnRicercaMan = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TabPage31 = New EasyZSG.DratefenTabPage()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.TabPage2 = New EasyZSG.DratefenTabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox11 = New EasyZSG.DratefenGroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxMode = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ComboBoxMeasureUnit = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBox10 = New EasyZSG.DratefenGroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.SenseRatio = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DratefenGroupBoxCellFullScale = New EasyZSG.DratefenGroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CellFullScale = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxUnitCellFullScale = New System.Windows.Forms.TextBox()
        Me.GroupBoxKnownWeight = New EasyZSG.DratefenGroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.KnownWeight = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxKnonWeight = New System.Windows.Forms.TextBox()
        Me.GroupBoxADCPolarity = New EasyZSG.DratefenGroupBox()
        Me.ComboBoxADCPolarity = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ComboBoxFPConfig = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New EasyZSG.DratefenTabPage()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox12 = New EasyZSG.DratefenGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SampleNr = New System.Windows.Forms.NumericUpDown()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxADCSpeed = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBoxHysteresis = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBoxResolution = New EasyZSG.DratefenGroupBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.NumericUpDownResolution = New System.Windows.Forms.NumericUpDown()
        Me.TabPage4 = New EasyZSG.DratefenTabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxInOutSelect = New System.Windows.Forms.ComboBox()
        Me.GroupBoxDigOutConf = New EasyZSG.DratefenGroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxOutMode = New System.Windows.Forms.ComboBox()
        Me.GroupBoxNCNO = New EasyZSG.DratefenGroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxNoNcOut = New System.Windows.Forms.ComboBox()
        Me.GroupBoxThreshold = New EasyZSG.DratefenGroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Threshold = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxThreshold = New System.Windows.Forms.TextBox()
        Me.TabPage26 = New EasyZSG.DratefenTabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBoxDip1Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip2Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip3Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip4Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip5Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip6Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip7Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip8Completed = New System.Windows.Forms.PictureBox()
        Me.LabelDIP1 = New System.Windows.Forms.Label()
        Me.LabelDIP2 = New System.Windows.Forms.Label()
        Me.LabelDIP3 = New System.Windows.Forms.Label()
        Me.LabelDIP4 = New System.Windows.Forms.Label()
        Me.LabelDIP5 = New System.Windows.Forms.Label()
        Me.LabelDIP6 = New System.Windows.Forms.Label()
        Me.LabelDIP7 = New System.Windows.Forms.Label()
        Me.LabelDIP8 = New System.Windows.Forms.Label()
        Me.LabelBaud = New System.Windows.Forms.Label()
        Me.LabelAddr = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.ButtonTornaMenuCfg = New System.Windows.Forms.Button()
        Me.TabPage27 = New EasyZSG.DratefenTabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnTestCfg = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TabPage28 = New EasyZSG.DratefenTabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.btnLoadStrum = New System.Windows.Forms.Button()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.TabPage29 = New EasyZSG.DratefenTabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSendStrum = New System.Windows.Forms.Button()
        Me.btnChangeCfg = New System.Windows.Forms.Button()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.TabPage33 = New EasyZSG.DratefenTabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBoxFuncMode = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TextBoxADCPolarity = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TextBoxFPConfig = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBoxRatioVal = New System.Windows.Forms.TextBox()
        Me.TextBoxRatioFrom = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TextBoxAnalogOut = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxDigitalInOut = New System.Windows.Forms.TextBox()
        Me.GroupBoxContatori = New EasyZSG.DratefenGroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBoxADCVAL = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBoxInteger = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.TextBoxNETWeight = New System.Windows.Forms.TextBox()
        Me.ButtonGetTareRAM = New System.Windows.Forms.Button()
        Me.PictureBoxStable = New System.Windows.Forms.PictureBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.PictureBoxNegative = New System.Windows.Forms.PictureBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.PictureBoxOverweight = New System.Windows.Forms.PictureBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.PictureBoxThreshold = New System.Windows.Forms.PictureBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.NumericUpDownKnownWeight = New System.Windows.Forms.NumericUpDown()
        Me.pBarReading = New System.Windows.Forms.ProgressBar()
        Me.ButtonCellCalibration = New System.Windows.Forms.Button()
        Me.TabPage1 = New EasyZSG.DratefenTabPage()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBox18 = New EasyZSG.DratefenGroupBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.cmbModbusBaud = New System.Windows.Forms.ComboBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cmbModbusParity = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.numModbusAddr = New System.Windows.Forms.NumericUpDown()
        Me.TabPage7 = New EasyZSG.DratefenTabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox14 = New EasyZSG.DratefenGroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.DWeight = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxDPeso = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DTime = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.cmbMBon = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBoxProtocol = New EasyZSG.DratefenGroupBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.NumericUpDownModbusNewAddr = New System.Windows.Forms.NumericUpDown()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.ComboBoxNewBaud = New System.Windows.Forms.ComboBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.ComboBoxNewParity = New System.Windows.Forms.ComboBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.NumericUpDownDelay = New System.Windows.Forms.NumericUpDown()
        Me.TabPage5 = New EasyZSG.DratefenTabPage()
        Me.LabelTitolo = New System.Windows.Forms.Label()
        Me.DratefenGroupBox9 = New EasyZSG.DratefenGroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.ButtonGetTareFLASHUNKNOWN = New System.Windows.Forms.Button()
        Me.DratefenGroupBox8 = New EasyZSG.DratefenGroupBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TextBoxADCVALWithout = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBoxNetWithout = New System.Windows.Forms.TextBox()
        Me.DratefenGroupBox17 = New EasyZSG.DratefenGroupBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.ButtonEndCalWithout = New System.Windows.Forms.Button()
        Me.ProgressBarWithout = New System.Windows.Forms.ProgressBar()
        Me.TabPage6 = New EasyZSG.DratefenTabPage()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox2 = New EasyZSG.DratefenGroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ButtonGetTareKnown = New System.Windows.Forms.Button()
        Me.DratefenGroupBox3 = New EasyZSG.DratefenGroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ButtonGetKnown = New System.Windows.Forms.Button()
        Me.DratefenGroupBox4 = New EasyZSG.DratefenGroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ButtonEndCalWith = New System.Windows.Forms.Button()
        Me.DratefenGroupBox7 = New EasyZSG.DratefenGroupBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TextBoxADCVALWith = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBoxNETWEIGHTwith = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.ProgressBarWith = New System.Windows.Forms.ProgressBar()
        Me.TabPage8 = New EasyZSG.DratefenTabPage()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PictureBoxDip1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip5 = New System.Windows.Forms.PictureBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.ButtonSendConfigurationAndCell = New System.Windows.Forms.Button()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabPage9 = New EasyZSG.DratefenTabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBoxOutType = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBox13 = New EasyZSG.DratefenGroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox100Out = New System.Windows.Forms.TextBox()
        Me.TextBoxUnitMis100Out = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.MaxOutWeight = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxUnitMeasOut100 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TextBox0Out = New System.Windows.Forms.TextBox()
        Me.TextBoxUnitMis0Out = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.MinOutWeight = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxUnitMeasOut0 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.DratefenGroupBox11.SuspendLayout()
        Me.DratefenGroupBox10.SuspendLayout()
        CType(Me.SenseRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBoxCellFullScale.SuspendLayout()
        CType(Me.CellFullScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxKnownWeight.SuspendLayout()
        CType(Me.KnownWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxADCPolarity.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.DratefenGroupBox12.SuspendLayout()
        CType(Me.SampleNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBoxResolution.SuspendLayout()
        CType(Me.NumericUpDownResolution, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBoxDigOutConf.SuspendLayout()
        Me.GroupBoxNCNO.SuspendLayout()
        Me.GroupBoxThreshold.SuspendLayout()
        CType(Me.Threshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage26.SuspendLayout()
        CType(Me.PictureBoxDip1Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip2Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip3Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip4Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip5Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip6Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip7Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip8Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.GroupBoxContatori.SuspendLayout()
        CType(Me.PictureBoxStable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNegative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOverweight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownKnownWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.DratefenGroupBox18.SuspendLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.DratefenGroupBox14.SuspendLayout()
        CType(Me.DWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBoxProtocol.SuspendLayout()
        CType(Me.NumericUpDownModbusNewAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.DratefenGroupBox9.SuspendLayout()
        Me.DratefenGroupBox8.SuspendLayout()
        Me.DratefenGroupBox17.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.DratefenGroupBox2.SuspendLayout()
        Me.DratefenGroupBox3.SuspendLayout()
        Me.DratefenGroupBox4.SuspendLayout()
        Me.DratefenGroupBox7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.PictureBoxDip1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.DratefenGroupBox13.SuspendLayout()
        CType(Me.MaxOutWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinOutWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.LinguaToolStripMenuItem, Me.InformazioniToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(600, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Working folder..."
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Text = "Exit"
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        Me.LinguaToolStripMenuItem.Text = "Language"
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.AggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.Text = "?"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AggiornamentoToolStripMenuItem
        '
        Me.AggiornamentoToolStripMenuItem.Name = "AggiornamentoToolStripMenuItem"
        Me.AggiornamentoToolStripMenuItem.Text = "Check for update"
        '
        'ButtonHome
        '
        Me.ButtonHome.Location = New System.Drawing.Point(12, 400)
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.Size = New System.Drawing.Size(80, 28)
        Me.ButtonHome.TabIndex = 1
        Me.ButtonHome.Text = "Home"
        Me.ButtonHome.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(102, 400)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 28)
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.Location = New System.Drawing.Point(420, 400)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(80, 28)
        Me.btnIndietro.TabIndex = 3
        Me.btnIndietro.Text = "< Back"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Location = New System.Drawing.Point(510, 400)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(80, 28)
        Me.btnAvanti.TabIndex = 4
        Me.btnAvanti.Text = "Forward >"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'txtStato
        '
        Me.txtStato.Location = New System.Drawing.Point(12, 440)
        Me.txtStato.Name = "txtStato"
        Me.txtStato.Size = New System.Drawing.Size(576, 20)
        Me.txtStato.TabIndex = 5
        Me.txtStato.ReadOnly = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'Timer3
        '
        Me.Timer3.Interval = 50
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage31)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.TabPage28)
        Me.TabControl1.Controls.Add(Me.TabPage29)
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(12, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(576, 362)
        Me.TabControl1.TabIndex = 6
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.Label123)
        Me.TabPage35.Controls.Add(Me.Label_versione)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(560, 336)
        Me.TabPage35.TabIndex = 7
        Me.TabPage35.Text = "Welcome"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label123.Location = New System.Drawing.Point(20, 30)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(520, 24)
        Me.Label123.TabIndex = 8
        Me.Label123.Text = "Configuration wizard for the load-cell converter"
        '
        'Label_versione
        '
        Me.Label_versione.Location = New System.Drawing.Point(20, 70)
        Me.Label_versione.Name = "Label_versione"
        Me.Label_versione.Size = New System.Drawing.Size(300, 17)
        Me.Label_versione.TabIndex = 9
        Me.Label_versione.Text = "VER"
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(20, 110)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(520, 17)
        Me.Label124.TabIndex = 10
        Me.Label124.Text = "Press Forward to begin."
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.btnRicercaMan)
        Me.TabPage30.Controls.Add(Me.Label60)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.Label85)
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(560, 336)
        Me.TabPage30.TabIndex = 11
        Me.TabPage30.Text = "Connection"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(20, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(520, 17)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "How do you want to reach the converter?"
        '
        'btnRicercaAut
        '
        Me.btnRicercaAut.Location = New System.Drawing.Point(20, 50)
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.Size = New System.Drawing.Size(170, 28)
        Me.btnRicercaAut.TabIndex = 13
        Me.btnRicercaAut.Text = "Automatic search"
        Me.btnRicercaAut.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(200, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(340, 17)
        Me.Label33.TabIndex = 14
        Me.Label33.Text = "Tries every serial port, speed and address 1-15."
        '
        'btnRicercaMan
        '
        Me.btnRicercaMan.Location = New System.Drawing.Point(20, 100)
        Me.btnRicercaMan.Name = "btnRicercaMan"
        Me.btnRicercaMan.Size = New System.Drawing.Size(170, 28)
        Me.btnRicercaMan.TabIndex = 15
        Me.btnRicercaMan.Text = "Manual connection"
        Me.btnRicercaMan.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(200, 106)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(340, 17)
        Me.Label60.TabIndex = 16
        Me.Label60.Text = "Choose port, speed, parity and address yourself."
        '
        'btnOffline
        '
        Me.btnOffline.Location = New System.Drawing.Point(20, 150)
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.Size = New System.Drawing.Size(170, 28)
        Me.btnOffline.TabIndex = 17
        Me.btnOffline.Text = "Offline"
        Me.btnOffline.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(200, 156)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(340, 17)
        Me.Label85.TabIndex = 18
        Me.Label85.Text = "Prepare a configuration with no device."
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(560, 336)
        Me.TabPage31.TabIndex = 19
        Me.TabPage31.Text = "Automatic search"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label106.Location = New System.Drawing.Point(20, 20)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(520, 17)
        Me.Label106.TabIndex = 20
        Me.Label106.Text = "Searching for the converter..."
        '
        'pBarRicercaAut
        '
        Me.pBarRicercaAut.Location = New System.Drawing.Point(20, 60)
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Size = New System.Drawing.Size(510, 18)
        Me.pBarRicercaAut.TabIndex = 21
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(20, 90)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(520, 17)
        Me.Label107.TabIndex = 22
        Me.Label107.Text = "The search tries each port, speed and address in turn."
        '
        'btnStopRicAut
        '
        Me.btnStopRicAut.Location = New System.Drawing.Point(20, 130)
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.Size = New System.Drawing.Size(120, 28)
        Me.btnStopRicAut.TabIndex = 23
        Me.btnStopRicAut.Text = "Stop"
        Me.btnStopRicAut.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBox11)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBox10)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBoxCellFullScale)
        Me.TabPage2.Controls.Add(Me.GroupBoxKnownWeight)
        Me.TabPage2.Controls.Add(Me.GroupBoxADCPolarity)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.ComboBoxFPConfig)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(560, 336)
        Me.TabPage2.TabIndex = 24
        Me.TabPage2.Text = "Load cell"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(20, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(520, 17)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Load cell"
        '
        'DratefenGroupBox11
        '
        Me.DratefenGroupBox11.Controls.Add(Me.Label8)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxMode)
        Me.DratefenGroupBox11.Controls.Add(Me.Label65)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxMeasureUnit)
        Me.DratefenGroupBox11.Location = New System.Drawing.Point(20, 30)
        Me.DratefenGroupBox11.Name = "DratefenGroupBox11"
        Me.DratefenGroupBox11.Size = New System.Drawing.Size(250, 90)
        Me.DratefenGroupBox11.TabIndex = 26
        Me.DratefenGroupBox11.Text = "Mode"
        Me.DratefenGroupBox11.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 17)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Mode"
        '
        'ComboBoxMode
        '
        Me.ComboBoxMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode.FormattingEnabled = True
        Me.ComboBoxMode.Items.AddRange(New Object() {"Without known weight", "With known weight"})
        Me.ComboBoxMode.Location = New System.Drawing.Point(100, 20)
        Me.ComboBoxMode.Name = "ComboBoxMode"
        Me.ComboBoxMode.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxMode.TabIndex = 28
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(10, 55)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(90, 17)
        Me.Label65.TabIndex = 29
        Me.Label65.Text = "Unit"
        '
        'ComboBoxMeasureUnit
        '
        Me.ComboBoxMeasureUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMeasureUnit.FormattingEnabled = True
        Me.ComboBoxMeasureUnit.Items.AddRange(New Object() {"g", "kg", "t", "lb", "N", "kN", "unit"})
        Me.ComboBoxMeasureUnit.Location = New System.Drawing.Point(100, 53)
        Me.ComboBoxMeasureUnit.Name = "ComboBoxMeasureUnit"
        Me.ComboBoxMeasureUnit.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxMeasureUnit.TabIndex = 30
        '
        'DratefenGroupBox10
        '
        Me.DratefenGroupBox10.Controls.Add(Me.Label48)
        Me.DratefenGroupBox10.Controls.Add(Me.SenseRatio)
        Me.DratefenGroupBox10.Controls.Add(Me.Label14)
        Me.DratefenGroupBox10.Location = New System.Drawing.Point(290, 30)
        Me.DratefenGroupBox10.Name = "DratefenGroupBox10"
        Me.DratefenGroupBox10.Size = New System.Drawing.Size(250, 90)
        Me.DratefenGroupBox10.TabIndex = 31
        Me.DratefenGroupBox10.Text = "Sense ratio"
        Me.DratefenGroupBox10.TabStop = False
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 22)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(90, 17)
        Me.Label48.TabIndex = 32
        Me.Label48.Text = "mV/V"
        '
        'SenseRatio
        '
        Me.SenseRatio.DecimalPlaces = 4
        Me.SenseRatio.Location = New System.Drawing.Point(100, 20)
        Me.SenseRatio.Name = "SenseRatio"
        Me.SenseRatio.Size = New System.Drawing.Size(140, 20)
        Me.SenseRatio.TabIndex = 33
        Me.SenseRatio.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(230, 17)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Cell sensitivity"
        '
        'DratefenGroupBoxCellFullScale
        '
        Me.DratefenGroupBoxCellFullScale.Controls.Add(Me.Label53)
        Me.DratefenGroupBoxCellFullScale.Controls.Add(Me.CellFullScale)
        Me.DratefenGroupBoxCellFullScale.Controls.Add(Me.TextBoxUnitCellFullScale)
        Me.DratefenGroupBoxCellFullScale.Location = New System.Drawing.Point(20, 130)
        Me.DratefenGroupBoxCellFullScale.Name = "DratefenGroupBoxCellFullScale"
        Me.DratefenGroupBoxCellFullScale.Size = New System.Drawing.Size(250, 70)
        Me.DratefenGroupBoxCellFullScale.TabIndex = 35
        Me.DratefenGroupBoxCellFullScale.Text = "Cell full scale"
        Me.DratefenGroupBoxCellFullScale.TabStop = False
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(10, 30)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 17)
        Me.Label53.TabIndex = 36
        Me.Label53.Text = "Full scale"
        '
        'CellFullScale
        '
        Me.CellFullScale.DecimalPlaces = 3
        Me.CellFullScale.Location = New System.Drawing.Point(90, 28)
        Me.CellFullScale.Name = "CellFullScale"
        Me.CellFullScale.Size = New System.Drawing.Size(100, 20)
        Me.CellFullScale.TabIndex = 37
        Me.CellFullScale.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.CellFullScale.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'TextBoxUnitCellFullScale
        '
        Me.TextBoxUnitCellFullScale.Location = New System.Drawing.Point(195, 28)
        Me.TextBoxUnitCellFullScale.Name = "TextBoxUnitCellFullScale"
        Me.TextBoxUnitCellFullScale.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxUnitCellFullScale.TabIndex = 38
        Me.TextBoxUnitCellFullScale.ReadOnly = True
        '
        'GroupBoxKnownWeight
        '
        Me.GroupBoxKnownWeight.Controls.Add(Me.Label55)
        Me.GroupBoxKnownWeight.Controls.Add(Me.KnownWeight)
        Me.GroupBoxKnownWeight.Controls.Add(Me.TextBoxKnonWeight)
        Me.GroupBoxKnownWeight.Location = New System.Drawing.Point(290, 130)
        Me.GroupBoxKnownWeight.Name = "GroupBoxKnownWeight"
        Me.GroupBoxKnownWeight.Size = New System.Drawing.Size(250, 70)
        Me.GroupBoxKnownWeight.TabIndex = 39
        Me.GroupBoxKnownWeight.Text = "Known weight"
        Me.GroupBoxKnownWeight.TabStop = False
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(10, 30)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(80, 17)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "Weight"
        '
        'KnownWeight
        '
        Me.KnownWeight.DecimalPlaces = 3
        Me.KnownWeight.Location = New System.Drawing.Point(90, 28)
        Me.KnownWeight.Name = "KnownWeight"
        Me.KnownWeight.Size = New System.Drawing.Size(100, 20)
        Me.KnownWeight.TabIndex = 41
        Me.KnownWeight.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.KnownWeight.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'TextBoxKnonWeight
        '
        Me.TextBoxKnonWeight.Location = New System.Drawing.Point(195, 28)
        Me.TextBoxKnonWeight.Name = "TextBoxKnonWeight"
        Me.TextBoxKnonWeight.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxKnonWeight.TabIndex = 42
        Me.TextBoxKnonWeight.ReadOnly = True
        '
        'GroupBoxADCPolarity
        '
        Me.GroupBoxADCPolarity.Controls.Add(Me.ComboBoxADCPolarity)
        Me.GroupBoxADCPolarity.Location = New System.Drawing.Point(20, 210)
        Me.GroupBoxADCPolarity.Name = "GroupBoxADCPolarity"
        Me.GroupBoxADCPolarity.Size = New System.Drawing.Size(250, 60)
        Me.GroupBoxADCPolarity.TabIndex = 43
        Me.GroupBoxADCPolarity.Text = "ADC polarity"
        Me.GroupBoxADCPolarity.TabStop = False
        '
        'ComboBoxADCPolarity
        '
        Me.ComboBoxADCPolarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxADCPolarity.FormattingEnabled = True
        Me.ComboBoxADCPolarity.Items.AddRange(New Object() {"Bipolar", "Unipolar"})
        Me.ComboBoxADCPolarity.Location = New System.Drawing.Point(10, 25)
        Me.ComboBoxADCPolarity.Name = "ComboBoxADCPolarity"
        Me.ComboBoxADCPolarity.Size = New System.Drawing.Size(230, 21)
        Me.ComboBoxADCPolarity.TabIndex = 44
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(290, 215)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(250, 17)
        Me.Label64.TabIndex = 45
        Me.Label64.Text = "Float word order"
        '
        'ComboBoxFPConfig
        '
        Me.ComboBoxFPConfig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFPConfig.FormattingEnabled = True
        Me.ComboBoxFPConfig.Items.AddRange(New Object() {"H/L standard", "L/H"})
        Me.ComboBoxFPConfig.Location = New System.Drawing.Point(290, 240)
        Me.ComboBoxFPConfig.Name = "ComboBoxFPConfig"
        Me.ComboBoxFPConfig.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxFPConfig.TabIndex = 46
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.DratefenGroupBox12)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.ComboBoxADCSpeed)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.ComboBoxHysteresis)
        Me.TabPage3.Controls.Add(Me.DratefenGroupBoxResolution)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(560, 336)
        Me.TabPage3.TabIndex = 47
        Me.TabPage3.Text = "ADC"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label67.Location = New System.Drawing.Point(20, 8)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(520, 17)
        Me.Label67.TabIndex = 48
        Me.Label67.Text = "Acquisition"
        '
        'DratefenGroupBox12
        '
        Me.DratefenGroupBox12.Controls.Add(Me.Label9)
        Me.DratefenGroupBox12.Controls.Add(Me.SampleNr)
        Me.DratefenGroupBox12.Controls.Add(Me.Label88)
        Me.DratefenGroupBox12.Location = New System.Drawing.Point(20, 30)
        Me.DratefenGroupBox12.Name = "DratefenGroupBox12"
        Me.DratefenGroupBox12.Size = New System.Drawing.Size(250, 80)
        Me.DratefenGroupBox12.TabIndex = 49
        Me.DratefenGroupBox12.Text = "Filter"
        Me.DratefenGroupBox12.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 17)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Samples"
        '
        'SampleNr
        '
        Me.SampleNr.Location = New System.Drawing.Point(130, 23)
        Me.SampleNr.Name = "SampleNr"
        Me.SampleNr.Size = New System.Drawing.Size(110, 20)
        Me.SampleNr.TabIndex = 51
        Me.SampleNr.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(10, 52)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(230, 17)
        Me.Label88.TabIndex = 52
        Me.Label88.Text = "Number of samples averaged"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(290, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 17)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "ADC speed"
        '
        'ComboBoxADCSpeed
        '
        Me.ComboBoxADCSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxADCSpeed.FormattingEnabled = True
        Me.ComboBoxADCSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxADCSpeed.Location = New System.Drawing.Point(410, 38)
        Me.ComboBoxADCSpeed.Name = "ComboBoxADCSpeed"
        Me.ComboBoxADCSpeed.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxADCSpeed.TabIndex = 54
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(290, 75)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 17)
        Me.Label57.TabIndex = 55
        Me.Label57.Text = "Resolution"
        '
        'ComboBoxHysteresis
        '
        Me.ComboBoxHysteresis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHysteresis.FormattingEnabled = True
        Me.ComboBoxHysteresis.Items.AddRange(New Object() {"Max", "Set value"})
        Me.ComboBoxHysteresis.Location = New System.Drawing.Point(410, 73)
        Me.ComboBoxHysteresis.Name = "ComboBoxHysteresis"
        Me.ComboBoxHysteresis.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxHysteresis.TabIndex = 56
        '
        'DratefenGroupBoxResolution
        '
        Me.DratefenGroupBoxResolution.Controls.Add(Me.Label108)
        Me.DratefenGroupBoxResolution.Controls.Add(Me.NumericUpDownResolution)
        Me.DratefenGroupBoxResolution.Location = New System.Drawing.Point(20, 130)
        Me.DratefenGroupBoxResolution.Name = "DratefenGroupBoxResolution"
        Me.DratefenGroupBoxResolution.Size = New System.Drawing.Size(250, 70)
        Me.DratefenGroupBoxResolution.TabIndex = 57
        Me.DratefenGroupBoxResolution.Text = "Resolution value"
        Me.DratefenGroupBoxResolution.TabStop = False
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(10, 30)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(100, 17)
        Me.Label108.TabIndex = 58
        Me.Label108.Text = "Resolution"
        '
        'NumericUpDownResolution
        '
        Me.NumericUpDownResolution.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownResolution.Location = New System.Drawing.Point(110, 28)
        Me.NumericUpDownResolution.Name = "NumericUpDownResolution"
        Me.NumericUpDownResolution.Size = New System.Drawing.Size(130, 20)
        Me.NumericUpDownResolution.TabIndex = 59
        Me.NumericUpDownResolution.Maximum = New Decimal(New Integer() {127000, 0, 0, 0})
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.ComboBoxInOutSelect)
        Me.TabPage4.Controls.Add(Me.GroupBoxDigOutConf)
        Me.TabPage4.Controls.Add(Me.GroupBoxNCNO)
        Me.TabPage4.Controls.Add(Me.GroupBoxThreshold)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(560, 336)
        Me.TabPage4.TabIndex = 60
        Me.TabPage4.Text = "Digital I/O"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(20, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(520, 17)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "Digital input/output"
        '
        'ComboBoxInOutSelect
        '
        Me.ComboBoxInOutSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInOutSelect.FormattingEnabled = True
        Me.ComboBoxInOutSelect.Items.AddRange(New Object() {"OUTPUT", "INPUT"})
        Me.ComboBoxInOutSelect.Location = New System.Drawing.Point(20, 35)
        Me.ComboBoxInOutSelect.Name = "ComboBoxInOutSelect"
        Me.ComboBoxInOutSelect.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxInOutSelect.TabIndex = 62
        '
        'GroupBoxDigOutConf
        '
        Me.GroupBoxDigOutConf.Controls.Add(Me.Label15)
        Me.GroupBoxDigOutConf.Controls.Add(Me.ComboBoxOutMode)
        Me.GroupBoxDigOutConf.Location = New System.Drawing.Point(20, 70)
        Me.GroupBoxDigOutConf.Name = "GroupBoxDigOutConf"
        Me.GroupBoxDigOutConf.Size = New System.Drawing.Size(250, 70)
        Me.GroupBoxDigOutConf.TabIndex = 63
        Me.GroupBoxDigOutConf.Text = "Output mode"
        Me.GroupBoxDigOutConf.TabStop = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 17)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "Mode"
        '
        'ComboBoxOutMode
        '
        Me.ComboBoxOutMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOutMode.FormattingEnabled = True
        Me.ComboBoxOutMode.Items.AddRange(New Object() {"Stability", "Threshold"})
        Me.ComboBoxOutMode.Location = New System.Drawing.Point(90, 28)
        Me.ComboBoxOutMode.Name = "ComboBoxOutMode"
        Me.ComboBoxOutMode.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxOutMode.TabIndex = 65
        '
        'GroupBoxNCNO
        '
        Me.GroupBoxNCNO.Controls.Add(Me.Label11)
        Me.GroupBoxNCNO.Controls.Add(Me.ComboBoxNoNcOut)
        Me.GroupBoxNCNO.Location = New System.Drawing.Point(290, 70)
        Me.GroupBoxNCNO.Name = "GroupBoxNCNO"
        Me.GroupBoxNCNO.Size = New System.Drawing.Size(250, 70)
        Me.GroupBoxNCNO.TabIndex = 66
        Me.GroupBoxNCNO.Text = "Contact"
        Me.GroupBoxNCNO.TabStop = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Contact"
        '
        'ComboBoxNoNcOut
        '
        Me.ComboBoxNoNcOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNoNcOut.FormattingEnabled = True
        Me.ComboBoxNoNcOut.Items.AddRange(New Object() {"NO (open)", "NC (closed)"})
        Me.ComboBoxNoNcOut.Location = New System.Drawing.Point(90, 28)
        Me.ComboBoxNoNcOut.Name = "ComboBoxNoNcOut"
        Me.ComboBoxNoNcOut.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxNoNcOut.TabIndex = 68
        '
        'GroupBoxThreshold
        '
        Me.GroupBoxThreshold.Controls.Add(Me.Label47)
        Me.GroupBoxThreshold.Controls.Add(Me.Threshold)
        Me.GroupBoxThreshold.Controls.Add(Me.TextBoxThreshold)
        Me.GroupBoxThreshold.Location = New System.Drawing.Point(20, 150)
        Me.GroupBoxThreshold.Name = "GroupBoxThreshold"
        Me.GroupBoxThreshold.Size = New System.Drawing.Size(250, 70)
        Me.GroupBoxThreshold.TabIndex = 69
        Me.GroupBoxThreshold.Text = "Threshold"
        Me.GroupBoxThreshold.TabStop = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(10, 30)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(80, 17)
        Me.Label47.TabIndex = 70
        Me.Label47.Text = "Threshold"
        '
        'Threshold
        '
        Me.Threshold.DecimalPlaces = 3
        Me.Threshold.Location = New System.Drawing.Point(90, 28)
        Me.Threshold.Name = "Threshold"
        Me.Threshold.Size = New System.Drawing.Size(100, 20)
        Me.Threshold.TabIndex = 71
        Me.Threshold.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.Threshold.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'TextBoxThreshold
        '
        Me.TextBoxThreshold.Location = New System.Drawing.Point(195, 28)
        Me.TextBoxThreshold.Name = "TextBoxThreshold"
        Me.TextBoxThreshold.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxThreshold.TabIndex = 72
        Me.TextBoxThreshold.ReadOnly = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip1Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip2Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip3Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip4Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip5Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip6Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip7Completed)
        Me.TabPage26.Controls.Add(Me.PictureBoxDip8Completed)
        Me.TabPage26.Controls.Add(Me.LabelDIP1)
        Me.TabPage26.Controls.Add(Me.LabelDIP2)
        Me.TabPage26.Controls.Add(Me.LabelDIP3)
        Me.TabPage26.Controls.Add(Me.LabelDIP4)
        Me.TabPage26.Controls.Add(Me.LabelDIP5)
        Me.TabPage26.Controls.Add(Me.LabelDIP6)
        Me.TabPage26.Controls.Add(Me.LabelDIP7)
        Me.TabPage26.Controls.Add(Me.LabelDIP8)
        Me.TabPage26.Controls.Add(Me.LabelBaud)
        Me.TabPage26.Controls.Add(Me.LabelAddr)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(560, 336)
        Me.TabPage26.TabIndex = 73
        Me.TabPage26.Text = "Configuration completed"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label42.Location = New System.Drawing.Point(20, 8)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(520, 17)
        Me.Label42.TabIndex = 74
        Me.Label42.Text = "Configuration completed: set the DIP switches as shown"
        '
        'PictureBoxDip1Completed
        '
        Me.PictureBoxDip1Completed.Location = New System.Drawing.Point(20, 40)
        Me.PictureBoxDip1Completed.Name = "PictureBoxDip1Completed"
        Me.PictureBoxDip1Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip1Completed.TabIndex = 75
        Me.PictureBoxDip1Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip1Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip1Completed.TabStop = False
        '
        'PictureBoxDip2Completed
        '
        Me.PictureBoxDip2Completed.Location = New System.Drawing.Point(60, 40)
        Me.PictureBoxDip2Completed.Name = "PictureBoxDip2Completed"
        Me.PictureBoxDip2Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip2Completed.TabIndex = 76
        Me.PictureBoxDip2Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip2Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip2Completed.TabStop = False
        '
        'PictureBoxDip3Completed
        '
        Me.PictureBoxDip3Completed.Location = New System.Drawing.Point(100, 40)
        Me.PictureBoxDip3Completed.Name = "PictureBoxDip3Completed"
        Me.PictureBoxDip3Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip3Completed.TabIndex = 77
        Me.PictureBoxDip3Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip3Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip3Completed.TabStop = False
        '
        'PictureBoxDip4Completed
        '
        Me.PictureBoxDip4Completed.Location = New System.Drawing.Point(140, 40)
        Me.PictureBoxDip4Completed.Name = "PictureBoxDip4Completed"
        Me.PictureBoxDip4Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip4Completed.TabIndex = 78
        Me.PictureBoxDip4Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip4Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip4Completed.TabStop = False
        '
        'PictureBoxDip5Completed
        '
        Me.PictureBoxDip5Completed.Location = New System.Drawing.Point(180, 40)
        Me.PictureBoxDip5Completed.Name = "PictureBoxDip5Completed"
        Me.PictureBoxDip5Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip5Completed.TabIndex = 79
        Me.PictureBoxDip5Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip5Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip5Completed.TabStop = False
        '
        'PictureBoxDip6Completed
        '
        Me.PictureBoxDip6Completed.Location = New System.Drawing.Point(220, 40)
        Me.PictureBoxDip6Completed.Name = "PictureBoxDip6Completed"
        Me.PictureBoxDip6Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip6Completed.TabIndex = 80
        Me.PictureBoxDip6Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip6Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip6Completed.TabStop = False
        '
        'PictureBoxDip7Completed
        '
        Me.PictureBoxDip7Completed.Location = New System.Drawing.Point(260, 40)
        Me.PictureBoxDip7Completed.Name = "PictureBoxDip7Completed"
        Me.PictureBoxDip7Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip7Completed.TabIndex = 81
        Me.PictureBoxDip7Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip7Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip7Completed.TabStop = False
        '
        'PictureBoxDip8Completed
        '
        Me.PictureBoxDip8Completed.Location = New System.Drawing.Point(300, 40)
        Me.PictureBoxDip8Completed.Name = "PictureBoxDip8Completed"
        Me.PictureBoxDip8Completed.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip8Completed.TabIndex = 82
        Me.PictureBoxDip8Completed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip8Completed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip8Completed.TabStop = False
        '
        'LabelDIP1
        '
        Me.LabelDIP1.Location = New System.Drawing.Point(20, 85)
        Me.LabelDIP1.Name = "LabelDIP1"
        Me.LabelDIP1.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP1.TabIndex = 83
        Me.LabelDIP1.Text = "1"
        '
        'LabelDIP2
        '
        Me.LabelDIP2.Location = New System.Drawing.Point(60, 85)
        Me.LabelDIP2.Name = "LabelDIP2"
        Me.LabelDIP2.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP2.TabIndex = 84
        Me.LabelDIP2.Text = "2"
        '
        'LabelDIP3
        '
        Me.LabelDIP3.Location = New System.Drawing.Point(100, 85)
        Me.LabelDIP3.Name = "LabelDIP3"
        Me.LabelDIP3.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP3.TabIndex = 85
        Me.LabelDIP3.Text = "3"
        '
        'LabelDIP4
        '
        Me.LabelDIP4.Location = New System.Drawing.Point(140, 85)
        Me.LabelDIP4.Name = "LabelDIP4"
        Me.LabelDIP4.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP4.TabIndex = 86
        Me.LabelDIP4.Text = "4"
        '
        'LabelDIP5
        '
        Me.LabelDIP5.Location = New System.Drawing.Point(180, 85)
        Me.LabelDIP5.Name = "LabelDIP5"
        Me.LabelDIP5.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP5.TabIndex = 87
        Me.LabelDIP5.Text = "5"
        '
        'LabelDIP6
        '
        Me.LabelDIP6.Location = New System.Drawing.Point(220, 85)
        Me.LabelDIP6.Name = "LabelDIP6"
        Me.LabelDIP6.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP6.TabIndex = 88
        Me.LabelDIP6.Text = "6"
        '
        'LabelDIP7
        '
        Me.LabelDIP7.Location = New System.Drawing.Point(260, 85)
        Me.LabelDIP7.Name = "LabelDIP7"
        Me.LabelDIP7.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP7.TabIndex = 89
        Me.LabelDIP7.Text = "7"
        '
        'LabelDIP8
        '
        Me.LabelDIP8.Location = New System.Drawing.Point(300, 85)
        Me.LabelDIP8.Name = "LabelDIP8"
        Me.LabelDIP8.Size = New System.Drawing.Size(30, 17)
        Me.LabelDIP8.TabIndex = 90
        Me.LabelDIP8.Text = "8"
        '
        'LabelBaud
        '
        Me.LabelBaud.Location = New System.Drawing.Point(20, 45)
        Me.LabelBaud.Name = "LabelBaud"
        Me.LabelBaud.Size = New System.Drawing.Size(400, 17)
        Me.LabelBaud.TabIndex = 91
        Me.LabelBaud.Text = "Baud rate: default"
        '
        'LabelAddr
        '
        Me.LabelAddr.Location = New System.Drawing.Point(20, 70)
        Me.LabelAddr.Name = "LabelAddr"
        Me.LabelAddr.Size = New System.Drawing.Size(400, 17)
        Me.LabelAddr.TabIndex = 92
        Me.LabelAddr.Text = "Address: default"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(20, 120)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(520, 17)
        Me.Label44.TabIndex = 93
        Me.Label44.Text = "Save the configuration to a file or go back to the menu."
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.Location = New System.Drawing.Point(20, 150)
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.Size = New System.Drawing.Size(200, 28)
        Me.btnSaveCfgFile.TabIndex = 94
        Me.btnSaveCfgFile.Text = "Save to file"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = True
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.Location = New System.Drawing.Point(20, 190)
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.Size = New System.Drawing.Size(200, 28)
        Me.ButtonTornaMenuCfg.TabIndex = 95
        Me.ButtonTornaMenuCfg.Text = "Configuration menu"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = True
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.Label3)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(560, 336)
        Me.TabPage27.TabIndex = 96
        Me.TabPage27.Text = "Configuration menu"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(20, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(520, 17)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "Configuration menu"
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.Location = New System.Drawing.Point(20, 40)
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.Size = New System.Drawing.Size(200, 28)
        Me.btnNuovaCfg.TabIndex = 98
        Me.btnNuovaCfg.Text = "New configuration"
        Me.btnNuovaCfg.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(230, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(310, 17)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Start from the default values."
        '
        'btnModCfg
        '
        Me.btnModCfg.Location = New System.Drawing.Point(20, 90)
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.Size = New System.Drawing.Size(200, 28)
        Me.btnModCfg.TabIndex = 100
        Me.btnModCfg.Text = "Modify configuration"
        Me.btnModCfg.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(230, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(310, 17)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Load from a file or from the instrument."
        '
        'btnTestCfg
        '
        Me.btnTestCfg.Location = New System.Drawing.Point(20, 140)
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.Size = New System.Drawing.Size(200, 28)
        Me.btnTestCfg.TabIndex = 102
        Me.btnTestCfg.Text = "Test"
        Me.btnTestCfg.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(230, 146)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(310, 17)
        Me.Label36.TabIndex = 103
        Me.Label36.Text = "Live values and calibration."
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(560, 336)
        Me.TabPage28.TabIndex = 104
        Me.TabPage28.Text = "Load configuration"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label34.Location = New System.Drawing.Point(20, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(520, 17)
        Me.Label34.TabIndex = 105
        Me.Label34.Text = "Load a configuration"
        '
        'btnLoadFile
        '
        Me.btnLoadFile.Location = New System.Drawing.Point(20, 40)
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(200, 28)
        Me.btnLoadFile.TabIndex = 106
        Me.btnLoadFile.Text = "From file"
        Me.btnLoadFile.UseVisualStyleBackColor = True
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.Location = New System.Drawing.Point(20, 90)
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.Size = New System.Drawing.Size(200, 28)
        Me.btnLoadStrum.TabIndex = 107
        Me.btnLoadStrum.Text = "From instrument"
        Me.btnLoadStrum.UseVisualStyleBackColor = True
        '
        'pBar2
        '
        Me.pBar2.Location = New System.Drawing.Point(20, 140)
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Size = New System.Drawing.Size(510, 18)
        Me.pBar2.TabIndex = 108
        Me.pBar2.Visible = False
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(560, 336)
        Me.TabPage29.TabIndex = 109
        Me.TabPage29.Text = "Loaded configuration"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(20, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(520, 17)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "Configuration loaded"
        '
        'btnSendStrum
        '
        Me.btnSendStrum.Location = New System.Drawing.Point(20, 40)
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.Size = New System.Drawing.Size(200, 28)
        Me.btnSendStrum.TabIndex = 111
        Me.btnSendStrum.Text = "Send to instrument"
        Me.btnSendStrum.UseVisualStyleBackColor = True
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.Location = New System.Drawing.Point(20, 90)
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.Size = New System.Drawing.Size(200, 28)
        Me.btnChangeCfg.TabIndex = 112
        Me.btnChangeCfg.Text = "Change"
        Me.btnChangeCfg.UseVisualStyleBackColor = True
        '
        'pBar3
        '
        Me.pBar3.Location = New System.Drawing.Point(20, 140)
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Size = New System.Drawing.Size(510, 18)
        Me.pBar3.TabIndex = 113
        Me.pBar3.Visible = False
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.Label2)
        Me.TabPage33.Controls.Add(Me.Label75)
        Me.TabPage33.Controls.Add(Me.TextBoxFuncMode)
        Me.TabPage33.Controls.Add(Me.Label81)
        Me.TabPage33.Controls.Add(Me.TextBoxADCPolarity)
        Me.TabPage33.Controls.Add(Me.Label82)
        Me.TabPage33.Controls.Add(Me.TextBoxFPConfig)
        Me.TabPage33.Controls.Add(Me.Label83)
        Me.TabPage33.Controls.Add(Me.TextBoxRatioVal)
        Me.TabPage33.Controls.Add(Me.TextBoxRatioFrom)
        Me.TabPage33.Controls.Add(Me.Label84)
        Me.TabPage33.Controls.Add(Me.TextBoxAnalogOut)
        Me.TabPage33.Controls.Add(Me.Label4)
        Me.TabPage33.Controls.Add(Me.TextBoxDigitalInOut)
        Me.TabPage33.Controls.Add(Me.GroupBoxContatori)
        Me.TabPage33.Controls.Add(Me.PictureBoxStable)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.PictureBoxNegative)
        Me.TabPage33.Controls.Add(Me.Label151)
        Me.TabPage33.Controls.Add(Me.PictureBoxOverweight)
        Me.TabPage33.Controls.Add(Me.Label118)
        Me.TabPage33.Controls.Add(Me.PictureBoxThreshold)
        Me.TabPage33.Controls.Add(Me.Label59)
        Me.TabPage33.Controls.Add(Me.Label58)
        Me.TabPage33.Controls.Add(Me.NumericUpDownKnownWeight)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Controls.Add(Me.ButtonCellCalibration)
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(560, 336)
        Me.TabPage33.TabIndex = 114
        Me.TabPage33.Text = "Test"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(20, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(520, 17)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "Test: live values"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(20, 28)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(110, 17)
        Me.Label75.TabIndex = 116
        Me.Label75.Text = "Mode"
        '
        'TextBoxFuncMode
        '
        Me.TextBoxFuncMode.Location = New System.Drawing.Point(130, 26)
        Me.TextBoxFuncMode.Name = "TextBoxFuncMode"
        Me.TextBoxFuncMode.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxFuncMode.TabIndex = 117
        Me.TextBoxFuncMode.ReadOnly = True
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(20, 52)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(110, 17)
        Me.Label81.TabIndex = 118
        Me.Label81.Text = "ADC polarity"
        '
        'TextBoxADCPolarity
        '
        Me.TextBoxADCPolarity.Location = New System.Drawing.Point(130, 50)
        Me.TextBoxADCPolarity.Name = "TextBoxADCPolarity"
        Me.TextBoxADCPolarity.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxADCPolarity.TabIndex = 119
        Me.TextBoxADCPolarity.ReadOnly = True
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(20, 76)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(110, 17)
        Me.Label82.TabIndex = 120
        Me.Label82.Text = "Float order"
        '
        'TextBoxFPConfig
        '
        Me.TextBoxFPConfig.Location = New System.Drawing.Point(130, 74)
        Me.TextBoxFPConfig.Name = "TextBoxFPConfig"
        Me.TextBoxFPConfig.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxFPConfig.TabIndex = 121
        Me.TextBoxFPConfig.ReadOnly = True
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(20, 100)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(110, 17)
        Me.Label83.TabIndex = 122
        Me.Label83.Text = "Sense ratio"
        '
        'TextBoxRatioVal
        '
        Me.TextBoxRatioVal.Location = New System.Drawing.Point(130, 98)
        Me.TextBoxRatioVal.Name = "TextBoxRatioVal"
        Me.TextBoxRatioVal.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRatioVal.TabIndex = 123
        Me.TextBoxRatioVal.ReadOnly = True
        '
        'TextBoxRatioFrom
        '
        Me.TextBoxRatioFrom.Location = New System.Drawing.Point(205, 98)
        Me.TextBoxRatioFrom.Name = "TextBoxRatioFrom"
        Me.TextBoxRatioFrom.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxRatioFrom.TabIndex = 124
        Me.TextBoxRatioFrom.ReadOnly = True
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(20, 124)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(110, 17)
        Me.Label84.TabIndex = 125
        Me.Label84.Text = "Analog output"
        '
        'TextBoxAnalogOut
        '
        Me.TextBoxAnalogOut.Location = New System.Drawing.Point(130, 122)
        Me.TextBoxAnalogOut.Name = "TextBoxAnalogOut"
        Me.TextBoxAnalogOut.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxAnalogOut.TabIndex = 126
        Me.TextBoxAnalogOut.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 17)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Digital I/O"
        '
        'TextBoxDigitalInOut
        '
        Me.TextBoxDigitalInOut.Location = New System.Drawing.Point(130, 146)
        Me.TextBoxDigitalInOut.Name = "TextBoxDigitalInOut"
        Me.TextBoxDigitalInOut.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxDigitalInOut.TabIndex = 128
        Me.TextBoxDigitalInOut.ReadOnly = True
        '
        'GroupBoxContatori
        '
        Me.GroupBoxContatori.Controls.Add(Me.Label61)
        Me.GroupBoxContatori.Controls.Add(Me.TextBoxADCVAL)
        Me.GroupBoxContatori.Controls.Add(Me.Label80)
        Me.GroupBoxContatori.Controls.Add(Me.TextBoxInteger)
        Me.GroupBoxContatori.Controls.Add(Me.Label144)
        Me.GroupBoxContatori.Controls.Add(Me.TextBoxNETWeight)
        Me.GroupBoxContatori.Controls.Add(Me.ButtonGetTareRAM)
        Me.GroupBoxContatori.Location = New System.Drawing.Point(300, 24)
        Me.GroupBoxContatori.Name = "GroupBoxContatori"
        Me.GroupBoxContatori.Size = New System.Drawing.Size(240, 150)
        Me.GroupBoxContatori.TabIndex = 129
        Me.GroupBoxContatori.Text = "Readings"
        Me.GroupBoxContatori.TabStop = False
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(10, 22)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(90, 17)
        Me.Label61.TabIndex = 130
        Me.Label61.Text = "ADC"
        '
        'TextBoxADCVAL
        '
        Me.TextBoxADCVAL.Location = New System.Drawing.Point(100, 20)
        Me.TextBoxADCVAL.Name = "TextBoxADCVAL"
        Me.TextBoxADCVAL.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxADCVAL.TabIndex = 131
        Me.TextBoxADCVAL.ReadOnly = True
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(10, 46)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(90, 17)
        Me.Label80.TabIndex = 132
        Me.Label80.Text = "Integer"
        '
        'TextBoxInteger
        '
        Me.TextBoxInteger.Location = New System.Drawing.Point(100, 44)
        Me.TextBoxInteger.Name = "TextBoxInteger"
        Me.TextBoxInteger.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxInteger.TabIndex = 133
        Me.TextBoxInteger.ReadOnly = True
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(10, 70)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(90, 17)
        Me.Label144.TabIndex = 134
        Me.Label144.Text = "Net weight"
        '
        'TextBoxNETWeight
        '
        Me.TextBoxNETWeight.Location = New System.Drawing.Point(100, 68)
        Me.TextBoxNETWeight.Name = "TextBoxNETWeight"
        Me.TextBoxNETWeight.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxNETWeight.TabIndex = 135
        Me.TextBoxNETWeight.ReadOnly = True
        '
        'ButtonGetTareRAM
        '
        Me.ButtonGetTareRAM.Location = New System.Drawing.Point(10, 100)
        Me.ButtonGetTareRAM.Name = "ButtonGetTareRAM"
        Me.ButtonGetTareRAM.Size = New System.Drawing.Size(220, 28)
        Me.ButtonGetTareRAM.TabIndex = 136
        Me.ButtonGetTareRAM.Text = "Tare (RAM)"
        Me.ButtonGetTareRAM.UseVisualStyleBackColor = True
        '
        'PictureBoxStable
        '
        Me.PictureBoxStable.Location = New System.Drawing.Point(20, 180)
        Me.PictureBoxStable.Name = "PictureBoxStable"
        Me.PictureBoxStable.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxStable.TabIndex = 137
        Me.PictureBoxStable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxStable.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxStable.TabStop = False
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(45, 182)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(90, 17)
        Me.Label113.TabIndex = 138
        Me.Label113.Text = "Stable"
        '
        'PictureBoxNegative
        '
        Me.PictureBoxNegative.Location = New System.Drawing.Point(140, 180)
        Me.PictureBoxNegative.Name = "PictureBoxNegative"
        Me.PictureBoxNegative.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxNegative.TabIndex = 139
        Me.PictureBoxNegative.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxNegative.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxNegative.TabStop = False
        '
        'Label151
        '
        Me.Label151.Location = New System.Drawing.Point(165, 182)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(90, 17)
        Me.Label151.TabIndex = 140
        Me.Label151.Text = "Negative"
        '
        'PictureBoxOverweight
        '
        Me.PictureBoxOverweight.Location = New System.Drawing.Point(260, 180)
        Me.PictureBoxOverweight.Name = "PictureBoxOverweight"
        Me.PictureBoxOverweight.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxOverweight.TabIndex = 141
        Me.PictureBoxOverweight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxOverweight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxOverweight.TabStop = False
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(285, 182)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(90, 17)
        Me.Label118.TabIndex = 142
        Me.Label118.Text = "Overweight"
        '
        'PictureBoxThreshold
        '
        Me.PictureBoxThreshold.Location = New System.Drawing.Point(380, 180)
        Me.PictureBoxThreshold.Name = "PictureBoxThreshold"
        Me.PictureBoxThreshold.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxThreshold.TabIndex = 143
        Me.PictureBoxThreshold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxThreshold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxThreshold.TabStop = False
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(405, 182)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(90, 17)
        Me.Label59.TabIndex = 144
        Me.Label59.Text = "Threshold"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(20, 215)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(110, 17)
        Me.Label58.TabIndex = 145
        Me.Label58.Text = "Known weight"
        '
        'NumericUpDownKnownWeight
        '
        Me.NumericUpDownKnownWeight.DecimalPlaces = 3
        Me.NumericUpDownKnownWeight.Location = New System.Drawing.Point(130, 213)
        Me.NumericUpDownKnownWeight.Name = "NumericUpDownKnownWeight"
        Me.NumericUpDownKnownWeight.Size = New System.Drawing.Size(150, 20)
        Me.NumericUpDownKnownWeight.TabIndex = 146
        Me.NumericUpDownKnownWeight.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDownKnownWeight.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'pBarReading
        '
        Me.pBarReading.Location = New System.Drawing.Point(20, 250)
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Size = New System.Drawing.Size(510, 18)
        Me.pBarReading.TabIndex = 147
        '
        'ButtonCellCalibration
        '
        Me.ButtonCellCalibration.Location = New System.Drawing.Point(20, 280)
        Me.ButtonCellCalibration.Name = "ButtonCellCalibration"
        Me.ButtonCellCalibration.Size = New System.Drawing.Size(200, 28)
        Me.ButtonCellCalibration.TabIndex = 148
        Me.ButtonCellCalibration.Text = "Cell calibration"
        Me.ButtonCellCalibration.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label109)
        Me.TabPage1.Controls.Add(Me.Label116)
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(560, 336)
        Me.TabPage1.TabIndex = 149
        Me.TabPage1.Text = "Manual connection"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label109.Location = New System.Drawing.Point(20, 8)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(520, 17)
        Me.Label109.TabIndex = 150
        Me.Label109.Text = "Manual connection"
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(20, 40)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(100, 17)
        Me.Label116.TabIndex = 151
        Me.Label116.Text = "Port"
        '
        'cmbModbusCom
        '
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Location = New System.Drawing.Point(120, 38)
        Me.cmbModbusCom.Name = "cmbModbusCom"
        Me.cmbModbusCom.Size = New System.Drawing.Size(200, 21)
        Me.cmbModbusCom.TabIndex = 152
        '
        'DratefenGroupBox18
        '
        Me.DratefenGroupBox18.Controls.Add(Me.Label110)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.Label111)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.Label112)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.Location = New System.Drawing.Point(20, 75)
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.Size = New System.Drawing.Size(300, 120)
        Me.DratefenGroupBox18.TabIndex = 153
        Me.DratefenGroupBox18.Text = "Modbus"
        Me.DratefenGroupBox18.TabStop = False
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(10, 25)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(90, 17)
        Me.Label110.TabIndex = 154
        Me.Label110.Text = "Speed"
        '
        'cmbModbusBaud
        '
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {"2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud"})
        Me.cmbModbusBaud.Location = New System.Drawing.Point(100, 23)
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        Me.cmbModbusBaud.Size = New System.Drawing.Size(190, 21)
        Me.cmbModbusBaud.TabIndex = 155
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(10, 55)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(90, 17)
        Me.Label111.TabIndex = 156
        Me.Label111.Text = "Parity"
        '
        'cmbModbusParity
        '
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cmbModbusParity.Location = New System.Drawing.Point(100, 53)
        Me.cmbModbusParity.Name = "cmbModbusParity"
        Me.cmbModbusParity.Size = New System.Drawing.Size(190, 21)
        Me.cmbModbusParity.TabIndex = 157
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(10, 85)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(90, 17)
        Me.Label112.TabIndex = 158
        Me.Label112.Text = "Address"
        '
        'numModbusAddr
        '
        Me.numModbusAddr.Location = New System.Drawing.Point(100, 83)
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Size = New System.Drawing.Size(190, 20)
        Me.numModbusAddr.TabIndex = 159
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label63)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBox14)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Controls.Add(Me.cmbMBon)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBoxProtocol)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(560, 336)
        Me.TabPage7.TabIndex = 160
        Me.TabPage7.Text = "Stability and protocol"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label63.Location = New System.Drawing.Point(20, 8)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(520, 17)
        Me.Label63.TabIndex = 161
        Me.Label63.Text = "Stability and Modbus protocol"
        '
        'DratefenGroupBox14
        '
        Me.DratefenGroupBox14.Controls.Add(Me.Label46)
        Me.DratefenGroupBox14.Controls.Add(Me.DWeight)
        Me.DratefenGroupBox14.Controls.Add(Me.TextBoxDPeso)
        Me.DratefenGroupBox14.Controls.Add(Me.Label54)
        Me.DratefenGroupBox14.Controls.Add(Me.DTime)
        Me.DratefenGroupBox14.Controls.Add(Me.Label56)
        Me.DratefenGroupBox14.Location = New System.Drawing.Point(20, 30)
        Me.DratefenGroupBox14.Name = "DratefenGroupBox14"
        Me.DratefenGroupBox14.Size = New System.Drawing.Size(250, 110)
        Me.DratefenGroupBox14.TabIndex = 162
        Me.DratefenGroupBox14.Text = "Stability"
        Me.DratefenGroupBox14.TabStop = False
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 25)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 17)
        Me.Label46.TabIndex = 163
        Me.Label46.Text = "Delta weight"
        '
        'DWeight
        '
        Me.DWeight.DecimalPlaces = 3
        Me.DWeight.Location = New System.Drawing.Point(90, 23)
        Me.DWeight.Name = "DWeight"
        Me.DWeight.Size = New System.Drawing.Size(100, 20)
        Me.DWeight.TabIndex = 164
        Me.DWeight.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.DWeight.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'TextBoxDPeso
        '
        Me.TextBoxDPeso.Location = New System.Drawing.Point(195, 23)
        Me.TextBoxDPeso.Name = "TextBoxDPeso"
        Me.TextBoxDPeso.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxDPeso.TabIndex = 165
        Me.TextBoxDPeso.ReadOnly = True
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(10, 55)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(80, 17)
        Me.Label54.TabIndex = 166
        Me.Label54.Text = "Delta time"
        '
        'DTime
        '
        Me.DTime.Location = New System.Drawing.Point(90, 53)
        Me.DTime.Name = "DTime"
        Me.DTime.Size = New System.Drawing.Size(100, 20)
        Me.DTime.TabIndex = 167
        Me.DTime.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(10, 80)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(230, 28)
        Me.Label56.TabIndex = 168
        Me.Label56.Text = "Stable when the weight moves less than delta weight in delta time."
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(290, 35)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(250, 17)
        Me.Label133.TabIndex = 169
        Me.Label133.Text = "Modbus settings"
        '
        'cmbMBon
        '
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMBon.FormattingEnabled = True
        Me.cmbMBon.Items.AddRange(New Object() {"Default settings", "Custom settings"})
        Me.cmbMBon.Location = New System.Drawing.Point(290, 55)
        Me.cmbMBon.Name = "cmbMBon"
        Me.cmbMBon.Size = New System.Drawing.Size(250, 21)
        Me.cmbMBon.TabIndex = 170
        '
        'DratefenGroupBoxProtocol
        '
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label89)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusNewAddr)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label138)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaud)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label139)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewParity)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label114)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownDelay)
        Me.DratefenGroupBoxProtocol.Location = New System.Drawing.Point(290, 85)
        Me.DratefenGroupBoxProtocol.Name = "DratefenGroupBoxProtocol"
        Me.DratefenGroupBoxProtocol.Size = New System.Drawing.Size(250, 150)
        Me.DratefenGroupBoxProtocol.TabIndex = 171
        Me.DratefenGroupBoxProtocol.Text = "New Modbus settings"
        Me.DratefenGroupBoxProtocol.TabStop = False
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(10, 25)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(80, 17)
        Me.Label89.TabIndex = 172
        Me.Label89.Text = "Address"
        '
        'NumericUpDownModbusNewAddr
        '
        Me.NumericUpDownModbusNewAddr.Location = New System.Drawing.Point(90, 23)
        Me.NumericUpDownModbusNewAddr.Name = "NumericUpDownModbusNewAddr"
        Me.NumericUpDownModbusNewAddr.Size = New System.Drawing.Size(150, 20)
        Me.NumericUpDownModbusNewAddr.TabIndex = 173
        Me.NumericUpDownModbusNewAddr.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(10, 55)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(80, 17)
        Me.Label138.TabIndex = 174
        Me.Label138.Text = "Speed"
        '
        'ComboBoxNewBaud
        '
        Me.ComboBoxNewBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNewBaud.FormattingEnabled = True
        Me.ComboBoxNewBaud.Items.AddRange(New Object() {"1200 baud", "2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud"})
        Me.ComboBoxNewBaud.Location = New System.Drawing.Point(90, 53)
        Me.ComboBoxNewBaud.Name = "ComboBoxNewBaud"
        Me.ComboBoxNewBaud.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxNewBaud.TabIndex = 175
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(10, 85)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(80, 17)
        Me.Label139.TabIndex = 176
        Me.Label139.Text = "Parity"
        '
        'ComboBoxNewParity
        '
        Me.ComboBoxNewParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNewParity.FormattingEnabled = True
        Me.ComboBoxNewParity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.ComboBoxNewParity.Location = New System.Drawing.Point(90, 83)
        Me.ComboBoxNewParity.Name = "ComboBoxNewParity"
        Me.ComboBoxNewParity.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxNewParity.TabIndex = 177
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(10, 115)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(80, 17)
        Me.Label114.TabIndex = 178
        Me.Label114.Text = "Delay"
        '
        'NumericUpDownDelay
        '
        Me.NumericUpDownDelay.Location = New System.Drawing.Point(90, 113)
        Me.NumericUpDownDelay.Name = "NumericUpDownDelay"
        Me.NumericUpDownDelay.Size = New System.Drawing.Size(150, 20)
        Me.NumericUpDownDelay.TabIndex = 179
        Me.NumericUpDownDelay.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.LabelTitolo)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox9)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox8)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox17)
        Me.TabPage5.Controls.Add(Me.ProgressBarWithout)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(560, 336)
        Me.TabPage5.TabIndex = 180
        Me.TabPage5.Text = "Calibration without known weight"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'LabelTitolo
        '
        Me.LabelTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelTitolo.Location = New System.Drawing.Point(20, 8)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Size = New System.Drawing.Size(520, 17)
        Me.LabelTitolo.TabIndex = 181
        Me.LabelTitolo.Text = "Cell calibration without known weight"
        '
        'DratefenGroupBox9
        '
        Me.DratefenGroupBox9.Controls.Add(Me.Label92)
        Me.DratefenGroupBox9.Controls.Add(Me.ButtonGetTareFLASHUNKNOWN)
        Me.DratefenGroupBox9.Location = New System.Drawing.Point(20, 35)
        Me.DratefenGroupBox9.Name = "DratefenGroupBox9"
        Me.DratefenGroupBox9.Size = New System.Drawing.Size(250, 90)
        Me.DratefenGroupBox9.TabIndex = 182
        Me.DratefenGroupBox9.Text = "1. Zero"
        Me.DratefenGroupBox9.TabStop = False
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(10, 22)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(230, 30)
        Me.Label92.TabIndex = 183
        Me.Label92.Text = "Empty the scale, then press the button."
        '
        'ButtonGetTareFLASHUNKNOWN
        '
        Me.ButtonGetTareFLASHUNKNOWN.Location = New System.Drawing.Point(10, 52)
        Me.ButtonGetTareFLASHUNKNOWN.Name = "ButtonGetTareFLASHUNKNOWN"
        Me.ButtonGetTareFLASHUNKNOWN.Size = New System.Drawing.Size(230, 28)
        Me.ButtonGetTareFLASHUNKNOWN.TabIndex = 184
        Me.ButtonGetTareFLASHUNKNOWN.Text = "Store zero"
        Me.ButtonGetTareFLASHUNKNOWN.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox8
        '
        Me.DratefenGroupBox8.Controls.Add(Me.Label78)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxADCVALWithout)
        Me.DratefenGroupBox8.Controls.Add(Me.Label79)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxNetWithout)
        Me.DratefenGroupBox8.Location = New System.Drawing.Point(290, 35)
        Me.DratefenGroupBox8.Name = "DratefenGroupBox8"
        Me.DratefenGroupBox8.Size = New System.Drawing.Size(250, 90)
        Me.DratefenGroupBox8.TabIndex = 185
        Me.DratefenGroupBox8.Text = "Readings"
        Me.DratefenGroupBox8.TabStop = False
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(10, 25)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(80, 17)
        Me.Label78.TabIndex = 186
        Me.Label78.Text = "ADC"
        '
        'TextBoxADCVALWithout
        '
        Me.TextBoxADCVALWithout.Location = New System.Drawing.Point(90, 23)
        Me.TextBoxADCVALWithout.Name = "TextBoxADCVALWithout"
        Me.TextBoxADCVALWithout.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxADCVALWithout.TabIndex = 187
        Me.TextBoxADCVALWithout.ReadOnly = True
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(10, 55)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(80, 17)
        Me.Label79.TabIndex = 188
        Me.Label79.Text = "Net weight"
        '
        'TextBoxNetWithout
        '
        Me.TextBoxNetWithout.Location = New System.Drawing.Point(90, 53)
        Me.TextBoxNetWithout.Name = "TextBoxNetWithout"
        Me.TextBoxNetWithout.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxNetWithout.TabIndex = 189
        Me.TextBoxNetWithout.ReadOnly = True
        '
        'DratefenGroupBox17
        '
        Me.DratefenGroupBox17.Controls.Add(Me.Label98)
        Me.DratefenGroupBox17.Controls.Add(Me.ButtonEndCalWithout)
        Me.DratefenGroupBox17.Location = New System.Drawing.Point(20, 135)
        Me.DratefenGroupBox17.Name = "DratefenGroupBox17"
        Me.DratefenGroupBox17.Size = New System.Drawing.Size(250, 90)
        Me.DratefenGroupBox17.TabIndex = 190
        Me.DratefenGroupBox17.Text = "2. End"
        Me.DratefenGroupBox17.TabStop = False
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(10, 22)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(230, 30)
        Me.Label98.TabIndex = 191
        Me.Label98.Text = "Close the calibration."
        '
        'ButtonEndCalWithout
        '
        Me.ButtonEndCalWithout.Location = New System.Drawing.Point(10, 52)
        Me.ButtonEndCalWithout.Name = "ButtonEndCalWithout"
        Me.ButtonEndCalWithout.Size = New System.Drawing.Size(230, 28)
        Me.ButtonEndCalWithout.TabIndex = 192
        Me.ButtonEndCalWithout.Text = "End calibration"
        Me.ButtonEndCalWithout.UseVisualStyleBackColor = True
        '
        'ProgressBarWithout
        '
        Me.ProgressBarWithout.Location = New System.Drawing.Point(20, 240)
        Me.ProgressBarWithout.Name = "ProgressBarWithout"
        Me.ProgressBarWithout.Size = New System.Drawing.Size(520, 18)
        Me.ProgressBarWithout.TabIndex = 193
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label72)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox2)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox3)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox4)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox7)
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Controls.Add(Me.ProgressBarWith)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(560, 336)
        Me.TabPage6.TabIndex = 194
        Me.TabPage6.Text = "Calibration with known weight"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label72.Location = New System.Drawing.Point(20, 8)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(520, 17)
        Me.Label72.TabIndex = 195
        Me.Label72.Text = "Cell calibration with known weight"
        '
        'DratefenGroupBox2
        '
        Me.DratefenGroupBox2.Controls.Add(Me.Label70)
        Me.DratefenGroupBox2.Controls.Add(Me.ButtonGetTareKnown)
        Me.DratefenGroupBox2.Location = New System.Drawing.Point(20, 35)
        Me.DratefenGroupBox2.Name = "DratefenGroupBox2"
        Me.DratefenGroupBox2.Size = New System.Drawing.Size(250, 80)
        Me.DratefenGroupBox2.TabIndex = 196
        Me.DratefenGroupBox2.Text = "1. Zero"
        Me.DratefenGroupBox2.TabStop = False
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(10, 20)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(230, 28)
        Me.Label70.TabIndex = 197
        Me.Label70.Text = "Empty the scale, then press the button."
        '
        'ButtonGetTareKnown
        '
        Me.ButtonGetTareKnown.Location = New System.Drawing.Point(10, 46)
        Me.ButtonGetTareKnown.Name = "ButtonGetTareKnown"
        Me.ButtonGetTareKnown.Size = New System.Drawing.Size(230, 28)
        Me.ButtonGetTareKnown.TabIndex = 198
        Me.ButtonGetTareKnown.Text = "Store zero"
        Me.ButtonGetTareKnown.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox3
        '
        Me.DratefenGroupBox3.Controls.Add(Me.Label71)
        Me.DratefenGroupBox3.Controls.Add(Me.ButtonGetKnown)
        Me.DratefenGroupBox3.Location = New System.Drawing.Point(20, 120)
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.Size = New System.Drawing.Size(250, 80)
        Me.DratefenGroupBox3.TabIndex = 199
        Me.DratefenGroupBox3.Text = "2. Known weight"
        Me.DratefenGroupBox3.TabStop = False
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(10, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(230, 28)
        Me.Label71.TabIndex = 200
        Me.Label71.Text = "Load the known weight, then press the button."
        '
        'ButtonGetKnown
        '
        Me.ButtonGetKnown.Location = New System.Drawing.Point(10, 46)
        Me.ButtonGetKnown.Name = "ButtonGetKnown"
        Me.ButtonGetKnown.Size = New System.Drawing.Size(230, 28)
        Me.ButtonGetKnown.TabIndex = 201
        Me.ButtonGetKnown.Text = "Store known weight"
        Me.ButtonGetKnown.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox4
        '
        Me.DratefenGroupBox4.Controls.Add(Me.Label74)
        Me.DratefenGroupBox4.Controls.Add(Me.ButtonEndCalWith)
        Me.DratefenGroupBox4.Location = New System.Drawing.Point(20, 205)
        Me.DratefenGroupBox4.Name = "DratefenGroupBox4"
        Me.DratefenGroupBox4.Size = New System.Drawing.Size(250, 80)
        Me.DratefenGroupBox4.TabIndex = 202
        Me.DratefenGroupBox4.Text = "3. End"
        Me.DratefenGroupBox4.TabStop = False
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(10, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(230, 28)
        Me.Label74.TabIndex = 203
        Me.Label74.Text = "Close the calibration."
        '
        'ButtonEndCalWith
        '
        Me.ButtonEndCalWith.Location = New System.Drawing.Point(10, 46)
        Me.ButtonEndCalWith.Name = "ButtonEndCalWith"
        Me.ButtonEndCalWith.Size = New System.Drawing.Size(230, 28)
        Me.ButtonEndCalWith.TabIndex = 204
        Me.ButtonEndCalWith.Text = "End calibration"
        Me.ButtonEndCalWith.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox7
        '
        Me.DratefenGroupBox7.Controls.Add(Me.Label76)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxADCVALWith)
        Me.DratefenGroupBox7.Controls.Add(Me.Label77)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxNETWEIGHTwith)
        Me.DratefenGroupBox7.Location = New System.Drawing.Point(290, 35)
        Me.DratefenGroupBox7.Name = "DratefenGroupBox7"
        Me.DratefenGroupBox7.Size = New System.Drawing.Size(250, 90)
        Me.DratefenGroupBox7.TabIndex = 205
        Me.DratefenGroupBox7.Text = "Readings"
        Me.DratefenGroupBox7.TabStop = False
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(10, 25)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(80, 17)
        Me.Label76.TabIndex = 206
        Me.Label76.Text = "ADC"
        '
        'TextBoxADCVALWith
        '
        Me.TextBoxADCVALWith.Location = New System.Drawing.Point(90, 23)
        Me.TextBoxADCVALWith.Name = "TextBoxADCVALWith"
        Me.TextBoxADCVALWith.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxADCVALWith.TabIndex = 207
        Me.TextBoxADCVALWith.ReadOnly = True
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(10, 55)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(80, 17)
        Me.Label77.TabIndex = 208
        Me.Label77.Text = "Net weight"
        '
        'TextBoxNETWEIGHTwith
        '
        Me.TextBoxNETWEIGHTwith.Location = New System.Drawing.Point(90, 53)
        Me.TextBoxNETWEIGHTwith.Name = "TextBoxNETWEIGHTwith"
        Me.TextBoxNETWEIGHTwith.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxNETWEIGHTwith.TabIndex = 209
        Me.TextBoxNETWEIGHTwith.ReadOnly = True
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(290, 140)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(250, 34)
        Me.Label73.TabIndex = 210
        Me.Label73.Text = "The known weight is the one sent with the configuration."
        '
        'ProgressBarWith
        '
        Me.ProgressBarWith.Location = New System.Drawing.Point(290, 185)
        Me.ProgressBarWith.Name = "ProgressBarWith"
        Me.ProgressBarWith.Size = New System.Drawing.Size(250, 18)
        Me.ProgressBarWith.TabIndex = 211
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label43)
        Me.TabPage8.Controls.Add(Me.PictureBoxDip1)
        Me.TabPage8.Controls.Add(Me.PictureBoxDip2)
        Me.TabPage8.Controls.Add(Me.PictureBoxDip3)
        Me.TabPage8.Controls.Add(Me.PictureBoxDip4)
        Me.TabPage8.Controls.Add(Me.PictureBoxDip5)
        Me.TabPage8.Controls.Add(Me.Label86)
        Me.TabPage8.Controls.Add(Me.Label87)
        Me.TabPage8.Controls.Add(Me.Label90)
        Me.TabPage8.Controls.Add(Me.Label91)
        Me.TabPage8.Controls.Add(Me.Label93)
        Me.TabPage8.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage8.Controls.Add(Me.ButtonSendConfigurationAndCell)
        Me.TabPage8.Controls.Add(Me.pBar1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(560, 336)
        Me.TabPage8.TabIndex = 212
        Me.TabPage8.Text = "DIP switches and send"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label43.Location = New System.Drawing.Point(20, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(520, 17)
        Me.Label43.TabIndex = 213
        Me.Label43.Text = "Set the DIP switches as shown, then send the configuration"
        '
        'PictureBoxDip1
        '
        Me.PictureBoxDip1.Location = New System.Drawing.Point(20, 40)
        Me.PictureBoxDip1.Name = "PictureBoxDip1"
        Me.PictureBoxDip1.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip1.TabIndex = 214
        Me.PictureBoxDip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip1.TabStop = False
        '
        'PictureBoxDip2
        '
        Me.PictureBoxDip2.Location = New System.Drawing.Point(60, 40)
        Me.PictureBoxDip2.Name = "PictureBoxDip2"
        Me.PictureBoxDip2.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip2.TabIndex = 215
        Me.PictureBoxDip2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip2.TabStop = False
        '
        'PictureBoxDip3
        '
        Me.PictureBoxDip3.Location = New System.Drawing.Point(100, 40)
        Me.PictureBoxDip3.Name = "PictureBoxDip3"
        Me.PictureBoxDip3.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip3.TabIndex = 216
        Me.PictureBoxDip3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip3.TabStop = False
        '
        'PictureBoxDip4
        '
        Me.PictureBoxDip4.Location = New System.Drawing.Point(140, 40)
        Me.PictureBoxDip4.Name = "PictureBoxDip4"
        Me.PictureBoxDip4.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip4.TabIndex = 217
        Me.PictureBoxDip4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip4.TabStop = False
        '
        'PictureBoxDip5
        '
        Me.PictureBoxDip5.Location = New System.Drawing.Point(180, 40)
        Me.PictureBoxDip5.Name = "PictureBoxDip5"
        Me.PictureBoxDip5.Size = New System.Drawing.Size(24, 40)
        Me.PictureBoxDip5.TabIndex = 218
        Me.PictureBoxDip5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDip5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxDip5.TabStop = False
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(20, 85)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(30, 17)
        Me.Label86.TabIndex = 219
        Me.Label86.Text = "1"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(60, 85)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(30, 17)
        Me.Label87.TabIndex = 220
        Me.Label87.Text = "2"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(100, 85)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(30, 17)
        Me.Label90.TabIndex = 221
        Me.Label90.Text = "3"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(140, 85)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(30, 17)
        Me.Label91.TabIndex = 222
        Me.Label91.Text = "4"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(180, 85)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(30, 17)
        Me.Label93.TabIndex = 223
        Me.Label93.Text = "5"
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.Location = New System.Drawing.Point(20, 130)
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.Size = New System.Drawing.Size(250, 28)
        Me.Btn_InviaCfg.TabIndex = 224
        Me.Btn_InviaCfg.Text = "Send configuration"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = True
        '
        'ButtonSendConfigurationAndCell
        '
        Me.ButtonSendConfigurationAndCell.Location = New System.Drawing.Point(20, 170)
        Me.ButtonSendConfigurationAndCell.Name = "ButtonSendConfigurationAndCell"
        Me.ButtonSendConfigurationAndCell.Size = New System.Drawing.Size(250, 28)
        Me.ButtonSendConfigurationAndCell.TabIndex = 225
        Me.ButtonSendConfigurationAndCell.Text = "Send configuration and calibrate"
        Me.ButtonSendConfigurationAndCell.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        Me.pBar1.Location = New System.Drawing.Point(20, 215)
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Size = New System.Drawing.Size(520, 18)
        Me.pBar1.TabIndex = 226
        Me.pBar1.Visible = False
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label66)
        Me.TabPage9.Controls.Add(Me.Label40)
        Me.TabPage9.Controls.Add(Me.ComboBoxOutType)
        Me.TabPage9.Controls.Add(Me.DratefenGroupBox13)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(560, 336)
        Me.TabPage9.TabIndex = 227
        Me.TabPage9.Text = "Analog output"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label66.Location = New System.Drawing.Point(20, 8)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(520, 17)
        Me.Label66.TabIndex = 228
        Me.Label66.Text = "Analog output"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(20, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 17)
        Me.Label40.TabIndex = 229
        Me.Label40.Text = "Output type"
        '
        'ComboBoxOutType
        '
        Me.ComboBoxOutType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOutType.FormattingEnabled = True
        Me.ComboBoxOutType.Items.AddRange(New Object() {"0-10V", "0-5V", "0-20mA", "4-20mA"})
        Me.ComboBoxOutType.Location = New System.Drawing.Point(120, 38)
        Me.ComboBoxOutType.Name = "ComboBoxOutType"
        Me.ComboBoxOutType.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxOutType.TabIndex = 230
        '
        'DratefenGroupBox13
        '
        Me.DratefenGroupBox13.Controls.Add(Me.Label41)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBox100Out)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBoxUnitMis100Out)
        Me.DratefenGroupBox13.Controls.Add(Me.Label97)
        Me.DratefenGroupBox13.Controls.Add(Me.MaxOutWeight)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBoxUnitMeasOut100)
        Me.DratefenGroupBox13.Controls.Add(Me.Label100)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBox0Out)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBoxUnitMis0Out)
        Me.DratefenGroupBox13.Controls.Add(Me.Label101)
        Me.DratefenGroupBox13.Controls.Add(Me.MinOutWeight)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBoxUnitMeasOut0)
        Me.DratefenGroupBox13.Location = New System.Drawing.Point(20, 75)
        Me.DratefenGroupBox13.Name = "DratefenGroupBox13"
        Me.DratefenGroupBox13.Size = New System.Drawing.Size(520, 100)
        Me.DratefenGroupBox13.TabIndex = 231
        Me.DratefenGroupBox13.Text = "Net weight at the output limits"
        Me.DratefenGroupBox13.TabStop = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 17)
        Me.Label41.TabIndex = 232
        Me.Label41.Text = "Output"
        '
        'TextBox100Out
        '
        Me.TextBox100Out.Location = New System.Drawing.Point(70, 26)
        Me.TextBox100Out.Name = "TextBox100Out"
        Me.TextBox100Out.Size = New System.Drawing.Size(40, 20)
        Me.TextBox100Out.TabIndex = 233
        Me.TextBox100Out.ReadOnly = True
        '
        'TextBoxUnitMis100Out
        '
        Me.TextBoxUnitMis100Out.Location = New System.Drawing.Point(112, 26)
        Me.TextBoxUnitMis100Out.Name = "TextBoxUnitMis100Out"
        Me.TextBoxUnitMis100Out.Size = New System.Drawing.Size(35, 20)
        Me.TextBoxUnitMis100Out.TabIndex = 234
        Me.TextBoxUnitMis100Out.ReadOnly = True
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(155, 28)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(30, 17)
        Me.Label97.TabIndex = 235
        Me.Label97.Text = "at"
        '
        'MaxOutWeight
        '
        Me.MaxOutWeight.DecimalPlaces = 3
        Me.MaxOutWeight.Location = New System.Drawing.Point(185, 26)
        Me.MaxOutWeight.Name = "MaxOutWeight"
        Me.MaxOutWeight.Size = New System.Drawing.Size(120, 20)
        Me.MaxOutWeight.TabIndex = 236
        Me.MaxOutWeight.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.MaxOutWeight.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'TextBoxUnitMeasOut100
        '
        Me.TextBoxUnitMeasOut100.Location = New System.Drawing.Point(310, 26)
        Me.TextBoxUnitMeasOut100.Name = "TextBoxUnitMeasOut100"
        Me.TextBoxUnitMeasOut100.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxUnitMeasOut100.TabIndex = 237
        Me.TextBoxUnitMeasOut100.ReadOnly = True
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(10, 60)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(60, 17)
        Me.Label100.TabIndex = 238
        Me.Label100.Text = "Output"
        '
        'TextBox0Out
        '
        Me.TextBox0Out.Location = New System.Drawing.Point(70, 58)
        Me.TextBox0Out.Name = "TextBox0Out"
        Me.TextBox0Out.Size = New System.Drawing.Size(40, 20)
        Me.TextBox0Out.TabIndex = 239
        Me.TextBox0Out.ReadOnly = True
        '
        'TextBoxUnitMis0Out
        '
        Me.TextBoxUnitMis0Out.Location = New System.Drawing.Point(112, 58)
        Me.TextBoxUnitMis0Out.Name = "TextBoxUnitMis0Out"
        Me.TextBoxUnitMis0Out.Size = New System.Drawing.Size(35, 20)
        Me.TextBoxUnitMis0Out.TabIndex = 240
        Me.TextBoxUnitMis0Out.ReadOnly = True
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(155, 60)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(30, 17)
        Me.Label101.TabIndex = 241
        Me.Label101.Text = "at"
        '
        'MinOutWeight
        '
        Me.MinOutWeight.DecimalPlaces = 3
        Me.MinOutWeight.Location = New System.Drawing.Point(185, 58)
        Me.MinOutWeight.Name = "MinOutWeight"
        Me.MinOutWeight.Size = New System.Drawing.Size(120, 20)
        Me.MinOutWeight.TabIndex = 242
        Me.MinOutWeight.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.MinOutWeight.Minimum = New Decimal(New Integer() {1000000, 0, 0, -2147483648})
        '
        'TextBoxUnitMeasOut0
        '
        Me.TextBoxUnitMeasOut0.Location = New System.Drawing.Point(310, 58)
        Me.TextBoxUnitMeasOut0.Name = "TextBoxUnitMeasOut0"
        Me.TextBoxUnitMeasOut0.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxUnitMeasOut0.TabIndex = 243
        Me.TextBoxUnitMeasOut0.ReadOnly = True
        '
        'Procedura_guidata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 470)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Load-cell converter configuration"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.DratefenGroupBox11.ResumeLayout(False)
        Me.DratefenGroupBox11.PerformLayout()
        Me.DratefenGroupBox10.ResumeLayout(False)
        Me.DratefenGroupBox10.PerformLayout()
        CType(Me.SenseRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxCellFullScale.ResumeLayout(False)
        Me.DratefenGroupBoxCellFullScale.PerformLayout()
        CType(Me.CellFullScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxKnownWeight.ResumeLayout(False)
        Me.GroupBoxKnownWeight.PerformLayout()
        CType(Me.KnownWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxADCPolarity.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.DratefenGroupBox12.ResumeLayout(False)
        Me.DratefenGroupBox12.PerformLayout()
        CType(Me.SampleNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxResolution.ResumeLayout(False)
        Me.DratefenGroupBoxResolution.PerformLayout()
        CType(Me.NumericUpDownResolution, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBoxDigOutConf.ResumeLayout(False)
        Me.GroupBoxDigOutConf.PerformLayout()
        Me.GroupBoxNCNO.ResumeLayout(False)
        Me.GroupBoxNCNO.PerformLayout()
        Me.GroupBoxThreshold.ResumeLayout(False)
        Me.GroupBoxThreshold.PerformLayout()
        CType(Me.Threshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        CType(Me.PictureBoxDip1Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip2Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip3Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip4Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip5Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip6Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip7Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip8Completed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.GroupBoxContatori.ResumeLayout(False)
        Me.GroupBoxContatori.PerformLayout()
        CType(Me.PictureBoxStable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNegative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOverweight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownKnownWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.DratefenGroupBox18.ResumeLayout(False)
        Me.DratefenGroupBox18.PerformLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.DratefenGroupBox14.ResumeLayout(False)
        Me.DratefenGroupBox14.PerformLayout()
        CType(Me.DWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxProtocol.ResumeLayout(False)
        Me.DratefenGroupBoxProtocol.PerformLayout()
        CType(Me.NumericUpDownModbusNewAddr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.DratefenGroupBox9.ResumeLayout(False)
        Me.DratefenGroupBox9.PerformLayout()
        Me.DratefenGroupBox8.ResumeLayout(False)
        Me.DratefenGroupBox8.PerformLayout()
        Me.DratefenGroupBox17.ResumeLayout(False)
        Me.DratefenGroupBox17.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.DratefenGroupBox2.ResumeLayout(False)
        Me.DratefenGroupBox2.PerformLayout()
        Me.DratefenGroupBox3.ResumeLayout(False)
        Me.DratefenGroupBox3.PerformLayout()
        Me.DratefenGroupBox4.ResumeLayout(False)
        Me.DratefenGroupBox4.PerformLayout()
        Me.DratefenGroupBox7.ResumeLayout(False)
        Me.DratefenGroupBox7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.PictureBoxDip1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.DratefenGroupBox13.ResumeLayout(False)
        Me.DratefenGroupBox13.PerformLayout()
        CType(Me.MaxOutWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinOutWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxADCPolarity As DratefenGroupBox
    Friend WithEvents ComboBoxADCPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFPConfig As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxDip1Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip2Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip3Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip4Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip5Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip6Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip7Completed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip8Completed As System.Windows.Forms.PictureBox
    Friend WithEvents LabelDIP1 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP2 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP3 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP4 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP5 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP6 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP7 As System.Windows.Forms.Label
    Friend WithEvents LabelDIP8 As System.Windows.Forms.Label
    Friend WithEvents LabelBaud As System.Windows.Forms.Label
    Friend WithEvents LabelAddr As System.Windows.Forms.Label
    Friend WithEvents TextBoxADCPolarity As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFPConfig As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRatioVal As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRatioFrom As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAnalogOut As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDigitalInOut As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownKnownWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbMBon As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBoxDip1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip5 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxUnitMis100Out As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As DratefenTabPage
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents ButtonSendConfigurationAndCell As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As DratefenTabPage
    Friend WithEvents ProgressBarWith As System.Windows.Forms.ProgressBar
    Friend WithEvents DratefenGroupBox7 As DratefenGroupBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNETWEIGHTwith As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TextBoxADCVALWith As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox6 As DratefenGroupBox
    Friend WithEvents DratefenGroupBox2 As DratefenGroupBox
    Friend WithEvents ButtonGetTareKnown As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox3 As DratefenGroupBox
    Friend WithEvents ButtonGetKnown As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox4 As DratefenGroupBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents ButtonEndCalWith As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As DratefenTabPage
    Friend WithEvents DratefenGroupBox9 As DratefenGroupBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents ButtonGetTareFLASHUNKNOWN As System.Windows.Forms.Button
    Friend WithEvents ProgressBarWithout As System.Windows.Forms.ProgressBar
    Friend WithEvents DratefenGroupBox8 As DratefenGroupBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetWithout As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TextBoxADCVALWithout As System.Windows.Forms.TextBox
    Friend WithEvents LabelTitolo2 As System.Windows.Forms.Label
    Friend WithEvents LabelTitolo As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox5 As DratefenGroupBox
    Friend WithEvents DratefenGroupBox17 As DratefenGroupBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents ButtonEndCalWithout As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As DratefenTabPage
    Friend WithEvents DratefenGroupBoxProtocol As DratefenGroupBox
    Friend WithEvents NumericUpDownModbusNewAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNewBaud As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenGroupBox14 As DratefenGroupBox
    Friend WithEvents TextBoxDPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents DTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents DWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As DratefenTabPage
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents cmbModbusParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusBaud As System.Windows.Forms.ComboBox
    Friend WithEvents numModbusAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage33 As DratefenTabPage
    Friend WithEvents PictureBoxStable As System.Windows.Forms.PictureBox
End Class
