<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the simulated module (stubs/device/device.sh with zlink1.regs) on DEVICE_PORT
''' (default /dev/ttyUSB0) for the tests that talk to it, and stops it at the end.
''' </summary>
Public Class DeviceFixture
    Implements IDisposable

    Public Shared ReadOnly Property Port As String
        Get
            Dim p As String = Environment.GetEnvironmentVariable("DEVICE_PORT")
            Return If(String.IsNullOrEmpty(p), "/dev/ttyUSB0", p)
        End Get
    End Property

    ''' <summary>The device's dump of its registers after each write.</summary>
    Public Shared ReadOnly Property DumpFile As String
        Get
            Return "/tmp/zdev." & Path.GetFileName(Port) & ".regs"
        End Get
    End Property

    Public Shared Function Repo() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(d, "stubs", "device"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        End While
        Return d
    End Function

    Public Shared Sub Device(ByVal args As String)
        Dim psi As New ProcessStartInfo("bash", Path.Combine(Repo(), "stubs", "device", "device.sh") & " " & args)
        psi.UseShellExecute = False
        psi.EnvironmentVariables("DEVICE_PORT") = Port
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Starts the device again from the register file (a fresh table).</summary>
    Public Shared Sub Restart()
        ' A pair stopped just before may still be removing its link while the new one makes it:
        ' stop, wait, start, and start again until the port stays there.
        For i = 1 To 5
            Device("stop")
            Threading.Thread.Sleep(500)
            Device("start " & Path.Combine(Repo(), "stubs", "device", "zlink1.regs"))
            Threading.Thread.Sleep(300)
            If File.Exists(Port) Then Exit For
        Next
    End Sub

    ''' <summary>The device's registers as last dumped (empty before any write).</summary>
    Public Shared Function Registri() As Dictionary(Of Integer, Integer)
        Dim r As New Dictionary(Of Integer, Integer)
        If File.Exists(DumpFile) Then
            For Each l As String In File.ReadAllLines(DumpFile)
                Dim t() As String = l.Split(" "c)
                r(CInt(t(0))) = CInt(t(1))
            Next
        End If
        Return r
    End Function

    Public Sub New()
        Restart()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Device("stop")
    End Sub
End Class

<CollectionDefinition("device")>
Public Class DeviceCollection
    Implements ICollectionFixture(Of DeviceFixture)
End Class
