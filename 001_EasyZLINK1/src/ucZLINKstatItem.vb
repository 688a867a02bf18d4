''' <summary>
''' A user control showing a source and destination text, a connection picture and two status panels
''' for read and write failures. Init sets the texts and resets both panels to green; setFailRead
''' and setFailWrite turn a panel red on failure and green otherwise, and setDigital picks the
''' digital or analog image. Painting is double buffered and filtered through OnNotifyMessage as in
''' the list rows.
''' </summary>
Public Class ucZLINKstatItem

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.EnableNotifyMessage, True)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub Init(ByVal in1 As String, ByVal in2 As String)
        txtSrg.Text = in1
        txtDst.Text = in2
        ' A freshly filled item starts with both status panels green.
        setFailRead(False)
        setFailWrite(False)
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
    Public Sub setFailRead(ByVal b As Boolean)
        If b Then
            pnlFailRead.BackColor = Color.Red
        Else
            pnlFailRead.BackColor = Color.Green
        End If
    End Sub
    Public Sub setFailWrite(ByVal b As Boolean)
        If b Then
            pnlFailWrite.BackColor = Color.Red
        Else
            pnlFailWrite.BackColor = Color.Green
        End If
    End Sub


End Class
