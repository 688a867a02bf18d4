''' <summary>Configuration pages, link editing, file and device.</summary>
<Collection("device")>
Public Class ConfigurazioneTests

    ''' <summary>Offline, configuration start, menu, new configuration: the first configuration page.</summary>
    Private Shared Sub NuovaOffline(ByVal u As Ui)
        ' Next from the start page, then Offline, then Next to the configuration menu TabPage27,
        ' then New configuration, which opens TabPage2.
        u.F.btnAvanti.PerformClick()
        u.F.btnOffline.PerformClick()
        u.F.btnAvanti.PerformClick()
        u.F.btnNuovaCfg.PerformClick()
    End Sub

    Private Shared Function Righe(ByVal l As ucZLINKlist) As List(Of ucZLINKitem)
        ' Rows are ordered by Top, their place on screen, which is what Up and Down change. The
        ' order of the Controls collection is not relied on.
        Return l.Controls.OfType(Of ucZLINKitem)().OrderBy(Function(r) r.Top).ToList()
    End Function

    ''' <summary>Adds a digital link: source from the library (Modulo 4DI, DI2), destination on the unit.</summary>
    Private Shared Sub AggiungiDigitale(ByVal u As Ui, ByVal srg As String, ByVal dst As String)
        ' The handlers are queued before the click that opens the dialogs. They answer, in order,
        ' the source dialog, the destination dialog and the logic dialog.
        u.Poi(Sub(d)
                  Dim f = DirectCast(d, frmINOUT)
                  ' Device 1 with resource 1 picks a library module. The Modify test below shows
                  ' that this fills in register 2, while the address 7 typed here is kept.
                  f.cmbTipoDispositivo.SelectedIndex = 1
                  f.cmbRisorsaDispositivo.SelectedIndex = 1
                  f.numMBaddr.Value = 7
                  f.txtNome.Text = srg
                  f.btnOK.PerformClick()
              End Sub)
        u.Poi(Sub(d)
                  Dim f = DirectCast(d, frmINOUT)
                  ' The destination stays on the unit, device 0. Register 5 and bit 3 are 1-based
                  ' here, and clsDigitale stores them as 4 and 2.
                  f.cmbMBreqTipo.SelectedIndex = 2
                  f.numMBreg.Value = 5
                  f.numMBbit.Value = 3
                  f.txtNome.Text = dst
                  f.btnOK.PerformClick()
              End Sub)
        u.Poi(Sub(d)
                  Dim f = DirectCast(d, frmDigitale)
                  ' Invert on and fault index 2 differ from the dialog's defaults: unchecked, and
                  ' index 0 as set by frmDigitale's constructor. This lets Modify show that they
                  ' were kept.
                  f.chkInvert.Checked = True
                  f.cmbFault.SelectedIndex = 2
                  f.btnOK.PerformClick()
              End Sub)
        u.F.btnDigAdd.PerformClick()
    End Sub

    ''' <summary>Adds an analog link: source on the unit, destination from the library (Modulo 2AO, AO2), S16 scale.</summary>
    Private Shared Sub AggiungiAnalogica(ByVal u As Ui, ByVal srg As String, ByVal dst As String)
        u.Poi(Sub(d)
                  Dim f = DirectCast(d, frmINOUT)
                  ' The source stays on the unit at register 12, and the destination below comes
                  ' from the library.
                  f.numMBreg.Value = 12
                  f.txtNome.Text = srg
                  f.btnOK.PerformClick()
              End Sub)
        u.Poi(Sub(d)
                  Dim f = DirectCast(d, frmINOUT)
                  f.cmbTipoDispositivo.SelectedIndex = 1
                  f.cmbRisorsaDispositivo.SelectedIndex = 1
                  f.txtNome.Text = dst
                  f.btnOK.PerformClick()
              End Sub)
        u.Poi(Sub(d)
                  Dim f = DirectCast(d, frmScala)
                  ' Index 2 is S16 in clsAnalogica's order (0 U16, 1 U32, 2 S16, 3 S32), so the
                  ' negative input start -100 and fault -5 are in range.
                  f.cmbAnaSize.SelectedIndex = 2
                  f.numIngressoInizioScala.Value = -100
                  f.numIngressoFineScala.Value = 100
                  f.numUscitaFineScala.Value = 1000
                  f.cmbFaultMode.SelectedIndex = 1
                  f.numFault.Value = -5
                  f.btnOK.PerformClick()
              End Sub)
        u.F.btnAnaAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Sets a value other than the default in every control of the configuration, page by page,
    ''' and ends on the final page.
    ''' </summary>
    Private Shared Sub Imposta(ByVal u As Ui)
        ' Every value differs from the new-configuration defaults. A save and reload that lost any
        ' of them would change the saved text.
        u.F.ComboBoxBaudFisico.SelectedIndex = 5
        u.F.ComboBoxParityFisico.SelectedIndex = 2
        u.F.NumericUpDownBitStopFisico.Value = 2
        u.F.cmbFunzionamento.SelectedIndex = 1
        u.F.ComboBoxTipoMSSL.SelectedIndex = 1
        ' Next goes from the mode page TabPage2 to the radio page TabPage3, whose timeouts and
        ' retries follow.
        u.F.btnAvanti.PerformClick()
        u.F.NumericUpDownQuarantena.Value = 30
        u.F.NumericUpDownTimeoutDiscovery.Value = 2000
        u.F.NumericUpDownRetryRadio.Value = 4
        u.F.NumericUpDownRetryPercorso.Value = 5
        u.F.TrackBarTimeoutRadio.Value = 20
        u.F.TrackBarTimeoutBus.Value = 6
        u.F.ComboBoxCifraturaRadio.SelectedIndex = 1
        u.F.NumericUpDownChiaveRete.Value = 4321
        u.F.numRemIOdelay.Value = 250
        u.F.numRemIOntent.Value = 7
        u.F.numRemIOtmo.Value = 3000
        u.F.btnAvanti.PerformClick()
        ' Two digital links go on TabPage4 and, after Next, one analog link on TabPage5. The last
        ' Next reaches the final page, TabPage26.
        AggiungiDigitale(u, "IN-A", "OUT-A")
        AggiungiDigitale(u, "IN-B", "OUT-B")
        u.F.btnAvanti.PerformClick()
        AggiungiAnalogica(u, "AI-A", "AO-A")
        u.F.btnAvanti.PerformClick()
    End Sub

    ''' <summary>Connected, configuration start, new configuration, every value set: the final page.</summary>
    Private Shared Sub NuovaCollegata(ByVal u As Ui)
        u.Collega()
        u.F.btnAvanti.PerformClick()
        u.F.btnStartConfigurazione.PerformClick()
        u.F.btnAvanti.PerformClick()
        u.F.btnNuovaCfg.PerformClick()
        Imposta(u)
    End Sub

    Private Shared Function Salva(ByVal u As Ui) As String
        ' A GUID name in the temp folder keeps each saved file apart from the others and from
        ' earlier runs.
        Dim p As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cfg")
        ' The file dialog is answered with this path before the save button opens it. The text is
        ' read back so whole files can be compared.
        u.Poi(Sub(d) Ui.File(d, p))
        u.F.btnSaveCfgFile.PerformClick()
        Return File.ReadAllText(p)
    End Function

    <Fact>
    Public Sub Nuova_configurazione_e_menu()
        Using u As New Ui()
            u.F.btnAvanti.PerformClick()
            u.F.btnOffline.PerformClick()
            u.F.btnAvanti.PerformClick()
            Assert.Same(u.F.TabPage27, u.Pagina)
            u.F.btnModCfg.PerformClick()
            Assert.Same(u.F.TabPage28, u.Pagina)
            u.F.btnIndietro.PerformClick()
            u.F.btnNuovaCfg.PerformClick()
            Assert.Same(u.F.TabPage2, u.Pagina)
            ' These are the new-configuration defaults that Imposta departs from: mode 0 with the
            ' bridge pair, master selected, one radio retry, radio step 16 and bus step 4.
            Assert.Equal(0, u.F.cmbFunzionamento.SelectedIndex)
            Assert.Equal({R.bridgeMaster, R.bridgeSlave}, u.F.ComboBoxTipoMSSL.Items.Cast(Of String)())
            Assert.Equal(0, u.F.ComboBoxTipoMSSL.SelectedIndex)
            Assert.Equal(1D, u.F.NumericUpDownRetryRadio.Value)
            Assert.Equal(16, u.F.TrackBarTimeoutRadio.Value)
            Assert.Equal(4, u.F.TrackBarTimeoutBus.Value)
            Assert.Empty(Righe(u.F.UcZLINKlistDigitali))
        End Using
    End Sub

    <Fact>
    Public Sub Modo_di_funzionamento_porta_di_campo_e_radio()
        Using u As New Ui()
            NuovaOffline(u)
            u.F.ComboBoxTipoMSSL.SelectedIndex = 1
            ' The two DIP switch images are told apart by their pixel size: 16x32 is off and 17x33
            ' is on.
            Assert.Equal(New Size(16, 32), u.F.pSwitchC1.BackgroundImage.Size)     ' DIP off: slave
            ' Mode 1 replaces the bridge items with the remote pair and keeps the selected index
            ' 1.
            u.F.cmbFunzionamento.SelectedIndex = 1
            Assert.Equal({R.remoteMaster, R.remoteSlave}, u.F.ComboBoxTipoMSSL.Items.Cast(Of String)())
            Assert.Equal(1, u.F.ComboBoxTipoMSSL.SelectedIndex)
            Assert.Equal(R.funzRemote, u.F.lblModoFunzionamento.Text)
            u.F.ComboBoxTipoMSSL.SelectedIndex = 0
            Assert.Equal(New Size(17, 33), u.F.pSwitchC1.BackgroundImage.Size)     ' DIP on: master

            u.F.btnAvanti.PerformClick()
            Assert.Same(u.F.TabPage3, u.Pagina)
            u.F.ButtonLoadMeshSimple.PerformClick()
            Assert.Equal(3D, u.F.NumericUpDownRetryRadio.Value)
            ' Both timeouts are 31.25 per step: radio step 8 gives 250 and bus step 3 gives 93.75.
            ' The point-to-point preset's 500 would be step 16.
            u.F.TrackBarTimeoutRadio.Value = 8
            Assert.Equal("250", u.F.TextBoxmsTimeoutRadio.Text)
            u.F.TrackBarTimeoutBus.Value = 3
            ' The comma is replaced so the check holds where the decimal separator is a comma.
            Assert.Equal("93.75", u.F.TextBoxmsTimeoutBus.Text.Replace(",", "."))
            u.F.ButtonLoadPuntoPunto.PerformClick()
            Assert.Equal(1D, u.F.NumericUpDownRetryRadio.Value)
            Assert.Equal("500", u.F.TextBoxmsTimeoutRadio.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Collegamenti_digitali()
        Using u As New Ui()
            NuovaOffline(u)
            u.F.btnAvanti.PerformClick()
            u.F.btnAvanti.PerformClick()
            Assert.Same(u.F.TabPage4, u.Pagina)
            AggiungiDigitale(u, "IN-A", "OUT-A")
            AggiungiDigitale(u, "IN-B", "OUT-B")
            Dim r = Righe(u.F.UcZLINKlistDigitali)
            Assert.Equal({"IN-A", "IN-B"}, r.Select(Function(x) x.txtSrg.Text))
            Assert.Equal("OUT-B", r(1).txtDst.Text)

            ' Modify shows what was stored: the library device and resource, address and name.
            r(0).selezionata(True)
            u.Poi(Sub(d)
                      Dim f = DirectCast(d, frmINOUT)
                      Assert.Equal(1, f.cmbTipoDispositivo.SelectedIndex)
                      Assert.Equal(1, f.cmbRisorsaDispositivo.SelectedIndex)
                      ' Register 2 comes from the library resource chosen when the link was added,
                      ' and the address 7 typed by hand is kept.
                      Assert.Equal(2D, f.numMBreg.Value)
                      Assert.Equal(7D, f.numMBaddr.Value)
                      f.txtNome.Text = "IN-C"
                      f.btnOK.PerformClick()
                  End Sub)
            u.Poi(Sub(d)
                      Dim f = DirectCast(d, frmINOUT)
                      Assert.Equal(0, f.cmbTipoDispositivo.SelectedIndex)
                      ' The 0-based register 4 and bit 2 are shown 1-based again, as 5 and 3.
                      Assert.Equal(5D, f.numMBreg.Value)
                      Assert.Equal(3D, f.numMBbit.Value)
                      f.btnOK.PerformClick()
                  End Sub)
            u.Poi(Sub(d)
                      Dim f = DirectCast(d, frmDigitale)
                      Assert.True(f.chkInvert.Checked)
                      Assert.Equal(2, f.cmbFault.SelectedIndex)
                      f.btnOK.PerformClick()
                  End Sub)
            u.F.btnDigModifica.PerformClick()
            Assert.Equal("IN-C", Righe(u.F.UcZLINKlistDigitali)(0).txtSrg.Text)

            ' Down, up and delete act on the selected row; with nothing selected nothing happens.
            u.F.btnDigGiu.PerformClick()
            Assert.Equal({"IN-B", "IN-C"}, Righe(u.F.UcZLINKlistDigitali).Select(Function(x) x.txtSrg.Text))
            u.F.btnDigSu.PerformClick()
            Assert.Equal({"IN-C", "IN-B"}, Righe(u.F.UcZLINKlistDigitali).Select(Function(x) x.txtSrg.Text))
            ' With the selection cleared, Delete and Up leave both rows as they are. The row is
            ' selected again before the last Delete.
            Righe(u.F.UcZLINKlistDigitali)(0).selezionata(False)
            u.F.btnDigDel.PerformClick()
            u.F.btnDigSu.PerformClick()
            Assert.Equal(2, Righe(u.F.UcZLINKlistDigitali).Count)
            Righe(u.F.UcZLINKlistDigitali)(1).selezionata(True)
            u.F.btnDigDel.PerformClick()
            Assert.Equal({"IN-C"}, Righe(u.F.UcZLINKlistDigitali).Select(Function(x) x.txtSrg.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Collegamenti_analogici()
        Using u As New Ui()
            NuovaOffline(u)
            For i = 1 To 3
                u.F.btnAvanti.PerformClick()
            Next
            Assert.Same(u.F.TabPage5, u.Pagina)
            AggiungiAnalogica(u, "AI-A", "AO-A")
            AggiungiAnalogica(u, "AI-B", "AO-B")
            Dim r = Righe(u.F.UcZLINKlistAnalogiche)
            Assert.Equal({"AI-A", "AI-B"}, r.Select(Function(x) x.txtSrg.Text))
            ' The row icon is identified by its size; 173x27 is the analog one.
            Assert.Equal(New Size(173, 27), r(0).pbConnect.Image.Size)   ' the analog icon

            r(1).selezionata(True)
            ' The first two dialogs are closed with OK without being checked; only the scale
            ' dialog is inspected.
            u.Poi(Sub(d) d.DialogResult = DialogResult.OK)
            u.Poi(Sub(d) d.DialogResult = DialogResult.OK)
            u.Poi(Sub(d)
                      Dim f = DirectCast(d, frmScala)
                      Assert.Equal(2, f.cmbAnaSize.SelectedIndex)
                      Assert.Equal(-100D, f.numIngressoInizioScala.Value)
                      Assert.Equal(-5D, f.numFault.Value)
                      Assert.Equal(1, f.cmbFaultMode.SelectedIndex)
                      ' From U16 to S16 a value above 32767 reads as its negative two's complement.
                      f.cmbAnaSize.SelectedIndex = 0
                      ' As S16 this reads as 40000 - 65536 = -25536, the value expected after the
                      ' switch back.
                      f.numUscitaFineScala.Value = 40000
                      f.cmbAnaSize.SelectedIndex = 2
                      Assert.Equal(-25536D, f.numUscitaFineScala.Value)
                      f.btnCancel.PerformClick()
                  End Sub)
            u.F.btnAnaModifica.PerformClick()

            ' The second row is still selected after the cancelled Modify, so Up, Down and Delete
            ' act on AI-B.
            u.F.btnAnaSu.PerformClick()
            Assert.Equal({"AI-B", "AI-A"}, Righe(u.F.UcZLINKlistAnalogiche).Select(Function(x) x.txtSrg.Text))
            u.F.btnAnaGiu.PerformClick()
            Assert.Equal({"AI-A", "AI-B"}, Righe(u.F.UcZLINKlistAnalogiche).Select(Function(x) x.txtSrg.Text))
            u.F.btnAnaDel.PerformClick()
            Assert.Equal({"AI-A"}, Righe(u.F.UcZLINKlistAnalogiche).Select(Function(x) x.txtSrg.Text))
        End Using
    End Sub

    <Fact>
    Public Sub File_salvato_e_ricaricato_tiene_ogni_valore()
        Using u As New Ui()
            NuovaOffline(u)
            Imposta(u)
            Assert.Same(u.F.TabPage26, u.Pagina)
            Dim primo As String = Salva(u)
            ' The analog fault mode reaches the file as a key=value line.
            Assert.Contains("FaultMode=1", primo)

            u.F.ButtonTornaMenuCfg.PerformClick()
            Assert.Same(u.F.TabPage27, u.Pagina)
            u.F.btnNuovaCfg.PerformClick()
            ' New then Back returns to the menu with Imposta's values replaced by defaults, so the
            ' reload below has values to restore.
            u.F.btnIndietro.PerformClick()
            u.F.btnModCfg.PerformClick()
            Dim p As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cfg")
            File.WriteAllText(p, primo)
            u.Poi(Sub(d) Ui.File(d, p))
            u.F.btnLoadFile.PerformClick()
            Assert.Same(u.F.TabPage29, u.Pagina)
            Assert.Equal(1, u.F.cmbFunzionamento.SelectedIndex)
            Assert.Equal({"IN-A", "IN-B"}, Righe(u.F.UcZLINKlistDigitali).Select(Function(x) x.txtSrg.Text))
            Assert.Equal({"AI-A"}, Righe(u.F.UcZLINKlistAnalogiche).Select(Function(x) x.txtSrg.Text))
            ' The DIP image is the off one, matching slave index 1 as set by Imposta.
            Assert.Equal(New Size(16, 32), u.F.pSwitchC1.BackgroundImage.Size)

            u.F.btnChangeCfg.PerformClick()
            Assert.Same(u.F.TabPage2, u.Pagina)
            ' Four Next presses go through the radio, digital and analog pages to the final page.
            ' Saving there must give the same text as the first file.
            For i = 1 To 4
                u.F.btnAvanti.PerformClick()
            Next
            Assert.Equal(primo, Salva(u))

            ' Offline, sending first looks for the unit and, as the program is, goes back to the
            ' connection choice.
            u.F.ButtonTornaMenuCfg.PerformClick()
            u.F.btnModCfg.PerformClick()
            u.Poi(Sub(d) Ui.File(d, p))
            u.F.btnLoadFile.PerformClick()
            u.F.btnSendStrum.PerformClick()
            Assert.Same(u.F.TabPage30, u.Pagina)
            Assert.Equal(R.StNonConnesso, u.F.txtStato.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Configurazione_inviata_e_riletta_dalla_unita()
        DeviceFixture.Restart()
        Using u As New Ui()
            NuovaCollegata(u)
            Dim primo As String = Salva(u)
            u.F.Btn_InviaCfg.PerformClick()
            Assert.Equal(R.SendOk, u.Messaggi.Last())

            ' The link records as buildNome packs them: device in the high byte of the first word,
            ' then the name two characters a word, a zero byte after it.
            Dim reg = DeviceFixture.Registri()
            ' Counts of links: registers 316 and 317 hold the 2 digital links and the 1 analog
            ' link added by Imposta.
            Assert.Equal(2, reg(316))
            Assert.Equal(1, reg(317))
            ' The first source name "IN-A" starts with device 1 in the high byte and 'I' in the
            ' low byte. Then come 'N' and '-', then 'A' with a zero low byte that ends the name.
            Assert.Equal(1 * 256 + AscW("I"c), reg(400))
            Assert.Equal(AscW("N"c) * 256 + AscW("-"c), reg(401))
            Assert.Equal(AscW("A"c) * 256, reg(402))
            ' The first destination, "OUT-A" on the unit, starts at 409 with device 0 in the high
            ' byte and 'O' in the low byte.
            Assert.Equal(AscW("O"c), reg(409))
            ' 65536 - 100 = 65436 = 0xFF9C.
            Assert.Equal(&HFF9CL, reg(1000 + 26))     ' S16 -100, low word of the 32-bit value

            u.F.ButtonTornaMenuCfg.PerformClick()
            u.F.btnNuovaCfg.PerformClick()
            u.F.btnIndietro.PerformClick()
            u.F.btnModCfg.PerformClick()
            ' Read back from the unit, sent again and saved, the configuration must match the file
            ' saved before the first send.
            u.F.btnLoadStrum.PerformClick()
            Assert.Same(u.F.TabPage29, u.Pagina)
            Assert.Equal(R.ReadOk, u.Messaggi.Last())
            u.F.btnSendStrum.PerformClick()
            Assert.Equal(R.SendOk, u.Messaggi.Last())
            u.F.btnChangeCfg.PerformClick()
            For i = 1 To 4
                u.F.btnAvanti.PerformClick()
            Next
            Assert.Equal(primo, Salva(u))
        End Using
    End Sub

    ''' <summary>Loads the configuration text from a file and goes on to the page of the digital links.</summary>
    Private Shared Sub CaricaFinoAiDigitali(u As Ui, testo As String)
        Dim p As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cfg")
        File.WriteAllText(p, testo)
        u.F.ButtonTornaMenuCfg.PerformClick()
        u.F.btnModCfg.PerformClick()
        u.Poi(Sub(d) Ui.File(d, p))
        u.F.btnLoadFile.PerformClick()
        u.F.btnChangeCfg.PerformClick()
        u.F.btnAvanti.PerformClick()
        u.F.btnAvanti.PerformClick()
    End Sub

    <Fact>
    Public Sub Modifica_di_un_collegamento_digitale_tiene_il_tipo()
        Using u As New Ui()
            NuovaOffline(u)
            Imposta(u)
            Dim testo As String = Salva(u)
            ' Only the first "Tipo=0" after the [DIGITALE1] header becomes "Tipo=1"; 6 is the
            ' length of the text replaced.
            Dim i As Integer = testo.IndexOf("Tipo=0", testo.IndexOf("[DIGITALE1]"))
            testo = testo.Remove(i, 6).Insert(i, "Tipo=1")
            CaricaFinoAiDigitali(u, testo)

            ' Modify with OK and no change in the three dialogs: the file saved is the one loaded.
            Righe(u.F.UcZLINKlistDigitali)(0).selezionata(True)
            For k = 1 To 3
                u.Poi(Sub(d) d.DialogResult = DialogResult.OK)
            Next
            u.F.btnDigModifica.PerformClick()
            u.F.btnAvanti.PerformClick()
            u.F.btnAvanti.PerformClick()
            ' OK in all three dialogs left the loaded Tipo=1 as it was, so the saved text equals
            ' the edited one.
            Assert.Equal(testo, Salva(u))
        End Using
    End Sub

    <Fact>
    Public Sub Modifica_di_collegamenti_caricati_con_valori_fuori_libreria()
        Using u As New Ui()
            NuovaOffline(u)
            Imposta(u)
            ' The first digital source on a register no library resource has; the S16 fault -5
            ' stored as its 16-bit word.
            Dim testo As String = Salva(u)
            ' Adding 9, the length of "SrgMBreg=", lands after the equals sign. The 7 is then put
            ' in front of the stored digits, giving a register that no library resource has.
            Dim i As Integer = testo.IndexOf("SrgMBreg=", testo.IndexOf("[DIGITALE1]")) + 9
            ' 65531 is -5 as an unsigned 16-bit word: 65536 - 5.
            CaricaFinoAiDigitali(u, testo.Insert(i, "7").Replace("Fault=-5", "Fault=65531"))

            Righe(u.F.UcZLINKlistDigitali)(0).selezionata(True)
            u.Poi(Sub(d)
                      Dim f = DirectCast(d, frmINOUT)
                      Assert.Equal(1, f.cmbTipoDispositivo.SelectedIndex)
                      ' The device is still the library one, but no resource matches the register,
                      ' so the resource box has no selection (-1).
                      Assert.Equal(-1, f.cmbRisorsaDispositivo.SelectedIndex)
                      f.btnCancel.PerformClick()
                  End Sub)
            u.F.btnDigModifica.PerformClick()

            u.F.btnAvanti.PerformClick()
            Righe(u.F.UcZLINKlistAnalogiche)(0).selezionata(True)
            u.Poi(Sub(d) d.DialogResult = DialogResult.OK)
            u.Poi(Sub(d) d.DialogResult = DialogResult.OK)
            u.Poi(Sub(d)
                      Dim f = DirectCast(d, frmScala)
                      Assert.Equal(-100D, f.numIngressoInizioScala.Value)
                      ' The stored word 65531 is shown as -5 because the link type is S16.
                      Assert.Equal(-5D, f.numFault.Value)
                      f.btnCancel.PerformClick()
                  End Sub)
            u.F.btnAnaModifica.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub Pagina_test_con_46_collegamenti_analogici()
        DeviceFixture.Restart()
        Using u As New Ui()
            NuovaCollegata(u)
            ' The one analog link of Imposta, 46 times.
            Dim testo As String = Salva(u)
            ' Everything from the [ANALOGICA1] header to the end is the analog section. It is
            ' appended 45 more times with renumbered headers, and the count key is raised to 46 to
            ' match.
            Dim i As Integer = testo.IndexOf("[ANALOGICA1]")
            Dim sezione As String = testo.Substring(i)
            For k = 2 To 46
                testo &= sezione.Replace("[ANALOGICA1]", "[ANALOGICA" & k & "]")
            Next
            Dim p As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".cfg")
            File.WriteAllText(p, testo.Replace("NumAnalogiche=1", "NumAnalogiche=46"))
            u.F.ButtonTornaMenuCfg.PerformClick()
            u.F.btnModCfg.PerformClick()
            u.Poi(Sub(d) Ui.File(d, p))
            u.F.btnLoadFile.PerformClick()
            ' Four Back presses from the loaded page reach TabPage7, with its test button.
            For k = 1 To 4
                u.F.btnIndietro.PerformClick()
            Next

            u.F.btnStartTest.PerformClick()
            ' That is 48 rows: Imposta's 2 digital links plus the 46 analog ones.
            Assert.Equal(48, u.F.UcZLINKstatList1.Controls.OfType(Of ucZLINKstatItem)().Count())
            ' Or, not OrElse, so both sides are read. The wait ends when reading completes or a
            ' read error is reported, and the next line tells which.
            Assert.True(Ui.Attendi(Function() u.F.pBarReading.Value = 100 Or u.Messaggi.Contains(R.ReadErr)))
            Assert.DoesNotContain(R.ReadErr, u.Messaggi)
            u.F.btnIndietro.PerformClick()
        End Using
    End Sub
End Class
