''' <summary>
''' Drives the wizard as a user would: pumps the message loop, answers the modal dialogs the
''' program opens (messages are recorded and accepted; other dialogs get the next handler).
''' </summary>
Public Class Ui
    Implements IDisposable

    Private WithEvents t As New Timer With {.Interval = 100}
    Private ReadOnly gestori As New Queue(Of Action(Of Form))
    Private ReadOnly visti As New HashSet(Of Form)
    ''' <summary>Texts of the messages shown (frmVisualizzaMessaggio), in order.</summary>
    Public ReadOnly Messaggi As New List(Of String)
    ''' <summary>Answer to confirmation messages (type 2).</summary>
    Public Conferma As Boolean = True
    Public ReadOnly F As Procedura_guidata
    ''' <summary>The first failure inside a dialog handler; the dialog is cancelled and Dispose rethrows it.</summary>
    Public Errore As Exception

    Public Sub New()
        F = New Procedura_guidata()
        F.Show()
        Pompa(300)
        t.Start()
    End Sub

    ''' <summary>The next dialog other than a message goes to this handler.</summary>
    Public Sub Poi(ByVal g As Action(Of Form))
        gestori.Enqueue(g)
    End Sub

    Private Sub t_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t.Tick
        For Each d As Form In Application.OpenForms
            If d Is F OrElse Not d.Visible OrElse Not d.Modal OrElse visti.Contains(d) Then Continue For
            visti.Add(d)
            Dim m = TryCast(d, frmVisualizzaMessaggio)
            If m IsNot Nothing Then
                Messaggi.Add(m.lblMessaggio.Text)
                Dim b As Button = If(Conferma Or Not m.btnAnnulla.Visible, m.btnOK, m.btnAnnulla)
                d.BeginInvoke(New Action(AddressOf b.PerformClick))
            ElseIf gestori.Count > 0 Then
                ' Run after this tick returns, so that a dialog the handler opens is answered too.
                Dim g As Action(Of Form) = gestori.Dequeue()
                d.BeginInvoke(New Action(Sub()
                                             Try
                                                 g(d)
                                             Catch ex As Exception
                                                 If Errore Is Nothing Then Errore = ex
                                                 d.DialogResult = DialogResult.Cancel
                                             End Try
                                         End Sub))
            Else
                d.BeginInvoke(New Action(Sub() d.DialogResult = DialogResult.OK))
            End If
            Exit For
        Next
    End Sub

    Public Shared Sub Pompa(ByVal ms As Integer)
        Dim fine As DateTime = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Shared Function Attendi(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim fine As DateTime = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < fine
            Application.DoEvents()
            If cond() Then Return True
            Threading.Thread.Sleep(10)
        End While
        Return cond()
    End Function

    ''' <summary>The page the wizard shows.</summary>
    Public ReadOnly Property Pagina As TabPage
        Get
            Return F.Tab.TabPages(0)
        End Get
    End Property

    ''' <summary>Every control of a form, depth first.</summary>
    Public Shared Function Tutti(ByVal c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each x As Control In c.Controls
            l.Add(x)
            l.AddRange(Tutti(x))
        Next
        Return l
    End Function

    ''' <summary>Answers a Mono file dialog: types the path in its name box and presses its button.</summary>
    Public Shared Sub File(ByVal d As Form, ByVal percorso As String)
        Dim nome = Tutti(d).OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).OrderByDescending(Function(c) c.Top).First()
        nome.Text = percorso
        Dim b = Tutti(d).OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = "Open" Or x.Text.Replace("&", "") = "Save")
        b.PerformClick()
    End Sub

    ''' <summary>Connects through the manual port page (the port of the simulated device).</summary>
    Public Sub Collega()
        F.btnAvanti.PerformClick()
        F.btnRicercaMan.PerformClick()
        F.cmbModbusCom.SelectedItem = DeviceFixture.Port
        F.btnAvanti.PerformClick()
        Attendi(Function() Pagina Is F.TabPage6)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Stop()
        F.Dispose()
        Pompa(100)
        If Errore IsNot Nothing Then Throw New Exception("dialog handler failed", Errore)
    End Sub
End Class
