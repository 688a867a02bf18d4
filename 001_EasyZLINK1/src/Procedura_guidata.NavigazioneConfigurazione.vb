Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pagine della procedura con un nome: stato indicizza tabs().
    ''' </summary>
    Public Enum Statos
        ''' <summary>
        ''' Besides these three names, navigation also assigns plain numbers such as 0, 3 to 11, 15,
        ''' 16 and 17. Every value is used as an index into tabs, so it must stay below the number
        ''' of pages moved there in Load.
        ''' </summary>
        ConnettoreDisconnesso = 1
        ConnettoreBluetooth = 2
        UpdateFirmware = 14
    End Enum

    ''' <summary>
    ''' Section and keys of the program's own ini file (language, update source and update root
    ''' name). They are separate from the MAIN, DIGITALE and ANALOGICA sections that saveCFG writes
    ''' into .cfg files.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Unlike the other keys, this one is set at construction rather than in initChiavi. loadCfg
    ''' and saveCFG both use it for faultMode.
    ''' </summary>
    Private KeyRemIOanalogicaFaultMode As String = "FaultMode"

#Region "Mappa registri configurazione"
    ' La mappa dei registri della configurazione. REG_CFG: i valori generali nell'ordine in cui saveCFG
    ' li scrive (indice delle combo, valore dei numeri e delle barre), poi il numero di digitali e di
    ' analogiche (18 registri). REG_DIG + i * DIM_DIG: collegamento digitale i: le 18 parole dei nomi di
    ' buildNome, poi tipo, srgMBtype, srgMBaddr, srgMBreg, srgMBbit, dstMBtype, dstMBaddr, dstMBreg,
    ' dstMBbit, invert, fault. REG_ANA + i * DIM_ANA: collegamento analogico i: le 18 parole dei nomi,
    ' poi tipo, srgMBtype, srgMBaddr, srgMBreg, dstMBtype, dstMBaddr, dstMBreg, scala(0..3) e fault a 32
    ' bit (parola alta prima), faultMode.
    Friend Const REG_CFG As Integer = 300
    ''' <summary>
    ''' The blocks do not overlap. The general block takes 300 to 317 (18 registers). 20 digital
    ''' links take 400 to 979 (400 + 20 * 29 = 980). 50 analog links start at 1000 and end at 2799
    ''' (1000 + 50 * 36 = 2800).
    ''' </summary>
    Friend Const REG_DIG As Integer = 400
    ''' <summary>
    ''' 29 = 18 name words + 11 fields, the length of the array packDigitale builds.
    ''' </summary>
    Friend Const DIM_DIG As Integer = 29
    Friend Const REG_ANA As Integer = 1000
    ''' <summary>
    ''' 36 = 18 name words + 7 single fields + 4 scala pairs (8) + fault pair (2) + faultMode (1),
    ''' which matches the indices used in packAnalogica.
    ''' </summary>
    Friend Const DIM_ANA As Integer = 36
