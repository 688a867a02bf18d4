' Holds a fixed-size column of ucZGATEWAYstatusItem rows, all created at once by Init and reached
' by callers through the public items array. setTipoDati must be called before Init, because each
' row receives the data-type names when it is constructed.
Imports System.Windows.Forms

Public Class ucZGATEWAYstatusList
    Public items() As ucZGATEWAYstatusItem = {}
    Private h As Integer
    Private tipoDatiNomi() As String

    Public Sub setTipoDati(ByRef tipoDati() As String)
        tipoDatiNomi = tipoDati
    End Sub
    Public Sub clear()
        Dim i As Integer
        For i = 0 To items.Length - 1
            Dim x As ucZGATEWAYstatusItem = items(i)
            Controls.Remove(x)
            x.Dispose()
        Next
        items = {}
    End Sub
    Public Sub Init(ByVal len As Integer)
        ' Init(len) creates len rows at indices 0 to len-1; the rows stay empty until their own
        ' Init is called.
        ReDim items(len - 1)
        Dim i As Integer
        For i = 0 To items.Length - 1
            Dim x As New ucZGATEWAYstatusItem(tipoDatiNomi)
            items(i) = x
            ' Row i sits i*h pixels down, adjusted by the scroll offset; with h at 21, row 3 is at
            ' 63 when the list is not scrolled.
            x.Location = New Point(0, Me.AutoScrollPosition.Y + i * h)
            Controls.Add(items(i))
        Next
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        Me.SetStyle(Windows.Forms.ControlStyles.AllPaintingInWmPaint Or Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(Windows.Forms.ControlStyles.EnableNotifyMessage, True)
        h = 21

    End Sub
    Private Sub ucZGATEWAYstatusList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
    End Sub
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        Const WM_ERASEBKGND As Integer = &H14

        If m.Msg <> WM_ERASEBKGND Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class
