''' <summary>
''' Lista di stato dei collegamenti: una riga ucZLINKstatItem per collegamento, nell'ordine delle
''' chiamate ad AddNext (prima le digitali, poi le analogiche), costruita come ucZLINKlist.
''' </summary>
Public Class ucZLINKstatList
    Private items As ucZLINKstatItem() = {}
    Private h As Integer = 29

    Public Sub clear()
        For Each x As ucZLINKstatItem In items
            Me.Controls.Remove(x)
        Next
        ReDim items(-1)
    End Sub

    Public Sub AddNext(ByVal srgNome As String, ByVal dstNome As String, ByVal digital As Boolean)
        Dim x As New ucZLINKstatItem
        x.Init(srgNome, dstNome)
        x.setDigital(digital)
        x.Location = New Point(0, Me.AutoScrollPosition.Y + (items.Length * h))
        ReDim Preserve items(items.Length)
        items(items.Length - 1) = x
        Me.Controls.Add(x)
    End Sub

    Public Sub setFailRead(ByVal index As Integer, ByVal fail As Boolean)
        items(index).setFailRead(fail)
    End Sub

    Public Sub setFailWrite(ByVal index As Integer, ByVal fail As Boolean)
        items(index).setFailWrite(fail)
    End Sub
End Class
