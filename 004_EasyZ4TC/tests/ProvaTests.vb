''' <summary>The test page polls the live readings of the module (Timer4).</summary>
<Collection("Modulo")>
Public Class ProvaTests
    ''' <summary>
    ''' A LED counts as lit when the red channel of the top-left pixel of its background image is
    ''' above 200. No other pixel is read.
    ''' </summary>
    Private Shared Function Acceso(p As PictureBox) As Boolean
        Return DirectCast(p.BackgroundImage, Drawing.Bitmap).GetPixel(0, 0).R > 200
    End Function

    <Fact>
    Public Sub Letture_dal_vivo()
        ' Restarting the simulated module brings back the unchanged register table, whatever an
        ' earlier test altered.
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.Same(f.TabPage33, Pagina(f))
                ' The readings arrive from the polling timer, so messages are pumped until the
                ' fourth ADC box is filled (10 s by default). Any collected messages are shown if
                ' this fails.
                Assert.True(Risponditore.Attendi(Function() f.tbMisuraADC4.Text <> ""), String.Join("|", r.Messaggi))
                ' The expected types, readings and LED states come from z4tc.regs. Input 1 has its
                ' open LED lit while its reading is still shown.
                Assert.Equal({"Thermocouple K", "Thermocouple J", "Voltage", "Thermocouple N"}, {f.tbTipoIng1, f.tbTipoIng2, f.tbTipoIng3, f.tbTipoIng4}.Select(Function(t) t.Text))
                Assert.Equal({"23.5 °C", "-10 °C", "5 mV", "123.4 °C"}, {f.tbMisuraScalata1, f.tbMisuraScalata2, f.tbMisuraScalata3, f.tbMisuraScalata4}.Select(Function(t) t.Text))
                Assert.Equal({"1200", "-10", "3000", "4567"}, {f.tbMisuraADC1, f.tbMisuraADC2, f.tbMisuraADC3, f.tbMisuraADC4}.Select(Function(t) t.Text))
                Assert.True(Acceso(f.picLedErroreOpen1))
                Assert.False(Acceso(f.picLedErroreOpen2))
                Assert.False(Acceso(f.picLedErroreOverflow1))
                Assert.False(Acceso(f.picLedErroreConfig))
                Assert.False(Acceso(f.picLedErroreADC))
                ' Leaving the test page with Back must also stop Timer4.
                f.btnIndietro.PerformClick()
                Assert.Same(f.TabPage27, Pagina(f))
                Assert.False(f.Timer4.Enabled)
            End Using
        Finally
            Chiudi(f)
        End Try
    End Sub

    ''' <summary>Status bits of registers 11 and 18 light the matching LEDs.</summary>
    <Fact>
    Public Sub Led_degli_errori()
        ' &H8208 sets bits 3, 9 and 15 of register 11, and register 18 gets 1. The asserts expect
        ' exactly these LEDs lit: open 4, overflow 2, config and ADC.
        Modulo.Avvia(New Dictionary(Of Integer, Integer) From {{11, &H8208}, {18, 1}})
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                ' The ADC LED is waited for first, since no LED changes before the first poll.
                Assert.True(Risponditore.Attendi(Function() Acceso(f.picLedErroreADC)))
                Assert.Equal({False, False, False, True}, {f.picLedErroreOpen1, f.picLedErroreOpen2, f.picLedErroreOpen3, f.picLedErroreOpen4}.Select(AddressOf Acceso))
                Assert.Equal({False, True, False, False}, {f.picLedErroreOverflow1, f.picLedErroreOverflow2, f.picLedErroreOverflow3, f.picLedErroreOverflow4}.Select(AddressOf Acceso))
                Assert.True(Acceso(f.picLedErroreConfig))
            End Using
        Finally
            Chiudi(f)
            ' The plain table is restored so later tests do not see the altered registers.
            Modulo.Avvia()
        End Try
    End Sub

    ''' <summary>A module that no longer identifies itself ends the test with a message.</summary>
    <Fact>
    Public Sub Modulo_perso_durante_la_prova()
        Modulo.Avvia()
        Dim f = Apri()
        Try
            Using r As New Risponditore()
                Connetti(f, r)
                f.btnTestCfg.PerformClick()
                Assert.True(Risponditore.Attendi(Function() f.tbMisuraADC4.Text <> ""))
                ' Clearing the list makes the wait below react only to the loss message.
                r.Messaggi.Clear()
                ' Register 0 becomes &H500 while the page keeps polling, so the module no longer
                ' identifies as before.
                Modulo.Avvia(New Dictionary(Of Integer, Integer) From {{0, &H500}})
                Assert.True(Risponditore.Attendi(Function() r.Messaggi.Count > 0))
                Assert.Equal("Communication lost: check the Modbus settings", r.Messaggi(0))
                ' After the loss, the wizard is back on TabPage30 with polling stopped.
                Assert.Same(f.TabPage30, Pagina(f))
                Assert.False(f.Timer4.Enabled)
            End Using
        Finally
            Chiudi(f)
            Modulo.Avvia()
        End Try
    End Sub
End Class
