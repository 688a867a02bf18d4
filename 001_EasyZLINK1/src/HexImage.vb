''' <summary>
''' Immagine Intel HEX della flash di 64 KB del dispositivo, vista come 128 pagine da 512 byte.
''' Tiene per ogni byte se il file lo specifica; i byte non specificati valgono 0xFF (flash
''' cancellata). Build e codice del firmware sono le parole little-endian a 0xFBFA e 0xFBFC.
''' </summary>
Public Class HexImage

    Public Enum FileOpenResult
        ReadSuccess
        ReadError
    End Enum

    Public Const FLASH_SIZE As Integer = 65536
    Public Const PAGE_SIZE As Integer = 512

    Private mImage(FLASH_SIZE - 1) As Byte
    Private mSpecified(FLASH_SIZE - 1) As Boolean
    Private mProgress As Integer
    Private mStartAddr As UInteger
    Private mEndAddr As UInteger

    Public Sub New()
        clearImage()
    End Sub

    Private Sub clearImage()
        For i As Integer = 0 To FLASH_SIZE - 1
            mImage(i) = &HFF
            mSpecified(i) = False
        Next
        mStartAddr = 0
        mEndAddr = 0
        mProgress = 0
    End Sub

    ''' <summary>Avanzamento della lettura del file, 0..100.</summary>
    Public ReadOnly Property getProgress() As Integer
        Get
            Return mProgress
        End Get
    End Property

    Public ReadOnly Property AppFWbuild() As Integer
        Get
            Return mImage(&HFBFA) + mImage(&HFBFB) * 256
        End Get
    End Property

    Public ReadOnly Property AppFWcode() As Integer
        Get
            Return mImage(&HFBFC) + mImage(&HFBFD) * 256
        End Get
    End Property

    ''' <summary>Primo indirizzo specificato dal file.</summary>
    Public ReadOnly Property AppFWstartAddr() As UInteger
        Get
            Return mStartAddr
        End Get
    End Property

    ''' <summary>Ultimo indirizzo specificato dal file (compreso).</summary>
    Public ReadOnly Property AppFWendAddr() As UInteger
        Get
            Return mEndAddr
        End Get
    End Property

    ''' <summary>
    ''' Legge il file scelto nel dialogo: record 00 (dati), 01 (fine file) e 04 (indirizzo esteso
    ''' lineare); gli altri tipi sono ignorati. Un checksum errato, un indirizzo oltre i 64 KB o un
    ''' file senza dati danno ReadError.
    ''' </summary>
    Public Function OpenHexFile(ByVal dlg As OpenFileDialog) As FileOpenResult
        clearImage()
        Try
            Dim lines() As String = File.ReadAllLines(dlg.FileName)
            Dim upper As Integer = 0
            Dim found As Boolean = False
            For n As Integer = 0 To lines.Length - 1
                mProgress = CInt((n + 1) * 100 / lines.Length)
                Dim l As String = lines(n).Trim()
                If l.Length = 0 Then Continue For
                If l(0) <> ":"c Or l.Length < 11 Then Return FileOpenResult.ReadError
                Dim rec((l.Length - 1) \ 2 - 1) As Byte
                Dim sum As Integer = 0
                For i As Integer = 0 To rec.Length - 1
                    rec(i) = Convert.ToByte(l.Substring(1 + 2 * i, 2), 16)
                    sum += rec(i)
                Next
                Dim count As Integer = rec(0)
                If (sum And &HFF) <> 0 Or rec.Length <> count + 5 Then Return FileOpenResult.ReadError
                Dim addr As Integer = rec(1) * 256 + rec(2)
                Select Case rec(3)
                    Case 0
                        For i As Integer = 0 To count - 1
                            Dim a As Integer = upper * 65536 + addr + i
                            If a >= FLASH_SIZE Then Return FileOpenResult.ReadError
                            mImage(a) = rec(4 + i)
                            If Not found OrElse a < mStartAddr Then mStartAddr = CUInt(a)
                            If Not found OrElse a > mEndAddr Then mEndAddr = CUInt(a)
                            mSpecified(a) = True
                            found = True
                        Next
                    Case 1
                        Exit For
                    Case 4
                        upper = rec(4) * 256 + rec(5)
                End Select
            Next
            mProgress = 100
            If Not found Then Return FileOpenResult.ReadError
            Return FileOpenResult.ReadSuccess
        Catch ex As Exception
            Return FileOpenResult.ReadError
        End Try
    End Function

    ''' <summary>True quando il file specifica almeno un byte della pagina (0..127).</summary>
    Public Function PageSpecified512(ByVal pageIndex As Integer) As Boolean
        For i As Integer = pageIndex * PAGE_SIZE To pageIndex * PAGE_SIZE + PAGE_SIZE - 1
            If mSpecified(i) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Un passo del CRC-16 dei messaggi del bootloader, valore iniziale 0 dato dal chiamante.
    ''' Polinomio 0x1021 (CCITT, bit più significativo prima); il dispositivo usa lo stesso.
    ''' </summary>
    Public Function UpdateCRC(ByVal crc As UShort, ByVal b As Byte) As UShort
        Dim c As Integer = crc Xor (CInt(b) << 8)
        For i As Integer = 1 To 8
            If (c And &H8000) <> 0 Then
                c = ((c << 1) Xor &H1021) And &HFFFF
            Else
                c = (c << 1) And &HFFFF
            End If
        Next
        Return CUShort(c)
    End Function

    ''' <summary>CRC dei byte [startAddr, startAddr+length) con i byte non specificati a 0xFF.</summary>
    Public Function GetHexImagePartialCRC(ByVal startAddr As UInteger, ByVal length As Integer) As UShort
        Dim crc As UShort = 0
        For i As Integer = 0 To length - 1
            crc = UpdateCRC(crc, mImage(CInt(startAddr) + i))
        Next
        Return crc
    End Function

    ''' <summary>Copia count byte dall'indirizzo addr in buf(bufOffset...) aggiornando crc.</summary>
    Public Sub ExtractHexImageBytes(ByRef crc As UShort, ByVal buf As Byte(), ByVal bufOffset As Integer, ByVal addr As UInteger, ByVal count As UInteger)
        For i As Integer = 0 To CInt(count) - 1
            buf(bufOffset + i) = mImage(CInt(addr) + i)
            crc = UpdateCRC(crc, buf(bufOffset + i))
        Next
    End Sub
End Class
