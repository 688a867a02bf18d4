Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.TimerRA = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.ButtonHome = New System.Windows.Forms.Button()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown33 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown34 = New System.Windows.Forms.NumericUpDown()
        Me.cmbFunzionamento = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTipoMSSL = New System.Windows.Forms.ComboBox()
        Me.lblModoFunzionamento = New System.Windows.Forms.Label()
        Me.NumericUpDown35 = New System.Windows.Forms.NumericUpDown()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.TimerDwn = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTest = New System.Windows.Forms.Timer(Me.components)
        Me.Tab = New Easy_ZE_4DI2AI2DO.DratefenTabControl()
        Me.TabPage35 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.btnStartTest = New System.Windows.Forms.Button()
        Me.btnStartConfigurazione = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label_version = New System.Windows.Forms.Label()
        Me.TabPage30 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.btnUpdateFirmware = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage31 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.TabPage2 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.numWebSrvPort = New System.Windows.Forms.NumericUpDown()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox4 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.numMAC6 = New System.Windows.Forms.NumericUpDown()
        Me.numMAC5 = New System.Windows.Forms.NumericUpDown()
        Me.numMAC4 = New System.Windows.Forms.NumericUpDown()
        Me.numMAC3 = New System.Windows.Forms.NumericUpDown()
        Me.numMAC2 = New System.Windows.Forms.NumericUpDown()
        Me.numMAC1 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtMACpsw = New System.Windows.Forms.TextBox()
        Me.chkMAC = New System.Windows.Forms.CheckBox()
        Me.numGAT4 = New System.Windows.Forms.NumericUpDown()
        Me.numGAT3 = New System.Windows.Forms.NumericUpDown()
        Me.numGAT2 = New System.Windows.Forms.NumericUpDown()
        Me.numGAT1 = New System.Windows.Forms.NumericUpDown()
        Me.lblGAT = New System.Windows.Forms.Label()
        Me.lblDotGAT3 = New System.Windows.Forms.Label()
        Me.lblDotGAT2 = New System.Windows.Forms.Label()
        Me.lblDotGAT1 = New System.Windows.Forms.Label()
        Me.numMASK4 = New System.Windows.Forms.NumericUpDown()
        Me.numMASK3 = New System.Windows.Forms.NumericUpDown()
        Me.numMASK2 = New System.Windows.Forms.NumericUpDown()
        Me.numMASK1 = New System.Windows.Forms.NumericUpDown()
        Me.lblMASK = New System.Windows.Forms.Label()
        Me.lblDotMASK3 = New System.Windows.Forms.Label()
        Me.lblDotMASK2 = New System.Windows.Forms.Label()
        Me.lblDotMASK1 = New System.Windows.Forms.Label()
        Me.numIP4 = New System.Windows.Forms.NumericUpDown()
        Me.numIP3 = New System.Windows.Forms.NumericUpDown()
        Me.numIP2 = New System.Windows.Forms.NumericUpDown()
        Me.numIP1 = New System.Windows.Forms.NumericUpDown()
        Me.lblIP = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbDHCP = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblDotIP3 = New System.Windows.Forms.Label()
        Me.lblDotIP2 = New System.Windows.Forms.Label()
        Me.lblDotIP1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.numTCPaddr8 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPaddr6 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPaddr5 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPaddr4 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPaddr3 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPaddr2 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPaddr7 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport8 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport7 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport6 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport5 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport4 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport3 = New System.Windows.Forms.NumericUpDown()
        Me.numTCPport2 = New System.Windows.Forms.NumericUpDown()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numTCPaddr1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numTCPport1 = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.numTCPtmo1 = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TabPage4 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.DratefenGroupBox3 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.num485addr2 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.cmb485stopBits2 = New System.Windows.Forms.ComboBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cmb485parity2 = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.cmb485baud2 = New System.Windows.Forms.ComboBox()
        Me.num485tmo2 = New System.Windows.Forms.NumericUpDown()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.gb4851 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.num485addr1 = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb485stopBits1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb485parity1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb485baud1 = New System.Windows.Forms.ComboBox()
        Me.num485tmo1 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage26 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.ButtonTornaMenuCfg = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.TabPage27 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.TabPage28 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.btnLoadStrum = New System.Windows.Forms.Button()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.TabPage29 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.btnSendStrum = New System.Windows.Forms.Button()
        Me.btnChangeCfg = New System.Windows.Forms.Button()
        Me.TabPage33 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.btnTestOut2 = New System.Windows.Forms.Button()
        Me.btnTestOut1 = New System.Windows.Forms.Button()
        Me.txtFlagOutFail = New System.Windows.Forms.TextBox()
        Me.lblTestOut1 = New System.Windows.Forms.Label()
        Me.txtFlagAin2UnderScale = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.txtFlagAin2OverScale = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.txtFlagAin1UnderScale = New System.Windows.Forms.TextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.txtFlagAin1OverScale = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.lblTestOut3 = New System.Windows.Forms.Label()
        Me.lblTestOut2 = New System.Windows.Forms.Label()
        Me.btnTestCnt4 = New System.Windows.Forms.Button()
        Me.numTestCnt4 = New System.Windows.Forms.NumericUpDown()
        Me.btnTestTot4 = New System.Windows.Forms.Button()
        Me.lblTestIn7 = New System.Windows.Forms.Label()
        Me.numTestTot4 = New System.Windows.Forms.NumericUpDown()
        Me.txtTestDin4 = New System.Windows.Forms.TextBox()
        Me.txtTestCnt4 = New System.Windows.Forms.TextBox()
        Me.txtTestTot4 = New System.Windows.Forms.TextBox()
        Me.btnTestCnt3 = New System.Windows.Forms.Button()
        Me.numTestCnt3 = New System.Windows.Forms.NumericUpDown()
        Me.btnTestTot3 = New System.Windows.Forms.Button()
        Me.lblTestIn6 = New System.Windows.Forms.Label()
        Me.numTestTot3 = New System.Windows.Forms.NumericUpDown()
        Me.txtTestDin3 = New System.Windows.Forms.TextBox()
        Me.txtTestCnt3 = New System.Windows.Forms.TextBox()
        Me.txtTestTot3 = New System.Windows.Forms.TextBox()
        Me.btnTestCnt2 = New System.Windows.Forms.Button()
        Me.numTestCnt2 = New System.Windows.Forms.NumericUpDown()
        Me.btnTestTot2 = New System.Windows.Forms.Button()
        Me.lblTestIn5 = New System.Windows.Forms.Label()
        Me.numTestTot2 = New System.Windows.Forms.NumericUpDown()
        Me.txtTestDin2 = New System.Windows.Forms.TextBox()
        Me.txtTestCnt2 = New System.Windows.Forms.TextBox()
        Me.txtTestTot2 = New System.Windows.Forms.TextBox()
        Me.btnTestCnt1 = New System.Windows.Forms.Button()
        Me.numTestCnt1 = New System.Windows.Forms.NumericUpDown()
        Me.btnTestTot1 = New System.Windows.Forms.Button()
        Me.lblTestIn4 = New System.Windows.Forms.Label()
        Me.numTestTot1 = New System.Windows.Forms.NumericUpDown()
        Me.lblTestIn1 = New System.Windows.Forms.Label()
        Me.lblTestIn3 = New System.Windows.Forms.Label()
        Me.txtTestOut1 = New System.Windows.Forms.TextBox()
        Me.txtTestOut2 = New System.Windows.Forms.TextBox()
        Me.txtTestDin1 = New System.Windows.Forms.TextBox()
        Me.txtTestCnt1 = New System.Windows.Forms.TextBox()
        Me.txtTestTot1 = New System.Windows.Forms.TextBox()
        Me.txtTestAnaEng2 = New System.Windows.Forms.TextBox()
        Me.txtTestAnaEng1 = New System.Windows.Forms.TextBox()
        Me.txtTestAna2 = New System.Windows.Forms.TextBox()
        Me.txtTestAna1 = New System.Windows.Forms.TextBox()
        Me.lblTestIn2 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.lblTestAin2 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.lblTestAin1 = New System.Windows.Forms.Label()
        Me.lblTestEthMac = New System.Windows.Forms.Label()
        Me.lblTestEthGat = New System.Windows.Forms.Label()
        Me.lblTestEthMask = New System.Windows.Forms.Label()
        Me.lblTestEthIP = New System.Windows.Forms.Label()
        Me.txtTestMAC = New System.Windows.Forms.TextBox()
        Me.txtTestGat = New System.Windows.Forms.TextBox()
        Me.txtTestMask = New System.Windows.Forms.TextBox()
        Me.lblTestEth1 = New System.Windows.Forms.Label()
        Me.txtTestIP = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.pBarTest = New System.Windows.Forms.ProgressBar()
        Me.TabPage6 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.stopUpdate = New System.Windows.Forms.Button()
        Me.barUpdate = New System.Windows.Forms.ProgressBar()
        Me.lblFwCode = New System.Windows.Forms.Label()
        Me.txtFwCode = New System.Windows.Forms.TextBox()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.txtFWVersion = New System.Windows.Forms.TextBox()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.btnSendUpdateFw = New System.Windows.Forms.Button()
        Me.btnSelectFWUpdate = New System.Windows.Forms.Button()
        Me.DratefenTabPage1 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.gbAna2 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.cmbAna2Tipo = New System.Windows.Forms.ComboBox()
        Me.numAna2Filter = New System.Windows.Forms.NumericUpDown()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.numAna2scalaEngFine = New System.Windows.Forms.NumericUpDown()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.numAna2scalaFine = New System.Windows.Forms.NumericUpDown()
        Me.numAna2scalaEngInizio = New System.Windows.Forms.NumericUpDown()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.numAna2scalaInizio = New System.Windows.Forms.NumericUpDown()
        Me.lblAna2ScalaFine = New System.Windows.Forms.Label()
        Me.lblAna2ScalaInizio = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.gbAna1 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.cmbAna1Tipo = New System.Windows.Forms.ComboBox()
        Me.numAna1Filter = New System.Windows.Forms.NumericUpDown()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.numAna1scalaEngFine = New System.Windows.Forms.NumericUpDown()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.numAna1scalaFine = New System.Windows.Forms.NumericUpDown()
        Me.numAna1scalaEngInizio = New System.Windows.Forms.NumericUpDown()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.numAna1scalaInizio = New System.Windows.Forms.NumericUpDown()
        Me.lblAna1ScalaFine = New System.Windows.Forms.Label()
        Me.lblAna1ScalaInizio = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.numAnaTc = New System.Windows.Forms.NumericUpDown()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.DratefenTabPage2 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.cmbDigTipo = New System.Windows.Forms.ComboBox()
        Me.gbDig4 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.numDig4filter = New System.Windows.Forms.NumericUpDown()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.gbDig3 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.numDig3filter = New System.Windows.Forms.NumericUpDown()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.gbDig2 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.numDig2filter = New System.Windows.Forms.NumericUpDown()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.gbDig1 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.numDig1filter = New System.Windows.Forms.NumericUpDown()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.DratefenTabPage3 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.cmbOut2Fail = New System.Windows.Forms.ComboBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.cmbOut1Fail = New System.Windows.Forms.ComboBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.cmbOutFail = New System.Windows.Forms.ComboBox()
        Me.numOutFail = New System.Windows.Forms.NumericUpDown()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.DratefenTabPage4 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.btnSelZ4DI2AI2DO = New System.Windows.Forms.Button()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.btnSelZE2AI = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.btnSelZE4DI2AI2DO = New System.Windows.Forms.Button()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TabPage13 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage14 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage15 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.GroupBox17 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.RichTextBox38 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox18 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.RichTextBox39 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage16 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox40 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox41 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage17 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.RichTextBox42 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox43 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox44 = New System.Windows.Forms.RichTextBox()
        Me.TrackBar1 = New Easy_ZE_4DI2AI2DO.DratefenTrackBar()
        Me.RichTextBox45 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabPage18 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.GroupBox20 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.RichTextBox46 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.GroupBox21 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox47 = New System.Windows.Forms.RichTextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox48 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox49 = New System.Windows.Forms.RichTextBox()
        Me.TabPage19 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.GroupBox22 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox50 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox51 = New System.Windows.Forms.RichTextBox()
        Me.TabPage20 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.GroupBox23 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.RichTextBox52 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox53 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox54 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox24 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.RichTextBox55 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox56 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox57 = New System.Windows.Forms.RichTextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TrackBar2 = New Easy_ZE_4DI2AI2DO.DratefenTrackBar()
        Me.TabPage21 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.GroupBox25 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox58 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox26 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox59 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox60 = New System.Windows.Forms.RichTextBox()
        Me.TabPage22 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.RichTextBox61 = New System.Windows.Forms.RichTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.GroupBox27 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox62 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox63 = New System.Windows.Forms.RichTextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.RichTextBox64 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox28 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox65 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox66 = New System.Windows.Forms.RichTextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.RichTextBox67 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox68 = New System.Windows.Forms.RichTextBox()
        Me.TabPage23 = New Easy_ZE_4DI2AI2DO.DratefenTabPage()
        Me.GroupBox29 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox69 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox30 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox70 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox31 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox71 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox32 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox72 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox33 = New Easy_ZE_4DI2AI2DO.DratefenGroupBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox73 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox74 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage31.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.numWebSrvPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBox4.SuspendLayout()
        CType(Me.numMAC6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMAC5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMAC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMAC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMAC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMAC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGAT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGAT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGAT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGAT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMASK4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMASK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMASK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMASK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numIP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.numTCPaddr8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPaddr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPport1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTCPtmo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.DratefenGroupBox3.SuspendLayout()
        CType(Me.num485addr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num485tmo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb4851.SuspendLayout()
        CType(Me.num485addr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num485tmo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage26.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage33.SuspendLayout()
        CType(Me.numTestCnt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestCnt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestCnt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestCnt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.DratefenTabPage1.SuspendLayout()
        Me.gbAna2.SuspendLayout()
        CType(Me.numAna2Filter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaEngFine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaFine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaEngInizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaInizio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAna1.SuspendLayout()
        CType(Me.numAna1Filter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaEngFine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaFine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaEngInizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaInizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAnaTc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenTabPage2.SuspendLayout()
        Me.gbDig4.SuspendLayout()
        CType(Me.numDig4filter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDig3.SuspendLayout()
        CType(Me.numDig3filter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDig2.SuspendLayout()
        CType(Me.numDig2filter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDig1.SuspendLayout()
        CType(Me.numDig1filter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenTabPage3.SuspendLayout()
        CType(Me.numOutFail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenTabPage4.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnIndietro
        '
        Me.btnIndietro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnIndietro.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.Image = My.Resources.Resources.indietro3_trasp_ok
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = False
        '
        'btnAvanti
        '
        Me.btnAvanti.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.Image = My.Resources.Resources.avanti3_trasp_ok
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = False
        '
        'TimerRA
        '
        Me.TimerRA.Interval = 50
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.SkyBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.LinguaToolStripMenuItem1, Me.InformazioniToolStripMenuItem1})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        resources.ApplyResources(Me.FileToolStripMenuItem1, "FileToolStripMenuItem1")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'LinguaToolStripMenuItem1
        '
        Me.LinguaToolStripMenuItem1.Name = "LinguaToolStripMenuItem1"
        resources.ApplyResources(Me.LinguaToolStripMenuItem1, "LinguaToolStripMenuItem1")
        '
        'InformazioniToolStripMenuItem1
        '
        Me.InformazioniToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.ControllaAggiornamentoToolStripMenuItem1})
        Me.InformazioniToolStripMenuItem1.Name = "InformazioniToolStripMenuItem1"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem1, "InformazioniToolStripMenuItem1")
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        resources.ApplyResources(Me.HelpToolStripMenuItem1, "HelpToolStripMenuItem1")
        '
        'ControllaAggiornamentoToolStripMenuItem1
        '
        Me.ControllaAggiornamentoToolStripMenuItem1.Name = "ControllaAggiornamentoToolStripMenuItem1"
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem1, "ControllaAggiornamentoToolStripMenuItem1")
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        resources.ApplyResources(Me.EsciToolStripMenuItem, "EsciToolStripMenuItem")
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        resources.ApplyResources(Me.LinguaToolStripMenuItem, "LinguaToolStripMenuItem")
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem, "InformazioniToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'ControllaAggiornamentoToolStripMenuItem
        '
        Me.ControllaAggiornamentoToolStripMenuItem.Name = "ControllaAggiornamentoToolStripMenuItem"
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem, "ControllaAggiornamentoToolStripMenuItem")
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Image = My.Resources.Resources.help_trasp
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'txtStato
        '
        Me.txtStato.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtStato.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtStato, "txtStato")
        Me.txtStato.Name = "txtStato"
        Me.txtStato.ReadOnly = True
        '
        'ButtonHome
        '
        Me.ButtonHome.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonHome, "ButtonHome")
        Me.ButtonHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonHome.Image = My.Resources.Resources.home
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.UseVisualStyleBackColor = False
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown16.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown17.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown18.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Name = "Label51"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown19.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown23.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Name = "Label41"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3")})
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        '
        'TextBox18
        '
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        '
        'TextBox19
        '
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown25.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Name = "Label130"
        '
        'TextBox20
        '
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'TextBox21
        '
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents TimerRA As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown31 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown32 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown33 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown34 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbFunzionamento As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTipoMSSL As System.Windows.Forms.ComboBox
    Friend WithEvents lblModoFunzionamento As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown35 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents TimerDwn As System.Windows.Forms.Timer
    Friend WithEvents TimerTest As System.Windows.Forms.Timer
    Friend WithEvents Tab As Easy_ZE_4DI2AI2DO.DratefenTabControl
    Friend WithEvents TabPage35 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents btnStartTest As System.Windows.Forms.Button
    Friend WithEvents btnStartConfigurazione As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label_version As System.Windows.Forms.Label
    Friend WithEvents TabPage30 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents btnUpdateFirmware As System.Windows.Forms.Button
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage31 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage2 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents numWebSrvPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox4 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents numMAC6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMAC5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMAC4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMAC3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMAC2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMAC1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMACpsw As System.Windows.Forms.TextBox
    Friend WithEvents chkMAC As System.Windows.Forms.CheckBox
    Friend WithEvents numGAT4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numGAT3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numGAT2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numGAT1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGAT As System.Windows.Forms.Label
    Friend WithEvents lblDotGAT3 As System.Windows.Forms.Label
    Friend WithEvents lblDotGAT2 As System.Windows.Forms.Label
    Friend WithEvents lblDotGAT1 As System.Windows.Forms.Label
    Friend WithEvents numMASK4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMASK3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMASK2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMASK1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMASK As System.Windows.Forms.Label
    Friend WithEvents lblDotMASK3 As System.Windows.Forms.Label
    Friend WithEvents lblDotMASK2 As System.Windows.Forms.Label
    Friend WithEvents lblDotMASK1 As System.Windows.Forms.Label
    Friend WithEvents numIP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numIP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numIP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numIP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbDHCP As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lblDotIP3 As System.Windows.Forms.Label
    Friend WithEvents lblDotIP2 As System.Windows.Forms.Label
    Friend WithEvents lblDotIP1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents numTCPaddr8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPaddr6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPaddr5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPaddr4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPaddr3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPaddr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPaddr7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTCPport2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numTCPaddr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numTCPport1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents numTCPtmo1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents DratefenGroupBox3 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents num485addr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents cmb485stopBits2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents cmb485parity2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents cmb485baud2 As System.Windows.Forms.ComboBox
    Friend WithEvents num485tmo2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents gb4851 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents num485addr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmb485stopBits1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb485parity1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb485baud1 As System.Windows.Forms.ComboBox
    Friend WithEvents num485tmo1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage26 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents ButtonTornaMenuCfg As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents btnSaveCfgFile As System.Windows.Forms.Button
    Friend WithEvents TabPage27 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage28 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadStrum As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage29 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendStrum As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage33 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents btnTestOut2 As System.Windows.Forms.Button
    Friend WithEvents btnTestOut1 As System.Windows.Forms.Button
    Friend WithEvents txtFlagOutFail As System.Windows.Forms.TextBox
    Friend WithEvents lblTestOut1 As System.Windows.Forms.Label
    Friend WithEvents txtFlagAin2UnderScale As System.Windows.Forms.TextBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents txtFlagAin2OverScale As System.Windows.Forms.TextBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents txtFlagAin1UnderScale As System.Windows.Forms.TextBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents txtFlagAin1OverScale As System.Windows.Forms.TextBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents lblTestOut3 As System.Windows.Forms.Label
    Friend WithEvents lblTestOut2 As System.Windows.Forms.Label
    Friend WithEvents btnTestCnt4 As System.Windows.Forms.Button
    Friend WithEvents numTestCnt4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTestTot4 As System.Windows.Forms.Button
    Friend WithEvents lblTestIn7 As System.Windows.Forms.Label
    Friend WithEvents numTestTot4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTestDin4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestCnt4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestTot4 As System.Windows.Forms.TextBox
    Friend WithEvents btnTestCnt3 As System.Windows.Forms.Button
    Friend WithEvents numTestCnt3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTestTot3 As System.Windows.Forms.Button
    Friend WithEvents lblTestIn6 As System.Windows.Forms.Label
    Friend WithEvents numTestTot3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTestDin3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestCnt3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestTot3 As System.Windows.Forms.TextBox
    Friend WithEvents btnTestCnt2 As System.Windows.Forms.Button
    Friend WithEvents numTestCnt2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTestTot2 As System.Windows.Forms.Button
    Friend WithEvents lblTestIn5 As System.Windows.Forms.Label
    Friend WithEvents numTestTot2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTestDin2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestCnt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestTot2 As System.Windows.Forms.TextBox
    Friend WithEvents btnTestCnt1 As System.Windows.Forms.Button
    Friend WithEvents numTestCnt1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTestTot1 As System.Windows.Forms.Button
    Friend WithEvents lblTestIn4 As System.Windows.Forms.Label
    Friend WithEvents numTestTot1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTestIn1 As System.Windows.Forms.Label
    Friend WithEvents lblTestIn3 As System.Windows.Forms.Label
    Friend WithEvents txtTestOut1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestOut2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestDin1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestCnt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestTot1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestAnaEng2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestAnaEng1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestAna2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTestAna1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTestIn2 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents lblTestAin2 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents lblTestAin1 As System.Windows.Forms.Label
    Friend WithEvents lblTestEthMac As System.Windows.Forms.Label
    Friend WithEvents lblTestEthGat As System.Windows.Forms.Label
    Friend WithEvents lblTestEthMask As System.Windows.Forms.Label
    Friend WithEvents lblTestEthIP As System.Windows.Forms.Label
    Friend WithEvents txtTestMAC As System.Windows.Forms.TextBox
    Friend WithEvents txtTestGat As System.Windows.Forms.TextBox
    Friend WithEvents txtTestMask As System.Windows.Forms.TextBox
    Friend WithEvents lblTestEth1 As System.Windows.Forms.Label
    Friend WithEvents txtTestIP As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents pBarTest As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage6 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents stopUpdate As System.Windows.Forms.Button
    Friend WithEvents barUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFwCode As System.Windows.Forms.Label
    Friend WithEvents txtFwCode As System.Windows.Forms.TextBox
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents txtFWVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents btnSendUpdateFw As System.Windows.Forms.Button
    Friend WithEvents btnSelectFWUpdate As System.Windows.Forms.Button
    Friend WithEvents DratefenTabPage1 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents gbAna2 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents cmbAna2Tipo As System.Windows.Forms.ComboBox
    Friend WithEvents numAna2Filter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents numAna2scalaEngFine As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents numAna2scalaFine As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAna2scalaEngInizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents numAna2scalaInizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAna2ScalaFine As System.Windows.Forms.Label
    Friend WithEvents lblAna2ScalaInizio As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents gbAna1 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents cmbAna1Tipo As System.Windows.Forms.ComboBox
    Friend WithEvents numAna1Filter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents numAna1scalaEngFine As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents numAna1scalaFine As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAna1scalaEngInizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents numAna1scalaInizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAna1ScalaFine As System.Windows.Forms.Label
    Friend WithEvents lblAna1ScalaInizio As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents numAnaTc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage2 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents cmbDigTipo As System.Windows.Forms.ComboBox
    Friend WithEvents gbDig4 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents numDig4filter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents gbDig3 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents numDig3filter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents gbDig2 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents numDig2filter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents gbDig1 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents numDig1filter As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage3 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents cmbOut2Fail As System.Windows.Forms.ComboBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents cmbOut1Fail As System.Windows.Forms.ComboBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents cmbOutFail As System.Windows.Forms.ComboBox
    Friend WithEvents numOutFail As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage4 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents btnSelZ4DI2AI2DO As System.Windows.Forms.Button
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents btnSelZE2AI As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents btnSelZE4DI2AI2DO As System.Windows.Forms.Button
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TabPage13 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TabPage14 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents GroupBox17 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents RichTextBox38 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox18 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents RichTextBox39 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TabPage16 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox40 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox41 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TabPage17 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents RichTextBox42 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox43 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox44 As System.Windows.Forms.RichTextBox
    Friend WithEvents TrackBar1 As Easy_ZE_4DI2AI2DO.DratefenTrackBar
    Friend WithEvents RichTextBox45 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TabPage18 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents GroupBox20 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents RichTextBox46 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox21 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox47 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox48 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox49 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage19 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents GroupBox22 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox50 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox51 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage20 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents GroupBox23 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents RichTextBox52 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox53 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox54 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox24 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents RichTextBox55 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox56 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox57 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar2 As Easy_ZE_4DI2AI2DO.DratefenTrackBar
    Friend WithEvents TabPage21 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents GroupBox25 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox58 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox26 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox59 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox60 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage22 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents RichTextBox61 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox27 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox62 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox63 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox64 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox28 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox65 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox66 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox67 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox68 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage23 As Easy_ZE_4DI2AI2DO.DratefenTabPage
    Friend WithEvents GroupBox29 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox69 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox30 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox70 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox31 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox71 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox32 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox72 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox33 As Easy_ZE_4DI2AI2DO.DratefenGroupBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox73 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox74 As System.Windows.Forms.RichTextBox

End Class
