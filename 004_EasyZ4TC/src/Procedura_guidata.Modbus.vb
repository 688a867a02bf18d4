' Moves the module configuration between the form's controls and a device over Modbus RTU on a
' serial port, and polls live readings for the test page. sendModbus packs control selections into
' holding-register writes. receiveModbus unpacks register reads back into the same controls using
' the matching bit layout. Timer4_Tick repeatedly reads input types, measurements and status bits
' into text boxes and LED images. Each of these opens the port through mCom from the cmbModbusCom,
' cmbModbusBaud and cmbModbusParity selections, hands it to mRtu, and closes it when done or on
' error; IN_Tensione1..4 carry each channel's input type from one step of a tick to the scaling
' step that follows.
Imports System.IO.Ports
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the configuration controls from the keys of section sezMain in default_ini, with an
    ''' empty string when a key is absent. The steps run in order inside one Try, so the first
    ''' failing step shows ErrLoadFileDef and leaves every control after it unchanged.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim fileName As String = default_ini
            decodeCmb(cmbMBon, clsINI.INI_LEGGI(fileName, sezMain, keyModConfiguration, ""))
            ' Assigning the string converts it to Decimal; an empty or non-numeric value, or one
            ' outside the control's Minimum..Maximum, throws here, so a missing address key also
            ' stops all the combo boxes below from loading.
            NumericUpDownModbusNewAddr.Value = clsINI.INI_LEGGI(fileName, sezMain, keyModAddr, "")
            decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(fileName, sezMain, keyModBaud, ""))
            decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(fileName, sezMain, keyModParity, ""))
            decodeCmb(ComboBoxDelay, clsINI.INI_LEGGI(fileName, sezMain, keyModResponse, ""))
            decodeCmb(ComboBoxIN1Type, clsINI.INI_LEGGI(fileName, sezMain, KeyInputType1, ""))
            decodeCmb(ComboBoxIN2Type, clsINI.INI_LEGGI(fileName, sezMain, KeyInputType2, ""))
            decodeCmb(ComboBoxIN3Type, clsINI.INI_LEGGI(fileName, sezMain, KeyInputType3, ""))
            decodeCmb(ComboBoxIN4Type, clsINI.INI_LEGGI(fileName, sezMain, KeyInputType4, ""))
            decodeCmb(ComboBoxFiltro1, clsINI.INI_LEGGI(fileName, sezMain, KeyFilt1, ""))
            decodeCmb(ComboBoxFiltro2, clsINI.INI_LEGGI(fileName, sezMain, KeyFilt2, ""))
            decodeCmb(ComboBoxFiltro3, clsINI.INI_LEGGI(fileName, sezMain, KeyFilt3, ""))
            decodeCmb(ComboBoxFiltro4, clsINI.INI_LEGGI(fileName, sezMain, KeyFilt4, ""))
            decodeCmb(ComboBoxSpeed, clsINI.INI_LEGGI(fileName, sezMain, KeySpeedConv, ""))
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Enters the test page; once Timer4 is started, each Timer4_Tick reopens the port on its own
    ''' to read live values, so nothing is opened here.
    ''' </summary>
    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        'se ok.... vai avantia step gestione test cfg
        stato = 10
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Splits a value into two 16-bit registers, high word at ind and low word at ind+1; for
    ''' example 65538 gives reply(ind)=1 and reply(ind+1)=2, and getUnsignedLong joins them back.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply As Integer(), ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = CInt(v \ 65536)
        reply(ind + 1) = Decimal.Remainder(v, 65536)
    End Sub

    ''' <summary>
    ''' Writes the form's configuration to the device in four register transfers and a final write
    ''' to register 11, advancing pBar1 after each. An empty reply or an exception closes the port
    ''' through sendModbusError, shows SendErr only when sh is True, and returns False, so later
    ''' registers are not written. On success the port is closed and SendOk is shown when sh is
    ''' True.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' Closes any port left open so Serial_Open below starts from a closed port.
            If mCom.Serial_isOpen() Then mCom.Serial_Close()

            ' The baud item text is cut at its first space, so "9600 baud" gives "9600"; text
            ' without a space makes Substring throw and the send fails through the Catch.
            Dim sp As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            sp = sp.Substring(0, sp.IndexOf(" "))

            ' Parity index 0 means None and 2 means Even; index 1, or any other value, falls
            ' through to Odd.
            Dim pa As System.IO.Ports.Parity
            If (cmbModbusParity.SelectedIndex = 0) Then
                pa = System.IO.Ports.Parity.None
            Else
                If (cmbModbusParity.SelectedIndex = 2) Then
                    pa = System.IO.Ports.Parity.Even
                Else
                    pa = System.IO.Ports.Parity.Odd
                End If
            End If
            ' 8 data bits, one stop bit and no handshake; the COM item and the address come from
            ' the connection controls, not from the new-settings controls.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), sp, pa, 8, StopBits.One, 300, Handshake.None)

            ' mRtu is given the open port and the current address before any transfer; the 1000 ms
            ' timeout and 3 retries apply to every write below.
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000
            'waiting room per ricezione dati modbus
            Dim reply As Integer() = New Integer() {}
            Dim btreply As Byte() = New Byte() {}

            'setup nuovo indirizzo e nuova velocita
            reply = New Integer(0) {}
            ' Register 65 carries the new address in the low byte and the new baud index in the
            ' high byte: address 5 with baud index 3 gives 3*256+5 = 773. receiveModbus splits the
            ' first word it reads at 1 the same way.
            reply(0) = NumericUpDownModbusNewAddr.Value
            reply(0) = ComboBoxNewBaud.SelectedIndex * 256 + reply(0)
            btreply = mRtu.Write_Single_Register(65, reply(0))
            If (btreply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 10

            ' The second word is a bit set built from zero: 0x2 for speed index 1, 0x4 for delay
            ' index 1, and parity in bits 0x8 and 0x10.
            reply(0) = 0

            If (ComboBoxSpeed.SelectedIndex = 1) Then
                reply(0) = reply(0) Or &H2
            End If

            If (ComboBoxDelay.SelectedIndex = 1) Then
                reply(0) = reply(0) Or &H4
            End If

            'Config senza slave parity enable, senza parity.
            If (ComboBoxNewParity.SelectedIndex = 1) Then
                ' Parity index 1 sets only 0x8 and index 2 sets 0x18, that is 0x8 plus 0x10, so
                ' index 2 with speed 1 and delay 1 gives 0x1E; index 0 leaves both bits clear,
                ' matching the decoding in receiveModbus.
                reply(0) = reply(0) Or &H8
            Else
                'Config senza slave parity enable, parity = 0 (even)
                If (ComboBoxNewParity.SelectedIndex = 2) Then
                    reply(0) = reply(0) Or &H18
                End If
            End If

            btreply = mRtu.Write_Single_Register(66, reply(0))
            If (btreply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 30

            'parametri filtri
            reply = New Integer(4) {}

            ' The four filter selections are sent as their list indexes in one multiple-register
            ' write at 71; the array holds five entries but the count of 4 sends only the first
            ' four.
            reply(0) = ComboBoxFiltro1.SelectedIndex
            reply(1) = ComboBoxFiltro2.SelectedIndex
            reply(2) = ComboBoxFiltro3.SelectedIndex
            reply(3) = ComboBoxFiltro4.SelectedIndex
            btreply = mRtu.Write_Multiple_Register(71, 4, reply)

            If (btreply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 80

            'tipo ingresso 
            reply = New Integer(4) {}
            ' Input types are sent the same way, as list indexes in channel order, to four
            ' registers starting at 67.
            reply(0) = ComboBoxIN1Type.SelectedIndex
            reply(1) = ComboBoxIN2Type.SelectedIndex
            reply(2) = ComboBoxIN3Type.SelectedIndex
            reply(3) = ComboBoxIN4Type.SelectedIndex
            btreply = mRtu.Write_Multiple_Register(67, 4, reply)

            If (btreply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 90

            'salvatggio dell'EEPROM
            btreply = mRtu.Write_Single_Register(11, 1)

            ' Unlike the writes above, the reply of the write of 1 to register 11 is not tested
            ' before progress reaches 100.
            pBar1.Value = 100

            mCom.Serial_Close()
            If (sh) Then
                visualizzaMsg(My.Resources.SendOk)
            End If
            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds a single-precision float from two registers, high word at ind and low word at
    ''' ind+1, laying the bytes out little-endian for BitConverter: reply(ind)=&amp;H3F80 and
    ''' reply(ind+1)=0 give bytes 00 00 80 3F, that is 1.0. An empty array returns 0 instead of
    ''' throwing.
    ''' </summary>
    Private Function getFloat(ByRef reply As Integer(), ByVal ind As Integer) As Single
        Dim bt As Byte() = New Byte(3) {}
        If (reply.Length = 0) Then Return 0
        bt(1) = reply(ind + 1) \ 256
        bt(0) = reply(ind + 1) Mod 256
        bt(3) = reply(ind + 0) \ 256
        bt(2) = reply(ind + 0) Mod 256
        Return BitConverter.ToSingle(bt, 0)
    End Function

    ''' <summary>
    ''' Inverse of getFloat: the high two bytes of s go to reply(ind) and the low two to
    ''' reply(ind+1), so 1.0 writes &amp;H3F80 and 0.
    ''' </summary>
    Private Sub setFloat(ByRef reply As Integer(), ByVal ind As Integer, ByVal s As Single)
        Dim bt As Byte() = BitConverter.GetBytes(s)
        reply(ind + 1) = bt(1) * 256 + bt(0)
        reply(ind + 0) = bt(3) * 256 + bt(2)
    End Sub


    ''' <summary>
    ''' Shared failure path of sendModbus: releases the port if still open and shows SendErr with
    ''' ex, which is Nothing for an empty reply, only when sh is True.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        If (sh) Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

    ''' <summary>
    ''' Reads the device settings into the controls; on success it moves to stato 9 with cmbMBon
    ''' reset to index 0, otherwise back to stato 1 marked not connected. Both load buttons stay
    ''' disabled and pBar2 visible only while receiveModbus runs.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        If (receiveModbus()) Then
            stato = 9
            nuovaTab()
            cmbMBon.SelectedIndex = 0
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    ''' <summary>
    ''' Joins high word reply(ind) and low word reply(ind+1) in Long arithmetic, so 1 and 2 give
    ''' 65538 without Integer overflow; a negative result makes CULng throw.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply As Integer(), ByVal ind As Integer) As ULong
        Return CULng(reply(ind) * 65536L + reply(ind + 1))
    End Function
    ''' <summary>
    ''' Reads three register blocks and decodes them into the same controls sendModbus encodes from,
    ''' advancing pBar2. An empty reply or an exception, including a SelectedIndex outside a combo's
    ''' item range, closes the port, shows ReadErr and returns False, leaving the controls already
    ''' set in place.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
            'apertura della porta seriale


            Dim sp As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            ' Same baud parsing as sendModbus: only the text before the first space is kept.
            sp = sp.Substring(0, sp.IndexOf(" "))

            Dim pa As System.IO.Ports.Parity
            If (cmbModbusParity.SelectedIndex = 0) Then
                pa = System.IO.Ports.Parity.None
            Else
                If (cmbModbusParity.SelectedIndex = 2) Then
                    pa = System.IO.Ports.Parity.Even
                Else
                    pa = System.IO.Ports.Parity.Odd
                End If
            End If
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), sp, pa, 8, StopBits.One, 300, Handshake.None)

            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 300

            Dim reply As Integer() = New Integer() {}

            ' The 300 ms timeout set above is raised to 600 ms before the first read, so every
            ' read below waits up to 600 ms.
            pBar2.Value = 10
            'pausa.. serve a dare il tempo al dispositivo di rispondere
            mRtu.Timeout = 600

            'lettura tutte le altre locazioni
            reply = New Integer(2) {}
            ' Read_Holding_Registers supplies the array that replaces the preallocated one above;
            ' an empty result means no usable reply.
            reply = mRtu.Read_Holding_Registers(1, 2) 'converte il buffer in registri
            If (reply.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If

            ' The low byte is the address and the high byte the baud index, so 773 gives address 5
            ' and baud index 3.
            NumericUpDownModbusNewAddr.Value = reply(0) And &HFF
            ComboBoxNewBaud.SelectedIndex = reply(0) \ 256

            pBar2.Value = 20

            ' Bits 0x2 and 0x4 select index 1 of the speed and delay combos, mirroring sendModbus.
            If ((reply(1) And &H2) <> 0) Then
                ComboBoxSpeed.SelectedIndex = 1
            Else
                ComboBoxSpeed.SelectedIndex = 0
            End If

            If ((reply(1) And &H4) <> 0) Then
                ComboBoxDelay.SelectedIndex = 1
            Else
                ComboBoxDelay.SelectedIndex = 0
            End If

            'Config senza slave parity enable, senza parity.
            If (reply(1) And &H8) <> 0 Then
                ' 0x8 alone means parity index 1 and 0x8 with 0x10 means index 2; 0x10 without 0x8
                ' still decodes to index 0.
                If (reply(1) And &H10) <> 0 Then
                    ComboBoxNewParity.SelectedIndex = 2
                Else
                    ComboBoxNewParity.SelectedIndex = 1
                End If
            Else
                ComboBoxNewParity.SelectedIndex = 0
            End If

            pBar2.Value = 30
            'finestre alla 3

            reply = New Integer(4) {}
            reply = mRtu.Read_Holding_Registers(3, 4)

            If (reply.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If
            ' Codes are used directly as list indexes; a code beyond the combo's items throws and
            ' ends the read through the Catch.
            ComboBoxIN1Type.SelectedIndex = reply(0)
            ComboBoxIN2Type.SelectedIndex = reply(1)
            ComboBoxIN3Type.SelectedIndex = reply(2)
            ComboBoxIN4Type.SelectedIndex = reply(3)

            reply = New Integer(4) {}
            pBar2.Value = 40

            reply = mRtu.Read_Holding_Registers(7, 4)
            If (reply.Length = 0) Then
                rcvModbusError(Nothing)
                Return False
            End If
            ' Filter codes from register 7 on are decoded the same way, one per channel.
            ComboBoxFiltro1.SelectedIndex = reply(0)
            ComboBoxFiltro2.SelectedIndex = reply(1)
            ComboBoxFiltro3.SelectedIndex = reply(2)
            ComboBoxFiltro4.SelectedIndex = reply(3)

            mCom.Serial_Close()
            visualizzaMsg(My.Resources.ReadOk)
            pBar2.Value = 100
            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failure path of receiveModbus; unlike sendModbusError it always shows its message.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    ''' <summary>
    ''' When offline is set and ricercaOffline returns False, falls back to stato 1 with both
    ''' connection selectors at index 0 and starts Timer2; ricercaOffline is only called when
    ''' offline is True. Otherwise it sends the configuration with pBar3 and refreshes the page
    ''' whatever sendModbus returns.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        If offline AndAlso ricercaOffline() = False Then
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True

            'reset di entrami i selettori modbus
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = 0
            ' Calling Timer2_action directly runs it once now, since a Windows Forms timer raises
            ' its first Tick only after one interval.
            Timer2_action()
            Timer2.Start()
            Return
        End If

        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True
        sendModbus(pBar3)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Returns to stato 3 with both navigation buttons enabled.
    ''' </summary>
    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        stato = 3
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads a 16-bit register value as signed two's complement: with bit 0x8000 set it subtracts
    ''' 65536, so 65535 gives -1 and 32768 gives -32768, while values below 32768 pass through.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        If (val And &H8000) Then
            Return val - 65536
        Else
            Return val
        End If
    End Function

    ''' <summary>
    ''' Polling step of the test page: reopens the port, checks the instrument, then reads input
    ''' types, scaled and raw measurements and status bits into the page. Any exception, including
    ''' indexing an empty reply, skips the rest of the tick, closes the port if open and shows
    ''' nothing, so the timer keeps firing.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Try
            Dim sp As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            sp = sp.Substring(0, sp.IndexOf(" "))

            Dim pa As System.IO.Ports.Parity
            If (cmbModbusParity.SelectedIndex = 0) Then
                pa = System.IO.Ports.Parity.None
            Else
                If (cmbModbusParity.SelectedIndex = 2) Then
                    pa = System.IO.Ports.Parity.Even
                Else
                    pa = System.IO.Ports.Parity.Odd
                End If
            End If

            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), sp, pa, 8, StopBits.One, 300, Handshake.None)

            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000


            ' ricordati di verficare se lo strumento e' connesso prima di chiudere la porta seriale
            If (checkConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), sp, pa, numModbusAddr.Value) = False) Then
                ' A failed checkConnected stops polling, shows CambioParModbus, returns to stato 1
                ' and disables both navigation buttons; the reads below still run for this tick.
                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
            End If

            If mCom.Serial_isOpen() Then mCom.Serial_Close()

            Dim reply As Integer() = New Integer() {}


            ' 6. blocco INPUT TYPE
            pBarReading.Value = 0
            reply = New Integer(4) {}
            reply = mRtu.Read_Holding_Registers(3, 4)
            ' Code 0 is a voltage input, 1..7 map to the TCJ..TCE resources in that order, and any
            ' other code shows TCN; the same chain repeats for channels 2 to 4.
            If reply(0) = 0 Then
                tbTipoIng1.Text = My.Resources.Tensione
            ElseIf reply(0) = 1 Then
                tbTipoIng1.Text = My.Resources.TCJ
            ElseIf reply(0) = 2 Then
                tbTipoIng1.Text = My.Resources.TCK
            ElseIf reply(0) = 3 Then
                tbTipoIng1.Text = My.Resources.TCR
            ElseIf reply(0) = 4 Then
                tbTipoIng1.Text = My.Resources.TCS
            ElseIf reply(0) = 5 Then
                tbTipoIng1.Text = My.Resources.TCT
            ElseIf reply(0) = 6 Then
                tbTipoIng1.Text = My.Resources.TCB
            ElseIf reply(0) = 7 Then
                tbTipoIng1.Text = My.Resources.TCE
            Else
                tbTipoIng1.Text = My.Resources.TCN
            End If
            ' IN_Tensione1..4 record whether each channel is a voltage input; the scaling step
            ' below reads them, so they must be set earlier in the same tick.
            If reply(0) = 0 Then
                IN_Tensione1 = True
            Else
                IN_Tensione1 = False
            End If

            If reply(1) = 0 Then
                tbTipoIng2.Text = My.Resources.Tensione
            ElseIf reply(1) = 1 Then
                tbTipoIng2.Text = My.Resources.TCJ
            ElseIf reply(1) = 2 Then
                tbTipoIng2.Text = My.Resources.TCK
            ElseIf reply(1) = 3 Then
                tbTipoIng2.Text = My.Resources.TCR
            ElseIf reply(1) = 4 Then
                tbTipoIng2.Text = My.Resources.TCS
            ElseIf reply(1) = 5 Then
                tbTipoIng2.Text = My.Resources.TCT
            ElseIf reply(1) = 6 Then
                tbTipoIng2.Text = My.Resources.TCB
            ElseIf reply(1) = 7 Then
                tbTipoIng2.Text = My.Resources.TCE
            Else
                tbTipoIng2.Text = My.Resources.TCN
            End If
            If reply(1) = 0 Then
                IN_Tensione2 = True
            Else
                IN_Tensione2 = False
            End If


            If reply(2) = 0 Then
                tbTipoIng3.Text = My.Resources.Tensione
            ElseIf reply(2) = 1 Then
                tbTipoIng3.Text = My.Resources.TCJ
            ElseIf reply(2) = 2 Then
                tbTipoIng3.Text = My.Resources.TCK
            ElseIf reply(2) = 3 Then
                tbTipoIng3.Text = My.Resources.TCR
            ElseIf reply(2) = 4 Then
                tbTipoIng3.Text = My.Resources.TCS
            ElseIf reply(2) = 5 Then
                tbTipoIng3.Text = My.Resources.TCT
            ElseIf reply(2) = 6 Then
                tbTipoIng3.Text = My.Resources.TCB
            ElseIf reply(2) = 7 Then
                tbTipoIng3.Text = My.Resources.TCE
            Else
                tbTipoIng3.Text = My.Resources.TCN
            End If

            If reply(2) = 0 Then
                IN_Tensione3 = True
            Else
                IN_Tensione3 = False
            End If


            If reply(3) = 0 Then
                tbTipoIng4.Text = My.Resources.Tensione
            ElseIf reply(3) = 1 Then
                tbTipoIng4.Text = My.Resources.TCJ
            ElseIf reply(3) = 2 Then
                tbTipoIng4.Text = My.Resources.TCK
            ElseIf reply(3) = 3 Then
                tbTipoIng4.Text = My.Resources.TCR
            ElseIf reply(3) = 4 Then
                tbTipoIng4.Text = My.Resources.TCS
            ElseIf reply(3) = 5 Then
                tbTipoIng4.Text = My.Resources.TCT
            ElseIf reply(3) = 6 Then
                tbTipoIng4.Text = My.Resources.TCB
            ElseIf reply(3) = 7 Then
                tbTipoIng4.Text = My.Resources.TCE
            Else
                tbTipoIng4.Text = My.Resources.TCN
            End If


            If reply(3) = 0 Then
                IN_Tensione4 = True
            Else
                IN_Tensione4 = False
            End If

            ' 6a visualizzazione della misura scalata
            reply = New Integer(4) {}
            ' Scaled measurements: a voltage channel shows the signed value times 0.005 in mV, so
            ' 200 gives 1; any other type shows it divided by 10 in °C, so 253 gives 25.3 and
            ' 65526 gives -1.
            reply = mRtu.Read_Holding_Registers(12, 4)

            If (IN_Tensione1 = True) Then
                ' The Double becomes text through the implicit String conversion, so the current
                ' culture's decimal separator is used.
                tbMisuraScalata1.Text = getint(reply(0)) * 0.005
                tbMisuraScalata1.Text = tbMisuraScalata1.Text + " mV"
            Else
                tbMisuraScalata1.Text = getint(reply(0)) / 10
                tbMisuraScalata1.Text = tbMisuraScalata1.Text + " °C"
            End If

            If (IN_Tensione2 = True) Then
                tbMisuraScalata2.Text = getint(reply(1)) * 0.005
                tbMisuraScalata2.Text = tbMisuraScalata2.Text + " mV"
            Else
                tbMisuraScalata2.Text = getint(reply(1)) / 10
                tbMisuraScalata2.Text = tbMisuraScalata2.Text + " °C"
            End If

            If (IN_Tensione3 = True) Then
                tbMisuraScalata3.Text = getint(reply(2)) * 0.005
                tbMisuraScalata3.Text = tbMisuraScalata3.Text + " mV"
            Else
                tbMisuraScalata3.Text = getint(reply(2)) / 10
                tbMisuraScalata3.Text = tbMisuraScalata3.Text + " °C"
            End If


            If (IN_Tensione4 = True) Then
                tbMisuraScalata4.Text = getint(reply(3)) * 0.005
                tbMisuraScalata4.Text = tbMisuraScalata4.Text + " mV"
            Else
                tbMisuraScalata4.Text = getint(reply(3)) / 10
                tbMisuraScalata4.Text = tbMisuraScalata4.Text + " °C"
            End If

            ' 7. winw-58   fase per la lettura dei valori in misura diretta senza nessuna scalatura
            pBarReading.Value = 20
            reply = New Integer(4) {}
            ' Raw readings from register 20 on, shown as signed integers without scaling.
            reply = mRtu.Read_Holding_Registers(20, 4)
            tbMisuraADC1.Text = getint(reply(0))
            tbMisuraADC2.Text = getint(reply(1))
            tbMisuraADC3.Text = getint(reply(2))
            tbMisuraADC4.Text = getint(reply(3))

            pBarReading.Value = 40

            ' 9. watchdog e counters per segnalazione alla 40
            reply = New Integer(0) {}
            ' One status word: bits 0x100..0x800 light the overflow LEDs of channels 1..4, bits
            ' 0x1000..0x8000 the open LEDs, and 0x8 the configuration LED, so &H1108 lights
            ' overflow 1, open 1 and configuration. Each Integer And result converts to Boolean,
            ' so any nonzero result counts as set.
            reply = mRtu.Read_Holding_Registers(11, 1)

            ' verifica dell'errore di overflow nel canale 1..4

            If (reply(0) And &H100) Then
                picLedErroreOverflow1.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow1.BackgroundImage = My.Resources.led_spento
            End If

            If (reply(0) And &H200) Then
                picLedErroreOverflow2.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow2.BackgroundImage = My.Resources.led_spento
            End If

            If (reply(0) And &H400) Then
                picLedErroreOverflow3.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow3.BackgroundImage = My.Resources.led_spento
            End If

            If (reply(0) And &H800) Then
                picLedErroreOverflow4.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOverflow4.BackgroundImage = My.Resources.led_spento
            End If


            ' verifica dell'errore di open nel canale 1..4

            If (reply(0) And &H1000) Then
                picLedErroreOpen1.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOpen1.BackgroundImage = My.Resources.led_spento
            End If

            If (reply(0) And &H2000) Then
                picLedErroreOpen2.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOpen2.BackgroundImage = My.Resources.led_spento
            End If

            If (reply(0) And &H4000) Then
                picLedErroreOpen3.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOpen3.BackgroundImage = My.Resources.led_spento
            End If

            If (reply(0) And &H8000) Then
                picLedErroreOpen4.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreOpen4.BackgroundImage = My.Resources.led_spento
            End If


            ' verifica dell'errore di comfigurazione.

            If (reply(0) And &H8) Then
                picLedErroreConfig.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreConfig.BackgroundImage = My.Resources.led_spento
            End If

            pBarReading.Value = 80

            reply = New Integer(0) {}
            ' Only bit 0x1 of register 18 is tested, for the ADC LED.
            reply = mRtu.Read_Holding_Registers(18, 1)
            If (reply(0) And &H1) Then
                picLedErroreADC.BackgroundImage = My.Resources.led_acceso
            Else
                picLedErroreADC.BackgroundImage = My.Resources.led_spento
            End If

            pBarReading.Value = 100
            mCom.Serial_Close()

        Catch ex As Exception
            If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closing is cancelled unless the user confirms FinePrg.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If (visualizzaConfermaMsg(My.Resources.FinePrg) = False) Then
            e.Cancel = True
            Return
        End If
    End Sub
    ''' <summary>
    ''' Leaves the menu with FileToolStripMenuItem1 as its only top-level item.
    ''' </summary>
    Public Sub EasySetupInit()
        Me.MenuStrip1.Items.Clear()
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.FileToolStripMenuItem1})
    End Sub

    ''' <summary>
    ''' Sends the configuration with pBar1, keeping the send, save and back-to-menu buttons disabled
    ''' until sendModbus returns; they are re-enabled whatever it returns, and SendOk or SendErr
    ''' comes from sendModbus itself.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        Btn_InviaCfg.Enabled = False
        btnSaveCfgFile.Enabled = False
        ButtonTornaMenuCfg.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True
        sendModbus(pBar1)
        Btn_InviaCfg.Enabled = True
        btnSaveCfgFile.Enabled = True
        ButtonTornaMenuCfg.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the multiple-send page at stato 17 with pBarMult reset and hidden until a clone is
    ''' sent.
    ''' </summary>
    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMultipleStrum.Click
        stato = 17
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        pBarMult.Value = 0
        pBarMult.Visible = False
    End Sub

    ''' <summary>
    ''' Sends the configuration to the module connected now and gives it the address set on this
    ''' page (numAddrSendMult), so that each clone gets its own address.
    ''' </summary>
    Private Sub btn_sendClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendClone.Click
        btn_sendClone.Enabled = False
        pBarMult.Value = 0
        pBarMult.Visible = True
        ' sendModbus takes the new address from NumericUpDownModbusNewAddr, so this copy is what
        ' makes the clone receive numAddrSendMult; the connection itself still uses numModbusAddr.
        NumericUpDownModbusNewAddr.Value = numAddrSendMult.Value
        sendModbus(pBarMult)
        btn_sendClone.Enabled = True
        pBarMult.Value = 0
        pBarMult.Visible = False
    End Sub
End Class
