''' <summary>Save and load a file, load from the instrument, the loaded-configuration page.</summary>
<Collection("Dispositivo")>
Public Class CaricamentoTests

    <Fact>
    Public Sub Salva_su_file_e_ricarica()
        ' default_ini is a shared field on Procedura_guidata, so it is set before Apri, and the
        ' new configuration then starts from the DefaultZsg values.
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Dim nome = Path.Combine(Path.GetTempPath(), "zsg-test-salva.zsg")
        ' Deleting any earlier file first makes the later reads of nome depend only on this save.
        File.Delete(nome)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnNuovaCfg.PerformClick()
                f.SampleNr.Value = 33
                f.KnownWeight.Value = 12.5D
                f.ComboBoxOutType.SelectedIndex = 1
                ' From TabPage2 the six steps run TabPage3, 4, 9, 7, 8 and 26, the last step,
                ' where the save button is.
                For i = 1 To 6 : f.btnAvanti.PerformClick() : Next
                ' The file name is handed to the Risponditore only now, just before the save, and
                ' the test then expects exactly one dialog counted.
                r.NomeFile = nome
                f.btnSaveCfgFile.PerformClick()
                Assert.Equal(1, r.Dialoghi)
                Assert.Contains("SAMPLES NR=33", File.ReadAllLines(nome))
                ' Output type index 1 is written as "0-5V,1", the same index whose span the step
                ' rules show as 0 to 5 V.
                Assert.Contains("ANALOG OUTPUT TYPE=0-5V,1", File.ReadAllLines(nome))

                f.ButtonTornaMenuCfg.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                ' The three fields are set to other values before loading, so the asserts after
                ' the load pass only if the values come back from the file.
                f.SampleNr.Value = 1
                f.KnownWeight.Value = 1
                f.ComboBoxOutType.SelectedIndex = 0
                f.btnModCfg.PerformClick()
                Assert.Same(f.TabPage28, Pagina(f))
                f.btnLoadFile.PerformClick()
                ' A good file moves on to the loaded-configuration page TabPage29, while a refused
                ' one stays on TabPage28, as the next test shows.
                Assert.Same(f.TabPage29, Pagina(f))
                Assert.Equal(33D, f.SampleNr.Value)
                Assert.Equal(12.5D, f.KnownWeight.Value)
                Assert.Equal(1, f.ComboBoxOutType.SelectedIndex)
                ' An empty Messaggi means neither the save nor the load raised any message.
                Assert.Empty(r.Messaggi)
            Finally
                Chiudi(f)
                File.Delete(nome)
            End Try
        End Using
    End Sub

    ''' <summary>A file with a key missing or a value that is no number is refused.</summary>
    <Theory>
    <InlineData("DELTA TIME=10", "")>
    <InlineData("SAMPLES NR=10", "SAMPLES NR=dieci")>
    Public Sub File_con_valore_mancante_o_errato(riga As String, sostituta As String)
        Dim nome = Path.Combine(Path.GetTempPath(), "zsg-test-errato.zsg")
        ' Each line of the default file equal to riga is replaced by sostituta, so "" drops the
        ' DELTA TIME key and "dieci" leaves SAMPLES NR with no number.
        File.WriteAllLines(nome, File.ReadAllLines(DefaultZsg).Select(Function(l) If(l = riga, sostituta, l)))
        Using r As New Risponditore() With {.NomeFile = nome}
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnModCfg.PerformClick()
                f.btnLoadFile.PerformClick()
                Assert.Same(f.TabPage28, Pagina(f))
                Assert.Equal(EasyZSG.My.Resources.ErrLoadFile, r.Messaggi.First())
            Finally
                Chiudi(f)
                File.Delete(nome)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CaricaDaStrumento_poi_invia_e_modifica()
        ' Avvia(Nothing) here and again in Finally puts the shared Dispositivo back in the same
        ' starting state, so register values written by one test do not carry into the next.
        Dispositivo.Avvia(Nothing)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnModCfg.PerformClick()
                f.btnLoadStrum.PerformClick()
                Assert.Same(f.TabPage29, Pagina(f))
                Assert.Contains(EasyZSG.My.Resources.ReadOk, r.Messaggi)
                ' From that starting state, the instrument read gives these field values and combo
                ' indices.
                Assert.Equal(2D, f.SenseRatio.Value)
                Assert.Equal(100D, f.CellFullScale.Value)
                Assert.Equal(10D, f.KnownWeight.Value)
                Assert.Equal(50D, f.Threshold.Value)
                Assert.Equal(10D, f.SampleNr.Value)
                Assert.Equal(1000D, f.NumericUpDownResolution.Value)
                Assert.Equal(0, f.ComboBoxHysteresis.SelectedIndex)
                Assert.Equal(1, f.ComboBoxMode.SelectedIndex)
                Assert.Equal(3, f.ComboBoxOutType.SelectedIndex)
                Assert.Equal(0, f.ComboBoxInOutSelect.SelectedIndex)
                Assert.Equal(1, f.cmbMBon.SelectedIndex)
                Assert.Equal(5, f.ComboBoxNewBaud.SelectedIndex)

                f.btnSendStrum.PerformClick()
                Assert.Contains(EasyZSG.My.Resources.SendOk, r.Messaggi)
                ' After the send, the test expects register 67 to hold 43948 and register 3 to
                ' hold &H100.
                Assert.Equal(43948, Dispositivo.Registro(67, 43948))
                ' By the byte split shown in the decoding test, &H100 is high byte 1, the address,
                ' and low byte 0, the parity index.
                Assert.Equal(&H100, Dispositivo.Registro(3, &H100))
                Assert.True(f.ButtonSendConfigurationAndCell.Enabled)
                f.btnChangeCfg.PerformClick()
                Assert.Same(f.TabPage2, Pagina(f))
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    ''' <summary>Register 3/4 bytes, the switch register 66 and the ratio selector, as read back.</summary>
    <Fact>
    Public Sub CaricaDaStrumento_decodifica_dei_registri()
        ' Register 3 = &H502 splits into high byte 5, the new Modbus address, and low byte 2, the
        ' parity index; register 4 = &H380 splits into high byte 3, the baud index, and low byte
        ' &H80 = 128, the delay.
        Dispositivo.Avvia(New Dictionary(Of Integer, Integer) From {{3, &H502}, {4, &H380}, {66, &H123}})
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnModCfg.PerformClick()
                f.btnLoadStrum.PerformClick()
                Assert.Same(f.TabPage29, Pagina(f))
                Assert.Equal(5D, f.NumericUpDownModbusNewAddr.Value)
                Assert.Equal(2, f.ComboBoxNewParity.SelectedIndex)
                Assert.Equal(3, f.ComboBoxNewBaud.SelectedIndex)
                Assert.Equal(128D, f.NumericUpDownDelay.Value)
                ' The remaining asserts are what the read makes of register 66 = &H123 together
                ' with the ratio selector.
                Assert.Equal(8D, f.SenseRatio.Value)
                Assert.Equal(0, f.ComboBoxMode.SelectedIndex)
                Assert.Equal(1, f.ComboBoxOutType.SelectedIndex)
                Assert.Equal(1, f.ComboBoxInOutSelect.SelectedIndex)
                Assert.Equal(0, f.cmbMBon.SelectedIndex)
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CaricaDaStrumento_senza_risposta_torna_alla_connessione()
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                ' The instrument does not answer at address 9, so the read that follows fails.
                f.numModbusAddr.Value = 9
                f.btnModCfg.PerformClick()
                f.btnLoadStrum.PerformClick()
                ' A failed read goes back to the connection page TabPage30, shows ReadErr as the
                ' last message, sets the status to not connected and leaves the port closed.
                Assert.Same(f.TabPage30, Pagina(f))
                Assert.Equal(EasyZSG.My.Resources.ReadErr, r.Messaggi.Last())
                Assert.Equal(EasyZSG.My.Resources.StNonConnesso, f.txtStato.Text)
                Assert.False(PortaAperta(f))
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub
End Class
