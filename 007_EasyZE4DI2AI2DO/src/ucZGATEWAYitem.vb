''' <summary>
''' Una riga della mappa Modbus-TCP; l'altezza di 21 pixel è il passo usato da ucZGATEWAYlist.
''' </summary>
Public Class ucZGATEWAYitem
    ''' <summary>
    ''' Raised with the row number text when any part of the row is clicked.
    ''' </summary>
    Public Event premuto(ByVal num As String)
    Dim selected As Boolean = False
    Private tipoDatiNomi() As String
    Private risorse As ArrayList
    Private moduliName() As String

    ''' <summary>
    ''' Keeps references to the lookup tables given by the caller. Init indexes them by the item's
    ''' data type, device and resource.
    ''' </summary>
    Public Sub New(ByRef tipoDati() As String, ByRef r As ArrayList, ByRef m() As String)
        InitializeComponent()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
        tipoDatiNomi = tipoDati
        risorse = r
        moduliName = m
    End Sub

    Public Sub Init(ByVal num As Integer, ByRef d As clsTCPitem)
        txtNum.Text = String.Format("{0}", num)
        ' The zero-based register is shown one-based with the 40000 offset, so 0 appears as
        ' "40001".
        txtTCPreg.Text = String.Format("{0}", d.tcp_reg_addr + 1 + 40000)
        txtTCPtag.Text = d.nome
        ' Device 0 shows the raw register number. Any other device shows its name and the resource
        ' name from risorse(device)(resource).
        If d.rs485_device_id = 0 Then
            txtRisorsa.Text = String.Format("{0}", d.rs485_reg_addr + 1 + 40000)
        Else
            txtRisorsa.Text = moduliName(d.rs485_device_id) & " " & CStr(CType(risorse.Item(d.rs485_device_id), ArrayList).Item(d.rs485_resource_id))
        End If
        ' Example: rs485 = 0 and rs485_addr = 5 shows "1:5".
        txtAddr.Text = String.Format("{0}:{1}", d.rs485 + 1, d.rs485_addr)
        txtTCPdt.Text = tipoDatiNomi(d.rs485_data_type)
    End Sub

    Public Sub selezionata(ByVal b As Boolean)
        If b Then
            BackColor = Color.Red
        Else
            BackColor = Color.LightSkyBlue
        End If
        selected = b
    End Sub
    Public Function isSelected() As Boolean
        Return selected
    End Function

    Private Sub riga_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick, txtNum.MouseClick, txtTCPreg.MouseClick, txtTCPtag.MouseClick, txtRisorsa.MouseClick, txtAddr.MouseClick, txtTCPdt.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        ' This one notification message is dropped. All others go to the base handler.
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class
