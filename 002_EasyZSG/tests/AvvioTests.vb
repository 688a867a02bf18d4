''' <summary>
''' Checks the wizard's start-up state on the welcome page, then that Avanti and Home lead to
''' TabPage30 and Indietro leads back; the Dispositivo collection keeps it from running in parallel
''' with the other tests in that xUnit collection.
''' </summary>
<Collection("Dispositivo")>
Public Class AvvioTests
    <Fact>
    Public Sub Avvio_benvenuto_avanti_indietro_home()
        Dim f = Apri()
        Try
            Assert.Same(f.TabPage35, Pagina(f))
            Assert.StartsWith("VER ", f.Label_versione.Text)
            Assert.Equal(EasyZSG.My.Resources.StNonConnesso, f.txtStato.Text)
            f.btnAvanti.PerformClick()
            Assert.Same(f.TabPage30, Pagina(f))
            f.btnIndietro.PerformClick()
            Assert.Same(f.TabPage35, Pagina(f))
            f.ButtonHome.PerformClick()
            Assert.Same(f.TabPage30, Pagina(f))
        Finally
            Chiudi(f)
        End Try
    End Sub
End Class
