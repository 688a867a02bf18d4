''' <summary>Configuration menu, the configuration steps and their rules, send, send and calibrate.</summary>
<Collection("Dispositivo")>
Public Class ConfigurazioneTests

    <Fact>
    Public Sub NuovaConfigurazione_percorso_con_i_valori_di_default()
        ' Every test that relies on default values sets the shared default_ini before Apri.
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnNuovaCfg.PerformClick()
                ' btnNuovaCfg opens the first step, TabPage2, filled with the DefaultZsg values.
                Assert.Same(f.TabPage2, Pagina(f))
                Assert.Equal(10D, f.SampleNr.Value)
                Assert.Equal(100D, f.CellFullScale.Value)
                Assert.Equal("kg", f.TextBoxUnitCellFullScale.Text)
                ' The default mode uses the cell full scale, so its group is enabled and the
                ' known-weight group is not; mode index 1 reverses this in Regole_dei_passi.
                Assert.True(f.DratefenGroupBoxCellFullScale.Enabled)
                Assert.False(f.GroupBoxKnownWeight.Enabled)
                ' The steps do not follow tab order: after TabPage4 comes TabPage9, then 7, 8 and
                ' finally 26.
                Dim percorso = {f.TabPage3, f.TabPage4, f.TabPage9, f.TabPage7, f.TabPage8, f.TabPage26}
                For Each p In percorso
                    f.btnAvanti.PerformClick()
                    Assert.Same(p, Pagina(f))
                Next
                ' On the last step Avanti is disabled.
                Assert.False(f.btnAvanti.Enabled)
                ' Indietro walks the same path backwards.
                For Each p In {f.TabPage8, f.TabPage7, f.TabPage9, f.TabPage4, f.TabPage3, f.TabPage2}
                    f.btnIndietro.PerformClick()
                    Assert.Same(p, Pagina(f))
                Next
                ' From the first step, Indietro leaves the configuration and returns to TabPage30.
                f.btnIndietro.PerformClick()
                Assert.Same(f.TabPage30, Pagina(f))
                Assert.Empty(r.Messaggi)
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub

    ''' <summary>What each step enables, shows and fills from the choices before it.</summary>
    <Fact>
    Public Sub Regole_dei_passi()
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnNuovaCfg.PerformClick()
                ' step 3: with known weight
                f.ComboBoxMode.SelectedIndex = 1
                ' Going forward and then back enters the step again, and the asserts read the
                ' state it has after that.
                f.btnAvanti.PerformClick() : f.btnIndietro.PerformClick()
                Assert.True(f.GroupBoxKnownWeight.Enabled)
                Assert.False(f.DratefenGroupBoxCellFullScale.Enabled)
                Assert.True(f.GroupBoxADCPolarity.Enabled)
                ' step 4: resolution value only when not "max"
                f.btnAvanti.PerformClick()
                ' Hysteresis index 0 gives no resolution value, and index 1 enables it.
                Assert.False(f.DratefenGroupBoxResolution.Enabled)
                f.ComboBoxHysteresis.SelectedIndex = 1
                f.btnAvanti.PerformClick() : f.btnIndietro.PerformClick()
                Assert.True(f.DratefenGroupBoxResolution.Enabled)
                ' step 5: threshold only for an output in threshold mode
                f.ComboBoxOutMode.SelectedIndex = 1
                f.btnAvanti.PerformClick()
                Assert.True(f.GroupBoxThreshold.Enabled)
                ' The threshold unit is copied from the cell unit "kg".
                Assert.Equal("kg", f.TextBoxThreshold.Text)
                ' InOutSelect index 1 disables the threshold, digital-output and NC/NO groups
                ' together.
                f.ComboBoxInOutSelect.SelectedIndex = 1
                f.btnAvanti.PerformClick() : f.btnIndietro.PerformClick()
                Assert.False(f.GroupBoxThreshold.Enabled)
                Assert.False(f.GroupBoxDigOutConf.Enabled)
                Assert.False(f.GroupBoxNCNO.Enabled)
                ' step 16: output span and units by output type
                For Each caso In {({"0", "10", "0", "V"}), ({"1", "5", "0", "V"}), ({"2", "20", "0", "mA"}), ({"3", "20", "4", "mA"})}
                    f.ComboBoxOutType.SelectedIndex = CInt(caso(0))
                    f.btnAvanti.PerformClick()
                    Assert.Same(f.TabPage9, Pagina(f))
                    Assert.Equal(caso(1), f.TextBox100Out.Text)
                    Assert.Equal(caso(2), f.TextBox0Out.Text)
                    Assert.Equal(caso(3), f.TextBoxUnitMis100Out.Text)
                    Assert.Equal("kg", f.TextBoxUnitMeasOut100.Text)
                    ' Going back to TabPage4 lets the next case be chosen on the same page.
                    f.btnIndietro.PerformClick()
                Next
                ' step 12: new Modbus settings only when chosen
                f.btnAvanti.PerformClick() : f.btnAvanti.PerformClick()
                Assert.False(f.DratefenGroupBoxProtocol.Enabled)
                f.cmbMBon.SelectedIndex = 1
                ' The step is entered again so that the changed cmbMBon takes effect.
                f.btnIndietro.PerformClick() : f.btnAvanti.PerformClick()
                Assert.True(f.DratefenGroupBoxProtocol.Enabled)
                ' step 15: DIP 1 = output, 2-3 = output type (4-20 mA here), 4 off, 5 = mode
                f.btnAvanti.PerformClick()
                ' The last case left output type 3 (4-20 mA) and mode 1 is still set, which gives
                ' DIP 2, 3 and 5 on and DIP 1 and 4 off.
                Assert.Equal({False, True, True, False, True}, {f.PictureBoxDip1, f.PictureBoxDip2, f.PictureBoxDip3, f.PictureBoxDip4, f.PictureBoxDip5}.Select(AddressOf Acceso).ToArray())
                ' step 6: DIP pictures with new Modbus settings, baud/address labels without
                f.btnAvanti.PerformClick()
                Assert.True(f.PictureBoxDip8Completed.Visible)
                Assert.False(f.LabelBaud.Visible)
                f.btnIndietro.PerformClick() : f.btnIndietro.PerformClick()
                ' With cmbMBon back at 0, TabPage26 swaps the DIP 8 picture for the baud and
                ' address labels.
                f.cmbMBon.SelectedIndex = 0
                f.btnAvanti.PerformClick() : f.btnAvanti.PerformClick()
                Assert.False(f.PictureBoxDip8Completed.Visible)
                Assert.True(f.LabelBaud.Visible)
                Assert.True(f.LabelAddr.Visible)
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InviaConfigurazione_scrive_i_registri()
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Dispositivo.Avvia(Nothing)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                ' Connetti opens the connection before the new configuration, so the send goes to
                ' the device.
                Connetti(f, r)
                f.btnNuovaCfg.PerformClick()
                f.SampleNr.Value = 20
                f.CellFullScale.Value = 250
                f.ComboBoxNoNcOut.SelectedIndex = 1
                f.ComboBoxADCSpeed.SelectedIndex = 2
                ' Five steps from TabPage2 stop on TabPage8, where Btn_InviaCfg is; if the page is
                ' wrong, the assert below reports the page name and the messages.
                For i = 1 To 5 : f.btnAvanti.PerformClick() : Next
                f.Btn_InviaCfg.PerformClick()
                Assert.True(Pagina(f) Is f.TabPage8, Pagina(f).Name & String.Join("|", r.Messaggi))
                Assert.Contains(EasyZSG.My.Resources.SendOk, r.Messaggi)
                ' After the send, the button is enabled again and the progress bar is hidden.
                Assert.True(f.Btn_InviaCfg.Enabled)
                Assert.False(f.pBar1.Visible)
                Assert.Equal(43948, Dispositivo.Registro(67, 43948))
                Dim reg = Dispositivo.Registri()
                ' Register 60 takes the sample count of 20 set above.
                Assert.Equal(20, reg(60))
                ' A full scale of 250 as an IEEE 754 single is &H437A0000, and the H/L order puts
                ' its upper word &H437A in register 45.
                Assert.Equal(&H437A, reg(45))
                Assert.Equal(&H8180, reg(58))
                Assert.Equal(82, reg(59))
                Assert.Equal(&H100, reg(3))
                ' Registers 3 = &H100 and 4 = &H500 split as in the decoding test: address 1,
                ' parity 0, baud index 5 and delay 0.
                Assert.Equal(&H500, reg(4))
                Assert.Equal(43948, reg(67))
                ' The port is closed again once the send is over.
                Assert.False(PortaAperta(f))
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    ''' <summary>Float word order L/H (release >= 2911): register 2 bit 8 and swapped words.</summary>
    <Fact>
    Public Sub InviaConfigurazione_ordine_float_LH()
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Dispositivo.Avvia(Nothing)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnNuovaCfg.PerformClick()
                ' FPConfig index 1 selects the L/H float word order.
                f.ComboBoxFPConfig.SelectedIndex = 1
                f.ComboBoxMode.SelectedIndex = 1
                f.ComboBoxADCPolarity.SelectedIndex = 1
                For i = 1 To 5 : f.btnAvanti.PerformClick() : Next
                f.Btn_InviaCfg.PerformClick()
                Assert.Equal(43948, Dispositivo.Registro(67, 43948))
                Dim reg = Dispositivo.Registri()
                ' Register 2 reads &H101, which has bit 8 (&H100) set as the summary says, along
                ' with bit 0.
                Assert.Equal(&H101, reg(2))
                ' With the words swapped, the test expects nothing written at 45 and the upper
                ' word &H42C8 of 100.0 (&H42C80000) in register 46.
                Assert.False(reg.ContainsKey(45))
                Assert.Equal(&H42C8, reg(46))
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InviaEcalibra_va_alla_calibrazione_del_modo()
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnNuovaCfg.PerformClick()
                For i = 1 To 5 : f.btnAvanti.PerformClick() : Next
                ' Send-and-calibrate opens the calibration page of the chosen mode: TabPage5 for
                ' mode 0 here, and TabPage6 for mode 1 below.
                f.ButtonSendConfigurationAndCell.PerformClick()
                Assert.Same(f.TabPage5, Pagina(f))
                ' Timer4 runs on the calibration page, and Avanti is disabled there.
                Assert.True(f.Timer4.Enabled)
                Assert.False(f.btnAvanti.Enabled)
                Assert.Equal(43948, Dispositivo.Registro(67, 43948))
                ' Attendi is expected to return True once the ADC reading box shows 12345.
                Assert.True(Attendi(Function() f.TextBoxADCVALWithout.Text = "12345"))

                ' Indietro does not leave the calibration page, and Timer4 is stopped by hand
                ' before going home so that it no longer runs during the rest of the test.
                f.btnIndietro.PerformClick()
                f.Timer4.Stop()
                Assert.Same(f.TabPage5, Pagina(f))
                f.ButtonHome.PerformClick()
                f.btnNuovaCfg.PerformClick()
                f.ComboBoxMode.SelectedIndex = 1
                For i = 1 To 5 : f.btnAvanti.PerformClick() : Next
                f.ButtonSendConfigurationAndCell.PerformClick()
                Assert.Same(f.TabPage6, Pagina(f))
                Assert.True(f.Timer4.Enabled)
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub
End Class