#End Region

    Public Sub New()
        ' The folder of this path is created only in Procedura_guidata_Load, so this first read
        ' can run before it exists.
        inifile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dratefen", "EasyZLINK1", "EasyZLINK1.ini")
        ' La lingua va impostata prima di InitializeComponent, come in EasyZSG.
        Try
            ' The fallback "en" is used when the key yields nothing. If CreateSpecificCulture
            ' rejects the stored name, the catch sets "en". Both cultures are set on the UI
            ' thread, so formatting and resource lookup follow the chosen language.
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        InitializeComponent()

        ' One HexImage is kept for the whole form. Every SerialCommandProcessor created on the
        ' firmware page is built on this same instance.
        mCom = New clsSeriale
        mRtu = New clsModbus
        hexImage = New HexImage
        openFileDialog1 = New OpenFileDialog
        ' 20 digital and 50 analog slots (indices 0..19 and 0..49). These match the limits in
        ' btnDigAdd_Click and btnAnaAdd_Click, and they cap the counts that loadCfg and
        ' receiveModbus can fill.
        ReDim digitali(19)
        ReDim analogiche(49)
        moduliDigitaliSrg = New ArrayList
        moduliDigitaliDst = New ArrayList
        moduliAnalogicaSrg = New ArrayList
        moduliAnalogicaDst = New ArrayList
        ' La ricerca prova l'indirizzo 1 con le impostazioni fisse, una prova per porta.
        ra_values = New String() {"0,0,1-1"}
        ' The key fields stay Nothing until this runs, so it must precede any loadCfg or saveCFG
        ' call.
        initChiavi()
    End Sub

    ''' <summary>
    ''' Digital and analog keys share names such as "Tipo" and "Fault". They stay distinct because
    ''' they live in separate numbered sections (DIGITALE1, ANALOGICA1, ...). saveCFG and loadCfg
    ''' must use this same set of strings.
    ''' </summary>
    Private Sub initChiavi()
        sezMain = "MAIN"
        KeyBaudFisico = "BaudFisico"
        KeyParityFisico = "ParityFisico"
        KeyBitStopFisico = "BitStopFisico"
        KeyTipoMSSL = "TipoMSSL"
        KeyFunzionamento = "Funzionamento"
        KeyNumericUpDownQuarantena = "Quarantena"
        KeyNumericUpDownTimeoutDiscovery = "TimeoutDiscovery"
        KeyRetryRadio = "RetryRadio"
        KeyRetryPercorso = "RetryPercorso"
        KeyTimeoutRadio = "TimeoutRadio"
        KeyCifraturaRadio = "CifraturaRadio"
        KeyTimeoutBus = "TimeoutBus"
        KeyChiaveRete = "ChiaveRete"
        KeyRemIOdelay = "RemIOdelay"
        KeyRemIOntent = "RemIOntent"
        KeyRemIOtmo = "RemIOtmo"
        KeyRemIOndigitali = "NumDigitali"
        KeyRemIOnanalogiche = "NumAnalogiche"
        sezDigitale = "DIGITALE"
        KeyRemIOdigitaleTipo = "Tipo"
        KeyRemIOdigitaleSrgDispositivo = "SrgDispositivo"
        KeyRemIOdigitaleSrgNome = "SrgNome"
        KeyRemIOdigitaleSrgMBtype = "SrgMBtype"
        KeyRemIOdigitaleSrgMBaddr = "SrgMBaddr"
        KeyRemIOdigitaleSrgMBreg = "SrgMBreg"
        KeyRemIOdigitaleSrgMBbit = "SrgMBbit"
        KeyRemIOdigitaleDstDispositivo = "DstDispositivo"
        KeyRemIOdigitaleDstNome = "DstNome"
        KeyRemIOdigitaleDstMBtype = "DstMBtype"
        KeyRemIOdigitaleDstMBaddr = "DstMBaddr"
        KeyRemIOdigitaleDstMBreg = "DstMBreg"
        KeyRemIOdigitaleDstMBbit = "DstMBbit"
        KeyRemIOdigitaleInvert = "Invert"
        KeyRemIOdigitaleFault = "Fault"
        sezAnalogica = "ANALOGICA"
        KeyRemIOanalogicaTipo = "Tipo"
        KeyRemIOanalogicaSrgDispositivo = "SrgDispositivo"
        KeyRemIOanalogicaSrgNome = "SrgNome"
        KeyRemIOanalogicaSrgMBtype = "SrgMBtype"
        KeyRemIOanalogicaSrgMBaddr = "SrgMBaddr"
        KeyRemIOanalogicaSrgMBreg = "SrgMBreg"
        KeyRemIOanalogicaDstDispositivo = "DstDispositivo"
        KeyRemIOanalogicaDstNome = "DstNome"
        KeyRemIOanalogicaDstMBtype = "DstMBtype"
        KeyRemIOanalogicaDstMBaddr = "DstMBaddr"
        KeyRemIOanalogicaDstMBreg = "DstMBreg"
        KeyRemIOanalogicaScalaInBegin = "ScalaInBegin"
        KeyRemIOanalogicaScalaInEnd = "ScalaInEnd"
        KeyRemIOanalogicaScalaOutBegin = "ScalaOutBegin"
        KeyRemIOanalogicaScalaOutEnd = "ScalaOutEnd"
        KeyRemIOanalogicaFault = "Fault"
    End Sub

    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iTab As Integer
        Dim ver As Version

        ' The loop always takes page 0, so tabs(iTab) is the iTab-th page in design order and the
        ' tab control ends empty. stato is then a direct index into that design order.
        ReDim tabs(Tab.TabCount - 1)
        For iTab = 0 To Tab.TabCount - 1
            tabs(iTab) = Tab.TabPages(0)
            Tab.TabPages.RemoveAt(0)
        Next iTab

        ' Page 0 becomes the only visible page. Its caption is blanked, as nuovaTab does for every
        ' page it shows.
        stato = 0
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True
        ' Default selections for the test-page port combos. The analog list is switched out of
        ' digital mode.
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0
        txtStato.Text = My.Resources.StNonConnesso
        UcZLINKlistAnalogiche.setDigital(False)

        ver = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        ' Minor and Build are joined without a dot, so version 1.2.3 shows as "VER 1.23".
        Label_version.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)

        ' Le librerie dei dispositivi stanno nella cartella del file ini: la prima volta vi si
        ' copiano quelle distribuite con il programma.
        Dim dir As String = Path.GetDirectoryName(inifile)
        ' CreateDirectory does nothing when the folder already exists. A library file is copied
        ' only when it is missing there and present beside the executable, so a copy already in
        ' the folder is never overwritten.
        Directory.CreateDirectory(dir)
        For Each f As String In New String() {"digsrg.txt", "digdst.txt", "anasrg.txt", "anadst.txt"}
            Dim src As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f)
            If Not File.Exists(Path.Combine(dir, f)) And File.Exists(src) Then File.Copy(src, Path.Combine(dir, f))
        Next
        ' The four module lists are loaded after the copy, so on a first run they read the files
        ' just copied.
        caricaModuliDigitaliSrg()
        caricaModuliDigitaliDst()
        caricaModuliAnalogicaSrg()
        caricaModuliAnalogicaDst()
    End Sub

    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing goes ahead only when the user confirms. Any other answer cancels it, including a
        ' close from the Esci menu.
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then e.Cancel = True
    End Sub

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs only after a confirmed close. It stops the scan and Timer8, and closes the
        ' clsSeriale port if it was left open.
        Timer7.Stop()
        Timer8.Stop()
        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
        End If
    End Sub

#Region "Messaggi e stato"
    ''' <summary>
    ''' Returns True only when the dialog closes with OK. The dialog is placed using this form's
    ''' location and size.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        Return msg.ShowDialog() = System.Windows.Forms.DialogResult.OK
    End Function

    Public Sub visualizzaMsg(ByVal s As String)
        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        msg.ShowDialog()
    End Sub

    ''' <summary>
    ''' The exception argument is not used. The port is closed before the message appears, so
    ''' callers that return right after need no Serial_Close of their own.
    ''' </summary>
    Private Sub rcvModbusError(Optional ByVal ex As Exception = Nothing)
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        visualizzaMsg(My.Resources.ReadErr)
    End Sub

    ''' <summary>
    ''' With sh False the port is still closed, but no message is shown.
    ''' </summary>
    Private Sub sendModbusError(ByVal ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        If sh Then visualizzaMsg(My.Resources.SendErr)
    End Sub

    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        ' fw is the register-1 value stored by checkConnected_C51. It is appended directly after
        ' the connected text, with no separator.
        txtStato.Text = txtStato.Text & String.Format("{0}", fw)
    End Sub

    ''' <summary>
    ''' Mostra tabs(stato) come unica pagina. La nuova pagina entra prima che la vecchia esca: con
    ''' il fuoco sulla pagina tolta, Mono cerca la pagina selezionata e non deve trovare Tab vuoto.
    ''' </summary>
    Private Sub nuovaTab()
        ' Calling with the page already shown swaps nothing and only blanks the caption.
        ' SelectedIndex 1 selects the newly added page while both pages are present.
        If Tab.TabPages(0) IsNot tabs(stato) Then
            Tab.TabPages.Add(tabs(stato))
            Tab.SelectedIndex = 1
            Tab.TabPages.RemoveAt(0)
        End If
        Tab.TabPages(0).Text = ""
    End Sub

    ''' <summary>
    ''' Senza unità i comandi che la leggono o le scrivono direttamente sono disabilitati;
    ''' btnSendStrum resta attivo e passa da ricercaOffline.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        ' offline is later read by btnSendStrum_Click and by the Back step from page 17.
        offline = b
        btnLoadStrum.Enabled = Not b
        Btn_InviaCfg.Enabled = Not b
        btnSendStrum.Enabled = True
    End Sub

    ''' <summary>Riattiva la pagina del firmware quando l'aggiornamento si ferma prima di iniziare.</summary>
    Private Sub sbloccaAggiornamento()
        ' Stops the erase and timeout timers and re-enables every button, Next included.
        ' doneUpdate, by contrast, leaves Next disabled.
        Timer6.Stop()
        Timer5.Stop()
        ButtonHome.Enabled = True
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        btnSelectFWUpdate.Enabled = True
        btnSendUpdateFw.Enabled = True
    End Sub
#End Region

#Region "Collegamento all'unità"
    ''' <summary>
    ''' L'unità risponde alla lettura del registro 0; il registro 1 è la versione del firmware.
    ''' Stesse impostazioni della pagina di test: 9600 baud, 8 bit, nessuna parità, 2 bit di stop,
    ''' indirizzo 1.
    ''' </summary>
    Private Function checkConnected_C51(ByVal com As String) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            ' Any port left open is closed first. Serial_Open receives 300 and the Modbus timeout
            ' is also 300, with a single try (nRetry 1), so an absent unit fails quickly.
            mCom.Serial_Open(com, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Address = 1
            mRtu.Timeout = 300
            Dim reply As Integer() = mRtu.Read_Holding_Registers(0, 2)
            mCom.Serial_Close()
            ' Only a reply of exactly two registers counts as connected. Any other length, or any
            ' exception, returns False with the port closed.
            If reply.Length = 2 Then
                fw = reply(1)
                Return True
            End If
            Return False
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    Private Function checkConnected(ByVal com As String) As Boolean
        ' Connection checks go through this single entry point.
        Return checkConnected_C51(com)
    End Function

    Private Function checkC51_in_bootloadermode(ByVal com As String) As Boolean
        ' True only when checkFWoBL returns -1. As a side effect, that path has already moved the
        ' wizard to the firmware update page.
        Return checkFWoBL(com) = -1
    End Function

    ''' <summary>Scrive 0xA55A nel registro 0x0103: il firmware passa al bootloader.</summary>
    Private Function sendModbusToBL(ByVal show As Boolean) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            ' The port comes from cmbModbusCom. With nothing selected, Items(-1) throws, and the
            ' catch returns False.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000
            Dim data() As Integer = {&HA55A}
            Dim reply As Byte() = mRtu.Write_Multiple_Register(&H103, 1, data)
            mCom.Serial_Close()
            ' An empty reply array is treated as no answer. The port was already closed above.
            If reply.Length = 0 Then
                If show Then rcvModbusError(Nothing)
                Return False
            End If
            Return True
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            If show Then visualizzaMsg(My.Resources.ReadErr)
            Return False
        End Try
    End Function
#End Region

#Region "Tasti di navigazione"
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        ' Each branch moves to the next page and sets the buttons. nuovaTab at the end shows
        ' whatever stato the branch left, and a page not listed here stays where it is.
        If stato = 0 Then
            stato = Statos.ConnettoreDisconnesso
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 11 Then
            setOffline(False)
            ' AndAlso skips the check when no port is selected. updateBLon False makes
            ' btnSendUpdateFw_Click first call sendModbusToBL to switch the unit into the
            ' bootloader.
            If cmbModbusCom.SelectedIndex <> -1 AndAlso checkConnected(cmbModbusCom.SelectedItem) Then
                updateBLon = False
                btnUpgrade_Click(Nothing, Nothing)
                visualizzaMsg(My.Resources.ConnessoaZ)
                showStatoConnesso()
            Else
                visualizzaMsg(My.Resources.NonTrovatoZ)
                txtStato.Text = My.Resources.StNonConnesso
            End If
        ElseIf stato = Statos.UpdateFirmware Then
            stato = 15
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 17 Then
            stato = 3
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato >= 5 And stato <= 7 Then
            stato = stato + 1
        ElseIf stato = 8 Then
            stato = 9
            updateDip()
            btnAvanti.Enabled = False
        End If
        nuovaTab()
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        ' Reverse of btnAvanti_Click. Several pages lead back to a shared menu page, for example 4
        ' and 5 both return to 3, and 10 returns to 4.
        If stato = Statos.ConnettoreDisconnesso Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 11 Or stato = Statos.UpdateFirmware Then
            stato = Statos.ConnettoreDisconnesso
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 15 Then
            stato = Statos.UpdateFirmware
            btnAvanti.Enabled = True
        ElseIf stato = 16 Then
            Timer8.Stop()
            stato = 15
            btnAvanti.Enabled = False
        ElseIf stato = 17 Then
            ' From page 17, the offline mode (set by btnOffline_Click) goes back to the
            ' disconnected page, while a connected session returns to page 15.
            If offline Then
                stato = Statos.ConnettoreDisconnesso
                txtStato.Text = My.Resources.StNonConnesso
            Else
                stato = 15
            End If
            btnAvanti.Enabled = False
        ElseIf stato = 3 Then
            stato = 17
            btnAvanti.Enabled = True
        ElseIf stato = 4 Or stato = 5 Then
            stato = 3
            btnAvanti.Enabled = False
        ElseIf stato >= 6 And stato <= 9 Then
            stato = stato - 1
            btnAvanti.Enabled = True
        ElseIf stato = 10 Then
            stato = 4
            btnAvanti.Enabled = False
        End If
        nuovaTab()
    End Sub

    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        ' Stops Timer8, the Timer7 port scan and Timer2 before returning to the disconnected page.
        ' The firmware timers Timer1, Timer5 and Timer6 are not touched here.
        Timer8.Stop()
        Timer7.Stop()
        Timer2.Stop()
        stato = Statos.ConnettoreDisconnesso
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        ' Stops the Timer7 scan started by btnRicercaAut_Click and returns to the disconnected
        ' page.
        Timer7.Stop()
        txtStato.Text = My.Resources.StNonConnesso
        stato = Statos.ConnettoreDisconnesso
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        ' Marks the session offline before showing page 17. This keeps the unit-reading commands
        ' disabled, while btnSendStrum stays enabled.
        setOffline(True)
        stato = 17
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
        ComboBoxModel.SelectedIndex = 1
    End Sub
#End Region

#Region "Menu"
    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' Closing from the menu still goes through the confirmation in FormClosing.
        Me.Close()
    End Sub

    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click, btnHelp.Click
        showHelp()
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub

    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frm As New frmSelezioneLinguaggio(cult)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the ini value changes. The constructor applies the culture before
            ' InitializeComponent, so the new language takes effect at the next start. b controls
            ' whether the restart notice is shown.
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, frm.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End If
    End Sub

    Private Sub showHelp()
        ' The help file name comes from the resources and is looked up beside the executable.
        Dim app As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Help.ShowHelp(Me, app)
    End Sub

    ''' <summary>"v123" dà la versione 1.2.3.0, come in EasyZSG.</summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' Exactly one character is taken for each of the first three parts, so "v1012" gives
        ' 1.0.1.0. A string shorter than four characters, or a non-digit, throws.
        Return New Version(s.Substring(1, 1), s.Substring(2, 1), s.Substring(3, 1), 0)
    End Function

    ''' <summary>
    ''' Legge il file delle versioni indicato dall'ini (UPDATE), con radice UPDATE-NAME, e lo
    ''' confronta con la versione del programma.
    ''' </summary>
    Private Sub checkVersione()
        ' v stays Nothing when no version text is found. Version.CompareTo(Nothing) is positive,
        ' so that case shows the up-to-date message.
        Dim v As Version = Nothing
        Dim url As String = ""
        ' Any failure to open, read or parse the source ends in the catch, which shows the
        ' Aggiornamento message.
        Try
            Dim strUrl As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Dim objXml As New XmlTextReader(strUrl)
            objXml.DtdProcessing = DtdProcessing.Ignore
            objXml.MoveToContent()
            Dim elmName As String = ""
            ' Values are read only when the root element's name equals the UPDATE-NAME value.
            ' Otherwise v stays Nothing.
            If objXml.NodeType = XmlNodeType.Element And objXml.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                While objXml.Read()
                    ' A text node is assigned to the most recent element start. A later version or
                    ' url element overwrites an earlier one.
                    If objXml.NodeType = XmlNodeType.Element Then
                        elmName = objXml.Name
                    ElseIf objXml.NodeType = XmlNodeType.Text And objXml.HasValue Then
                        If elmName = "version" Then
                            v = convertVersionDratefen(objXml.Value)
                        ElseIf elmName = "url" Then
                            url = objXml.Value
                        End If
                    End If
                End While
            End If
            objXml.Close()
            Dim assemblyVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
            If assemblyVersion.CompareTo(v) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    ' Only an http or https address is opened. Any other url value is skipped
                    ' silently after the user confirms.
                    If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Or url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                        Process.Start(url)
                    End If
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsg(My.Resources.Aggiornamento)
        End Try
    End Sub
#End Region

#Region "Configurazione"
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String = ""
        ' Stores "item text,index": for example, item "9600" at index 3 gives "9600,3". With
        ' nothing selected, Items(-1) throws.
        s = c.Items(c.SelectedIndex)
        s = s & "," & String.Format("{0}", c.SelectedIndex)
        Return s
    End Function

    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        ' Only the text after the first comma is used, so the stored index decides the selection.
        ' A value with no comma is taken whole, because IndexOf gives -1 and the substring starts
        ' at 0. The string-to-Integer conversion throws on non-numeric text.
        Dim x As String = s.Substring(s.IndexOf(",") + 1)
        c.SelectedIndex = x
    End Sub

    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        ' Counts return to 0 and the arrays are recreated empty, so no earlier link survives a new
        ' configuration.
        numDigitali = 0
        numAnalogiche = 0
        ReDim digitali(19)
        ReDim analogiche(49)
        UcZLINKlistDigitali.clear()
        UcZLINKlistAnalogiche.clear()
        ' As in loadCfg, the flag stays False while defaults are applied. The bridge init runs
        ' right after mode index 0 is chosen, so the values set after it are not replaced by that
        ' init.
        cmbFunzEnabled = False
        ComboBoxBaudFisico.SelectedIndex = 3
        ComboBoxParityFisico.SelectedIndex = 0
        NumericUpDownBitStopFisico.Value = 1
        cmbFunzionamento.SelectedIndex = 0
        cmbFunzInitBridge()
        ComboBoxTipoMSSL.SelectedIndex = 0
        ComboBoxCifraturaRadio.SelectedIndex = 0
        NumericUpDownChiaveRete.Value = 0
        NumericUpDownRetryPercorso.Value = 1
        numRemIOdelay.Value = 100
        numRemIOntent.Value = 3
        numRemIOtmo.Value = 1000
        ButtonLoadPuntoPunto_Click(Nothing, Nothing)
        cmbFunzEnabled = True
        ' A new configuration opens directly on page 5, the first page of the forward sequence.
        stato = 5
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = 4
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        stato = 5
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 3
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ComboBoxTipoMSSL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTipoMSSL.SelectedIndexChanged
        updateDip()
    End Sub

    Private Sub TrackBarTimeoutRadio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTimeoutRadio.ValueChanged
        ' Each bar step is 31.25 ms.
        TextBoxmsTimeoutRadio.Text = TrackBarTimeoutRadio.Value * 31.25
    End Sub

    Private Sub btnDigAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigAdd.Click
        ' At most 20 links, the array size. The three dialogs (source, destination, logic) must
        ' all end with OK, and a cancel at any step adds nothing.
        If numDigitali >= 20 Then Exit Sub
        Dim frmDigi As New frmINOUT(0, False, moduliDigitaliSrg, My.Resources.digitaliInput, Location, Size)
        If (frmDigi.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim frmDigo As New frmINOUT(0, True, moduliDigitaliDst, My.Resources.digitaliOutput, Location, Size)
            If (frmDigo.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim frmLogi As New frmDigitale(Location, Size)
                If (frmLogi.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Dim d As New clsDigitale(frmDigi, frmDigo, frmLogi)
                    digitali(numDigitali) = d
                    ' numDigitali is both the count and the next free index, so it is raised only
                    ' after the slot is filled.
                    numDigitali += 1
                    UcZLINKlistDigitali.AddNext(d.srgNome, d.dstNome)
                End If
            End If
        End If
    End Sub

    Private Sub btnAnaAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaAdd.Click
        ' Same flow as btnDigAdd_Click, with a limit of 50. The scale dialog is prepared with
        ' initNew before it is shown.
        If numAnalogiche >= 50 Then Exit Sub
        Dim frmAnai As New frmINOUT(1, False, moduliAnalogicaSrg, My.Resources.analogicaInput, Location, Size)
        If (frmAnai.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim frmAnao As New frmINOUT(1, True, moduliAnalogicaDst, My.Resources.analogicaOutput, Location, Size)
            If (frmAnao.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim frmScal As New frmScala(Location, Size)
                frmScal.initNew()
                If (frmScal.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    Dim a As New clsAnalogica(frmAnai, frmAnao, frmScal)
                    analogiche(numAnalogiche) = a
                    numAnalogiche += 1
                    UcZLINKlistAnalogiche.AddNext(a.srgNome, a.dstNome)
                End If
            End If
        End If
    End Sub

    Private Sub btnDigDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigDel.Click
        ' getSelected returns -1 when nothing is selected, and then nothing is removed.
        Dim i As Integer = UcZLINKlistDigitali.getSelected()
        If i <> -1 Then RemoveDigitaleAT(i)
    End Sub

    Private Sub btnDigSu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigSu.Click
        ' The selection is passed on unchecked, including -1 when nothing is selected.
        spostaDigitaleSu(UcZLINKlistDigitali.getSelected())
    End Sub

    Private Sub btnDigGiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigGiu.Click
        spostaDigitaleGiu(UcZLINKlistDigitali.getSelected())
    End Sub

    Private Sub btnAnaDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaDel.Click
        Dim i As Integer = UcZLINKlistAnalogiche.getSelected()
        If i <> -1 Then RemoveAnalogicaAT(i)
    End Sub

    Private Sub btnAnaSu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaSu.Click
        spostaAnalogicaSu(UcZLINKlistAnalogiche.getSelected())
    End Sub

    Private Sub btnAnaGiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaGiu.Click
        spostaAnalogicaGiu(UcZLINKlistAnalogiche.getSelected())
    End Sub

    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim dialogSave As New SaveFileDialog()
            dialogSave.Title = My.Resources.SelSaveFile
            dialogSave.Filter = "(*.cfg) | *.cfg"
            If dialogSave.ShowDialog() = DialogResult.OK Then
                Dim s As String = dialogSave.FileName
                ' The old file is deleted and an empty one created before saveCFG writes, so no
                ' sections or keys from the earlier content remain.
                If File.Exists(s) Then File.Delete(s)
                File.Create(s).Close()
                saveCFG(s)
            End If
        Catch ex As Exception
            ' Any exception, including one part way through saveCFG, shows ErrSaveFile. The file
            ' keeps whatever was written up to that point.
            visualizzaMsg(My.Resources.ErrSaveFile)
        End Try
    End Sub

    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try
            Dim dialogLoad As New OpenFileDialog()
            dialogLoad.CheckFileExists = True
            dialogLoad.Multiselect = False
            dialogLoad.Title = My.Resources.SelLoadFile
            dialogLoad.Filter = "(*.cfg) | *.cfg"
            If dialogLoad.ShowDialog() = DialogResult.OK Then
                ' loadCfg can throw part way. In that case the controls keep the values already
                ' applied, and the lists, switch image and page are not refreshed.
                loadCfg(dialogLoad.FileName)
                updateListDigitali()
                updateListAnalogiche()
                updateDip()
                stato = 10
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                nuovaTab()
            End If
        Catch ex As Exception
            visualizzaMsg(My.Resources.ErrLoadFile)
        End Try
    End Sub

    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        ' Both load buttons stay disabled during the blocking read. receiveModbus shows its own
        ' success or error message.
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        If receiveModbus() Then
            stato = 10
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            ' On a failed read the wizard returns to the disconnected page, since the unit did not
            ' answer.
            stato = Statos.ConnettoreDisconnesso
            txtStato.Text = My.Resources.StNonConnesso
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
        nuovaTab()
        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        If offline Then
            ' Offline, a send needs ricercaOffline to succeed first. If it fails, the wizard
            ' returns to the disconnected page and nothing is sent.
            If Not ricercaOffline() Then
                stato = Statos.ConnettoreDisconnesso
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                Exit Sub
            End If
        End If
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True
        ' The Boolean result is not used, because sendModbus with sh True reports success or
        ' failure itself.
        sendModbus(pBar3, True)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
    End Sub

    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        Btn_InviaCfg.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True
        ' Same send as btnSendStrum_Click, with its own progress bar and no offline step.
        sendModbus(pBar1, True)
        Btn_InviaCfg.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub

    Private Sub apriPorta()
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        ' Same fixed serial settings and address as sendModbusToBL. With no port selected this
        ' throws, and the calling function's catch handles it.
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.Two, 500, IO.Ports.Handshake.None)
        mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = 1
        mRtu.Timeout = 1000
    End Sub

    Private Sub set32(ByRef v() As Integer, ByVal ind As Integer, ByVal x As Long)
        ' Only the low 32 bits are kept, high word first. For example, 70000 gives 1 and 4464, and
        ' -1 gives 65535 and 65535.
        Dim u As Long = x And &HFFFFFFFFL
        v(ind) = CInt(u >> 16)
        v(ind + 1) = CInt(u And &HFFFF)
    End Sub

    ''' <summary>Tipi 2 (S16) e 3 (S32) sono con segno, gli altri senza.</summary>
    Private Function get32(ByRef v() As Integer, ByVal ind As Integer, ByVal tipo As Integer) As Long
        Dim u As Long = v(ind) * 65536L + v(ind + 1)
        ' Any tipo of 2 or more is decoded as signed. For example, words 65535 and 65535 give
        ' 4294967295 - 4294967296 = -1 with tipo 3, but 4294967295 with tipo 0.
        If tipo >= 2 And u > 2147483647L Then u -= 4294967296L
        Return u
    End Function

    Friend Function packDigitale(ByVal d As clsDigitale) As Integer()
        ' buildNome fills the first 18 words. The 11 remaining fields go to indices 18..28,
        ' filling exactly DIM_DIG. A new field needs DIM_DIG, the register map and unpackDigitale
        ' changed together.
        Dim v(DIM_DIG - 1) As Integer
        buildNome(d.srgDispositivo, d.srgNome, d.dstDispositivo, d.dstNome, v)
        Dim resto() As Integer = {d.tipo, d.srgMBtype, d.srgMBaddr, d.srgMBreg, d.srgMBbit, d.dstMBtype, d.dstMBaddr, d.dstMBreg, d.dstMBbit, d.invert, d.fault}
        resto.CopyTo(v, 18)
        Return v
    End Function

    Friend Function unpackDigitale(ByVal v() As Integer) As clsDigitale
        Dim d As New clsDigitale
        setNomeDigitale(v, d)
        ' Indices 18..28 in the same order that packDigitale writes them.
        d.tipo = v(18) : d.srgMBtype = v(19) : d.srgMBaddr = v(20) : d.srgMBreg = v(21) : d.srgMBbit = v(22)
        d.dstMBtype = v(23) : d.dstMBaddr = v(24) : d.dstMBreg = v(25) : d.dstMBbit = v(26)
        d.invert = v(27) : d.fault = v(28)
        Return d
    End Function

    Friend Function packAnalogica(ByVal a As clsAnalogica) As Integer()
        Dim v(DIM_ANA - 1) As Integer
        buildNome(a.srgDispositivo, a.srgNome, a.dstDispositivo, a.dstNome, v)
        ' The 7 single fields go to 18..24. Then set32 places scala(0..3) at 25, 27, 29 and 31,
        ' fault at 33 and faultMode at 35, for 36 words.
        Dim resto() As Integer = {a.tipo, a.srgMBtype, a.srgMBaddr, a.srgMBreg, a.dstMBtype, a.dstMBaddr, a.dstMBreg}
        resto.CopyTo(v, 18)
        For k As Integer = 0 To 3
            set32(v, 25 + 2 * k, a.scala(k))
        Next
        set32(v, 33, a.fault)
        v(35) = a.faultMode
        Return v
    End Function

    Friend Function unpackAnalogica(ByVal v() As Integer) As clsAnalogica
        Dim a As New clsAnalogica
        setNomeAnalogica(v, a)
        ' tipo must be assigned before the get32 calls below, because they use a.tipo to decide
        ' whether the 32-bit values are signed.
        a.tipo = v(18) : a.srgMBtype = v(19) : a.srgMBaddr = v(20) : a.srgMBreg = v(21)
        a.dstMBtype = v(22) : a.dstMBaddr = v(23) : a.dstMBreg = v(24)
        For k As Integer = 0 To 3
            a.scala(k) = get32(v, 25 + 2 * k, a.tipo)
        Next
        a.fault = get32(v, 33, a.tipo)
        a.faultMode = v(35)
        Return a
    End Function

    ''' <summary>Scrive la configurazione nell'unità secondo la mappa dei registri.</summary>
    Public Function sendModbus(ByRef pBar As System.Windows.Forms.ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' Writes the general block first, then each digital link, then each analog link. It
            ' stops at the first write with an empty reply, so the unit can be left with only part
            ' of the blocks.
            apriPorta()
            ' The order must match the REG_CFG map and the indices in receiveModbus. TipoMSSL sits
            ' at 3 and the mode at 4, as in saveCFG.
            Dim data() As Integer = {ComboBoxBaudFisico.SelectedIndex, ComboBoxParityFisico.SelectedIndex, NumericUpDownBitStopFisico.Value,
                ComboBoxTipoMSSL.SelectedIndex, cmbFunzionamento.SelectedIndex, NumericUpDownQuarantena.Value,
                NumericUpDownTimeoutDiscovery.Value, NumericUpDownRetryRadio.Value, NumericUpDownRetryPercorso.Value,
                TrackBarTimeoutRadio.Value, ComboBoxCifraturaRadio.SelectedIndex, TrackBarTimeoutBus.Value,
                NumericUpDownChiaveRete.Value, numRemIOdelay.Value, numRemIOntent.Value, numRemIOtmo.Value,
                numDigitali, numAnalogiche}
            ' An empty reply array means the write failed. sendModbusError closes the port and
            ' shows the message only when sh is True.
            If mRtu.Write_Multiple_Register(REG_CFG, data.Length, data).Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 10
            For i As Integer = 0 To numDigitali - 1
                data = packDigitale(digitali(i))
                If mRtu.Write_Multiple_Register(REG_DIG + i * DIM_DIG, DIM_DIG, data).Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
                ' Digital progress spans 10 to 50 against the maximum of 20 links. The 10th link
                ' gives 10 + 40 * 10 \ 20 = 30, since * is applied before \.
                pBar.Value = 10 + 40 * (i + 1) \ 20
            Next
            For i As Integer = 0 To numAnalogiche - 1
                data = packAnalogica(analogiche(i))
                If mRtu.Write_Multiple_Register(REG_ANA + i * DIM_ANA, DIM_ANA, data).Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
                ' Analog progress spans 50 to 100 against the maximum of 50 links. The first gives
                ' 50 + 50 \ 50 = 51.
                pBar.Value = 50 + 50 * (i + 1) \ 50
            Next
            pBar.Value = 100
            ' Only the success path closes the port here. The failure paths close it through
            ' sendModbusError.
            mCom.Serial_Close()
            If sh Then visualizzaMsg(My.Resources.SendOk)
            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>Legge la configurazione dall'unità (stessa mappa di sendModbus).</summary>
    Private Function receiveModbus() As Boolean
        Try
            apriPorta()
            ' 18 registers, the length of the block sendModbus writes at REG_CFG.
            Dim data() As Integer = mRtu.Read_Holding_Registers(REG_CFG, 18)
            If data.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If
            pBar2.Value = 10
            cmbFunzEnabled = False
            ComboBoxBaudFisico.SelectedIndex = data(0)
            ComboBoxParityFisico.SelectedIndex = data(1)
            NumericUpDownBitStopFisico.Value = data(2)
            ' As in loadCfg, the mode at index 4 is applied and its init runs before the other
            ' fields. TipoMSSL (index 3) is set after that.
            cmbFunzionamento.SelectedIndex = data(4)
            If cmbFunzionamento.SelectedIndex = 0 Then
                cmbFunzInitBridge()
            Else
                cmbFunzInitRemote()
            End If
            ComboBoxTipoMSSL.SelectedIndex = data(3)
            NumericUpDownQuarantena.Value = data(5)
            NumericUpDownTimeoutDiscovery.Value = data(6)
            NumericUpDownRetryRadio.Value = data(7)
            NumericUpDownRetryPercorso.Value = data(8)
            TrackBarTimeoutRadio.Value = data(9)
            ComboBoxCifraturaRadio.SelectedIndex = data(10)
            TrackBarTimeoutBus.Value = data(11)
            NumericUpDownChiaveRete.Value = data(12)
            numRemIOdelay.Value = data(13)
            numRemIOntent.Value = data(14)
            numRemIOtmo.Value = data(15)
            ' The counts are kept in locals and copied into numDigitali and numAnalogiche only
            ' after every block has been read.
            Dim nd As Integer = data(16)
            Dim na As Integer = data(17)
            ' The arrays are recreated empty with 20 and 50 slots. A count read from the unit
            ' above either size throws in the loop, and the catch reports a read error.
            ReDim digitali(19)
            ReDim analogiche(49)
            For i As Integer = 0 To nd - 1
                data = mRtu.Read_Holding_Registers(REG_DIG + i * DIM_DIG, DIM_DIG)
                If data.Length = 0 Then
                    rcvModbusError(Nothing)
                    Return False
                End If
                digitali(i) = unpackDigitale(data)
                pBar2.Value = 10 + 40 * (i + 1) \ 20
            Next
            For i As Integer = 0 To na - 1
                data = mRtu.Read_Holding_Registers(REG_ANA + i * DIM_ANA, DIM_ANA)
                If data.Length = 0 Then
                    rcvModbusError(Nothing)
                    Return False
                End If
                analogiche(i) = unpackAnalogica(data)
                pBar2.Value = 50 + 50 * (i + 1) \ 50
            Next
            numDigitali = nd
            numAnalogiche = na
            ' The flag is set back only on this path. An early return or an exception leaves it
            ' False, as in loadCfg.
            cmbFunzEnabled = True
            mCom.Serial_Close()
            ' The lists are refreshed after the counts are committed, because updateListDigitali
            ' and updateListAnalogiche loop over numDigitali and numAnalogiche.
            updateListDigitali()
            updateListAnalogiche()
            updateDip()
            pBar2.Value = 100
            visualizzaMsg(My.Resources.ReadOk)
            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function
#End Region

End Class
