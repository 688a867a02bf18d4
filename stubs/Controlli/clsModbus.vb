' Replacement of the outside library Controlli: a Modbus RTU master (functions 03, 06, 16).
Public Class clsModbus
    Private mSeriale As clsSeriale

    ''' <summary>Slave address.</summary>
    Public Property Address As Integer = 1
    ''' <summary>How many times a request is sent before giving up.</summary>
    Public Property nRetry As Integer = 1
    ''' <summary>Time to wait for a reply, in ms.</summary>
    Public Property Timeout As Integer = 300

    Public Sub Modbus_setSerial(ByRef s As clsSeriale)
        mSeriale = s
    End Sub

    ''' <summary>Function 03: the register values, or an empty array when no valid reply comes.</summary>
    Public Function Read_Holding_Registers(start As Integer, count As Integer) As Integer()
        Dim risposta = Transazione(New Byte() {3, Alto(start), Basso(start), Alto(count), Basso(count)}, 5 + 2 * count)
        If risposta.Length = 0 Then Return New Integer() {}
        Dim valori(count - 1) As Integer
        For i = 0 To count - 1
            valori(i) = risposta(3 + 2 * i) * 256 + risposta(4 + 2 * i)
        Next
        Return valori
    End Function

    ''' <summary>Function 06: the reply, or an empty array.</summary>
    Public Function Write_Single_Register(reg As Integer, value As Integer) As Byte()
        Return Transazione(New Byte() {6, Alto(reg), Basso(reg), Alto(value), Basso(value)}, 8)
    End Function

    ''' <summary>Function 16: writes values(0 .. count-1); the reply, or an empty array.</summary>
    Public Function Write_Multiple_Register(start As Integer, count As Integer, ByRef values() As Integer) As Byte()
        Dim pdu As New List(Of Byte) From {16, Alto(start), Basso(start), Alto(count), Basso(count), CByte((2 * count) And &HFF)}
        For i = 0 To count - 1
            pdu.Add(Alto(values(i)))
            pdu.Add(Basso(values(i)))
        Next
        Return Transazione(pdu.ToArray(), 8)
    End Function

    Private Shared Function Alto(v As Integer) As Byte
        Return CByte((v >> 8) And &HFF)
    End Function

    Private Shared Function Basso(v As Integer) As Byte
        Return CByte(v And &HFF)
    End Function

    Friend Shared Function Crc16(dati As IList(Of Byte), lunghezza As Integer) As Integer
        Dim crc = &HFFFF
        For i = 0 To lunghezza - 1
            crc = crc Xor dati(i)
            For b = 1 To 8
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

    ''' <summary>Sends the request and returns the whole valid reply frame (empty when none comes).</summary>
    Private Function Transazione(pdu As Byte(), lunghezza As Integer) As Byte()
        Dim richiesta As New List(Of Byte) From {CByte(Address And &HFF)}
        richiesta.AddRange(pdu)
        Dim crc = Crc16(richiesta, richiesta.Count)
        richiesta.Add(Basso(crc))
        richiesta.Add(Alto(crc))
        If mSeriale Is Nothing OrElse mSeriale.Porta Is Nothing Then Return New Byte() {}
        Dim porta = mSeriale.Porta
        For tentativo = 1 To Math.Max(1, nRetry)
            Try
                If Not porta.IsOpen Then porta.Open()
                porta.DiscardInBuffer()
                porta.Write(richiesta.ToArray(), 0, richiesta.Count)
                Dim risposta As New List(Of Byte)
                Dim attesa = Diagnostics.Stopwatch.StartNew()
                Do While attesa.ElapsedMilliseconds < Timeout
                    If porta.BytesToRead > 0 Then
                        Dim buf(porta.BytesToRead - 1) As Byte
                        risposta.AddRange(buf.Take(porta.Read(buf, 0, buf.Length)))
                        ' an exception reply is 5 bytes long
                        If risposta.Count >= 5 AndAlso (risposta(1) And &H80) <> 0 Then Exit Do
                        If risposta.Count >= lunghezza Then Exit Do
                    Else
                        Threading.Thread.Sleep(2)
                    End If
                Loop
                If risposta.Count >= lunghezza AndAlso risposta(0) = richiesta(0) AndAlso risposta(1) = pdu(0) AndAlso
                   Crc16(risposta, lunghezza - 2) = risposta(lunghezza - 2) + 256 * risposta(lunghezza - 1) Then
                    Return risposta.Take(lunghezza).ToArray()
                End If
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is TimeoutException OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is UnauthorizedAccessException
            End Try
        Next
        Return New Byte() {}
    End Function
End Class
