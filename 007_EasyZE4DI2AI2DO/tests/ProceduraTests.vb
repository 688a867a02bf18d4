''' <summary>
''' Lavori del programma attraverso il form: avvio e navigazione, ricerca, tipo di modulo,
''' pagine Ethernet/TCP, test dal vivo, preset, firmware, menu.
''' </summary>
<Collection("Dispositivo")>
Public Class ProceduraTests
    Implements IDisposable

    Private ReadOnly f As Procedura_guidata
    Private ReadOnly dlg As New Dialoghi

    Public Sub New()
        ' il programma sotto test gira nell'host dei test: la configurazione di default è accanto all'assembly
        Procedura_guidata.default_ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.ze4d")
        f = New Procedura_guidata()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        Application.DoEvents()
        f.Dispose()
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' The tab control holds only one page at a time (TabCount is 1 at start), so page 0 is the
    ''' page shown.
    ''' </summary>
    Private Function Pagina() As TabPage
        Return f.Tab.TabPages(0)
    End Function

    ''' <summary>Test dal pulsante della pagina iniziale: ricerca, poi pagina del test.</summary>
    Private Sub ApriTest()
        f.btnStartTest.PerformClick()
        f.btnRicercaAut.PerformClick()
        Assert.True(Dispositivo.Attendi(Function() f.stato = 10, 60000))
        Assert.True(Dispositivo.Attendi(Function() f.txtTestCnt1.Text <> ""))
    End Sub

    <Fact>
    Public Sub Avvio_pagina_iniziale_versione_e_navigazione()
        ' At start there is one page, TabPage35, a version label beginning "VER " and the
        ' StNonConnesso state. Avanti and btnStartConfigurazione both lead to TabPage30; Indietro
        ' and ButtonHome lead back.
        Assert.Equal(1, f.Tab.TabCount)
        Assert.Same(f.TabPage35, Pagina())
        Assert.StartsWith("VER ", f.Label_version.Text)
        Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.StNonConnesso, f.txtStato.Text)
        f.btnAvanti.PerformClick()
        Assert.Same(f.TabPage30, Pagina())
        f.btnIndietro.PerformClick()
        Assert.Same(f.TabPage35, Pagina())
        f.btnStartConfigurazione.PerformClick()
        Assert.Same(f.TabPage30, Pagina())
        f.ButtonHome.PerformClick()
        Assert.Same(f.TabPage35, Pagina())
    End Sub

    <Fact>
    Public Sub Ricerca_automatica_trova_il_modulo_e_apre_il_tipo()
        f.btnStartConfigurazione.PerformClick()
        f.btnRicercaAut.PerformClick()
        ' Waits up to a minute for stato to change from 2. The search must then point at the
        ' simulated port, and a message must name it.
        Assert.True(Dispositivo.Attendi(Function() f.stato <> 2, 60000))
        Assert.Same(f.DratefenTabPage4, Pagina())
        Assert.Equal(Dispositivo.Porta, f.ricautComs(f.ricautIndCom))
        Assert.Contains(dlg.Messaggi, Function(m) m.Contains(Dispositivo.Porta))
    End Sub

    <Fact>
    Public Sub Offline_apre_il_tipo_senza_lettura_dal_modulo()
        ' With no module, loading and sending stay disabled.
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        Assert.Same(f.DratefenTabPage4, Pagina())
        Assert.False(f.btnLoadStrum.Enabled)
        Assert.False(f.Btn_InviaCfg.Enabled)
    End Sub

    <Fact>
    Public Sub Tipo_di_modulo_decide_le_pagine_della_configurazione()
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        f.btnSelZ4DI2AI2DO.PerformClick()
        Assert.Same(f.TabPage27, Pagina())
        f.btnNuovaCfg.PerformClick()
        ' Pressing Avanti until it is disabled collects the pages in order. The two module types
        ' share TabPage4, DratefenTabPage1 and TabPage26 but differ in the other pages.
        Dim viste As New List(Of TabPage) From {Pagina()}
        While f.btnAvanti.Enabled
            f.btnAvanti.PerformClick()
            viste.Add(Pagina())
        End While
        Assert.Equal(New TabPage() {f.TabPage4, f.DratefenTabPage1, f.DratefenTabPage2, f.DratefenTabPage3, f.TabPage26}, viste)

        ' These two buttons leave the sequence before the other module type is chosen.
        f.ButtonTornaMenuCfg.PerformClick()
        f.btnIndietro.PerformClick()
        f.btnSelZE2AI.PerformClick()
        f.btnNuovaCfg.PerformClick()
        viste = New List(Of TabPage) From {Pagina()}
        While f.btnAvanti.Enabled
            f.btnAvanti.PerformClick()
            viste.Add(Pagina())
        End While
        Assert.Equal(New TabPage() {f.TabPage2, f.TabPage3, f.TabPage4, f.DratefenTabPage1, f.TabPage26}, viste)
        f.btnIndietro.PerformClick()
        ' Indietro from the last page goes to the page before it in this type's sequence.
        Assert.Same(f.DratefenTabPage1, Pagina())
    End Sub

    <Fact>
    Public Sub Ethernet_DHCP_nasconde_i_campi_statici_e_MAC_segue_la_casella()
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        f.btnSelZE4DI2AI2DO.PerformClick()
        f.btnNuovaCfg.PerformClick()
        Assert.Same(f.TabPage2, Pagina())
        Assert.False(f.numMAC1.Enabled)
        f.chkMAC.Checked = True
        Assert.True(f.numMAC1.Enabled And f.txtMACpsw.Enabled)
        f.cmbDHCP.SelectedIndex = 1
        Assert.False(f.numIP1.Visible Or f.numMASK4.Visible Or f.numGAT2.Visible Or f.lblDotIP1.Visible)
        f.cmbDHCP.SelectedIndex = 0
        Assert.True(f.numIP1.Visible And f.numMASK4.Visible And f.numGAT2.Visible And f.lblDotIP1.Visible)
    End Sub

    <Fact>
    Public Sub TCP_porta_in_conflitto_riporta_le_porte_ai_valori_di_default()
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        f.btnSelZE4DI2AI2DO.PerformClick()
        f.btnNuovaCfg.PerformClick()
        f.btnAvanti.PerformClick()
        Assert.Same(f.TabPage3, Pagina())
        ' The distinct ports 600 and 700 are kept.
        f.numTCPport1.Value = 600
        f.numTCPport3.Value = 700
        Assert.Equal(600D, f.numTCPport1.Value)
        ' due porte uguali
        f.numTCPport2.Value = 700
        Assert.Equal({502D, 503D, 504D, 505D, 80D}, {f.numTCPport1.Value, f.numTCPport2.Value, f.numTCPport3.Value, f.numTCPport4.Value, f.numWebSrvPort.Value})
        ' la porta del web server contro una porta TCP
        f.numTCPport4.Value = 80
        Assert.Equal(505D, f.numTCPport4.Value)
    End Sub

    <Fact>
    Public Sub Test_dal_vivo_legge_il_modulo_e_commuta_le_uscite()
        ApriTest()
        Assert.Same(f.TabPage33, Pagina())
        ' The expected values come from the simulated module's register file.
        Assert.Equal("192.168.1.100", f.txtTestIP.Text)
        Assert.Equal("255.255.255.0", f.txtTestMask.Text)
        Assert.Equal("192.168.1.1", f.txtTestGat.Text)
        Assert.Equal("00.12.34.56.78.9a", f.txtTestMAC.Text)
        Assert.Equal(Color.Red, f.txtFlagAin1UnderScale.BackColor)
        Assert.Equal(Color.Lime, f.txtFlagAin1OverScale.BackColor)
        Assert.Equal({"4000", "250", "-10", "1000"}, {f.txtTestAna1.Text, f.txtTestAnaEng1.Text, f.txtTestAna2.Text, f.txtTestAnaEng2.Text})
        Assert.Equal({"ON", "OFF", "ON", "OFF", "ON", "OFF"}, {f.txtTestOut1.Text, f.txtTestOut2.Text, f.txtTestDin1.Text, f.txtTestDin2.Text, f.txtTestDin3.Text, f.txtTestDin4.Text})
        Assert.Equal({"65541", "42"}, {f.txtTestTot1.Text, f.txtTestCnt1.Text})

        ' Out1 shows ON and Out2 shows OFF, so one press each writes the opposite: 0 to register 8
        ' and 1 to register 9. The display follows on a later read, and a second press on Out1
        ' writes 1 again.
        f.btnTestOut1.PerformClick()
        f.btnTestOut2.PerformClick()
        Assert.Equal(0, Dispositivo.Reg(8))
        Assert.Equal(1, Dispositivo.Reg(9))
        Assert.True(Dispositivo.Attendi(Function() f.txtTestOut1.Text = "OFF" And f.txtTestOut2.Text = "ON", 5000))
        f.btnTestOut1.PerformClick()
        Assert.Equal(1, Dispositivo.Reg(8))

        ' Leaving the test page stops TimerTest and returns to the start page.
        f.btnIndietro.PerformClick()
        Assert.False(f.TimerTest.Enabled)
        Assert.Same(f.TabPage35, Pagina())
    End Sub

    <Fact>
    Public Sub Test_senza_risposta_mostra_un_solo_errore_e_torna_all_inizio()
        ApriTest()
        Try
            ' il modulo sospeso non risponde: le letture tornano vuote
            Segnale("STOP")
            Assert.True(Dispositivo.Attendi(Function() f.stato = 0, 20000))
            ' The extra half second lets any second error appear. After the first collected
            ' message, only ReadErr may follow.
            Dispositivo.Attendi(Function() False, 500)
            Assert.Equal({Global.Easy_ZE_4DI2AI2DO.My.Resources.ReadErr}, dlg.Messaggi.Skip(1))
            Assert.False(f.TimerTest.Enabled)
        Finally
            Segnale("CONT")
        End Try
    End Sub

    Private Shared Sub Segnale(ByVal s As String)
        ' The device script writes this pid file and names it after the port, like the register
        ' file.
        Dim pid = File.ReadAllText("/tmp/zdev." & Path.GetFileName(Dispositivo.Porta) & ".slave.pid").Trim()
        Diagnostics.Process.Start("kill", "-" & s & " " & pid).WaitForExit()
    End Sub

    <Fact>
    Public Sub Preset_di_totalizzatori_e_contatori_scrive_comando_e_valore()
        ApriTest()
        ' Each preset writes its command code to register 1000 and the value as high and low words
        ' to 1001 and 1002. 70000 = 1 × 65536 + 4464 gives {16, 1, 4464}, and 4294967295 = 65535 ×
        ' 65536 + 65535 gives {22, 65535, 65535}.
        f.numTestTot2.Value = 70000
        f.btnTestTot2.PerformClick()
        Assert.Equal({16, 1, 4464}, {Dispositivo.Reg(1000), Dispositivo.Reg(1001), Dispositivo.Reg(1002)})
        f.numTestCnt4.Value = 4294967295D
        f.btnTestCnt4.PerformClick()
        Assert.Equal({22, 65535, 65535}, {Dispositivo.Reg(1000), Dispositivo.Reg(1001), Dispositivo.Reg(1002)})
        ' The Cnt1 preset overwrites the Tot1 one, and 65536 = 1 × 65536 + 0 leaves {19, 1, 0}.
        f.numTestTot1.Value = 5
        f.btnTestTot1.PerformClick()
        f.numTestCnt1.Value = 65536
        f.btnTestCnt1.PerformClick()
        Assert.Equal({19, 1, 0}, {Dispositivo.Reg(1000), Dispositivo.Reg(1001), Dispositivo.Reg(1002)})
    End Sub
End Class
