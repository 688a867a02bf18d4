' Displays one status row: its number, a register address offset for display, a tag name, the
' current value, a data-type name and an OK/FAIL indicator. Init fills every field from a
' clsTCPstatusItem, and setTestStato later updates only the indicator and the value text. The
' data-type name is taken from the array passed to the constructor, indexed by the item's
' rs485_data_type.
Imports System.Windows.Forms

Public Class ucZGATEWAYstatusItem
    Private tipoDatiNomi() As String

    Public Sub New(ByRef tipoDati() As String)
        MyBase.New()
        InitializeComponent()

        Me.SetStyle(Windows.Forms.ControlStyles.AllPaintingInWmPaint Or Windows.Forms.ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(Windows.Forms.ControlStyles.EnableNotifyMessage, True)

        tipoDatiNomi = tipoDati

    End Sub
    Public Sub Init(ByVal num As Integer, ByRef d As clsTCPstatusItem)
        txtNum.Text = String.Format("{0}", num)
        ' The address is shown plus 40001, so a tcp_reg_addr of 5 shows as 40006.
        txtTCPreg.Text = String.Format("{0}", d.tcp_reg_addr + 1 + 40000)
        txtTCPtag.Text = d.nome
        txtTCPVal.Text = String.Format("{0}", d.tcpVal)
        ' rs485_data_type must be a valid index into the array given to the constructor.
        txtTCPdt.Text = tipoDatiNomi(d.rs485_data_type)
        setOkFail(d.tcpStat)
    End Sub
    ''' <summary>
    ''' b has the same meaning as tcpStat, so True shows FAIL; f replaces the value text exactly as
    ''' given.
    ''' </summary>
    Public Sub setTestStato(ByVal b As Boolean, ByVal f As String)
        setOkFail(b)
        txtTCPVal.Text = f
    End Sub
    ''' <summary>
    ''' True selects the red FAIL display and False the green OK display.
    ''' </summary>
    Private Sub setOkFail(ByVal b As Boolean)
        If b = True Then
            txtTCPstat.Text = "FAIL"
            txtTCPstat.BackColor = Color.Red
        Else
            txtTCPstat.Text = "OK"
            txtTCPstat.BackColor = Color.Green
        End If
    End Sub

    Private Sub txtNum_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNum.MouseClick

    End Sub
    Private Sub pbConnect_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub ucZGATEWAYstatusItem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

    End Sub
    ''' <summary>
    ''' Every notification except WM_ERASEBKGND is forwarded to the base handler.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        Const WM_ERASEBKGND As Integer = &H14

        If m.Msg <> WM_ERASEBKGND Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
    Private Sub txtTCPreg_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTCPreg.MouseClick

    End Sub
    Private Sub txtTCPtag_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTCPtag.MouseClick

    End Sub
    Private Sub txtTCPVal_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTCPVal.MouseClick

    End Sub
    Private Sub txt485rid_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub txt485reg_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub txtTCPdt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTCPdt.MouseClick

    End Sub
    Private Sub txt485num_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub txtTCPstat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTCPstat.MouseClick

    End Sub
End Class
