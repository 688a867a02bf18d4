' Drives a step-by-step wizard form in which the integer stato picks the tab page shown, and each
' button or timer handler sets stato, enables or disables Back and Next, and then calls nuovaTab
' to swap the page. A device is found either by a manual search, where Timer2 keeps the port list
' fresh and Next tries the chosen settings, or by an automatic search, where Timer3 makes one
' probe per tick over ports, ra_values entries and addresses. Each probe calls checkConnected,
' which reads the device type from register 0, and then check_fw_rel, which reads the firmware
' release from register 16 into fw. The probes share the mCom port and the mRtu Modbus object.
' Combo box choices are saved to and loaded from .z4tc INI files as "text,index" pairs, and the
' menu handlers open context help keyed by stato and compare the assembly version with an update
' feed.
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports EasyZ4TC.classi_comunicazione
Imports EasyZ4TC.stdFunction

Partial Public Class Procedura_guidata
    Inherits Form

    ''' <summary>
    ''' Shifts right by dividing by 2^nr_bit with integer division. For example, Right_Shift(40, 3)
    ''' = 40 \ 8 = 5.
    ''' </summary>
    Private Function Right_Shift(valore As UInt32, nr_bit As Integer) As UInt32
        ' Fa lo spostamento a destra di nr_bit di valore
        Right_Shift = CUInt(valore \ (2 ^ nr_bit))    'operatore aritmetico di divisa intera
    End Function
    ''' <summary>
    ''' Shifts left by multiplying by 2^nr_bit. CUInt raises OverflowException when the product is
    ''' above UInt32.MaxValue, so Left_Shift(&amp;H80000000UI, 1) = 4294967296 throws instead of
    ''' wrapping to 0.
    ''' </summary>
    Private Function Left_Shift(valore As UInt32, nr_bit As Integer) As UInt32
        ' Fa lo spostamento a sinistra di nr_bit di valore
        Left_Shift = CUInt(valore * (2 ^ nr_bit))
    End Function

    ' In chiusura verifica se la porta modbus è ancora aperta e la chiude !

    Private Sub Procedura_guidata_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing through the Exit menu also passes through here, because Me.Close raises
        ' FormClosed.
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        ' Next button. It moves forward 0→1, 3→12 and 12→6, and from 11 it goes to 7 only when
        ' both probes pass. Other states only refresh their page through nuovaTab at the end.
        If stato = 0 Then
            'Stato introduzione -> stato non connesso
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            'Stato creazione nuovo file di configurazione -> configurazione di fabbrica
            stato = 12
            ' stato12 is called after stato is set, so the protocol group box matches cmbMBon on
            ' the page nuovaTab is about to show.
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 12 Then
            'Stato configurazione di fabbrica -> nuova configurazione
            stato = 6
            ' Sets which address controls are visible for the current Modbus on/off choice before
            ' the page is shown.
            stato6()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 11 Then
            'Stato connessione manuale -> stato connesso se la connessione è avvenuta
            setOffline(False)
            Try
                ' Baud items are taken to start with the number followed by a space, so "9600
                ' baud" gives "9600". With no space, or with no selection, an exception is raised
                ' and the Catch below keeps stato at 11.
                Dim str_baud As String = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
                str_baud = str_baud.Substring(0, str_baud.IndexOf(" "))
                ' Both probes use the same port, baud, parity index and address. check_fw_rel
                ' reopens the port itself, so the port state left by checkConnected does not
                ' matter.
                If checkConnected(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(str_baud), cmbModbusParity.SelectedIndex, CInt(numModbusAddr.Value)) Then
                    If check_fw_rel(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(str_baud), cmbModbusParity.SelectedIndex, CInt(numModbusAddr.Value)) Then
                        ' Stops the port-list refresh from btnRicercaMan so that it cannot rebuild
                        ' cmbModbusCom while the device is connected.
                        Timer2.Stop()
                        stato = 7
                        btnAvanti.Enabled = False
                        btnIndietro.Enabled = True
                        visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + str_baud + " Parity : " + cmbModbusParity.SelectedItem)
                        showStatoConnesso()
                    Else
                        ' The device type matched but the firmware release is too low. The page
                        ' stays on the manual connection (11) so the user can try again.
                        visualizzaMsg(My.Resources.FwError)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 11
                        btnAvanti.Enabled = True
                        btnIndietro.Enabled = True
                    End If
                Else
                    visualizzaMsg(My.Resources.NonConnessoaZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = 11
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                End If
            Catch
                ' Any exception in the parsing or the probes ends here. stato and the buttons are
                ' not changed, so the page stays on 11.
                visualizzaMsg(My.Resources.NonConnessoaZ)
                txtStato.Text = My.Resources.StNonConnesso
            End Try
        End If
        ' Runs for every branch, including states with no transition, so the page always matches
        ' stato.
        nuovaTab()
    End Sub

    Private Sub stato12()
        ' Index 0 means Modbus is off, and then the whole protocol group is disabled.
        If cmbMBon.SelectedIndex = 0 Then
            'modbus non attivo -> disabilita tutti i cotroolli di priorità
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If
    End Sub

    Private Sub stato6()
        ' With Modbus off (index 0), the ten switch-address labels and pictures are hidden and the
        ' plain baud/address labels are shown. Any other index does the reverse.
        If cmbMBon.SelectedIndex = 0 Then
            labelSwitchAddr1.Visible = False
            labelSwitchAddr2.Visible = False
            labelSwitchAddr3.Visible = False
            labelSwitchAddr4.Visible = False
            labelSwitchAddr5.Visible = False
            labelSwitchAddr6.Visible = False
            labelSwitchAddr7.Visible = False
            labelSwitchAddr8.Visible = False
            labelSwitchAddr9.Visible = False
            labelSwitchAddr10.Visible = False

            picSwitchAddr1.Visible = False
            picSwitchAddr2.Visible = False
            picSwitchAddr3.Visible = False
            picSwitchAddr4.Visible = False
            picSwitchAddr5.Visible = False
            picSwitchAddr6.Visible = False
            picSwitchAddr7.Visible = False
            picSwitchAddr8.Visible = False
            picSwitchAddr9.Visible = False
            picSwitchAddr10.Visible = False
            LabelBaud.Visible = True
            LabelAddr.Visible = True
        Else
            labelSwitchAddr1.Visible = True
            labelSwitchAddr2.Visible = True
            labelSwitchAddr3.Visible = True
            labelSwitchAddr4.Visible = True
            labelSwitchAddr5.Visible = True
            labelSwitchAddr6.Visible = True
            labelSwitchAddr7.Visible = True
            labelSwitchAddr8.Visible = True
            labelSwitchAddr9.Visible = True
            labelSwitchAddr10.Visible = True

            picSwitchAddr1.Visible = True
            picSwitchAddr2.Visible = True
            picSwitchAddr3.Visible = True
            picSwitchAddr4.Visible = True
            picSwitchAddr5.Visible = True
            picSwitchAddr6.Visible = True
            picSwitchAddr7.Visible = True
            picSwitchAddr8.Visible = True
            picSwitchAddr9.Visible = True
            picSwitchAddr10.Visible = True
            LabelBaud.Visible = False
            LabelAddr.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Appends the firmware value stored by check_fw_rel to the connected text. For example, fw =
    ''' 700 appends "700".
    ''' </summary>
    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        txtStato.Text = txtStato.Text + String.Format("{0}", fw)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    ''' <summary>
    ''' Assumes the control holds exactly one page: it is replaced by tabs(stato), so stato must be
    ''' a valid index into tabs. Blanking the tab text keeps the wizard from showing a tab caption.
    ''' </summary>
    Private Sub nuovaTab()
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
    End Sub

    ''' <summary>
    ''' Sorts the serial port names and reverses them so they are tried in descending order. It
    ''' fills cmbModbusCom with them and probes each with 2400 baud, parity index 0 and address 1.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Dim comArray As String()
        comArray = New String(-1) {}
        ' The empty array set just above is replaced by whatever Get_Serial returns.
        comArray = mCom.Get_Serial()
        ' Riordina Array
        Array.Sort(comArray)
        ' Ricerca decrescente
        Array.Reverse(comArray)
        ' With no ports the loop is skipped and only the status text is reset.
        If comArray.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(comArray)
            cmbModbusCom.SelectedIndex = 0
            For i As Integer = 0 To comArray.Length - 1
                ' 2400 baud, parity none, indirizzo 1
                If checkConnected(comArray(i), 2400, 0, 1) = True Then
                    txtStato.Text = My.Resources.StNonConnesso
                    Return False
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

    ''' <summary>
    ''' Starts the automatic search: it shows page 2, locks both navigation buttons and resets the
    ''' counters that Timer3_Tick advances one probe at a time.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        stato = 2
        nuovaTab()
        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0
        '
        'ricerca autom di collegamenti con EasyZ4TC connesso
        'ricerca sequenziale su tutte le porte seriali con le combinazioni di baud, parity e indirizzo modbus
        ' comprende tutte le verifiche sulla compatibilità fw rel e device
        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0
        ' Ports are sorted and then reversed, so Timer3 tries them in descending name order,
        ' starting from index ricautIndCom = 0.
        ricautComs = mCom.Get_Serial()
        '' Riordina Array
        Array.Sort(ricautComs)
        '' Ricerca decrescente
        Array.Reverse(ricautComs)
        'se le com esistono
        If ricautComs.Length > 0 Then
            ricautIndCom = 0
            ra_index = 0
            ' False makes the first Timer3 tick load the address range of entry ra_index.
            ra_newAddr = False
            'calcola il numero massimo di combinazioni
            Dim combinazioni As Integer = 0
            ' Each ra_values entry is read as "baudIndex,parityIndex,min-max". Removing two
            ' comma-separated fields leaves "min-max". For example, "3,0,1-10" gives 10 addresses.
            For i As Integer = 0 To ra_values.Length - 1
                Dim s As String = ra_values(i)
                Dim min As String
                Dim max As String
                s = s.Substring(s.IndexOf(",") + 1)
                s = s.Substring(s.IndexOf(",") + 1)
                min = s.Substring(0, s.IndexOf("-"))
                max = s.Substring(s.IndexOf("-") + 1)
                ' For example, entries "3,0,1-10" and "5,2,1-5" give 10 + 5 = 15 combinations per
                ' port.
                combinazioni = combinazioni + CInt(max) - CInt(min) + 1
            Next
            ' With 2 ports and 15 combinations, ra_total = 30. Timer3 uses it for the progress
            ' bar.
            ra_total = ricautComs.Length * combinazioni
            ' Starts at 1 so the last probe gives 30 * 100 / 30 = 100 on the bar.
            ra_tent = 1
            Timer3.Start()
        Else
            ' No serial ports exist, so the wizard goes back to the not-connected page without
            ' starting Timer3.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        'ricerca manuale si collegamenti
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Opens the port with 8 data bits, one stop bit and no handshake, then reads holding register
    ''' 0. It returns True only when the high byte of that register equals 6.
    ''' </summary>
    Private Function checkConnected(com As String, baud As Integer, p As Integer, addr As Integer) As Boolean
        Try
            ' Only one port is used at a time, so any port left open by an earlier probe is closed
            ' before reopening with new settings.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Dim parita As System.IO.Ports.Parity
            ' Parity index mapping: 0 is None, 2 is Even, and any other value, including 1, is
            ' Odd. This matches the order of cmbModbusParity.
            If p = 0 Then
                parita = Parity.None
            ElseIf p = 2 Then
                parita = Parity.Even
            Else
                parita = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, parita, 8, StopBits.One, 100, Handshake.None)    ' time out 100 ms

            ' Coifgura la porta ModBus
            mRtu.Modbus_setSerial(mCom)
            ' leggi tipo prodotto
            mRtu.nRetry = 1        ' Max 2 Tentativi
            mRtu.Timeout = 300          ' Timeout di 300ms per ogni tentativo
            mRtu.Address = addr        ' Indirizzo device
            'legge il function type
            Dim ris(-1) As Integer
            ' This is a short probe: at most 2 attempts of 300 ms each at one address. The
            ' automatic search can try many addresses, so each attempt is kept brief.
            ris = mRtu.Read_Holding_Registers(0, 1)
            If ris.Length = 1 Then
                ' The device type is the high byte of register 0.
                Dim ft As Integer = ris(0) \ 256
                ' On success the port stays open. Callers then run check_fw_rel, which closes it
                ' and reopens it with its own retry and timeout.
                If ft = 6 Then Return True
            End If
            ' A reply of the wrong length or a different device type closes the port and reports
            ' False.
            mCom.Serial_Close()
            Return False
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads holding register 16 with up to 3 retries of 800 ms each and stores the value in fw. It
    ''' returns True when the value is at least 664.
    ''' </summary>
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Dim parita As System.IO.Ports.Parity
            If p = 0 Then
                parita = Parity.None
            ElseIf p = 2 Then
                parita = Parity.Even
            Else
                parita = Parity.Odd
            End If

            ' Uses the same framing as checkConnected, so a device found by checkConnected can be
            ' read here with the same arguments.
            mCom.Serial_Open(com, baud, parita, 8, StopBits.One, 100, Handshake.None)    ' time out 100 ms
            'porta protocollo modbus sulla seriale
            mRtu.Modbus_setSerial(mCom)
            ' max 3 ripetizioni e timeout massimo 800 ms
            mRtu.nRetry = 3
            mRtu.Timeout = 800
            mRtu.Address = addr
            Dim ris(-1) As Integer
            ris = mRtu.Read_Holding_Registers(16, 1)
            ' If the read does not return exactly one value, execution falls past End If and the
            ' function yields False, the Boolean default.
            If ris.Length = 1 Then
                ' fw is set before the threshold test, so even a rejected device leaves its
                ' release in fw.
                fw = ris(0)
                ' min fw rel 0.6.4  => 0.6.4 = 6*100 + 4 = 604 + 60 per la nuova versione 3.0
                If ris(0) < 664 Then
                    mCom.Serial_Close()
                    Return False
                Else
                    mCom.Serial_Close()
                    Return True
                End If
            End If
        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    ' Back button
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        ' Back button. Each branch names the page it returns to, and nuovaTab at the end shows it.
        If stato = 0 Then
            ' introduzione -> introduzione
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            ' non connesso -> introduzione
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            ' creazione nuovo file di configurazione -> non connesso
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 12 Then
            ' creazione nuovo file di configurazione modifica config -> impost iniziali
            stato = 3
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 6 Then
            'nuova configurazione -> modifica config
            stato = 12
            ' stato12 is called again so the protocol group box matches cmbMBon when the page
            ' comes back.
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 7 Then
            'stato=7 configurazione connesso -> non connesso
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 8 Then
            'carica strumento da file -> non connesso se disconnesso
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 9 Then
            'carica strumento da file connesso -> carica da file connesso a meno che ci sia scritto un file su strumento
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 10 Then
            'carica strumento da file connesso invia file selezionato
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Every timer is stopped so no refresh or search tick can change the page after going
            ' back.
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
        ElseIf stato = 11 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Stops the port-list refresh started by btnRicercaMan.
            Timer2.Stop()
        ElseIf stato = 17 Then
            stato = 9 'remot test calibr connesso - > carica da file connesso
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If
        nuovaTab()
    End Sub

    'se si clicca su NON CONNESSO A NESSUNO 
    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        ' Goes to the configuration page with no device. setOffline(True) disables the buttons
        ' that need a connected device.
        stato = 7
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub

    ''' <summary>
    ''' Sets the shared offline flag and switches the device-dependent buttons. btnSendStrum stays
    ''' enabled in both modes.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        'usabile se offline
        If b Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub

    ' stato 2  ricerca aut connessioni
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        ' The timer is stopped first so a slow probe cannot overlap the next tick. It restarts
        ' only when the search goes on.
        Timer3.Stop()
        ' For example, the 15th tick of ra_total = 30 shows 15 * 100 / 30 = 50.
        pBarRicercaAut.Value = CInt(ra_tent * 100 / ra_total)
        ra_tent = ra_tent + 1
        ' Reads the current entry "baudIndex,parityIndex,min-max". The baud index picks a
        ' cmbModbusBaud item, and only its number before the first space is used.
        Dim s As String = ra_values(ra_index)
        Dim index_baud As Integer = Integer.Parse(s.Substring(0, s.IndexOf(",")))
        s = s.Substring(s.IndexOf(",") + 1)
        Dim baud As String = CStr(cmbModbusBaud.Items(index_baud))
        baud = baud.Substring(0, baud.IndexOf(" "))
        Dim index_parity As String = s.Substring(0, s.IndexOf(","))
        s = s.Substring(s.IndexOf(",") + 1)
        Dim min As String = s.Substring(0, s.IndexOf("-"))
        Dim max As String = s.Substring(s.IndexOf("-") + 1)
        ' The address range is loaded only on the first tick of each entry. Later ticks keep
        ' ra_addr as incremented below.
        If ra_newAddr = False Then
            ra_addr = CInt(min)
            ra_addr_max = CInt(max)
            ra_newAddr = True 'assegnato il nuovo addr
        End If
        ' Order of the search: addresses vary fastest, then entries in ra_values, then ports.
        If checkConnected(ricautComs(ricautIndCom), CInt(baud), CInt(index_parity), ra_addr) Then
            If check_fw_rel(ricautComs(ricautIndCom), CInt(baud), CInt(index_parity), ra_addr) Then
                Timer2.Stop()
                ' Copies the settings that were found into the manual-connection controls, so they
                ' show the port, baud, parity and address in use.
                cmbModbusCom.Items.Clear()
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom
                cmbModbusBaud.SelectedIndex = index_baud
                cmbModbusParity.SelectedIndex = CInt(index_parity)
                numModbusAddr.Value = ra_addr
                stato = 7
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                nuovaTab()
                visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + baud + " Parity : " + cmbModbusParity.SelectedItem)
                showStatoConnesso()
            Else
                ' A device of the right type with old firmware ends the whole search instead of
                ' going on to other combinations.
                visualizzaMsg(My.Resources.FwError)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Else
            ' Moves to the next address. Past the top of the range it moves to the next entry, and
            ' after the last entry it wraps to entry 0 on the next port.
            ra_addr = ra_addr + 1
            If ra_addr > ra_addr_max Then
                ' activate new index
                ra_index = ra_index + 1
                If ra_index = ra_values.Length Then
                    ricautIndCom = ricautIndCom + 1
                    ' Every port has been tried, so the search ends without restarting Timer3.
                    If ricautIndCom = ricautComs.Length Then
                        visualizzaMsg(My.Resources.NonTrovatoZ)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 1
                        nuovaTab()
                        btnIndietro.Enabled = True
                        btnAvanti.Enabled = False
                        Exit Sub 'fine ricerca
                    End If
                    ra_index = 0
                End If
                ' False makes the next tick load the min/max range of the new entry.
                ra_newAddr = False
            End If
            Timer3.Start()
        End If
    End Sub

    ' stato 3
    ' Crea nuovo file di configurazione
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        stato = 3
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' Loads the default configuration before the page is shown, so the new-configuration page
        ' starts from the stored defaults.
        loadCfgDefFromFile()
        nuovaTab()
    End Sub

    ' Salva il file config in un file .z4tc
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim OFDSaveCfgFile As New SaveFileDialog()
            OFDSaveCfgFile.Title = My.Resources.SelSaveFile
            OFDSaveCfgFile.InitialDirectory = wkdir
            OFDSaveCfgFile.Filter = "(*.z4tc) | *.z4tc"
            If OFDSaveCfgFile.ShowDialog = DialogResult.OK Then
                Dim filename As String = OFDSaveCfgFile.FileName
                ' Deletes any existing file and creates an empty one, so the INI writes start from
                ' an empty file and no old keys remain.
                If System.IO.File.Exists(filename) Then
                    System.IO.File.Delete(filename)
                End If
                Dim file_cfg As FileStream = System.IO.File.Create(filename)
                file_cfg.Close()
                ' Each combo box is stored by encodeCmb as "text,index". decodeCmb uses only the
                ' index when loading.
                clsINI.INI_SCRIVI(filename, sezMain, KeyInputType1, encodeCmb(ComboBoxIN1Type))
                clsINI.INI_SCRIVI(filename, sezMain, KeyInputType2, encodeCmb(ComboBoxIN2Type))
                clsINI.INI_SCRIVI(filename, sezMain, KeyInputType3, encodeCmb(ComboBoxIN3Type))
                clsINI.INI_SCRIVI(filename, sezMain, KeyInputType4, encodeCmb(ComboBoxIN4Type))
                clsINI.INI_SCRIVI(filename, sezMain, KeyFilt1, encodeCmb(ComboBoxFiltro1))
                clsINI.INI_SCRIVI(filename, sezMain, KeyFilt2, encodeCmb(ComboBoxFiltro2))
                clsINI.INI_SCRIVI(filename, sezMain, KeyFilt3, encodeCmb(ComboBoxFiltro3))
                clsINI.INI_SCRIVI(filename, sezMain, KeyFilt4, encodeCmb(ComboBoxFiltro4))
                clsINI.INI_SCRIVI(filename, sezMain, keyModConfiguration, encodeCmb(cmbMBon))
                'Advanced settings Modbus settings
                clsINI.INI_SCRIVI(filename, sezMain, keyModAddr, CStr(NumericUpDownModbusNewAddr.Value))
                clsINI.INI_SCRIVI(filename, sezMain, keyModBaud, encodeCmb(ComboBoxNewBaud))
                clsINI.INI_SCRIVI(filename, sezMain, keyModParity, encodeCmb(ComboBoxNewParity))
                clsINI.INI_SCRIVI(filename, sezMain, keyModResponse, encodeCmb(ComboBoxDelay))
                ' Speed conv
                clsINI.INI_SCRIVI(filename, sezMain, KeySpeedConv, encodeCmb(ComboBoxSpeed))
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds "item text,selected index". For example, item "9600" at index 3 gives "9600,3". With
    ''' no selection, SelectedIndex is -1, and indexing Items raises an exception that the save
    ''' handler reports.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String = ""
        s = CStr(c.Items(c.SelectedIndex))
        s += "," + String.Format("{0}", c.SelectedIndex)
        Return s
    End Function

    ''' <summary>
    ''' Takes everything after the first comma as the index. For example, "9600,3" selects index 3.
    ''' An empty string has no comma, so CInt("") raises an exception.
    ''' </summary>
    Private Sub decodeCmb(ByRef c As ComboBox, s As String)
        c.SelectedIndex = CInt(s.Substring(s.IndexOf(",") + 1))
    End Sub

    Private Sub btnLoadFile_Click(sender As Object, e As EventArgs) Handles btnLoadFile.Click
        Try
            Dim OFDLoadCfgFile As New OpenFileDialog
            OFDLoadCfgFile.CheckFileExists = True
            OFDLoadCfgFile.Multiselect = False
            OFDLoadCfgFile.Title = My.Resources.SelLoadFile
            OFDLoadCfgFile.InitialDirectory = wkdir
            OFDLoadCfgFile.Filter = "(*.z4tc) | *.z4tc"

            If OFDLoadCfgFile.ShowDialog = DialogResult.OK Then
                Dim file As String = OFDLoadCfgFile.FileName
                ' A missing key reads as "" and makes decodeCmb throw. The Catch then reports the
                ' error, and controls set before that point keep their new values.
                decodeCmb(cmbMBon, clsINI.INI_LEGGI(file, sezMain, keyModConfiguration, ""))
                NumericUpDownModbusNewAddr.Value = CDec(clsINI.INI_LEGGI(file, sezMain, keyModAddr, ""))
                decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(file, sezMain, keyModBaud, ""))
                decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(file, sezMain, keyModParity, ""))
                decodeCmb(ComboBoxDelay, clsINI.INI_LEGGI(file, sezMain, keyModResponse, ""))
                decodeCmb(ComboBoxIN1Type, clsINI.INI_LEGGI(file, sezMain, KeyInputType1, ""))
                decodeCmb(ComboBoxIN2Type, clsINI.INI_LEGGI(file, sezMain, KeyInputType2, ""))
                decodeCmb(ComboBoxIN3Type, clsINI.INI_LEGGI(file, sezMain, KeyInputType3, ""))
                decodeCmb(ComboBoxIN4Type, clsINI.INI_LEGGI(file, sezMain, KeyInputType4, ""))
                decodeCmb(ComboBoxFiltro1, clsINI.INI_LEGGI(file, sezMain, KeyFilt1, ""))
                decodeCmb(ComboBoxFiltro2, clsINI.INI_LEGGI(file, sezMain, KeyFilt2, ""))
                decodeCmb(ComboBoxFiltro3, clsINI.INI_LEGGI(file, sezMain, KeyFilt3, ""))
                decodeCmb(ComboBoxFiltro4, clsINI.INI_LEGGI(file, sezMain, KeyFilt4, ""))
                decodeCmb(ComboBoxSpeed, clsINI.INI_LEGGI(file, sezMain, KeySpeedConv, ""))
                ' After a successful load the wizard goes to page 9 with Next disabled.
                stato = 9
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

