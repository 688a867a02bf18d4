''' <summary>Automatic search, manual connection, offline; the identification rules.</summary>
<Collection("Modulo")>
Public Class ConnessioneTests
    ''' <summary>
    ''' Automatic search shows TabPage31 while it runs and must reach the connected menu, TabPage27,
    ''' within 120000 ms.
    ''' </summary>
    <Fact>
    Public Sub Ricerca_automatica_trova_il_modulo()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                f.btnAvanti.PerformClick()
                f.btnRicercaAut.PerformClick()
                Assert.Same(f.TabPage31, Pagina(f))
                Assert.True(Risponditore.Attendi(Function() Pagina(f) Is f.TabPage27, 120000))
                ' Only the start of the message is checked because the baud the search settles on
                ' is not fixed; the messages are joined with "|" into one string.
                Assert.StartsWith("Connected to the module : " & Modulo.Porta & " Addr : 1 Baud : ", String.Join("|", r.Messaggi))
                Assert.Equal("Connected - firmware release 664", f.txtStato.Text)
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Stop_ferma_la_ricerca_automatica()
        Dim f = Apri()
        Try
            f.btnAvanti.PerformClick()
            f.btnRicercaAut.PerformClick()
            ' After Stop, a 500 ms wait on a condition that never holds gives any late search step
            ' time to act; the page must still be TabPage30.
            f.btnStopRicAut.PerformClick()
            Assert.Same(f.TabPage30, Pagina(f))
            Risponditore.Attendi(Function() False, 500)
            Assert.Same(f.TabPage30, Pagina(f))
            Assert.Equal("Not connected", f.txtStato.Text)
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Connessione_manuale()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                f.btnAvanti.PerformClick()
                f.btnRicercaMan.PerformClick()
                Assert.Same(f.TabPage1, Pagina(f))
                Assert.Contains(Modulo.Porta, f.cmbModbusCom.Items.Cast(Of String)())
                Assert.True(f.Timer2.Enabled)
                f.cmbModbusCom.SelectedItem = Modulo.Porta
                ' Baud index 4 is the one the message below reports as 19200.
                f.cmbModbusBaud.SelectedIndex = 4
                f.btnAvanti.PerformClick()
                ' A slow reply leaves the wizard on TabPage1, so Next is pressed once more, as
                ' Connetti does.
                If Pagina(f) Is f.TabPage1 Then f.btnAvanti.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                Assert.Equal("Connected to the module : " & Modulo.Porta & " Addr : 1 Baud : 19200 Parity : None", r.Messaggi.Last())
                Assert.Equal("Connected - firmware release 664", f.txtStato.Text)
                ' Connecting stops Timer2, which was running while the manual page was open.
                Assert.False(f.Timer2.Enabled)
                Assert.True(f.btnTestCfg.Enabled)
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>
    ''' The module is taken only when the high byte of register 0 is 6 and the firmware release
    ''' (register 16) is at least 664, at the address chosen.
    ''' </summary>
    <Theory>
    <InlineData(0, &H580, 1, "No answer from the module")>
    <InlineData(0, &H6FF, 1, "")>
    <InlineData(16, 663, 1, "Firmware release not supported")>
    <InlineData(16, 664, 2, "No answer from the module")>
    Public Sub Identificazione_del_modulo(registro As Integer, valore As Integer, indirizzo As Integer, errore As String)
        ' Each case seeds one register: 0x580 has high byte 5 and is refused, 0x6FF has high byte
        ' 6 and is taken, release 663 is below 664, and address 2 gets no answer.
        Modulo.Avvia(New Dictionary(Of Integer, Integer) From {{registro, valore}})
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                ' verifica is True only when no error is expected, so Connetti asserts reaching
                ' TabPage27 only in that case.
                Connetti(f, r, indirizzo, errore = "")
                If errore <> "" Then
                    Assert.Equal({errore}, r.Messaggi)
                    Assert.Same(f.TabPage1, Pagina(f))
                    Assert.Equal("Not connected", f.txtStato.Text)
                    Assert.True(f.btnAvanti.Enabled)
                End If
            End Using
        Finally
            Chiudi(f)
            ' Restarting with default registers keeps the seeded value from reaching later tests.
            Modulo.Avvia()
        End Try
    End Sub

    <Fact>
    Public Sub Lavoro_offline()
        Dim f = Apri()
        Try
            f.btnAvanti.PerformClick()
            f.btnOffline.PerformClick()
            Assert.Same(f.TabPage27, Pagina(f))
            ' Offline, the buttons that need the module are disabled, but sending stays enabled
            ' and leads back to the connection menu.
            Assert.False(f.btnTestCfg.Enabled)
            Assert.False(f.btnLoadStrum.Enabled)
            Assert.False(f.Btn_InviaCfg.Enabled)
            Assert.True(f.btnSendStrum.Enabled)
        Finally
            Chiudi(f)
        End Try
    End Sub
End Class
