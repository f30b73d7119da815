Imports System.Reflection
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Finding panels from the main window against the panel stand-ins: the family scanners of Main
''' started through DoScan with the scan settings, each panel found going to the side bar or, with
''' auto-accept, becoming the active panel with its Summary shown and its clock checked; a port with
''' no panel; a scan stopped from the side bar. Only the links are the tests' own (pty names).
''' </summary>
<Collection("AppGlobals")>
Public Class FindPanelsTests
    Implements IDisposable

    Private ReadOnly Saved As Settings = AppGlobals.AppSettings
    Private ReadOnly Keep As Object() = {New List(Of String)(Saved.BaudRates), New List(Of String)(Saved.COMPorts),
                                        Saved.MinModbusAddress, Saved.MaxModbusAddress, Saved.AutoAcceptFirst}
    Private ReadOnly Window As New ScanWindow()
    Private ReadOnly Messages As New List(Of String)

    Public Sub New()
        AppGlobals.ActiveDevice = Nothing
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Close()
        Window.Dispose()
        AppGlobals.ActiveDevice = Nothing
        AppGlobals.MainForm = Nothing
        Saved.BaudRates = DirectCast(Keep(0), List(Of String))
        Saved.COMPorts = DirectCast(Keep(1), List(Of String))
        Saved.MinModbusAddress = CInt(Keep(2))
        Saved.MaxModbusAddress = CInt(Keep(3))
        Saved.AutoAcceptFirst = CBool(Keep(4))
    End Sub

    ''' <summary>
    ''' Scans port for family as dlgScan leaves the settings, through the scanner Main uses for it
    ''' (Gasmaster: the 9600 port scanner), and waits for the chain to end. Message boxes are noted
    ''' and answered with Yes/OK. Gives the devices the scanner reported.
    ''' </summary>
    Private Function Scan(family As String, port As String, factory As DeviceFactory, first As Integer, last As Integer,
                          Optional during As Action = Nothing) As List(Of Device)
        Saved.BaudRates = New List(Of String) From {family}
        Saved.COMPorts = New List(Of String) From {port}
        Saved.MinModbusAddress = first
        Saved.MaxModbusAddress = last
        Dim scanner As PortScanner
        If family = "GasMaster" Then
            Saved.BaudRates = New List(Of String) From {"9600"}
            scanner = New PortScanner(factory, New PtyConnectionFactory(port))
            Window.PortScanner = scanner
        Else
            scanner = Window.FamilyScanner(If(family = "GasMonitor", "GasMonScanner", "VortexScanner"))
            scanner.Factory = factory
        End If
        ' The scan's workers, and those of the pages a found panel opens, report back through this
        ' thread's message loop, pumped by WaitFor. (Under the test framework's own context, a report
        ' still queued when the test returns would be waited for, with no loop left to run it.)
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim found As New List(Of Device)
        AddHandler scanner.DeviceDetected, Sub(s, e) found.Add(e.Device)
        WithModals(Sub()
                       Window.Start(scanner)
                       If during IsNot Nothing Then during()
                       WaitFor(Function() Not Window.IsScanning)
                   End Sub,
                   Function(f)
                       If f.GetType().Name <> "MessageDialog" Then Return False
                       Messages.Add(String.Join(" ", FindAll(Of Windows.Forms.Label)(f).Where(Function(l) l.Text <> f.Text).Select(Function(l) l.Text)).Trim())
                       f.DialogResult = DialogResult.Yes
                       Return True
                   End Function)
        Return found
    End Function

    <Theory>
    <InlineData("GasMonitor", "gasmonitor", GetType(GasMonitor), GetType(PanelsPro.sumGasMonitor))>
    <InlineData("Vortex", "vortex 5", GetType(Vortex), GetType(PanelsPro.sumVortex))>
    <InlineData("GasMaster", "gasmaster3 5", GetType(GasmasterIII), GetType(PanelsPro.sumGasmaster))>
    Public Sub EachFamilyIsListedInTheSideBarAndSelectingItShowsItsSummary(family As String, panelArgs As String, deviceType As Type, summaryType As Type)
        Saved.AutoAcceptFirst = False
        Using panel As New SimulatedPanel(panelArgs)
            Dim dev = Assert.Single(Scan(family, panel.Port, panel.Factory(), 4, 5))
            Assert.IsType(deviceType, dev)
            Assert.False(String.IsNullOrEmpty(dev.Serial))
            Assert.Null(AppGlobals.ActiveDevice)
            Assert.Contains(Window.Listed(), Function(t) t.Contains(dev.Identifier) AndAlso t.Contains(panel.Port))

            Window.SetActiveDevice(dev)
            Assert.Same(dev, AppGlobals.ActiveDevice)
            Assert.IsType(summaryType, Assert.IsType(Of PanelsPro.pgSummary)(Window.Shown).Summary)
            ' The clock check runs and, the clocks agreeing, asks nothing.
            WaitFor(Function() Not Window.CheckingClock)
            Assert.Empty(Messages)

            ' Found again, the panel keeps its one entry.
            Assert.Single(Scan(family, panel.Port, panel.Factory(), 4, 5))
            Assert.Single(Window.Listed())
        End Using
    End Sub

    <Fact>
    Public Sub FirstPanelIsAcceptedAndItsClockSetWhenOff()
        Saved.AutoAcceptFirst = True
        Using panel As New SimulatedPanel("gasmonitor")
            Assert.True(panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600).SetDateTime(Date.Now.AddHours(-2)))

            Dim dev = Assert.Single(Scan("GasMonitor", panel.Port, panel.Factory(), 1, 1,
                                         Sub() WaitFor(Function() Messages.Count > 0)))
            Assert.Same(dev, AppGlobals.ActiveDevice)
            Assert.IsType(Of PanelsPro.sumGasMonitor)(Assert.IsType(Of PanelsPro.pgSummary)(Window.Shown).Summary)
            ' The clock check offered the computer's time, and Yes set it.
            Assert.Contains(Messages, Function(m) m.Contains(Date.Now.Year.ToString()))
            Dim clock = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600).GetDateTime()
            Assert.InRange((clock - Date.Now).TotalSeconds, -60, 60)
        End Using
    End Sub

    <Fact>
    Public Sub PortWithNoPanelEndsWithNoDevicesFound()
        Using pty As New PtyPair()
            PtyPair.HandShake()
            Dim factory As New DeviceFactory With {.ConnectionFactory = New PtyConnectionFactory(pty.End1)}
            Assert.Empty(Scan("Vortex", pty.End1, factory, 1, 1))
            Assert.Equal({"No devices found..."}, Messages)
            Assert.Empty(Window.Listed())
            Assert.Null(AppGlobals.ActiveDevice)
        End Using
    End Sub

    <Fact>
    Public Sub StoppedScanEndsBeforeItsRange()
        Using pty As New PtyPair()
            PtyPair.HandShake()
            Dim factory As New DeviceFactory With {.ConnectionFactory = New PtyConnectionFactory(pty.End1)}
            Dim watch = Stopwatch.StartNew()
            ' Twenty silent addresses take a second or more each; Stop scan ends the chain after the one under way.
            Scan("Vortex", pty.End1, factory, 1, 20, Sub() Window.ClickStopScan())
            Assert.InRange(watch.ElapsedMilliseconds, 0, 15000)
            Assert.Contains(Messages, Function(m) m = "No devices found...")
        End Using
    End Sub

End Class

''' <summary> The main window with the scanning members it keeps to itself open to the tests </summary>
Friend Class ScanWindow
    Inherits PanelsPro.Main

    ''' <summary> Main's own GasMonScanner or VortexScanner </summary>
    Public Function FamilyScanner(name As String) As PortScanner
        Return DirectCast(GetType(PanelsPro.Main).GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Me), PortScanner)
    End Function

    Public Sub Start(scanner As PortScanner)
        DoScan(scanner)
    End Sub

    Public Property PortScanner As PortScanner
        Get
            Return Scanner
        End Get
        Set(value As PortScanner)
            Scanner = value
        End Set
    End Property

    Public ReadOnly Property IsScanning As Boolean
        Get
            Return Scanning
        End Get
    End Property

    Public ReadOnly Property CheckingClock As Boolean
        Get
            Return bgwTimeCheck.IsBusy
        End Get
    End Property

    Public ReadOnly Property Shown As Page
        Get
            Return ActivePage
        End Get
    End Property

    ''' <summary> The texts of the side bar's device list </summary>
    Public Function Listed() As String()
        Return FindAll(Of Windows.Forms.ListBox)(pnlSideBar).Single().Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    Public Sub ClickStopScan()
        FindAll(Of Renriren.Controls.Button)(pnlSideBar).Single(Function(b) b.Identifier = "StopScan").PerformClick()
    End Sub
End Class
