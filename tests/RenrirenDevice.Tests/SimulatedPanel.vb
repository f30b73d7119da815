Imports System.IO
Imports Renriren.Device
Imports Xunit

''' <summary>
''' A panel stand-in (stubs/PanelSim, e.g. "vortex 5 25") put on a pseudo-terminal link by socat, and a
''' DeviceFactory whose ports list that link. Needs the LD_PRELOAD shim like every serial test.
''' </summary>
Friend NotInheritable Class SimulatedPanel
    Implements IDisposable

    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "sim-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Socat As Process
    Public ReadOnly Port As String

    Public Sub New(arguments As String)
        Directory.CreateDirectory(Dir)
        Port = Path.Combine(Dir, "ttyUSB")
        Dim sim = Path.Combine(RepoRoot(), "stubs", "PanelSim", "bin", "Debug", "net48", "PanelSim.exe")
        Assert.True(File.Exists(sim), "build stubs/PanelSim first: " & sim)
        Socat = Process.Start(New ProcessStartInfo("socat", $"PTY,link={Port},raw,echo=0 EXEC:""mono {sim} {arguments}""") With {.UseShellExecute = False})
        Dim waited = 0
        Do Until File.Exists(Port)
            Threading.Thread.Sleep(20)
            waited += 20
            If waited > 5000 Then Throw New TimeoutException("socat made no pty")
        Loop
        PtyPair.HandShake()
    End Sub

    Private Shared Function RepoRoot() As String
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until dir Is Nothing OrElse File.Exists(Path.Combine(dir.FullName, "PanelsPro.sln"))
            dir = dir.Parent
        Loop
        Return dir.FullName
    End Function

    ''' <summary> A factory whose links accept this panel's port </summary>
    Public Function Factory() As DeviceFactory
        Return New DeviceFactory With {.ConnectionFactory = New PtyConnectionFactory(Port)}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim sp As IO.Ports.SerialPort = Nothing
        If AppGlobals.COMPorts.TryRemove(Port, sp) AndAlso sp.IsOpen Then sp.Close()
        If Not Socat.HasExited Then Socat.Kill()
        Socat.WaitForExit(2000)
        Socat.Dispose()
        Try
            Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub
End Class
