Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tab = New EasyZLINK1.DratefenTabControl()
        Me.TabPage35 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage30 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage31 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage27 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage28 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage2 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage3 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage4 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage5 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage26 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage29 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage1 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage7 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage33 = New EasyZLINK1.DratefenTabPage()
        Me.TabPage8 = New EasyZLINK1.DratefenTabPage()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label_version = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.btnRicercaMan = New System.Windows.Forms.Button()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.btnLoadStrum = New System.Windows.Forms.Button()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.cmbFunzionamento = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ComboBoxTipoMSSL = New System.Windows.Forms.ComboBox()
        Me.lblModoFunzionamento = New System.Windows.Forms.Label()
        Me.PictureBoxSpiegazione = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxBaudFisico = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxParityFisico = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDownBitStopFisico = New System.Windows.Forms.NumericUpDown()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.NumericUpDownQuarantena = New System.Windows.Forms.NumericUpDown()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.NumericUpDownTimeoutDiscovery = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.NumericUpDownRetryRadio = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.NumericUpDownRetryPercorso = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownChiaveRete = New System.Windows.Forms.NumericUpDown()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.ComboBoxCifraturaRadio = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TrackBarTimeoutRadio = New EasyZLINK1.DratefenTrackBar()
        Me.TextBoxmsTimeoutRadio = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TrackBarTimeoutBus = New EasyZLINK1.DratefenTrackBar()
        Me.TextBoxmsTimeoutBus = New System.Windows.Forms.TextBox()
        Me.ButtonLoadPuntoPunto = New System.Windows.Forms.Button()
        Me.ButtonLoadMeshSimple = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numRemIOdelay = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numRemIOntent = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.numRemIOtmo = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.UcZLINKlistDigitali = New EasyZLINK1.ucZLINKlist()
        Me.btnDigAdd = New System.Windows.Forms.Button()
        Me.btnDigModifica = New System.Windows.Forms.Button()
        Me.btnDigDel = New System.Windows.Forms.Button()
        Me.btnDigSu = New System.Windows.Forms.Button()
        Me.btnDigGiu = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.UcZLINKlistAnalogiche = New EasyZLINK1.ucZLINKlist()
        Me.btnAnaAdd = New System.Windows.Forms.Button()
        Me.btnAnaModifica = New System.Windows.Forms.Button()
        Me.btnAnaDel = New System.Windows.Forms.Button()
        Me.btnAnaSu = New System.Windows.Forms.Button()
        Me.btnAnaGiu = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pSwitchC1 = New System.Windows.Forms.PictureBox()
        Me.LabelDIP1 = New System.Windows.Forms.Label()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.ButtonTornaMenuCfg = New System.Windows.Forms.Button()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSendStrum = New System.Windows.Forms.Button()
        Me.btnChangeCfg = New System.Windows.Forms.Button()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cmbModbusBaud = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.cmbModbusParity = New System.Windows.Forms.ComboBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.numModbusStopBits = New System.Windows.Forms.NumericUpDown()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.txtFWVersion = New System.Windows.Forms.TextBox()
        Me.lblFwCode = New System.Windows.Forms.Label()
        Me.txtFwCode = New System.Windows.Forms.TextBox()
        Me.btnSelectFWUpdate = New System.Windows.Forms.Button()
        Me.btnSendUpdateFw = New System.Windows.Forms.Button()
        Me.barUpdate = New System.Windows.Forms.ProgressBar()
        Me.stopUpdate = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.btnStartTest = New System.Windows.Forms.Button()
        Me.btnStartConfigurazione = New System.Windows.Forms.Button()
        Me.btnUpgrade = New System.Windows.Forms.Button()
        Me.UcZLINKstatList1 = New EasyZLINK1.ucZLINKstatList()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtTestCntFailRead = New System.Windows.Forms.TextBox()
        Me.btnTestAzzeraCntFailRead = New System.Windows.Forms.Button()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.txtTestCntFailWrite = New System.Windows.Forms.TextBox()
        Me.btnTestAzzeraCntFailWrite = New System.Windows.Forms.Button()
        Me.pBarReading = New System.Windows.Forms.ProgressBar()
        Me.LabelModello = New System.Windows.Forms.Label()
        Me.ComboBoxModel = New System.Windows.Forms.ComboBox()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.ButtonHome = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        CType(Me.NumericUpDownBitStopFisico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownQuarantena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTimeoutDiscovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRetryRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRetryPercorso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownChiaveRete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarTimeoutRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarTimeoutBus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRemIOdelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRemIOntent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRemIOtmo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numModbusStopBits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LinguaToolStripMenuItem, Me.InformazioniToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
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
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.Text = "?"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ControllaAggiornamentoToolStripMenuItem
        '
        Me.ControllaAggiornamentoToolStripMenuItem.Name = "ControllaAggiornamentoToolStripMenuItem"
        Me.ControllaAggiornamentoToolStripMenuItem.Text = "Check for updates"
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.TabPage35)
        Me.Tab.Controls.Add(Me.TabPage30)
        Me.Tab.Controls.Add(Me.TabPage31)
        Me.Tab.Controls.Add(Me.TabPage27)
        Me.Tab.Controls.Add(Me.TabPage28)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Controls.Add(Me.TabPage5)
        Me.Tab.Controls.Add(Me.TabPage26)
        Me.Tab.Controls.Add(Me.TabPage29)
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage12)
        Me.Tab.Controls.Add(Me.TabPage24)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.TabPage7)
        Me.Tab.Controls.Add(Me.TabPage33)
        Me.Tab.Controls.Add(Me.TabPage8)
        Me.Tab.Location = New System.Drawing.Point(10, 30)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(780, 480)
        Me.Tab.TabIndex = 0
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_version)
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(772, 454)
        Me.TabPage35.TabIndex = 0
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.btnRicercaMan)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(772, 454)
        Me.TabPage30.TabIndex = 1
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(772, 454)
        Me.TabPage31.TabIndex = 2
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(772, 454)
        Me.TabPage27.TabIndex = 3
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(772, 454)
        Me.TabPage28.TabIndex = 4
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.cmbFunzionamento)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.ComboBoxTipoMSSL)
        Me.TabPage2.Controls.Add(Me.lblModoFunzionamento)
        Me.TabPage2.Controls.Add(Me.PictureBoxSpiegazione)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.ComboBoxBaudFisico)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.ComboBoxParityFisico)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.NumericUpDownBitStopFisico)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(772, 454)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label134)
        Me.TabPage3.Controls.Add(Me.NumericUpDownQuarantena)
        Me.TabPage3.Controls.Add(Me.Label137)
        Me.TabPage3.Controls.Add(Me.NumericUpDownTimeoutDiscovery)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.NumericUpDownRetryRadio)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.NumericUpDownRetryPercorso)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.NumericUpDownChiaveRete)
        Me.TabPage3.Controls.Add(Me.Label153)
        Me.TabPage3.Controls.Add(Me.ComboBoxCifraturaRadio)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.TrackBarTimeoutRadio)
        Me.TabPage3.Controls.Add(Me.TextBoxmsTimeoutRadio)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.TrackBarTimeoutBus)
        Me.TabPage3.Controls.Add(Me.TextBoxmsTimeoutBus)
        Me.TabPage3.Controls.Add(Me.ButtonLoadPuntoPunto)
        Me.TabPage3.Controls.Add(Me.ButtonLoadMeshSimple)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.numRemIOdelay)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.numRemIOntent)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.numRemIOtmo)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(772, 454)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.UcZLINKlistDigitali)
        Me.TabPage4.Controls.Add(Me.btnDigAdd)
        Me.TabPage4.Controls.Add(Me.btnDigModifica)
        Me.TabPage4.Controls.Add(Me.btnDigDel)
        Me.TabPage4.Controls.Add(Me.btnDigSu)
        Me.TabPage4.Controls.Add(Me.btnDigGiu)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(772, 454)
        Me.TabPage4.TabIndex = 7
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label62)
        Me.TabPage5.Controls.Add(Me.UcZLINKlistAnalogiche)
        Me.TabPage5.Controls.Add(Me.btnAnaAdd)
        Me.TabPage5.Controls.Add(Me.btnAnaModifica)
        Me.TabPage5.Controls.Add(Me.btnAnaDel)
        Me.TabPage5.Controls.Add(Me.btnAnaSu)
        Me.TabPage5.Controls.Add(Me.btnAnaGiu)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(772, 454)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.pSwitchC1)
        Me.TabPage26.Controls.Add(Me.LabelDIP1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(772, 454)
        Me.TabPage26.TabIndex = 9
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(772, 454)
        Me.TabPage29.TabIndex = 10
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label109)
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.Label111)
        Me.TabPage1.Controls.Add(Me.cmbModbusBaud)
        Me.TabPage1.Controls.Add(Me.Label112)
        Me.TabPage1.Controls.Add(Me.cmbModbusParity)
        Me.TabPage1.Controls.Add(Me.Label116)
        Me.TabPage1.Controls.Add(Me.numModbusStopBits)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(772, 454)
        Me.TabPage1.TabIndex = 11
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(772, 454)
        Me.TabPage12.TabIndex = 12
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabPage24
        '
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(772, 454)
        Me.TabPage24.TabIndex = 13
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label323)
        Me.TabPage6.Controls.Add(Me.txtFWVersion)
        Me.TabPage6.Controls.Add(Me.lblFwCode)
        Me.TabPage6.Controls.Add(Me.txtFwCode)
        Me.TabPage6.Controls.Add(Me.btnSelectFWUpdate)
        Me.TabPage6.Controls.Add(Me.btnSendUpdateFw)
        Me.TabPage6.Controls.Add(Me.barUpdate)
        Me.TabPage6.Controls.Add(Me.stopUpdate)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(772, 454)
        Me.TabPage6.TabIndex = 14
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label99)
        Me.TabPage7.Controls.Add(Me.btnStartTest)
        Me.TabPage7.Controls.Add(Me.btnStartConfigurazione)
        Me.TabPage7.Controls.Add(Me.btnUpgrade)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(772, 454)
        Me.TabPage7.TabIndex = 15
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.UcZLINKstatList1)
        Me.TabPage33.Controls.Add(Me.Label105)
        Me.TabPage33.Controls.Add(Me.txtTestCntFailRead)
        Me.TabPage33.Controls.Add(Me.btnTestAzzeraCntFailRead)
        Me.TabPage33.Controls.Add(Me.Label110)
        Me.TabPage33.Controls.Add(Me.txtTestCntFailWrite)
        Me.TabPage33.Controls.Add(Me.btnTestAzzeraCntFailWrite)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(772, 454)
        Me.TabPage33.TabIndex = 16
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.LabelModello)
        Me.TabPage8.Controls.Add(Me.ComboBoxModel)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(772, 454)
        Me.TabPage8.TabIndex = 17
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(40, 40)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(680, 60)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "Wizard for the radio link module: search, test, firmware update and configuration of the links."
        '
        'Label_version
        '
        Me.Label_version.Location = New System.Drawing.Point(40, 120)
        Me.Label_version.Name = "Label_version"
        Me.Label_version.Size = New System.Drawing.Size(200, 20)
        Me.Label_version.TabIndex = 1
        Me.Label_version.Text = "VER"
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(40, 30)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(600, 20)
        Me.Label103.TabIndex = 2
        Me.Label103.Text = "Choose how to connect to the unit."
        '
        'btnRicercaAut
        '
        Me.btnRicercaAut.Location = New System.Drawing.Point(40, 70)
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.Size = New System.Drawing.Size(220, 40)
        Me.btnRicercaAut.TabIndex = 3
        Me.btnRicercaAut.Text = "Automatic search"
        Me.btnRicercaAut.UseVisualStyleBackColor = True
        '
        'btnRicercaMan
        '
        Me.btnRicercaMan.Location = New System.Drawing.Point(40, 120)
        Me.btnRicercaMan.Name = "btnRicercaMan"
        Me.btnRicercaMan.Size = New System.Drawing.Size(220, 40)
        Me.btnRicercaMan.TabIndex = 4
        Me.btnRicercaMan.Text = "Manual choice of the port"
        Me.btnRicercaMan.UseVisualStyleBackColor = True
        '
        'btnOffline
        '
        Me.btnOffline.Location = New System.Drawing.Point(40, 170)
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.Size = New System.Drawing.Size(220, 40)
        Me.btnOffline.TabIndex = 5
        Me.btnOffline.Text = "Work without a unit (offline)"
        Me.btnOffline.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(40, 30)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(600, 20)
        Me.Label106.TabIndex = 6
        Me.Label106.Text = "Searching for the unit on the serial ports..."
        '
        'pBarRicercaAut
        '
        Me.pBarRicercaAut.Location = New System.Drawing.Point(40, 70)
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Size = New System.Drawing.Size(600, 24)
        Me.pBarRicercaAut.TabIndex = 7
        '
        'btnStopRicAut
        '
        Me.btnStopRicAut.Location = New System.Drawing.Point(40, 110)
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.Size = New System.Drawing.Size(160, 36)
        Me.btnStopRicAut.TabIndex = 8
        Me.btnStopRicAut.Text = "Stop the search"
        Me.btnStopRicAut.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(600, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Configuration"
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.Location = New System.Drawing.Point(40, 70)
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.Size = New System.Drawing.Size(240, 40)
        Me.btnNuovaCfg.TabIndex = 10
        Me.btnNuovaCfg.Text = "New configuration"
        Me.btnNuovaCfg.UseVisualStyleBackColor = True
        '
        'btnModCfg
        '
        Me.btnModCfg.Location = New System.Drawing.Point(40, 120)
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.Size = New System.Drawing.Size(240, 40)
        Me.btnModCfg.TabIndex = 11
        Me.btnModCfg.Text = "Modify a configuration"
        Me.btnModCfg.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(40, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(600, 20)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "Load the configuration from a file or from the unit."
        '
        'btnLoadFile
        '
        Me.btnLoadFile.Location = New System.Drawing.Point(40, 70)
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(240, 40)
        Me.btnLoadFile.TabIndex = 13
        Me.btnLoadFile.Text = "Load from file"
        Me.btnLoadFile.UseVisualStyleBackColor = True
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.Location = New System.Drawing.Point(40, 120)
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.Size = New System.Drawing.Size(240, 40)
        Me.btnLoadStrum.TabIndex = 14
        Me.btnLoadStrum.Text = "Read from the unit"
        Me.btnLoadStrum.UseVisualStyleBackColor = True
        '
        'pBar2
        '
        Me.pBar2.Location = New System.Drawing.Point(40, 180)
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Size = New System.Drawing.Size(600, 24)
        Me.pBar2.TabIndex = 15
        Me.pBar2.Visible = False
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(20, 20)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(180, 20)
        Me.Label79.TabIndex = 16
        Me.Label79.Text = "Operating mode"
        '
        'cmbFunzionamento
        '
        Me.cmbFunzionamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFunzionamento.FormattingEnabled = True
        Me.cmbFunzionamento.Items.AddRange(New Object() {"Bridge", "Remote I/O"})
        Me.cmbFunzionamento.Location = New System.Drawing.Point(210, 18)
        Me.cmbFunzionamento.Name = "cmbFunzionamento"
        Me.cmbFunzionamento.Size = New System.Drawing.Size(160, 21)
        Me.cmbFunzionamento.TabIndex = 17
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(20, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(180, 20)
        Me.Label59.TabIndex = 18
        Me.Label59.Text = "Master / slave"
        '
        'ComboBoxTipoMSSL
        '
        Me.ComboBoxTipoMSSL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTipoMSSL.FormattingEnabled = True
        Me.ComboBoxTipoMSSL.Location = New System.Drawing.Point(210, 48)
        Me.ComboBoxTipoMSSL.Name = "ComboBoxTipoMSSL"
        Me.ComboBoxTipoMSSL.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxTipoMSSL.TabIndex = 19
        '
        'lblModoFunzionamento
        '
        Me.lblModoFunzionamento.Location = New System.Drawing.Point(400, 20)
        Me.lblModoFunzionamento.Name = "lblModoFunzionamento"
        Me.lblModoFunzionamento.Size = New System.Drawing.Size(340, 80)
        Me.lblModoFunzionamento.TabIndex = 20
        Me.lblModoFunzionamento.Text = ""
        '
        'PictureBoxSpiegazione
        '
        Me.PictureBoxSpiegazione.Location = New System.Drawing.Point(400, 110)
        Me.PictureBoxSpiegazione.Name = "PictureBoxSpiegazione"
        Me.PictureBoxSpiegazione.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSpiegazione.Size = New System.Drawing.Size(340, 150)
        Me.PictureBoxSpiegazione.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 20)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Field port baud"
        '
        'ComboBoxBaudFisico
        '
        Me.ComboBoxBaudFisico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBaudFisico.FormattingEnabled = True
        Me.ComboBoxBaudFisico.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.ComboBoxBaudFisico.Location = New System.Drawing.Point(210, 108)
        Me.ComboBoxBaudFisico.Name = "ComboBoxBaudFisico"
        Me.ComboBoxBaudFisico.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxBaudFisico.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 140)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 20)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Parity"
        '
        'ComboBoxParityFisico
        '
        Me.ComboBoxParityFisico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxParityFisico.FormattingEnabled = True
        Me.ComboBoxParityFisico.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.ComboBoxParityFisico.Location = New System.Drawing.Point(210, 138)
        Me.ComboBoxParityFisico.Name = "ComboBoxParityFisico"
        Me.ComboBoxParityFisico.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxParityFisico.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 20)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Stop bits"
        '
        'NumericUpDownBitStopFisico
        '
        Me.NumericUpDownBitStopFisico.Location = New System.Drawing.Point(210, 168)
        Me.NumericUpDownBitStopFisico.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownBitStopFisico.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownBitStopFisico.Name = "NumericUpDownBitStopFisico"
        Me.NumericUpDownBitStopFisico.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownBitStopFisico.TabIndex = 27
        Me.NumericUpDownBitStopFisico.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(20, 20)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(180, 20)
        Me.Label134.TabIndex = 28
        Me.Label134.Text = "Quarantine (s)"
        '
        'NumericUpDownQuarantena
        '
        Me.NumericUpDownQuarantena.Location = New System.Drawing.Point(210, 18)
        Me.NumericUpDownQuarantena.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.NumericUpDownQuarantena.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownQuarantena.Name = "NumericUpDownQuarantena"
        Me.NumericUpDownQuarantena.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownQuarantena.TabIndex = 29
        Me.NumericUpDownQuarantena.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(20, 50)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(180, 20)
        Me.Label137.TabIndex = 30
        Me.Label137.Text = "Discovery timeout (ms)"
        '
        'NumericUpDownTimeoutDiscovery
        '
        Me.NumericUpDownTimeoutDiscovery.Location = New System.Drawing.Point(210, 48)
        Me.NumericUpDownTimeoutDiscovery.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownTimeoutDiscovery.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownTimeoutDiscovery.Name = "NumericUpDownTimeoutDiscovery"
        Me.NumericUpDownTimeoutDiscovery.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownTimeoutDiscovery.TabIndex = 31
        Me.NumericUpDownTimeoutDiscovery.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(20, 80)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(180, 20)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "Radio retries"
        '
        'NumericUpDownRetryRadio
        '
        Me.NumericUpDownRetryRadio.Location = New System.Drawing.Point(210, 78)
        Me.NumericUpDownRetryRadio.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDownRetryRadio.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownRetryRadio.Name = "NumericUpDownRetryRadio"
        Me.NumericUpDownRetryRadio.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownRetryRadio.TabIndex = 33
        Me.NumericUpDownRetryRadio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(20, 110)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(180, 20)
        Me.Label56.TabIndex = 34
        Me.Label56.Text = "Route retries"
        '
        'NumericUpDownRetryPercorso
        '
        Me.NumericUpDownRetryPercorso.Location = New System.Drawing.Point(210, 108)
        Me.NumericUpDownRetryPercorso.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDownRetryPercorso.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownRetryPercorso.Name = "NumericUpDownRetryPercorso"
        Me.NumericUpDownRetryPercorso.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownRetryPercorso.TabIndex = 35
        Me.NumericUpDownRetryPercorso.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 20)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Network key"
        '
        'NumericUpDownChiaveRete
        '
        Me.NumericUpDownChiaveRete.Location = New System.Drawing.Point(210, 138)
        Me.NumericUpDownChiaveRete.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownChiaveRete.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownChiaveRete.Name = "NumericUpDownChiaveRete"
        Me.NumericUpDownChiaveRete.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDownChiaveRete.TabIndex = 37
        Me.NumericUpDownChiaveRete.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(20, 170)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(180, 20)
        Me.Label153.TabIndex = 38
        Me.Label153.Text = "Radio encryption"
        '
        'ComboBoxCifraturaRadio
        '
        Me.ComboBoxCifraturaRadio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCifraturaRadio.FormattingEnabled = True
        Me.ComboBoxCifraturaRadio.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.ComboBoxCifraturaRadio.Location = New System.Drawing.Point(210, 168)
        Me.ComboBoxCifraturaRadio.Name = "ComboBoxCifraturaRadio"
        Me.ComboBoxCifraturaRadio.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxCifraturaRadio.TabIndex = 39
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(20, 205)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(180, 20)
        Me.Label63.TabIndex = 40
        Me.Label63.Text = "Radio timeout (ms)"
        '
        'TrackBarTimeoutRadio
        '
        Me.TrackBarTimeoutRadio.Location = New System.Drawing.Point(210, 200)
        Me.TrackBarTimeoutRadio.Maximum = 32
        Me.TrackBarTimeoutRadio.Minimum = 1
        Me.TrackBarTimeoutRadio.Name = "TrackBarTimeoutRadio"
        Me.TrackBarTimeoutRadio.Size = New System.Drawing.Size(300, 45)
        Me.TrackBarTimeoutRadio.TabIndex = 41
        Me.TrackBarTimeoutRadio.Value = 16
        '
        'TextBoxmsTimeoutRadio
        '
        Me.TextBoxmsTimeoutRadio.Location = New System.Drawing.Point(520, 205)
        Me.TextBoxmsTimeoutRadio.Name = "TextBoxmsTimeoutRadio"
        Me.TextBoxmsTimeoutRadio.ReadOnly = True
        Me.TextBoxmsTimeoutRadio.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxmsTimeoutRadio.TabIndex = 42
        Me.TextBoxmsTimeoutRadio.Text = "500"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 20)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Bus timeout (ms)"
        '
        'TrackBarTimeoutBus
        '
        Me.TrackBarTimeoutBus.Location = New System.Drawing.Point(210, 250)
        Me.TrackBarTimeoutBus.Maximum = 32
        Me.TrackBarTimeoutBus.Minimum = 1
        Me.TrackBarTimeoutBus.Name = "TrackBarTimeoutBus"
        Me.TrackBarTimeoutBus.Size = New System.Drawing.Size(300, 45)
        Me.TrackBarTimeoutBus.TabIndex = 44
        Me.TrackBarTimeoutBus.Value = 4
        '
        'TextBoxmsTimeoutBus
        '
        Me.TextBoxmsTimeoutBus.Location = New System.Drawing.Point(520, 255)
        Me.TextBoxmsTimeoutBus.Name = "TextBoxmsTimeoutBus"
        Me.TextBoxmsTimeoutBus.ReadOnly = True
        Me.TextBoxmsTimeoutBus.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxmsTimeoutBus.TabIndex = 45
        Me.TextBoxmsTimeoutBus.Text = "125"
        '
        'ButtonLoadPuntoPunto
        '
        Me.ButtonLoadPuntoPunto.Location = New System.Drawing.Point(400, 18)
        Me.ButtonLoadPuntoPunto.Name = "ButtonLoadPuntoPunto"
        Me.ButtonLoadPuntoPunto.Size = New System.Drawing.Size(170, 30)
        Me.ButtonLoadPuntoPunto.TabIndex = 46
        Me.ButtonLoadPuntoPunto.Text = "Point-to-point"
        Me.ButtonLoadPuntoPunto.UseVisualStyleBackColor = True
        '
        'ButtonLoadMeshSimple
        '
        Me.ButtonLoadMeshSimple.Location = New System.Drawing.Point(580, 18)
        Me.ButtonLoadMeshSimple.Name = "ButtonLoadMeshSimple"
        Me.ButtonLoadMeshSimple.Size = New System.Drawing.Size(170, 30)
        Me.ButtonLoadMeshSimple.TabIndex = 47
        Me.ButtonLoadMeshSimple.Text = "Simple mesh"
        Me.ButtonLoadMeshSimple.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 310)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(180, 20)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Remote I/O: delay (ms)"
        '
        'numRemIOdelay
        '
        Me.numRemIOdelay.Location = New System.Drawing.Point(210, 308)
        Me.numRemIOdelay.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numRemIOdelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numRemIOdelay.Name = "numRemIOdelay"
        Me.numRemIOdelay.Size = New System.Drawing.Size(100, 20)
        Me.numRemIOdelay.TabIndex = 49
        Me.numRemIOdelay.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(20, 340)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(180, 20)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Remote I/O: retries"
        '
        'numRemIOntent
        '
        Me.numRemIOntent.Location = New System.Drawing.Point(210, 338)
        Me.numRemIOntent.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numRemIOntent.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numRemIOntent.Name = "numRemIOntent"
        Me.numRemIOntent.Size = New System.Drawing.Size(100, 20)
        Me.numRemIOntent.TabIndex = 51
        Me.numRemIOntent.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(20, 370)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 20)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "Remote I/O: timeout (ms)"
        '
        'numRemIOtmo
        '
        Me.numRemIOtmo.Location = New System.Drawing.Point(210, 368)
        Me.numRemIOtmo.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numRemIOtmo.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numRemIOtmo.Name = "numRemIOtmo"
        Me.numRemIOtmo.Size = New System.Drawing.Size(100, 20)
        Me.numRemIOtmo.TabIndex = 53
        Me.numRemIOtmo.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(20, 10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(600, 20)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "Digital links (at most 20)"
        '
        'UcZLINKlistDigitali
        '
        Me.UcZLINKlistDigitali.Location = New System.Drawing.Point(5, 35)
        Me.UcZLINKlistDigitali.Name = "UcZLINKlistDigitali"
        Me.UcZLINKlistDigitali.Size = New System.Drawing.Size(760, 300)
        Me.UcZLINKlistDigitali.TabIndex = 55
        '
        'btnDigAdd
        '
        Me.btnDigAdd.Location = New System.Drawing.Point(20, 350)
        Me.btnDigAdd.Name = "btnDigAdd"
        Me.btnDigAdd.Size = New System.Drawing.Size(120, 36)
        Me.btnDigAdd.TabIndex = 56
        Me.btnDigAdd.Text = "Add"
        Me.btnDigAdd.UseVisualStyleBackColor = True
        '
        'btnDigModifica
        '
        Me.btnDigModifica.Location = New System.Drawing.Point(150, 350)
        Me.btnDigModifica.Name = "btnDigModifica"
        Me.btnDigModifica.Size = New System.Drawing.Size(120, 36)
        Me.btnDigModifica.TabIndex = 57
        Me.btnDigModifica.Text = "Modify"
        Me.btnDigModifica.UseVisualStyleBackColor = True
        '
        'btnDigDel
        '
        Me.btnDigDel.Location = New System.Drawing.Point(280, 350)
        Me.btnDigDel.Name = "btnDigDel"
        Me.btnDigDel.Size = New System.Drawing.Size(120, 36)
        Me.btnDigDel.TabIndex = 58
        Me.btnDigDel.Text = "Delete"
        Me.btnDigDel.UseVisualStyleBackColor = True
        '
        'btnDigSu
        '
        Me.btnDigSu.Location = New System.Drawing.Point(410, 350)
        Me.btnDigSu.Name = "btnDigSu"
        Me.btnDigSu.Size = New System.Drawing.Size(120, 36)
        Me.btnDigSu.TabIndex = 59
        Me.btnDigSu.Text = "Up"
        Me.btnDigSu.UseVisualStyleBackColor = True
        '
        'btnDigGiu
        '
        Me.btnDigGiu.Location = New System.Drawing.Point(540, 350)
        Me.btnDigGiu.Name = "btnDigGiu"
        Me.btnDigGiu.Size = New System.Drawing.Size(120, 36)
        Me.btnDigGiu.TabIndex = 60
        Me.btnDigGiu.Text = "Down"
        Me.btnDigGiu.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(20, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(600, 20)
        Me.Label62.TabIndex = 61
        Me.Label62.Text = "Analog links (at most 50)"
        '
        'UcZLINKlistAnalogiche
        '
        Me.UcZLINKlistAnalogiche.Location = New System.Drawing.Point(5, 35)
        Me.UcZLINKlistAnalogiche.Name = "UcZLINKlistAnalogiche"
        Me.UcZLINKlistAnalogiche.Size = New System.Drawing.Size(760, 300)
        Me.UcZLINKlistAnalogiche.TabIndex = 62
        '
        'btnAnaAdd
        '
        Me.btnAnaAdd.Location = New System.Drawing.Point(20, 350)
        Me.btnAnaAdd.Name = "btnAnaAdd"
        Me.btnAnaAdd.Size = New System.Drawing.Size(120, 36)
        Me.btnAnaAdd.TabIndex = 63
        Me.btnAnaAdd.Text = "Add"
        Me.btnAnaAdd.UseVisualStyleBackColor = True
        '
        'btnAnaModifica
        '
        Me.btnAnaModifica.Location = New System.Drawing.Point(150, 350)
        Me.btnAnaModifica.Name = "btnAnaModifica"
        Me.btnAnaModifica.Size = New System.Drawing.Size(120, 36)
        Me.btnAnaModifica.TabIndex = 64
        Me.btnAnaModifica.Text = "Modify"
        Me.btnAnaModifica.UseVisualStyleBackColor = True
        '
        'btnAnaDel
        '
        Me.btnAnaDel.Location = New System.Drawing.Point(280, 350)
        Me.btnAnaDel.Name = "btnAnaDel"
        Me.btnAnaDel.Size = New System.Drawing.Size(120, 36)
        Me.btnAnaDel.TabIndex = 65
        Me.btnAnaDel.Text = "Delete"
        Me.btnAnaDel.UseVisualStyleBackColor = True
        '
        'btnAnaSu
        '
        Me.btnAnaSu.Location = New System.Drawing.Point(410, 350)
        Me.btnAnaSu.Name = "btnAnaSu"
        Me.btnAnaSu.Size = New System.Drawing.Size(120, 36)
        Me.btnAnaSu.TabIndex = 66
        Me.btnAnaSu.Text = "Up"
        Me.btnAnaSu.UseVisualStyleBackColor = True
        '
        'btnAnaGiu
        '
        Me.btnAnaGiu.Location = New System.Drawing.Point(540, 350)
        Me.btnAnaGiu.Name = "btnAnaGiu"
        Me.btnAnaGiu.Size = New System.Drawing.Size(120, 36)
        Me.btnAnaGiu.TabIndex = 67
        Me.btnAnaGiu.Text = "Down"
        Me.btnAnaGiu.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(40, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(680, 40)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "Configuration ready: send it to the unit or save it to a file. Set the DIP switches as shown."
        '
        'pSwitchC1
        '
        Me.pSwitchC1.Location = New System.Drawing.Point(40, 80)
        Me.pSwitchC1.Name = "pSwitchC1"
        Me.pSwitchC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pSwitchC1.Size = New System.Drawing.Size(20, 40)
        Me.pSwitchC1.TabIndex = 69
        '
        'LabelDIP1
        '
        Me.LabelDIP1.Location = New System.Drawing.Point(65, 90)
        Me.LabelDIP1.Name = "LabelDIP1"
        Me.LabelDIP1.Size = New System.Drawing.Size(300, 20)
        Me.LabelDIP1.TabIndex = 70
        Me.LabelDIP1.Text = "DIP 1: master (ON) / slave (OFF)"
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.Location = New System.Drawing.Point(40, 150)
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.Size = New System.Drawing.Size(220, 40)
        Me.Btn_InviaCfg.TabIndex = 71
        Me.Btn_InviaCfg.Text = "Send to the unit"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = True
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.Location = New System.Drawing.Point(40, 200)
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.Size = New System.Drawing.Size(220, 40)
        Me.btnSaveCfgFile.TabIndex = 72
        Me.btnSaveCfgFile.Text = "Save to file"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = True
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.Location = New System.Drawing.Point(40, 250)
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.Size = New System.Drawing.Size(220, 40)
        Me.ButtonTornaMenuCfg.TabIndex = 73
        Me.ButtonTornaMenuCfg.Text = "Back to the configuration menu"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        Me.pBar1.Location = New System.Drawing.Point(40, 310)
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Size = New System.Drawing.Size(600, 24)
        Me.pBar1.TabIndex = 74
        Me.pBar1.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(40, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(600, 20)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Configuration loaded: send it to the unit or modify it."
        '
        'btnSendStrum
        '
        Me.btnSendStrum.Location = New System.Drawing.Point(40, 70)
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.Size = New System.Drawing.Size(220, 40)
        Me.btnSendStrum.TabIndex = 76
        Me.btnSendStrum.Text = "Send to the unit"
        Me.btnSendStrum.UseVisualStyleBackColor = True
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.Location = New System.Drawing.Point(40, 120)
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.Size = New System.Drawing.Size(220, 40)
        Me.btnChangeCfg.TabIndex = 77
        Me.btnChangeCfg.Text = "Modify the configuration"
        Me.btnChangeCfg.UseVisualStyleBackColor = True
        '
        'pBar3
        '
        Me.pBar3.Location = New System.Drawing.Point(40, 180)
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Size = New System.Drawing.Size(600, 24)
        Me.pBar3.TabIndex = 78
        Me.pBar3.Visible = False
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(40, 30)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(120, 20)
        Me.Label109.TabIndex = 79
        Me.Label109.Text = "Port"
        '
        'cmbModbusCom
        '
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Location = New System.Drawing.Point(170, 28)
        Me.cmbModbusCom.Name = "cmbModbusCom"
        Me.cmbModbusCom.Size = New System.Drawing.Size(160, 21)
        Me.cmbModbusCom.TabIndex = 80
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(40, 60)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(120, 20)
        Me.Label111.TabIndex = 81
        Me.Label111.Text = "Baud"
        '
        'cmbModbusBaud
        '
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {"9600 bps", "19200 bps", "38400 bps"})
        Me.cmbModbusBaud.Location = New System.Drawing.Point(170, 58)
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        Me.cmbModbusBaud.Size = New System.Drawing.Size(160, 21)
        Me.cmbModbusBaud.TabIndex = 82
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(40, 90)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(120, 20)
        Me.Label112.TabIndex = 83
        Me.Label112.Text = "Parity"
        '
        'cmbModbusParity
        '
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cmbModbusParity.Location = New System.Drawing.Point(170, 88)
        Me.cmbModbusParity.Name = "cmbModbusParity"
        Me.cmbModbusParity.Size = New System.Drawing.Size(160, 21)
        Me.cmbModbusParity.TabIndex = 84
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(40, 120)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(120, 20)
        Me.Label116.TabIndex = 85
        Me.Label116.Text = "Stop bits"
        '
        'numModbusStopBits
        '
        Me.numModbusStopBits.Location = New System.Drawing.Point(170, 118)
        Me.numModbusStopBits.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numModbusStopBits.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusStopBits.Name = "numModbusStopBits"
        Me.numModbusStopBits.Size = New System.Drawing.Size(100, 20)
        Me.numModbusStopBits.TabIndex = 86
        Me.numModbusStopBits.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label323
        '
        Me.Label323.Location = New System.Drawing.Point(40, 30)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(220, 20)
        Me.Label323.TabIndex = 87
        Me.Label323.Text = "Firmware version of the unit"
        '
        'txtFWVersion
        '
        Me.txtFWVersion.Location = New System.Drawing.Point(270, 28)
        Me.txtFWVersion.Name = "txtFWVersion"
        Me.txtFWVersion.ReadOnly = True
        Me.txtFWVersion.Size = New System.Drawing.Size(120, 20)
        Me.txtFWVersion.TabIndex = 88
        Me.txtFWVersion.Text = ""
        '
        'lblFwCode
        '
        Me.lblFwCode.Location = New System.Drawing.Point(40, 60)
        Me.lblFwCode.Name = "lblFwCode"
        Me.lblFwCode.Size = New System.Drawing.Size(220, 20)
        Me.lblFwCode.TabIndex = 89
        Me.lblFwCode.Text = "Build of the file"
        '
        'txtFwCode
        '
        Me.txtFwCode.Location = New System.Drawing.Point(270, 58)
        Me.txtFwCode.Name = "txtFwCode"
        Me.txtFwCode.ReadOnly = True
        Me.txtFwCode.Size = New System.Drawing.Size(120, 20)
        Me.txtFwCode.TabIndex = 90
        Me.txtFwCode.Text = ""
        '
        'btnSelectFWUpdate
        '
        Me.btnSelectFWUpdate.Location = New System.Drawing.Point(40, 100)
        Me.btnSelectFWUpdate.Name = "btnSelectFWUpdate"
        Me.btnSelectFWUpdate.Size = New System.Drawing.Size(200, 36)
        Me.btnSelectFWUpdate.TabIndex = 91
        Me.btnSelectFWUpdate.Text = "Choose the hex file"
        Me.btnSelectFWUpdate.UseVisualStyleBackColor = True
        '
        'btnSendUpdateFw
        '
        Me.btnSendUpdateFw.Location = New System.Drawing.Point(250, 100)
        Me.btnSendUpdateFw.Name = "btnSendUpdateFw"
        Me.btnSendUpdateFw.Size = New System.Drawing.Size(200, 36)
        Me.btnSendUpdateFw.TabIndex = 92
        Me.btnSendUpdateFw.Text = "Update the firmware"
        Me.btnSendUpdateFw.UseVisualStyleBackColor = True
        '
        'barUpdate
        '
        Me.barUpdate.Location = New System.Drawing.Point(40, 150)
        Me.barUpdate.Name = "barUpdate"
        Me.barUpdate.Size = New System.Drawing.Size(600, 24)
        Me.barUpdate.TabIndex = 93
        '
        'stopUpdate
        '
        Me.stopUpdate.Location = New System.Drawing.Point(40, 185)
        Me.stopUpdate.Name = "stopUpdate"
        Me.stopUpdate.Size = New System.Drawing.Size(160, 30)
        Me.stopUpdate.TabIndex = 94
        Me.stopUpdate.Text = "Stop"
        Me.stopUpdate.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(40, 30)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(600, 20)
        Me.Label99.TabIndex = 95
        Me.Label99.Text = "Unit connected: choose an operation."
        '
        'btnStartTest
        '
        Me.btnStartTest.Location = New System.Drawing.Point(40, 70)
        Me.btnStartTest.Name = "btnStartTest"
        Me.btnStartTest.Size = New System.Drawing.Size(240, 40)
        Me.btnStartTest.TabIndex = 96
        Me.btnStartTest.Text = "Link test"
        Me.btnStartTest.UseVisualStyleBackColor = True
        '
        'btnStartConfigurazione
        '
        Me.btnStartConfigurazione.Location = New System.Drawing.Point(40, 120)
        Me.btnStartConfigurazione.Name = "btnStartConfigurazione"
        Me.btnStartConfigurazione.Size = New System.Drawing.Size(240, 40)
        Me.btnStartConfigurazione.TabIndex = 97
        Me.btnStartConfigurazione.Text = "Configuration"
        Me.btnStartConfigurazione.UseVisualStyleBackColor = True
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Location = New System.Drawing.Point(40, 170)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(240, 40)
        Me.btnUpgrade.TabIndex = 98
        Me.btnUpgrade.Text = "Firmware update"
        Me.btnUpgrade.UseVisualStyleBackColor = True
        '
        'UcZLINKstatList1
        '
        Me.UcZLINKstatList1.Location = New System.Drawing.Point(5, 10)
        Me.UcZLINKstatList1.Name = "UcZLINKstatList1"
        Me.UcZLINKstatList1.Size = New System.Drawing.Size(760, 300)
        Me.UcZLINKstatList1.TabIndex = 99
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(20, 325)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(140, 20)
        Me.Label105.TabIndex = 100
        Me.Label105.Text = "Read errors"
        '
        'txtTestCntFailRead
        '
        Me.txtTestCntFailRead.Location = New System.Drawing.Point(160, 323)
        Me.txtTestCntFailRead.Name = "txtTestCntFailRead"
        Me.txtTestCntFailRead.ReadOnly = True
        Me.txtTestCntFailRead.Size = New System.Drawing.Size(80, 20)
        Me.txtTestCntFailRead.TabIndex = 101
        Me.txtTestCntFailRead.Text = ""
        '
        'btnTestAzzeraCntFailRead
        '
        Me.btnTestAzzeraCntFailRead.Location = New System.Drawing.Point(250, 318)
        Me.btnTestAzzeraCntFailRead.Name = "btnTestAzzeraCntFailRead"
        Me.btnTestAzzeraCntFailRead.Size = New System.Drawing.Size(110, 30)
        Me.btnTestAzzeraCntFailRead.TabIndex = 102
        Me.btnTestAzzeraCntFailRead.Text = "Reset"
        Me.btnTestAzzeraCntFailRead.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(380, 325)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(140, 20)
        Me.Label110.TabIndex = 103
        Me.Label110.Text = "Write errors"
        '
        'txtTestCntFailWrite
        '
        Me.txtTestCntFailWrite.Location = New System.Drawing.Point(520, 323)
        Me.txtTestCntFailWrite.Name = "txtTestCntFailWrite"
        Me.txtTestCntFailWrite.ReadOnly = True
        Me.txtTestCntFailWrite.Size = New System.Drawing.Size(80, 20)
        Me.txtTestCntFailWrite.TabIndex = 104
        Me.txtTestCntFailWrite.Text = ""
        '
        'btnTestAzzeraCntFailWrite
        '
        Me.btnTestAzzeraCntFailWrite.Location = New System.Drawing.Point(610, 318)
        Me.btnTestAzzeraCntFailWrite.Name = "btnTestAzzeraCntFailWrite"
        Me.btnTestAzzeraCntFailWrite.Size = New System.Drawing.Size(110, 30)
        Me.btnTestAzzeraCntFailWrite.TabIndex = 105
        Me.btnTestAzzeraCntFailWrite.Text = "Reset"
        Me.btnTestAzzeraCntFailWrite.UseVisualStyleBackColor = True
        '
        'pBarReading
        '
        Me.pBarReading.Location = New System.Drawing.Point(20, 360)
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Size = New System.Drawing.Size(670, 20)
        Me.pBarReading.TabIndex = 106
        '
        'LabelModello
        '
        Me.LabelModello.Location = New System.Drawing.Point(40, 30)
        Me.LabelModello.Name = "LabelModello"
        Me.LabelModello.Size = New System.Drawing.Size(200, 20)
        Me.LabelModello.TabIndex = 107
        Me.LabelModello.Text = "Model"
        '
        'ComboBoxModel
        '
        Me.ComboBoxModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModel.FormattingEnabled = True
        Me.ComboBoxModel.Items.AddRange(New Object() {"Version 1", "Version 2"})
        Me.ComboBoxModel.Location = New System.Drawing.Point(250, 28)
        Me.ComboBoxModel.Name = "ComboBoxModel"
        Me.ComboBoxModel.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxModel.TabIndex = 108
        '
        'btnIndietro
        '
        Me.btnIndietro.Location = New System.Drawing.Point(300, 520)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(100, 34)
        Me.btnIndietro.TabIndex = 109
        Me.btnIndietro.Text = "< Back"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.Location = New System.Drawing.Point(410, 520)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(100, 34)
        Me.btnAvanti.TabIndex = 110
        Me.btnAvanti.Text = "Next >"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'ButtonHome
        '
        Me.ButtonHome.Location = New System.Drawing.Point(190, 520)
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.Size = New System.Drawing.Size(100, 34)
        Me.ButtonHome.TabIndex = 111
        Me.ButtonHome.Text = "Home"
        Me.ButtonHome.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(520, 520)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(60, 34)
        Me.btnHelp.TabIndex = 112
        Me.btnHelp.Text = "?"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'txtStato
        '
        Me.txtStato.Location = New System.Drawing.Point(600, 527)
        Me.txtStato.Name = "txtStato"
        Me.txtStato.Size = New System.Drawing.Size(180, 20)
        Me.txtStato.TabIndex = 113
        Me.txtStato.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 100
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 100
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'Procedura_guidata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 565)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasyZLINK1"
        CType(Me.NumericUpDownBitStopFisico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownQuarantena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTimeoutDiscovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRetryRadio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRetryPercorso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownChiaveRete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarTimeoutRadio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarTimeoutBus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRemIOdelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRemIOntent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRemIOtmo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numModbusStopBits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Tab.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
