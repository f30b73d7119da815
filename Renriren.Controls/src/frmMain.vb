Imports System.ComponentModel

''' <summary>
''' The main window: the menu (New, Open, Scan, Settings) along the top, the side bar with the page
''' buttons and the device list on the left, the page on show in the middle and the output messages
''' along the bottom. It scans for panels, keeps the pages of each device, shows the page asked for
''' and checks each selected panel's clock against the computer's.
''' </summary>
Public Class frmMain
    Inherits Container

    ''' <summary>
    ''' Which program the window belongs to.
    ''' </summary>
    Public Enum AppType
        PanelsPro
    End Enum

    ''' <summary>
    ''' A panel clock further than this from the computer's (in seconds) is offered a reset.
    ''' </summary>
    Private Const TimeTolerance As Integer = 60

    Protected WithEvents pnlSideBar As SideBar
    Protected WithEvents pnlMenu As MenuPanel
    Protected WithEvents Scanner As PortScanner
    Protected WithEvents bgwTimeCheck As BackgroundWorker

    Private ReadOnly pnlPages As Panel
    Private ReadOnly txtOutput As TextBox
    Private _activePage As Page

    ''' <summary>The pages of each device, made by SetUpPages.</summary>
    Protected CalibratePages As New Dictionary(Of Renriren.Device.Device, Page)
    Protected ConfigurationPages As New Dictionary(Of Renriren.Device.Device, Page)
    Protected StatusPages As New Dictionary(Of Renriren.Device.Device, Page)
    Protected SummaryPages As New Dictionary(Of Renriren.Device.Device, Page)

    ''' <summary>True while a scan runs.</summary>
    Protected Property Scanning As Boolean

    ''' <summary>The device selected in this window.</summary>
    Protected Property Device As Renriren.Device.Device

    ''' <summary>The page shown when no device is selected.</summary>
    Protected Property HomePage As Page
    Protected Property LoggingPage As Page
    Protected Property ServicePage As Page
    Protected Property ReportsPage As Page

    ''' <summary>
    ''' The licence level the window itself asks for (none); the installed one is LicenseManager.Type.
    ''' </summary>
    Public Property LicenseType As LicenseManager.LicenseType = LicenseManager.LicenseType.None

    Public Sub New()
        AppGlobals.MainForm = Me
        SuspendLayout()
        Text = Application.ProductName
        ClientSize = New Size(1100, 720)
        MinimumSize = New Size(800, 500)
        StartPosition = FormStartPosition.CenterScreen

        pnlPages = New Panel With {.Name = "pnlPages", .Dock = DockStyle.Fill}
        pnlSideBar = New SideBar With {.Name = "pnlSideBar", .Dock = DockStyle.Left}
        txtOutput = New TextBox With {.Name = "txtOutput", .Dock = DockStyle.Bottom, .Height = 110, .Multiline = True,
                                      .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .BorderStyle = BorderStyle.FixedSingle}
        pnlMenu = New MenuPanel With {.Name = "pnlMenu", .Dock = DockStyle.Top}
        ' The control added last docks first: the menu spans the top, the messages the bottom.
        Controls.Add(pnlPages)
        Controls.Add(pnlSideBar)
        Controls.Add(txtOutput)
        Controls.Add(pnlMenu)

        bgwTimeCheck = New BackgroundWorker()

        Dim home As New Page With {.Name = "pgHome"}
        home.Controls.Add(New Label With {.Identifier = "Home", .Text = "[Home]", .Dock = DockStyle.Fill,
                                          .TextAlign = ContentAlignment.MiddleCenter})
        HomePage = home
        ResumeLayout(False)
        SetActivePage(HomePage)
    End Sub

    Public Overridable ReadOnly Property Type As AppType
        Get
            Return AppType.PanelsPro
        End Get
    End Property

    ''' <summary>
    ''' The page on show.
    ''' </summary>
    Protected ReadOnly Property ActivePage As Page
        Get
            Return _activePage
        End Get
    End Property

    ''' <summary>
    ''' The user database at UserDatabaseComms.UserDatabasePath, through the program's GetDatabaseComms.
    ''' </summary>
    Friend Function OpenUserDatabase() As UserDatabaseComms
        Return GetDatabaseComms(UserDatabaseComms.UserDatabasePath)
    End Function

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        AppGlobals.ActiveLanguage.UpdateTree(Me)
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        If AppGlobals.AppSettings.ScanOnStartup Then ScanPorts()
    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)
        If e.Cancel Then Exit Sub
        If Scanner IsNot Nothing AndAlso Scanning Then Scanner.StopScan()
        If _activePage IsNot Nothing Then _activePage.Deinit()
    End Sub

    ''' <summary>
    ''' Writes a line to the output-message area (from any thread).
    ''' </summary>
    Friend Sub AddOutput(line As String)
        If txtOutput.InvokeRequired Then
            txtOutput.BeginInvoke(New Action(Of String)(AddressOf AddOutput), line)
        Else
            txtOutput.AppendText(line & Environment.NewLine)
        End If
    End Sub

    Friend Sub SetUILock(b As Boolean)
        pnlMenu.Enabled = Not b
        pnlSideBar.Enabled = Not b
        UseWaitCursor = b
    End Sub

