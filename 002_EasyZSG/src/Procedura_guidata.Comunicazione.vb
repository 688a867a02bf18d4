' Drives a setup wizard for a strain-gauge weighing device over Modbus RTU on a serial port.
' Almost every device operation follows the same sequence: close any open port, rebuild baud,
' parity, COM port and slave address from the connection combos, reopen the port, bind it to the
' shared Modbus master, then read or write holding registers. receiveModbus loads the device
' configuration into the editing controls, while Timer4_Tick polls live readings and status bits
' into the calibration pages. The tare and full-scale buttons pause that polling around single
' register writes. Navigation handlers move between steps by setting stato and calling nuovaTab,
' and the constructor, menus and help read their settings from an INI file under the user's
' Documents folder.
Imports System.IO
Imports System.IO.Ports
Imports Controlli
Imports System.Threading
Imports System.ComponentModel
Imports System.Xml

Partial Public Class Procedura_guidata
    Inherits Form


#Region "DECLARATIONS"

    ' Classi per la gestione della seriale e del protocollo Modbus master
    Private mCom As New clsSeriale
    ''' <summary>
    ''' Modbus master shared by every read and write in this class; each operation calls
    ''' Modbus_setSerial(mCom) again after reopening the port, and then sets the retry count,
    ''' timeout and slave address.
    ''' </summary>
    Private mRtu As New clsModbus
    Private tabs() As TabPage = {}
    ''' <summary>
    ''' Current wizard step. nuovaTab shows the page for this step, and showHelp uses the step
    ''' number as the help keyword key in the INI file.
    ''' </summary>
    Private stato As Int16 = 0
    ''' <summary>
    ''' Section and key names used for configuration entries in an INI file; each key labels one
    ''' device parameter read or edited in the wizard.
    ''' </summary>
    Private sezMain As String = "CONFIGURATION"
    Private KeySampleNr As String = "SAMPLES NR"
    Private KeyMode As String = "FUNCTIONING MODE"
    Private KeyNoNcOut As String = "NC/NA OUT"
    Private KeyOutMode As String = "DIG OUT MODE"
    Private KeyInOutSelect As String = "IN/OUT SELECT"
    Private KeySenseRatio As String = "SENSE RATIO"
    Private KeyCellFullScale As String = "CELL FULL SCALE"
    Private KeyKnownWeight As String = "KNOWN WEIGHT"
    Private KeyMaxOutWeight As String = "NET WEIGHT FOR MAX OUT"
    Private KeyMinOutWeight As String = "NET WEIGHT FOR MIN OUT"
    Private KeyThreshold As String = "THRESHOLD"
    Private KeyDWeight As String = "DELTA WEIGHT"
    Private KeyDTime As String = "DELTA TIME"
    Private KeyADCSpeed As String = "ADC SPEED"
    Private KeyHysteresis As String = "RESOLUTION MAX"
    Private KeyNumericUpDownResolution As String = "RESOLUTION VAL"
    Private keyModConfiguration As String = "MODBUS CONFIGURATION"
    Private keyModAddr As String = "MODBUS ADDRESS"
    Private keyModBaud As String = "MODBUS BAUD"
    Private keyModParity As String = "MODBUS PARITY"
    Private keyModResponse As String = "MODBUS RESPONSE"
    Private keyAnalogOutputType As String = "ANALOG OUTPUT TYPE"
    Private KeyMeasureUnit As String = "MEASURE UNIT"
    Private KeyADCPolarity As String = "ADC POLARITY"
    Private KeyFPConfig As String = "FLOATING POINT CONFIG"

    ''' <summary>
    ''' Working fields for the automatic address and baud search and for file handling. Apart from
    ''' wkdir, none of them is read or written by the methods shown here.
    ''' </summary>
    Private VALIs() As Integer = {}
    Private dimVALIS As Integer = 0
    Private wkdir As String = ""
    Private ra_values() As String = {"0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15"}
    Private ra_index As Integer = 0
    Private ra_addr As Integer = 0
    Private ra_addr_max As Integer = 0
    Private ra_total As Integer = 0
    Private ra_tent As Integer = 0
    Private ra_newAddr As Boolean = True
    ''' <summary>
    ''' When True, btnSendStrum_Click first calls ricercaOffline and returns to the unconnected step
    ''' if it fails.
    ''' </summary>
    Private offline As Boolean = False
    ''' <summary>
    ''' Device firmware number. receiveModbus compares it with 1008 and 2911 to decide whether
    ''' register 2 exists and whether its floating-point bit applies.
    ''' </summary>
    Private fw As Integer = 0
    ''' <summary>
    ''' Functioning mode taken from bits 3-4 of register 66 by Timer4_Tick: 0 when both bits are
    ''' clear, otherwise 1. ButtonCellCalibration_Click uses it to choose the calibration page.
    ''' </summary>
    Private mode As Integer = 0
    Private ricautComs() As String = {}
    Private ricautIndCom As Integer = 0
    Private ricautAddr As Integer = 0
    Private ricautBaud As Integer = 0
    Private ricautParity As Integer = 0

    Private TabPage10 As DratefenTabPage = New DratefenTabPage

#End Region

#Region "COMUNICAZIONE MODBUS"


    ''' <summary>
    ''' Returns True only when every read succeeds. An empty reply array counts as a failed read.
    ''' Each failure, including a thrown exception, goes through rcvModbusError, which closes the
    ''' port and shows the read error, and the function returns False at that point.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try

            ' chiude le porte di comunicazione se erano state aperte
            If mCom.Serial_isOpen Then mCom.Serial_Close()

            ' prende i parametri di comunicazione 
            Dim Baud As String
            ' The baud number is the item text up to its first space, so an item such as "9600
            ' baud" gives "9600". An item without a space makes IndexOf return -1, Substring then
            ' throws, and the Catch reports the error.
            Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            Baud = Baud.Substring(0, Baud.IndexOf(" "))

            Dim Parity As System.IO.Ports.Parity
            ' Parity index here: 0 is None, 2 is Even, anything else is Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                Parity = System.IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                Parity = System.IO.Ports.Parity.Even
            Else
                Parity = System.IO.Ports.Parity.Odd
            End If

            ' apre la porta di comunicazione 
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, StopBits.One, 300, Ports.Handshake.None)

            ' Imposta la classe Modbus che deve utilizzare la porta
            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3

            mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
            mRtu.Timeout = 300


            ' Lettura parametri di configurazione dal dispositivo
            Dim data(-1) As Integer
            ' This timeout replaces the 300 set just above before any register is read.
            mRtu.Timeout = 600
            ReDim data(2)

            ' Register 2 is read only when fw is above 1008. Firmware from 1009 to 2910 uses only
            ' bit 0 (ADC polarity). Firmware 2911 and later also uses bit 8 (floating-point word
            ' order).
            If (fw > 1008 And fw < 2911) Then
                data = mRtu.Read_Holding_Registers(2, 1)
                If (data.Length = 0) Then
                    rcvModbusError()
                    Return False
                End If
                ComboBoxADCPolarity.SelectedIndex = data(0) And &H1
            ElseIf fw >= 2911 Then
                data = mRtu.Read_Holding_Registers(2, 1)
                If (data.Length = 0) Then
                    rcvModbusError()
                    Return False
                End If
                ComboBoxADCPolarity.SelectedIndex = data(0) And &H1
                ' Masking leaves only bit 8, so dividing by 256 gives 0 or 1; for example 0x0101
                ' yields polarity index 1 and FP index 1.
                ComboBoxFPConfig.SelectedIndex = (data(0) And &H100) / 256
            End If
            ' Registers 3 and 4 pack two bytes each. The high byte of register 3 is the new
            ' address and its low byte the parity index; the high byte of register 4 is the baud
            ' index and its low byte the response delay. For example, 0x0502 gives address 5 and
            ' parity index 2.
            data = mRtu.Read_Holding_Registers(3, 2)
            If (data.Length = 0) Then
                rcvModbusError()
                Return False
            End If
            NumericUpDownModbusNewAddr.Value = data(0) \ 256
            ComboBoxNewParity.SelectedIndex = data(0) And &HFF
            ComboBoxNewBaud.SelectedIndex = data(1) \ 256
            NumericUpDownDelay.Value = data(1) And &HFF

            ReDim data(2)
            ' Registers 43 to 56 hold seven floats of two registers each, so getFloat reads them
            ' at offsets 0, 2, 4 and so on up to 12.
            data = mRtu.Read_Holding_Registers(43, 14)
            If (data.Length = 0) Then
                rcvModbusError()
                Return False
            End If
            SenseRatio.Value = getFloat(data, 0)
            CellFullScale.Value = getFloat(data, 2)
            KnownWeight.Value = getFloat(data, 4)
            MaxOutWeight.Value = getFloat(data, 6)
            MinOutWeight.Value = getFloat(data, 8)
            Threshold.Value = getFloat(data, 10)
            DWeight.Value = getFloat(data, 12)
            ReDim data(4)
            ' Registers 57 to 60 hold, in order: delta time, a packed output/resolution word, the
            ' ADC speed code and the sample count.
            data = mRtu.Read_Holding_Registers(57, 4)
            If (data.Length = 0) Then
                rcvModbusError()
                Return False
            End If
            DTime.Value = data(0)

            ' Bit 15 of register 58 selects hysteresis entry 0 when set and entry 1 when clear.
            If (data(1) And &H8000) Then
                ComboBoxHysteresis.SelectedIndex = 0


            Else
                ComboBoxHysteresis.SelectedIndex = 1
            End If

            ' Bits 8-14 are a count in thousands. For example, 0x0300 masks to 0x0300, and
            ' dividing by 256 then multiplying by 1000 gives 3000.
            NumericUpDownResolution.Value = ((data(1) And &H7F00) / 256) * 1000

            If (data(1) And &H80) Then
                ComboBoxNoNcOut.SelectedIndex = 1
            Else
                ComboBoxNoNcOut.SelectedIndex = 0
            End If
            ' Bit 7 has already chosen NO/NC, so only bits 0-6 are kept as the output mode index.
            ComboBoxOutMode.SelectedIndex = data(1) And &H7F
            ' Only these seven exact ADC speed codes map to entries 0-6; any other code selects
            ' entry 7.
            If (data(2) = 27) Then
                ComboBoxADCSpeed.SelectedIndex = 0
            ElseIf (data(2) = 55) Then
                ComboBoxADCSpeed.SelectedIndex = 1
            ElseIf (data(2) = 82) Then
                ComboBoxADCSpeed.SelectedIndex = 2
            ElseIf (data(2) = 109) Then
                ComboBoxADCSpeed.SelectedIndex = 3
            ElseIf (data(2) = 155) Then
                ComboBoxADCSpeed.SelectedIndex = 4
            ElseIf (data(2) = 183) Then
                ComboBoxADCSpeed.SelectedIndex = 5
            ElseIf (data(2) = 210) Then
                ComboBoxADCSpeed.SelectedIndex = 6
            Else
                ComboBoxADCSpeed.SelectedIndex = 7
            End If
            SampleNr.Value = data(3) And &H7F
            pBar2.Value = 10


            pBar2.Value = 50


            pBar2.Value = 90
            pBar2.Value = 100

            mCom.Serial_Close()

            ' Register 66 is the packed configuration word. Its low three bits select a sense
            ' ratio of 2^n for n from 0 to 6, which replaces the float loaded from register 43
            ' above. When n is 7, no branch changes the value, so the float from register 43
            ' stays.
            data = mRtu.Read_Holding_Registers(66, 1)
            If (data.Length = 0) Then
                rcvModbusError()
                Return False
            End If

            If ((data(0) And 7) = 0) Then
                SenseRatio.Value = 1
            ElseIf ((data(0) And 7) = 1) Then
                SenseRatio.Value = 2
            ElseIf ((data(0) And 7) = 2) Then
                SenseRatio.Value = 4
            ElseIf ((data(0) And 7) = 3) Then
                SenseRatio.Value = 8
            ElseIf ((data(0) And 7) = 4) Then
                SenseRatio.Value = 16
            ElseIf ((data(0) And 7) = 5) Then
                SenseRatio.Value = 32
            ElseIf ((data(0) And 7) = 6) Then
                SenseRatio.Value = 64
            ElseIf ((data(0) And 7) = 7) Then
            End If

            ' Bits 3-4 choose the functioning mode: both clear gives entry 0, any set bit gives
            ' entry 1.
            If (data(0) And &H18) = 0 Then
                ComboBoxMode.SelectedIndex = 0
            Else
                ComboBoxMode.SelectedIndex = 1
            End If

            ' Bits 5-6 choose the analog output type. The combo order is 0x00 -> 0, 0x20 -> 1,
            ' 0x40 -> 2, 0x60 -> 3, so entries 1 and 2 follow the bit value rather than the order
            ' of the tests.
            If (data(0) And &H60) = 0 Then
                ComboBoxOutType.SelectedIndex = 0
            ElseIf (data(0) And &H60) = &H40 Then
                ComboBoxOutType.SelectedIndex = 2
            ElseIf (data(0) And &H60) = &H20 Then
                ComboBoxOutType.SelectedIndex = 1
            ElseIf (data(0) And &H60) = &H60 Then
                ComboBoxOutType.SelectedIndex = 3
            End If

            ' Bit 7 set selects entry 0 of the input/output combo, clear selects entry 1.
            If (data(0) And &H80) = &H80 Then
                ComboBoxInOutSelect.SelectedIndex = 0
            Else
                ComboBoxInOutSelect.SelectedIndex = 1
            End If

            ' Any set bit in the high byte selects entry 0 of cmbMBon; a zero high byte selects
            ' entry 1.
            If ((data(0) And &HFF00) = 0) Then
                cmbMBon.SelectedIndex = 1
            Else
                cmbMBon.SelectedIndex = 0
            End If

            visualizzaMsg(My.Resources.ReadOk)
            Return True

        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' ex is Nothing when the failure is an empty reply rather than an exception, so the message is
    ''' shown without exception details.
    ''' </summary>
    Private Sub rcvModbusError(Optional ByVal ex As Exception = Nothing)
        ' chiude le porte di comunicazione ed esce
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub
    ''' <summary>
    ''' When offline and ricercaOffline fails, the wizard returns to step 1 as unconnected. Parity
    ''' and baud are reset to their first entries, the COM list is refreshed at once and then kept
    ''' refreshed by Timer2, and nothing is sent.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click

        If offline Then
            If Not ricercaOffline() Then
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                btnIndietro.Enabled = False
                btnAvanti.Enabled = True
                cmbModbusParity.SelectedIndex = 0
                cmbModbusBaud.SelectedIndex = 0
                Timer2_action()
                Timer2.Start()
                Exit Sub
            End If
        Else
        End If

        ' The send buttons stay disabled while sendModbus runs, so a second click cannot start an
        ' overlapping transfer, and pBar3 shows progress only for the duration of the send.
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        ButtonSendConfigurationAndCell.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True
        sendModbus(pBar3, True)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        ButtonSendConfigurationAndCell.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False

        ' nuovaTab runs after every send, whether or not sendModbus reported success.
        nuovaTab()

    End Sub
    ''' <summary>
    ''' Sends the configuration from step 15; "send and calibrate" then goes to step 13 or 14 by
    ''' the mode and restarts the test polling.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click, ButtonSendConfigurationAndCell.Click
        Btn_InviaCfg.Enabled = False
        ButtonSendConfigurationAndCell.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True
        Dim ok As Boolean = sendModbus(pBar1, True)
        Btn_InviaCfg.Enabled = True
        ButtonSendConfigurationAndCell.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False
        ' Only the "send and calibrate" button moves on, and only after a successful send;
        ' Btn_InviaCfg leaves the wizard on the same step. stato14 runs for both target steps 13
        ' and 14.
        If ok And sender Is ButtonSendConfigurationAndCell Then
            stato = IIf(ComboBoxMode.SelectedIndex = 0, 13, 14)
            stato14()
            nuovaTab()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Jumps to step 3, letting stato3 prepare the page before it is shown.
    ''' </summary>
    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        stato = 3
        stato3()
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub
    ''' <summary>
    ''' Converts a 16-bit register read as 0-65535 into its signed two's-complement value: 65534
    ''' (0xFFFE) gives -2, and 32767 stays 32767.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        If (val And &H8000) Then
            Return val - &H10000
        Else
            Return val
        End If
    End Function
    ''' <summary>
    ''' Runs on each Timer4 tick. Every tick reopens the port, checks the connection, reads several
    ''' register groups and fills the read-only calibration displays. Any exception is swallowed
    ''' after the port is closed, so a failed tick leaves the displays partly updated and the next
    ''' tick tries again.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Try
            Dim Baud As String
            Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            Baud = Baud.Substring(0, Baud.IndexOf(" "))

            pBarReading.Value = 0
            ProgressBarWithout.Value = 0
            ProgressBarWith.Value = 0

            Dim Parity As System.IO.Ports.Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                Parity = System.IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                Parity = System.IO.Ports.Parity.Even
            Else
                Parity = System.IO.Ports.Parity.Odd
            End If


            ' chiude le porte di comunicazione se erano state aperte
            If mCom.Serial_isOpen Then mCom.Serial_Close()

            ' apre la porta di comunicazione 
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, StopBits.One, 300, Ports.Handshake.None)

            ' Imposta la classe Modbus che deve utilizzare la porta
            mRtu.Modbus_setSerial(mCom)

            ' imposta il numero dei tentativi a 3
            mRtu.nRetry = 3

            mRtu.Address = Convert.ToInt32(numModbusAddr.Value)


            mRtu.Timeout = 1000

            ' When the connection check fails, polling stops, the user is told to change the
            ' Modbus parameters and the wizard returns to step 1 with both navigation buttons
            ' disabled.
            If Not checkConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, Convert.ToInt32(numModbusAddr.Value)) Then
                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
            End If



            pBarReading.Value = 0
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            pBarReading.Value = +20
            ProgressBarWithout.Value = +20
            ProgressBarWith.Value = +20

            Dim VAL(-1) As Integer
            ReDim VAL(2)
            ' Register 1 holds the firmware number and register 2 the configuration flags.
            ' Firmware up to 1008 is always shown as bipolar; later firmware is shown as unipolar
            ' when bit 0 of register 2 is set.
            VAL = mRtu.Read_Holding_Registers(1, 2)

            Dim valPositiveBipo As Integer
            If VAL(0) > 1008 Then
                If ((VAL(1) And 1) = 0) Then
                    TextBoxADCPolarity.Text = My.Resources.Bipolar
                    valPositiveBipo = 0
                Else
                    TextBoxADCPolarity.Text = My.Resources.Unipolar
                    valPositiveBipo = 1
                End If
            Else
                TextBoxADCPolarity.Text = My.Resources.Bipolar
                valPositiveBipo = 0
            End If

            ' Bit 8 of register 2 is shown and applied to ComboBoxFPConfig only for firmware 2911
            ' and later, matching the gate in receiveModbus.
            If (VAL(0) >= 2911) Then
                If (VAL(1) And &H100) = &H100 Then
                    TextBoxFPConfig.Text = "FP L/H"
                    ComboBoxFPConfig.SelectedIndex = 1
                Else
                    TextBoxFPConfig.Text = "FP H/L STANDARD"
                    ComboBoxFPConfig.SelectedIndex = 0
                End If
            End If

            ReDim VAL(2)
            VAL = mRtu.Read_Holding_Registers(47, 2)
            NumericUpDownKnownWeight.Value = getFloat(VAL, 0)

            ' Registers 61 to 64 hold the raw ADC value, a millivolt-like reading and the net
            ' weight as a two-register float at offset 2.
            VAL = mRtu.Read_Holding_Registers(61, 4)


            TextBoxADCVAL.Text = VAL(0)
            TextBoxADCVALWithout.Text = VAL(0)
            TextBoxADCVALWith.Text = VAL(0)

            Dim val2 As Double

            ' Bipolar readings are signed and scaled by 0.00333, unipolar ones unsigned and scaled
            ' by 0.001667. For example, a bipolar 600 gives 1.998, shown as "2.00", and a bipolar
            ' 65000 gives getint = -536, which is then clamped to 0.
            If valPositiveBipo = 0 Then
                val2 = getint(VAL(1)) * 0.00333
            Else
                val2 = VAL(1) * 0.001667
            End If

            If (val2 < 0) Then val2 = 0

            TextBoxInteger.Text = String.Format("{0:0.00}", val2)

            TextBoxNETWeight.Text = String.Format("{0:0.0000}", getFloat(VAL, 2))
            TextBoxNetWithout.Text = String.Format("{0:0.0000}", getFloat(VAL, 2))
            TextBoxNETWEIGHTwith.Text = String.Format("{0:0.0000}", getFloat(VAL, 2))

            pBarReading.Value = 60
            ProgressBarWithout.Value = 60
            ProgressBarWith.Value = 60
            Dim config(2) As Integer

            ' This decodes register 66 with the same bit layout as receiveModbus. A ratio code of
            ' 7 means the ratio comes from the float in registers 43-44 rather than from the DIP
            ' switches.
            VAL = mRtu.Read_Holding_Registers(66, 1)

            If ((VAL(0) And 7) = 0) Then
                TextBoxRatioVal.Text = "1"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 1) Then
                TextBoxRatioVal.Text = "2"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 2) Then
                TextBoxRatioVal.Text = "4"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 3) Then
                TextBoxRatioVal.Text = "8"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 4) Then
                TextBoxRatioVal.Text = "16"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 5) Then
                TextBoxRatioVal.Text = "32"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 6) Then
                TextBoxRatioVal.Text = "64"
                TextBoxRatioFrom.Text = "DIPs"
            ElseIf ((VAL(0) And 7) = 7) Then
                config = mRtu.Read_Holding_Registers(43, 2)
                TextBoxRatioVal.Text = getFloat(config, 0)
                TextBoxRatioFrom.Text = "EEPROM"
            End If

            If (VAL(0) And &H18) = 0 Then
                TextBoxFuncMode.Text = My.Resources.ModeSenzaPesonoto
                mode = 0
            Else
                TextBoxFuncMode.Text = My.Resources.ModePesonoto
                mode = 1
            End If

            If (VAL(0) And &H60) = 0 Then
                TextBoxAnalogOut.Text = "0-10V"
            ElseIf (VAL(0) And &H60) = &H40 Then
                TextBoxAnalogOut.Text = "0-20mA"
            ElseIf (VAL(0) And &H60) = &H20 Then
                TextBoxAnalogOut.Text = "0-5V"
            ElseIf (VAL(0) And &H60) = &H60 Then
                TextBoxAnalogOut.Text = "4-20mA"
            End If

            ' Here a clear bit 7 is shown as INPUT and a set bit as OUTPUT.
            If (VAL(0) And &H80) = 0 Then
                TextBoxDigitalInOut.Text = "INPUT"
            Else
                TextBoxDigitalInOut.Text = "OUTPUT"
            End If

            ' Register 65 is the status word. Bit 4 is stable, bit 2 negative, bit 1 overweight
            ' and bit 0 threshold; each bit switches one LED image on or off.
            VAL = mRtu.Read_Holding_Registers(65, 1)

            If (VAL(0) And 16) Then
                PictureBoxStable.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxStable.BackgroundImage = My.Resources.led_spento
            End If

            If (VAL(0) And 4) Then
                PictureBoxNegative.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxNegative.BackgroundImage = My.Resources.led_spento
            End If

            If (VAL(0) And 2) Then
                PictureBoxOverweight.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxOverweight.BackgroundImage = My.Resources.led_spento
            End If

            If (VAL(0) And 1) Then
                PictureBoxThreshold.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxThreshold.BackgroundImage = My.Resources.led_spento
            End If
            pBarReading.Value = 100
            ProgressBarWithout.Value = 100
            ProgressBarWith.Value = 100
            ' chiude le porte di comunicazione ed esce
            mCom.Serial_Close()
        Catch ex As Exception
            ' chiude le porte di comunicazione ed esce
            If mCom.Serial_isOpen Then mCom.Serial_Close()
        End Try
    End Sub
    ''' <summary>
    ''' Closing is cancelled unless the user confirms the exit message.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Replaces the whole menu bar with just the file menu item.
    ''' </summary>
    Public Sub EasySetupInit()
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1})
    End Sub
