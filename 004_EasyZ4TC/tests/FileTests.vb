''' <summary>Save to file, load from file, load from the module, back to the menu.</summary>
<Collection("Modulo")>
Public Class FileTests
    ''' <summary>
    ''' Each call gives a fresh name from a GUID in the "N" format, so no two tests share a file,
    ''' and it creates the common temp folder first.
    ''' </summary>
    Private Shared Function NuovoFile() As String
        Dim nome = Path.Combine(Path.GetTempPath(), "z4tc-test", Guid.NewGuid().ToString("N") & ".z4tc")
        Directory.CreateDirectory(Path.GetDirectoryName(nome))
        Return nome
    End Function

    <Fact>
    Public Sub Salva_su_file_e_ricarica()
        Dim nome = NuovoFile()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnNuovaCfg.PerformClick()
                f.ComboBoxIN2Type.SelectedIndex = 7
                f.ComboBoxFiltro4.SelectedIndex = 0
                f.btnAvanti.PerformClick()
                f.NumericUpDownModbusNewAddr.Value = 12
                f.btnAvanti.PerformClick()
                r.NomeFile = nome
                f.btnSaveCfgFile.PerformClick()
                ' A successful save shows no message at all.
                Assert.Empty(r.Messaggi)
                Dim testo = File.ReadAllLines(nome)
                ' Each line holds a key, then the shown text and the combo index after a comma, as
                ' in "INPUT TYPE 2=Thermocouple E,7"; the address is a plain number.
                Assert.Contains("INPUT TYPE 2=Thermocouple E,7", testo)
                Assert.Contains("FILTER 4=Off,0", testo)
                Assert.Contains("MODBUS ADDRESS=12", testo)
                Assert.Equal(15, testo.Length)

                f.ButtonTornaMenuCfg.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                ' New configuration reloads the default file, so IN2 is back at index 2 rather
                ' than the 7 just saved.
                f.btnNuovaCfg.PerformClick()
                Assert.Equal(2, f.ComboBoxIN2Type.SelectedIndex)
                ' Back reaches the connection choices, and Offline returns to TabPage27 so that
                ' Modify configuration can load the saved file.
                f.btnIndietro.PerformClick()
                f.btnOffline.PerformClick()
                f.btnModCfg.PerformClick()
                r.NomeFile = nome
                f.btnLoadFile.PerformClick()
                Assert.Same(f.TabPage29, Pagina(f))
                Assert.Equal(7, f.ComboBoxIN2Type.SelectedIndex)
                Assert.Equal(0, f.ComboBoxFiltro4.SelectedIndex)
                ' NumericUpDown.Value is a Decimal, hence 12D.
                Assert.Equal(12D, f.NumericUpDownModbusNewAddr.Value)
                ' From the loaded page, Change configuration opens the first edit page, TabPage2.
                f.btnChangeCfg.PerformClick()
                Assert.Same(f.TabPage2, Pagina(f))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>A file with a value that is not an index stops the load on the open page.</summary>
    <Fact>
    Public Sub File_non_valido_segnalato()
        Dim nome = NuovoFile()
        ' The part after the comma is "x", which cannot be read as an index.
        File.WriteAllLines(nome, {"[CONFIGURATION]", "MODBUS CONFIGURATION=Custom settings,x"})
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnModCfg.PerformClick()
                r.NomeFile = nome
                f.btnLoadFile.PerformClick()
                Assert.Equal("Error while reading the file", r.Messaggi(0))
                ' The load stops on TabPage28 instead of moving to TabPage29.
                Assert.Same(f.TabPage28, Pagina(f))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the simulated module's configuration into the pages and sends it straight back, so the
    ''' registers after the Using must match what was read.
    ''' </summary>
    <Fact>
    Public Sub Carica_dal_modulo_e_invia()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnModCfg.PerformClick()
                r.Messaggi.Clear()
                f.btnLoadStrum.PerformClick()
                Assert.Equal({"Configuration read from the module"}, r.Messaggi)
                Assert.Same(f.TabPage29, Pagina(f))
                ' The default simulated module answers with input types 2, 1, 0, 8 and filters 3,
                ' 3, 0, 6.
                Assert.Equal({2, 1, 0, 8}, {f.ComboBoxIN1Type, f.ComboBoxIN2Type, f.ComboBoxIN3Type, f.ComboBoxIN4Type}.Select(Function(c) c.SelectedIndex))
                Assert.Equal({3, 3, 0, 6}, {f.ComboBoxFiltro1, f.ComboBoxFiltro2, f.ComboBoxFiltro3, f.ComboBoxFiltro4}.Select(Function(c) c.SelectedIndex))
                Assert.Equal(1, f.ComboBoxSpeed.SelectedIndex)
                Assert.Equal(0, f.ComboBoxDelay.SelectedIndex)
                Assert.Equal(0, f.ComboBoxNewParity.SelectedIndex)
                Assert.Equal(3, f.ComboBoxNewBaud.SelectedIndex)
                Assert.Equal(1D, f.NumericUpDownModbusNewAddr.Value)
                Assert.False(f.pBar2.Visible)
                r.Messaggi.Clear()
                f.btnSendStrum.PerformClick()
                Assert.Equal({"Configuration sent"}, r.Messaggi)
                Assert.Same(f.TabPage29, Pagina(f))
            End Using
            Assert.Equal({2, 1, 0, 8}, {67, 68, 69, 70}.Select(AddressOf Modulo.Registro))
            Assert.Equal({3, 3, 0, 6}, {71, 72, 73, 74}.Select(AddressOf Modulo.Registro))
            ' Register 66 = 2 carries only the speed flag for speed index 1, since delay and
            ' parity are both at index 0.
            Assert.Equal(2, Modulo.Registro(66))
            ' As in Invio_della_nuova_configurazione, the test expects register 11 at 1 after the
            ' send.
            Assert.Equal(1, Modulo.Registro(11))
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>The flags of register 2 map to the combos: parity bits 0x08 (odd) and 0x18 (even), delay 0x04.</summary>
    <Theory>
    <InlineData(&H8, 1, 0)>
    <InlineData(&H1C, 2, 1)>
    Public Sub Bit_del_registro_2(flag As Integer, parita As Integer, ritardo As Integer)
        ' Register 2 is seeded with flags: 0x08 reads as parity 1 with no delay, and 0x1C = 0x18 +
        ' 0x04 reads as parity 2 with delay 1. Neither value has 0x02 set, so speed stays at 0.
        Modulo.Avvia(New Dictionary(Of Integer, Integer) From {{2, flag}})
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnModCfg.PerformClick()
                f.btnLoadStrum.PerformClick()
                Assert.Equal(parita, f.ComboBoxNewParity.SelectedIndex)
                Assert.Equal(ritardo, f.ComboBoxDelay.SelectedIndex)
                Assert.Equal(0, f.ComboBoxSpeed.SelectedIndex)
            End Using
        Finally
            Chiudi(f)
            Modulo.Avvia()
        End Try
    End Sub

    ''' <summary>Parity 1 Odd, 2 Even: reading from the module opens the port with the parity chosen.</summary>
    <Theory>
    <InlineData(1, IO.Ports.Parity.Odd)>
    <InlineData(2, IO.Ports.Parity.Even)>
    Public Sub Lettura_con_la_parita_scelta(indice As Integer, parita As IO.Ports.Parity)
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                ' Connetti puts the parity index into cmbModbusParity before connecting.
                Connetti(f, r, parita:=indice)
                f.btnModCfg.PerformClick()
                f.btnLoadStrum.PerformClick()
                Assert.Same(f.TabPage29, Pagina(f))
                ' The port is private, so reflection reads the instance field mCom and then the
                ' SerialPort held in its Porta field to check the parity it was opened with.
                Dim campo = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Dim com = GetType(EasyZ4TC.Procedura_guidata).GetField("mCom", campo).GetValue(f)
                Assert.Equal(parita, DirectCast(com.GetType().GetField("Porta", campo).GetValue(com), IO.Ports.SerialPort).Parity)
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>An input type the combo does not hold is a read error: back to the start menu.</summary>
    <Fact>
    Public Sub Tipo_ingresso_sconosciuto_dal_modulo()
        ' Register 4 is seeded with 9, an input type index the combo does not hold.
        Modulo.Avvia(New Dictionary(Of Integer, Integer) From {{4, 9}})
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnModCfg.PerformClick()
                r.Messaggi.Clear()
                f.btnLoadStrum.PerformClick()
                Assert.Equal("Error while reading the configuration", r.Messaggi(0))
                ' The read error drops the connection: the wizard goes back to TabPage30, the
                ' status reads "Not connected" and the load button is enabled again.
                Assert.Same(f.TabPage30, Pagina(f))
                Assert.Equal("Not connected", f.txtStato.Text)
                Assert.True(f.btnLoadStrum.Enabled)
            End Using
        Finally
            Chiudi(f)
            Modulo.Avvia()
        End Try
    End Sub

    ''' <summary>Offline, Send first looks for a module and leads back to the connection menu.</summary>
    <Fact>
    Public Sub Invio_offline_torna_alla_connessione()
        Modulo.Avvia()
        Dim nome = NuovoFile()
        ' A copy of the default file gives a valid configuration to load, without touching
        ' default_ini itself.
        File.Copy(EasyZ4TC.Procedura_guidata.default_ini, nome)
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                f.btnModCfg.PerformClick()
                r.NomeFile = nome
                f.btnLoadFile.PerformClick()
                f.btnSendStrum.PerformClick()
                ' Offline there is no module, so Send opens the connection menu, with the port
                ' list filled and Timer2 running, instead of writing; register 65 stays 0.
                Assert.Same(f.TabPage30, Pagina(f))
                Assert.Contains(Modulo.Porta, f.cmbModbusCom.Items.Cast(Of String)())
                Assert.True(f.Timer2.Enabled)
                Assert.Equal(0, Modulo.Registro(65))
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub
End Class
