<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The simulated converter (stubs/device) on DEVICE_PORT (default /dev/ttyUSB0), started from
''' stubs/device/zsg.regs, and the helpers the tests share.
''' </summary>
Public Class Dispositivo
    Implements IDisposable

    Public Shared ReadOnly Property Porta As String
        Get
            Dim p = Environment.GetEnvironmentVariable("DEVICE_PORT")
            Return If(String.IsNullOrEmpty(p), "/dev/ttyUSB0", p)
        End Get
    End Property

    Public Shared ReadOnly Property Radice As String
        Get
            For Each inizio In {AppDomain.CurrentDomain.BaseDirectory, Path.GetDirectoryName(GetType(Dispositivo).Assembly.Location), Directory.GetCurrentDirectory()}
                Dim d = New DirectoryInfo(inizio)
                Do Until d Is Nothing OrElse Directory.Exists(Path.Combine(d.FullName, "stubs", "device"))
                    d = d.Parent
                Loop
                If d IsNot Nothing Then Return d.FullName
            Next
            Throw New DirectoryNotFoundException("stubs/device")
        End Get
    End Property

    Public Sub New()
        Avvia(Nothing)
    End Sub

    ''' <summary>Restarts the device from zsg.regs with some registers changed (Nothing: as is).</summary>
    Public Shared Sub Avvia(modifiche As Dictionary(Of Integer, Integer))
        Dim nome = Path.Combine(Radice, "stubs", "device", "zsg.regs")
        If modifiche IsNot Nothing Then
            Dim righe As New List(Of String)(File.ReadAllLines(nome))
            For Each m In modifiche
                righe.Add(m.Key & " " & m.Value)
            Next
            nome = Path.Combine(Path.GetTempPath(), "zsg-test.regs")
            File.WriteAllLines(nome, righe)
        End If
        ' the old pair must be gone before the new one is made, or the program may open a stale link
        Device("stop")
        Dim fine = DateTime.Now.AddSeconds(3)
        Do While File.Exists(Porta) AndAlso DateTime.Now < fine
            Threading.Thread.Sleep(50)
        Loop
        Device("start " & nome)
    End Sub

    Private Shared Sub Device(argomenti As String)
        Dim psi As New Diagnostics.ProcessStartInfo("bash", Path.Combine(Radice, "stubs", "device", "device.sh") & " " & argomenti) With {.UseShellExecute = False}
        psi.EnvironmentVariables("DEVICE_PORT") = Porta
        Using p = Diagnostics.Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>The device's registers after its last write (register -> value; 0 when absent).</summary>
    Public Shared Function Registri() As Dictionary(Of Integer, Integer)
        Dim r As New Dictionary(Of Integer, Integer)
        Dim nome = "/tmp/zdev." & Path.GetFileName(Porta) & ".regs"
        If File.Exists(nome) Then
            For Each riga In File.ReadAllLines(nome)
                Dim c = riga.Split(" "c)
                r(CInt(c(0))) = CInt(c(1))
            Next
        End If
        Return r
    End Function

    ''' <summary>Register n once it holds atteso (the device dumps just after replying), or its value after 3 s.</summary>
    Public Shared Function Registro(n As Integer, atteso As Integer) As Integer
        Dim v = 0
        Attendi(Function()
                    Dim r = Registri()
                    v = If(r.ContainsKey(n), r(n), 0)
                    Return v = atteso
                End Function, 3000)
        Return v
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Device("stop")
    End Sub
End Class

<CollectionDefinition("Dispositivo")>
Public Class DispositivoCollection
    Implements ICollectionFixture(Of Dispositivo)
End Class

