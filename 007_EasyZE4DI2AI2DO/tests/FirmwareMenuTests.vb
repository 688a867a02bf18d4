''' <summary>
''' Aggiornamento del firmware e menu.
''' </summary>
<Collection("Dispositivo")>
Public Class FirmwareMenuTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new class instance per test, so every test gets a fresh form and a fresh
    ''' Dialoghi.
    ''' </summary>
    Private ReadOnly f As Procedura_guidata
    Private ReadOnly dlg As New Dialoghi

    ''' <summary>
    ''' Showing the form and pumping once lets its load handling run before the test clicks
    ''' anything.
    ''' </summary>
    Public Sub New()
        f = New Procedura_guidata()
        f.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The pump after Close lets the closing handlers run. Dialoghi stops last, so any dialog those
    ''' handlers open is still answered.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        Application.DoEvents()
        f.Dispose()
        dlg.Dispose()
    End Sub

    <Fact>
    Public Sub Firmware_scelta_immagine_e_invio_dei_blocchi_al_modulo()
        ' 516096 bytes is exactly 2016 blocks of 256. Adding i \ 256 makes the blocks differ: byte
        ' 0 is 0, but byte 256 is (1792 + 1) And 255 = 1. Data sent with the wrong block index
        ' therefore fails the checks below.
        Dim img(516095) As Byte
        For i = 0 To img.Length - 1
            img(i) = CByte((i * 7 + i \ 256) And &HFF)
        Next
        Dim file = Path.Combine(Path.GetTempPath(), "ze4d-fw-test.bin")
        IO.File.WriteAllBytes(file, img)
        Dim corto = Path.Combine(Path.GetTempPath(), "ze4d-fw-corto.bin")
        ' New Byte(1000) {} holds 1001 bytes, a length other than the full image.
        IO.File.WriteAllBytes(corto, New Byte(1000) {})

        f.btnAvanti.PerformClick()
        f.btnUpdateFirmware.PerformClick()
        ' Waits up to a minute for the form's stato to reach 11. Sending stays disabled until an
        ' image is chosen.
        Assert.True(Dispositivo.Attendi(Function() f.stato = 11, 60000))
        Assert.False(f.btnSendUpdateFw.Enabled)

        ' un'immagine di lunghezza diversa è rifiutata
        dlg.FileDaScegliere = corto
        ' Dialoghi types the path into the file dialog and accepts it. A rejected image leaves
        ' firmwareUpdate as Nothing and shows FwError.
        f.btnSelectFWUpdate.PerformClick()
        Assert.Null(f.firmwareUpdate)
        Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.FwError, dlg.Messaggi.Last())

        dlg.FileDaScegliere = file
        f.btnSelectFWUpdate.PerformClick()
        ' The accepted image is kept byte for byte.
        Assert.Equal(img, f.firmwareUpdate)
        Assert.True(f.btnSendUpdateFw.Enabled)

        f.btnSendUpdateFw.PerformClick()
        Assert.True(f.TimerDwn.Enabled And f.stopUpdate.Visible)
        ' Waits until TimerDwn has taken some steps, then stops the upload, which shows
        ' UpdateFail.
        Assert.True(Dispositivo.Attendi(Function() f.firmwareUpdateIndex >= 4, 20000))
        f.stopUpdate.PerformClick()
        Assert.False(f.TimerDwn.Enabled)
        Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.UpdateFail, dlg.Messaggi.Last())
        Dim n = f.firmwareUpdateIndex
        ' l'ultimo passo dispari 2k+1 ha scritto il comando 3, il blocco k e la prima metà del blocco
        Dim blocco = (n - 2) \ 2
        ' Worked example with n = 7: the checks expect command 3 in register 1000 and block 2 in
        ' 1001. They also expect the first half of block 2 in 1002-1065 and the second half of
        ' block 3 in 1066-1129. With n = 6, both halves come from block 2. Each register packs two
        ' bytes, the earlier byte high.
        Dim r = Dispositivo.Registri()
        Assert.Equal(3, r(1000))
        ' A register missing from the file reads as 0, for example block 0 in register 1001.
        Assert.Equal(blocco, If(r.ContainsKey(1001), r(1001), 0))
        For i = 0 To 63
            Dim atteso = img(blocco * 256 + 2 * i) * 256 + img(blocco * 256 + 2 * i + 1)
            Assert.Equal(atteso, If(r.ContainsKey(1002 + i), r(1002 + i), 0))
            ' l'ultimo passo pari 2k ha scritto da 1066 la seconda metà del blocco k
            Dim b2 = (n - 1) \ 2
            atteso = img(b2 * 256 + 128 + 2 * i) * 256 + img(b2 * 256 + 128 + 2 * i + 1)
            Assert.Equal(atteso, If(r.ContainsKey(1066 + i), r(1066 + i), 0))
        Next
    End Sub

    <Fact>
    Public Sub Lingua_scelta_nel_menu_vale_al_prossimo_avvio()
        Dim ini = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dratefen", "Easy_ZE_4DI2AI2DO", "Easy_ZE_4DI2AI2DO.ini")
        ' Saved so the finally block can restore the earlier language; it is "en" when none is
        ' set.
        Dim prima = Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", "en")
        Dim testo = f.btnIndietro.Text
        Try
            ' Index 1 of the language list is English and index 0 is Italian. The Italian case
            ' runs last, which is why the finally block restores the culture.
            For Each prova In {New With {.indice = 1, .cult = "en", .indietro = "< Back", .stato = "Not connected"},
                               New With {.indice = 0, .cult = "it-IT", .indietro = "< Indietro", .stato = "Non connesso"}}
                dlg.Lingua = prova.indice
                ' The menu opens the language form. Dialoghi answers it by selecting prova.indice
                ' and pressing OK.
                f.LinguaToolStripMenuItem1.PerformClick()
                Assert.Equal(prova.cult, Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""))
                ' The open form keeps its texts; only a new Procedura_guidata shows the chosen
                ' language. StNonConnesso also changes, so the thread's UI culture changed as
                ' well.
                Assert.Equal(testo, f.btnIndietro.Text)
                Using g As New Procedura_guidata()
                    Assert.Equal(prova.indietro, g.btnIndietro.Text)
                    Assert.Equal(prova.stato, Global.Easy_ZE_4DI2AI2DO.My.Resources.StNonConnesso)
                End Using
            Next
        Finally
            ' Restores both the ini value and the UI culture, so later tests see the language they
            ' started with. CreateSpecificCulture turns a neutral name such as "en" into a
            ' specific culture.
            Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "LANGUAGE", prima)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(prima)
        End Try
    End Sub
