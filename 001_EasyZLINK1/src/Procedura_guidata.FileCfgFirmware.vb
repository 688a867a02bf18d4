' Loads and saves the wizard's settings in an INI file, searches the serial ports automatically,
' and updates the device firmware through its bootloader. A firmware update runs as a chain driven
' by timers. btnSelectFWUpdate_Click loads the hex image and creates serialCommProc.
' btnSendUpdateFw_Click starts the erase, which Timer6 polls until doneDelete starts the write.
' Timer1 polls the write until doneUpdate resets the MCU. Timer5 calls ResponseTimeoutCheck
' whenever a port is open. The erase fills the first 30% of barUpdate and the write fills the
' remaining 70%.
Imports System.Threading
Imports System.IO.Ports
Imports ControlliUtente

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every value is read with an empty default and converted implicitly to the type of the target
    ''' control or field, so each key is expected to be present in the file.
    ''' </summary>
    Private Sub loadCfg(ByRef f As String)

        Dim i As Integer

        Dim dig As clsDigitale
        Dim analo As clsAnalogica
        Dim sez As String

        ' The flag stays cleared for the whole load and is set again at the end, so other code
        ' that checks cmbFunzEnabled can tell that the combos are being changed by a load.
        cmbFunzEnabled = False
        decodeCmb(ComboBoxBaudFisico, clsINI.INI_LEGGI(f, sezMain, keyBaudFisico, ""))
        decodeCmb(ComboBoxParityFisico, clsINI.INI_LEGGI(f, sezMain, keyParityFisico, ""))
        NumericUpDownBitStopFisico.Value = clsINI.INI_LEGGI(f, sezMain, keyBitStopFisico, "")

        decodeCmb(cmbFunzionamento, clsINI.INI_LEGGI(f, sezMain, keyFunzionamento, ""))
        ' The operating mode has to be decoded before this branch, because the branch chooses the
        ' bridge or remote initialisation from its index (0 means bridge).
        If cmbFunzionamento.SelectedIndex = 0 Then
            cmbFunzInitBridge()
        Else
            cmbFunzInitRemote()
        End If

        decodeCmb(ComboBoxTipoMSSL, clsINI.INI_LEGGI(f, sezMain, keyTipoMSSL, ""))

        NumericUpDownQuarantena.Value = clsINI.INI_LEGGI(f, sezMain, keyNumericUpDownQuarantena, "")
        NumericUpDownTimeoutDiscovery.Value = clsINI.INI_LEGGI(f, sezMain, keyNumericUpDownTimeoutDiscovery, "")
        NumericUpDownRetryRadio.Value = clsINI.INI_LEGGI(f, sezMain, keyRetryRadio, "")
        NumericUpDownRetryPercorso.Value = clsINI.INI_LEGGI(f, sezMain, keyRetryPercorso, "")
        TrackBarTimeoutRadio.Value = clsINI.INI_LEGGI(f, sezMain, keyTimeoutRadio, "")
        TrackBarTimeoutBus.Value = clsINI.INI_LEGGI(f, sezMain, keyTimeoutBus, "")

        decodeCmb(ComboBoxCifraturaRadio, clsINI.INI_LEGGI(f, sezMain, keyCifraturaRadio, ""))
        NumericUpDownChiaveRete.Value = clsINI.INI_LEGGI(f, sezMain, keyChiaveRete, "")

        'REMIO
        numRemIOdelay.Value = clsINI.INI_LEGGI(f, sezMain, keyRemIOdelay, "")
        numRemIOntent.Value = clsINI.INI_LEGGI(f, sezMain, keyRemIOntent, "")
        numRemIOtmo.Value = clsINI.INI_LEGGI(f, sezMain, keyRemIOtmo, "")

        ' The count stored in the main section decides how many numbered sections are read; a
        ' count of 0 reads none, and digitali must have at least this many slots.
        numDigitali = clsINI.INI_LEGGI(f, sezMain, keyRemIOndigitali, "")
        For i = 1 To numDigitali
            digitali(i - 1) = New clsDigitale
            dig = digitali(i - 1)
            ' The sections are numbered from 1 while the array index is 0-based; for example the
            ' third entry, i = 3, goes into digitali(2) and is read from the section sezDigitale
            ' followed by "3".
            sez = String.Format("{0}{1}", sezDigitale, i)
            dig.tipo = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleTipo, "")
            dig.srgDispositivo = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleSrgDispositivo, "")
            dig.srgNome = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleSrgNome, "")
            dig.srgMBtype = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleSrgMBtype, "")
            dig.srgMBaddr = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleSrgMBaddr, "")
            dig.srgMBreg = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleSrgMBreg, "")
            dig.srgMBbit = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleSrgMBbit, "")
            dig.dstDispositivo = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleDstDispositivo, "")
            dig.dstNome = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleDstNome, "")
            dig.dstMBtype = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleDstMBtype, "")
            dig.dstMBaddr = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleDstMBaddr, "")
            dig.dstMBreg = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleDstMBreg, "")
            dig.dstMBbit = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleDstMBbit, "")
            dig.invert = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleInvert, "")
            dig.fault = clsINI.INI_LEGGI(f, sez, keyRemIOdigitaleFault, "")
        Next

        ' Analog entries have no bit keys; instead they carry four scale values and a fault mode.
        numAnalogiche = clsINI.INI_LEGGI(f, sezMain, keyRemIOnanalogiche, "")
        For i = 1 To numAnalogiche
            analogiche(i - 1) = New clsAnalogica
            analo = analogiche(i - 1)
            sez = String.Format("{0}{1}", sezAnalogica, i)
            analo.tipo = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaTipo, "")
            analo.srgDispositivo = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaSrgDispositivo, "")
            analo.srgNome = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaSrgNome, "")
            analo.srgMBtype = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaSrgMBtype, "")
            analo.srgMBaddr = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaSrgMBaddr, "")
            analo.srgMBreg = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaSrgMBreg, "")
            analo.dstDispositivo = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaDstDispositivo, "")
            analo.dstNome = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaDstNome, "")
            analo.dstMBtype = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaDstMBtype, "")
            analo.dstMBaddr = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaDstMBaddr, "")
            analo.dstMBreg = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaDstMBreg, "")
            ' The scala slots are fixed: 0 and 1 hold the start and end of the input range, and 2
            ' and 3 hold the start and end of the output range, matching the order that saveCFG
            ' writes.
            analo.scala(0) = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaScalaInBegin, "")
            analo.scala(1) = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaScalaInEnd, "")
            analo.scala(2) = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaScalaOutBegin, "")
            analo.scala(3) = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaScalaOutEnd, "")
            analo.fault = clsINI.INI_LEGGI(f, sez, keyRemIOanalogicaFault, "")
            analo.faultMode = clsINI.INI_LEGGI(f, sez, KeyRemIOanalogicaFaultMode, "")
        Next

        ' The flag is set again only when the load finishes; an exception part way through would
        ' leave it cleared.
        cmbFunzEnabled = True

    End Sub

    ''' <summary>
    ''' Writes the same keys that loadCfg reads, so a file saved here loads back into the same
    ''' controls and arrays. The order of keys within a section does not matter, because each value
    ''' is found by its key.
    ''' </summary>
    Private Sub saveCFG(ByRef f As String)
        Dim i As Integer
        Dim dig As clsDigitale
        Dim analo As clsAnalogica
        Dim sez As String

        clsINI.INI_SCRIVI(f, sezMain, keyBaudFisico, encodeCmb(ComboBoxBaudFisico))
        clsINI.INI_SCRIVI(f, sezMain, keyParityFisico, encodeCmb(ComboBoxParityFisico))
        clsINI.INI_SCRIVI(f, sezMain, keyBitStopFisico, NumericUpDownBitStopFisico.Value)

        clsINI.INI_SCRIVI(f, sezMain, keyTipoMSSL, encodeCmb(ComboBoxTipoMSSL))
        clsINI.INI_SCRIVI(f, sezMain, keyFunzionamento, encodeCmb(cmbFunzionamento))

        clsINI.INI_SCRIVI(f, sezMain, keyNumericUpDownQuarantena, NumericUpDownQuarantena.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyNumericUpDownTimeoutDiscovery, NumericUpDownTimeoutDiscovery.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyRetryRadio, NumericUpDownRetryRadio.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyRetryPercorso, NumericUpDownRetryPercorso.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyTimeoutRadio, TrackBarTimeoutRadio.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyCifraturaRadio, encodeCmb(ComboBoxCifraturaRadio))
        clsINI.INI_SCRIVI(f, sezMain, keyTimeoutBus, TrackBarTimeoutBus.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyChiaveRete, NumericUpDownChiaveRete.Value)


        'REMIO 
        clsINI.INI_SCRIVI(f, sezMain, keyRemIOdelay, numRemIOdelay.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyRemIOntent, numRemIOntent.Value)
        clsINI.INI_SCRIVI(f, sezMain, keyRemIOtmo, numRemIOtmo.Value)

        ' The count is written first and the loop writes sections 1 to numDigitali. Numbered
        ' sections above the count, left over from an earlier, longer save, stay in the file, but
        ' loadCfg ignores them because it reads only up to the count.
        clsINI.INI_SCRIVI(f, sezMain, keyRemIOndigitali, numDigitali)
        For i = 1 To numDigitali
            dig = digitali(i - 1)
            sez = String.Format("{0}{1}", sezDigitale, i)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleTipo, dig.tipo)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleSrgDispositivo, dig.srgDispositivo)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleSrgNome, dig.srgNome)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleSrgMBtype, dig.srgMBtype)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleSrgMBaddr, dig.srgMBaddr)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleSrgMBreg, dig.srgMBreg)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleSrgMBbit, dig.srgMBbit)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleDstDispositivo, dig.dstDispositivo)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleDstNome, dig.dstNome)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleDstMBtype, dig.dstMBtype)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleDstMBaddr, dig.dstMBaddr)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleDstMBreg, dig.dstMBreg)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleDstMBbit, dig.dstMBbit)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleInvert, dig.invert)
            clsINI.INI_SCRIVI(f, sez, keyRemIOdigitaleFault, dig.fault)
        Next

        clsINI.INI_SCRIVI(f, sezMain, keyRemIOnanalogiche, numAnalogiche)
        For i = 1 To numAnalogiche
            analo = analogiche(i - 1)
            sez = String.Format("{0}{1}", sezAnalogica, i)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaTipo, analo.tipo)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaSrgDispositivo, analo.srgDispositivo)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaSrgNome, analo.srgNome)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaSrgMBtype, analo.srgMBtype)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaSrgMBaddr, analo.srgMBaddr)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaSrgMBreg, analo.srgMBreg)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaDstDispositivo, analo.dstDispositivo)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaDstNome, analo.dstNome)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaDstMBtype, analo.dstMBtype)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaDstMBaddr, analo.dstMBaddr)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaDstMBreg, analo.dstMBreg)
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaScalaInBegin, analo.scala(0))
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaScalaInEnd, analo.scala(1))
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaScalaOutBegin, analo.scala(2))
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaScalaOutEnd, analo.scala(3))
            clsINI.INI_SCRIVI(f, sez, keyRemIOanalogicaFault, analo.fault)
            clsINI.INI_SCRIVI(f, sez, KeyRemIOanalogicaFaultMode, analo.faultMode)
        Next
    End Sub

    ''' <summary>
    ''' Prepares the automatic search and hands it to Timer7. The port and address state is reset
    ''' here so that each search starts from the first combination.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        stato = Statos.ConnettoreBluetooth

        nuovaTab()
        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0

        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0

        ' Sorting and then reversing puts the ports in descending text order, so the search starts
        ' from the port whose name sorts last.
        ricautComs = mCom.Get_Serial()
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        If ricautComs.Length > 0 Then
            ricautIndCom = 0
            ra_index = 0
            ra_newAddr = False
            Dim i As Integer
            Dim cnt As Integer = 0
            Dim x As String
            Dim p0 As String
            Dim p1 As String
            'conta permutazioni
            For i = 0 To ra_values.Length - 1
                'elemento = indice di porta + indirizzo ZLK1 + baudrate + parità + numero di bit di stop + maschera dei 16 indirizzi radio
                x = ra_values(i)
                ' The two Substring calls drop the first two comma-separated fields, so the rest
                ' must be a range "a-b" with nothing after it. For example "x,y,1-5" leaves "1-5"
                ' and adds 5 to cnt.
                x = x.Substring(x.IndexOf(",") + 1)
                x = x.Substring(x.IndexOf(",") + 1)
                p0 = x.Substring(0, x.IndexOf("-"))
                p1 = x.Substring(x.IndexOf("-") + 1)
                cnt += CInt(p1) - CInt(p0) + 1
            Next
            'numero di elementi
            ra_total = ricautComs.Length * cnt
            'prima tentativo
            ra_tent = 1
            ' Timer7's handler carries out the search one step at a time, using the indexes, flags
            ' and attempt number set above.
            Timer7.Start()
        Else
            ' With no serial ports found, the wizard returns to the disconnected state, and only
            ' the Back button stays enabled.
            stato = Statos.ConnettoreDisconnesso
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Returns -1 when the device answers as a bootloader and retrieveInfo gets a reply, after the
    ''' wizard has switched to the firmware update page; otherwise it returns 0 with the port closed
    ''' and Timer5 stopped.
    ''' </summary>
    Private Function checkFWoBL(p As String) As Integer
        ' Timer5 runs ResponseTimeoutCheck while the port is open, so that requests without an
        ' answer can time out.
        Timer5.Start()
        serialCommProc = New SerialCommandProcessor(hexImage) 'hexImage is a global variable                                            
        serialCommProc.PortName = p

        serialCommProc.PortOpen()
        serialCommProc.SendModbusEnable()
        ' The 5-second pause gives the device time to act on the Modbus enable before the
        ' bootloader check.
        Thread.Sleep(5000)
        If (serialCommProc.CheckBL) Then
            serialCommProc.portClose()
            Timer5.Stop()
            ' retrieveInfo opens the port itself, so it must be closed first. A result of 2 means
            ' no reply, and in that case the code falls through to the normal close and returns 0.
            If retrieveInfo() <> 2 Then
                stato = Statos.UpdateFirmware
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                ButtonHome.Enabled = False
                btnSendUpdateFw.Enabled = False
                txtFwCode.Visible = False
                lblFwCode.Visible = False
                Return -1
            End If
        End If
        serialCommProc.portClose()
        Timer5.Stop()
        Return 0
    End Function
    ''' <summary>
    ''' Returns 2 when the reply is empty, 0 when the reply equals 65535 as a number, and 1 when the
    ''' reply is shown as the firmware version. Only the 1 path stops Timer5; every path closes the
    ''' port.
    ''' </summary>
    Private Function retrieveInfo() As Integer
        serialCommProc.PortOpen()
        Timer5.Start()
        serialCommProc.GetInfo()
        ' The one-second pause gives the reply time to arrive before getOutput is read.
        Thread.Sleep(1000)
        Dim y As String = serialCommProc.getOutput

        If y = "" Then
            serialCommProc.portClose()
            Return 2
        ElseIf y = 65535 Then
            serialCommProc.portClose()
            Return 0
        Else
            txtFWVersion.Text = y
            Timer5.Stop()
            serialCommProc.portClose()
            Return 1
        End If

    End Function
    ''' <summary>
    ''' The filter accepts only files named zlink1.hex, and the dialog starts in the program's own
    ''' folder.
    ''' </summary>
    Private Sub btnSelectFWUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFWUpdate.Click
        openFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        openFileDialog1.Filter = "Hex files (zlink1.hex)|zlink1.hex"
        openFileDialog1.ShowReadOnly = True
        openFileDialog1.ReadOnlyChecked = True
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True


        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then

            Dim result As HexImage.FileOpenResult = hexImage.OpenHexFile(openFileDialog1)

            barvalue = hexImage.getProgress

            ' Only ReadSuccess and ReadError change fileOk; any other result leaves the earlier
            ' value in place.
            If (result = HexImage.FileOpenResult.ReadSuccess) Then
                fileOk = True

                btnSendUpdateFw.Enabled = True
                txtFwCode.Visible = True
                lblFwCode.Visible = True
                txtFwCode.Text = String.Format("{0}", hexImage.AppFWbuild)
                ' A new processor is built around the image just loaded and bound to the port
                ' selected in cmbModbusCom, which is where the update will be sent.
                serialCommProc = New SerialCommandProcessor(hexImage)
                serialCommProc.PortName = cmbModbusCom.Items.Item(cmbModbusCom.SelectedIndex)

            ElseIf (result = HexImage.FileOpenResult.ReadError) Then
                fileOk = False

            End If
        End If
    End Sub
    ''' <summary>
    ''' After the user confirms, all navigation is locked. The device is put into its bootloader if
    ''' it is not there already, its presence is checked, and the flash erase starts. Timer6 then
    ''' follows the erase.
    ''' </summary>
    Private Sub btnSendUpdateFw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendUpdateFw.Click

        If visualizzaConfermaMsg(My.Resources.UpdateWarn) Then
            ButtonHome.Enabled = False
            btnAvanti.Enabled = False
            btnIndietro.Enabled = False
            btnSelectFWUpdate.Enabled = False
            btnSendUpdateFw.Enabled = False
            barUpdate.Value = 0

            ' updateBLon marks that the device is already in its bootloader, so no Modbus command
            ' is needed to get there.
            If updateBLon Then
                'ok already in BL: do nothing
            Else
                'creare comando per invio bytes per accendere modbus in BL
                If Not sendModbusToBL(False) Then
                    visualizzaMsg(My.Resources.Errore)
                    sbloccaAggiornamento()
                    Exit Sub
                End If
            End If

            ' The two-second pause gives the device time to enter the bootloader before the port
            ' is opened.
            Thread.Sleep(2000)

            ' appLength is the divisor that Timer1 uses to turn the current write address into the
            ' 30 to 100% part of the progress bar.
            appLength = hexImage.AppFWendAddr - hexImage.AppFWstartAddr


            ' counter counts the Timer1 ticks in a row in which the progress bar did not move; it
            ' must start at 0 for every update.
            counter = 0
            serialCommProc.PortOpen()
            ' Both timers start before the bootloader check, so erase polling and response
            ' timeouts are already running when DeleteAll is sent.
            Timer6.Start()
            Timer5.Start()
            If (Not serialCommProc.CheckBL) Then
                'give an error message
                visualizzaMsg(My.Resources.Errore)
                serialCommProc.CloseSerialPort()
                sbloccaAggiornamento()

            Else

                Thread.Sleep(1000)
                barUpdate.Visible = True
                ' DeleteAll starts erasing the application flash; Timer6 watches
                ' getDeletedAllPages and getdeletingRegister to follow it.
                serialCommProc.DeleteAll()
            End If
        Else
            'do nothing
        End If
    End Sub

    ''' <summary>
    ''' Polls for requests whose reply is overdue while any serial operation in this file is
    ''' running.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If serialCommProc IsNot Nothing Then serialCommProc.ResponseTimeoutCheck()
    End Sub

    'when backgroundworker starts now I check the hexfiles 
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on the worker thread. It loads the hex file and sets fileOk, which
        ' RunWorkerCompleted reads afterwards.
        Dim result As HexImage.FileOpenResult = hexImage.OpenHexFile(openFileDialog1)
        barvalue = hexImage.getProgress

        If (result = HexImage.FileOpenResult.ReadSuccess) Then
            ' The pending request on the processor is finished both on success and on read error.
            serialCommProc.FinishPriorPendingRequest()
            fileOk = True

        ElseIf (result = HexImage.FileOpenResult.ReadError) Then

            serialCommProc.FinishPriorPendingRequest()
            fileOk = False
        End If

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The result comes only from fileOk, so if the load returned neither ReadSuccess nor
        ' ReadError, the value from the last load decides which message is shown.
        If (fileOk = True) Then
            visualizzaMsg(My.Resources.HexSuccess)
            btnSendUpdateFw.Enabled = True
            ' This shows AppFWcode, whereas btnSelectFWUpdate_Click shows AppFWbuild in the same
            ' box.
            txtFwCode.Text = hexImage.AppFWcode.ToString

        Else
            visualizzaMsg(My.Resources.HexFail)
            btnSendUpdateFw.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Erase phase: when all pages are deleted it moves on to writing; until then it maps the page
    ''' being erased onto 0 to 30% of the progress bar.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        If serialCommProc.getDeletedAllPages = True Then

            doneDelete(True)
            Return
        Else
            deletingReg = serialCommProc.getdeletingRegister

            ' For example, page 64 gives 64 * 30 / 128 = 15%, and the last page, 128, gives 30%,
            ' where the write phase begins.
            barUpdate.Value = (deletingReg * 30 / 128)   '"128" = flash 64Kbytes / 512bytes per page
        End If
    End Sub
    ''' <summary>
    ''' Stops the erase polling and closes the port. On success it reopens the port and starts the
    ''' write with Timer1 as the progress monitor; on failure it only reports and marks the firmware
    ''' as absent.
    ''' </summary>
    Private Sub doneDelete(ByVal success As Boolean)

        Timer6.Stop()
        Timer5.Stop()
        serialCommProc.portClose()

        If success Then
            Timer1.Start()

            serialCommProc.PortOpen()
            Timer5.Start()
            serialCommProc.UpdateFirmware()
        Else
            visualizzaMsg(My.Resources.UpdateFail)
            txtFWVersion.Text = My.Resources.FWAssente
        End If

    End Sub
    ''' <summary>
    ''' Write phase: it finishes when UpdateAppFW reports true; until then it updates the progress
    ''' and watches for a stalled write.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If serialCommProc.UpdateAppFW = True Then
            doneUpdate(True)
            Return
        Else

            Dim oldval As Integer = barUpdate.Value
            thisReg = serialCommProc.getthisRegister

            ' Only addresses strictly between the start and end addresses move the bar. For
            ' example, with start 1000, end 3000 and register 2000, the bar becomes (1000 * 70) /
            ' 2000 + 30 = 65.
            If thisReg > hexImage.AppFWstartAddr And thisReg < hexImage.AppFWendAddr Then
                barUpdate.Value = (((thisReg - hexImage.AppFWstartAddr) * 70) / appLength) + 30

            End If

            ' Six ticks in a row with no change in the bar end the update as a failure; any
            ' movement resets the count.
            If barUpdate.Value = oldval Then
                counter += 1
                If counter = 6 Then
                    doneUpdate(False)
                End If
            Else
                counter = 0
            End If

        End If
    End Sub
    ''' <summary>
    ''' Ends the update on success, on a stall or on user request. It stops every timer, sends a
    ''' reset to the MCU on a freshly opened port, reports the result and unlocks the navigation
    ''' buttons.
    ''' </summary>
    Private Sub doneUpdate(ByVal success As Boolean)
        Timer6.Stop()
        Timer1.Stop()
        Timer5.Stop()
        serialCommProc.portClose()
        ' The port is closed and reopened before the reset command, with Timer5 watching the
        ' reply, and the pauses before and after give the command time to go out.
        serialCommProc.PortOpen()
        Timer5.Start()
        Thread.Sleep(500)
        serialCommProc.SendResetMCU()
        Thread.Sleep(1000)
        Timer5.Stop()
        serialCommProc.portClose()
        If success Then
            visualizzaMsg(My.Resources.UpdateOk)
        Else
            visualizzaMsg(My.Resources.UpdateFail)

        End If

        barUpdate.Visible = False
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        ButtonHome.Enabled = True
        btnSelectFWUpdate.Enabled = True
        btnSendUpdateFw.Enabled = True

    End Sub

    ''' <summary>
    ''' A manual stop is treated as a failed update, so the device still gets reset and the buttons
    ''' are unlocked.
    ''' </summary>
    Private Sub stopUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopUpdate.Click

        doneUpdate(False)

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch, one row per configured digital entry, showing its source and
    ''' destination names in index order.
    ''' </summary>
    Private Sub updateListDigitali()
        Dim i As Integer

        UcZLINKlistDigitali.clear()

        For i = 1 To numDigitali
            UcZLINKlistDigitali.AddNext(digitali(i - 1).srgNome, digitali(i - 1).dstNome)
        Next
    End Sub

    ''' <summary>
    ''' Works the same way as updateListDigitali, but for the analog entries.
    ''' </summary>
    Private Sub updateListAnalogiche()
        Dim i As Integer

        UcZLINKlistAnalogiche.clear()

        For i = 1 To numAnalogiche
            UcZLINKlistAnalogiche.AddNext(analogiche(i - 1).srgNome, analogiche(i - 1).dstNome)
        Next
    End Sub

    Private Sub updateDip()

        ' The DIP switch picture shows "on" only when the first MSSL type is selected, and "off"
        ' for every other index.
        If ComboBoxTipoMSSL.SelectedIndex = 0 Then
            pSwitchC1.BackgroundImage = My.Resources.dip_generic_on
        Else
            pSwitchC1.BackgroundImage = My.Resources.dip_generic_off
        End If
        Return
    End Sub


End Class
