Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "VARIABILI"
    ''' <summary>
    ''' The code here opens this port for each exchange with the module and closes it again
    ''' afterwards. Closing the form also closes it if it is still open.
    ''' </summary>
    Private mCom As New clsSeriale
    ''' <summary>
    ''' Before each use it is bound to mCom with Modbus_setSerial. Retries, timeout and address are
    ''' set again every time: the search uses 1 retry and 300 ms, the output test uses 3 retries and
    ''' 1000 ms.
    ''' </summary>
    Private mRtu As New clsModbus
    ' porte trovate dalla ricerca automatica: ricautComs(ricautIndCom) è la porta del modulo
    Friend ricautComs As String()
    ''' <summary>
    ''' After a successful search this still points at the port that answered, and setUscita reopens
    ''' that same port.
    ''' </summary>
    Friend ricautIndCom As Integer
    ''' <summary>
    ''' The image is accepted only if its length is 516096 or 1040384 bytes. TimerDwn sends it from
    ''' firmwareUpdateIndex, which btnSendUpdateFw resets to 0.
    ''' </summary>
    Friend firmwareUpdate As Byte()
    Friend firmwareUpdateIndex As Integer
    ''' <summary>
    ''' Home, and the Back paths that leave the configuration sequence, also clear this flag.
    ''' </summary>
    Private enablePortCheck As Boolean = False
    Friend Const moduloZE4DI2AI2DO As Integer = 0
    Friend Const moduloZE2AI As Integer = 1
    Friend Const moduloZ4DI2AI2DO As Integer = 2
    ''' <summary>
    ''' paginePerTipo reads this value to pick which configuration pages are visited, and in what
    ''' order.
    ''' </summary>
    Friend moduloTipo As Integer = moduloZE4DI2AI2DO
    ''' <summary>
    ''' Index into tabs() of the one page shown. showHelp also uses it as the help key.
    ''' </summary>
    Friend stato As Integer
    ''' <summary>
    ''' Every page of the designer Tab control, moved here at Load so they can be shown one at a
    ''' time.
    ''' </summary>
    Private tabs() As TabPage
    Private offline As Boolean
    ' pagina da aprire quando la ricerca automatica trova il modulo
    Private statoDopoRicerca As Integer = 15
    ''' <summary>
    ''' Decides where a successful search lands: page 10 (test) when True, page 15 when False.
    ''' </summary>
    Private startTest As Boolean = False

    Public Shared sezGenerale As String = "GENERAL"
    ''' <summary>
    ''' The help section name is this prefix plus the culture, for example "HELP-en".
    ''' </summary>
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    Private inifile As String
    Private cult As String
    Private wkdir As String
#End Region

#Region "AVVIO E CHIUSURA"
    ''' <summary>
    ''' The settings file path is built as Documents, then two folders, then the .ini file, before
    ''' any control exists.
    ''' </summary>
    Public Sub New()
        ' Il file ini delle impostazioni sta nei Documenti dell'utente.
        inifile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "Easy_ZE_4DI2AI2DO")
        inifile = Path.Combine(inifile, "Easy_ZE_4DI2AI2DO.ini")

        ' La lingua è impostata prima di InitializeComponent, così le risorse si caricano in quella lingua.
        Try
            ' If reading the key or creating the culture throws, both cultures fall back to "en".
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The tab control starts empty and is then given page 0. Back is disabled there because page 0
    ''' has nowhere to go back to.
    ''' </summary>
    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iTab As Integer
        Dim ver As Version

        ' Le pagine sono tolte dal Tab e tenute in tabs(): si vede sempre e solo tabs(stato).
        ReDim tabs(Tab.TabCount - 1)
        ' It always takes index 0, because each removal shifts the remaining pages left. With 3
        ' pages, tabs ends up as p0, p1, p2 and Tab is left empty.
        For iTab = 0 To Tab.TabCount - 1
            tabs(iTab) = Tab.TabPages(0)
            Tab.TabPages.RemoveAt(0)
        Next iTab

        stato = 0
        Tab.TabPages.Add(tabs(stato))
        ' The caption is cleared so the single tab header shows no page name.
        Tab.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True
        txtStato.Text = My.Resources.StNonConnesso

        ver = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        ' Minor and build are joined with no separator, so version 1.2.3 is shown as "VER 1.23".
        Label_version.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)

        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
    End Sub

    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing goes ahead only when the confirmation dialog returns OK.
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then e.Cancel = True
    End Sub

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timers stop before the port is closed, so no later tick can reach a closed port.
        TimerTest.Stop()
        TimerRA.Stop()
        TimerDwn.Stop()
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub
#End Region

#Region "MESSAGGI"
    ''' <summary>
    ''' Returns True only when the modal dialog is closed with OK.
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
    ''' Shows the message first. If an exception is given, a second dialog follows with its full
    ''' ToString text, including the stack trace.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        msg.ShowDialog()
        If Not ex Is Nothing Then
            msg = New frmVisualizzaMessaggio(1, ex.ToString(), Me.Location, Me.Size)
            msg.ShowDialog()
        End If
    End Sub

    Private Sub rcvModbusError(ByVal ex As Exception)
        ' The port is closed before the modal message appears, so it is not held open while the
        ' user reads it.
        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub
#End Region

#Region "NAVIGAZIONE"
    ''' <summary>
    ''' Replaces the single visible page with tabs(stato). Callers must set stato first, and exactly
    ''' one page must already be present, since index 0 is removed.
    ''' </summary>
    Private Sub nuovaTab()
        Tab.TabPages.RemoveAt(0)
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""
    End Sub

    ''' <summary>
    ''' Pagine di configurazione in ordine: Ethernet 3, Modbus-TCP 4, RS485 5, ingressi analogici 12,
    ''' ingressi digitali 13, uscite 14, riepilogo 6. Lo Z4DI2AI2DO non ha Ethernet, lo ZE2AI non ha
    ''' ingressi digitali né uscite (come initStatus).
    ''' </summary>
    Private Function paginePerTipo() As Integer()
        ' Example: with the ZE2AI, Next from page 5 opens 12, then 6. Pages 13 and 14 are never
        ' visited.
        If moduloTipo = moduloZE2AI Then
            Return New Integer() {3, 4, 5, 12, 6}
        ElseIf moduloTipo = moduloZ4DI2AI2DO Then
            Return New Integer() {5, 12, 13, 14, 6}
        Else
            Return New Integer() {3, 4, 5, 12, 13, 14, 6}
        End If
    End Function

    Private Sub apriPaginaCfg(ByVal s As Integer)
        stato = s
        btnIndietro.Enabled = True
        ' Next is disabled on the summary page 6, which ends the forward sequence.
        btnAvanti.Enabled = (s <> 6)
        ' il controllo delle porte TCP è attivo solo mentre si vede la pagina TCP
        enablePortCheck = (s = 4)
        nuovaTab()
    End Sub

    ''' <summary>
    ''' From page 0 it goes to page 1. Otherwise it moves to the next page in paginePerTipo. On the
    ''' last page, or on a page outside the sequence, it does nothing. Example: a Z4DI2AI2DO on page
    ''' 5 is at index 0, so page 12 opens.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        If stato = 0 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            Return
        End If
        Dim p As Integer() = paginePerTipo()
        Dim i As Integer = Array.IndexOf(p, stato)
        If i >= 0 And i < p.Length - 1 Then
            apriPaginaCfg(p(i + 1))
        End If
    End Sub

    ''' <summary>
    ''' Inside the sequence it steps back one page. Outside it, the chain is: first configuration
    ''' page or 8 goes to 7, 9 to 8, 7 to 15, 15 or 11 to 1, 10 to 0, 1 to 0. Any other page just
    ''' gets redrawn. Example: a ZE2AI on page 3 has i = 0 and opens 7.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        Dim p As Integer() = paginePerTipo()
        Dim i As Integer = Array.IndexOf(p, stato)
        If i > 0 Then
            apriPaginaCfg(p(i - 1))
            Return
        End If
        enablePortCheck = False
        ' i = 0 means stato is the first page of the current type's sequence. Pages not in the
        ' list give i = -1 and fall through to the other branches.
        If i = 0 Or stato = 8 Then
            ' prima pagina di configurazione o pagina di caricamento -> menu configurazione
            stato = 7
            btnAvanti.Enabled = False
        ElseIf stato = 9 Then
            stato = 8
            btnAvanti.Enabled = False
        ElseIf stato = 7 Then
            stato = 15
            btnAvanti.Enabled = False
        ElseIf stato = 15 Or stato = 11 Then
            stato = 1
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 10 Then
            ' Leaving the test page stops its polling timer before page 0 is shown.
            TimerTest.Stop()
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Stops the test and search timers and returns to page 0. The firmware timer is not stopped
    ''' here, but Home is disabled while an update is being sent.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        TimerTest.Stop()
        TimerRA.Stop()
        enablePortCheck = False
        startTest = False
        stato = 0
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Only startTest differs from btnStartTest: both open page 1, and the flag later picks where
    ''' the search lands.
    ''' </summary>
    Private Sub btnStartConfigurazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartConfigurazione.Click
        startTest = False
        stato = 1
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnStartTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTest.Click
        startTest = True
        stato = 1
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub
#End Region

#Region "RICERCA AUTOMATICA"
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        If startTest Then
            avviaRicerca(10)
        Else
            avviaRicerca(15)
        End If
    End Sub

    ''' <summary>
    ''' Prova una porta per tick di TimerRA con le impostazioni fisse del modulo (38400 8N2, indirizzo 1).
    ''' </summary>
    Private Sub avviaRicerca(ByVal destinazione As Integer)
        ' The destination is stored so TimerRA_Tick can open it once a port answers: 10 for test,
        ' 11 for firmware, 15 for configuration.
        statoDopoRicerca = destinazione
        stato = 2
        nuovaTab()
        ' A search always leaves offline mode, re-enabling reads from the module and sends to it.
        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0
        ricautComs = mCom.Get_Serial()
        ' Sorting then reversing tries ports in descending string order. "COM1", "COM10", "COM3"
        ' are tried as COM3, COM10, COM1.
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        ' When there are no ports at all, it shows the not-found message and returns to page 1
        ' without starting the timer.
        If ricautComs.Length > 0 Then
            ricautIndCom = 0
            TimerRA.Start()
        Else
            visualizzaMsg(My.Resources.NonTrovatoZ)
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
    End Sub

    Private Sub TimerRA_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRA.Tick
        ' Stopped first, so the blocking checkConnected cannot overlap another tick. It is
        ' restarted only when more ports remain.
        TimerRA.Stop()
        ' Example: with 4 ports, checking index 1 shows (1+1)*100/4 = 50.
        pBarRicercaAut.Value = CInt((ricautIndCom + 1) * 100 / ricautComs.Length)
        If checkConnected(ricautComs(ricautIndCom)) Then
            stato = statoDopoRicerca
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StConnesso & " " & ricautComs(ricautIndCom)
            ' Page-specific setup before showing it. On page 11 the file name, progress bar and
            ' stop control stay hidden and Send stays disabled until a valid file is chosen.
            If stato = 10 Then
                initStatus()
            ElseIf stato = 11 Then
                btnSendUpdateFw.Enabled = False
                txtFwCode.Visible = False
                lblFwCode.Visible = False
                barUpdate.Visible = False
                stopUpdate.Visible = False
            End If
            nuovaTab()
            visualizzaMsg(My.Resources.ConnessoaZ & " : " & ricautComs(ricautIndCom))
            ' Polling starts only after the connection message is dismissed, because visualizzaMsg
            ' is modal.
            If stato = 10 Then TimerTest.Start()
        Else
            ricautIndCom = ricautIndCom + 1
            ' After the last port fails, the search ends on page 1 with the not-found message.
            If ricautIndCom = ricautComs.Length Then
                visualizzaMsg(My.Resources.NonTrovatoZ)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            Else
                TimerRA.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Il modulo c'è se risponde alla lettura del registro dei flag (2).
    ''' </summary>
    Private Function checkConnected(ByVal com As String) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            mCom.Serial_Open(com, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = 1
            Dim ris As Integer() = mRtu.Read_Holding_Registers(2, 1)
            mCom.Serial_Close()
            Return ris.Length = 1
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        ' Stopping the timer abandons the remaining ports. A check already running finishes first,
        ' because ticks run on the UI thread.
        TimerRA.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        ' Goes to page 15 without connecting. setOffline(True) then disables reading from and
        ' sending to the module.
        stato = 15
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub

    ''' <summary>
    ''' Senza modulo non si legge e non si invia al modulo.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        ' Send from the loaded-configuration page stays enabled in both modes.
        btnLoadStrum.Enabled = Not b
        Btn_InviaCfg.Enabled = Not b
        btnSendStrum.Enabled = True
    End Sub
#End Region

#Region "TEST"
    Private Sub btnTestOut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestOut1.Click
        setUscita(8, txtTestOut1)
    End Sub

    Private Sub btnTestOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestOut2.Click
        setUscita(9, txtTestOut2)
    End Sub

    ''' <summary>
    ''' Scrive nel registro dell'uscita (8 o 9) lo stato opposto a quello letto dal test.
    ''' </summary>
    Private Sub setUscita(ByVal reg As Integer, ByVal t As TextBox)
        Dim v As Integer = 1
        If t.Text = "ON" Then v = 0
        Try
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
            ' Reuses the port that the last successful search found.
            mCom.Serial_Open(ricautComs(ricautIndCom), 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000
            If mRtu.Write_Single_Register(reg, v).Length <> 0 Then setOut(t, v)
            mCom.Serial_Close()
        Catch ex As Exception
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads a 16-bit register as two's complement. For example, 65534 (&amp;HFFFE) becomes -2.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        ' Valid for val from 0 to 65535, which is the range of one register.
        If (val And &H8000) <> 0 Then
            Return val - 65536
        Else
            Return val
        End If
    End Function

    ''' <summary>
    ''' 32 bit con segno da due registri, h = parte alta.
    ''' </summary>
    Private Function getint32(ByVal h As Integer, ByVal l As Integer) As Integer
        Return CInt(getuint32(h, l) - If(h >= &H8000, 4294967296L, 0L))
    End Function

    Private Function getuint32(ByVal h As Integer, ByVal l As Integer) As Long
        ' Example: h = 1, l = 2 gives 65538.
        Return h * 65536L + l
    End Function

    ''' <summary>
    ''' Float da due registri: parte alta in ind, parte bassa in ind+1 (getFloatSwp: al contrario).
    ''' </summary>
    Private Function getFloat(ByRef reply As Integer(), ByVal ind As Integer) As Single
        Dim bt As Byte() = New Byte(3) {}
        If (reply.Length = 0) Then Return 0
        bt(1) = CByte(reply(ind + 1) \ 256)
        bt(0) = CByte(reply(ind + 1) Mod 256)
        bt(3) = CByte(reply(ind + 0) \ 256)
        bt(2) = CByte(reply(ind + 0) Mod 256)
        Return BitConverter.ToSingle(bt, 0)
    End Function

    Private Function getFloatSwp(ByRef reply As Integer(), ByVal ind As Integer) As Single
        If (reply.Length = 0) Then Return 0
        ' Swaps the two registers and reuses getFloat, so the low part is read from ind.
        Dim r As Integer() = {reply(ind + 1), reply(ind)}
        Return getFloat(r, 0)
    End Function
#End Region

#Region "AGGIORNAMENTO FIRMWARE"
    Private Sub btnUpdateFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateFirmware.Click
        ' Firmware update starts by searching for the module, landing on page 11.
        avviaRicerca(11)
    End Sub

    Private Sub btnSelectFWUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFWUpdate.Click
        Try
            Dim ofd As New OpenFileDialog
            ofd.CheckFileExists = True
            ofd.Multiselect = False
            ofd.Title = My.Resources.SelFwFile
            ofd.Filter = "(*.bin) | *.bin"
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim b As Byte() = File.ReadAllBytes(ofd.FileName)
                ' TimerDwn_Tick conosce solo le immagini da 516096 e 1040384 byte
                If b.Length <> 516096 And b.Length <> 1040384 Then
                    visualizzaMsg(My.Resources.FwError)
                    Return
                End If
                firmwareUpdate = b
                txtFwCode.Text = Path.GetFileName(ofd.FileName)
                txtFwCode.Visible = True
                lblFwCode.Visible = True
                btnSendUpdateFw.Enabled = True
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

    Private Sub btnSendUpdateFw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendUpdateFw.Click
        ' After confirmation it disables navigation and file selection so nothing changes page or
        ' image while TimerDwn sends. It also resets the progress bar and index.
        If visualizzaConfermaMsg(My.Resources.UpdateWarn) Then
            ButtonHome.Enabled = False
            btnAvanti.Enabled = False
            btnIndietro.Enabled = False
            btnSelectFWUpdate.Enabled = False
            btnSendUpdateFw.Enabled = False
            barUpdate.Value = 0
            firmwareUpdateIndex = 0
            stopUpdate.Visible = True
            TimerDwn.Start()
        End If
    End Sub
#End Region

#Region "MENU"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click, LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click, HelpToolStripMenuItem.Click
        showHelp()
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click, ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub

    ''' <summary>
    ''' The chosen culture is only written to the settings file. b controls whether the restart
    ''' notice is shown.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frm As New frmSelezioneLinguaggio(cult)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' la lingua scelta vale dal prossimo avvio
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, frm.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End If
    End Sub

    ''' <summary>
    ''' Caratteri 1, 2 e 3 = major, minor, build: "v123" dà 1.2.3.0.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' Each part is a single character, so a part above 9 cannot be expressed. A string shorter
        ' than 4 characters throws.
        Return New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
    End Function

    ''' <summary>
    ''' The address comes from the settings file. The root element must match the UPDATE-NAME key.
    ''' Each text node is assigned by the name of the element opened last. If no version is read, v
    ''' stays Nothing; Version.CompareTo then returns a positive value and the up-to-date message is
    ''' shown. Any exception shows the update error instead.
    ''' </summary>
    Private Sub checkVersione()
        Dim v As Version = Nothing
        Dim url As String = ""
        Try
            Dim strUrl As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Dim objXml As New XmlTextReader(strUrl)
            objXml.DtdProcessing = DtdProcessing.Ignore
            objXml.MoveToContent()
            Dim elmName As String = ""
            If objXml.NodeType = XmlNodeType.Element And objXml.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                While (objXml.Read())
                    If (objXml.NodeType = XmlNodeType.Element) Then
                        elmName = objXml.Name
                    ElseIf (objXml.NodeType = XmlNodeType.Text And objXml.HasValue) Then
                        If (elmName = "version") Then
                            v = convertVersionDratefen(objXml.Value)
                        ElseIf (elmName = "url") Then
                            url = objXml.Value
                        End If
                    End If
                End While
            End If
            objXml.Close()
            Dim assemblyVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
            If (assemblyVersion.CompareTo(v) < 0) Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    ' The browser is opened only for http or https addresses. Otherwise nothing
                    ' happens after confirmation.
                    If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Or url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                        Process.Start(url)
                    End If
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The help file sits next to the executable. The keyword is read from section
    ''' HELP-&lt;culture&gt; under the current page number; for example stato 12 with "it" reads
    ''' HELP-it, key "12". Any exception falls back to opening the file without a keyword.
    ''' </summary>
    Private Sub showHelp()
        Dim strHelp As String
        Dim app As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Try
            strHelp = clsINI.INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            ' senza parola chiave si apre la pagina (sotto Mono la ricerca per parola chiave non apre nulla)
            If strHelp = "" Then
                Help.ShowHelp(Me, app)
            Else
                Help.ShowHelp(Me, app, HelpNavigator.KeywordIndex, strHelp)
            End If
        Catch ex As Exception
            Help.ShowHelp(Me, app)
        End Try
    End Sub
#End Region

End Class
