' Handles the wizard's automatic device search, its link test page and the editing of digital and
' analog signal entries on the Procedura_guidata form. The search probes one serial port per
' Timer7 tick. It moves to the firmware update page when the device answers in normal or
' bootloader mode, and shows a not-found state after the last port. The test page polls Modbus
' holding registers on Timer8 and maps per-signal failure bits onto the rows that initStat lays
' out, so both must use the same order. Module catalogs load from text files beside iniFile, and
' name/device pairs are packed into and out of 16-bit register words. Every page change sets stato
' before calling nuovaTab.
Imports System.IO
Imports EasyZLINK1.Controlli.C_ControlliEasyZLINK1

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'TIMER DI CONNESSIONE AUTOMATICA
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick


        ' The timer is stopped first so that a slow port probe cannot overlap the next tick. It is
        ' started again only when another port remains to try, which makes this handler a
        ' one-port-per-tick loop.
        Timer7.Stop()
        ' Progress is attempts over the total set up in startRicercaTest. For example, 4 ports
        ' times 15 addresses gives ra_total 60, so the 6th attempt shows 10.
        pBarRicercaAut.Value = ra_tent * 100 / ra_total
        ra_tent = ra_tent + 1

        ' The current port is ricautComs(ricautIndCom); the index advances only on failure, so on
        ' success it still points at the port that answered.
        If (Not checkConnected_C51(ricautComs(ricautIndCom))) Then
            'La verifica della presenza dell'EasyZLINK non è andata bene,
            'probabilmente la com era inesistente
            'o probabilmente EasyZLINK non era acceso
            'Verifichiamo se è in bootloader mode solo per assicurarsi che non è in bootloader mode
            If checkC51_in_bootloadermode(ricautComs(ricautIndCom)) = True Then
                'EasyZLINK è in bootloader mode
                cmbModbusCom.Items.Clear()
                ' The combo gets the same sorted port array as the search, so the search index is
                ' also the right combo index.
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom
                ' Records that the device was found in bootloader mode rather than in operating
                ' mode; the operating-mode branch below sets it to False.
                updateBLon = True

                stato = Statos.UpdateFirmware 'cosi carica correttamente la pagina dell'aggiornamento
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                btnSelectFWUpdate.Enabled = True
                btnSendUpdateFw.Enabled = False
                txtFwCode.Visible = False
                lblFwCode.Visible = False
                ' In bootloader mode no firmware version was read, so the version box shows the
                ' bootloader resource text instead of fw.
                txtFWVersion.Text = String.Format("{0}", My.Resources.bootloader)
                txtFwCode.Text = ""
                barUpdate.Visible = False
                stopUpdate.Visible = False


                nuovaTab()
                visualizzaMsg(My.Resources.ConnessoaZ)
                showStatoConnesso()
            Else
                'EasyZLINK non è in bootloader mode, non è neanche in modalità normale 
                'quindi controlliamo la prossima COM
                ricautIndCom = ricautIndCom + 1
                ' All ports have been probed without an answer. The timer stays stopped, so the
                ' search ends here and only going back is allowed.
                If (ricautIndCom = ricautComs.Length) Then
                    'se siamo arrivati alla fine di tutte le COM presenti
                    'in questo computer, EasyZLINK1 non c'è 
                    visualizzaMsg(My.Resources.NonTrovatoZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = Statos.ConnettoreDisconnesso
                    nuovaTab()
                    btnIndietro.Enabled = True
                    btnAvanti.Enabled = False
                Else
                    'non siamo ancora arrivati a tutte le COM, proviamo la prossima
                    ra_index = 0
                    ' Restarting the timer schedules the probe of the next port.
                    Timer7.Start()
                End If
            End If
        Else
            'infine EasyZLINK1 connesso e funzionante in modalita operativa
            Timer2.Stop()
            ' Same page setup as the bootloader branch, but the shown version is fw and updateBLon
            ' is cleared.
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(ricautComs)
            cmbModbusCom.SelectedIndex = ricautIndCom
            updateBLon = False
            stato = Statos.UpdateFirmware
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            btnSelectFWUpdate.Enabled = True
            btnSendUpdateFw.Enabled = False
            txtFwCode.Visible = False
            lblFwCode.Visible = False
            txtFWVersion.Text = String.Format("{0}", fw)
            txtFwCode.Text = ""
            barUpdate.Visible = False
            stopUpdate.Visible = False
            nuovaTab()


            visualizzaMsg(My.Resources.ConnessoaZ)
            showStatoConnesso()

        End If


    End Sub

    Private Sub caricaModuliDigitaliSrg()
        ' Reads digsrg.txt from the folder of iniFile. The first line is skipped as a header, and
        ' each later line is split on commas into five fields: srgNome, dstNome, srgMBtype,
        ' srgMBreg and srgMBbit.
        Dim fileName As String = Path.Combine(Path.GetDirectoryName(iniFile), "digsrg.txt")

        ' The list is cleared before reading. A missing file or a line with fewer than five fields
        ' ends the load silently, and only the entries read before the failure remain.
        moduliDigitaliSrg.Clear()

        Dim lines() As String
        Dim tokens() As String

        Try
            lines = File.ReadAllLines(fileName)
            Dim i As Integer

            For i = 1 To lines.Length - 1
                tokens = lines(i).Split(",")
                Dim m As New clsDigitale(Nothing, Nothing, Nothing)
                With m
                    .srgNome = tokens(0)
                    .dstNome = tokens(1)
                    .srgMBtype = tokens(2)
                    .srgMBreg = tokens(3)
                    .srgMBbit = tokens(4)

                    moduliDigitaliSrg.Add(m)
                End With

            Next
        Catch ex As Exception

        End Try


    End Sub

    Private Sub caricaModuliDigitaliDst()
        ' Same format and same failure behaviour as the digital source catalog, but read from
        ' digdst.txt into moduliDigitaliDst.
        Dim fileName As String = Path.Combine(Path.GetDirectoryName(iniFile), "digdst.txt")

        moduliDigitaliDst.Clear()

        Dim lines() As String
        Dim tokens() As String

        Try
            lines = File.ReadAllLines(fileName)
            Dim i As Integer

            For i = 1 To lines.Length - 1
                tokens = lines(i).Split(",")
                Dim m As New clsDigitale(Nothing, Nothing, Nothing)
                With m
                    .srgNome = tokens(0)
                    .dstNome = tokens(1)
                    .srgMBtype = tokens(2)
                    .srgMBreg = tokens(3)
                    .srgMBbit = tokens(4)

                    moduliDigitaliDst.Add(m)
                End With

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub caricaModuliAnalogicaSrg()
        ' Analog catalog lines carry four fields, with no bit field. The header line is skipped
        ' and errors are swallowed, so the list may end up empty or partly filled.
        Dim fileName As String = Path.Combine(Path.GetDirectoryName(iniFile), "anasrg.txt")

        moduliAnalogicaSrg.Clear()

        Dim lines() As String
        Dim tokens() As String

        Try
            lines = File.ReadAllLines(fileName)
            Dim i As Integer

            For i = 1 To lines.Length - 1
                tokens = lines(i).Split(",")
                Dim m As New clsAnalogica(Nothing, Nothing, Nothing)
                With m
                    .srgNome = tokens(0)
                    .dstNome = tokens(1)
                    .srgMBtype = tokens(2)
                    .srgMBreg = tokens(3)

                    moduliAnalogicaSrg.Add(m)
                End With

            Next
        Catch ex As Exception

        End Try
    End Sub


    Private Sub caricaModuliAnalogicaDst()
        ' Same four-field format as anasrg.txt, read from anadst.txt into moduliAnalogicaDst.
        Dim fileName As String = Path.Combine(Path.GetDirectoryName(iniFile), "anadst.txt")

        moduliAnalogicaDst.Clear()

        Dim lines() As String
        Dim tokens() As String

        Try
            lines = File.ReadAllLines(fileName)
            Dim i As Integer

            For i = 1 To lines.Length - 1
                tokens = lines(i).Split(",")
                Dim m As New clsAnalogica(Nothing, Nothing, Nothing)
                With m
                    .srgNome = tokens(0)
                    .dstNome = tokens(1)
                    .srgMBtype = tokens(2)
                    .srgMBreg = tokens(3)

                    moduliAnalogicaDst.Add(m)
                End With

            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbFunzionamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFunzionamento.SelectedIndexChanged
        ' Nothing happens while cmbFunzEnabled is False, so the combo can be filled in code
        ' without rebuilding ComboBoxTipoMSSL.
        If (cmbFunzEnabled) Then
            ' Clearing ComboBoxTipoMSSL loses its selection. The index is saved here and restored
            ' afterwards, which works because both the bridge and the remote lists have two items
            ' in the same master/slave order.
            Dim cur As Integer = ComboBoxTipoMSSL.SelectedIndex
            ' Index 0 picks bridge mode; any other index picks remote mode.
            If (cmbFunzionamento.SelectedIndex = 0) Then
                cmbFunzInitBridge()
            Else
                cmbFunzInitRemote()
            End If
            ComboBoxTipoMSSL.SelectedIndex = cur


        End If

    End Sub
    Private Sub cmbFunzInitBridge()
        ComboBoxTipoMSSL.Items.Clear()
        ComboBoxTipoMSSL.Items.Add(My.Resources.bridgeMaster)
        ComboBoxTipoMSSL.Items.Add(My.Resources.bridgeSlave)

        lblModoFunzionamento.Text = My.Resources.funzBridge
        PictureBoxSpiegazione.Image = My.Resources.bridge1

    End Sub
    Private Sub cmbFunzInitRemote()
        ComboBoxTipoMSSL.Items.Clear()
        ComboBoxTipoMSSL.Items.Add(My.Resources.remoteMaster)
        ComboBoxTipoMSSL.Items.Add(My.Resources.remoteSlave)

        lblModoFunzionamento.Text = My.Resources.funzRemote
        PictureBoxSpiegazione.Image = My.Resources.remote1
    End Sub

    Private Sub btnStartConfigurazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartConfigurazione.Click


        ' Page 17 is the configuration page. ComboBoxModel is set only after nuovaTab has switched
        ' the page.
        stato = 17
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
        ComboBoxModel.SelectedIndex = 1
    End Sub

    Private Sub btnStartTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTest.Click
        ' initStat must fill the statistics list before Timer8 starts, because each poll addresses
        ' list rows by position.
        stato = 16
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
        initStat()
        Timer8.Start()

    End Sub

    ''' <summary>
    ''' Packs the source block into v(0..8) and the destination block into v(9..17), so v must have
    ''' at least 18 elements. setNomeDigitale and setNomeAnalogica undo this layout.
    ''' </summary>
    Private Sub buildNome(ByVal srgDisp As Integer, ByRef srgNome As String, ByVal dstDisp As Integer, ByRef dstNome As String, ByRef v() As Integer)
        insertItemNome(srgDisp, srgNome, v, 0)
        insertItemNome(dstDisp, dstNome, v, 9)
    End Sub
    Private Sub insertItemNome(ByVal disp As Integer, ByRef nome As String, ByRef v() As Integer, ByVal offset As Integer)

        ' A device number above 255 would not fit in the high byte, so it is stored as 0.
        If (disp > 255) Then
            disp = 0
        End If

        ' The first word holds the device in its high byte and the first character in its low
        ' byte. Later characters go two per word, high byte first.
        v(offset) = disp * 256

        Dim nbit As Integer
        Dim i As Integer

        i = 0
        For nbit = 1 To 16
            If (nbit <= nome.Length) Then
                If (i = 0) Then
                    v(offset) += Asc(nome(nbit - 1))
                Else
                    ' From the second character on, i odd starts a new word in its high byte and i
                    ' even adds to the low byte of that word. With device 3 and name "AB", v(0) is
                    ' 3*256+65=833 and v(1) is 66*256=16896.
                    If ((i - 1) Mod 2 = 0) Then
                        v(offset + 1 + (nbit - 1) \ 2) = Asc(nome(nbit - 1)) * 256
                    Else
                        v(offset + (nbit - 1) \ 2) += Asc(nome(nbit - 1))
                    End If
                End If
            Else
                'riempio con zeri
                If (i = 0) Then

                    ' When the name is shorter than 16 characters, one zero byte is written after
                    ' it as a terminator and packing stops. With "A", v(1) becomes 0. A
                    ' 16-character name fills v(offset..offset+8) and has no terminator; longer
                    ' names are cut at 16.
                    v(offset) += 0
                Else
                    If ((i - 1) Mod 2 = 0) Then
                        v(offset + 1 + (nbit - 1) \ 2) = 0
                    Else
                        v(offset + (nbit - 1) \ 2) += 0
                    End If
                End If

                Exit For

            End If
            i = i + 1
        Next


    End Sub

    Private Sub setNomeDigitale(ByRef v() As Integer, ByRef c As clsDigitale)
        c.srgDispositivo = getDisp(v, 0)
        c.srgNome = getNome(v, 0)
        c.dstDispositivo = getDisp(v, 9)
        c.dstNome = getNome(v, 9)
    End Sub
    Private Sub setNomeAnalogica(ByRef v() As Integer, ByRef c As clsAnalogica)
        c.srgDispositivo = getDisp(v, 0)
        c.srgNome = getNome(v, 0)
        c.dstDispositivo = getDisp(v, 9)
        c.dstNome = getNome(v, 9)
    End Sub
    Private Function getDisp(ByRef v() As Integer, ByVal offset As Integer) As Integer
        ' The device number is the high byte of the block's first word, for example 833\256 = 3.
        getDisp = v(offset) \ 256
    End Function
    ''' <summary>
    ''' Reverses insertItemNome by reading the low byte of the first word and then high/low bytes of
    ''' each following word. It stops at the first zero byte or after 16 characters, so "AB" comes
    ''' back from 833 and 16896.
    ''' </summary>
    Private Function getNome(ByRef v() As Integer, ByVal offset As Integer) As String
        Dim nbit, i As Integer
        Dim c As Integer
        Dim Nome As String = ""

        i = 0
        For nbit = 1 To 16
            If i = 0 Then
                c = v(offset) Mod 256
                If c <> 0 Then
                    Nome = Nome & Chr(c)
                Else
                    Return Nome
                End If
            Else
                If ((i - 1) Mod 2 = 0) Then
                    ' For a high byte the word index is offset+1+(nbit-1)\2; for a low byte it is
                    ' offset+(nbit-1)\2. These are the same positions insertItemNome writes.
                    c = v(offset + 1 + (nbit - 1) \ 2) \ 256
                Else
                    c = v(offset + (nbit - 1) \ 2) Mod 256
                End If
                If c <> 0 Then
                    Nome = Nome & Chr(c)
                Else
                    Return Nome
                End If

            End If

            i = i + 1
        Next

        Return Nome

    End Function

    Private Sub startRicercaTest()


        ' Sets up the state used by the automatic search. Ports are sorted as strings and then
        ' reversed, so the order is descending text, not numeric; COM10 comes after COM2.
        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0
        ricautComs = mCom.Get_Serial()
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)

        If ricautComs.Length > 0 Then
            ricautIndCom = 0
            ra_index = 0
            ra_newAddr = 0

            'carico i valori di ricerca
            Dim i As Integer
            Dim nAddr As Integer = 0
            Dim k As Integer

            Dim istr As String
            Dim primoscan, ultimoscan As String

            ' Each ra_values entry is skipped up to its second comma. The rest, written
            ' first-last, adds last-first+1 addresses. For example "..,..,1-10" and "..,..,20-24"
            ' give 15 addresses.
            For i = 0 To ra_values.Length - 1
                istr = ra_values(i)
                k = istr.IndexOf(",")
                istr = istr.Substring(k + 1)
                k = istr.IndexOf(",")
                istr = istr.Substring(k + 1)
                k = istr.IndexOf("-")
                primoscan = istr.Substring(0, k)
                ultimoscan = istr.Substring(k + 1)
                nAddr = nAddr + CInt(ultimoscan) - CInt(primoscan) + 1

            Next

            ' Total attempts are ports times addresses, which is the divisor for the search
            ' progress bar. If no serial ports are found, no timer starts and the search does not
            ' begin.
            ra_total = ricautComs.Length * nAddr
            ra_tent = 1
            Timer4.Start()
        Else
        End If

    End Sub
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        ' The poll runs with the timer stopped, since three retries at a 1000 ms timeout can
        ' outlast the interval. The timer restarts whatever the result, so polling continues until
        ' it is stopped elsewhere.
        Timer8.Stop()
        receiveModbusTest()
        Timer8.Start()
    End Sub
    Private Function receiveModbusTest() As Boolean
        Dim addr As Integer = 1

        Try
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Dim baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)

            ' Any open port is closed first. The port is then reopened at a fixed 9600 baud, no
            ' parity, 8 data bits and two stop bits on the port chosen in cmbModbusCom, talking to
            ' Modbus address 1.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), _
                        9600, _
                        IO.Ports.Parity.None, _
                        8, _
                        IO.Ports.StopBits.Two, _
                         500, _
                        IO.Ports.Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim data() As Integer = {}

            pBarReading.Value = 5
            ReDim data(6)
            ' The registers from 200 hold the read-failure counter, the write-failure counter
            ' and the status words (at least eight, more when the analog slots need them). Each
            ' status word has 2 bits per signal, 8 signals a word.
            data = mRtu.Read_Holding_Registers(200, Math.Max(10, 3 + (19 + numAnalogiche) \ 8))

            ' An empty reply is treated as a failed read and reported through rcvModbusError.
            If (data.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If


            pBarReading.Value = 50

            txtTestCntFailRead.Text = String.Format("{0}", data(0))
            txtTestCntFailWrite.Text = String.Format("{0}", data(1))

            Dim i, a, b, c, j As Integer
            j = 0
            ' Digital signal i uses status word 2+i\8. Positions 0-3 sit in the high byte and 4-7
            ' in the low byte, each with two bits at b*2: bit 0 means read failure and bit 1 means
            ' write failure. For example i=10 reads data(3)\256 with mask 3<<4.
            For i = 0 To numDigitali - 1
                a = i \ 8
                b = i Mod 8

                c = data(2 + a)
                If (b < 4) Then
                    c = c \ 256
                Else
                    c = c Mod 256
                    b = b - 4
                End If

                Dim d As Integer
                d = c And (3 << (b * 2))
                d = d >> (b * 2)
                If (d And 1) Then
                    ' j counts list rows across both loops, so digital rows come first and analog
                    ' rows follow, matching the order initStat adds them.
                    UcZLINKstatList1.setFailRead(j, True)
                Else
                    UcZLINKstatList1.setFailRead(j, False)
                End If
                If (d And 2) Then
                    UcZLINKstatList1.setFailWrite(j, True)
                Else
                    UcZLINKstatList1.setFailWrite(j, False)
                End If

                j = j + 1

            Next
            pBarReading.Value = 80


            For i = 0 To numAnalogiche - 1
                ' Analog signals start at bit-pair position 20, after the 20 digital slots. For
                ' example analog i=5 is position 25, which means word data(5), high byte, bits
                ' 2-3.
                a = (20 + i) \ 8
                b = (20 + i) Mod 8
                c = data(2 + a)
                If (b < 4) Then
                    c = c \ 256
                Else
                    c = c Mod 256
                    b = b - 4
                End If

                Dim d As Integer

                d = c And (3 << (b * 2))
                d = d >> (b * 2)
                If (d And 1) Then
                    UcZLINKstatList1.setFailRead(j, True)
                Else
                    UcZLINKstatList1.setFailRead(j, False)
                End If
                If (d And 2) Then
                    UcZLINKstatList1.setFailWrite(j, True)
                Else
                    UcZLINKstatList1.setFailWrite(j, False)
                End If

                j = j + 1

            Next

            mCom.Serial_Close()
            pBarReading.Value = 100
            Return True
        Catch Mex As Exception
            rcvModbusError(Mex)
            Return False
        End Try

    End Function
    Private Sub initStat()
        ' Rows are added digital first and then analog, with the bool marking digital ones.
        ' receiveModbusTest relies on this order when it sets failure flags by row number.
        UcZLINKstatList1.clear()

        'popolo la lista come nella configurazione
        'ricordarsi che DEVE essere uguale in ambedue easyzlink!!!!
        Dim i As Integer
        For i = 0 To numDigitali - 1
            Dim d As clsDigitale = digitali(i)
            UcZLINKstatList1.AddNext(d.srgNome, d.dstNome, True)
        Next
        For i = 0 To numAnalogiche - 1
            Dim a As clsAnalogica = analogiche(i)
            UcZLINKstatList1.AddNext(a.srgNome, a.dstNome, False)
        Next


    End Sub

    Private Function sendModbusClearCntFailRead() As Boolean
        Dim addr As Integer = 1
        Try
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Dim baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)

            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), _
                        9600, _
                        IO.Ports.Parity.None, _
                        8, _
                        IO.Ports.StopBits.Two, _
                         500, _
                        IO.Ports.Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim data() As Integer = {}


            ReDim data(6)
            Dim cmd As Byte()
            ' Writes the value 7 to holding register 100 at address 1, on the same fixed 9600 8N2
            ' link as the test poll. An empty reply is reported as a failure.
            cmd = mRtu.Write_Single_Register(100, 7)
            If (cmd.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If


            mCom.Serial_Close()
            Return True
        Catch Mex As Exception
            rcvModbusError(Mex)
            Return False
        End Try

    End Function

    Private Function sendModbusClearCntFailWrite() As Boolean
        Dim addr As Integer = 1
        Try
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Dim baud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)

            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), _
                        9600, _
                        IO.Ports.Parity.None, _
                        8, _
                        IO.Ports.StopBits.Two, _
                         500, _
                        IO.Ports.Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim data() As Integer = {}


            ReDim data(6)
            Dim cmd As Byte()
            ' Same link and register as the read-counter command, but the value written is 8. The
            ' write-failure counter button uses this one.
            cmd = mRtu.Write_Single_Register(100, 8)
            If (cmd.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If

            mCom.Serial_Close()
            Return True
        Catch Mex As Exception
            rcvModbusError(Mex)
            Return False
        End Try

    End Function
    Private Sub btnTestAzzeraCntFailRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestAzzeraCntFailRead.Click
        sendModbusClearCntFailRead()

    End Sub

    Private Sub btnTestAzzeraCntFailWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestAzzeraCntFailWrite.Click
        sendModbusClearCntFailWrite()
    End Sub

    Private Sub btnAnaModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnaModifica.Click
        ' getSelected returns -1 when no row is selected, and then nothing happens.
        Dim i As Integer = UcZLINKlistAnalogiche.getSelected

        If (i <> -1) Then
            ' Three dialogs run in a chain: source, destination, then scaling. A cancel at any
            ' step leaves analogiche(i) unchanged. Only after all three confirm is a new
            ' clsAnalogica built from the three forms and the list row updated.
            Dim frmAnai As New frmINOUT(1, False, moduliAnalogicaSrg, My.Resources.analogicaInput, Location, Size)
            frmAnai.initAnaSrg(analogiche(i))
            If (frmAnai.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim frmAnao As New frmINOUT(1, True, moduliAnalogicaDst, My.Resources.analogicaOutput, Location, Size)
                frmAnao.initAnaDst(analogiche(i))
                If (frmAnao.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Dim frmScal As New frmScala(Location, Size)
                    frmScal.init(analogiche(i))
                    If (frmScal.ShowDialog = Windows.Forms.DialogResult.OK) Then
                        Dim a As New clsAnalogica(frmAnai, frmAnao, frmScal)
                        analogiche(i) = a
                        UcZLINKlistAnalogiche.modifica(i, a.srgNome, a.dstNome)
                    End If
                End If

            End If
        End If

    End Sub

    Private Sub btnDigModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigModifica.Click


        Dim i As Integer = UcZLINKlistDigitali.getSelected

        If (i <> -1) Then
            Dim frmDigi As New frmINOUT(0, False, moduliDigitaliSrg, My.Resources.digitaliInput, Location, Size)
            frmDigi.initDigSrg(digitali(i))

            If (frmDigi.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim frmDigo As New frmINOUT(0, True, moduliDigitaliDst, My.Resources.digitaliOutput, Location, Size)
                frmDigo.initDigDst(digitali(i))

                If (frmDigo.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Dim frmLogi As New frmDigitale(Location, Size)
                    frmLogi.init(digitali(i))
                    If (frmLogi.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                        ' The new entry is built from the three confirmed dialogs. tipo is then
                        ' copied from the old entry, overwriting whatever the constructor set, so
                        ' the signal keeps its type.
                        Dim d As New clsDigitale(frmDigi, frmDigo, frmLogi)
                        d.tipo = digitali(i).tipo
                        digitali(i) = d
                        UcZLINKlistDigitali.modifica(i, d.srgNome, d.dstNome)
                    End If

                End If
            End If
        Else
        End If
    End Sub
    Public Sub spostaDigitaleSu(ByVal pos As Integer)
        ' Swaps the entry with the one above it and mirrors the swap in the list control. -1 (no
        ' selection) and the first row are ignored.
        If (pos <> -1 And pos <> 0) Then
            Dim d1 As clsDigitale = digitali(pos)
            Dim d2 As clsDigitale = digitali(pos - 1)
            digitali(pos - 1) = d1
            digitali(pos) = d2
            UcZLINKlistDigitali.spostaSu(pos)
        End If
    End Sub
    Public Sub spostaDigitaleGiu(ByVal pos As Integer)
        ' Swaps with the entry below. -1 and the last used row, numDigitali-1, are ignored.
        If (pos <> -1 And pos <> numDigitali - 1) Then
            Dim d1 As clsDigitale = digitali(pos)
            Dim d2 As clsDigitale = digitali(pos + 1)
            digitali(pos + 1) = d1
            digitali(pos) = d2
            UcZLINKlistDigitali.spostaGiu(pos)
        End If
    End Sub
    Public Sub spostaAnalogicaSu(ByVal pos As Integer)
        ' Same swap rule as spostaDigitaleSu, applied to the analog array and list.
        If (pos <> -1 And pos <> 0) Then
            Dim d1 As clsAnalogica = analogiche(pos)
            Dim d2 As clsAnalogica = analogiche(pos - 1)
            analogiche(pos - 1) = d1
            analogiche(pos) = d2
            UcZLINKlistAnalogiche.spostaSu(pos)
        End If
    End Sub
    Public Sub spostaAnalogicaGiu(ByVal pos As Integer)
        ' The last used row is numAnalogiche-1, so the final entry cannot move further down.
        If (pos <> -1 And pos <> numAnalogiche - 1) Then
            Dim d1 As clsAnalogica = analogiche(pos)
            Dim d2 As clsAnalogica = analogiche(pos + 1)
            analogiche(pos + 1) = d1
            analogiche(pos) = d2
            UcZLINKlistAnalogiche.spostaGiu(pos)
        End If
    End Sub
    Public Sub RemoveDigitaleAT(ByVal pos As Integer)
        ' Rebuilds a fresh 20-slot array with every entry after pos shifted down by one, which
        ' leaves the last slot as Nothing. For example pos=2 copies 0-1 and moves 3-19 into 2-18.
        ' The list control drops its selected row, so pos must be that row.
        Dim d(19) As clsDigitale
        Dim i As Integer
        For i = 0 To pos - 1
            d(i) = digitali(i)
        Next
        For i = pos + 1 To Math.Min(19, digitali.Length - 1)
            d(i - 1) = digitali(i)
        Next
        digitali = d
        numDigitali -= 1

        UcZLINKlistDigitali.removeSelected()
    End Sub
    Public Sub RemoveAnalogicaAT(ByVal pos As Integer)
        ' Same rebuild as RemoveDigitaleAT, but with the analog capacity of 50 slots.
        Dim d(49) As clsAnalogica
        Dim i As Integer
        For i = 0 To pos - 1
            d(i) = analogiche(i)
        Next
        For i = pos + 1 To Math.Min(49, analogiche.Length - 1)
            d(i - 1) = analogiche(i)
        Next
        analogiche = d
        numAnalogiche -= 1

        UcZLINKlistAnalogiche.removeSelected()
    End Sub

    Private Sub ButtonLoadPuntoPunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadPuntoPunto.Click
        ' The point-to-point preset differs from the mesh preset only by one radio retry instead
        ' of three. Both timeouts are given as steps of 31.25 ms: 4 steps is 125 ms and 16 steps
        ' is 500 ms.
        NumericUpDownQuarantena.Value = 0
        NumericUpDownTimeoutDiscovery.Value = 1000
        NumericUpDownRetryRadio.Value = 1
        TrackBarTimeoutBus.Value = 4
        ' The text is set explicitly after the trackbar because ValueChanged does not fire when
        ' the value is already 4.
        TextBoxmsTimeoutBus.Text = 125
        TextBoxmsTimeoutRadio.Text = 500
        TrackBarTimeoutRadio.Value = 16


    End Sub

    Private Sub ButtonLoadMeshSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadMeshSimple.Click
        NumericUpDownQuarantena.Value = 0
        NumericUpDownTimeoutDiscovery.Value = 1000
        NumericUpDownRetryRadio.Value = 3
        TrackBarTimeoutBus.Value = 4
        TextBoxmsTimeoutBus.Text = 125
        TextBoxmsTimeoutRadio.Text = 500
        TrackBarTimeoutRadio.Value = 16
    End Sub

    Private Sub TrackBarTimeoutBus_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTimeoutBus.ValueChanged
        ' Each trackbar step is 31.25 ms. For example 4 gives 125 and 5 gives 156.25.
        TextBoxmsTimeoutBus.Text = TrackBarTimeoutBus.Value * 31.25

    End Sub
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click

        'carichiamo la pagina della ricerca 
        stato = 11
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        ' Page 11 is the manual search page. The port combo is filled unsorted, with the first
        ' port selected when there is one.
        setOffline(True)

        AddComs()
    End Sub

    Private Function ricercaOffline() As Boolean
        Dim MysCom(-1) As String
        MysCom = mCom.Get_Serial()

        ' Lists the ports in descending text order and selects the first. It probes each port with
        ' checkConnected and stops at the first that answers. Every path shows the not-connected
        ' status and returns False.
        Array.Sort(MysCom)
        Array.Reverse(MysCom)

        If MysCom.Length > 0 Then

            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(MysCom)
            cmbModbusCom.SelectedIndex = 0
            Dim i1 As Integer
            For i1 = 0 To MysCom.Length - 1
                If (checkConnected(MysCom(i1))) Then
                    txtStato.Text = My.Resources.StNonConnesso
                    Return False
                End If
            Next
            txtStato.Text = My.Resources.StNonConnesso
            Return False
        Else
            txtStato.Text = My.Resources.StNonConnesso
            Return False

        End If
    End Function

    Private Sub AddComs()
        cmbModbusCom.Items.Clear()
        ' Unlike the search paths, the ports keep the order Get_Serial returns. Nothing is
        ' selected when there are none.
        cmbModbusCom.Items.AddRange(mCom.Get_Serial)

        If (cmbModbusCom.Items.Count > 0) Then

            cmbModbusCom.SelectedIndex = 0

        End If
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

  
   
    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click
        ' Sets up the firmware update page the same way a successful automatic search does,
        ' showing fw as the version. cmbModbusCom and updateBLon keep their current values, and
        ' btnAvanti ends up enabled.
        stato = Statos.UpdateFirmware
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        btnSelectFWUpdate.Enabled = True
        btnSendUpdateFw.Enabled = False
        txtFwCode.Visible = False
        lblFwCode.Visible = False
        txtFWVersion.Text = String.Format("{0}", fw)
        txtFwCode.Text = ""
        barUpdate.Visible = False
        stopUpdate.Visible = False
        nuovaTab()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The form's component container is released only on an explicit dispose. The base class
        ' then releases the form itself.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
