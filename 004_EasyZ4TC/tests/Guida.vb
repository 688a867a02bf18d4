''' <summary>Opens, drives and closes the wizard as a user would.</summary>
Public Module Guida
    ''' <summary>
    ''' The wizard, shown, with a settings file of its own in the temp folder and the default
    ''' configuration that ships with the program (copied beside the tests).
    ''' </summary>
    Public Function Apri() As EasyZ4TC.Procedura_guidata
        EasyZ4TC.Procedura_guidata.default_ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.z4tc")
        Dim f As New EasyZ4TC.Procedura_guidata()
        f.inifile = Path.Combine(Path.GetTempPath(), "z4tc-test", "Easy_Z_4TC.ini")
        Directory.CreateDirectory(Path.GetDirectoryName(f.inifile))
        If File.Exists(f.inifile) Then File.Delete(f.inifile)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The page on show.</summary>
    Public Function Pagina(f As EasyZ4TC.Procedura_guidata) As TabPage
        Return f.TabControl1.TabPages(0)
    End Function

    ''' <summary>Welcome page -> Next -> manual connection to the simulated module at address 1.</summary>
    Public Sub Connetti(f As EasyZ4TC.Procedura_guidata, r As Risponditore, Optional indirizzo As Integer = 1, Optional verifica As Boolean = True, Optional parita As Integer = 0)
        f.btnAvanti.PerformClick()
        f.btnRicercaMan.PerformClick()
        f.cmbModbusCom.SelectedItem = Modulo.Porta
        f.cmbModbusBaud.SelectedIndex = 3
        f.cmbModbusParity.SelectedIndex = parita
        f.numModbusAddr.Value = indirizzo
        f.btnAvanti.PerformClick()
        If verifica Then
            ' A slow answer of the simulated module under load: press Next again, as a user would.
            For i = 1 To 2
                If Pagina(f) Is f.TabPage1 Then f.btnAvanti.PerformClick()
            Next
            Assert.True(f.TabPage27 Is Pagina(f), String.Join("|", r.Messaggi))
        End If
    End Sub

    ''' <summary>Connected menu -> New configuration -> Next -> Next: the summary page.</summary>
    Public Sub NuovaFinoAlRiepilogo(f As EasyZ4TC.Procedura_guidata)
        f.btnNuovaCfg.PerformClick()
        f.btnAvanti.PerformClick()
        f.btnAvanti.PerformClick()
    End Sub

    ''' <summary>Closes the wizard, confirming the question it asks.</summary>
    Public Sub Chiudi(f As EasyZ4TC.Procedura_guidata)
        Using r As New Risponditore()
            f.Close()
        End Using
        f.Dispose()
    End Sub
End Module
