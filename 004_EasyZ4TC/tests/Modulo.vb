<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The simulated module (stubs/device/device.sh) on DEVICE_PORT (default /dev/ttyUSB0), started
''' from stubs/device/z4tc.regs for the whole test run and stopped at the end.
''' </summary>
Public Class Modulo
    Implements IDisposable

    Public Shared ReadOnly Property Porta As String
        Get
            Dim p = Environment.GetEnvironmentVariable("DEVICE_PORT")
            Return If(String.IsNullOrEmpty(p), "/dev/ttyUSB0", p)
        End Get
    End Property

    Public Shared ReadOnly Property Radice As String
        Get
            For Each inizio In {AppDomain.CurrentDomain.BaseDirectory, Directory.GetCurrentDirectory()}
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
        Avvia()
    End Sub

    ''' <summary>
    ''' (Re)starts the device from z4tc.regs, so every test begins from the same table; modifiche
    ''' changes some registers, indirizzo is its slave address.
    ''' </summary>
    Public Shared Sub Avvia(Optional modifiche As Dictionary(Of Integer, Integer) = Nothing, Optional indirizzo As Integer = 1)
        Dim nome = Path.Combine(Radice, "stubs", "device", "z4tc.regs")
        If modifiche IsNot Nothing Then
            Dim righe As New List(Of String)(File.ReadAllLines(nome))
            For Each m In modifiche
                righe.Add(m.Key & " " & m.Value)
            Next
            nome = Path.Combine(Path.GetTempPath(), "z4tc-test.regs")
            File.WriteAllLines(nome, righe)
        End If
        Device("start " & nome & " " & indirizzo)
        ' The slave may take a moment to start: wait until it answers.
        Dim seriale As New Controlli.clsSeriale()
        Dim rtu As New Controlli.clsModbus() With {.Address = indirizzo, .Timeout = 300}
        rtu.Modbus_setSerial(seriale)
        Dim fine = DateTime.Now.AddSeconds(10)
        Do While DateTime.Now < fine
            Try
                seriale.Serial_Open(Porta, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
                If rtu.Read_Holding_Registers(0, 1).Length = 1 Then Exit Do
            Catch ex As IOException
                Threading.Thread.Sleep(100)
            Finally
                seriale.Serial_Close()
            End Try
        Loop
    End Sub

    Private Shared Sub Device(argomenti As String)
        Dim psi As New Diagnostics.ProcessStartInfo("bash", Path.Combine(Radice, "stubs", "device", "device.sh") & " " & argomenti) With {.UseShellExecute = False}
        psi.EnvironmentVariables("DEVICE_PORT") = Porta
        Using p = Diagnostics.Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>A register of the device as dumped after its last write (0 when absent).</summary>
    Public Shared Function Registro(n As Integer) As Integer
        Dim nome = "/tmp/zdev." & Path.GetFileName(Porta) & ".regs"
        If File.Exists(nome) Then
            For Each riga In File.ReadAllLines(nome)
                Dim c = riga.Split(" "c)
                If CInt(c(0)) = n Then Return CInt(c(1))
            Next
        End If
        Return 0
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Device("stop")
    End Sub
End Class

<CollectionDefinition("Modulo")>
Public Class ModuloCollection
    Implements ICollectionFixture(Of Modulo)
End Class

''' <summary>
''' Answers the modal dialogs the program opens while a test pumps messages: message boxes get
''' Risposta (their text is kept in Messaggi), the language dialog gets Lingua, a file dialog gets
''' NomeFile.
''' </summary>
Public Class Risponditore
    Implements IDisposable
    Private WithEvents t As New Timer With {.Interval = 100}
    Public ReadOnly Messaggi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.OK
    Public Lingua As Integer = 0
    Public NomeFile As String

    Public Sub New()
        t.Start()
    End Sub

    Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is frmVisualizzaMessaggio Then
                Dim m = DirectCast(f, frmVisualizzaMessaggio)
                Messaggi.Add(m.lblMessaggio.Text)
                m.DialogResult = Risposta
            ElseIf TypeOf f Is frmSelezioneLinguaggio Then
                Dim l = DirectCast(f, frmSelezioneLinguaggio)
                l.cmbLingua.SelectedIndex = Lingua
                l.btnOK.PerformClick()
            ElseIf NomeFile IsNot Nothing AndAlso f.GetType().FullName.EndsWith("DialogForm") Then
                ' Mono's file dialog: the editable combo is the file name, the button that is not
                ' Cancel or Help accepts it.
                Dim controlli = f.Controls.Cast(Of Control)()
                controlli.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = NomeFile
                NomeFile = Nothing
                controlli.OfType(Of Button)().First(Function(b) b.Text <> "Cancel" AndAlso b.Text <> "Help").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Pumps messages until cond holds or the time runs out; the result of cond.</summary>
    Public Shared Function Attendi(cond As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim fine = DateTime.Now.AddMilliseconds(ms)
        Do Until cond() OrElse DateTime.Now > fine
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return cond()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Stop()
        t.Dispose()
    End Sub
End Class
