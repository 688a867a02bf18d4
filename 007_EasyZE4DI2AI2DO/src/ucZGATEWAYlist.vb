' Keeps a scrollable, vertically stacked list of ucZGATEWAYitem rows, each built from a
' clsTCPitem. The items array and next_item count hold the rows in display order. Inserts,
' removals and swaps are followed by renumber, which rewrites each row's txtNum as its one-based
' position, and by Review, which repositions the rows from the current scroll offset. A row's
' premuto event passes its number to premutoHandler, which selects the row with that number and
' clears the rest. The setter methods must run before AddNext, because each new row is built from
' the names and resources they store.
Imports System.Windows.Forms

Public Class ucZGATEWAYlist
    ''' <summary>
    ''' Rows in display order; next_item counts them and is the index where AddNext places the next
    ''' row.
    ''' </summary>
    Private items() As ucZGATEWAYitem = {}
    Private next_item As Integer = 0
    ''' <summary>
    ''' Row height in pixels, set to 21 in the constructor; row i is placed i*h pixels down,
    ''' adjusted by the scroll offset.
    ''' </summary>
    Private h As Integer
    Private tipoDatiNomi() As String
    Private risorse As ArrayList
    Private moduliName() As String

    Public Sub setTipoDati(ByRef tipoDati() As String)
        tipoDatiNomi = tipoDati
    End Sub
    Public Sub setRisorse(ByRef r As ArrayList)
        risorse = r
    End Sub
    Public Sub setModuliName(ByRef m() As String)
        moduliName = m
    End Sub
    Public Sub clear()
        Dim i As Integer
        For i = 0 To items.Length - 1
            Dim x As ucZGATEWAYitem = items(i)
            Controls.Remove(x)
            x.Dispose()
        Next
        items = {}
        next_item = 0
    End Sub
    Public Sub gestioneDigitalePremuto()
    End Sub
    Public Sub AddNext(ByRef d As clsTCPitem)
        Dim newItem As New ucZGATEWAYitem(tipoDatiNomi, risorse, moduliName)

        ' Rows are numbered from 1, so the row added when next_item is 3 gets number 4;
        ' premutoHandler later matches on this text.
        newItem.Init(next_item + 1, d)
        AddHandler newItem.premuto, AddressOf premutoHandler
        ' AutoScrollPosition.Y is zero or negative once scrolled, so adding it lines the new row
        ' up with the rows already shifted; scrolled by 42 px, the row with next_item 2 lands at
        ' -42+42 = 0.
        newItem.Location = New Point(0, Me.AutoScrollPosition.Y + next_item * h)
        ' Grows the array to next_item+1 slots and keeps the existing rows.
        ReDim Preserve items(next_item)
        items(next_item) = newItem
        Me.Controls.Add(items(next_item))
        Me.Controls.Add(newItem)
        next_item = next_item + 1
        Me.Review()
    End Sub
    Public Sub RemoveAT(ByVal pos As Integer)
        ' The new array is one slot shorter than the current count; with 5 rows, t(3) gives four
        ' slots.
        Dim t(next_item - 2) As ucZGATEWAYitem
        Dim x As ucZGATEWAYitem = items(pos)
        Dim i As Integer

        Me.Controls.Remove(x)
        x.Dispose()
        If (next_item > 1) Then
            ' Copies the rows before pos unchanged, then moves each row after pos down one index
            ' to close the gap.
            For i = 0 To pos - 1
                t(i) = items(i)
            Next
            For i = pos + 1 To next_item - 1
                t(i - 1) = items(i)
            Next
            items = t
            next_item = next_item - 1
        Else
            next_item = 0
        End If
        ' Only the numbers are refreshed here; positions are updated by RemoveATandReview, which
        ' calls Review afterwards.
        renumber()
    End Sub
    Public Sub RemoveATandReview(ByVal pos As Integer)
        RemoveAT(pos)
        Me.Review()
    End Sub
    Public Sub Review()
        Dim i As Integer
        For i = 0 To next_item - 1
            Dim x As ucZGATEWAYitem = items(i)
            x.Location = New Point(0, Me.AutoScrollPosition.Y + i * h)
        Next
    End Sub
    ''' <summary>
    ''' Returns the index of the first selected row, or -1 when no row is selected.
    ''' </summary>
    Public Function getSelected() As Integer
        Dim i As Integer
        For i = 0 To next_item - 1
            If items(i).isSelected Then
                Return i
            End If
        Next
        Return -1
    End Function
    Private Sub renumber()
        Dim i As Integer
        For i = 0 To next_item - 1
            items(i).txtNum.text = String.Format("{0}", i + 1)
        Next
    End Sub
    Public Sub spostaSuSelected()
        Dim s As Integer = getSelected()

        ' Does nothing when no row is selected or the first row is selected, since there is no row
        ' above it.
        If (s <> -1) And (s <> 0) Then
            spostaSu(s)
        End If
    End Sub
    Public Sub spostaGiuSelected()
        Dim s As Integer = getSelected()

        If (s <> -1) And (s <> next_item - 1) Then
            spostaGiu(s)
        End If
    End Sub
    ''' <summary>
    ''' Swaps the row at pos with the row above it, then renumbers and relocates them; pos must be
    ''' at least 1.
    ''' </summary>
    Public Sub spostaSu(ByVal pos As Integer)
        Dim x As ucZGATEWAYitem = items(pos)
        Dim y As ucZGATEWAYitem = items(pos - 1)
        items(pos - 1) = x
        items(pos) = y
        renumber()
        Review()
    End Sub
    Public Sub spostaGiu(ByVal pos As Integer)
        Dim x As ucZGATEWAYitem = items(pos)
        Dim y As ucZGATEWAYitem = items(pos + 1)
        items(pos + 1) = x
        items(pos) = y
        renumber()
        Review()
    End Sub
    Public Sub removeSelected()
        Dim i As Integer = 0

        ' i advances only when row i is kept, because a removal shifts the next row into index i;
        ' this way every selected row is removed.
        While (i < next_item)
            If items(i).isSelected Then
                RemoveATandReview(i)
            Else
                i = i + 1
            End If
        End While
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        Me.SetStyle(Windows.Forms.ControlStyles.AllPaintingInWmPaint Or Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(Windows.Forms.ControlStyles.EnableNotifyMessage, True)
        h = 21
        next_item = 0
    End Sub
    ''' <summary>
    ''' A click on the list background clears the selection of every row.
    ''' </summary>
    Private Sub ucZGATEWAYlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        Dim i As Integer

        For i = 0 To next_item - 1
            items(i).selezionata(False)
        Next
    End Sub
    ''' <summary>
    ''' Matches on the displayed number text, which renumber keeps equal to position + 1.
    ''' </summary>
    Private Sub premutoHandler(ByVal num As String)
        Dim i As Integer

        For i = 0 To next_item - 1
            If items(i).txtNum.Text = num Then
                items(i).selezionata(True)
            Else
                items(i).selezionata(False)
            End If
        Next
    End Sub
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        Const WM_ERASEBKGND As Integer = &H14

        If m.Msg <> WM_ERASEBKGND Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the row at sel from c and keeps its number as sel + 1.
    ''' </summary>
    Public Sub modifica(ByVal sel As Integer, ByRef c As clsTCPitem)
        items(sel).Init(sel + 1, c)
    End Sub
End Class