#Region "Menu"

    Private Sub pnlMenu_NewClicked(sender As Object, e As EventArgs) Handles pnlMenu.NewClicked
        RequestNew()
    End Sub

    Private Sub pnlMenu_OpenClicked(sender As Object, e As EventArgs) Handles pnlMenu.OpenClicked
        RequestOpen()
    End Sub

    Private Sub pnlMenu_ScanClicked(sender As Object, e As EventArgs) Handles pnlMenu.ScanClicked
        ScanPorts()
    End Sub

    Private Sub pnlMenu_SettingsClicked(sender As Object, e As EventArgs) Handles pnlMenu.SettingsClicked
        Using dlg = GetSettingsDialog()
            If dlg IsNot Nothing Then dlg.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Makes a new setup. The program overrides it with its own dialogs, since only it knows the panel
    ''' types it can create.
    ''' </summary>
    Protected Overridable Sub RequestNew()
    End Sub

    ''' <summary>
    ''' Opens a saved setup. The program overrides it with its own dialogs and device factory.
    ''' </summary>
    Protected Overridable Sub RequestOpen()
    End Sub

    ''' <summary>
    ''' The settings dialog of the program (Nothing: the program has none).
    ''' </summary>
    Protected Overridable Function GetSettingsDialog() As Dialog
        Return Nothing
    End Function

    ''' <summary>
    ''' The user database reached through factory.
    ''' </summary>
    Protected Overridable Function GetDatabaseComms(factory As IDatabaseConnectionFactory) As UserDatabaseComms
        Return New UserDatabaseComms(factory)
    End Function

    ''' <summary>
    ''' The user database in the file at path.
    ''' </summary>
    Protected Overridable Function GetDatabaseComms(path As String) As UserDatabaseComms
        Return New UserDatabaseComms() With {.DatabasePath = path}
    End Function

#End Region

