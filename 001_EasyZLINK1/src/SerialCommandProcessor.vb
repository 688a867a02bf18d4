Imports System.IO.Ports

Public Class SerialCommandProcessor
    Public Const ReceiveBufferSize As Integer = 256
    Public Const TransmitBufferSize As Integer = 514   'Single command plus 512 byte flash page write block plus 2-byte CRC

    Public Const SRC_RSP_OK As Byte = &H70
    Public Const SRC_RSP_ERROR As Byte = &H71
    Public Const SRC_RSP_DATA_END As Byte = &H72
    Public Const SRC_RSP_UNKNOWN_CMD As Byte = &H73

    Public Const CMD_ENTER_BL_MODE As Byte = &H10
    Public Const CMD_GET_INFO As Byte = &H20
    Public Const CMD_ERASE_FLASH_PAGE As Byte = &H30
    Public Const CMD_WRITE_SIGNATURE As Byte = &H40
    Public Const CMD_RESET_MCU As Byte = &H50
    Public Const CMD_GET_PAGE_CRC As Byte = &H60
    Public Const CMD_WRITE_FLASH_BYTES As Byte = &H70

    Public Const RSP_MODBUS_MODE As Byte = &H1
    Public Const RSP_BL_MODE As Byte = &H2
    Public Const RSP_OK As Byte = &H3
    Public Const RSP_SIG_NOT_ERASED As Byte = &H4
    Public Const RSP_ADDR_INVALID As Byte = &H5
    Public Const RSP_UNSUPPORTED_CMD As Byte = &H6
    Public Const RSP_PARAMETER_INVALID As Byte = &H7
    Public Const RSP_ERROR As Byte = &H80

    Public Const SIG_BYTE0 As Byte = &H3D
    Public Const SIG_BYTE1 As Byte = &HC2

    Public Const KEY_BYTE0 As Byte = &HAA
    Public Const KEY_BYTE1 As Byte = &HAA

    ''' <summary>
    ''' Firmware spans 0x0400 to 0xFBFD. 0xFBFA to 0xFBFF, inside page 125, hold the build, code and
    ''' signature words.
    ''' </summary>
    Public Const FW_START_ADDR As UInteger = &H400
    Public Const FW_BUILD0_ADDR As UInteger = &HFBFA
    Public Const FW_BUILD1_ADDR As UInteger = &HFBFB
    Public Const FW_CODE0_ADDR As UInteger = &HFBFC
    Public Const FW_CODE1_ADDR As UInteger = &HFBFD
    Public Const FW_END_ADDR As UInteger = &HFBFD
    Public Const FW_SIG0_ADDR As UInteger = &HFBFE
    Public Const FW_SIG1_ADDR As UInteger = &HFBFF

    Public Const BLOCK_SIZE As UInteger = 128       'Number of bytes written per flash page write command
    ''' <summary>
    ''' 1 &lt;&lt; 7 = 128, which must match BLOCK_SIZE.
    ''' </summary>
    Public Const BLOCK_SHIFT As Integer = 7         'Bit shift for computing block index from a byte index

    Private mSerialPort As SerialPort = New SerialPort
    Private mPortName As String = "COM1"                                            'Default serial port name
    Private mBaudRate As Integer = 38400                                            'Default baud rate (bits/sec)
    Private mDataBits As Integer = 8                                                'Default number of data bits
    Private mParity As Parity = CType([Enum].Parse(GetType(Parity), "None"), Parity)                'Default parity type
    Private mStopBits As StopBits = CType([Enum].Parse(GetType(StopBits), "One"), StopBits)          'Default number of stop bits
    Private mFlowControlType As Handshake = CType([Enum].Parse(GetType(Handshake), "None"), Handshake)  'Default flow control type
    ''' <summary>
    ''' -1 is SerialPort.InfiniteTimeout. Reads happen only in DataReceived after BytesToRead shows
    ''' the bytes.
    ''' </summary>
    Private mReadTimeout As Integer = -1                          'Default timeout value (to wait for input data) 
    Private mWriteTimeout As Integer = 500                          'Default timeout value (to write output data) 

    Private mReceiveBuffer() As Byte = New Byte(ReceiveBufferSize - 1) {}
    Private mTransmitBuffer() As Byte = New Byte(TransmitBufferSize - 1) {}

    Private mHexImage As HexImage = Nothing
    Private mUpdateAppFW As Boolean = False
    Private mDeletedAllPages As Boolean = False

    Private receivedByte As Byte
    Private FwPresente As String
    Private outputString As String
    Private deletingRegister As UInteger
    Private thisRegister As UInteger

    Private mOpenCloseButton As Button = Nothing
    Private gotAnswer As Boolean
    Private counter As Integer = 0

    Private mRequestCommand As Byte = 0
    Private mRequestDescription As String
    Private mRequestRxSize As Integer
    Private mRequestTxSize As Integer

    Private mResponsePending As Boolean = False
    Private mResponseAwaitCommand As Boolean = True
    Private mResponseError As Boolean = False
    Private mResponseBytesToReceive As Integer = 0
    Private mResponseTimeout As Integer = 0
    ''' <summary>
    ''' Counted in calls to ResponseTimeoutCheck, not in time.
    ''' </summary>
    Private Const _RESPONSE_TIMEOUT_CNT As Integer = 20

    Private mProgramRunning As Boolean = False
    Private mProgramError As Boolean = False

    Private mProgramPageIndex As UInteger = 0
    Private mProgramPageBytes As UInteger = 0
    Private mProgramPageByteIndex As UInteger = 0
    Private mProgramPageBlocks As UInteger = 0
    Private mProgramPageBlockIndex As UInteger = 0
    Private mProgramPageCRC As UInteger = 0
    Private mProgramPageAddr As UInteger = 0
    Private mProgramStartAddr As UInteger = 0
    Private mProgramEndAddr As UInteger = 0

    Private mProgramStartTime As DateTime

    Private Const _ACT_NONE As Integer = 0
    Private Const _ACT_UPDATE As Integer = 1
    Private Const _ACT_INFO As Integer = 2
    Private Const _ACT_RESET As Integer = 3
    Private mProgramAction As Integer

    Private Const _STS_IDLE As Integer = 0
    Private Const _STS_ENABLE_BL As Integer = 1
    Private Const _STS_GET_INFO As Integer = 2
    Private Const _STS_ERASE_SIGNATURE As Integer = 3
    Private Const _STS_ERASE_PAGE As Integer = 4
    Private Const _STS_WRITE_BLOCK As Integer = 5
    Private Const _STS_CHECK_PAGE_CRC As Integer = 6
    Private Const _STS_WRITE_SIGNATURE As Integer = 7
    Private Const _STS_RESET As Integer = 8
    Private Const _STS_MODBUS_ENABLE As Integer = 9
    Private Const _STS_DELETE_PAGE As Integer = 10
    Private mProgramStatus As Integer = _STS_IDLE

    Public Property HexImage() As HexImage
        Get
            Return mHexImage
        End Get
        Set(ByVal value As HexImage)
            mHexImage = value
        End Set
    End Property

    Public Property UpdateAppFW() As Boolean
        Get
            Return mUpdateAppFW
        End Get
        Set(ByVal value As Boolean)
            mUpdateAppFW = value
        End Set
    End Property

    Public Property getDeletedAllPages() As Boolean
        Get
            Return mDeletedAllPages
        End Get
        Set(ByVal value As Boolean)
            mDeletedAllPages = value
        End Set
    End Property

    Public Property getFwPresente() As String
        Get
            Return FwPresente
        End Get
        Set(ByVal value As String)
            FwPresente = value
        End Set
    End Property

    Public Property getOutput() As String
        Get
            Return outputString
        End Get
        Set(ByVal value As String)
            outputString = value
        End Set
    End Property

    Public Property getdeletingRegister() As String
        Get
            Return deletingRegister
        End Get
        Set(ByVal value As String)
            deletingRegister = value
        End Set
    End Property

    Public Property getthisRegister() As String
        Get
            Return thisRegister
        End Get
        Set(ByVal value As String)
            thisRegister = value
        End Set
    End Property

    Public Sub New(ByVal hexImage As HexImage)
        mHexImage = hexImage
        AddHandler mSerialPort.DataReceived, AddressOf SerialPort_DataReceived
    End Sub

    Public Property PortName() As String
        Get
            Return mPortName
        End Get
        Set(ByVal value As String)
            mPortName = value
        End Set
    End Property

    Public Property BaudRate() As String
        Get
            Return mBaudRate.ToString
        End Get
        Set(ByVal value As String)
            ' Int32.Parse throws FormatException on non-numeric text. The value takes effect at
            ' the next OpenSerialPort.
            mBaudRate = Int32.Parse(value)
        End Set
    End Property

    Public Property DataBits() As String
        Get
            Return mDataBits.ToString
        End Get
        Set(ByVal value As String)
            mDataBits = Int32.Parse(value)
        End Set
    End Property

    Public Property ParityType() As String
        Get
            Return mParity.ToString
        End Get
        Set(ByVal value As String)
            ' Enum.Parse throws ArgumentException for a name that is not a Parity member.
            mParity = CType([Enum].Parse(GetType(Parity), value), Parity)
        End Set
    End Property

    Public Property StopBits() As String
        Get
            Return mStopBits.ToString
        End Get
        Set(ByVal value As String)
            mStopBits = CType([Enum].Parse(GetType(StopBits), value), StopBits)
        End Set
    End Property

    Public Property FlowControlType() As String
        Get
            Return mFlowControlType.ToString
        End Get
        Set(ByVal value As String)
            mFlowControlType = CType([Enum].Parse(GetType(Handshake), value), Handshake)
        End Set
    End Property

    Public Property ReadTimeout() As Integer
        Get
            Return mReadTimeout
        End Get
        Set(ByVal value As Integer)
            mReadTimeout = value
        End Set
    End Property

    Public Property WriteTimeout() As Integer
        Get
            Return mWriteTimeout
        End Get
        Set(ByVal value As Integer)
            mWriteTimeout = value
        End Set
    End Property

    ''' <summary>
    ''' Start address of the page currently being handled; 0 when no program runs.
    ''' </summary>
    Public ReadOnly Property ProgramPageStartAddr() As UInteger
        Get
            Return _computePageStartAddrFromPageIndex(mProgramPageIndex)
        End Get
    End Property

    Public Sub ListAvailableSerialPorts(ByVal cbox As ComboBox)
        ' Get a list of serial port names. 
        Dim items() As String = SerialPort.GetPortNames()
        For Each item As String In items
            cbox.Items.Add(item)
        Next
        ' With no serial ports the list stays empty and nothing is selected.
        If cbox.Items.Count > 0 Then cbox.SelectedIndex = 0
    End Sub

    Public Sub ListBaudRateOptions(ByVal cbox As ComboBox)
        Dim allowedBaudRates() As String = {"1200", "2400", "9600", "14400", "28800", "57600", "115200", "230400"}
        For Each baudRate As String In allowedBaudRates
            cbox.Items.Add(baudRate)
        Next
        ' Index 6 is "115200". The box is disabled, so the user cannot change it.
        cbox.SelectedIndex = 6
        cbox.Enabled = False
    End Sub

    Public Sub ListDataBitsOptions(ByVal cbox As ComboBox)
        Dim dataBitChoices() As String = {"7", "8", "9"}
        For Each item As String In dataBitChoices
            cbox.Items.Add(item)
        Next
        ' Index 1 is "8".
        cbox.SelectedIndex = 1
        cbox.Enabled = False
    End Sub

    Public Sub ListParityOptions(ByVal cbox As ComboBox)
        Dim paritychoices() As String = [Enum].GetNames(GetType(Parity))
        For Each item As String In paritychoices
            cbox.Items.Add(item)
        Next
        cbox.SelectedIndex = 0
        cbox.Enabled = False
    End Sub

    Public Sub ListStopBitsOptions(ByVal cbox As ComboBox)
        Dim stopbitChoices() As String = [Enum].GetNames(GetType(StopBits))
        For Each item As String In stopbitChoices
            cbox.Items.Add(item)
        Next
        ' Index 1 of the StopBits names is "One".
        cbox.SelectedIndex = 1
        cbox.Enabled = False
    End Sub

    Public Sub ListFlowControlOptions(ByVal cbox As ComboBox)
        Dim flowControlChoices() As String = [Enum].GetNames(GetType(Handshake))
        For Each item As String In flowControlChoices
            cbox.Items.Add(item)
        Next
        cbox.SelectedIndex = 0
        cbox.Enabled = False
    End Sub

    Public ReadOnly Property IsPortOpen() As Boolean
        Get
            Return mSerialPort.IsOpen
        End Get
    End Property

    Public Sub PortOpen()
        If mSerialPort.IsOpen = False Then
            OpenSerialPort()
        End If
    End Sub

    Public Sub portClose()
        If mSerialPort.IsOpen = True Then
            CloseSerialPort()
        End If
    End Sub

    Public Function OpenSerialPort() As Boolean
        Dim success As Boolean = True

        ' Settings reach the port only here, so changing a property while the port is open has no
        ' effect until it is reopened.
        mSerialPort.BaudRate = mBaudRate
        mSerialPort.DataBits = mDataBits
        mSerialPort.Parity = mParity
        mSerialPort.StopBits = mStopBits
        mSerialPort.Handshake = mFlowControlType
        mSerialPort.ReadTimeout = mReadTimeout
        mSerialPort.WriteTimeout = mWriteTimeout
        mSerialPort.PortName = mPortName
        Try

            mSerialPort.Open()
            ' Drops bytes received before opening, so the first reply is parsed from its code
            ' byte.
            mSerialPort.DiscardInBuffer()
        Catch ex As Exception

            ' Any failure to open, such as a missing or busy port, is reported only as False.
            success = False
        End Try

        Return success
    End Function

    Public Sub CloseSerialPort()
        If mSerialPort.IsOpen Then mSerialPort.Close()
    End Sub

    ''' <summary>
    ''' Sequence: Enter BL mode, Get Info, erase the signature page, then for each image page erase,
    ''' write blocks and check the CRC, and finally write the signature. Each step is sent from the
    ''' reply handler of the one before.
    ''' </summary>
    Public Sub UpdateFirmware()
        If (mProgramRunning = False) Then
            ' Set only when the Write Signature reply is handled without an error code.
            mUpdateAppFW = False
            _start_program(_ACT_UPDATE)
            _programEnableBootloader()
        End If
    End Sub

    Public Sub DeleteAll()
        If (mProgramRunning = False) Then
            mDeletedAllPages = False
            _start_program(_ACT_NONE)
            ' _programEraseFlashPage adds 1 before erasing, so erasing starts at page 2 (0x0400).
            mProgramPageIndex = 1
            _programEraseFlashPage()
        End If
    End Sub

    ''' <summary>
    ''' Enter BL mode, then Get Info. Results are read through getFwPresente and getOutput.
    ''' </summary>
    Public Sub GetInfo()

        If (mProgramRunning = False) Then
            ' Left as Nothing unless the Get Info reply succeeds.
            outputString = Nothing
            _start_program(_ACT_INFO)
            _programEnableBootloader()
        End If

    End Sub

    ''' <summary>
    ''' Blocks the calling thread for up to 1000 x 10 ms, about 10 s, until any byte is checked. The
    ''' reply is handled on the DataReceived thread, so the wait can end while this thread sleeps.
    ''' Returns True only when that byte is RSP_BL_MODE (2). No program is started, so the reply
    ''' only clears the pending flag.
    ''' </summary>
    Public Function CheckBL()


        Dim counter As Integer = 0

        If (mProgramRunning = False) Then

            receivedByte = 0
            gotAnswer = False
            _programEnableBootloader()

            While gotAnswer = False
                System.Threading.Thread.Sleep(10)
                counter += 1
                If counter = 1000 Then
                    Return False
                End If

            End While

            If receivedByte = 2 Then
                Return True
            End If

        End If

        Return False


    End Function

    ''' <summary>
    ''' Enter BL mode, then Reset MCU.
    ''' </summary>
    Public Sub SendResetMCU()

        If (mProgramRunning = False) Then
            _start_program(_ACT_RESET)
            _programEnableBootloader()
        End If

    End Sub

    ''' <summary>
    ''' Sent without starting a program, so its reply only clears the pending flag.
    ''' </summary>
    Public Sub SendModbusEnable()

        If (mProgramRunning = False) Then
            _modbusStartBootloader()
        End If

    End Sub

    ''' <summary>
    ''' Aborts a running program, or else a single pending request. Both close the port when a reply
    ''' is still pending.
    ''' </summary>
    Public Sub FinishPriorPendingRequest()
        If (mProgramRunning = True) Then
            _abort_program()
        ElseIf (mResponsePending = True) Then
            _abort_request()
        End If
    End Sub

    ''' <summary>
    ''' Meant to be called periodically. Each call while a request is pending counts down one tick,
    ''' and after _RESPONSE_TIMEOUT_CNT (20) calls without a full response the running program or
    ''' single request is aborted. A count of 0 means no timeout is armed.
    ''' </summary>
    Public Sub ResponseTimeoutCheck()
        If (mResponsePending = True) Then
            If (mResponseTimeout > 0) Then
                mResponseTimeout -= 1
                If (mResponseTimeout = 0) Then
                    If (mProgramRunning = True) Then
                        _abort_program()
                    Else
                        _abort_request()
                    End If
                End If
            End If
        End If
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _writeToSerialPort Method (private)
    '
    '   Marks a response as pending, then writes to the serial port
    '
    '--------------------------------------------------------------------------------------
    Private Sub _writeToSerialPort(ByVal numBytes As Integer)
        ' With the port closed, or when the write fails, nothing is sent and no reply can come, so
        ' the running program is aborted.
        If (mSerialPort.IsOpen) Then
            Try
                ' Set before Write because the reply can be processed on the DataReceived thread
                ' before Write returns. A failed write clears it again.
                mResponsePending = True
                mSerialPort.Write(mTransmitBuffer, 0, numBytes)
            Catch ex As Exception
                mResponsePending = False
                _abort_program()
            End Try
        Else
            mResponsePending = False
            _abort_program()
        End If
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _computePageIndexFromAddr Method (private)
    '
    '   Calculates the HexImage page index corresponding to the specified byte address
    '
    '--------------------------------------------------------------------------------------
    Private Function _computePageIndexFromAddr(ByVal addr As UInteger) As UInteger
        ' Pages are 512 bytes: 0xFBFE >> 9 = 125.
        Return addr >> 9
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _computePageStartAddrFromPageIndex Method (private)
    '
    '   Calculates the starting byte address corresponding to the specified HexImage page index
    '
    '--------------------------------------------------------------------------------------
    Private Function _computePageStartAddrFromPageIndex(ByVal idx As UInteger) As UInteger
        ' Page 125 starts at 125 * 512 = 0xFA00.
        Return idx << 9
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _computePageStartAddrFromAddr Method (private)
    '
    '   Calculates the starting byte address of the HexImage page containing the specified
    '   byte address
    '
    '--------------------------------------------------------------------------------------
    Private Function _computePageStartAddrFromAddr(ByVal addr As UInteger) As UInteger
        ' Clears the low 9 bits: 0x0412 gives 0x0400.
        Return addr And &HFFFFFE00UI
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _computePageSizeFromAddr Method (private)
    '
    '   Calculates the number of bytes of HexImage data which should be contained in the
    '   residue of the HexImage page containing the specified byte address. The result
    '   depends both on the HexImage byte is the first one within the HexImage page and
    '   on the overall endpoint of the full HexImage.
    '
    '--------------------------------------------------------------------------------------
    Private Function _computePageSizeFromAddr(ByVal startaddr As UInteger, ByVal endaddr As UInteger) As UInteger
        Dim nextpageaddr As UInteger
        Dim pagesize As UInteger

        ' Start of the next page: 0x0400 and 0x0412 both give 0x0600.
        nextpageaddr = CUInt(((startaddr + 512) And &HFFFFFE00UI))
        ' Start 0x0400 with end 0x1000 gives 0x0600 - 0x0400 = 512 bytes. Start 0x0E00 with end
        ' 0x0F10 gives 0x110 + 1 = 273 bytes.
        If (endaddr >= (nextpageaddr)) Then
            'More than 1 page is being written
            pagesize = nextpageaddr - startaddr
        Else
            'Only 1 page is being written
            'If this is the first HexImage page, the start address may not be
            'aligned with the start of the HexImage page 
            pagesize = CUInt((endaddr - startaddr) + 1)
        End If

        Return pagesize
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _start_program Method (private)
    '
    '   Initializes the program variables for a new program to begin
    '
    '--------------------------------------------------------------------------------------
    Private Sub _start_program(ByVal action As Integer)

        ' mProgramRunning set here makes the public start methods ignore calls until this run
        ' finishes or aborts.
        mProgramAction = action
        mProgramStatus = _STS_IDLE

        mProgramRunning = True
        mProgramError = False
        mProgramStartTime = DateTime.Now
        mProgramPageAddr = 0
        mProgramPageIndex = 0
        mProgramPageBytes = 0
        mProgramPageByteIndex = 0
        mProgramPageBlocks = 0
        mProgramPageBlockIndex = 0
        mProgramPageCRC = 0

        ' Aborting a still pending request also closes the port, so it is opened again for the
        ' program's first request.
        If mResponsePending = True Then
            _abort_request()
            OpenSerialPort()
        Else
            mResponseTimeout = 0
        End If

    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _abort_program Method (private)
    '
    '   Resets the program variables to cancel a program in progress
    '
    '--------------------------------------------------------------------------------------
    Private Sub _abort_program()
        mProgramAction = _ACT_NONE
        mProgramStatus = _STS_IDLE

        mProgramRunning = False
        mProgramError = False
        mProgramPageAddr = 0
        mProgramPageIndex = 0
        mProgramPageBytes = 0
        mProgramPageByteIndex = 0
        mProgramPageBlocks = 0
        mProgramPageBlockIndex = 0
        mProgramPageCRC = 0

        If mResponsePending = True Then
            _abort_request()
        Else
            mResponseTimeout = 0
        End If

    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _finish_program Method (private)
    '
    '   Resets the program variables at the end of a program
    '
    '--------------------------------------------------------------------------------------
    Private Sub _finish_program()
        mProgramAction = _ACT_NONE
        mProgramStatus = _STS_IDLE

        mProgramRunning = False
        If mProgramError = True Then

        Else
            Dim timeStop As New DateTime
            Dim timeElapsed As TimeSpan
            timeStop = DateTime.Now
            timeElapsed = timeStop.Subtract(mProgramStartTime)

        End If

        mProgramError = False
        mProgramPageAddr = 0
        mProgramPageIndex = 0
        mProgramPageBytes = 0
        mProgramPageByteIndex = 0
        mProgramPageBlocks = 0
        mProgramPageBlockIndex = 0
        mProgramPageCRC = 0

        If mResponsePending = True Then
            _abort_request()
        Else
            mResponseTimeout = 0
        End If

    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _abort_request Method (private)
    '
    '--------------------------------------------------------------------------------------
    Private Sub _abort_request()
        ' Command 0 sends a late reply to the final Else of _processCommand, which advances no
        ' program.
        mRequestCommand = 0
        mRequestDescription = "Aborted"
        mRequestRxSize = 1
        mRequestTxSize = 1

        mResponseTimeout = 0
        mResponseError = False
        mResponsePending = False

        ' Reopening and discarding drops any partial reply held by the driver. The port is always
        ' left closed afterwards, so it must be opened again before the next request.
        If mSerialPort.IsOpen Then mSerialPort.Close()
        mSerialPort.Open()
        mSerialPort.DiscardInBuffer()
        mSerialPort.Close()
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _buildCommandRequest Method (private)
    '
    '   Builds and formats a single-byte command request message to the device
    '
    '--------------------------------------------------------------------------------------
    Private Function _buildCommandRequest(ByVal cmd As Byte) As Integer
        Dim crc As UShort = 0

        ' Frame: two key bytes (the KEY_BYTE0/1 values), a length byte, the command, then a 2-byte
        ' CRC, low byte first. The length counts command plus CRC: 1 + 2 = 3. The CRC covers the
        ' command byte only, not the key or length bytes.
        mTransmitBuffer(0) = &HAA      'Key byte 0
        mTransmitBuffer(1) = &HAA      'Key Byte 1
        mTransmitBuffer(2) = &H3       'Length byte
        mTransmitBuffer(3) = cmd       'Command byte
        crc = mHexImage.UpdateCRC(crc, cmd)
        mTransmitBuffer(4) = CByte(crc And &HFF)            'Low byte of CRC
        mTransmitBuffer(5) = CByte((crc And &HFF00) >> 8)   'High byte of CRC

        Return 6
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _buildCommandAddressedRequest Method (private)
    '
    '   Builds and formats a 3-byte command request (command byte + 2-byte page address)
    '   message to the device
    '
    '--------------------------------------------------------------------------------------
    Private Function _buildCommandAddressedRequest(ByVal cmd As Byte, ByVal addr As UInteger) As Integer
        Dim crc As UShort = 0

        mTransmitBuffer(0) = &HAA      'Key byte 0
        mTransmitBuffer(1) = &HAA      'Key Byte 1
        ' Length 5 is command, 2 address bytes and 2 CRC bytes. Only the low 16 bits of addr are
        ' sent, enough for 0x0000 to 0xFFFF.
        mTransmitBuffer(2) = &H5       'Length byte
        mTransmitBuffer(3) = cmd       'Command byte
        crc = mHexImage.UpdateCRC(crc, cmd)
        mTransmitBuffer(4) = CByte((addr) And &HFF)                 'Page address low byte
        crc = mHexImage.UpdateCRC(crc, mTransmitBuffer(4))
        mTransmitBuffer(5) = CByte(((addr) And &HFF00) >> 8)      'Page address high Byte
        crc = mHexImage.UpdateCRC(crc, mTransmitBuffer(5))
        mTransmitBuffer(6) = CByte(crc And &HFF)            'Low byte of CRC
        mTransmitBuffer(7) = CByte((crc And &HFF00) >> 8)   'High byte of CRC

        Return 8
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _buildCommandBlockRequest Method (private)
    '
    '   Builds and formats a multi-byte command request (command byte + 2-byte page address +
    '   data bytes) message to the device
    '
    '--------------------------------------------------------------------------------------
    Private Function _buildCommandBlockRequest(ByVal cmd As Byte, ByVal addr As UInteger, ByVal size As UInteger) As Integer
        Dim crc As UShort = 0

        mTransmitBuffer(0) = &HAA      'Key byte 0
        mTransmitBuffer(1) = &HAA      'Key Byte 1
        ' Length is size + 5, so size must not exceed 250 for it to fit in a byte. A full 128-byte
        ' block gives 133, and a frame of size + 8 = 136 bytes.
        mTransmitBuffer(2) = CByte((size + 5) And &HFF)      'Length byte
        mTransmitBuffer(3) = cmd       'Command byte
        crc = mHexImage.UpdateCRC(crc, cmd)
        mTransmitBuffer(4) = CByte((addr) And &HFF)                 'Page address low byte
        crc = mHexImage.UpdateCRC(crc, mTransmitBuffer(4))
        mTransmitBuffer(5) = CByte(((addr) And &HFF00) >> 8)      'Page address high Byte
        crc = mHexImage.UpdateCRC(crc, mTransmitBuffer(5))
        mHexImage.ExtractHexImageBytes(crc, mTransmitBuffer, 6, addr, size)
        ' The CRC follows the data at offsets size + 6 and size + 7.
        mTransmitBuffer((size + 6)) = CByte(crc And &HFF)            'Low byte of CRC
        mTransmitBuffer((size + 7)) = CByte((crc And &HFF00) >> 8)   'High byte of CRC

        Return (size + 8)
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _modbusStartBootloader Method (private)
    '
    '   Puts the bootloader in Modbus mode, then reset the MCU
    '
    '--------------------------------------------------------------------------------------
    Private Sub _modbusStartBootloader()
        If (mProgramRunning = True) Then
            mProgramStatus = _STS_MODBUS_ENABLE
            mProgramError = False
        End If

        mRequestCommand = 0 'Don't look for common command code responses; instead, look for device ID
        mRequestDescription = "Start Bootloader with Modbus Register"
        mRequestRxSize = 8
        mRequestTxSize = 11

        ' Modbus write-registers request to device 1 for one register at word address 0x0103. The
        ' two CRC bytes are fixed for this exact frame, so changing any earlier byte needs a new
        ' CRC.
        mTransmitBuffer(0) = 1          'Device ID
        mTransmitBuffer(1) = &H10       'Command = write registers
        mTransmitBuffer(2) = 1          'Start register offset in word address msb
        mTransmitBuffer(3) = 3          'Start register offset in word address lsb
        mTransmitBuffer(4) = 0          'Number of registers
        mTransmitBuffer(5) = 1          'Number of registers
        mTransmitBuffer(6) = 2          'Byte count
        mTransmitBuffer(7) = &HA5       'Magic word high byte
        mTransmitBuffer(8) = &H5A       'Magic word low byte
        mTransmitBuffer(9) = &H4D       'CRC low byte
        mTransmitBuffer(10) = &HC8      'CRC high byte

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        _writeToSerialPort(mRequestTxSize)

    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _programResetTarget Method (private)
    '
    '   Sends the command to reset the MCU
    '
    '--------------------------------------------------------------------------------------
    Private Sub _programResetTarget()
        If (mProgramRunning = True) Then
            mProgramStatus = _STS_RESET
            mProgramError = False
        End If

        mRequestCommand = CMD_RESET_MCU
        mRequestDescription = "Reset MCU"
        mRequestRxSize = 1
        mRequestTxSize = _buildCommandRequest(mRequestCommand)

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        _writeToSerialPort(mRequestTxSize)
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _programEnableBootloader Method (private)
    '
    '   Sends the command to put the bootloader in programming mode.
    '   This must be sent before any other command, or the bootloader ignores the request.
    '
    '--------------------------------------------------------------------------------------
    Private Sub _programEnableBootloader()
        If (mProgramRunning = True) Then
            mProgramStatus = _STS_ENABLE_BL
            mProgramError = False
        End If

        mRequestCommand = CMD_ENTER_BL_MODE
        mRequestDescription = "Enable Bootloader"
        mRequestRxSize = 1
        mRequestTxSize = _buildCommandRequest(mRequestCommand)

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        _writeToSerialPort(mRequestTxSize)
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _programGetInfo Method (private)
    '
    '   Sends the command to get the MCU & firmware information.
    '
    '--------------------------------------------------------------------------------------
    Private Sub _programGetInfo()
        If (mProgramRunning = True) Then
            mProgramStatus = _STS_GET_INFO
            mProgramError = False
        End If

        mRequestCommand = CMD_GET_INFO
        mRequestDescription = "Get Info"
        mRequestRxSize = 10
        mRequestTxSize = _buildCommandRequest(mRequestCommand)

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        _writeToSerialPort(mRequestTxSize)
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _programEraseSignature Method (private)
    '
    '   Sends the command to erase the flash page containing the firmware signature word(s).
    '   This step must be executed prior to erasing or writing any other flash page
    '   in the target.
    '
    '--------------------------------------------------------------------------------------
    Private Sub _programEraseSignature()
        ' 0xFBFE lies in page 125, starting at 0xFA00, which also holds the build and code words.
        ' Because this page is erased before any other, an update stopped part way leaves the
        ' signature erased.
        Dim sigpageaddr As UInteger = _computePageStartAddrFromAddr(FW_SIG0_ADDR)

        If (mProgramRunning = True) Then
            'Update variables for the state=_STS_ERASE_SIGNATURE
            mProgramStatus = _STS_ERASE_SIGNATURE
            mProgramError = False
            mProgramPageAddr = sigpageaddr
            mProgramPageIndex = _computePageIndexFromAddr(sigpageaddr)
        End If

        mRequestCommand = CMD_ERASE_FLASH_PAGE
        mRequestDescription = "Erase Signature Page"
        mRequestRxSize = 1
        mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, sigpageaddr)

        mResponseTimeout = _RESPONSE_TIMEOUT_CNT
        mResponseAwaitCommand = True
        mResponseError = False
        mResponseBytesToReceive = 0

        _writeToSerialPort(mRequestTxSize)
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _programEraseFirstPage Method (private)
    '
    '   Looks for first page to program within the Intel Hex Image, and sends the command
    '   to erase it.
    '
    '--------------------------------------------------------------------------------------
    Private Sub _programEraseFirstPage()

        If (mProgramRunning = True) Then
            Dim tempProgramPageAddr As UInteger
            Dim tempProgramPageIndex As UInteger

            ' The range is clamped to FW_START_ADDR (0x0400, page 2) and FW_END_ADDR (0xFBFD).
            ' Page 125 (0xFA00) thus gets 0x1FD + 1 = 510 bytes ending at 0xFBFD, and block writes
            ' never reach the signature bytes, which Write Signature sets. Pages 126 and 127 are
            ' not written.
            mProgramStartAddr = _computePageStartAddrFromAddr(mHexImage.AppFWstartAddr)
            If (mProgramStartAddr < FW_START_ADDR) Then
                mProgramStartAddr = FW_START_ADDR
            End If
            mProgramEndAddr = CUInt((mHexImage.AppFWendAddr + 1))
            If (mProgramEndAddr > FW_END_ADDR) Then
                mProgramEndAddr = FW_END_ADDR
            End If

            tempProgramPageIndex = _computePageIndexFromAddr(mProgramStartAddr)
            ' Skips pages the image leaves unspecified; 128 pages of 512 bytes span 64 KB.
            While (tempProgramPageIndex < 128) AndAlso (mHexImage.PageSpecified512(CInt(tempProgramPageIndex)) = False)
                tempProgramPageIndex += 1
            End While

            If (tempProgramPageIndex < 128) AndAlso (mHexImage.PageSpecified512(CInt(tempProgramPageIndex)) = True) AndAlso (_computePageStartAddrFromPageIndex(tempProgramPageIndex) < mProgramEndAddr) Then
                tempProgramPageAddr = _computePageStartAddrFromPageIndex(tempProgramPageIndex)
                'Update variables for the state=_STS_ERASE_PAGE
                mProgramStatus = _STS_ERASE_PAGE
                mProgramError = False
                mProgramPageAddr = tempProgramPageAddr
                mProgramPageIndex = tempProgramPageIndex
                mProgramPageBytes = _computePageSizeFromAddr(tempProgramPageAddr, mProgramEndAddr)
                mProgramPageByteIndex = 0
                If (mProgramPageBytes > 0) Then
                    ' Rounds up to whole 128-byte blocks: 512 bytes give 4 and 273 give 3 (128,
                    ' 128, 17). An empty page keeps 0 blocks, so only the CRC check is sent.
                    mProgramPageBlocks = CUInt(((mProgramPageBytes - 1) >> BLOCK_SHIFT) + 1)
                Else
                    mProgramPageBlocks = 0
                End If
                mProgramPageBlockIndex = 0
                ' The expected CRC spans all 512 bytes of the page, even when fewer bytes are
                ' written.
                mProgramPageCRC = mHexImage.GetHexImagePartialCRC(mProgramPageAddr, 512)

                mRequestCommand = CMD_ERASE_FLASH_PAGE
                mRequestDescription = "Erase Page"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, tempProgramPageAddr)

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                _writeToSerialPort(mRequestTxSize)
            Else
                'The below should actually never be executed, since it implies there is no valid firmware in the Hex Image
                _finish_program()
            End If

        End If
    End Sub

    Private Sub _programEraseFlashPage()


        If (mProgramRunning = True) Then
            Dim tempProgramPageAddr As UInteger
            Dim tempProgramPageIndex As UInteger

            tempProgramPageIndex = CUInt((mProgramPageIndex + 1))

            ' Pages 2 through 125 are erased, one per reply. Reaching 126 ends DeleteAll, leaving
            ' pages 0, 1, 126 and 127 untouched.
            If (tempProgramPageIndex > 1) AndAlso (tempProgramPageIndex < 126) Then
                tempProgramPageAddr = _computePageStartAddrFromPageIndex(tempProgramPageIndex)
                'Update variables for the state=_STS_DELETE_PAGE
                mProgramStatus = _STS_DELETE_PAGE

                mProgramError = False
                mProgramPageAddr = tempProgramPageAddr
                mProgramPageIndex = tempProgramPageIndex
                mProgramEndAddr = CUInt((tempProgramPageAddr + 512))
                mProgramPageBytes = _computePageSizeFromAddr(tempProgramPageAddr, mProgramEndAddr)
                mProgramPageByteIndex = 0


                If mProgramPageBytes > 0 Then
                    mProgramPageBlocks = CUInt(((mProgramPageBytes - 1) >> BLOCK_SHIFT) + 1)
                Else
                    mProgramPageBlocks = 0
                End If
                mProgramPageBlockIndex = 0


                mRequestCommand = CMD_ERASE_FLASH_PAGE
                mRequestDescription = "Erase Page"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, tempProgramPageAddr)

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                ' Holds the index of the page being erased, and is set back to 0 when DeleteAll
                ' ends.
                deletingRegister = tempProgramPageIndex


                _writeToSerialPort(mRequestTxSize)

            Else

                _finish_program()
                mDeletedAllPages = True
                deletingRegister = 0

            End If

        End If

    End Sub
    '--------------------------------------------------------------------------------------
    '
    '   _programEraseNextPage Method (private)
    '
    '   Looks for the subsequent page to program within the Intel Hex Image. If another page
    '   remains to be programmed, sends the command to erase this page. If not, executes the
    '   command to write the signature word(s).
    '
    '--------------------------------------------------------------------------------------
    Private Sub _programEraseNextPage()
        If (mProgramRunning = True) Then
            Dim tempProgramPageAddr As UInteger
            Dim tempProgramPageIndex As UInteger

            ' The search resumes after the page just verified. When no specified page remains
            ' before the clamped end address, the signature is written, which ends the update.
            tempProgramPageIndex = CUInt((mProgramPageIndex + 1))
            While (tempProgramPageIndex < 128) AndAlso (mHexImage.PageSpecified512(CInt(tempProgramPageIndex)) = False)
                tempProgramPageIndex += 1
            End While

            If (tempProgramPageIndex < 128) AndAlso (mHexImage.PageSpecified512(CInt(tempProgramPageIndex)) = True) AndAlso (_computePageStartAddrFromPageIndex(tempProgramPageIndex) < mProgramEndAddr) Then
                tempProgramPageAddr = _computePageStartAddrFromPageIndex(tempProgramPageIndex)
                'Update variables for the state=_STS_ERASE_PAGE
                mProgramStatus = _STS_ERASE_PAGE
                mProgramError = False
                mProgramPageAddr = tempProgramPageAddr
                mProgramPageIndex = tempProgramPageIndex
                mProgramPageBytes = _computePageSizeFromAddr(tempProgramPageAddr, mProgramEndAddr)
                mProgramPageByteIndex = 0
                If (mProgramPageBytes > 0) Then
                    mProgramPageBlocks = CUInt(((mProgramPageBytes - 1) >> BLOCK_SHIFT) + 1)
                Else
                    mProgramPageBlocks = 0
                End If
                mProgramPageBlockIndex = 0
                mProgramPageCRC = mHexImage.GetHexImagePartialCRC(mProgramPageAddr, 512)

                ' Page 127 would be written without an erase command, but it lies past the clamped
                ' end address and is never chosen.
                If tempProgramPageIndex = 127 Then
                    _programWriteFlashBlock()
                Else


                    mRequestCommand = CMD_ERASE_FLASH_PAGE
                    mRequestDescription = "Erase Page"
                    mRequestRxSize = 1
                    mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, tempProgramPageAddr)

                    mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                    mResponseAwaitCommand = True
                    mResponseError = False
                    mResponseBytesToReceive = 0

                    _writeToSerialPort(mRequestTxSize)
                End If

            Else

                'Update variables for the state=_STS_WRITE_SIGNATURE
                mProgramStatus = _STS_WRITE_SIGNATURE
                mProgramError = False

                mRequestCommand = CMD_WRITE_SIGNATURE
                mRequestDescription = "Write Signature"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandRequest(mRequestCommand)

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                _writeToSerialPort(mRequestTxSize)

            End If
        End If
    End Sub
    '--------------------------------------------------------------------------------------
    '
    '   _programWriteFlashBlock Method (private)
    '
    '   Looks for the next block in the current page within the Intel Hex Image. If another
    '   block remains to be programmed, sends the command to program this block. If the page
    '   is fully programmed, sends the command to check the page CRC.
    '
    '--------------------------------------------------------------------------------------
    Public Sub _programWriteFlashBlock()
        If (mProgramRunning = True) Then
            If (mProgramPageBlockIndex < mProgramPageBlocks) Then
                Dim blockbytes As UInteger
                Dim blockbyteaddr As UInteger

                ' Each block is at most BLOCK_SIZE bytes and the last one takes the rest, e.g. 17
                ' of 273.
                blockbytes = mProgramPageBytes - mProgramPageByteIndex
                If (blockbytes > BLOCK_SIZE) Then
                    blockbytes = BLOCK_SIZE
                End If
                blockbyteaddr = mProgramPageAddr + mProgramPageByteIndex

                'Update variables for the state=_STS_WRITE_BLOCK
                mProgramStatus = _STS_WRITE_BLOCK
                mProgramError = False

                mRequestCommand = CMD_WRITE_FLASH_BYTES
                mRequestDescription = "Write Flash"
                mRequestRxSize = 1
                mRequestTxSize = _buildCommandBlockRequest(mRequestCommand, blockbyteaddr, blockbytes)

                ' The indexes advance before sending, so the reply handler's next call picks up
                ' the following block. Once all blocks are sent, the same call requests the page
                ' CRC instead.
                mProgramPageBlockIndex += 1
                mProgramPageByteIndex += blockbytes

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                _writeToSerialPort(mRequestTxSize)
            Else
                Dim pageaddr As UInteger

                pageaddr = _computePageStartAddrFromPageIndex(mProgramPageIndex)

                'Update variables for the state=_STS_CHECK_PAGE_CRC
                mProgramStatus = _STS_CHECK_PAGE_CRC
                mProgramError = False

                mRequestCommand = CMD_GET_PAGE_CRC
                mRequestDescription = "Get Page CRC"
                mRequestRxSize = 3
                mRequestTxSize = _buildCommandAddressedRequest(mRequestCommand, pageaddr)

                mResponseTimeout = _RESPONSE_TIMEOUT_CNT
                mResponseAwaitCommand = True
                mResponseError = False
                mResponseBytesToReceive = 0

                _writeToSerialPort(mRequestTxSize)
            End If
        End If
    End Sub
    '--------------------------------------------------------------------------------------
    '
    '   SerialPort_DataReceived Event Handler (private)
    '
    '   Reads data on the serial port and adds to the receive buffer if an appropriate
    '   command response is expected
    '
    '--------------------------------------------------------------------------------------
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        ' Runs on the thread SerialPort uses for DataReceived, not the UI thread. _processCommand,
        ' the next request and every state field and output property are therefore written from
        ' that thread. A caught exception is written to the debug output. A request still pending
        ' is left to ResponseTimeoutCheck; with none pending, the running program is aborted.
        Dim bytesInBuffer As Integer

        Try
            bytesInBuffer = mSerialPort.BytesToRead

            If (mResponseAwaitCommand = True) Then
                If (bytesInBuffer >= 1) Then
                    mSerialPort.Read(mReceiveBuffer, 0, 1)
                    ' Only one byte is read per event while waiting for a code; an unknown byte is
                    ' dropped and the wait goes on.
                    If (_validateCommandCode(mReceiveBuffer(0)) = True) Then
                        mResponseAwaitCommand = False
                    End If
                End If
            End If

            'Retrieve the number of bytes in the buffer (which may have changed since last check)
            bytesInBuffer = mSerialPort.BytesToRead
            ' A response is complete once its code byte is accepted and at least
            ' mResponseBytesToReceive more bytes are buffered. With zero it completes at once. If
            ' too few bytes have arrived, mResponseAwaitCommand stays False, so the next
            ' DataReceived event skips the code byte and tries the payload read again.
            If ((mResponseAwaitCommand = False) AndAlso ((bytesInBuffer >= mResponseBytesToReceive) OrElse (mResponseBytesToReceive = 0))) Then
                If (mResponseBytesToReceive > 0) Then
                    mSerialPort.Read(mReceiveBuffer, 0, mResponseBytesToReceive)
                End If
                mResponseAwaitCommand = True
                counter += 1
                _processCommand()

            Else
                'Haven't received enough bytes to define the full payload. Do nothing.
            End If
        Catch ex As Exception
            Debug.WriteLine("Error reading from COM port. Original error: " + ex.Message)
            If (mResponsePending = False) Then _abort_program()
        End Try
    End Sub

    '--------------------------------------------------------------------------------------
    '
    '   _validateCommandCode Method (private)
    '
    '   Checks whether the received byte is a valid response code and sets the number of
    '   payload bytes still to be received
    '
    '--------------------------------------------------------------------------------------
    Private Function _validateCommandCode(ByVal rxbyte As Byte) As Boolean
        Dim isvalid As Boolean = False

        ' receivedByte and gotAnswer are set for every byte checked, known code or not; CheckBL
        ' polls them.
        receivedByte = rxbyte
        gotAnswer = True

        Select Case rxbyte
            Case RSP_MODBUS_MODE
                ' The first byte of the Modbus reply is the device ID 1, the same value as
                ' RSP_MODBUS_MODE, so the other 7 bytes of the 8-byte reply are read as payload.
                mResponseBytesToReceive = mRequestRxSize - 1
                isvalid = True
            Case RSP_BL_MODE
                mResponseBytesToReceive = 0
                isvalid = True
            Case RSP_OK
                ' Payload length is one less than mRequestRxSize because the code byte is counted
                ' in it. Get Info (10) reads 9 bytes, Get Page CRC (3) reads 2, and single-byte
                ' replies (1) read none.
                mResponseBytesToReceive = mRequestRxSize - 1
                isvalid = True
            Case RSP_SIG_NOT_ERASED
                ' Error codes leave mResponseBytesToReceive as the request set it, which every
                ' request sets to 0. They complete with no payload, and mResponseError makes
                ' _processCommand abort.
                isvalid = True
                mResponseError = True
            Case RSP_ADDR_INVALID
                isvalid = True
                mResponseError = True
            Case RSP_UNSUPPORTED_CMD
                isvalid = True
                mResponseError = True
            Case RSP_PARAMETER_INVALID
                isvalid = True
                mResponseError = True
            Case RSP_ERROR
                isvalid = True
                mResponseError = True
            Case Else
        End Select

        Return isvalid
    End Function

    '--------------------------------------------------------------------------------------
    '
    '   _processCommand Method (private)
    '
    '   Determines the next action to take to continue programming the page based on the
    '   response to the previous command
    '
    '--------------------------------------------------------------------------------------
    Private Sub _processCommand()

        'If we were waiting for the Enter BL Mode response...
        If (mRequestCommand = CMD_ENTER_BL_MODE) Then
            ' Each branch clears mResponsePending before sending the next request, because
            ' _writeToSerialPort sets it again. Clearing it afterwards would wipe the new
            ' request's pending state and its timeout. Branches are chosen by mRequestCommand, the
            ' last request sent, not by the response code. The Modbus request and aborted requests
            ' use 0 and fall to the final Else.
            mResponsePending = False
            If (mProgramRunning = True) Then
                If ((mProgramStatus = _STS_ENABLE_BL) AndAlso (mResponseError = False)) Then
                    If (mProgramAction = _ACT_RESET) Then
                        _programResetTarget()
                    Else
                        _programGetInfo()
                    End If
                Else
                    _abort_program()
                End If
            End If

            'If we were waiting for the Get Info response...
        ElseIf (mRequestCommand = CMD_GET_INFO) Then
            If (mResponseError = False) Then
                ' Fields arrive low byte first: bytes 0x34, 0x12 give 0x1234. Payload bytes 0 to 8
                ' hold build, code address, code size, code CRC and one signature byte.
                Dim buildNum As UInteger = CUInt((mReceiveBuffer(0) + (mReceiveBuffer(1) * 256)))
                Dim codeAddr As UInteger = CUInt((mReceiveBuffer(2) + (mReceiveBuffer(3) * 256)))
                Dim codeSize As UInteger = CUInt((mReceiveBuffer(4) + (mReceiveBuffer(5) * 256)))
                Dim codeCrc As UInteger = CUInt((mReceiveBuffer(6) + (mReceiveBuffer(7) * 256)))
                Dim signature As UInteger = mReceiveBuffer(8)
                ' FwPresente becomes the signature byte as two hex digits, e.g. 0x3D gives "3D";
                ' outputString is the code size in decimal.
                FwPresente = signature.ToString("X2")
                outputString = codeSize.ToString
            End If

            mResponsePending = False

            If (mProgramRunning = True) Then
                If ((mProgramStatus = _STS_GET_INFO) AndAlso (mResponseError = False)) Then
                    If (mProgramAction = _ACT_UPDATE) Then
                        _programEraseSignature()
                    Else
                        _finish_program()
                    End If
                Else
                    _abort_program()
                End If
            End If

            'If we were waiting for the erase page response...
        ElseIf (mRequestCommand = CMD_ERASE_FLASH_PAGE) Then
            mResponsePending = False

            If (mProgramRunning = True) Then
                If (mResponseError = False) Then
                    ' An erase reply continues by stage: the first image page follows the
                    ' signature page, a page's first block follows its erase, and during DeleteAll
                    ' the next page is erased.
                    If (mProgramStatus = _STS_ERASE_SIGNATURE) Then
                        _programEraseFirstPage()
                    ElseIf (mProgramStatus = _STS_ERASE_PAGE) Then
                        _programWriteFlashBlock()
                    ElseIf (mProgramStatus = _STS_DELETE_PAGE) Then
                        _programEraseFlashPage()
                    Else
                        _abort_program()
                    End If
                Else
                    _abort_program()
                End If
            End If

            'If we were writing a block of flash to the device...
        ElseIf (mRequestCommand = CMD_WRITE_FLASH_BYTES) Then
            mResponsePending = False

            If (mProgramRunning = True) Then
                If ((mProgramStatus = _STS_WRITE_BLOCK) AndAlso (mResponseError = False)) Then
                    ' Records the start address of the page being written.
                    thisRegister = mProgramPageAddr
                    _programWriteFlashBlock()
                Else
                    _abort_program()
                End If
            End If

            'If we were checking the page CRC on the device...
        ElseIf (mRequestCommand = CMD_GET_PAGE_CRC) Then
            mResponsePending = False

            If (mProgramRunning = True) Then
                If ((mProgramStatus = _STS_CHECK_PAGE_CRC) AndAlso (mResponseError = False)) Then
                    Dim devicecrc As UInteger = CUInt((mReceiveBuffer(0) + (mReceiveBuffer(1) * 256)))
                    ' The device CRC must equal the CRC of the full 512-byte image page, computed
                    ' when the page was chosen. Any mismatch aborts the whole update.
                    If (devicecrc = mProgramPageCRC) Then
                        _programEraseNextPage()
                    Else
                        _abort_program()
                    End If
                Else
                    _abort_program()
                End If
            End If

            'If we were writing the signature to the device...
        ElseIf (mRequestCommand = CMD_WRITE_SIGNATURE) Then
            mResponsePending = False

            If (mProgramRunning = True) Then
                mUpdateAppFW = (mResponseError = False)
                _finish_program()

            End If

            'If we were resetting the MCU...
        ElseIf (mRequestCommand = CMD_RESET_MCU) Then
            mResponsePending = False

            If (mProgramRunning = True) Then
                _finish_program()
            End If

            'If we were waiting for any other response command...
        Else
            mResponsePending = False
        End If
    End Sub

End Class
