''' <summary>Start, welcome page, Forward / Back / Home, and the menus.</summary>
<Collection("Modulo")>
Public Class NavigazioneTests
    <Fact>
    Public Sub Avvio_pagina_di_benvenuto_avanti_indietro_e_home()
        ' The form from Apri is handed to Chiudi in Finally, so a failed assertion still closes it
        ' before the next test in the Modulo collection, which runs tests one at a time.
        Dim f = Apri()
        Try
            ' A fresh start shows the welcome page TabPage35 with no module connected, and Back is
            ' disabled there.
            Assert.Same(f.TabPage35, Pagina(f))
            Assert.Equal("VER 1.00", f.Label_versione.Text)
            Assert.Equal("Not connected", f.txtStato.Text)
            Assert.False(f.btnIndietro.Enabled)
            ' Forward leads to TabPage30 and Back returns to the welcome page. A second Forward
            ' followed by the offline button then opens TabPage27.
            f.btnAvanti.PerformClick()
            Assert.Same(f.TabPage30, Pagina(f))
            f.btnIndietro.PerformClick()
            Assert.Same(f.TabPage35, Pagina(f))
            f.btnAvanti.PerformClick()
            f.btnOffline.PerformClick()
            Assert.Same(f.TabPage27, Pagina(f))
            ' Home leads to TabPage30, not to the welcome page TabPage35.
            f.ButtonHome.PerformClick()
            Assert.Same(f.TabPage30, Pagina(f))
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Lingua_scelta_dal_menu_va_nel_file_delle_impostazioni()
        Dim f = Apri()
        Try
            ' The Risponditore must exist before the click, because the language dialog is modal
            ' and only its timer can pick index 0 and press OK.
            Using r As New Risponditore() With {.Lingua = 0}
                f.LinguaToolStripMenuItem1.PerformClick()
                ' Index 0 is expected to be stored as it-IT in f.inifile. The single message only
                ' announces the change for the next start.
                Assert.Contains("LANGUAGE=it-IT", File.ReadAllText(f.inifile))
                Assert.Equal({"The new language is used the next time the program starts"}, r.Messaggi)
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>The user's settings file (kept aside and put back) sets the language at start.</summary>
    <Fact>
    Public Sub Lingua_del_file_delle_impostazioni_usata_all_avvio()
        ' The settings file under Documents is overwritten for this test. Its earlier content is
        ' kept in prima, so Finally can restore it, or delete the file if it did not exist.
        Dim ini = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dratefen", "Easy_Z_4TC", "Easy_Z_4TC.ini")
        Dim prima As String = If(File.Exists(ini), File.ReadAllText(ini), Nothing)
        Directory.CreateDirectory(Path.GetDirectoryName(ini))
        ' Only the language key is written. The Italian texts asserted below show that it takes
        ' effect during construction and Show.
        File.WriteAllLines(ini, {"[GENERAL]", "LANGUAGE=it-IT"})
        Dim f As EasyZ4TC.Procedura_guidata = Nothing
        Try
            f = New EasyZ4TC.Procedura_guidata()
            f.Show()
            Assert.Equal("Non connesso", f.txtStato.Text)
            Assert.Equal("Avanti", f.btnAvanti.Text)
            Assert.Equal("Nessuna", f.cmbModbusParity.Items(0))
        Finally
            If prima Is Nothing Then File.Delete(ini) Else File.WriteAllText(ini, prima)
            If f IsNot Nothing Then Chiudi(f)
            ' Both thread cultures are set back to en whatever the form did to them, because the
            ' other tests compare English texts.
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture("en")
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture("en")
        End Try
    End Sub

    ''' <summary>The update feed named by the UPDATE setting: newer, same version, none set.</summary>
    <Theory>
    <InlineData("v200", "A new version of the program is available. Open the download page?")>
    <InlineData("v100", "The program is up to date")>
    <InlineData(Nothing, "Cannot check for updates")>
    Public Sub Controllo_aggiornamento(versione As String, atteso As String)
        Dim f = Apri()
        Try
            ' With Nothing, the settings file is left as Apri produced it, and the expected
            ' message is that updates cannot be checked.
            If versione IsNot Nothing Then
                Dim feed = Path.Combine(Path.GetTempPath(), "z4tc-test", "update.xml")
                ' The feed is a local XML file. v200 is expected to count as newer than the VER
                ' 1.00 shown on the welcome page, and v100 as the same version.
                File.WriteAllText(feed, "<EasyZ4TC><version>" & versione & "</version><url>none</url></EasyZ4TC>")
                File.WriteAllLines(f.inifile, {"[GENERAL]", "UPDATE=" & feed, "UPDATE-NAME=EasyZ4TC"})
            End If
            ' Cancel declines the offer to open the download page. Only the first message is
            ' compared.
            Using r As New Risponditore() With {.Risposta = DialogResult.Cancel}
                f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
                Assert.Equal(atteso, r.Messaggi(0))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    <Fact>
    Public Sub Esci_chiede_conferma()
        Dim f = Apri()
        ' Cancel keeps the program open. With OK, the second Exit closes it, so there is no Chiudi
        ' call and no Try block.
        Using r As New Risponditore() With {.Risposta = DialogResult.Cancel}
            f.ExitToolStripMenuItem.PerformClick()
            Assert.Equal({"Quit the program?"}, r.Messaggi)
            Assert.True(f.Visible)
            r.Risposta = DialogResult.OK
            f.ExitToolStripMenuItem.PerformClick()
            ' A form that is either disposed or hidden counts as closed.
            Assert.True(f.IsDisposed OrElse Not f.Visible)
        End Using
    End Sub
End Class