#Region "GESTORE TASTI NAVIGAZIONE"
    ''' <summary>
    ''' Rebuilds the port list in descending order and keeps the same selected index, not the same
    ''' port name.
    ''' </summary>
    Private Sub Timer2_action()
        Try

            Dim ii As Int32 = cmbModbusCom.SelectedIndex

            Dim ss As String() = mCom.Get_Serial
            ' Culture sort then reverse gives descending order.
            System.Array.Sort(Of String)(ss)
            System.Array.Reverse(ss)
            cmbModbusCom.Items.Clear()

            Dim i As Int32
            For i = 0 To ss.Length - 1
                cmbModbusCom.Items.Add(ss(i))
            Next


            ' If the list has shrunk below the old index, setting it throws, and the empty Catch
            ' leaves the combo box cleared with no selection.
            If ss.Length > 0 Then cmbModbusCom.SelectedIndex = ii

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the manual connection page in offline mode. Timer2 then keeps the port list up to date
    ''' until a connection succeeds or the user leaves the page.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click

        'carichiamo la pagina della ricerca 
        stato = 11
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        setOffline(True)

        Timer2_action()
        ' The first port is selected explicitly, because Timer2_action reuses the old index, which
        ' can be -1 on the first fill.
        If (cmbModbusCom.Items.Count > 0) Then cmbModbusCom.SelectedIndex = 0
        Timer2.Start()
    End Sub

    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        ' Stopping Timer3 between ticks ends the search. Both buttons are disabled, so the user
        ' goes on from the page's own controls.
        Timer3.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
    End Sub

    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        ' All three timers are stopped so no pending search or refresh tick changes the page after
        ' going home.
        Timer4.Stop()
        Timer3.Stop()
        Timer2.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click, HelpToolStripMenuItem1.Click
        showHelp()
    End Sub
#End Region

#Region "GESTIONE MENU"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click
        checkVersione()
    End Sub

    ''' <summary>
    ''' Characters 1, 2 and 3 become major, minor and build, character 0 is skipped, and revision is
    ''' 0. For example, "v123" gives 1.2.3.0.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' Each single character is converted to an Integer for the Version constructor, so a
        ' non-digit raises an exception that checkVersione reports.
        Return New Version(s.Substring(1, 1), s.Substring(2, 1), s.Substring(3, 1), 0)
    End Function

    ''' <summary>
    ''' Reads the update feed named by the UPDATE setting: its root element must be named as the
    ''' UPDATE-NAME setting, with "version" and "url" elements inside.
    ''' </summary>
    Private Sub checkVersione()
        ' Stays Nothing when the root element name does not match or no version element is read.
        Dim v As Version = Nothing
        Dim url As String = ""
        Try
            Dim strUrl As String
            strUrl = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Dim objXml As New Xml.XmlTextReader(strUrl)
            objXml.DtdProcessing = Xml.DtdProcessing.Ignore

            objXml.MoveToContent()
            Dim elmName As String = ""
            ' Only a root element with the configured name is scanned. Inside it, the last element
            ' name seen decides whether a text node is the version or the url.
            If objXml.NodeType = Xml.XmlNodeType.Element And objXml.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                While (objXml.Read())
                    If (objXml.NodeType = Xml.XmlNodeType.Element) Then
                        elmName = objXml.Name
                    ElseIf (objXml.NodeType = Xml.XmlNodeType.Text And objXml.HasValue) Then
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
            ' Version.CompareTo(Nothing) is positive, so a feed without a version leads to the
            ' up-to-date message.
            If (assemblyVersion.CompareTo(v) < 0) Then
                'c'é una nuova versione
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    ' Only an http or https url is passed to Process.Start. Any other value is
                    ' ignored after the user confirms.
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

    Private Sub showHelp()
        'Start the corresponding help page.
        Dim strHelp As String
        ' The help file path is taken relative to the executable's folder.
        Dim app As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)

        Try
            ' The keyword is read from the help section for the current culture, with stato as the
            ' key. For example, stato = 7 reads key "7". Any failure falls back to opening the
            ' help file without a keyword.
            strHelp = clsINI.INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, app, HelpNavigator.KeywordIndex, strHelp)
        Catch ex As Exception
            Help.ShowHelp(Me, app)
        End Try

    End Sub
#End Region

End Class
