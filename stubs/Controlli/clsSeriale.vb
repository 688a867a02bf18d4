' Replacement of the outside library Controlli: the serial port used by clsModbus.
Public Class clsSeriale
    Friend Porta As SerialPort

    ''' <summary>Names of the machine's serial ports.</summary>
    Public Function Get_Serial() As String()
        Return SerialPort.GetPortNames()
    End Function

    ''' <summary>Opens the port; throws when it cannot be opened.</summary>
    Public Sub Serial_Open(port As String, baud As Integer, parity As Parity, dataBits As Integer, stopBits As StopBits, timeoutMs As Integer, handshake As Handshake)
        Serial_Close()
        Porta = New SerialPort(port, baud, parity, dataBits, stopBits) With {.ReadTimeout = timeoutMs, .WriteTimeout = timeoutMs, .Handshake = handshake}
        Porta.Open()
    End Sub

    Public Function Serial_isOpen() As Boolean
        Return Porta IsNot Nothing AndAlso Porta.IsOpen
    End Function

    ''' <summary>Closes the port; its settings stay, so clsModbus can open it again.</summary>
    Public Sub Serial_Close()
        If Serial_isOpen() Then Porta.Close()
    End Sub
End Class