#End Region

#Region "GESTORE MENU FILE"
    Private inifile As String
    Private cult As String
    ''' <summary>
    ''' Builds the INI path as Documents\Dratefen\Easy_Z_SG\Easy_Z_SG.ini. The stored language is
    ''' applied before InitializeComponent, so resources and controls are created in that culture.
    ''' </summary>
    Public Sub New()

        inifile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = System.IO.Path.Combine(inifile, "Dratefen")
        inifile = System.IO.Path.Combine(inifile, "Easy_Z_SG")
        inifile = System.IO.Path.Combine(inifile, "Easy_Z_SG.ini")


        Try
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        InitializeComponent()

        ' Owner painting and double buffering are enabled to reduce flicker when the wizard
        ' switches pages.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                                     ControlStyles.EnableNotifyMessage Or _
                                     ControlStyles.OptimizedDoubleBuffer, True)

        Me.UpdateStyles()
    End Sub


    ''' <summary>
    ''' The chosen working folder is written back to the INI only when the dialog is confirmed; on
    ''' Cancel, wkdir keeps the value read from the file.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        Dim fbDialog As New FolderBrowserDialog()
        fbDialog.Description = My.Resources.WorkDir
        fbDialog.SelectedPath = wkdir

        If (fbDialog.ShowDialog() = DialogResult.OK) Then
            wkdir = fbDialog.SelectedPath
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If
    End Sub
#End Region

#Region "GESTORE TASTI NAVIGAZIONE"
    ''' <summary>
    ''' Stops the Timer3 search and returns to the unconnected step 1 with both navigation buttons
    ''' disabled.
    ''' </summary>
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        Timer3.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
    End Sub
    ''' <summary>
    ''' The manual search step refreshes the COM port list immediately and then on each Timer2 tick.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        stato = 11
        Timer2_action()
        Timer2.Start()
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click, HelpToolStripMenuItem.Click
        showHelp()
    End Sub
    ''' <summary>
    ''' Stops all three timers before returning to step 1, so no polling or searching continues on
    ''' the home page.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        Timer4.Stop()
        Timer3.Stop()
        Timer2.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
