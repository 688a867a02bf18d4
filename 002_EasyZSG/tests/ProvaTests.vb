''' <summary>The test page (live values, tare in RAM) and the cell calibration.</summary>
<Collection("Dispositivo")>
Public Class ProvaTests

    <Fact>
    Public Sub Prova_valori_letti_e_tara_in_RAM()
        ' Restarts from plain zsg.regs, so the values below are the defaults whatever an earlier
        ' test wrote.
        Dispositivo.Avvia(Nothing)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.Same(f.TabPage33, Pagina(f))
                ' TextBoxADCVAL fills once Timer4 polling has read the device. The other fields
                ' are checked after that first reading.
                Assert.True(Attendi(Function() f.TextBoxADCVAL.Text = "12345"))
                Assert.Equal("12.5000", f.TextBoxNETWeight.Text)
                Assert.Equal("9.99", f.TextBoxInteger.Text)
                Assert.Equal(EasyZSG.My.Resources.ModePesonoto, f.TextBoxFuncMode.Text)
                Assert.Equal(EasyZSG.My.Resources.Bipolar, f.TextBoxADCPolarity.Text)
                Assert.Equal("FP H/L STANDARD", f.TextBoxFPConfig.Text)
                Assert.Equal("EEPROM", f.TextBoxRatioFrom.Text)
                Assert.Equal("2", f.TextBoxRatioVal.Text)
                Assert.Equal("4-20mA", f.TextBoxAnalogOut.Text)
                Assert.Equal("OUTPUT", f.TextBoxDigitalInOut.Text)
                Assert.Equal(10D, f.NumericUpDownKnownWeight.Value)
                ' Acceso tests the green channel of pixel (0,0) above 150: stable is on and
                ' threshold is off.
                Assert.True(Acceso(f.PictureBoxStable))
                Assert.False(Acceso(f.PictureBoxThreshold))

                f.ButtonGetTareRAM.PerformClick()
                ' The RAM tare writes register 67. Registro polls the dump because the device
                ' writes it only after replying.
                Assert.Equal(49594, Dispositivo.Registro(67, 49594))
                Assert.True(f.Timer4.Enabled)
                ' no port selected: the failed tare is reported and polling goes on
                f.cmbModbusCom.SelectedIndex = -1
                f.ButtonGetTareRAM.PerformClick()
                Assert.Contains(EasyZSG.My.Resources.NonConnessoaZSG, r.Messaggi)
                Assert.True(f.Timer4.Enabled)
                ' Going back to TabPage27 must stop the polling timer.
                f.btnIndietro.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                Assert.False(f.Timer4.Enabled)
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    ''' <summary>Register 2 bit 0 is the polarity (bit 8 the float order); the reading's scale follows it.</summary>
    <Theory>
    <InlineData(&H101, 6000, "Unipolar", "FP L/H", "10.00")>
    <InlineData(&H100, &HFFFF, "Bipolar", "FP L/H", "0.00")>
    Public Sub Prova_polarita_e_ordine_float(reg2 As Integer, reg62 As Integer, polarita As String, ordine As String, intero As String)
        ' Register 2: &H101 has bit 0 set (Unipolar) and &H100 has it clear (Bipolar). Both have
        ' bit 8 set, so both show FP L/H instead of the default FP H/L STANDARD. Register 62
        ' differs per case and the integer reading follows it. The ratio, its source and the mode
        ' differ from the defaults seen in the first test.
        Dispositivo.Avvia(New Dictionary(Of Integer, Integer) From {{2, reg2}, {62, reg62}, {63, 0}, {64, &H4148}, {66, &H82}})
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.True(Attendi(Function() f.TextBoxADCVAL.Text = "12345"))
                Assert.Equal(EasyZSG.My.Resources.ResourceManager.GetString(polarita), f.TextBoxADCPolarity.Text)
                Assert.Equal(ordine, f.TextBoxFPConfig.Text)
                Assert.Equal(intero, f.TextBoxInteger.Text)
                ' The net weight stays 12.5000 in both cases.
                Assert.Equal("12.5000", f.TextBoxNETWeight.Text)
                Assert.Equal("4", f.TextBoxRatioVal.Text)
                Assert.Equal("DIPs", f.TextBoxRatioFrom.Text)
                Assert.Equal(EasyZSG.My.Resources.ModeSenzaPesonoto, f.TextBoxFuncMode.Text)
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Prova_dispositivo_perso_torna_alla_connessione()
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.True(Attendi(Function() f.TextBoxADCVAL.Text = "12345"))
                ' With address 9 the device stops answering. Within 10 s the program must go back
                ' to TabPage30, stop polling and report CambioParModbus.
                f.numModbusAddr.Value = 9
                Assert.True(Attendi(Function() Pagina(f) Is f.TabPage30, 10000))
                Assert.False(f.Timer4.Enabled)
                Assert.Contains(EasyZSG.My.Resources.CambioParModbus, r.Messaggi)
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Calibrazione_con_peso_noto()
        Dispositivo.Avvia(Nothing)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                ' The mode field must be filled first, since it selects the calibration page. With
                ' the defaults that page is TabPage6.
                Assert.True(Attendi(Function() f.TextBoxFuncMode.Text <> ""))
                f.ButtonCellCalibration.PerformClick()
                Assert.Same(f.TabPage6, Pagina(f))
                Assert.True(Attendi(Function() f.TextBoxNETWEIGHTwith.Text = "12.5000"))
                f.ButtonGetTareKnown.PerformClick()
                ' Each calibration button writes its own value to register 67: 49914 for the tare,
                ' then 50700 for the known weight.
                Assert.Equal(49914, Dispositivo.Registro(67, 49914))
                f.ButtonGetKnown.PerformClick()
                Assert.Equal(50700, Dispositivo.Registro(67, 50700))
                Assert.True(f.Timer4.Enabled)
                f.ButtonEndCalWith.PerformClick()
                ' Ending calibration moves to TabPage26, stops polling, closes the port and
                ' disables Forward. Back then returns to TabPage8.
                Assert.Same(f.TabPage26, Pagina(f))
                Assert.False(f.Timer4.Enabled)
                Assert.False(PortaAperta(f))
                Assert.False(f.btnAvanti.Enabled)
                f.btnIndietro.PerformClick()
                Assert.Same(f.TabPage8, Pagina(f))
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Calibrazione_senza_peso_noto()
        ' Overriding register 66 gives the mode without a known weight, so calibration opens
        ' TabPage5 instead of TabPage6.
        Dispositivo.Avvia(New Dictionary(Of Integer, Integer) From {{66, &HE7}})
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.True(Attendi(Function() f.TextBoxFuncMode.Text <> ""))
                f.ButtonCellCalibration.PerformClick()
                Assert.Same(f.TabPage5, Pagina(f))
                Assert.True(Attendi(Function() f.TextBoxADCVALWithout.Text = "12345"))
                f.ButtonGetTareFLASHUNKNOWN.PerformClick()
                ' The flash tare writes the same 49914 to register 67 as the known-weight tare.
                Assert.Equal(49914, Dispositivo.Registro(67, 49914))
                f.ButtonEndCalWithout.PerformClick()
                Assert.Same(f.TabPage26, Pagina(f))
                Assert.False(f.Timer4.Enabled)
                Assert.False(PortaAperta(f))
            Finally
                Chiudi(f)
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub
End Class
