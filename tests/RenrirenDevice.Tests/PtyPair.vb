Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports Renriren.Device

''' <summary>
''' Two linked pseudo-terminals made by socat: the library opens End1 as its serial port, the test
''' plays the panel on End2 (raw file access). Mono needs the LD_PRELOAD shim (stubs/libttyshim.so)
''' to open a pty as a SerialPort. Never a real port: /dev/ttyS0 is this machine's console.
''' </summary>
Public NotInheritable Class PtyPair
    Implements IDisposable

    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "pty-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Socat As Process
    Public ReadOnly End1 As String
    Public ReadOnly End2 As String

    Public Sub New()
        Directory.CreateDirectory(Dir)
        End1 = Path.Combine(Dir, "lib")
        End2 = Path.Combine(Dir, "panel")
        Socat = Process.Start(New ProcessStartInfo("socat", $"PTY,link={End1},raw,echo=0 PTY,link={End2},raw,echo=0") With {.UseShellExecute = False})
        Dim waited = 0
        Do Until File.Exists(End1) AndAlso File.Exists(End2)
            Threading.Thread.Sleep(20)
            waited += 20
            If waited > 5000 Then Throw New TimeoutException("socat made no pty pair")
        Loop
    End Sub

    ''' <summary> The panel side, opened for reading and writing </summary>
    Public Function OpenPanelSide() As FileStream
        Return New FileStream(End2, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim port As SerialPort = Nothing
        If AppGlobals.COMPorts.TryRemove(End1, port) AndAlso port.IsOpen Then port.Close()
        If Not Socat.HasExited Then Socat.Kill()
        Socat.WaitForExit(2000)
        Socat.Dispose()
        Try
            Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub

    ''' <summary> Makes the program's HandShakeObject as Main.New does </summary>
    Public Shared Sub HandShake()
        Dim asm = If(Assembly.GetEntryAssembly(), GetType(HandShakeObject).Assembly)
        Dim product = New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(asm).ProductName
        Using sha1 = New Security.Cryptography.SHA1CryptoServiceProvider
            Dim obj = New HandShakeObject(Convert.ToBase64String(sha1.ComputeHash(BitConverter.GetBytes(product.GetHashCode))))
        End Using
    End Sub
End Class

''' <summary> Lists exactly the given port names, so the library accepts a pty link as a port </summary>
Public Class PtyConnectionFactory
    Implements IConnectionFactory

    Private ReadOnly Names As List(Of String)

    Public Sub New(ParamArray names() As String)
        Me.Names = names.ToList()
    End Sub

    Public Function GetMaster(port As SerialPort) As Object Implements IConnectionFactory.GetMaster
        Return New GasMonMaster(port)
    End Function

    Public Function GetCOMPort(name As String) As SerialPort Implements IConnectionFactory.GetCOMPort
        Return New SerialPort(name)
    End Function

    Public Function GetCOMPortList() As List(Of String) Implements IConnectionFactory.GetCOMPortList
        Return New List(Of String)(Names)
    End Function
End Class
