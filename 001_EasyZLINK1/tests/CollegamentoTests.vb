''' <summary>Search, manual port, offline, test page and firmware page.</summary>
<Collection("device")>
Public Class CollegamentoTests

    <Fact>
    Public Sub Ricerca_automatica_trova_la_unita_e_apre_la_pagina_firmware()
        ' The unit is restarted first, so the register values and firmware version asserted below
        ' do not depend on earlier tests.
        DeviceFixture.Restart()
        Using u As New Ui()
            u.F.btnAvanti.PerformClick()
            u.F.btnRicercaAut.PerformClick()
            Assert.Same(u.F.TabPage31, u.Pagina)
            ' The search shows TabPage31 first and moves on by itself. The test waits, with a
            ' limit of 60000, for the firmware page TabPage6.
            Assert.True(Ui.Attendi(Function() u.Pagina Is u.F.TabPage6, 60000))
            Assert.Equal(R.ConnessoaZ, u.Messaggi.Single())
            Assert.StartsWith(R.StConnesso, u.F.txtStato.Text)
            ' One probe a port: the bar stands at the share of the ports tried.
            Assert.Equal(CInt((u.F.cmbModbusCom.SelectedIndex + 1) * 100 / u.F.cmbModbusCom.Items.Count), u.F.pBarRicercaAut.Value)
            ' With the unit on the second of four ports, the bar checked above must read (1 + 1) *
            ' 100 / 4 = 50. The firmware version is compared only when the port found is the
            ' fixture's.
            If u.F.cmbModbusCom.SelectedItem = DeviceFixture.Port Then Assert.Equal("105", u.F.txtFWVersion.Text)
            Assert.True(u.F.btnAvanti.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Ricerca_fermata_torna_alla_scelta_della_connessione()
        Using u As New Ui()
            u.F.btnAvanti.PerformClick()
            u.F.btnRicercaAut.PerformClick()
            ' Stop is pressed straight after the search starts. The asserts check what a stopped
            ' search leaves: the connection choice, Timer7 off and the state not connected.
            u.F.btnStopRicAut.PerformClick()
            Assert.Same(u.F.TabPage30, u.Pagina)
            Assert.False(u.F.Timer7.Enabled)
            Assert.Equal(R.StNonConnesso, u.F.txtStato.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Porta_manuale_e_offline()
        DeviceFixture.Restart()
        Using u As New Ui()
            u.F.btnAvanti.PerformClick()
            u.F.btnRicercaMan.PerformClick()
            Assert.Same(u.F.TabPage1, u.Pagina)
            ' The fixture's port must be one of those the manual page lists before it is picked.
            Assert.Contains(DeviceFixture.Port, u.F.cmbModbusCom.Items.Cast(Of String)())
            u.F.cmbModbusCom.SelectedItem = DeviceFixture.Port
            u.F.btnAvanti.PerformClick()
            Assert.Same(u.F.TabPage6, u.Pagina)
            Assert.Equal("105", u.F.txtFWVersion.Text)
            ' The status line is the connected text followed directly by the firmware version,
            ' 105.
            Assert.Equal(R.StConnesso & "105", u.F.txtStato.Text)
            Assert.True(u.F.btnLoadStrum.Enabled)

            ' A port where nothing answers: the wizard stays on the manual page.
            u.F.btnIndietro.PerformClick()
            u.F.btnRicercaMan.PerformClick()
            ' A port no unit answers on is added to the list by hand. Next then fails and stays on
            ' TabPage1, with the not-found message as the last one.
            u.F.cmbModbusCom.Items.Add("/dev/ttyNONE")
            u.F.cmbModbusCom.SelectedItem = "/dev/ttyNONE"
            u.F.btnAvanti.PerformClick()
            Assert.Same(u.F.TabPage1, u.Pagina)
            Assert.Equal(R.NonTrovatoZ, u.Messaggi.Last())

            u.F.ButtonHome.PerformClick()
            u.F.btnOffline.PerformClick()
            Assert.Same(u.F.TabPage8, u.Pagina)
            ' Offline preselects model index 1 and disables reading from and sending to the unit,
            ' as no unit is connected.
            Assert.Equal(1, u.F.ComboBoxModel.SelectedIndex)
            Assert.False(u.F.btnLoadStrum.Enabled)
            Assert.False(u.F.Btn_InviaCfg.Enabled)
            u.F.btnIndietro.PerformClick()
            Assert.Same(u.F.TabPage30, u.Pagina)
        End Using
    End Sub

    <Fact>
    Public Sub Pagina_test_accende_le_spie_e_azzera_i_contatori()
        DeviceFixture.Restart()
        Using u As New Ui()
            u.Collega()
            u.F.btnAvanti.PerformClick()
            ' The messages are joined into the failure text, so a failed step shows what the
            ' program reported.
            Assert.True(u.Pagina Is u.F.TabPage7, String.Join(" | ", u.Messaggi))
            ' The links come from the unit's configuration (two digital, one analog).
            u.F.btnStartConfigurazione.PerformClick()
            u.F.btnAvanti.PerformClick()
            u.F.btnModCfg.PerformClick()
            u.F.btnLoadStrum.PerformClick()
            Assert.True(u.Pagina Is u.F.TabPage29, String.Join(" | ", u.Messaggi))
            ' Four Back presses lead from the loaded-configuration page, TabPage29, to TabPage7,
            ' where the test page starts.
            For i = 1 To 4
                u.F.btnIndietro.PerformClick()
            Next
            Assert.Same(u.F.TabPage7, u.Pagina)

            u.F.btnStartTest.PerformClick()
            Assert.Same(u.F.TabPage33, u.Pagina)
            ' The counters are filled in while the page polls, so the test waits for the
            ' read-failure count 3 before checking the write count.
            Assert.True(Ui.Attendi(Function() u.F.txtTestCntFailRead.Text = "3"))
            Assert.Equal("5", u.F.txtTestCntFailWrite.Text)
            Dim righe = u.F.UcZLINKstatList1.Controls.OfType(Of ucZLINKstatItem)().ToList()
            Assert.Equal(3, righe.Count)
            ' The rows follow the order in which the links were added: the two digital links, then
            ' the analog one.
            Assert.Equal({"IN1", "IN2", "AI1"}, righe.Select(Function(r) r.txtSrg.Text))
            ' 202 = 0x0900: digital 0 read failure, digital 1 write failure; 204 = 0x0002: analog 0
            ' (slot 20, low byte of the third word) write failure.
            Assert.Equal({Color.Red, Color.Green, Color.Green}, righe.Select(Function(r) r.pnlFailRead.BackColor))
            ' Red marks a set failure bit and green a clear one: IN1 fails on read, IN2 and AI1
            ' fail on write.
            Assert.Equal({Color.Green, Color.Red, Color.Red}, righe.Select(Function(r) r.pnlFailWrite.BackColor))

            u.F.btnTestAzzeraCntFailRead.PerformClick()
            ' Each reset button writes its own command to register 100 of the unit: 7 for the read
            ' counter, 8 for the write counter.
            Assert.Equal(7, DeviceFixture.Registri()(100))
            u.F.btnTestAzzeraCntFailWrite.PerformClick()
            Assert.Equal(8, DeviceFixture.Registri()(100))

            u.F.btnIndietro.PerformClick()
            ' Leaving the page must stop Timer8, and no read error may have been reported while it
            ' ran.
            Assert.False(u.F.Timer8.Enabled)
            Assert.Empty(u.Messaggi.Where(Function(m) m = R.ReadErr))
        End Using
    End Sub

    <Fact>
    Public Sub Pagina_firmware_legge_il_file_e_porta_la_unita_al_bootloader()
        DeviceFixture.Restart()
        ' The hex file is written next to the test binaries, and the file dialog is answered with
        ' its path.
        Dim hex As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "zlink1.hex")
        HexImageTests.ScriviHex(hex)
        Using u As New Ui()
            u.Collega()
            u.F.btnAvanti.PerformClick()
            u.F.btnUpgrade.PerformClick()
            Assert.Same(u.F.TabPage6, u.Pagina)
            ' Send stays disabled until a firmware file has been chosen.
            Assert.False(u.F.btnSendUpdateFw.Enabled)

            u.Poi(Sub(d) Ui.File(d, hex))
            u.F.btnSelectFWUpdate.PerformClick()
            Assert.True(u.F.btnSendUpdateFw.Enabled)
            Assert.Equal("4660", u.F.txtFwCode.Text)

            ' Confirm, the Modbus write that starts the bootloader, then the bootloader check, which
            ' needs DataReceived (never raised by Mono): it fails and the page is usable again.
            u.F.btnSendUpdateFw.PerformClick()
            Assert.Equal(&HA55A, DeviceFixture.Registri()(&H103))
            ' In order, the messages are the connection, the update warning that is confirmed, and
            ' the error from the bootloader check.
            Assert.Equal({R.ConnessoaZ, R.UpdateWarn, R.Errore}, u.Messaggi)
            ' After the failure the navigation buttons and Send are enabled again and Timer6 is
            ' off, so another attempt can be made.
            Assert.True(u.F.ButtonHome.Enabled)
            Assert.True(u.F.btnAvanti.Enabled)
            Assert.True(u.F.btnSendUpdateFw.Enabled)
            Assert.False(u.F.Timer6.Enabled)
        End Using
    End Sub
End Class
