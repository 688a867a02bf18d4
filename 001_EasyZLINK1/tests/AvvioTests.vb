''' <summary>Start, wizard navigation, closing and the menus.</summary>
<Collection("device")>
Public Class AvvioTests

    <Fact>
    Public Sub Avvio_navigazione_e_chiusura()
        Using u As New Ui()
            ' The wizard opens on TabPage35 with Back disabled. Next and Back move between it and
            ' the connection choice, TabPage30.
            Assert.Same(u.F.TabPage35, u.Pagina)
            Assert.StartsWith("VER ", u.F.Label_version.Text)
            Assert.False(u.F.btnIndietro.Enabled)
            u.F.btnAvanti.PerformClick()
            Assert.Same(u.F.TabPage30, u.Pagina)
            Assert.True(u.F.btnRicercaAut.Visible)
            u.F.btnIndietro.PerformClick()
            Assert.Same(u.F.TabPage35, u.Pagina)
            u.F.btnAvanti.PerformClick()
            u.F.btnOffline.PerformClick()
            Assert.Same(u.F.TabPage8, u.Pagina)
            ' Home goes from the offline page to the connection choice, not to the first page.
            u.F.ButtonHome.PerformClick()
            Assert.Same(u.F.TabPage30, u.Pagina)

            ' Closing asks first: Cancel keeps the program open, OK closes it.
            u.Conferma = False
            ' With Conferma False the exit question is refused, so after pending messages are
            ' pumped the form must still be visible.
            u.F.EsciToolStripMenuItem.PerformClick()
            Ui.Pompa(300)
            Assert.True(u.F.Visible)
            u.Conferma = True
            u.F.EsciToolStripMenuItem.PerformClick()
            Assert.True(Ui.Attendi(Function() Not u.F.Visible))
            ' Each exit attempt asked once, the refused one and the accepted one, hence two
            ' messages.
            Assert.Equal(2, u.Messaggi.Count)
        End Using
    End Sub

    ''' <summary>The text boxes of Controlli.vb keep the focus events of a TextBox.</summary>
    <Fact>
    Public Sub Caselle_di_testo_ricevono_il_fuoco()
        Using f As New Form()
            Dim a As New NoTabTextBox(), b As New TextBoxGotFocusLostFocus With {.Top = 40}
            Dim eventi As New List(Of String)
            AddHandler a.GotFocus, Sub() eventi.Add("a+")
            AddHandler a.LostFocus, Sub() eventi.Add("a-")
            AddHandler b.GotFocus, Sub() eventi.Add("b+")
            ' The cast is needed to reach the control's LostFocus event. b's own LostFocus member
            ' is read below as a Boolean.
            AddHandler DirectCast(b, TextBox).LostFocus, Sub() eventi.Add("b-")
            f.Controls.AddRange({a, b})
            f.Show()
            Ui.Pompa(200)
            a.Focus()
            Ui.Pompa(100)
            b.Focus()
            Ui.Pompa(100)
            a.Focus()
            Ui.Pompa(100)
            ' And, not AndAlso, so both flags are read; each must be True once b has gained and
            ' then lost the focus.
            Assert.True(b.NewFocus And b.LostFocus)
            ' SkipWhile drops any focus events raised before a's first GotFocus, such as those
            ' raised while the form was being shown.
            Assert.Equal({"a+", "a-", "b+", "b-", "a+"}, eventi.SkipWhile(Function(x) x <> "a+"))
        End Using
    End Sub
End Class
