''' <summary>
''' A user control that shows one numbered row with a source text, a destination text and a
''' connection picture. Init fills the texts and number, setDigital picks one of two resource
''' images, and selezionata paints the background red or light sky blue and stores the flag that
''' isSelected and selezionaToggle read. A click on the number, either text box, the picture or the
''' control itself raises premuto with the number text, so a container can identify the row by that
''' text instead of by reference. Double buffering plus message filtering keep repaints smooth while
''' rows are moved.
''' </summary>
Public Class ucZLINKitem
    Public Event premuto(ByVal num As String)
    Dim selected As Boolean = False
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Draws through an off-screen buffer, so repositioning rows doesn't flicker.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        ' Without this style OnNotifyMessage below is never called.
        SetStyle(ControlStyles.EnableNotifyMessage, True)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub Init(ByVal num As Integer, ByVal in1 As String, ByVal in2 As String)
        txtSrg.Text = in1
        txtDst.Text = in2
        ' The number is kept as text, and that text is the key premuto sends, so rows with equal
        ' numbers can't be told apart by a listener.
        txtNum.Text = String.Format("{0}", num)
        txtNum.Enabled = True
    End Sub
    Public Sub selezionata(ByVal b As Boolean)
        If b Then
            BackColor = Color.Red
        Else

            BackColor = Color.LightSkyBlue
        End If
        ' Stored after the colour change so isSelected and selezionaToggle see the state just
        ' shown.
        selected = b
    End Sub
    Public Function isSelected()
        Return selected
    End Function
    Public Sub selezionaToggle()
        selezionata(Not selected)
    End Sub

    Private Sub txtNum_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNum.MouseClick
        ' Sends the row number as text, e.g. "3" for the third row, not the control itself.
        RaiseEvent premuto(txtNum.Text)
    End Sub

    Private Sub txtSrg_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSrg.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub

    Private Sub pbConnect_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbConnect.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub

    Private Sub txtDst_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDst.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub
    Private Sub ucZLINKitem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        RaiseEvent premuto(txtNum.Text)
    End Sub
    Protected Overrides Sub OnNotifyMessage(ByVal m As Message)
        'Filter out the WM_ERASEBKGND message
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

    Public Sub setDigital(ByVal b As Boolean)

        If b Then
            pbConnect.Image = My.Resources.Resources.ConnectDigital
        Else
            pbConnect.Image = My.Resources.Resources.ConnectAnalog
        End If
    End Sub

End Class