#Region "Scanning"

    ''' <summary>
    ''' Scans the ports of the settings for panels with the port scanner.
    ''' </summary>
    Protected Overridable Sub ScanPorts()
        If Scanning Then Exit Sub
        Scanner = New PortScanner(Nothing, Nothing)
        DoScan(Scanner)
    End Sub

    ''' <summary>
    ''' Gives scanner the ports, rates, address range and stop-on-first of the settings (copied now,
    ''' so the settings may change once this returns) and starts it.
    ''' </summary>
    Protected Sub DoScan(scanner As PortScanner)
        Dim s = AppGlobals.AppSettings
        scanner.COMPorts = New List(Of String)(s.COMPorts)
        scanner.BaudRates = New List(Of String)(s.BaudRates)
        scanner.MinModbusAddress = s.MinModbusAddress
        scanner.MaxModbusAddress = s.MaxModbusAddress
        scanner.StopScanOnFirst = s.StopScanOnFirst
        ' A GasMonitor has no address: its ports are probed once each.
        If TypeOf scanner Is GasMonitorScanner Then scanner.MaxModbusAddress = scanner.MinModbusAddress
        Scanning = True
        pnlSideBar.SetScanning(True)
        scanner.Scan()
    End Sub

    ''' <summary>
    ''' The stop button of the side bar. Not hooked up here: the program's window handles the event
    ''' itself (with Handles), so that one click runs this once.
    ''' </summary>
    Protected Overridable Sub pnlSideBar_ScanStopRequested(sender As Object, e As EventArgs)
        If Scanner IsNot Nothing Then Scanner.StopScan()
    End Sub

    ''' <summary>
    ''' A panel was found: with auto-accept and no active device it becomes active, otherwise it is
    ''' added to the side bar's list.
    ''' </summary>
    Private Sub Scanner_DeviceDetected(sender As Object, e As DeviceEventArgs) Handles Scanner.DeviceDetected
        If InvokeRequired Then
            BeginInvoke(New Action(Of Object, DeviceEventArgs)(AddressOf Scanner_DeviceDetected), sender, e)
            Exit Sub
        End If
        AppGlobals.OutMsg("DeviceDetected", True)
        AppGlobals.OutMsg(SideBar.DeviceText(e.Device), False)
        If AppGlobals.AppSettings.AutoAcceptFirst AndAlso AppGlobals.ActiveDevice Is Nothing Then
            SetActiveDevice(e.Device)
        Else
            pnlSideBar.AddDevice(e.Device, True)
        End If
    End Sub

    ''' <summary>
    ''' The end of a scan: the scanning state is cleared, the devices found are listed and, when the
    ''' list is still empty, the user is told that none was found.
    ''' </summary>
    Protected Overridable Sub ScanComplete(sender As Object, e As DeviceListEventArgs) Handles Scanner.ScanComplete
        If InvokeRequired Then
            BeginInvoke(New Action(Of Object, DeviceListEventArgs)(AddressOf ScanComplete), sender, e)
            Exit Sub
        End If
        Scanning = False
        pnlSideBar.SetScanning(False)
        For Each dev In e.Devices
            pnlSideBar.AddDevice(dev, False)
        Next
        If Not pnlSideBar.HasDevices Then
            AppGlobals.OutMsg("No devices found...", False)
            AppGlobals.RenrirenMessageBox(Me, "No devices found...", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If
    End Sub

#End Region

#Region "Devices and pages"

    ''' <summary>
    ''' Makes dev the active device: it joins the side bar's list, gets its pages (SetUpPages) and is
    ''' selected (SelectDevice).
    ''' </summary>
    Public Sub SetActiveDevice(dev As Renriren.Device.Device)
        If dev IsNot Nothing Then
            pnlSideBar.AddDevice(dev, False)
            SetUpPages(dev)
        End If
        SelectDevice(dev)
    End Sub

    ''' <summary>
    ''' Puts dev's pages on the side-bar buttons and gives them the device.
    ''' </summary>
    Protected Overridable Sub SetUpPages(dev As Renriren.Device.Device)
        For Each pair In {Tuple.Create(pnlSideBar.btnSummary, SummaryPages), Tuple.Create(pnlSideBar.btnStatus, StatusPages),
                          Tuple.Create(pnlSideBar.btnConfiguration, ConfigurationPages), Tuple.Create(pnlSideBar.btnCalibration, CalibratePages)}
            Dim page As Page = Nothing
            pair.Item1.Page = If(pair.Item2.TryGetValue(dev, page), page, Nothing)
            If page IsNot Nothing Then page.SetDevice(dev)
        Next
    End Sub

    ''' <summary>
    ''' Selects dev: it becomes the active device, its summary page (or the home page) is shown and
    ''' its clock is checked.
    ''' </summary>
    Protected Overridable Sub SelectDevice(dev As Renriren.Device.Device)
        Device = dev
        AppGlobals.ActiveDevice = dev
        pnlSideBar.SetActiveDevice()
        pnlMenu.SetActiveDevice()
        If dev IsNot Nothing AndAlso SummaryPages.ContainsKey(dev) Then
            SetActivePage(SummaryPages(dev))
        Else
            SetActivePage(HomePage)
        End If
        If dev IsNot Nothing AndAlso Not bgwTimeCheck.IsBusy Then bgwTimeCheck.RunWorkerAsync(dev)
    End Sub

    ''' <summary>
    ''' Shows page (the home page for Nothing) in place of the page on show, which is told by Deinit.
    ''' </summary>
    Public Sub SetActivePage(page As Page)
        If page Is Nothing Then page = HomePage
        If page Is _activePage Then Exit Sub
        If _activePage IsNot Nothing Then
            _activePage.Deinit()
            pnlPages.Controls.Remove(_activePage)
        End If
        _activePage = page
        page.Dock = DockStyle.Fill
        pnlPages.Controls.Add(page)
        page.Init()
        pnlSideBar.ShowActivePage(page)
    End Sub

    Private Sub pnlSideBar_PageRequested(page As Page) Handles pnlSideBar.PageRequested
        SetActivePage(page)
    End Sub

    Private Sub pnlSideBar_DeviceRequested(dev As Renriren.Device.Device) Handles pnlSideBar.DeviceRequested
        SetActiveDevice(dev)
    End Sub

    ''' <summary>
    ''' Asks the main window's side bar for the voting page (raises its AcknowledgeVoting).
    ''' </summary>
    Public Shared Sub SendSideBarToVoting()
        Dim f = AppGlobals.MainForm
        If f Is Nothing Then Exit Sub
        If f.InvokeRequired Then
            f.BeginInvoke(New MethodInvoker(AddressOf SendSideBarToVoting))
        Else
            f.pnlSideBar.RaiseAcknowledgeVoting()
        End If
    End Sub

    ''' <summary>
    ''' Asks the main window's side bar for the configuration page (raises its AcknowledgeConfiguration).
    ''' </summary>
    Public Shared Sub SendSideBarToConfiguration()
        Dim f = AppGlobals.MainForm
        If f Is Nothing Then Exit Sub
        If f.InvokeRequired Then
            f.BeginInvoke(New MethodInvoker(AddressOf SendSideBarToConfiguration))
        Else
            f.pnlSideBar.RaiseAcknowledgeConfiguration()
        End If
    End Sub

#End Region

#Region "Clock check"

    ''' <summary>
    ''' Reads the clock of the panel passed (a real panel, not a setup) next to the computer's.
    ''' </summary>
    Private Sub bgwTimeCheck_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwTimeCheck.DoWork
        Dim dev = TryCast(e.Argument, Renriren.Device.Device)
        If dev Is Nothing OrElse dev.IsVirtual Then Exit Sub
        Dim panelTime = dev.GetDateTime()
        e.Result = Tuple.Create(dev, panelTime, Date.Now)
    End Sub

    ''' <summary>
    ''' When the panel's clock is more than a minute off, offers to set it to the computer's time.
    ''' </summary>
    Private Sub bgwTimeCheck_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwTimeCheck.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            AppGlobals.OutMsg(e.Error.Message, False)
            Exit Sub
        End If
        Dim r = TryCast(e.Result, Tuple(Of Renriren.Device.Device, Date, Date))
        If r Is Nothing OrElse r.Item2 = Date.MinValue Then Exit Sub
        If Math.Abs((r.Item2 - r.Item3).TotalSeconds) <= TimeTolerance Then Exit Sub
        Dim question = String.Format(AppGlobals.ActiveLanguage.LoadString("SetPanelTime"), r.Item2, r.Item3)
        If AppGlobals.RenrirenMessageBox(Me, question, "DEFAULT", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.Yes Then
            If Not r.Item1.SetDateTime(Date.Now) Then AppGlobals.OutMsg("WriteTimeFailure", True)
        End If
    End Sub

#End Region

End Class