''' <summary>
''' Answers the program's modal dialogs while a test pumps messages: message boxes get OK (or
''' Cancel when Risposta says so) and their text is kept; the language dialog gets Lingua.
''' </summary>
Public Class Risponditore
    Implements IDisposable
    Private WithEvents t As New Timer With {.Interval = 100}
    Public ReadOnly Messaggi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.OK
    Public Lingua As Integer = 0
    ''' <summary>The file a file dialog gets (Nothing: Cancel), and how many file dialogs came.</summary>
    Public NomeFile As String = Nothing
    Public Dialoghi As Integer = 0

    Private Shared Function Tutti(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Tutti(k)))
    End Function

    Public Sub New()
        t.Start()
    End Sub

    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is EasyZSG.frmVisualizzaMessaggio AndAlso f.Visible Then
                Dim m = DirectCast(f, EasyZSG.frmVisualizzaMessaggio)
                Messaggi.Add(m.lblMessaggio.Text)
                If Risposta = DialogResult.OK OrElse Not m.btnAnnulla.Visible Then m.btnOK.PerformClick() Else m.btnAnnulla.PerformClick()
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                ' Mono's file and folder dialogs: the file name goes into the editable combo.
                Dialoghi += 1
                If NomeFile Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    For Each c In Tutti(f).OfType(Of ComboBox)().Where(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                        c.Text = NomeFile
                    Next
                    f.AcceptButton.PerformClick()
                End If
            ElseIf TypeOf f Is EasyZSG.frmSelezioneLinguaggio AndAlso f.Visible Then
                Dim l = DirectCast(f, EasyZSG.frmSelezioneLinguaggio)
                l.cmbLingua.SelectedIndex = Lingua
                l.btnOK.PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Stop()
        t.Dispose()
    End Sub
End Class

Public Module Aiuti
    ''' <summary>The default configuration shipped with the program (the test host is not its folder).</summary>
    Public ReadOnly Property DefaultZsg As String
        Get
            Return Path.Combine(Dispositivo.Radice, "002_EasyZSG", "src", "default.zsg")
        End Get
    End Property

    ''' <summary>The program's ini file.</summary>
    Public ReadOnly Property FileIni As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Dratefen", "Easy_Z_SG", "Easy_Z_SG.ini")
        End Get
    End Property

    ''' <summary>A private field of the form (the serial port, the step).</summary>
    Public Function Campo(f As EasyZSG.Procedura_guidata, nome As String) As Object
        Return GetType(EasyZSG.Procedura_guidata).GetField(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    Public Function PortaAperta(f As EasyZSG.Procedura_guidata) As Boolean
        Return DirectCast(Campo(f, "mCom"), Controlli.clsSeriale).Serial_isOpen()
    End Function

    ''' <summary>True when the picture shows an "on" image (white DIP or green LED placeholder).</summary>
    Public Function Acceso(p As PictureBox) As Boolean
        Return DirectCast(p.BackgroundImage, Drawing.Bitmap).GetPixel(0, 0).G > 150
    End Function
    ''' <summary>Pumps messages until cond holds or ms pass; returns cond.</summary>
    Public Function Attendi(cond As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim fine = DateTime.Now.AddMilliseconds(ms)
        Do Until cond() OrElse DateTime.Now > fine
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return cond()
    End Function

    Public Sub Pompa(ms As Integer)
        Attendi(Function() False, ms)
    End Sub

    Public Function Apri() As EasyZSG.Procedura_guidata
        Dim f As New EasyZSG.Procedura_guidata()
        f.Show()
        Pompa(200)
        Return f
    End Function

    Public Function Pagina(f As EasyZSG.Procedura_guidata) As TabPage
        Return f.TabControl1.TabPages(0)
    End Function

    ''' <summary>Closes the form answering its confirmation.</summary>
    Public Sub Chiudi(f As EasyZSG.Procedura_guidata)
        Using r As New Risponditore()
            f.Timer2.Stop() : f.Timer3.Stop() : f.Timer4.Stop()
            f.Close()
            Attendi(Function() f.IsDisposed OrElse Not f.Visible, 3000)
        End Using
        If Not f.IsDisposed Then f.Dispose()
    End Sub

    ''' <summary>Manual connection to the simulated device: step 11, port, Forward.</summary>
    Public Sub Connetti(f As EasyZSG.Procedura_guidata, r As Risponditore, Optional indirizzo As Integer = 1, Optional verifica As Boolean = True)
        f.btnAvanti.PerformClick()
        f.btnRicercaMan.PerformClick()
        f.cmbModbusCom.SelectedItem = Dispositivo.Porta
        f.cmbModbusBaud.SelectedIndex = 2
        f.cmbModbusParity.SelectedIndex = 0
        f.numModbusAddr.Value = indirizzo
        f.btnAvanti.PerformClick()
        Pompa(300)
        If verifica Then Assert.True(Pagina(f) Is f.TabPage27, "not connected: " & String.Join(" | ", r.Messaggi))
    End Sub
End Module
