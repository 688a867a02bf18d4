''' <summary>Start, automatic search, manual connection, offline; identification rules.</summary>
<Collection("Dispositivo")>
Public Class ConnessioneTests

    ''' <summary>
    ''' The device comes from the shared "Dispositivo" collection fixture. The Risponditore timer
    ''' answers each message box while Attendi pumps messages, so no modal dialog can block the
    ''' test.
    ''' </summary>
    <Fact>
    Public Sub RicercaAutomatica_trova_il_dispositivo_e_Stop_la_ferma()
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnRicercaAut.PerformClick()
                Assert.Same(f.TabPage31, Pagina(f))
                ' Stopping the search must bring back the connection choice page and disable
                ' Timer3. Otherwise the second search below would start while the first is still
                ' ticking.
                f.btnStopRicAut.PerformClick()
                Assert.Same(f.TabPage30, Pagina(f))
                Assert.False(f.Timer3.Enabled)

                f.btnRicercaAut.PerformClick()
                ' The search may take up to 180 s. Attendi keeps pumping messages so the search
                ' timer can run until the device answers.
                Assert.True(Attendi(Function() Pagina(f) Is f.TabPage27, 180000))
                ' After a connection the status shows the connected text followed by the release
                ' the simulated device reports, here 2911.
                Assert.Equal(EasyZSG.My.Resources.StConnesso & "2911", f.txtStato.Text)
                Assert.Equal(Dispositivo.Porta, f.cmbModbusCom.SelectedItem)
                Assert.Contains(r.Messaggi, Function(m) m.StartsWith(EasyZSG.My.Resources.ConnessoaZSG) AndAlso m.Contains(Dispositivo.Porta))
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub

    ''' <summary>Parity 0 None, 2 Even: the port opens again with the parity chosen.</summary>
    <Theory>
    <InlineData(0)>
    <InlineData(2)>
    Public Sub ConnessioneManuale_collega_con_porta_e_indirizzo_scelti(parita As Integer)
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnRicercaMan.PerformClick()
                Assert.Same(f.TabPage1, Pagina(f))
                ' Timer2 runs while the manual page is shown. It must be off once connected, as
                ' checked below.
                Assert.True(f.Timer2.Enabled)
                Assert.Contains(Dispositivo.Porta, f.cmbModbusCom.Items.Cast(Of String))
                f.cmbModbusCom.SelectedItem = Dispositivo.Porta
                f.cmbModbusParity.SelectedIndex = parita
                f.numModbusAddr.Value = 1
                f.btnAvanti.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                Assert.False(f.Timer2.Enabled)
                Assert.Equal(EasyZSG.My.Resources.StConnesso & "2911", f.txtStato.Text)
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub

    ''' <summary>Identity high byte 23 (whatever the low byte), release >= 1007, the right address.</summary>
    <Theory>
    <InlineData(&H1780, 2911, 1, True, "")>
    <InlineData(&H1800, 2911, 1, False, "NonConnessoaZSG")>
    <InlineData(&H1700, 1006, 1, False, "FwError")>
    <InlineData(&H1700, 2911, 5, False, "NonConnessoaZSG")>
    Public Sub Identificazione(identita As Integer, release As Integer, indirizzo As Integer, accettato As Boolean, messaggio As String)
        ' Registers 0 (identity) and 1 (release) are set before the form opens. &H1780 has high
        ' byte &H17 = 23, so it is accepted despite the &H80 low byte. &H1800 has high byte 24 and
        ' is refused. A release of 1006 is below 1007 and gives FwError. Address 5 does not match
        ' the device, so no reply comes.
        Dispositivo.Avvia(New Dictionary(Of Integer, Integer) From {{0, identita}, {1, release}})
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                ' verifica is False because the refused cases must not assert that TabPage27 was
                ' reached.
                Connetti(f, r, indirizzo, False)
                If accettato Then
                    Assert.Same(f.TabPage27, Pagina(f))
                Else
                    Assert.Same(f.TabPage1, Pagina(f))
                    Assert.Equal(EasyZSG.My.Resources.StNonConnesso, f.txtStato.Text)
                    ' messaggio is a resource name, resolved here so the check matches the current
                    ' language.
                    Assert.Contains(EasyZSG.My.Resources.ResourceManager.GetString(messaggio), r.Messaggi)
                    Assert.True(f.btnAvanti.Enabled)
                End If
            Finally
                Chiudi(f)
                ' Restores the plain registers even when an assertion fails, so later tests in the
                ' collection see the default identity.
                Dispositivo.Avvia(Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Offline_configura_senza_dispositivo()
        ' The offline new configuration loads default.zsg. The test host is not the program's
        ' folder, so the shared path is set explicitly.
        EasyZSG.Procedura_guidata.default_ini = DefaultZsg
        Using r As New Risponditore()
            Dim f = Apri()
            Try
                f.btnAvanti.PerformClick()
                f.btnOffline.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                Assert.False(f.btnTestCfg.Enabled)
                Assert.False(f.btnLoadStrum.Enabled)
                f.btnNuovaCfg.PerformClick()
                ' Five Forward clicks from a new configuration lead to TabPage8.
                For i = 1 To 5 : f.btnAvanti.PerformClick() : Next
                Assert.Same(f.TabPage8, Pagina(f))
                Assert.False(f.Btn_InviaCfg.Enabled)
                Assert.False(f.ButtonSendConfigurationAndCell.Enabled)
                Assert.True(f.GroupBoxADCPolarity.Visible)
                ' No dialog may appear anywhere on the offline path.
                Assert.Empty(r.Messaggi)
            Finally
                Chiudi(f)
            End Try
        End Using
    End Sub
End Class
