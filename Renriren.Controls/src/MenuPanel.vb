''' <summary>
''' The main window's menu bar: New, Open, Scan and Settings, and the name of the active device.
''' </summary>
Public Class MenuPanel
    Inherits Panel

    ''' <summary>
    ''' How a menu entry shows: not at all, or as an ordinary entry.
    ''' </summary>
    Public Enum MenuButtonType
        None
        [Default]
    End Enum

    Private ReadOnly mnuMain As New MenuStrip With {.Dock = DockStyle.Fill, .Renderer = New RenrirenRenderer()}
    Private ReadOnly lblDevice As New Label With {.Dock = DockStyle.Right, .Width = 400, .TextAlign = ContentAlignment.MiddleRight,
                                                  .Padding = New Padding(0, 0, 10, 0), .AutoEllipsis = True}

    Friend Event NewClicked As EventHandler
    Friend Event OpenClicked As EventHandler
    Friend Event ScanClicked As EventHandler
    Friend Event SettingsClicked As EventHandler

    Public Sub New()
        Height = 30
        BackgroundStyle = PanelBackgroundStyle.ThemePanel
        BorderBottom = True
        mnuMain.Items.Add(New ToolStripMenuItem("New", Sub(s, e) RaiseEvent NewClicked(Me, e)) With {.Name = "mnuNew", .MenuButtonType = MenuButtonType.Default})
        mnuMain.Items.Add(New ToolStripMenuItem("Open", Sub(s, e) RaiseEvent OpenClicked(Me, e)) With {.Name = "mnuOpen", .MenuButtonType = MenuButtonType.Default})
        mnuMain.Items.Add(New ToolStripMenuItem("Scan", Sub(s, e) RaiseEvent ScanClicked(Me, e)) With {.Name = "mnuScan", .MenuButtonType = MenuButtonType.Default})
        mnuMain.Items.Add(New ToolStripMenuItem("Settings", Sub(s, e) RaiseEvent SettingsClicked(Me, e)) With {.Name = "mnuSettings", .MenuButtonType = MenuButtonType.Default})
        Controls.Add(mnuMain)
        Controls.Add(lblDevice)
    End Sub

    ''' <summary>
    ''' The menu entries, in order New, Open, Scan, Settings.
    ''' </summary>
    Friend ReadOnly Property Items As ToolStripItemCollection
        Get
            Return mnuMain.Items
        End Get
    End Property

    ''' <summary>
    ''' Shows the name of the active device.
    ''' </summary>
    Public Sub SetActiveDevice()
        Dim dev = AppGlobals.ActiveDevice
        lblDevice.Text = If(dev Is Nothing, "", SideBar.DeviceText(dev))
    End Sub

End Class
