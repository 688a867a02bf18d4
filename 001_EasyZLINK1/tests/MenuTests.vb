''' <summary>Language, help and update check menus.</summary>
<Collection("device")>
Public Class MenuTests

    <Fact>
    Public Sub Lingua_aiuto_e_aggiornamento()
        ' Ui opens the wizard and answers its modal dialogs from a timer; Dispose rethrows the
        ' first failure inside a handler.
        Using u As New Ui()
            Dim ini As String = u.F.inifile
            ' The previous language is written back in Finally so other tests see the same ini; an
            ' empty value goes back as "en".
            Dim prima As String = Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", "")
            Try
                ' The handler waits in Ui's queue until the menu click opens the language dialog;
                ' index 0 is expected to store "it-IT".
                u.Poi(Sub(d)
                          Dim l = DirectCast(d, frmSelezioneLinguaggio)
                          l.cmbLingua.SelectedIndex = 0
                          l.btnOK.PerformClick()
                      End Sub)
                u.F.LinguaToolStripMenuItem.PerformClick()
                Assert.Equal("it-IT", Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""))
                ' Ui's timer records the restart warning and presses OK on it.
                Assert.Equal(R.avvertimentoRestart, u.Messaggi.Last())
            Finally
                Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "LANGUAGE", If(prima = "", "en", prima))
            End Try

            ' The stand-in feed named by the ini names this version: up to date.
            Dim feed As String = Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "UPDATE", "")
            Try
                Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", Path.Combine(DeviceFixture.Repo(), "stubs", "update", "zlink1-update.xml"))
                ' UPDATE-NAME must match the root element of the XML, or checkVersione reads no
                ' version and still reports up to date.
                Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE-NAME", "update")
                u.F.ControllaAggiornamentoToolStripMenuItem.PerformClick()
                Assert.Equal(R.versioneAggiornata, u.Messaggi.Last())
            Finally
                Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", feed)
            End Try

            ' Mono opens the help page with the program named by MONO_HELP_VIEWER: here a script
            ' that writes down what it was given.
            Dim visto As String = Path.Combine(Path.GetTempPath(), "zlink1-help.txt")
            Dim viewer As String = Path.Combine(Path.GetTempPath(), "zlink1-help.sh")
            File.Delete(visto)
            ' The script writes its arguments to the file named by visto, so the check below can
            ' find the help file name.
            File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" > " & visto & vbLf)
            Process.Start("chmod", "+x " & viewer).WaitForExit()
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
            u.F.HelpToolStripMenuItem.PerformClick()
            ' The viewer runs as a separate process, so Attendi pumps messages for up to 10
            ' seconds until the file appears.
            Assert.True(Ui.Attendi(Function() File.Exists(visto) AndAlso File.ReadAllText(visto).Contains(R.HelpFile)))
            Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, R.HelpFile)))
        End Using
    End Sub
End Class
