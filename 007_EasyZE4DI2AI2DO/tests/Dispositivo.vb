<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Modulo simulato (stubs/device) sulla porta DEVICE_PORT, per tutti i test; più gli aiuti per
''' guidare il form: messaggi chiusi con OK, dialoghi dei file, attesa col ciclo dei messaggi.
''' </summary>
Public Class Dispositivo
    Implements IDisposable

    ''' <summary>
    ''' The port name comes from DEVICE_PORT, or /dev/ttyUSB0 when that is unset. The same value is
    ''' passed to device.sh and names the /tmp files the script leaves, so the tests and the
    ''' simulated module use one port.
    ''' </summary>
    Public Shared ReadOnly Porta As String = If(Environment.GetEnvironmentVariable("DEVICE_PORT"), "/dev/ttyUSB0")
    ''' <summary>
    ''' Found once by climbing from the test assembly's folder to the first ancestor that holds
    ''' stubs/device. If there is none, d becomes Nothing and the loop throws.
    ''' </summary>
    Public Shared ReadOnly Radice As String = TrovaRadice()

    ''' <summary>
    ''' xUnit builds one instance for the whole "Dispositivo" collection. The simulated module
    ''' therefore starts once with ze4di2ai2do.regs, and Dispose stops it after the last test.
    ''' </summary>
    Public Sub New()
        Bash("start " & Path.Combine(Radice, "stubs", "device", "ze4di2ai2do.regs"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Bash("stop")
    End Sub

    ''' <summary>
    ''' Runs device.sh with the given words and waits for it to finish. A non-zero exit code becomes
    ''' an InvalidOperationException, so a failed start or stop fails the tests. UseShellExecute
    ''' must be False for EnvironmentVariables to reach the script.
    ''' </summary>
    Public Shared Sub Bash(ByVal args As String)
        Dim psi As New Diagnostics.ProcessStartInfo("bash", Path.Combine(Radice, "stubs", "device", "device.sh") & " " & args)
        psi.UseShellExecute = False
        psi.EnvironmentVariables("DEVICE_PORT") = Porta
        Using p = Diagnostics.Process.Start(psi)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("device.sh " & args & ": " & p.ExitCode)
        End Using
    End Sub

    Private Shared Function TrovaRadice() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not Directory.Exists(Path.Combine(d.FullName, "stubs", "device"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>I registri non nulli del modulo dopo l'ultima scrittura.</summary>
    Public Shared Function Registri() As Dictionary(Of Integer, Integer)
        Dim r As New Dictionary(Of Integer, Integer)
        ' For /dev/ttyUSB0 the file is /tmp/zdev.ttyUSB0.regs, with one "register value" pair per
        ' line. Other lines are skipped, a later line for the same register wins, and a missing
        ' file gives an empty dictionary.
        Dim f = "/tmp/zdev." & Path.GetFileName(Porta) & ".regs"
        If File.Exists(f) Then
            For Each riga In File.ReadAllLines(f)
                Dim p = riga.Split(" "c)
                If p.Length = 2 Then r(CInt(p(0))) = CInt(p(1))
            Next
        End If
        Return r
    End Function

    ''' <summary>
    ''' A register absent from the file reads as 0, and the file is read again on every call.
    ''' </summary>
    Public Shared Function Reg(ByVal n As Integer) As Integer
        Dim r = Registri()
        Return If(r.ContainsKey(n), r(n), 0)
    End Function

    ''' <summary>Fa girare i messaggi finché cond è vera o passa il tempo.</summary>
    Public Shared Function Attendi(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        ' Pumps the message loop so form timers and the Dialoghi timer keep running on this
        ' thread. The final check after the time runs out still counts a condition that turned
        ' true during the last sleep.
        Dim t = Diagnostics.Stopwatch.StartNew()
        While t.ElapsedMilliseconds < ms
            Application.DoEvents()
            If cond() Then Return True
            Threading.Thread.Sleep(5)
        End While
        Return cond()
    End Function
End Class

''' <summary>
''' Test classes marked Collection("Dispositivo") share the one Dispositivo. Because parallelization
''' is off, they run one after another against it.
''' </summary>
<CollectionDefinition("Dispositivo")>
Public Class CollezioneDispositivo
    Implements ICollectionFixture(Of Dispositivo)
End Class

''' <summary>
''' Chiude i dialoghi aperti dal programma: i messaggi con OK (testo in Messaggi), i dialoghi dei
''' file scrivendo FileDaScegliere e premendo il pulsante di conferma.
''' </summary>
Public Class Dialoghi
    Implements IDisposable
    ''' <summary>
    ''' Holds the text of every message form closed, in order.
    ''' </summary>
    Public ReadOnly Messaggi As New List(Of String)
    ''' <summary>
    ''' Used once: it is set back to Nothing after being typed, so each click picks one file.
    ''' </summary>
    Public FileDaScegliere As String
    Public Lingua As Integer = -1
    ''' <summary>
    ''' A Forms timer ticks on the UI thread, and it also ticks inside the modal loop of ShowDialog.
    ''' That is how dialogs opened by a click get closed.
    ''' </summary>
    Private WithEvents tmr As New Timer With {.Interval = 100}

    Public Sub New()
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        ' Loops over a copy, because closing a form changes OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is frmVisualizzaMessaggio Then
                Messaggi.Add(CType(f, frmVisualizzaMessaggio).lblMessaggio.Text)
                f.DialogResult = DialogResult.OK
            ElseIf TypeOf f Is frmSelezioneLinguaggio Then
                If Lingua >= 0 Then CType(f, frmSelezioneLinguaggio).cmbLingua.SelectedIndex = Lingua
                CType(f, frmSelezioneLinguaggio).btnOK.PerformClick()
            ElseIf f.Modal AndAlso FileDaScegliere IsNot Nothing Then
                Dim nome = Tutti(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                If nome IsNot Nothing Then
                    nome.Text = FileDaScegliere
                    FileDaScegliere = Nothing
                    CType(f.AcceptButton, Button).PerformClick()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns every control below c, each one followed by its own children, depth first.
    ''' </summary>
    Private Shared Function Tutti(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Tutti(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
    End Sub
End Class
