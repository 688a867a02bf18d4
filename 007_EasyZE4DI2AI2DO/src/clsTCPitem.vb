''' <summary>
''' Una voce della mappa Modbus-TCP -> RS485: registri 0-based, indici delle combo del dialogo.
''' </summary>
Public Class clsTCPitem
    Public tcp_reg_addr As Integer
    Public rs485_device_id As Integer
    Public rs485_resource_id As Integer
    Public rs485_data_type As Integer
    Public rs485 As Integer
    Public rs485_addr As Integer
    Public rs485_reg_addr As Integer
    Public nome As String = ""
End Class

''' <summary>
''' Stato di una voce della mappa durante il test: tcpStat True = FAIL.
''' </summary>
Public Class clsTCPstatusItem
    Public tcp_reg_addr As Integer
    Public nome As String = ""
    Public tcpVal As String = ""
    Public rs485_data_type As Integer
    Public tcpStat As Boolean
End Class

''' <summary>
''' Record del database dei moduli: risorsa di un dispositivo, registro 1-based e tipo dato.
''' </summary>
Public Class clsModuloDratefen
    Public rs485_device_id_name As String = ""
    Public rs485_resource_id_name As String = ""
    Public rs485_reg_addr As Integer
    Public rs485_data_type As Integer
End Class
