''' <summary>Menus and buttons (help, working folder, language, update, exit, closing) and the public calls.</summary>
<Collection("Dispositivo")>
Public Class MenuTests

    ''' <summary>Runs azione with the program's ini holding righe ([GENERAL]), then puts the ini back.</summary>
    Private Shared Sub ConIni(righe As String(), azione As Action)
        ' Keeps the ini text (Nothing when the file is absent) and both cultures. This lets
        ' Finally restore or delete the ini and undo a language switch.
        Dim prima As String = If(File.Exists(FileIni), File.ReadAllText(FileIni), Nothing)
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Dim culturaUI = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(FileIni))
            ' The ini holds only [GENERAL] plus righe while azione runs, and any earlier content
            ' is replaced.
            File.WriteAllLines(FileIni, {"[GENERAL]"}.Concat(righe))
            azione()
        Finally
            ' This runs in Finally, so the real ini is put back even when an assertion fails.
            If prima Is Nothing Then File.Delete(FileIni) Else File.WriteAllText(FileIni, prima)
            Threading.Thread.CurrentThread.CurrentCulture = cultura
            Threading.Thread.CurrentThread.CurrentUICulture = culturaUI
        End Try
    End Sub

    <Fact>
    Public Sub Lingua_salvata_nell_ini_e_usata_al_prossimo_avvio()
        ' LANGUAGE=en makes the first start English. Lingua = 0 answers the language dialog with
        ' the first entry.
        ConIni({"LANGUAGE=en"},
               Sub()
                   Using r As New Risponditore() With {.Lingua = 0}
                       Dim f = Apri()
                       Assert.Equal("Not connected", f.txtStato.Text)
                       f.LinguaToolStripMenuItem.PerformClick()
                       ' The first entry is saved as it-IT.
                       Assert.Equal("LANGUAGE=it-IT", File.ReadAllLines(FileIni).Single(Function(l) l.StartsWith("LANGUAGE")))
                       ' The only message is the restart warning, because the status text changes
                       ' only at the next start.
                       Assert.Equal(EasyZSG.My.Resources.avvertimentoRestart, r.Messaggi.Single())
                       Chiudi(f)
                       f = Apri()
                       Assert.Equal("Non connesso", f.txtStato.Text)
                       Chiudi(f)
                   End Using
               End Sub)
    End Sub

    ''' <summary>The update check reads the feed named by UPDATE (stand-in file in stubs/update).</summary>
    <Theory>
    <InlineData("v100", "versioneAggiornata")>
    <InlineData("v900", "nuovaVersione")>
    <InlineData(Nothing, "Aggiornamento")>
    Public Sub ControllaAggiornamento(versione As String, messaggio As String)
        Dim feed = Path.Combine(Dispositivo.Radice, "stubs", "update", "zsg-update.xml")
        If versione Is Nothing Then
            ' Points at a temp file the test never writes, so the check fails and reports
            ' Aggiornamento.
            feed = Path.Combine(Path.GetTempPath(), "zsg-manca.xml")
        ElseIf versione <> "v100" Then
            Dim copia = Path.Combine(Path.GetTempPath(), "zsg-update-test.xml")
            ' Every other version gets a copy of the feed with v100 replaced, giving the
            ' nuovaVersione case.
            File.WriteAllText(copia, File.ReadAllText(feed).Replace("v100", versione))
            feed = copia
        End If
        ConIni({"UPDATE=" & feed, "UPDATE-NAME=zsgupdate"},
               Sub()
                   ' Cancel declines whatever the first message offers. Only that first message is
                   ' compared.
                   Using r As New Risponditore() With {.Risposta = DialogResult.Cancel}
                       Dim f = Apri()
                       f.AggiornamentoToolStripMenuItem.PerformClick()
                       Assert.Equal(EasyZSG.My.Resources.ResourceManager.GetString(messaggio), r.Messaggi.First())
                       ' Switches to OK before closing so this Risponditore does not refuse the
                       ' exit confirmation.
                       r.Risposta = DialogResult.OK
                       Chiudi(f)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CartellaDiLavoro_salvata_e_usata_dai_dialoghi()
        Dim cartella = Path.Combine(Path.GetTempPath(), "zsg-lavoro")
        Directory.CreateDirectory(cartella)
        ConIni({"WORKING DIR=" & cartella},
               Sub()
                   ' An empty string rather than Nothing makes the dialog be accepted with an
                   ' empty name. The asserts show that the folder from the ini is kept.
                   Using r As New Risponditore() With {.NomeFile = ""}
                       Dim f = Apri()
                       f.ToolStripMenuItem1.PerformClick()
                       Assert.Equal(1, r.Dialoghi)
                       Assert.Equal("WORKING DIR=" & cartella, File.ReadAllLines(FileIni).Single(Function(l) l.StartsWith("WORKING DIR")))
                       ' wkdir is private and is read by reflection through Campo.
                       Assert.Equal(cartella, Campo(f, "wkdir"))
                       Chiudi(f)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Aiuto_senza_errori_con_la_pagina_accanto_al_programma()
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                ' Both help entries are tried. An empty message list means neither reported an
                ' error.
                f.btnHelp.PerformClick()
                f.HelpToolStripMenuItem.PerformClick()
                Assert.Empty(r.Messaggi)
                Assert.True(File.Exists(Path.Combine(Dispositivo.Radice, "002_EasyZSG", "src", EasyZSG.My.Resources.HelpFile)))
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Esci_chiede_conferma_e_chiude_la_porta()
        ' Cancel first, so the first exit confirmation is refused.
        Using r As New Risponditore() With {.Risposta = DialogResult.Cancel}
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.True(Attendi(Function() f.TextBoxADCVAL.Text = "12345"))
                f.ButtonGetTareRAM.PerformClick()
                ' Polling is stopped so the port check below does not race a timer tick.
                f.Timer4.Stop()
                Assert.True(PortaAperta(f))
                f.EsciToolStripMenuItem.PerformClick()
                Pompa(300)
                ' A refused confirmation leaves the form open. FinePrg is the confirmation's text.
                Assert.True(f.Visible)
                Assert.Equal(EasyZSG.My.Resources.FinePrg, r.Messaggi.Last())
                r.Risposta = DialogResult.OK
                f.EsciToolStripMenuItem.PerformClick()
                ' An accepted exit closes the form and the serial port.
                Assert.True(Attendi(Function() f.IsDisposed OrElse Not f.Visible, 3000))
                Assert.False(PortaAperta(f))
            Finally
                ' The form is closed here only if the accepted exit did not already dispose it.
                If Not f.IsDisposed Then Chiudi(f)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Chiamate_pubbliche()
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnNuovaCfg.PerformClick()
                f.SampleNr.Value = 44
                Dim barra As New ProgressBar()
                ' The message count is kept. With False, sendModbus fails silently, so the count
                ' stays the same.
                Dim n = r.Messaggi.Count
                Assert.True(f.sendModbus(barra, False))
                Assert.Equal(100, barra.Value)
                ' The configuration send wrote SampleNr into register 60. Registro waits up to 3 s
                ' for the device's dump.
                Assert.Equal(44, Dispositivo.Registro(60, 44))
                ' Address 9 makes the device stop answering, so the sends below fail.
                f.numModbusAddr.Value = 9
                Assert.False(f.sendModbus(barra, False))
                Assert.Equal(n, r.Messaggi.Count)
                ' Without the second argument the failure is reported as SendErr.
                Assert.False(f.sendModbus(barra))
                Assert.Equal(EasyZSG.My.Resources.SendErr, r.Messaggi.Last())

                Assert.True(f.visualizzaConfermaMsg("sì?"))
                r.Risposta = DialogResult.Cancel
                ' visualizzaConfermaMsg returns True on OK and False on Cancel.
                Assert.False(f.visualizzaConfermaMsg("sì?"))
                r.Risposta = DialogResult.OK
                f.visualizzaMsg("uno")
                Assert.Equal("uno", r.Messaggi.Last())
                ' The error shows as two messages: the text first, then one containing the
                ' exception's message.
                f.visualizzaMsgErrore("due", New InvalidOperationException("tre"))
                Assert.Equal("due", r.Messaggi(r.Messaggi.Count - 2))
                Assert.Contains("tre", r.Messaggi.Last())

                f.EasySetupInit()
                ' After EasySetupInit the menu strip holds a single item, FileToolStripMenuItem1.
                Assert.Same(f.FileToolStripMenuItem1, f.MenuStrip1.Items.Cast(Of ToolStripItem).Single())
            Finally
                Chiudi(f)
                ' Restarts the device because the send above changed its registers.
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub
End Class