#End Region

#Region "GESTIONE MENU ?"

    ''' <summary>
    ''' Takes the characters at positions 1, 2 and 3 as major, minor and build, with revision 0. For
    ''' example, "V312" gives 3.1.2.0. A string shorter than four characters throws, which
    ''' checkVersione reports as an update error.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        Return New Version(s.Substring(1, 1), s.Substring(2, 1), s.Substring(3, 1), 0)
    End Function
    Private Sub AggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub
    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub
    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the update feed address from the INI and scans the XML document only when its root
    ''' element has the name configured in the INI. The last text values found under "version" and
    ''' "url" elements are kept.
    ''' </summary>
    Private Sub checkVersione()
        Dim v As Version = Nothing
        Dim url As String = ""
        Dim objXml As Xml.XmlTextReader = Nothing
        Try
            Dim strUrl As String
            strUrl = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            objXml = New Xml.XmlTextReader(strUrl)
            ' The DTD is ignored, so a document type declaration in the feed is neither processed
            ' nor applied.
            objXml.DtdProcessing = DtdProcessing.Ignore

            objXml.MoveToContent()
            Dim elmName As String = ""
            If objXml.NodeType = XmlNodeType.Element And objXml.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                While (objXml.Read())

                    If (objXml.NodeType = XmlNodeType.Element) Then
                        elmName = objXml.Name
                    Else

                        If (objXml.NodeType = XmlNodeType.Text And objXml.HasValue) Then
                            If (elmName = "version") Then
                                v = convertVersionDratefen(objXml.Value)
                            ElseIf (elmName = "url") Then
                                url = objXml.Value

                            End If
                        End If

                    End If


                End While
            End If


            objXml.Close()
            Dim assemblyVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
            ' Version.CompareTo returns a positive value for Nothing, so a feed without a version
            ' element is reported as up to date.
            If (assemblyVersion.CompareTo(v) < 0) Then
                'c'é una nuova versione
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    ' Only an http or https address is opened in the default browser; any other
                    ' url text is not started.
                    If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Or url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                        Process.Start(url)
                    End If
                    'apre pagina internet
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If

        Catch ex As Exception
            If objXml IsNot Nothing Then objXml.Close()
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the help file next to the executable. The INI section is sezHelp followed by the
    ''' culture name, and the key is the current step, so step 11 in "en" looks up key "11". If the
    ''' lookup or the keyword call throws, the help file is opened without a keyword.
    ''' </summary>
    Private Sub showHelp()
        'Start the corresponding help page.
        Dim strHelp As String
        Dim app As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)

        Try
            strHelp = clsINI.INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, app, HelpNavigator.KeywordIndex, strHelp)
        Catch ex As Exception
            Help.ShowHelp(Me, app)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Refreshes the COM port combo with names sorted in descending order. It then restores the
    ''' previous selected index, which may now refer to a different port. Any exception, such as
    ''' that index being past the end of the new list, is ignored and the list stays filled.
    ''' </summary>
    Private Sub Timer2_action()
        Try

            Dim ii As Int32 = cmbModbusCom.SelectedIndex

            Dim ss As String() = mCom.Get_Serial
            System.Array.Sort(Of String)(ss)
            System.Array.Reverse(ss)
            cmbModbusCom.Items.Clear()

            Dim i As Int32
            For i = 0 To ss.Length - 1
                cmbModbusCom.Items.Add(ss(i))
            Next


            ' An index of -1, when nothing was selected before, clears the selection.
            If ss.Length > 0 Then cmbModbusCom.SelectedIndex = ii

        Catch ex As Exception
        End Try
    End Sub
    Private Sub Timer2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Opens configuration editing at step 8 with only the back button enabled;
    ''' ButtonTornaMenuCfg_Click returns to step 7 the same way.
    ''' </summary>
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


    ''' <summary>
    ''' Polling is paused so the tick does not reopen the shared port during the write. It restarts
    ''' even when the write throws.
    ''' </summary>
    Private Sub ButtonGetTareRAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetTareRAM.Click
        Timer4.Stop()
        Try
            GetTareRAM()
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.NonConnessoaZSG, ex)
        End Try
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Polling is paused while the zero or the known weight is stored in FLASH.
    ''' </summary>
    Private Sub ButtonGetTareFLASH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetTareFLASHUNKNOWN.Click, ButtonGetTareKnown.Click
        Timer4.Stop()
        Try
            GetTareFLASH()
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.NonConnessoaZSG, ex)
        End Try
        Timer4.Start()
    End Sub
    Private Sub ButtonGetKnown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetKnown.Click
        Timer4.Stop()
        Try
            GetFullScaleFLASH()
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.NonConnessoaZSG, ex)
        End Try
        Timer4.Start()
    End Sub
    ''' <summary>
    ''' Mode 0 calibrates without a known weight (step 13), any other mode with one (step 14).
    ''' </summary>
    Private Sub ButtonCellCalibration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCellCalibration.Click
        ' Uses the mode decoded from register 66 by the last Timer4 tick.
        stato = IIf(mode = 0, 13, 14)
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
    End Sub
    ''' <summary>
    ''' Ends the calibration: polling stops, the port is closed and the wizard goes on to step 6.
    ''' </summary>
    Private Sub ButtonEndCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEndCalWith.Click, ButtonEndCalWithout.Click
        Timer4.Stop()
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        stato = 6
        stato6()
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
    End Sub

    ''' <summary>
    ''' Reopens the port with the current connection settings and writes command value 49594 to
    ''' register 67. The reply bytes are kept in nack but not examined, and exceptions go to the
    ''' caller.
    ''' </summary>
    Private Sub GetTareRAM()

        ' chiude le porte di comunicazione se erano state aperte
        If mCom.Serial_isOpen Then mCom.Serial_Close()

        ' prende i parametri di comunicazione 
        Dim Baud As String
        Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        Baud = Baud.Substring(0, Baud.IndexOf(" "))

        Dim Parity As System.IO.Ports.Parity
        If cmbModbusParity.SelectedIndex = 0 Then
            Parity = System.IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            Parity = System.IO.Ports.Parity.Even
        Else
            Parity = System.IO.Ports.Parity.Odd
        End If

        ' apre la porta di comunicazione 
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, StopBits.One, 300, Ports.Handshake.None)

        ' Imposta la classe Modbus che deve utilizzare la porta
        mRtu.Modbus_setSerial(mCom)

        ' imposta il numero dei tentativi a 3
        mRtu.nRetry = 3

        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)


        mRtu.Timeout = 1000

        Dim data(-1) As Integer
        Dim nack(-1) As Byte

        ReDim data(0)
        data(0) = 49594
        nack = mRtu.Write_Single_Register(67, data(0))
    End Sub
    ''' <summary>
    ''' Same sequence as GetTareRAM, writing 49914 to register 67; both zero-capture buttons use it.
    ''' </summary>
    Private Sub GetTareFLASH()

        ' chiude le porte di comunicazione se erano state aperte
        If mCom.Serial_isOpen Then mCom.Serial_Close()

        ' prende i parametri di comunicazione 
        Dim Baud As String
        Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        Baud = Baud.Substring(0, Baud.IndexOf(" "))

        Dim Parity As System.IO.Ports.Parity
        If cmbModbusParity.SelectedIndex = 0 Then
            Parity = System.IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            Parity = System.IO.Ports.Parity.Even
        Else
            Parity = System.IO.Ports.Parity.Odd
        End If

        ' apre la porta di comunicazione 
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, StopBits.One, 300, Ports.Handshake.None)

        ' Imposta la classe Modbus che deve utilizzare la porta
        mRtu.Modbus_setSerial(mCom)

        ' imposta il numero dei tentativi a 3
        mRtu.nRetry = 3

        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)


        mRtu.Timeout = 1000

        Dim data(-1) As Integer
        Dim nack(-1) As Byte

        ReDim data(0)
        data(0) = 49914
        nack = mRtu.Write_Single_Register(67, data(0))
    End Sub
    ''' <summary>
    ''' Same sequence as GetTareRAM, writing 50700 to register 67 when the known weight button is
    ''' pressed.
    ''' </summary>
    Private Sub GetFullScaleFLASH()

        ' chiude le porte di comunicazione se erano state aperte
        If mCom.Serial_isOpen Then mCom.Serial_Close()

        ' prende i parametri di comunicazione 
        Dim Baud As String
        Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
        Baud = Baud.Substring(0, Baud.IndexOf(" "))

        Dim Parity As System.IO.Ports.Parity
        If cmbModbusParity.SelectedIndex = 0 Then
            Parity = System.IO.Ports.Parity.None
        ElseIf cmbModbusParity.SelectedIndex = 2 Then
            Parity = System.IO.Ports.Parity.Even
        Else
            Parity = System.IO.Ports.Parity.Odd
        End If

        ' apre la porta di comunicazione 
        mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, StopBits.One, 300, Ports.Handshake.None)

        ' Imposta la classe Modbus che deve utilizzare la porta
        mRtu.Modbus_setSerial(mCom)

        ' imposta il numero dei tentativi a 3
        mRtu.nRetry = 3

        mRtu.Address = Convert.ToInt32(numModbusAddr.Value)


        mRtu.Timeout = 1000

        Dim data(-1) As Integer
        Dim nack(-1) As Byte

        ReDim data(0)
        data(0) = 50700
        nack = mRtu.Write_Single_Register(67, data(0))
    End Sub
End Class