End Class

<Collection("Dispositivo")>
Public Class MenuTests
    Implements IDisposable

    Private ReadOnly f As Procedura_guidata
    Private ReadOnly dlg As New Dialoghi
    Private ReadOnly ini As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dratefen", "Easy_ZE_4DI2AI2DO", "Easy_ZE_4DI2AI2DO.ini")

    Public Sub New()
        f = New Procedura_guidata()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        Application.DoEvents()
        f.Dispose()
        dlg.Dispose()
    End Sub

    <Fact>
    Public Sub Aiuto_apre_la_pagina_spedita_col_programma()
        ' The script takes the help viewer's place through MONO_HELP_VIEWER. It writes its first
        ' argument, the page to open, into aperto.txt.
        Dim cartella = Path.Combine(Path.GetTempPath(), "ze4d-help")
        Directory.CreateDirectory(cartella)
        Dim visore = Path.Combine(cartella, "visore.sh")
        Dim uscita = Path.Combine(cartella, "aperto.txt")
        ' Deleting the old output stops a file from an earlier run from satisfying the wait.
        ' File.Delete does nothing when the file is missing.
        IO.File.Delete(uscita)
        IO.File.WriteAllText(visore, "#!/bin/sh" & vbLf & "echo ""$1"" > " & uscita & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & visore).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", visore)
        Try
            f.btnHelp.PerformClick()
            ' Waits for non-empty text, because the file can exist before echo has written to it.
            Assert.True(Dispositivo.Attendi(Function() IO.File.Exists(uscita) AndAlso IO.File.ReadAllText(uscita).Trim() <> "", 5000))
            Dim pagina = IO.File.ReadAllText(uscita).Trim()
            Assert.EndsWith(Global.Easy_ZE_4DI2AI2DO.My.Resources.HelpFile, pagina)
            ' The help page must also be shipped beside the test assembly.
            Assert.True(IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Global.Easy_ZE_4DI2AI2DO.My.Resources.HelpFile)))
        Finally
            ' Clears the viewer setting so it cannot affect other tests.
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub Controllo_aggiornamenti_legge_il_feed_indicato_nel_file_ini()
        Dim feed = Path.Combine(Dispositivo.Radice, "stubs", "update", "ze4di2ai2do-update.xml")
        Dim nuovo = Path.Combine(Path.GetTempPath(), "ze4d-feed.xml")
        ' The copy has v990 in place of v100 and no download address, so the program should report
        ' it as a newer version.
        IO.File.WriteAllText(nuovo, IO.File.ReadAllText(feed).Replace("v100", "v990").Replace("https://example.invalid/EasyZE4DI2AI2DO", ""))
        Try
            ' Three feeds are tried in turn. The original is reported as up to date and the copy
            ' as a new version. A missing file gives Aggiornamento as the second-to-last message.
            Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE-NAME", "EasyZE4DI2AI2DO")
            Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", feed)
            f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
            Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.versioneAggiornata, dlg.Messaggi.Last())
            Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", nuovo)
            f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
            Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.nuovaVersione, dlg.Messaggi.Last())
            Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", Path.Combine(Path.GetTempPath(), "ze4d-manca.xml"))
            f.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
            Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.Aggiornamento, dlg.Messaggi(dlg.Messaggi.Count - 2))
        Finally
            Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", "")
        End Try
    End Sub

    <Fact>
    Public Sub Esci_chiede_conferma_e_chiude_il_programma()
        ' Dialoghi confirms the exit question with OK. Within 3 s the form must be disposed or
        ' hidden, and FinePrg must be the last message.
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(Dispositivo.Attendi(Function() f.IsDisposed Or Not f.Visible, 3000))
        Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.FinePrg, dlg.Messaggi.Last())
    End Sub
End Class
