' Runs the Panels Pro main window on top of the shared frmMain base, adding device-family
' scanning, per-device pages and setup creation or opening. A scan starts in ScanPorts with the
' first family ticked in the settings list; ScanComplete then chains to the next family until none
' is left. The handlers share CancellationFlag and the inherited Scanning state, so a stop request
' ends the chain at the next completion. SetUpPages must fill the page caches for a device before
' SelectDevice looks its pages up.
Imports Renriren.Controls
Imports Renriren.Device


Public Class Main
    Inherits frmMain


    Private WithEvents GasMonScanner As New GasMonitorScanner
    Private WithEvents VortexScanner As New VortexScanner
    ''' <summary>
    ''' Set by a stop request and read by ScanComplete to end the family chain; ScanPorts clears it
    ''' at the start of each scan.
    ''' </summary>
    Private CancellationFlag As Boolean = False
    ''' <summary>
    ''' Holds one voting page per device, so a device keeps the same page each time it is selected
    ''' again.
    ''' </summary>
    Private RelayPages As New Dictionary(Of Device, pgVoting)

    Private WithEvents Settings As dlgSettings

    Public Overrides ReadOnly Property Type As frmMain.AppType
        Get
            Return AppType.PanelsPro
        End Get
    End Property


    Public Sub New()
        ' KeepAlive stays on only if it was already on and the license is IR3 or higher; any lower
        ' license turns it off.
        AppSettings.KeepAlive = LicenseManager.Type >= LicenseType.IR3 AndAlso AppSettings.KeepAlive

        ' The handshake object is built from the Base64 SHA-1 digest of the bytes of the product
        ' name's hash code.
        Using sha1 = New System.Security.Cryptography.SHA1CryptoServiceProvider
            Dim ProdHash() As Byte = BitConverter.GetBytes(My.Application.Info.ProductName.GetHashCode)
            Dim out = sha1.ComputeHash(ProdHash)
            Dim obj = New HandShakeObject(Convert.ToBase64String(out))
        End Using

        Me.LoggingPage = New pgLogging
        Me.ServicePage = New pgServicing
        Me.ReportsPage = New pgReports
        Me.pnlSideBar.btnEventLogging.Page = Me.LoggingPage
        Me.pnlSideBar.btnService.Page = Me.ServicePage
        Me.pnlSideBar.btnReports.Page = Me.ReportsPage

        Me.Icon = My.Resources.Panels_Pro
        ' AppSettings.BaudRates holds device-family names here, not rates. An empty list is seeded
        ' with both serial families and saved, so the first scan has something to do.
        If AppSettings.BaudRates.Count = 0 Then
            AppSettings.BaudRates.Add("GasMonitor")
            AppSettings.BaudRates.Add("Vortex")

            AppSettings.SaveSettings()
        End If
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Icon = My.Resources.Panels_Pro
    End Sub

    Protected Overrides Sub pnlSideBar_ScanStopRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSideBar.ScanStopRequested
        OutMsg(LoadStr("ScanCancelled"), True)
        If GasMonScanner IsNot Nothing Then GasMonScanner.StopScan()
        If VortexScanner IsNot Nothing Then VortexScanner.StopScan()
        ' All three scanners are stopped, because the user cannot tell which family is running in
        ' the chain.
        If Scanner IsNot Nothing Then Scanner.StopScan()
        CancellationFlag = True
    End Sub

    Private Sub Sidebar_VotingPage() Handles pnlSideBar.AcknowledgeVoting
        SetActivePage(pnlSideBar.btnVoting.Page)
    End Sub

    ''' <summary>
    ''' Causes the voting page to be shown
    ''' </summary>
    Public Shared Sub CallVotingPage()
        SendSideBarToVoting()
    End Sub


    Private Sub Sidebar_ConfigurationPage() Handles pnlSideBar.AcknowledgeConfiguration
        SetActivePage(pnlSideBar.btnConfiguration.Page)
    End Sub

    ''' <summary>
    ''' Causes the configuration page to be shown
    ''' </summary>
    Public Shared Sub CallConfigurationPage()
        SendSideBarToConfiguration()
    End Sub

    Protected Overrides Sub ScanPorts()
        ' A second request made while a scan is running is ignored rather than queued.
        If Scanning Then Exit Sub
        CancellationFlag = False
        Using dlg As New dlgScan

            Scanning = True
            If dlg.ShowDialog = DialogResult.OK Then
                ' With no families selected, the base completion runs at once with an empty device
                ' list.
                If AppSettings.BaudRates.Count = 0 Then
                    Dim e As New DeviceListEventArgs(New List(Of Device)
                    )
                    MyBase.ScanComplete(Nothing, e)
                Else
                    pnlSideBar.SetScanning(True)
                    ' Only the first matching family starts here, in the order GasMonitor, Vortex,
                    ' GasMaster. ScanComplete starts any families that follow.
                    If AppSettings.BaudRates.Contains("GasMonitor") Then
                        DoScan(GasMonScanner)
                    ElseIf AppSettings.BaudRates.Contains("Vortex") Then
                        DoScan(VortexScanner)
                    ElseIf AppSettings.BaudRates.Contains("GasMaster") Then
                        GasMasterScan()
                    End If
                End If

            Else
                ' A cancelled dialog resets the Scanning flag set just above it.
                Scanning = False
            End If
        End Using
    End Sub

    Private Sub GasMasterScan()
        ' The family list is copied aside because a PortScanner reads BaudRates as real rates. The
        ' list is replaced with 9600 for this scan and then put back after DoScan returns.
        Dim savedFamilies As New List(Of String)
        For Each item In AppSettings.BaudRates
            savedFamilies.Add(item)
        Next
        AppSettings.BaudRates.Clear()
        AppSettings.BaudRates.Add("9600")
        Scanner = New PortScanner(Nothing, Nothing)
        DoScan(Scanner)
        AppSettings.BaudRates.Clear()
        For Each Item In savedFamilies
            AppSettings.BaudRates.Add(Item)
        Next
    End Sub

    Private Sub GasMonScanner_DeviceDetected(ByVal sender As Object, ByVal e As DeviceEventArgs) Handles GasMonScanner.DeviceDetected, VortexScanner.DeviceDetected
        Dim Identifier As String = e.Device.Identifier
        Dim COMPort As String = e.Device.COMPort
        Dim Modbus As String = CStr(e.Device.ModbusAddress)
        OutMsg("DeviceDetected", True)
        OutMsg(Identifier & ", " & COMPort & ", Modbus " & Modbus, False)
        ' With auto-accept on, only the first device found while none is active is selected. Any
        ' device found after that goes to the sidebar list.
        If AppSettings.AutoAcceptFirst And ActiveDevice Is Nothing Then
            SetActiveDevice(e.Device)
        Else
            pnlSideBar.AddDevice(e.Device, True)
        End If
    End Sub

    Protected Overrides Sub ScanComplete(ByVal sender As Object, ByVal e As DeviceListEventArgs) Handles GasMonScanner.ScanComplete, VortexScanner.ScanComplete
        ' After a stop request, no further family is started. The scan state is cleared, and an
        ' empty result is reported to the user.
        If CancellationFlag Then
            Scanning = False
            pnlSideBar.SetScanning(False)
            If e.Devices.Count = 0 Then
                AppGlobalsModule.RenrirenMessageBox("No devices found...", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                OutMsg("No devices found...", True)
            End If
        Else
            ' Each sender decides the next step of the chain. For example, with families
            ' {GasMonitor, GasMaster}, GasMonScanner finishing skips Vortex and runs
            ' GasMasterScan. Vortex finishing hands off to the base class unless GasMaster
            ' remains.
            If sender Is Me.Scanner Then
                MyBase.ScanComplete(sender, e)
            ElseIf sender Is VortexScanner Then
                If AppSettings.BaudRates.Contains("GasMaster") Then
                    GasMasterScan()
                Else
                    MyBase.ScanComplete(sender, e)
                End If
            ElseIf sender Is GasMonScanner Then
                If AppSettings.BaudRates.Contains("Vortex") Then
                    DoScan(VortexScanner)
                ElseIf AppSettings.BaudRates.Contains("GasMaster") Then
                    GasMasterScan()
                Else
                    ' When GasMonitor is the last family, the scan is ended here instead of in the
                    ' base completion.
                    Scanning = False
                    pnlSideBar.SetScanning(False)
                    If e.Devices.Count = 0 Then
                        AppGlobalsModule.RenrirenMessageBox("No devices found...", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                        OutMsg("No devices found...", True)
                    End If
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub RequestNew()
        If Scanning Then
            AppGlobals.RenrirenMessageBox(LoadStr("ScanInProgress"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Exit Sub
        End If

        Dim dev As Device = Nothing
        Using dlg As New dlgNewSetup(True)
            dlg.ShowDialog(MainForm)
            ' Unknown means the dialog was closed without choosing a type, so no device is
            ' created.
            If dlg.SelectedType <> DeviceType.Unknown Then
                Using wait As New dlgCreating(dlg.SelectedType, dlg.SetupName)
                    wait.ShowDialog()
                    dev = wait.Device
                End Using
            End If
        End Using
        If dev IsNot Nothing Then SetActiveDevice(dev)
    End Sub

    Protected Overrides Function GetDatabaseComms(ByVal factory As IDatabaseConnectionFactory) As UserDatabaseComms
        Return New PanelUserDatabaseComms(factory, Nothing)
    End Function

    Protected Overrides Function GetDatabaseComms(ByVal path As String) As UserDatabaseComms
        Return New PanelUserDatabaseComms(path, Nothing, Nothing)
    End Function

    Protected Overrides Sub SetUpPages(ByVal dev As Device)
        ' Each page is fetched from its per-device cache or created there. The SetDevice calls
        ' below index those caches directly, so they must run after this lookup.
        Me.pnlSideBar.btnCalibration.Page = CalibratePages.GetOrCreate(Of pgCalibrate)(dev)
        Me.pnlSideBar.btnConfiguration.Page = ConfigurationPages.GetOrCreate(Of pgConfiguration)(dev)
        Me.pnlSideBar.btnStatus.Page = StatusPages.GetOrCreate(Of pgStatus)(dev)
        Me.pnlSideBar.btnVoting.Page = RelayPages.GetOrCreate(dev)
        ' Summary pages are added by hand with the same effect: one page per device, made on first
        ' use.
        If Not Me.SummaryPages.ContainsKey(dev) Then
            Me.SummaryPages.Add(dev, New pgSummary())
        End If
        Me.pnlSideBar.btnSummary.Page = Me.SummaryPages(dev)

        Me.CalibratePages(dev).SetDevice(dev)
        Me.ConfigurationPages(dev).SetDevice(dev)
        Me.StatusPages(dev).SetDevice(dev)
        Me.SummaryPages(dev).SetDevice(dev)
        Me.RelayPages(dev).SetDevice(dev)
    End Sub

    Protected Overrides Sub SelectDevice(ByVal dev As Device)
        Device = dev
        ActiveDevice = dev
        Me.pnlSideBar.SetActiveDevice()
        MyBase.pnlMenu.SetActiveDevice()
        ' The current page is left alone while the service page is open. Otherwise no device goes
        ' to the home page, a virtual device to its configuration page and a real device to its
        ' summary page.
        If Not ActivePage Is ServicePage Then
            If dev Is Nothing Then
                Me.SetActivePage(HomePage)
            ElseIf dev.IsVirtual Then
                Me.SetActivePage(Me.ConfigurationPages(dev))
            Else
                Me.SetActivePage(Me.SummaryPages(dev))
            End If

            ' The time check starts only when the worker is idle. A selection made while it is
            ' busy gets no check of its own.
            If Not bgwTimeCheck.IsBusy Then
                bgwTimeCheck.RunWorkerAsync(dev)
            End If
        End If
    End Sub

    Protected Overrides Function GetSettingsDialog() As Dialog
        Return New dlgSettings
    End Function


    Protected Overrides Sub RequestOpen()
        If Scanning Then
            AppGlobalsModule.RenrirenMessageBox(LoadStr("ScanInProgress"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Exit Sub
        End If

        Dim dev As Device = Nothing
        Using dlg As New dlgOpenSetup
            ' PanelFactory lets the open dialog build Panels Pro devices. A Nothing device means
            ' the dialog closed without opening a setup, and the active device stays as it was.
            dlg.Factory = New PanelFactory
            dlg.ShowDialog(MainForm)
            dev = dlg.Device
        End Using
        If dev IsNot Nothing Then SetActiveDevice(dev)
    End Sub

End Class
