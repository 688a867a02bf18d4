' Drives a module over Modbus RTU from the wizard form. It sends a firmware image in timed steps,
' polls the module's live state for the test page, reads register blocks and decodes the TCP map,
' and shows or hides the Ethernet, DHCP, MAC and test-page controls. The firmware, test and preset
' paths open the port named by ricautComs(ricautIndCom) with the same settings: 38400 baud, 8 data
' bits, no parity, two stop bits, slave address 1, a 1000 ms timeout and 3 retries. TimerDwn and
' TimerTest stop themselves on entry and restart only after a tick ends without error, so ticks
' never overlap. A failure shows an error and leaves the timer stopped. Words are 16-bit; names
' are packed two characters per register, and swap16 and tcpSwap exchange the two bytes of a word.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "AGGIORNAMENTO FIRMWARE"
    Private Sub TimerDwn_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerDwn.Tick
        ' Step count for the image. Each step sends 128 bytes, so 4032 steps cover 516096 bytes
        ' and 8128 steps cover 1040384 bytes, the one size that selects the longer run. If the
        ' image is shorter than the chosen count, a byte index runs past its end and the Catch
        ' below reports UpdateFail.
        Dim buttoFw As Integer = 4032
        If firmwareUpdate.Length = 1040384 Then
            buttoFw = 8128
        End If
        ' The timer stays stopped for the whole tick, serial I/O included, so a slow reply cannot
        ' start a second tick. It is started again only after a successful step that is not the
        ' last.
        TimerDwn.Stop()
        Try
            ' steps of 128 byte
            If firmwareUpdateIndex = 0 Then
                ' set serial port
                If mCom.Serial_isOpen() Then mCom.Serial_Close()
                ' The port is opened only on the first step. It then stays open across ticks until
                ' the last step, a failure or stopUpdate closes it.
                Dim comToUse As String = ricautComs(ricautIndCom)
                mCom.Serial_Open(comToUse, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
                mRtu.Modbus_setSerial(mCom)
                mRtu.nRetry = 3
                mRtu.Address = 1
                mRtu.Timeout = 1000
                barUpdate.Visible = True
            End If

            ' Percentage of steps already done; for example, step 2016 of 4032 gives 50. The final
            ' 100 is set only after the closing command is answered.
            barUpdate.Value = CInt(Math.Round(firmwareUpdateIndex * 100.0 / buttoFw))

            ' The 66 elements hold two header words and 64 data words for the odd steps; the even
            ' steps fill and send only the first 64.
            Dim reg(65) As Integer

            ' Steps come in pairs that cover one 256-byte page, whose number is step \ 2. The even
            ' step sends the page's upper 128 bytes to register 1066. The odd step that follows
            ' sends the lower 128 bytes to register 1000, after command 3 and the page number. For
            ' example, step 0 sends bytes 128..255 and step 1 sends bytes 0..127 for page 0.
            If firmwareUpdateIndex Mod 2 = 0 Then
                ' write
                For i As Integer = 0 To 63
                    ' Two bytes make one word, first byte high: 0x12 then 0x34 give 0x1234 (4660).
                    ' On an even step, (firmwareUpdateIndex + 1) * 128 is the second half of the
                    ' page; step 4, for example, reads from byte 640.
                    reg(i) = firmwareUpdate((firmwareUpdateIndex + 1) * 128 + i * 2) * 256
                    reg(i) += firmwareUpdate((firmwareUpdateIndex + 1) * 128 + (i * 2 + 1))
                Next
                ' An empty reply means the write got no answer after mRtu's retries. The update is
                ' then abandoned: the port is closed, the buttons are restored and the timer is
                ' not restarted.
                Dim ret As Byte() = mRtu.Write_Multiple_Register(1066, 64, reg)

                If ret.Length = 0 Then
                    stopUpdate.Visible = False
                    barUpdate.Visible = False
                    ButtonHome.Enabled = True
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    btnSelectFWUpdate.Enabled = True
                    btnSendUpdateFw.Enabled = True
                    mCom.Serial_Close()
                    visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
                    Return
                End If
            Else
                For i As Integer = 0 To 63
                    ' On an odd step, (firmwareUpdateIndex - 1) * 128 is the first half of the
                    ' same page. Step 5 reads from byte 512 for page 2 (5 \ 2), whose upper half
                    ' step 4 sent from byte 640.
                    reg(2 + i) = firmwareUpdate((firmwareUpdateIndex - 1) * 128 + i * 2) * 256
                    reg(2 + i) += firmwareUpdate((firmwareUpdateIndex - 1) * 128 + (i * 2 + 1))
                Next
                ' The block written at 1000 begins with a command word of 3 and then the page
                ' number, ahead of the 64 data words placed from reg(2).
                reg(0) = 3
                reg(1) = firmwareUpdateIndex \ 2
                Dim ret As Byte() = mRtu.Write_Multiple_Register(1000, 66, reg)
                If ret.Length = 0 Then
                    stopUpdate.Visible = False
                    barUpdate.Visible = False
                    ButtonHome.Enabled = True
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    btnSelectFWUpdate.Enabled = True
                    btnSendUpdateFw.Enabled = True
                    mCom.Serial_Close()
                    visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
                    Return
                End If
            End If
            ' A step is counted only after its write was answered, so a failed step is never
            ' counted as done.
            firmwareUpdateIndex += 1

            ' After the last pair, one more write puts 4 into register 1000. Only an answered
            ' reply here leads to the UpdateOk message; no reply ends the update like any other
            ' failed step.
            If firmwareUpdateIndex = buttoFw Then
                Dim ret As Byte() = mRtu.Write_Single_Register(1000, 4)
                If ret.Length = 0 Then
                    stopUpdate.Visible = False
                    barUpdate.Visible = False
                    ButtonHome.Enabled = True
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    btnSelectFWUpdate.Enabled = True
                    btnSendUpdateFw.Enabled = True
                    mCom.Serial_Close()
                    visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
                    Return
                End If
                barUpdate.Value = 100
                mCom.Serial_Close()
                stopUpdate.Visible = False
                ButtonHome.Enabled = True
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                btnSelectFWUpdate.Enabled = True
                btnSendUpdateFw.Enabled = True
                visualizzaConfermaMsg(My.Resources.UpdateOk)
                barUpdate.Visible = False
                Return
            End If

            ' The timer is re-armed only here, after a middle step succeeded, so the next tick
            ' runs the next step.
            TimerDwn.Start()
        Catch ex As Exception
            ' Any exception, such as a port that will not open or a byte index past the end of the
            ' image, ends the update like an empty reply, and the exception is passed to the
            ' message. Closing the port may itself throw; that second error is ignored.
            stopUpdate.Visible = False
            barUpdate.Visible = False
            ButtonHome.Enabled = True
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            btnSelectFWUpdate.Enabled = True
            btnSendUpdateFw.Enabled = True
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception
            End Try
            visualizzaMsgErrore(My.Resources.UpdateFail, ex)
        End Try
    End Sub

    Private Sub stopUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stopUpdate.Click
        ' The timer is stopped first so no further step runs. The port is then closed, ignoring an
        ' error if it is already closed, and the update is reported as failed because it was left
        ' incomplete.
        TimerDwn.Stop()
        Try
            mCom.Serial_Close()
        Catch ex As Exception
        End Try
        stopUpdate.Visible = False
        barUpdate.Visible = False
        ButtonHome.Enabled = True
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        btnSelectFWUpdate.Enabled = True
        btnSendUpdateFw.Enabled = True
        visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
    End Sub
#End Region

#Region "PAGINA ETHERNET"
    Private Sub initMac()
        ' Unchecking raises CheckedChanged only when the box was checked, so the explicit
        ' setMac(False) also disables the fields when it was already clear. Each of the six octets
        ' is then reset to 255.
        chkMAC.Checked = False
        setMac(False)
        txtMACpsw.Text = ""
        numMAC1.Value = 255D
        numMAC2.Value = 255D
        numMAC3.Value = 255D
        numMAC4.Value = 255D
        numMAC5.Value = 255D
        numMAC6.Value = 255D
    End Sub
    Private Sub setMac(ByVal b As Boolean)
        ' The password box and the six octet boxes are enabled or disabled together, following
        ' chkMAC.
        txtMACpsw.Enabled = b
        numMAC1.Enabled = b
        numMAC2.Enabled = b
        numMAC3.Enabled = b
        numMAC4.Enabled = b
        numMAC5.Enabled = b
        numMAC6.Enabled = b
    End Sub
    Private Sub chkMAC_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMAC.CheckedChanged
        setMac(chkMAC.Checked)
    End Sub
#End Region

#Region "TEST"
    ''' <summary>
    ''' Reads the module state once per tick and redraws the test page. The timer is restarted
    ''' only if every read succeeded. An empty reply or an exception shows the error once and
    ''' returns to the home page instead.
    ''' </summary>
    Private Sub TimerTest_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerTest.Tick
        Dim reg As Integer() = Nothing

        TimerTest.Stop()
        Try
            ' The port is closed and reopened on every tick, each time with the fixed settings and
            ' slave address 1.
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
            Dim comToUse As String = ricautComs(ricautIndCom)
            mCom.Serial_Open(comToUse, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000
            pBarTest.Value = 10
            ' Registers 31..42 hold the IP, mask and gateway, one octet per register and four
            ' each; reg(0..3) is the IP.
            reg = mRtu.Read_Holding_Registers(31, 12)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            txtTestIP.Text = String.Format("{0}.{1}.{2}.{3}", reg(0), reg(1), reg(2), reg(3))
            txtTestMask.Text = String.Format("{0}.{1}.{2}.{3}", reg(4), reg(5), reg(6), reg(7))
            txtTestGat.Text = String.Format("{0}.{1}.{2}.{3}", reg(8), reg(9), reg(10), reg(11))
            pBarTest.Value = 20
            ' Registers 43..45 hold the six MAC bytes, two per register, high byte first, each
            ' printed as two hex digits: 0x00A1 gives "00.a1".
            reg = mRtu.Read_Holding_Registers(43, 3)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            txtTestMAC.Text = String.Format("{0:x2}.{1:x2}.{2:x2}.{3:x2}.{4:x2}.{5:x2}", reg(0) \ 256, reg(0) Mod 256, reg(1) \ 256, reg(1) Mod 256, reg(2) \ 256, reg(2) Mod 256)
            pBarTest.Value = 30
            ' Registers 2..14 hold the following. reg(0) is a flag word. reg(1) to reg(4) go
            ' through getint to txtTestAna1, txtTestAnaEng1, txtTestAna2 and txtTestAnaEng2 in
            ' that order. reg(6) and reg(7) are the outputs, and reg(9) to reg(12) are the digital
            ' inputs.
            reg = mRtu.Read_Holding_Registers(2, 13)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            ' Bits 0 to 4 of the flag word each color one box: red when set, lime when clear. A
            ' word of 6 sets bits 1 and 2, which turns both boxes of analog input 1 red.
            If (reg(0) And 1) <> 0 Then
                txtFlagOutFail.BackColor = Color.Red
            Else
                txtFlagOutFail.BackColor = Color.Lime
            End If
            If (reg(0) And 2) <> 0 Then
                txtFlagAin1UnderScale.BackColor = Color.Red
            Else
                txtFlagAin1UnderScale.BackColor = Color.Lime
            End If
            If (reg(0) And 4) <> 0 Then
                txtFlagAin1OverScale.BackColor = Color.Red
            Else
                txtFlagAin1OverScale.BackColor = Color.Lime
            End If
            If (reg(0) And 8) <> 0 Then
                txtFlagAin2UnderScale.BackColor = Color.Red
            Else
                txtFlagAin2UnderScale.BackColor = Color.Lime
            End If
            If (reg(0) And 16) <> 0 Then
                txtFlagAin2OverScale.BackColor = Color.Red
            Else
                txtFlagAin2OverScale.BackColor = Color.Lime
            End If
            txtTestAna1.Text = String.Format("{0}", getint(reg(1)))
            txtTestAnaEng1.Text = String.Format("{0}", getint(reg(2)))
            txtTestAna2.Text = String.Format("{0}", getint(reg(3)))
            txtTestAnaEng2.Text = String.Format("{0}", getint(reg(4)))
            ' The unit comes from the input type chosen on the configuration page, not from the
            ' module: index 0 shows uA, any other index mV.
            If cmbAna1Tipo.SelectedIndex <> 0 Then
                lblTestAin1.Text = "mV"
            Else
                lblTestAin1.Text = "uA"
            End If
            If cmbAna2Tipo.SelectedIndex <> 0 Then
                lblTestAin2.Text = "mV"
            Else
                lblTestAin2.Text = "uA"
            End If
            setOut(txtTestOut1, reg(6))
            setOut(txtTestOut2, reg(7))
            setIn(txtTestDin1, reg(9))
            setIn(txtTestDin2, reg(10))
            setIn(txtTestDin3, reg(11))
            setIn(txtTestDin4, reg(12))
            pBarTest.Value = 50
            ' Registers 15..30 hold four totalizers and then four counters, two registers each.
            reg = mRtu.Read_Holding_Registers(15, 16)
            If reg.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            ' Each totalizer and counter is 32 bits, high register first. The math uses Long,
            ' so a high word of 65535 cannot overflow Integer. For example, 1 and 5 give 65541.
            txtTestTot1.Text = String.Format("{0}", reg(0) * &H10000L + reg(1))
            txtTestTot2.Text = String.Format("{0}", reg(2) * &H10000L + reg(3))
            txtTestTot3.Text = String.Format("{0}", reg(4) * &H10000L + reg(5))
            txtTestTot4.Text = String.Format("{0}", reg(6) * &H10000L + reg(7))
            txtTestCnt1.Text = String.Format("{0}", reg(8) * &H10000L + reg(9))
            txtTestCnt2.Text = String.Format("{0}", reg(10) * &H10000L + reg(11))
            txtTestCnt3.Text = String.Format("{0}", reg(12) * &H10000L + reg(13))
            txtTestCnt4.Text = String.Format("{0}", reg(14) * &H10000L + reg(15))
            pBarTest.Value = 100
            mCom.Serial_Close()
        Catch ex As Exception
            ' An exception in any read is reported through rcvModbusError. The port is then
            ' closed, ignoring a second failure, and the wizard returns home with the timer left
            ' stopped.
            rcvModbusError(ex)
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception
            End Try
            ButtonHome_Click(Nothing, Nothing)
            Return
        End Try
        ' This is reached only when all four reads were answered, so polling goes on.
        TimerTest.Start()
    End Sub

    ''' <summary>
    ''' A nonzero value means on and is shown red with "ON"; zero is lime with "OFF".
    ''' </summary>
    Private Sub setOut(ByVal t As TextBox, ByVal v As Integer)
        If v <> 0 Then
            t.BackColor = Color.Red
            t.Text = "ON"
        Else
            t.BackColor = Color.Lime
            t.Text = "OFF"
        End If
    End Sub
    ''' <summary>
    ''' Digital inputs follow the same rule as setOut: nonzero is red "ON", zero is lime "OFF".
    ''' </summary>
    Private Sub setIn(ByVal t As TextBox, ByVal v As Integer)
        If v <> 0 Then
            t.BackColor = Color.Red
            t.Text = "ON"
        Else
            t.BackColor = Color.Lime
            t.Text = "OFF"
        End If
    End Sub
#End Region

#Region "MAPPA TCP"
    ''' <summary>
    ''' Walks tcpCfg in groups of four registers, each byte-swapped with swap16: range start, range
    ''' end, value offset and status. For a group whose range holds c.tcp_reg_addr, it sets vs from
    ''' the status and formats vf from tcpVal. When no group matches, vs and vf keep what the caller
    ''' passed in. When several groups match, the last one wins, because the loop does not stop at a
    ''' match.
    ''' </summary>
    Private Function findTCPreadingStatusVal(ByVal c As clsTCPitem, ByRef tcpCfg As Integer(), ByRef tcpVal As Integer(), ByRef vs As Boolean, ByRef vf As String) As Boolean
        ' Groups are counted with integer division. Trailing registers short of a full group are
        ' ignored, and fewer than four registers give no groups at all.
        Dim nTcpCfg As Integer = tcpCfg.Length \ 4 - 1
        For i As Integer = 0 To nTcpCfg
            Dim nStart As Integer = swap16(tcpCfg(0 + i * 4))
            Dim nStop As Integer = swap16(tcpCfg(1 + i * 4))
            Dim nVal As Integer = swap16(tcpCfg(2 + i * 4))
            ' \ 256 of the swapped word keeps its high byte, which is the low byte of the register
            ' as read: a raw 0x0001 swaps to 0x0100 and gives 1.
            Dim nSt As Integer = swap16(tcpCfg(3 + i * 4)) \ 256

            ' The range is half-open: the start is included and the end excluded. With start 10
            ' and end 20, address 19 matches and 20 does not.
            If c.tcp_reg_addr >= nStart And c.tcp_reg_addr < nStop Then
                ' trovato
                If nSt <> 0 Then
                    vs = True
                Else
                    vs = False
                End If
                ' nVal \ 2 turns the value offset into a tcpVal index; 8 gives tcpVal(4). The
                ' 32-bit types use that word and the next: the plain kinds pass them in order, the
                ' swap kinds in reverse. Any type other than 0 to 6 falls through to float swap.
                If c.rs485_data_type = 0 Then ' 0 (signed 16)
                    vf = String.Format("{0}", getint(tcpVal(nVal \ 2)))
                ElseIf c.rs485_data_type = 1 Then ' 1 (unsigned 16)
                    vf = String.Format("{0}", tcpVal(nVal \ 2))
                ElseIf c.rs485_data_type = 2 Then ' 2 (int32)
                    vf = String.Format("{0}", getint32(tcpVal(nVal \ 2), tcpVal(nVal \ 2 + 1)))
                ElseIf c.rs485_data_type = 3 Then ' 3 (uint32)
                    vf = String.Format("{0}", getuint32(tcpVal(nVal \ 2), tcpVal(nVal \ 2 + 1)))
                ElseIf c.rs485_data_type = 4 Then ' 4 (int32 swap)
                    vf = String.Format("{0}", getint32(tcpVal(nVal \ 2 + 1), tcpVal(nVal \ 2)))
                ElseIf c.rs485_data_type = 5 Then ' 5 (uint32 swap)
                    vf = String.Format("{0}", getuint32(tcpVal(nVal \ 2 + 1), tcpVal(nVal \ 2)))
                ElseIf c.rs485_data_type = 6 Then ' 6 (float)
                    vf = String.Format("{0}", getFloat(tcpVal, nVal \ 2))
                Else ' 7 (float swap)
                    vf = String.Format("{0}", getFloatSwp(tcpVal, nVal \ 2))
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads nitem * bdim holding registers, starting at reg, into a new dati array. Each request
    ''' reads at most 120 registers and continues where the previous block ended.
    ''' </summary>
    Private Function letturaBlocchi(ByVal reg As Integer, ByVal nitem As Integer, ByVal bdim As Integer, ByRef dati As Integer()) As Boolean
        Dim numLet As Integer
        Dim nc As Integer
        Dim ntotLet As Integer
        Dim n As Integer
        Dim ntot As Integer
        Dim rd As Integer() = New Integer(-1) {}
        ntot = nitem * bdim
        ' An odd total is rounded up to even, so one extra register is read; 7 items of 3 give 22.
        If ntot Mod 2 <> 0 Then
            ntot += 1
        End If
        ' The count rounds up to whole blocks: 250 registers give (250 + 119) \ 120 = 3 blocks, of
        ' 120, 120 and 10.
        Dim nbl As Integer = (ntot + 119) \ 120
        dati = New Integer(ntot - 1) {}
        numLet = 0
        nc = reg
        For n = 0 To nbl - 1
            ' Full blocks are 120 registers; the last block takes only what is left.
            If numLet + 120 > ntot Then
                ntotLet = ntot - numLet
            Else
                ntotLet = 120
            End If
            rd = mRtu.Read_Holding_Registers(nc, ntotLet)
            ' It returns False at the first empty reply, and dati keeps the blocks read so far
            ' with zeros for the rest. A total of zero reads nothing, leaves dati empty and
            ' returns True.
            If rd.Length = 0 Then
                Return False
            End If
            For i As Integer = 0 To ntotLet - 1
                dati(numLet + i) = rd(i)
            Next
            numLet += ntotLet
            nc += ntotLet
        Next
        Return True
    End Function
#End Region

#Region "PAGINA ETHERNET E TCP"
    Private Sub cmbDHCP_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDHCP.SelectedIndexChanged
        ' Index 0 shows the static IP, mask and gateway boxes with their dot labels; any other
        ' index hides them all.
        If cmbDHCP.SelectedIndex <> 0 Then
            setDHCP(False)
        Else
            setDHCP(True)
        End If
    End Sub
    Private Sub setDHCP(ByVal b As Boolean)
        lblIP.Visible = b
        numIP1.Visible = b
        numIP2.Visible = b
        numIP3.Visible = b
        numIP4.Visible = b
        lblMASK.Visible = b
        numMASK1.Visible = b
        numMASK2.Visible = b
        numMASK3.Visible = b
        numMASK4.Visible = b
        lblGAT.Visible = b
        numGAT1.Visible = b
        numGAT2.Visible = b
        numGAT3.Visible = b
        numGAT4.Visible = b
        lblDotGAT1.Visible = b
        lblDotGAT2.Visible = b
        lblDotGAT3.Visible = b
        lblDotIP1.Visible = b
        lblDotIP2.Visible = b
        lblDotIP3.Visible = b
        lblDotMASK1.Visible = b
        lblDotMASK2.Visible = b
        lblDotMASK3.Visible = b
    End Sub
    Private Sub cmbTCPmode1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        setTCP2onoff()
    End Sub
    Private Sub setTCP2onoff()
    End Sub

    ''' <summary>
    ''' Reads a name packed two characters per register, high byte first, starting at b(0). It
    ''' stops at the first zero byte or after 9 registers, which is at most 18 characters.
    ''' </summary>
    Private Function extractNome(ByRef b As Integer(), ByVal offset As Integer) As String
        Dim s As String = ""
        Dim i As Integer = 0
        Do
            ' For example, b(0) = 0x4142 and b(1) = 0x4300 give "AB" and then "C", stopping at the
            ' zero low byte. Chr turns each byte into a character by its code.
            Dim v1 As Integer = b(i) \ 256
            Dim v2 As Integer = b(i) Mod 256
            If v1 <> 0 Then
                s &= Chr(v1)
            Else
                Return s
            End If
            If v2 <> 0 Then
                s &= Chr(v2)
            Else
                Return s
            End If
            i += 1
        Loop While i <= 8
        Return s
    End Function

    ''' <summary>
    ''' Clears 16 registers at offset and then packs up to 16 characters, two per register, high
    ''' byte first. For example, "AB" becomes 0x4142 at b(offset). Characters past 16 are
    ''' dropped.
    ''' </summary>
    Private Sub insertNome(ByRef b As Integer(), ByVal offset As Integer, ByVal s As String)
        Dim i As Integer
        ' j runs 0, 1, 2 in step with i. An even j starts a register with the high byte, and an
        ' odd j adds the low byte to it: "ABC" gives 0x4142 at b(offset) and 0x4300 at b(offset +
        ' 1).
        Dim j As Integer = 0
        For i = 1 To 16
            ' b must have at least offset + 16 elements, even for a short name. The zeros left
            ' after a shorter name are what extractNome reads as its end.
            b(offset + i - 1) = 0
        Next
        For i = 1 To 16
            If i <= s.Length Then
                If j = 0 Then
                    b(offset) = Asc(s(i - 1)) * 256
                ElseIf j Mod 2 = 0 Then
                    b(offset + (i - 1) \ 2) = Asc(s(i - 1)) * 256
                Else
                    b(offset + (i - 1) \ 2) += Asc(s(i - 1))
                End If
            End If
            j += 1
        Next
    End Sub

    ''' <summary>
    ''' Types 0 and 1 are the 16-bit kinds in findTCPreadingStatusVal and take one register. Every
    ''' other value, including types 2 to 7, takes two.
    ''' </summary>
    Private Function getNregFromDataType(ByVal dt As Integer) As Integer
        If dt >= 0 And dt <= 1 Then
            Return 1
        Else
            Return 2
        End If
    End Function

    ''' <summary>
    ''' For a value in 0..65535 this exchanges the two bytes: 0x1234 becomes 0x3412. It is the same
    ''' formula as swap16.
    ''' </summary>
    Private Function tcpSwap(ByVal v As Integer) As Integer
        Return v \ 256 + v Mod 256 * 256
    End Function

    Private Sub setPortDef()
        ' These defaults are all distinct, so checkTCPport finds no clash among them.
        numTCPport1.Value = 502D
        numTCPport2.Value = 503D
        numTCPport3.Value = 504D
        numTCPport4.Value = 505D
        numWebSrvPort.Value = 80D
    End Sub

    ''' <summary>
    ''' True when p equals any of pp(0) to pp(3) other than pp(pos), so a port is compared with the
    ''' other three and never with itself. With pp = {502, 503, 502, 505}, usato(502, pp, 2) is
    ''' True.
    ''' </summary>
    Private Function usato(ByVal p As Integer, ByRef pp As Integer(), ByVal pos As Integer) As Boolean
        For i As Integer = 0 To 3
            If i <> pos Then
                If p = pp(i) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    Private Sub checkTCPport()
        ' Ports 2, 3 and 4 are each compared with all the others. A clash between ports 1 and 2
        ' already shows up through port 2, so port 1 needs no test of its own. A TCP port equal to
        ' the web server port is also a clash. Any clash resets all five ports to the defaults,
        ' not only the one just changed.
        If enablePortCheck Then
            Dim p(3) As Integer
            p(0) = Convert.ToInt32(numTCPport1.Value)
            p(1) = Convert.ToInt32(numTCPport2.Value)
            p(2) = Convert.ToInt32(numTCPport3.Value)
            p(3) = Convert.ToInt32(numTCPport4.Value)
            If usato(p(1), p, 1) Or usato(p(2), p, 2) Or usato(p(3), p, 3) Or numWebSrvPort.Value = p(0) Or numWebSrvPort.Value = p(1) Or numWebSrvPort.Value = p(2) Or numWebSrvPort.Value = p(3) Then
                ' The assignments in setPortDef raise ValueChanged, which calls this check again
                ' while the defaults are only partly applied. With enablePortCheck False, the
                ' whole check is skipped.
                setPortDef()
            End If
        End If
    End Sub
    Private Sub numTCPport1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport1.ValueChanged
        checkTCPport()
    End Sub
    Private Sub numTCPport2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport2.ValueChanged
        checkTCPport()
    End Sub
    Private Sub numTCPport3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport3.ValueChanged
        checkTCPport()
    End Sub
    Private Sub numTCPport4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport4.ValueChanged
        checkTCPport()
    End Sub
    ''' <summary>
    ''' Ports 5 to 8 trigger the check too, but it compares only ports 1 to 4 and the web port.
    ''' </summary>
    Private Sub numTCPport5_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport5.ValueChanged
        checkTCPport()
    End Sub
    Private Sub numTCPport6_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport6.ValueChanged
        checkTCPport()
    End Sub
    Private Sub numTCPport7_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport7.ValueChanged
        checkTCPport()
    End Sub
    Private Sub numTCPport8_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTCPport8.ValueChanged
        checkTCPport()
    End Sub
#End Region

#Region "TIPO MODULO"
    Private Sub initStatus()
        ' moduloZE4DI2AI2DO shows the Ethernet fields and the I/O, totals and counters.
        ' moduloZE2AI shows only the Ethernet fields. Any other type hides Ethernet and shows the
        ' rest. In every branch lblTestOut1 and txtFlagOutFail stay hidden.
        If moduloTipo = moduloZE4DI2AI2DO Then
            lblTestEth1.Visible = True
            lblTestEthIP.Visible = True
            lblTestEthMask.Visible = True
            lblTestEthGat.Visible = True
            lblTestEthMac.Visible = True
            txtTestIP.Visible = True
            txtTestMask.Visible = True
            txtTestGat.Visible = True
            txtTestMAC.Visible = True
            lblTestIn1.Visible = True
            lblTestIn2.Visible = True
            lblTestIn3.Visible = True
            lblTestIn4.Visible = True
            lblTestIn5.Visible = True
            lblTestIn6.Visible = True
            lblTestIn7.Visible = True
            txtTestDin1.Visible = True
            txtTestDin2.Visible = True
            txtTestDin3.Visible = True
            txtTestDin4.Visible = True
            txtTestTot1.Visible = True
            txtTestTot2.Visible = True
            txtTestTot3.Visible = True
            txtTestTot4.Visible = True
            numTestTot1.Visible = True
            numTestTot2.Visible = True
            numTestTot3.Visible = True
            numTestTot4.Visible = True
            btnTestTot1.Visible = True
            btnTestTot2.Visible = True
            btnTestTot3.Visible = True
            btnTestTot4.Visible = True
            txtTestCnt1.Visible = True
            txtTestCnt2.Visible = True
            txtTestCnt3.Visible = True
            txtTestCnt4.Visible = True
            numTestCnt1.Visible = True
            numTestCnt2.Visible = True
            numTestCnt3.Visible = True
            numTestCnt4.Visible = True
            btnTestCnt1.Visible = True
            btnTestCnt2.Visible = True
            btnTestCnt3.Visible = True
            btnTestCnt4.Visible = True
            lblTestOut1.Visible = False
            lblTestOut2.Visible = True
            lblTestOut3.Visible = True
            txtFlagOutFail.Visible = False
            txtTestOut1.Visible = True
            txtTestOut2.Visible = True
            btnTestOut1.Visible = True
            btnTestOut2.Visible = True
        ElseIf moduloTipo = moduloZE2AI Then
            lblTestEth1.Visible = True
            lblTestEthIP.Visible = True
            lblTestEthMask.Visible = True
            lblTestEthGat.Visible = True
            lblTestEthMac.Visible = True
            txtTestIP.Visible = True
            txtTestMask.Visible = True
            txtTestGat.Visible = True
            txtTestMAC.Visible = True
            lblTestIn1.Visible = False
            lblTestIn2.Visible = False
            lblTestIn3.Visible = False
            lblTestIn4.Visible = False
            lblTestIn5.Visible = False
            lblTestIn6.Visible = False
            lblTestIn7.Visible = False
            txtTestDin1.Visible = False
            txtTestDin2.Visible = False
            txtTestDin3.Visible = False
            txtTestDin4.Visible = False
            txtTestTot1.Visible = False
            txtTestTot2.Visible = False
            txtTestTot3.Visible = False
            txtTestTot4.Visible = False
            numTestTot1.Visible = False
            numTestTot2.Visible = False
            numTestTot3.Visible = False
            numTestTot4.Visible = False
            btnTestTot1.Visible = False
            btnTestTot2.Visible = False
            btnTestTot3.Visible = False
            btnTestTot4.Visible = False
            txtTestCnt1.Visible = False
            txtTestCnt2.Visible = False
            txtTestCnt3.Visible = False
            txtTestCnt4.Visible = False
            numTestCnt1.Visible = False
            numTestCnt2.Visible = False
            numTestCnt3.Visible = False
            numTestCnt4.Visible = False
            btnTestCnt1.Visible = False
            btnTestCnt2.Visible = False
            btnTestCnt3.Visible = False
            btnTestCnt4.Visible = False
            lblTestOut1.Visible = False
            lblTestOut2.Visible = False
            lblTestOut3.Visible = False
            txtFlagOutFail.Visible = False
            txtTestOut1.Visible = False
            txtTestOut2.Visible = False
            btnTestOut1.Visible = False
            btnTestOut2.Visible = False
        Else
            lblTestEth1.Visible = False
            lblTestEthIP.Visible = False
            lblTestEthMask.Visible = False
            lblTestEthGat.Visible = False
            lblTestEthMac.Visible = False
            txtTestIP.Visible = False
            txtTestMask.Visible = False
            txtTestGat.Visible = False
            txtTestMAC.Visible = False
            lblTestIn1.Visible = True
            lblTestIn2.Visible = True
            lblTestIn3.Visible = True
            lblTestIn4.Visible = True
            lblTestIn5.Visible = True
            lblTestIn6.Visible = True
            lblTestIn7.Visible = True
            txtTestDin1.Visible = True
            txtTestDin2.Visible = True
            txtTestDin3.Visible = True
            txtTestDin4.Visible = True
            txtTestTot1.Visible = True
            txtTestTot2.Visible = True
            txtTestTot3.Visible = True
            txtTestTot4.Visible = True
            numTestTot1.Visible = True
            numTestTot2.Visible = True
            numTestTot3.Visible = True
            numTestTot4.Visible = True
            btnTestTot1.Visible = True
            btnTestTot2.Visible = True
            btnTestTot3.Visible = True
            btnTestTot4.Visible = True
            txtTestCnt1.Visible = True
            txtTestCnt2.Visible = True
            txtTestCnt3.Visible = True
            txtTestCnt4.Visible = True
            numTestCnt1.Visible = True
            numTestCnt2.Visible = True
            numTestCnt3.Visible = True
            numTestCnt4.Visible = True
            btnTestCnt1.Visible = True
            btnTestCnt2.Visible = True
            btnTestCnt3.Visible = True
            btnTestCnt4.Visible = True
            lblTestOut1.Visible = False
            lblTestOut2.Visible = True
            lblTestOut3.Visible = True
            txtFlagOutFail.Visible = False
            txtTestOut1.Visible = True
            txtTestOut2.Visible = True
            btnTestOut1.Visible = True
            btnTestOut2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' For a value in 0..65535 this exchanges the two bytes, so a raw 0x0A00 read from the TCP map
    ''' gives 10.
    ''' </summary>
    Private Function swap16(ByVal v As Integer) As Integer
        Return v \ 256 + v Mod 256 * 256
    End Function

    Private Sub btnSelZE4DI2AI2DO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelZE4DI2AI2DO.Click
        ' Each selection button sets moduloTipo, sets stato to 7 with Next disabled and Back
        ' enabled, and then calls nuovaTab. The three handlers differ only in the module type.
        moduloTipo = moduloZE4DI2AI2DO
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub btnSelZE2AI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelZE2AI.Click
        moduloTipo = moduloZE2AI
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub btnSelZ4DI2AI2DO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelZ4DI2AI2DO.Click
        moduloTipo = moduloZ4DI2AI2DO
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
#End Region

#Region "PRESET TOTALIZZATORI E CONTATORI"
    Private Sub btnTestTot1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestTot1.Click
        ' The totalizer buttons pass items 0 to 3 and the counter buttons items 4 to 7, each with
        ' its box value as a Long.
        setTotCnt(0, Convert.ToInt64(numTestTot1.Value))
    End Sub
    Private Sub btnTestTot2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestTot2.Click
        setTotCnt(1, Convert.ToInt64(numTestTot2.Value))
    End Sub
    Private Sub btnTestTot3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestTot3.Click
        setTotCnt(2, Convert.ToInt64(numTestTot3.Value))
    End Sub
    Private Sub btnTestTot4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestTot4.Click
        setTotCnt(3, Convert.ToInt64(numTestTot4.Value))
    End Sub
    Private Sub btnTestCnt1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCnt1.Click
        setTotCnt(4, Convert.ToInt64(numTestCnt1.Value))
    End Sub
    Private Sub btnTestCnt2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCnt2.Click
        setTotCnt(5, Convert.ToInt64(numTestCnt2.Value))
    End Sub
    Private Sub btnTestCnt3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCnt3.Click
        setTotCnt(6, Convert.ToInt64(numTestCnt3.Value))
    End Sub
    Private Sub btnTestCnt4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCnt4.Click
        setTotCnt(7, Convert.ToInt64(numTestCnt4.Value))
    End Sub

    ''' <summary>
    ''' Presets one totalizer or counter with a three-register write at 1000. The first register is
    ''' a code of 15 + item, so 15 to 22; val follows as a high and a low 16-bit word.
    ''' </summary>
    Private Sub setTotCnt(ByVal item As Integer, ByVal val As Long)
        Try
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
            Dim comToUse As String = ricautComs(ricautIndCom)
            mCom.Serial_Open(comToUse, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000
            Dim reg(2) As Integer
            reg(0) = 15 + item
            ' For example, 100000 splits into 1 and 34464, since 1 * 65536 + 34464 = 100000.
            reg(1) = CInt(val \ 65536L)
            reg(2) = CInt(val Mod 65536L)
            ' On failure nothing is shown: the reply is not looked at, and an exception only
            ' closes the port.
            mRtu.Write_Multiple_Register(1000, 3, reg)
            mCom.Serial_Close()
        Catch ex As Exception
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
#End Region

End Class
