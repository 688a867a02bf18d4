''' <summary>The calls a host program makes on the wizard.</summary>
<Collection("Modulo")>
Public Class PubblicheTests
    <Fact>
    Public Sub EasySetupInit_lascia_solo_il_menu_file()
        Dim f = Apri()
        Try
            ' After this call, only the File menu remains in MenuStrip1.
            f.EasySetupInit()
            Assert.Equal({"File"}, f.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>sendModbus with sh False shows nothing and says whether the module took the configuration.</summary>
    <Fact>
    Public Sub SendModbus_senza_messaggi()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                ' A new configuration is started so sendModbus has one to send. Messages from
                ' connecting are then cleared.
                f.btnNuovaCfg.PerformClick()
                r.Messaggi.Clear()
                Dim barra As New ProgressBar()
                Assert.True(f.sendModbus(barra, False))
                ' A full send leaves the bar at 100. Modulo.Registro reads the simulated module's
                ' dump, expecting register 11 = 1 and registers 67..70 = 2.
                Assert.Equal(100, barra.Value)
                Assert.Equal(1, Modulo.Registro(11))
                Assert.Equal({2, 2, 2, 2}, {67, 68, 69, 70}.Select(AddressOf Modulo.Registro))
                ' At slave address 2 the module no longer answers this form, so the send fails.
                ' With sh False, the failure adds no message.
                Modulo.Avvia(indirizzo:=2)
                Assert.False(f.sendModbus(barra, False))
                Assert.Empty(r.Messaggi)
            End Using
        Finally
            Chiudi(f)
            Modulo.Avvia()
        End Try
    End Sub

    <Fact>
    Public Sub Messaggi_e_conferma()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                f.visualizzaMsg("uno")
                ' The dialog result set by Risponditore decides the return value: OK gives True
                ' and Cancel gives False.
                Assert.True(f.visualizzaConfermaMsg("due"))
                r.Risposta = DialogResult.Cancel
                Assert.False(f.visualizzaConfermaMsg("tre"))
                r.Risposta = DialogResult.OK
                f.visualizzaMsgErrore("quattro", New InvalidOperationException("cinque"))
                Assert.Equal({"uno", "due", "tre", "quattro"}, r.Messaggi.Take(4))
                ' visualizzaMsgErrore is expected to show two dialogs: its own text, then one
                ' containing the exception message.
                Assert.Contains("cinque", r.Messaggi(4))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub
End Class
