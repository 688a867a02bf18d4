''' <summary>The Intel HEX image the firmware page and the bootloader client rest on.</summary>
Public Class HexImageTests

    Private Shared Function Record(ByVal tipo As Integer, ByVal addr As Integer, ByVal dati() As Byte) As String
        Dim b As New List(Of Byte) From {CByte(dati.Length), CByte(addr >> 8), CByte(addr And &HFF), CByte(tipo)}
        b.AddRange(dati)
        Dim sum As Integer = b.Sum(Function(x) CInt(x))
        b.Add(CByte((256 - (sum And &HFF)) And &HFF))
        Return ":" & String.Concat(b.Select(Function(x) x.ToString("X2")))
    End Function

    Friend Shared ReadOnly Dati() As Byte = Enumerable.Range(1, 16).Select(Function(i) CByte(i)).ToArray()

    ''' <summary>16 bytes at 0x0400, build 0x1234 and code 0x5678 at 0xFBFA (after a 04 record).</summary>
    Friend Shared Sub ScriviHex(ByVal percorso As String, Optional ByVal extra As String = Nothing)
        Dim l As New List(Of String) From {Record(4, 0, {0, 0}), Record(0, &H400, Dati), Record(0, &HFBFA, {&H34, &H12, &H78, &H56})}
        If extra IsNot Nothing Then l.Add(extra)
        l.Add(Record(1, 0, {}))
        l.Add(Record(0, &H800, {1, 2}))
        File.WriteAllLines(percorso, l)
    End Sub

    Private Shared Function Apri(ByVal extra As String, ByRef h As HexImage) As HexImage.FileOpenResult
        Dim p As String = Path.GetTempFileName()
        ScriviHex(p, extra)
        h = New HexImage()
        Return h.OpenHexFile(New OpenFileDialog With {.FileName = p})
    End Function

    <Fact>
    Public Sub Lettura_dei_record_e_delle_pagine()
        Dim h As HexImage = Nothing
        Assert.Equal(HexImage.FileOpenResult.ReadSuccess, Apri(Nothing, h))
        Assert.Equal(&H1234, h.AppFWbuild)
        Assert.Equal(&H5678, h.AppFWcode)
        Assert.Equal(&H400UI, h.AppFWstartAddr)
        Assert.Equal(&HFBFDUI, h.AppFWendAddr)
        Assert.Equal(100, h.getProgress)
        Assert.True(h.PageSpecified512(2))
        Assert.False(h.PageSpecified512(3))   ' the record after the end-of-file record is not read
        Assert.False(h.PageSpecified512(4))
        Assert.True(h.PageSpecified512(125))
    End Sub

    <Fact>
    Public Sub File_non_valido()
        Dim h As HexImage = Nothing
        Assert.Equal(HexImage.FileOpenResult.ReadError, Apri(":0100000001FF", h))          ' wrong checksum
        Assert.Equal(HexImage.FileOpenResult.ReadError, Apri(Record(4, 0, {0, 1}) & vbLf & Record(0, 0, {1}), h)) ' above 64 KB
        Assert.Equal(HexImage.FileOpenResult.ReadError, h.OpenHexFile(New OpenFileDialog With {.FileName = "/nonexistent.hex"}))
    End Sub

    <Fact>
    Public Sub Crc_delle_pagine_e_dei_blocchi()
        Dim h As HexImage = Nothing
        Apri(Nothing, h)
        ' CRC-16 with polynomial 0x1021 from 0: the check value of "123456789" is 0x31C3.
        Dim crc As UShort = 0
        For Each c As Char In "123456789"
            crc = h.UpdateCRC(crc, CByte(AscW(c)))
        Next
        Assert.Equal(&H31C3US, crc)

        ' A page: the 16 bytes of the file, then unspecified bytes taken as erased flash (0xFF).
        Dim atteso As UShort = 0
        For i = 0 To 511
            atteso = h.UpdateCRC(atteso, If(i < 16, Dati(i), CByte(&HFF)))
        Next
        Assert.Equal(atteso, h.GetHexImagePartialCRC(&H400UI, 512))

        ' A block for the write command: the bytes land after the 6 header bytes and the CRC goes on.
        Dim buf(40) As Byte
        Dim c2 As UShort = 0
        h.ExtractHexImageBytes(c2, buf, 6, &H408UI, 10UI)
        Assert.Equal(Dati.Skip(8).Concat({CByte(&HFF), CByte(&HFF)}), buf.Skip(6).Take(10))
        Dim c3 As UShort = 0
        For Each b In buf.Skip(6).Take(10)
            c3 = h.UpdateCRC(c3, b)
        Next
        Assert.Equal(c3, c2)
    End Sub
End Class
