''' <summary>New configuration, its pages, sending it to one or several modules.</summary>
<Collection("Modulo")>
Public Class ConfigurazioneTests
    ''' <summary>
    ''' Offline, New configuration fills the pages from the default file: every input type at index
    ''' 2, every filter at index 3 and speed at index 0.
    ''' </summary>
    <Fact>
    Public Sub Nuova_configurazione_dal_file_di_default()
        Dim f = Apri()
        Try
            f.btnAvanti.PerformClick()
            f.btnOffline.PerformClick()
            f.btnNuovaCfg.PerformClick()
            ' Pagina reads page 0 because the wizard keeps only the current step's page attached,
            ' so TabPage2 here is the first edit page.
            Assert.Same(f.TabPage2, Pagina(f))
            Assert.Equal({2, 2, 2, 2}, {f.ComboBoxIN1Type, f.ComboBoxIN2Type, f.ComboBoxIN3Type, f.ComboBoxIN4Type}.Select(Function(c) c.SelectedIndex))
            Assert.Equal("Thermocouple K", f.ComboBoxIN1Type.Text)
            Assert.Equal({3, 3, 3, 3}, {f.ComboBoxFiltro1, f.ComboBoxFiltro2, f.ComboBoxFiltro3, f.ComboBoxFiltro4}.Select(Function(c) c.SelectedIndex))
            Assert.Equal(0, f.ComboBoxSpeed.SelectedIndex)
            f.btnAvanti.PerformClick()
            Assert.Same(f.TabPage7, Pagina(f))
            ' Index 0 of cmbMBon keeps the protocol group disabled, and
            ' Impostazioni_modbus_personalizzate checks that index 1 enables it.
            Assert.Equal(0, f.cmbMBon.SelectedIndex)
            Assert.False(f.DratefenGroupBoxProtocol.Enabled)
            Assert.Equal("9600 bps", f.ComboBoxNewBaud.Text)
            f.btnAvanti.PerformClick()
            ' With cmbMBon at index 0 the summary shows the baud label and hides the address
            ' switch picture; the custom case expects the reverse.
            Assert.Same(f.TabPage26, Pagina(f))
            Assert.True(f.LabelBaud.Visible)
            Assert.False(f.picSwitchAddr1.Visible)
            ' Back to the menu lands on TabPage27, and Modify configuration from there opens
            ' TabPage28.
            f.ButtonTornaMenuCfg.PerformClick()
            Assert.Same(f.TabPage27, Pagina(f))
            f.btnModCfg.PerformClick()
            Assert.Same(f.TabPage28, Pagina(f))
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>Custom Modbus settings enable their group and show the address switches.</summary>
    <Fact>
    Public Sub Impostazioni_modbus_personalizzate()
        Dim f = Apri()
        Try
            f.btnAvanti.PerformClick()
            f.btnOffline.PerformClick()
            NuovaFinoAlRiepilogo(f)
            f.btnIndietro.PerformClick()
            f.cmbMBon.SelectedIndex = 1
            f.btnAvanti.PerformClick()
            Assert.True(f.picSwitchAddr1.Visible)
            Assert.False(f.LabelBaud.Visible)
            ' Back from the summary returns to TabPage7 with the custom choice still in force, and
            ' one more Back reaches TabPage2.
            f.btnIndietro.PerformClick()
            Assert.Same(f.TabPage7, Pagina(f))
            Assert.True(f.DratefenGroupBoxProtocol.Enabled)
            f.btnIndietro.PerformClick()
            Assert.Same(f.TabPage2, Pagina(f))
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>
    ''' With default_ini pointing at a file that does not exist, New configuration shows the read
    ''' error and still moves to TabPage2.
    ''' </summary>
    <Fact>
    Public Sub Default_mancante_segnalato()
        Dim f = Apri()
        Try
            ' default_ini is Shared, so this redirect outlives the form; it is set after Apri
            ' because Apri resets it at the start of every test.
            EasyZ4TC.Procedura_guidata.default_ini = Path.Combine(Path.GetTempPath(), "z4tc-test", "nessuno.z4tc")
            Using r As New Risponditore()
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnNuovaCfg.PerformClick()
                Assert.Equal("Error while reading the default configuration", r.Messaggi(0))
                Assert.Same(f.TabPage2, Pagina(f))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>
    ''' A connected send with edited values; the register checks after the Using show where each
    ''' field lands.
    ''' </summary>
    <Fact>
    Public Sub Invio_della_nuova_configurazione()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnNuovaCfg.PerformClick()
                f.ComboBoxIN1Type.SelectedIndex = 5
                f.ComboBoxIN4Type.SelectedIndex = 0
                f.ComboBoxFiltro2.SelectedIndex = 6
                f.ComboBoxSpeed.SelectedIndex = 1
                f.btnAvanti.PerformClick()
                f.NumericUpDownModbusNewAddr.Value = 7
                f.ComboBoxNewBaud.SelectedIndex = 4
                f.ComboBoxNewParity.SelectedIndex = 2
                f.ComboBoxDelay.SelectedIndex = 1
                f.btnAvanti.PerformClick()
                ' Clearing drops the connection messages, so the send must yield exactly one
                ' message.
                r.Messaggi.Clear()
                f.Btn_InviaCfg.PerformClick()
                Assert.Equal({"Configuration sent"}, r.Messaggi)
            End Using
            ' Register 65 packs the baud index in the high byte and the address in the low byte:
            ' 4*256+7 = 1031.
            Assert.Equal(4 * 256 + 7, Modulo.Registro(65))
            ' The expected flags combine speed index 1 as 0x02, delay index 1 as 0x04 and parity
            ' index 2 as 0x18, so 0x1E = 30.
            Assert.Equal(&H2 Or &H4 Or &H18, Modulo.Registro(66))
            ' Registers 67 to 70 get the input type indices and 71 to 74 the filter indices, with
            ' untouched entries keeping the defaults 2 and 3.
            Assert.Equal({5, 2, 2, 0}, {67, 68, 69, 70}.Select(AddressOf Modulo.Registro))
            Assert.Equal({3, 6, 3, 3}, {71, 72, 73, 74}.Select(AddressOf Modulo.Registro))
            Assert.Equal(1, Modulo.Registro(11))
            Assert.False(f.pBar1.Visible)
            Assert.True(f.Btn_InviaCfg.Enabled)
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>Parity index 1 of the new settings sets bit 0x08 only; no index leaves the bits clear.</summary>
    <Theory>
    <InlineData(1, &H8)>
    <InlineData(0, 0)>
    Public Sub Parita_nel_registro_66(parita As Integer, bits As Integer)
        ' Every other choice stays at its default, so only the parity bits can appear in register
        ' 66, and register 65 must read 3*256+1 = 769.
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnNuovaCfg.PerformClick()
                f.btnAvanti.PerformClick()
                f.ComboBoxNewParity.SelectedIndex = parita
                f.btnAvanti.PerformClick()
                f.Btn_InviaCfg.PerformClick()
            End Using
            Assert.Equal(bits, Modulo.Registro(66))
            Assert.Equal(3 * 256 + 1, Modulo.Registro(65))
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>A module that stops answering: the send reports the error and writes nothing more.</summary>
    <Fact>
    Public Sub Invio_senza_risposta()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                NuovaFinoAlRiepilogo(f)
                ' Restarting the simulated module at address 2 leaves the wizard, still talking to
                ' address 1, without answers.
                Modulo.Avvia(indirizzo:=2)
                r.Messaggi.Clear()
                f.Btn_InviaCfg.PerformClick()
                Assert.Equal("Error while sending the configuration", r.Messaggi(0))
                ' The test expects register 65 still at 0 and the progress bar hidden again after
                ' the failure.
                Assert.Equal(0, Modulo.Registro(65))
                Assert.False(f.pBar1.Visible)
            End Using
        Finally
            Chiudi(f)
            ' Restarting with defaults gives the next test in the Modulo collection a module at
            ' the usual address.
            Modulo.Avvia()
        End Try
    End Sub

    ''' <summary>
    ''' Send to several modules writes the configuration read from the module to the address set in
    ''' numAddrSendMult.
    ''' </summary>
    <Fact>
    Public Sub Invio_a_piu_moduli()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnModCfg.PerformClick()
                f.btnLoadStrum.PerformClick()
                Assert.Same(f.TabPage29, Pagina(f))
                f.btnSendMultipleStrum.PerformClick()
                Assert.Same(f.TabPage10, Pagina(f))
                ' Next is disabled on TabPage10; Back leaves it and returns to TabPage29.
                Assert.False(f.btnAvanti.Enabled)
                f.numAddrSendMult.Value = 9
                r.Messaggi.Clear()
                f.btn_sendClone.PerformClick()
                Assert.Equal({"Configuration sent"}, r.Messaggi)
                ' Address 9 with the read baud index 3 gives 3*256+9 = 777, and registers 67 to 70
                ' keep the input types read earlier.
                Assert.Equal(3 * 256 + 9, Modulo.Registro(65))
                Assert.Equal({2, 1, 0, 8}, {67, 68, 69, 70}.Select(AddressOf Modulo.Registro))
                Assert.False(f.pBarMult.Visible)
                f.btnIndietro.PerformClick()
                Assert.Same(f.TabPage29, Pagina(f))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub
End Class
