''' <summary>
''' Configurazione: menu, file, lettura e invio al modulo, riepilogo.
''' </summary>
<Collection("Dispositivo")>
Public Class ConfigurazioneTests
    Implements IDisposable

    ''' <summary>
    ''' Created before each test and disposed after it, since xUnit builds a new instance per test.
    ''' </summary>
    Private ReadOnly f As Procedura_guidata
    ''' <summary>
    ''' The tests set FileDaScegliere for the file dialogs to return, and read Messaggi for the
    ''' messages shown.
    ''' </summary>
    Private ReadOnly dlg As New Dialoghi

    ' i valori delle pagine di configurazione, nell'ordine delle pagine
    Private Shared ReadOnly Nomi As String() = (
        "cmbDHCP numIP1 numIP2 numIP3 numIP4 numMASK1 numMASK2 numMASK3 numMASK4 numGAT1 numGAT2 numGAT3 numGAT4 numWebSrvPort chkMAC numMAC1 numMAC2 numMAC3 numMAC4 numMAC5 numMAC6 txtMACpsw " &
        "numTCPport1 numTCPport2 numTCPport3 numTCPport4 numTCPport5 numTCPport6 numTCPport7 numTCPport8 numTCPaddr1 numTCPaddr2 numTCPaddr3 numTCPaddr4 numTCPaddr5 numTCPaddr6 numTCPaddr7 numTCPaddr8 numTCPtmo1 " &
        "cmb485baud1 cmb485parity1 cmb485stopBits1 num485addr1 num485tmo1 cmb485baud2 cmb485parity2 cmb485stopBits2 num485addr2 num485tmo2 " &
        "cmbAna1Tipo numAna1Filter numAna1scalaInizio numAna1scalaFine numAna1scalaEngInizio numAna1scalaEngFine cmbAna2Tipo numAna2Filter numAna2scalaInizio numAna2scalaFine numAna2scalaEngInizio numAna2scalaEngFine numAnaTc " &
        "cmbDigTipo numDig1filter numDig2filter numDig3filter numDig4filter cmbOutFail numOutFail cmbOut1Fail cmbOut2Fail").Split(" "c)

    ''' <summary>
    ''' default_ini is set before the form exists. Show plus DoEvents lets Load run, so the wizard
    ''' starts on page 0.
    ''' </summary>
    Public Sub New()
        Procedura_guidata.default_ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.ze4d")
        f = New Procedura_guidata()
        f.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' DoEvents after Close lets the closing handlers run before Dispose.
        f.Close()
        Application.DoEvents()
        f.Dispose()
        dlg.Dispose()
    End Sub

    Private Function Pagina() As TabPage
        Return f.Tab.TabPages(0)
    End Function

    Private Function Ctl(ByVal nome As String) As Control
        ' Reads a non-public instance property with the given name, the form member that holds
        ' that control.
        Return CType(f.GetType().GetProperty(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f, Nothing), Control)
    End Function

    ''' <summary>Valori diversi dai default in ogni controllo (variante v), letti come testo.</summary>
    Private Sub Imposta(ByVal v As Integer)
        For i = 0 To Nomi.Length - 1
            Dim c = Ctl(Nomi(i))
            If TypeOf c Is NumericUpDown Then
                Dim n = CType(c, NumericUpDown)
                Dim ampiezza = Math.Min(n.Maximum - n.Minimum, 30000)
                n.Value = n.Minimum + ((i * 97 + v * 13 + 3) Mod ampiezza)
            ElseIf TypeOf c Is ComboBox Then
                CType(c, ComboBox).SelectedIndex = (i + v) Mod CType(c, ComboBox).Items.Count
            ElseIf TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = (v Mod 2 = 1)
            Else
                c.Text = "Pw" & v & "-x"
            End If
        Next
    End Sub

    Private Function Valori() As String()
        ' Every value becomes text so Assert.Equal can compare whole arrays position by position
        ' in Nomi order.
        Return Nomi.Select(Function(n)
                               Dim c = Ctl(n)
                               If TypeOf c Is NumericUpDown Then Return CType(c, NumericUpDown).Value.ToString()
                               If TypeOf c Is ComboBox Then Return CType(c, ComboBox).SelectedIndex.ToString()
                               If TypeOf c Is CheckBox Then Return CType(c, CheckBox).Checked.ToString()
                               Return c.Text
                           End Function).ToArray()
    End Function

    Private Sub NuovaFinoAlRiepilogo()
        f.btnSelZE4DI2AI2DO.PerformClick()
        f.btnNuovaCfg.PerformClick()
        ' Next disables itself only on the summary page 6, so the loop ends there for any module
        ' type.
        While f.btnAvanti.Enabled
            f.btnAvanti.PerformClick()
        End While
        Assert.Same(f.TabPage26, Pagina())
    End Sub

    <Fact>
    Public Sub Menu_nuova_parte_dai_default_modifica_apre_il_caricamento()
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        f.btnSelZE4DI2AI2DO.PerformClick()
        ' Changing IP4 before New proves New restores the defaults (100, 502, 80, baud index 5).
        f.numIP4.Value = 7
        f.btnNuovaCfg.PerformClick()
        Assert.Same(f.TabPage2, Pagina())
        Assert.Equal({100D, 502D, 80D}, {f.numIP4.Value, f.numTCPport1.Value, f.numWebSrvPort.Value})
        Assert.Equal(5, f.cmb485baud1.SelectedIndex)
        f.btnIndietro.PerformClick()
        Assert.Same(f.TabPage27, Pagina())
        f.btnModCfg.PerformClick()
        Assert.Same(f.TabPage28, Pagina())
        f.btnIndietro.PerformClick()
        Assert.Same(f.TabPage27, Pagina())
    End Sub

    <Fact>
    Public Sub File_salvato_e_ricaricato_mantiene_ogni_valore()
        Dim file = Path.Combine(Path.GetTempPath(), "ze4d-test.ze4d")
        IO.File.Delete(file)
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        NuovaFinoAlRiepilogo()
        Imposta(1)
        Dim attesi = Valori()
        dlg.FileDaScegliere = file
        f.btnSaveCfgFile.PerformClick()
        Assert.True(IO.File.Exists(file))
        ' Imposta(1) checks every checkbox (1 Mod 2 = 1), so the file stores chkMAC as "1".
        Assert.Equal("1", Controlli.clsINI.INI_LEGGI(file, "MAIN", "chkMAC", ""))

        f.ButtonTornaMenuCfg.PerformClick()
        Assert.Same(f.TabPage27, Pagina())
        f.btnNuovaCfg.PerformClick()
        ' A fresh configuration must differ from the saved one, so the later equality proves
        ' loading restored it.
        Assert.NotEqual(attesi, Valori())
        f.btnIndietro.PerformClick()
        f.btnModCfg.PerformClick()
        dlg.FileDaScegliere = file
        f.btnLoadFile.PerformClick()
        Assert.Same(f.TabPage29, Pagina())
        Assert.Equal(attesi, Valori())
        f.btnChangeCfg.PerformClick()
        Assert.Same(f.TabPage2, Pagina())
    End Sub

    <Fact>
    Public Sub Modulo_riceve_e_restituisce_ogni_valore()
        f.btnStartConfigurazione.PerformClick()
        f.btnRicercaAut.PerformClick()
        ' The search may try several ports, so the test waits up to 60000 ms for page 15.
        Assert.True(Dispositivo.Attendi(Function() f.stato = 15, 60000))
        NuovaFinoAlRiepilogo()
        Imposta(3)
        Dim attesi = Valori()
        f.Btn_InviaCfg.PerformClick()
        Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.SendOk, dlg.Messaggi.Last())
        ' la mappa dei registri: dal registro 100 i valori in ordine di pagina (cmbDHCP, numIP1...)
        Assert.Equal({f.cmbDHCP.SelectedIndex, CInt(f.numIP1.Value)}, {Dispositivo.Reg(100), Dispositivo.Reg(101)})
        ' 100 + 21 + 16 + 17 + 10 + 4 is register 168. Masking with &HFFFF matches a negative
        ' value to the stored 16-bit register, for example -2 to 65534.
        Assert.Equal(CInt(f.numAna1scalaEngInizio.Value) And &HFFFF, Dispositivo.Reg(100 + 21 + 16 + 17 + 10 + 4))

        f.ButtonTornaMenuCfg.PerformClick()
        f.btnNuovaCfg.PerformClick()
        f.btnIndietro.PerformClick()
        f.btnModCfg.PerformClick()
        f.btnLoadStrum.PerformClick()
        Assert.Same(f.TabPage29, Pagina())
        Assert.Equal(Global.Easy_ZE_4DI2AI2DO.My.Resources.ReadOk, dlg.Messaggi.Last())
        Assert.Equal(attesi, Valori())

        ' invio dalla pagina della configurazione caricata
        f.numDig4filter.Value = 4321
        f.btnSendStrum.PerformClick()
        ' 100 + 21 + 16 + 17 + 10 + 13 + 4 is register 181.
        Assert.Equal(4321, Dispositivo.Reg(100 + 21 + 16 + 17 + 10 + 13 + 4))

        ' le pagine riaperte tengono i valori letti (MAC attivo, MAC6, password) e li rimandano uguali
        attesi = Valori()
        ' Snapshot of registers 100 to 185. Index 14 is register 114.
        Dim registri = Enumerable.Range(100, 86).Select(AddressOf Dispositivo.Reg).ToArray()
        Assert.Equal(1, registri(14))
        f.btnChangeCfg.PerformClick()
        While f.btnAvanti.Enabled
            f.btnAvanti.PerformClick()
        End While
        Assert.Equal(attesi, Valori())
        f.Btn_InviaCfg.PerformClick()
        ' Sending the unchanged reopened pages must leave all 86 registers identical.
        Assert.Equal(registri, Enumerable.Range(100, 86).Select(AddressOf Dispositivo.Reg).ToArray())
    End Sub

    <Fact>
    Public Sub Offline_invio_torna_alla_pagina_non_connesso()
        f.btnStartConfigurazione.PerformClick()
        f.btnOffline.PerformClick()
        f.btnSelZ4DI2AI2DO.PerformClick()
        f.btnModCfg.PerformClick()
        ' In offline mode reading from the module is disabled, so the configuration is loaded from
        ' the default file instead.
        Assert.False(f.btnLoadStrum.Enabled)
        dlg.FileDaScegliere = Procedura_guidata.default_ini
        f.btnLoadFile.PerformClick()
        Assert.Same(f.TabPage29, Pagina())
        f.btnSendStrum.PerformClick()
        Assert.Same(f.TabPage30, Pagina())
    End Sub

    ''' <summary>Un registro TCP già occupato passa al primo libero, e l'etichetta mostra quello.</summary>
    <Fact>
    Public Sub Registro_TCP_occupato_passa_al_libero()
        Dim cfg = {New clsTCPitem With {.tcp_reg_addr = 0, .rs485_data_type = 2}}
        Using d As New frmTCPcfgItem(cfg, 1, New ArrayList(), {"Libero"}, New ArrayList(), "Voce", {"A", "B", "C", "D"}, Point.Empty, New Point(800, 600))
            d.numTCPreg.Value = 2
            Assert.Equal(3D, d.numTCPreg.Value)
            ' The label is the register plus 40000, so 3 gives "40003".
            Assert.Equal("40003", d.lblTCPaddrDratefen.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Lista_stato_svuotata_libera_le_righe()
        Using l As New ucZGATEWAYstatusList()
            l.Init(2)
            ' The rows are captured before clear so their disposal can be checked once the list is
            ' emptied.
            Dim righe = l.items
            l.clear()
            Assert.True(righe.All(Function(r) r.IsDisposed))
        End Using
    End Sub
End Class
