''' <summary>
''' The main window's side bar: a button per page (each shows the Page it holds), the list of the
''' devices found or opened (a click makes one the active device) and, while a scan runs, a stop
''' button.
''' </summary>
Public Class SideBar
    Inherits Panel

    Public ReadOnly btnSummary As New SideBarButton("Summary")
    Public ReadOnly btnStatus As New SideBarButton("Status")
    Public ReadOnly btnConfiguration As New SideBarButton("Configuration")
    Public ReadOnly btnVoting As New SideBarButton("Voting")
    Public ReadOnly btnCalibration As New SideBarButton("Calibration")
    Public ReadOnly btnEventLogging As New SideBarButton("EventLogging")
    Public ReadOnly btnService As New SideBarButton("Service")
    Public ReadOnly btnReports As New SideBarButton("Reports")

    Private ReadOnly lblDevices As New Label With {.Identifier = "Devices", .Text = "[Devices]", .Dock = DockStyle.Top, .Height = 28,
                                                   .TextAlign = ContentAlignment.BottomLeft, .Padding = New Padding(6, 0, 0, 2)}
    Private WithEvents lstDevices As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False, .BorderStyle = BorderStyle.None}
    Private ReadOnly pnlScan As New Panel With {.Dock = DockStyle.Bottom, .Height = 64, .Visible = False}
    Private ReadOnly lblScanning As New Label With {.Identifier = "Scanning", .Text = "[Scanning]", .Dock = DockStyle.Top, .Height = 26,
                                                    .TextAlign = ContentAlignment.MiddleCenter}
    Private WithEvents btnStopScan As New Button With {.Identifier = "StopScan", .Text = "[StopScan]", .Dock = DockStyle.Top, .Height = 32}

    ''' <summary>The user asked to stop the scan.</summary>
    Public Event ScanStopRequested As EventHandler
    ''' <summary>The voting page was asked for (SendSideBarToVoting).</summary>
    Public Event AcknowledgeVoting As EventHandler
    ''' <summary>The configuration page was asked for (SendSideBarToConfiguration).</summary>
    Public Event AcknowledgeConfiguration As EventHandler

    Friend Event PageRequested(page As Page)
    Friend Event DeviceRequested(dev As Renriren.Device.Device)

    Public Sub New()
        Width = 190
        BackgroundStyle = PanelBackgroundStyle.ThemePanel
        BorderRight = True
        pnlScan.Controls.Add(btnStopScan)
        pnlScan.Controls.Add(lblScanning)
        Controls.Add(lstDevices)
        Controls.Add(lblDevices)
        Controls.Add(pnlScan)
        ' Docked to the top in reverse order, so Summary ends up first.
        For Each b In {btnReports, btnService, btnEventLogging, btnCalibration, btnVoting, btnConfiguration, btnStatus, btnSummary}
            AddHandler b.Click, AddressOf PageButton_Click
            Controls.Add(b)
        Next
    End Sub

    Friend ReadOnly Property PageButtons As SideBarButton()
        Get
            Return {btnSummary, btnStatus, btnConfiguration, btnVoting, btnCalibration, btnEventLogging, btnService, btnReports}
        End Get
    End Property

    Private Sub PageButton_Click(sender As Object, e As EventArgs)
        Dim page = DirectCast(sender, SideBarButton).Page
        If page IsNot Nothing Then RaiseEvent PageRequested(page)
    End Sub

    ''' <summary>
    ''' Marks the button of the page on show.
    ''' </summary>
    Friend Sub ShowActivePage(page As Page)
        For Each b In PageButtons
            b.Selected = page IsNot Nothing AndAlso b.Page Is page
        Next
    End Sub

    ''' <summary>
    ''' Shows (True) or hides the scanning note and its stop button.
    ''' </summary>
    Public Sub SetScanning(b As Boolean)
        pnlScan.Visible = b
        btnStopScan.Enabled = b
    End Sub

    Private Sub btnStopScan_Click(sender As Object, e As EventArgs) Handles btnStopScan.Click
        btnStopScan.Enabled = False
        RaiseEvent ScanStopRequested(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Adds dev to the device list (once). highlight marks it in the list, without making it active.
    ''' </summary>
    Public Sub AddDevice(dev As Renriren.Device.Device, highlight As Boolean)
        Dim entry = FindEntry(dev)
        If entry Is Nothing Then
            entry = New DeviceEntry(dev)
            lstDevices.Items.Add(entry)
        End If
        If highlight Then lstDevices.SelectedItem = entry
    End Sub

    ''' <summary>
    ''' Marks the active device in the list and refreshes the texts.
    ''' </summary>
    Public Sub SetActiveDevice()
        Dim active = AppGlobals.ActiveDevice
        ' Voting is a Vortex page: its page throws for any other family.
        btnVoting.Visible = active IsNot Nothing AndAlso active.Type = Renriren.Device.DeviceType.Vortex
        For i = 0 To lstDevices.Items.Count - 1
            lstDevices.Items(i) = lstDevices.Items(i)
        Next
        lstDevices.SelectedItem = If(active Is Nothing, Nothing, FindEntry(active))
    End Sub

    ''' <summary>
    ''' True once the device list holds a device.
    ''' </summary>
    Friend ReadOnly Property HasDevices As Boolean
        Get
            Return lstDevices.Items.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' The entry of dev, or of the same panel found again (family, port and Modbus address).
    ''' </summary>
    Private Function FindEntry(dev As Renriren.Device.Device) As DeviceEntry
        For Each entry As DeviceEntry In lstDevices.Items
            If entry.Device Is dev OrElse (Not dev.IsVirtual AndAlso entry.Device.Type = dev.Type AndAlso
                entry.Device.COMPort = dev.COMPort AndAlso entry.Device.ModbusAddress = dev.ModbusAddress) Then Return entry
        Next
        Return Nothing
    End Function

    Private Sub lstDevices_MouseClick(sender As Object, e As MouseEventArgs) Handles lstDevices.MouseClick
        Dim idx = lstDevices.IndexFromPoint(e.Location)
        If idx < 0 Then Exit Sub
        Dim entry = DirectCast(lstDevices.Items(idx), DeviceEntry)
        If entry.Device IsNot AppGlobals.ActiveDevice Then RaiseEvent DeviceRequested(entry.Device)
    End Sub

    Friend Sub RaiseAcknowledgeVoting()
        RaiseEvent AcknowledgeVoting(Me, EventArgs.Empty)
    End Sub

    Friend Sub RaiseAcknowledgeConfiguration()
        RaiseEvent AcknowledgeConfiguration(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' How a device is named on screen: its identifier, then its port and address (a setup: its own
    ''' name, kept in Serial, then its type).
    ''' </summary>
    Friend Shared Function DeviceText(dev As Renriren.Device.Device) As String
        If dev.IsVirtual Then Return dev.Serial & " (" & GetFriendlyName(dev.Type) & ")"
        Return dev.Identifier & " (" & dev.COMPort & ", " & dev.ModbusAddress & ")"
    End Function

    Private Class DeviceEntry
        Public ReadOnly Device As Renriren.Device.Device

        Public Sub New(dev As Renriren.Device.Device)
            Device = dev
        End Sub

        Public Overrides Function ToString() As String
            Return If(Device Is AppGlobals.ActiveDevice, "> ", "") & DeviceText(Device)
        End Function
    End Class

End Class

''' <summary>
''' A side-bar button that stands for a page; it is enabled only while it holds one.
''' </summary>
Public Class SideBarButton
    Inherits Button

    Private _page As Page

    Public Sub New()
        MenuStyle = True
        If AppGlobals.ActiveColourTheme IsNot Nothing Then BackColor = AppGlobals.ActiveColourTheme.BackGround
        Dock = DockStyle.Top
        Height = 40
        TextAlign = ContentAlignment.MiddleLeft
        Padding = New Padding(10, 0, 0, 0)
        Enabled = False
    End Sub

    Friend Sub New(id As String)
        Me.New()
        Name = "btn" & id
        Identifier = id
        Text = "[" & id & "]"
    End Sub

    Public Property Page As Page
        Get
            Return _page
        End Get
        Set(value As Page)
            _page = value
            Enabled = value IsNot Nothing
        End Set
    End Property

End Class
