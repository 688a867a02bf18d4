''' <summary>
''' A scrollable container holding an ordered array of ucZLINKitem rows, each placed at scroll
''' offset plus index times h. AddNext, RemoveAT, spostaSu and spostaGiu change the array, then
''' renumber rewrites each row's number as its 1-based index and Review repositions the rows,
''' keeping array order, number text and vertical position in step. Selection lives in the rows
''' themselves: premutoHandler selects the row whose number text matches the clicked one and clears
''' the rest, and getSelected returns the first selected index. next_item, not items.Length, counts
''' the rows in use.
''' </summary>
Public Class ucZLINKlist
    ''' <summary>
    ''' Rows in display order; after renumber, index i shows number i + 1.
    ''' </summary>
    Private items As ucZLINKitem() = {}
    ''' <summary>
    ''' Count of rows in use and the slot AddNext fills next.
    ''' </summary>
    Private next_item As Integer = 0
    ''' <summary>
    ''' Vertical stride in pixels, set to 29 in the constructor, so index 2 sits at scroll Y + 58.
    ''' </summary>
    Private h As Integer
    ''' <summary>
    ''' Read only by AddNext, so rows already added keep their image after setDigital.
    ''' </summary>
    Private typeDigital As Boolean = True
    Public Sub clear()
        Dim i As Integer
        Dim x As ucZLINKitem

        For i = 0 To items.Length - 1 Step 1
            x = items(i)
            Me.Controls.Remove(x)
            x.Dispose()
        Next
        ' An empty array makes every later loop run zero times.
        ReDim items(-1)
        next_item = 0

    End Sub
    Public Sub gestioneDigitalePremuto()

    End Sub
    Public Sub AddNext(ByVal nome1 As String, ByVal nome2 As String)
        Dim x As New ucZLINKitem
        ' Numbering starts at 1: with two rows present next_item is 2 and the new row shows "3".
        x.Init(next_item + 1, nome1, nome2)
        If typeDigital Then
            x.setDigital(True)
        Else
            x.setDigital(False)
        End If
        AddHandler x.premuto, AddressOf premutoHandler
        ' AutoScrollPosition.Y is zero or negative once scrolled, so adding it lines the new row
        ' up with rows already scrolled.
        x.Location = New Point(0, Me.AutoScrollPosition.Y + (next_item * h))
        ' Grows the array to next_item + 1 slots, keeping existing rows.
        ReDim Preserve items(next_item)
        items(next_item) = x
        Me.Controls.Add(items(next_item))
        Me.Controls.Add(x)
        next_item += 1
        Review()
    End Sub
    Public Sub RemoveAT(ByVal pos As Integer)
        ' One slot shorter than the rows in use: removing index 1 of 4 copies item 0 to v(0) and
        ' items 2 and 3 to v(1) and v(2).
        Dim v(next_item - 2) As ucZLINKitem
        Dim i As Integer
        Dim x As ucZLINKitem

        x = items(pos)
        Me.Controls.Remove(x)
        x.Dispose()
        If next_item > 1 Then
            For i = 0 To pos - 1
                v(i) = items(i)
            Next

            For i = pos + 1 To next_item - 1
                v(i - 1) = items(i)

            Next

            items = v
            next_item -= 1
        Else
            ' With the last row gone the count drops to zero, so loops bounded by next_item skip
            ' any leftover slot.
            next_item = 0
        End If
        ' Numbers are made contiguous here, but positions are only updated by Review, which
        ' RemoveATandReview calls.
        renumber()
    End Sub
    Public Sub RemoveATandReview(ByVal pos As Integer)
        RemoveAT(pos)
        Review()

    End Sub
    Public Sub Review()
        Dim i As Integer = 0
        Dim x As ucZLINKitem


        For i = 0 To next_item - 1 Step 1

            x = items(i)
            x.Location = New Point(0, Me.AutoScrollPosition.Y + (i * h))

        Next

    End Sub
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
            items(i).txtNum.Text = String.Format("{0}", i + 1)
        Next
    End Sub
    Public Sub spostaSuSelected()
        Dim s As Integer
        s = getSelected()
        ' Nothing selected or already at the top means no move.
        If (s <> -1) And (s <> 0) Then spostaSu(s)
    End Sub

    Public Sub spostaGiuSelected()
        Dim s As Integer
        s = getSelected()
        If (s <> -1) And (s <> next_item - 1) Then spostaGiu(s)
    End Sub

    ''' <summary>
    ''' pos must be at least 1; swapping slots and then renumber plus Review make the number and
    ''' position follow the row.
    ''' </summary>
    Public Sub spostaSu(ByVal pos As Integer)
        Dim temp As ucZLINKitem
        Dim temp2 As ucZLINKitem
        temp = items(pos)
        temp2 = items(pos - 1)

        items(pos - 1) = temp
        items(pos) = temp2

        renumber()
        Review()
    End Sub

    Public Sub spostaGiu(ByVal pos As Integer)
        Dim temp As ucZLINKitem
        Dim temp2 As ucZLINKitem
        temp = items(pos)
        temp2 = items(pos + 1)
        items(pos + 1) = temp
        items(pos) = temp2

        renumber()
        Review()
    End Sub

    Public Sub removeSelected()

        Dim i As Integer = 0
        ' i is not advanced after a removal because the following row shifts into index i: with
        ' rows 1 and 2 selected, both are removed at index 1.
        While i < next_item
            If items(i).isSelected() Then
                RemoveATandReview(i)
            Else
                i += 1
            End If

        End While
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)

        ' Add any initialization after the InitializeComponent() call.
        h = 29
        next_item = 0
    End Sub
    Public Sub setDigital(ByVal b As Boolean)
        typeDigital = b

    End Sub
    ''' <summary>
    ''' A click on the list's empty area clears every row's selection.
    ''' </summary>
    Private Sub ucZLINKlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        Dim i As Integer

        For i = 0 To next_item - 1 Step 1
            items(i).selezionata(False)
        Next i
    End Sub
    ''' <summary>
    ''' Rows are matched by number text, which renumber keeps equal to index + 1.
    ''' </summary>
    Private Sub premutoHandler(ByVal num As String)
        Dim i As Integer
        For i = 0 To next_item - 1 Step 1
            If items(i).txtNum.Text = num Then
                items(i).selezionata(True)
            Else
                items(i).selezionata(False)
            End If

        Next i
    End Sub
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        'Filter out the WM_ERASEBKGND message
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
    ''' <summary>
    ''' sel is a 0-based array index, such as the value from getSelected.
    ''' </summary>
    Public Sub modifica(ByVal sel As Integer, ByVal srg As String, ByVal dst As String)
        items(sel).txtSrg.Text = srg
        items(sel).txtDst.Text = dst

    End Sub
End Class
