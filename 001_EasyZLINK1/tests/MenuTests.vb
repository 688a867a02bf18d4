Imports EasyZLINK1
Imports R = EasyZLINK1.My.Resources.Resources

''' <summary>Language, help and update check menus (issue 5, job 6).</summary>
<Collection("device")>
Public Class MenuTests

    <Fact>
    Public Sub Lingua_aiuto_e_aggiornamento()
        Using u As New Ui()
            Dim ini As String = u.F.inifile
            Dim prima As String = Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", "")
            Try
                u.Poi(Sub(d)
                          Dim l = DirectCast(d, frmSelezioneLinguaggio)
                          l.cmbLingua.SelectedIndex = 0
                          l.btnOK.PerformClick()
                      End Sub)
                u.F.LinguaToolStripMenuItem.PerformClick()
                Assert.Equal("it-IT", Controlli.clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""))
                Assert.Equal(R.avvertimentoRestart, u.Messaggi.Last())
            Finally
                Controlli.clsINI.INI_SCRIVI(ini, "GENERAL", "LANGUAGE", If(prima = "", "en", prima))
            End Try

            ' The feed shipped beside the program names this version: up to date.
            u.F.ControllaAggiornamentoToolStripMenuItem.PerformClick()
            Assert.Equal(R.versioneAggiornata, u.Messaggi.Last())

            Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, R.HelpFile)))
            u.F.HelpToolStripMenuItem.PerformClick()
            Assert.True(u.F.Visible)
        End Using
    End Sub
End Class
