' Saves the wizard's instrument settings to .zsg INI files, restores them from a chosen file or
' from default_ini, and sends them to the device, or reads them back, over Modbus RTU. Combo boxes
' are stored as "text,index" by encodeCmb and restored by index alone through decodeCmb. Numeric
' controls store their Value directly. sendModbus opens the serial port from the cmbModbus*
' connection controls, writes the registers in a fixed order while advancing a progress bar, then
' writes a command register and closes the port. setFloat and getFloat split a Single across two
' 16-bit registers, with the word order chosen by ComboBoxFPConfig. The load and test handlers set
' stato and call nuovaTab to change the wizard page.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every setting under sezMain of the chosen file. All combo values go through
    ''' encodeCmb, so each written combo needs a selection; otherwise the Catch reports ErrSaveFile
    ''' and leaves a partly written file.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim dialogSave As New SaveFileDialog()
            dialogSave.Title = My.Resources.SelSaveFile
            dialogSave.InitialDirectory = wkdir
            dialogSave.Filter = "(*.zsg) | *.zsg"
            If dialogSave.ShowDialog() = DialogResult.OK Then
                Dim s As String = dialogSave.FileName
                ' Deleting and recreating the file gives the INI writes an empty file, so no keys
                ' from an earlier save are left behind.
                If IO.File.Exists(s) Then
                    IO.File.Delete(s)
                End If
                Dim fs As IO.FileStream
                ' create new file
                fs = IO.File.Create(s)
                fs.Close()
                ' encodeCmb cannot handle SelectedIndex -1, so an empty unit choice is forced to
                ' index 6 before saving. No other combo gets a default.
                If ComboBoxMeasureUnit.SelectedIndex = -1 Then
                    ComboBoxMeasureUnit.SelectedIndex = 6
                End If
                clsINI.INI_SCRIVI(s, sezMain, KeySampleNr, SampleNr.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyMode, encodeCmb(ComboBoxMode))
                clsINI.INI_SCRIVI(s, sezMain, KeyNoNcOut, encodeCmb(ComboBoxNoNcOut))
                clsINI.INI_SCRIVI(s, sezMain, KeyOutMode, encodeCmb(ComboBoxOutMode))
                clsINI.INI_SCRIVI(s, sezMain, KeyInOutSelect, encodeCmb(ComboBoxInOutSelect))
                clsINI.INI_SCRIVI(s, sezMain, KeySenseRatio, SenseRatio.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyCellFullScale, CellFullScale.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyKnownWeight, KnownWeight.Value)
                clsINI.INI_SCRIVI(s, sezMain, keyModConfiguration, encodeCmb(cmbMBon))
                clsINI.INI_SCRIVI(s, sezMain, KeyMaxOutWeight, MaxOutWeight.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyMinOutWeight, MinOutWeight.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyThreshold, Threshold.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyDWeight, DWeight.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyDTime, DTime.Value)
                clsINI.INI_SCRIVI(s, sezMain, KeyADCSpeed, encodeCmb(ComboBoxADCSpeed))
                clsINI.INI_SCRIVI(s, sezMain, KeyHysteresis, encodeCmb(ComboBoxHysteresis))
                clsINI.INI_SCRIVI(s, sezMain, KeyNumericUpDownResolution, NumericUpDownResolution.Value)
                clsINI.INI_SCRIVI(s, sezMain, keyModAddr, NumericUpDownModbusNewAddr.Value)
                clsINI.INI_SCRIVI(s, sezMain, keyModBaud, encodeCmb(ComboBoxNewBaud))
                clsINI.INI_SCRIVI(s, sezMain, keyModParity, encodeCmb(ComboBoxNewParity))
                clsINI.INI_SCRIVI(s, sezMain, keyModResponse, NumericUpDownDelay.Value)
                clsINI.INI_SCRIVI(s, sezMain, keyAnalogOutputType, encodeCmb(ComboBoxOutType))
                clsINI.INI_SCRIVI(s, sezMain, KeyMeasureUnit, encodeCmb(ComboBoxMeasureUnit))
                clsINI.INI_SCRIVI(s, sezMain, KeyADCPolarity, encodeCmb(ComboBoxADCPolarity))
                clsINI.INI_SCRIVI(s, sezMain, KeyFPConfig, encodeCmb(ComboBoxFPConfig))
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Produces "item text,index", for example "kg,3" when the fourth item reads "kg". With
    ''' SelectedIndex -1, Items(-1) throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String = ""
        s = c.Items(c.SelectedIndex)
        s = s & "," & String.Format("{0}", c.SelectedIndex)
        Return s
    End Function

    ''' <summary>
    ''' Only the part after the first comma is used: "kg,3" gives "3", which converts implicitly to
    ''' SelectedIndex 3. Item text with its own comma would leave a non-numeric remainder. An empty
    ''' value gives IndexOf -1, so Substring(0) returns "", and converting "" to Integer throws.
    ''' </summary>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        Dim x As String = s.Substring(s.IndexOf(",") + 1)
        c.SelectedIndex = x
    End Sub

    ''' <summary>
    ''' Restores the controls from a chosen file using the keys btnSaveCfgFile_Click writes. Each
    ''' string is converted implicitly on assignment. A missing key or a value outside a
    ''' NumericUpDown's Minimum..Maximum throws and stops the sequence, so the controls already set
    ''' keep their new values.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try
            Dim dialogLoad As New OpenFileDialog()
            dialogLoad.CheckFileExists = True
            dialogLoad.Multiselect = False
            dialogLoad.Title = My.Resources.SelLoadFile
            dialogLoad.InitialDirectory = wkdir
            dialogLoad.Filter = "(*.zsg) | *.zsg"
            If dialogLoad.ShowDialog() = DialogResult.OK Then
                Dim s As String = dialogLoad.FileName
                SampleNr.Value = clsINI.INI_LEGGI(s, sezMain, KeySampleNr, "")
                decodeCmb(ComboBoxMode, clsINI.INI_LEGGI(s, sezMain, KeyMode, ""))
                decodeCmb(ComboBoxNoNcOut, clsINI.INI_LEGGI(s, sezMain, KeyNoNcOut, ""))
                decodeCmb(ComboBoxOutMode, clsINI.INI_LEGGI(s, sezMain, KeyOutMode, ""))
                decodeCmb(ComboBoxInOutSelect, clsINI.INI_LEGGI(s, sezMain, KeyInOutSelect, ""))
                SenseRatio.Value = clsINI.INI_LEGGI(s, sezMain, KeySenseRatio, "")
                CellFullScale.Value = clsINI.INI_LEGGI(s, sezMain, KeyCellFullScale, "")
                KnownWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyKnownWeight, "")
                MaxOutWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyMaxOutWeight, "")
                MinOutWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyMinOutWeight, "")
                Threshold.Value = clsINI.INI_LEGGI(s, sezMain, KeyThreshold, "")
                DWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyDWeight, "")
                DTime.Value = clsINI.INI_LEGGI(s, sezMain, KeyDTime, "")
                decodeCmb(ComboBoxADCSpeed, clsINI.INI_LEGGI(s, sezMain, KeyADCSpeed, ""))
                decodeCmb(ComboBoxHysteresis, clsINI.INI_LEGGI(s, sezMain, KeyHysteresis, ""))
                NumericUpDownResolution.Value = clsINI.INI_LEGGI(s, sezMain, KeyNumericUpDownResolution, "")
                decodeCmb(cmbMBon, clsINI.INI_LEGGI(s, sezMain, keyModConfiguration, ""))
                NumericUpDownModbusNewAddr.Value = clsINI.INI_LEGGI(s, sezMain, keyModAddr, "")
                decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(s, sezMain, keyModBaud, ""))
                decodeCmb(ComboBoxMeasureUnit, clsINI.INI_LEGGI(s, sezMain, KeyMeasureUnit, ""))
                decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(s, sezMain, keyModParity, ""))
                NumericUpDownDelay.Value = clsINI.INI_LEGGI(s, sezMain, keyModResponse, "")
                decodeCmb(ComboBoxOutType, clsINI.INI_LEGGI(s, sezMain, keyAnalogOutputType, ""))
                decodeCmb(ComboBoxMeasureUnit, clsINI.INI_LEGGI(s, sezMain, KeyMeasureUnit, ""))
                decodeCmb(ComboBoxADCPolarity, clsINI.INI_LEGGI(s, sezMain, KeyADCPolarity, ""))
                decodeCmb(ComboBoxFPConfig, clsINI.INI_LEGGI(s, sezMain, KeyFPConfig, ""))
                ' Moves the wizard to page state 9, the same state used after reading the settings
                ' from the instrument. Back is enabled and forward is disabled there.
                stato = 9
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same key sequence as btnLoadFile_Click, but read from default_ini without a dialog and
    ''' without changing the wizard page. Errors are reported with ErrLoadFileDef.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim s As String = default_ini
            SampleNr.Value = clsINI.INI_LEGGI(s, sezMain, KeySampleNr, "")
            decodeCmb(ComboBoxMode, clsINI.INI_LEGGI(s, sezMain, KeyMode, ""))
            decodeCmb(ComboBoxNoNcOut, clsINI.INI_LEGGI(s, sezMain, KeyNoNcOut, ""))
            decodeCmb(ComboBoxOutMode, clsINI.INI_LEGGI(s, sezMain, KeyOutMode, ""))
            decodeCmb(ComboBoxInOutSelect, clsINI.INI_LEGGI(s, sezMain, KeyInOutSelect, ""))
            SenseRatio.Value = clsINI.INI_LEGGI(s, sezMain, KeySenseRatio, "")
            CellFullScale.Value = clsINI.INI_LEGGI(s, sezMain, KeyCellFullScale, "")
            KnownWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyKnownWeight, "")
            MaxOutWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyMaxOutWeight, "")
            MinOutWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyMinOutWeight, "")
            Threshold.Value = clsINI.INI_LEGGI(s, sezMain, KeyThreshold, "")
            DWeight.Value = clsINI.INI_LEGGI(s, sezMain, KeyDWeight, "")
            DTime.Value = clsINI.INI_LEGGI(s, sezMain, KeyDTime, "")
            decodeCmb(ComboBoxADCSpeed, clsINI.INI_LEGGI(s, sezMain, KeyADCSpeed, ""))
            decodeCmb(ComboBoxHysteresis, clsINI.INI_LEGGI(s, sezMain, KeyHysteresis, ""))
            NumericUpDownResolution.Value = clsINI.INI_LEGGI(s, sezMain, KeyNumericUpDownResolution, "")
            decodeCmb(cmbMBon, clsINI.INI_LEGGI(s, sezMain, keyModConfiguration, ""))
            NumericUpDownModbusNewAddr.Value = clsINI.INI_LEGGI(s, sezMain, keyModAddr, "")
            decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(s, sezMain, keyModBaud, ""))
            decodeCmb(ComboBoxMeasureUnit, clsINI.INI_LEGGI(s, sezMain, KeyMeasureUnit, ""))
            decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(s, sezMain, keyModParity, ""))
            NumericUpDownDelay.Value = clsINI.INI_LEGGI(s, sezMain, keyModResponse, "")
            decodeCmb(ComboBoxOutType, clsINI.INI_LEGGI(s, sezMain, keyAnalogOutputType, ""))
            decodeCmb(ComboBoxMeasureUnit, clsINI.INI_LEGGI(s, sezMain, KeyMeasureUnit, ""))
            decodeCmb(ComboBoxADCPolarity, clsINI.INI_LEGGI(s, sezMain, KeyADCPolarity, ""))
            decodeCmb(ComboBoxFPConfig, clsINI.INI_LEGGI(s, sezMain, KeyFPConfig, ""))
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to page state 10 and starts Timer4. Forward is disabled, so only Back leaves this
    ''' page.
    ''' </summary>
    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        stato = 10
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Splits a value into a high and a low 16-bit word: 70000 gives reply(ind)=1 and
    ''' reply(ind+1)=4464. getUnsignedLong reverses this.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = v \ 65536
        reply(ind + 1) = CType(v Mod 65536, Integer)
    End Sub

    ''' <summary>
    ''' Returns True only if every checked write got a non-empty reply. Each failure goes through
    ''' sendModbusError, which closes the port. sh controls whether the success or error message is
    ''' shown.
    ''' </summary>
    Public Function sendModbus(ByRef pBar As System.Windows.Forms.ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' Closing first makes Serial_Open below apply the current combo settings, even if an
            ' earlier call left the port open.
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            ' The baud text is cut at its first space, so an item such as "9600 baud" gives
            ' "9600". Text with no space makes Substring(0, -1) throw.
            Dim s As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            s = s.Substring(0, s.IndexOf(" "))
            Dim p As IO.Ports.Parity
            ' Parity index 0 means None and 2 means Even. Any other index, including 1 and -1,
            ' falls through to Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                p = IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = IO.Ports.Parity.Even
            Else
                p = IO.Ports.Parity.Odd
            End If
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), s, p, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000
            Dim data(-1) As Integer
            Dim reply(-1) As Byte
            data = New Integer(0) {}
            ' Register 2 depends on the firmware number. For fw of 1008 or less it is not written
            ' at all. From 1009 to 2910 it gets the polarity index only. From 2911 up, the FP
            ' word-order index goes in the high byte: polarity 1 with FPConfig 1 gives 1 + 256 =
            ' 257.
            If fw > 1008 And fw < 2911 Then
                data(0) = ComboBoxADCPolarity.SelectedIndex
                reply = mRtu.Write_Single_Register(2, data(0))
                ' An empty reply array is how a failed write shows here, so the send is abandoned
                ' at that point.
                If reply.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
            ElseIf fw >= 2911 Then
                data(0) = ComboBoxADCPolarity.SelectedIndex + ComboBoxFPConfig.SelectedIndex * &H100
                reply = mRtu.Write_Single_Register(2, data(0))
                If reply.Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
            End If
            data = New Integer(0) {}
            data(0) = SampleNr.Value
            reply = mRtu.Write_Single_Register(60, data(0))
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 10
            ' Packs register 58 as resolution/1000*256, then sets bit 15 when hysteresis index is
            ' 0, ORs in the output-mode index, and sets bit 7 when NoNc index is 1. Resolution
            ' 1000, hysteresis 0, mode 2, NoNc 1 give 0x100 | 0x8000 | 2 | 0x80 = 0x8182.
            data(0) = CType(NumericUpDownResolution.Value / 1000 * 256, Integer)
            If ComboBoxHysteresis.SelectedIndex = 0 Then
                data(0) = data(0) Or &H8000
            End If
            data(0) = data(0) Or ComboBoxOutMode.SelectedIndex
            If ComboBoxNoNcOut.SelectedIndex = 1 Then
                data(0) = data(0) Or &H80
            End If

            reply = mRtu.Write_Single_Register(58, data(0))
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ' Three Singles, each two registers wide, occupy six consecutive registers starting at
            ' 43, at data offsets 0, 2 and 4.
            data = New Integer(6) {}
            setFloat(data, 0, SenseRatio.Value)
            setFloat(data, 2, CellFullScale.Value)
            setFloat(data, 4, KnownWeight.Value)
            reply = mRtu.Write_Multiple_Register(43, 6, data)
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 20
            ' Max and min output weight fill four registers from 0x31 (49). The next block,
            ' threshold and DWeight, starts at 0x35 (53).
            data = New Integer(4) {}
            setFloat(data, 0, MaxOutWeight.Value)
            setFloat(data, 2, MinOutWeight.Value)
            reply = mRtu.Write_Multiple_Register(&H31, 4, data)
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 30
            data = New Integer(4) {}
            setFloat(data, 0, Threshold.Value)
            setFloat(data, 2, DWeight.Value)
            reply = mRtu.Write_Multiple_Register(&H35, 4, data)
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 50
            data = New Integer(0) {}
            ' Each ADC speed index 0 to 6 maps to a fixed register code. Any other index, -1
            ' included, sends &HED.
            If ComboBoxADCSpeed.SelectedIndex = 0 Then
                data(0) = &H1B
            ElseIf ComboBoxADCSpeed.SelectedIndex = 1 Then
                data(0) = &H37
            ElseIf ComboBoxADCSpeed.SelectedIndex = 2 Then
                data(0) = 82
            ElseIf ComboBoxADCSpeed.SelectedIndex = 3 Then
                data(0) = &H6D
            ElseIf ComboBoxADCSpeed.SelectedIndex = 4 Then
                data(0) = &H9B
            ElseIf ComboBoxADCSpeed.SelectedIndex = 5 Then
                data(0) = &HB7
            ElseIf ComboBoxADCSpeed.SelectedIndex = 6 Then
                data(0) = &HD2
            Else
                data(0) = &HED
            End If
            reply = mRtu.Write_Single_Register(&H3B, data(0))
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 70
            data = New Integer(0) {}
            data(0) = DTime.Value
            reply = mRtu.Write_Single_Register(&H39, data(0))
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar.Value = 80
            data = New Integer(1) {}
            ' Registers 3 and 4 carry the device's new communication settings taken from the
            ' separate "New" controls, while this session still uses the cmbModbus* ones. Address
            ' 5 with parity index 2 gives 5*256+2 = 1282. The baud index goes in the high byte of
            ' the second word and the delay is added into its low part.
            data(0) = NumericUpDownModbusNewAddr.Value * 256
            data(0) = data(0) + ComboBoxNewParity.SelectedIndex
            data(1) = ComboBoxNewBaud.SelectedIndex * &H100
            data(1) += NumericUpDownDelay.Value
            reply = mRtu.Write_Multiple_Register(3, 2, data)
            If reply.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ' The reply to this command write is not checked. After the timeout is raised to 4000,
            ' a read of register 0 follows. Its result does not change the True returned; only an
            ' exception from either call leads to the Catch.
            reply = mRtu.Write_Single_Register(67, 43948)
            mRtu.Timeout = 4000
            Dim tryy As Integer() = New Integer(1) {}
            tryy = mRtu.Read_Holding_Registers(0, 1)
            pBar.Value = 100
            mCom.Serial_Close()
            If sh Then
                visualizzaMsg(My.Resources.SendOk)
            End If
            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the port like sendModbus and writes only the register-67 command. Exceptions are
    ''' swallowed, and Finally closes the port in every case.
    ''' </summary>
    Public Sub sendReset()
        Try
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            Dim s As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            s = s.Substring(0, s.IndexOf(" "))
            Dim p As IO.Ports.Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                p = IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = IO.Ports.Parity.Even
            Else
                p = IO.Ports.Parity.Odd
            End If
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), s, p, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000
            Dim reply(-1) As Byte

            reply = mRtu.Write_Single_Register(67, 43948)
        Catch ex As Exception
        Finally
            If mCom.Serial_isOpen Then mCom.Serial_Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reverses setFloat using the same ComboBoxFPConfig word order. An empty reply yields 0.
    ''' Fix(x/256) and Mod 256 split each register into its high and low byte.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim t() As Byte = New Byte(3) {}
        If reply.Length = 0 Then Return 0
        If ComboBoxFPConfig.SelectedIndex = 0 Then
            t(1) = CType(Fix(reply(ind + 1) / 256), Byte)
            t(0) = CType(reply(ind + 1) Mod 256, Byte)
            t(3) = CType(Fix(reply(ind) / 256), Byte)
            t(2) = CType(reply(ind) Mod 256, Byte)
            getFloat = BitConverter.ToSingle(t, 0)
        Else
            t(1) = CType(Fix(reply(ind) / 256), Byte)
            t(0) = CType(reply(ind) Mod 256, Byte)
            t(3) = CType(Fix(reply(ind + 1) / 256), Byte)
            t(2) = CType(reply(ind + 1) Mod 256, Byte)
            getFloat = BitConverter.ToSingle(t, 0)
        End If
    End Function

    ''' <summary>
    ''' For 1.0 on a little-endian machine, GetBytes gives 00 00 80 3F. With FPConfig index 0 this
    ''' sends reply(ind)=&amp;H3F80 and reply(ind+1)=0; any other index swaps the two words.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Integer, ByVal ind As Integer, ByVal s As Single)
        Dim t() As Byte = BitConverter.GetBytes(s)
        If ComboBoxFPConfig.SelectedIndex = 0 Then
            reply(ind + 1) = t(1) * &H100 + t(0)
            reply(ind) = t(3) * &H100 + t(2)
        Else
            reply(ind) = t(1) * &H100 + t(0)
            reply(ind + 1) = t(3) * &H100 + t(2)
        End If
    End Sub

    ''' <summary>
    ''' ex is Nothing when the failure is an empty reply rather than an exception. The port is
    ''' closed even when no message is shown.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
        End If
        If sh Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

    ''' <summary>
    ''' Load buttons are disabled while receiveModbus runs. Success goes to state 9, as after
    ''' loading a file. Failure returns to state 1 and shows the not-connected status. Afterwards
    ''' the buttons are re-enabled and the progress bar is reset and hidden.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        If receiveModbus() Then
            ' aggiorno stato pdg
            stato = 9
            nuovaTab()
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
    ''' Combines high and low words as reply(ind)*65536 + reply(ind+1). The Long literal keeps the
    ''' product from overflowing Integer: 1 and 4464 give 70000.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer) As ULong
        getUnsignedLong = CType(reply(ind) * 65536L + reply(ind + 1), ULong)
    End Function

End Class
