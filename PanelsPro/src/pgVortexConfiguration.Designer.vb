<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgVortexConfiguration
    Inherits Renriren.Controls.ConfigPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.confChannel = New PanelsPro.confVortexChannel()
        Me.confHardware = New PanelsPro.confVortexHardware()
        Me.confSystem = New PanelsPro.confVortexSystem()
        Me.confRelay = New PanelsPro.confVortexRelays()
        Me.tmrShow = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'bgwInit
        '
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'confChannel
        '
        Me.confChannel.AutoSize = True
        Me.confChannel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.confChannel.Device = Nothing
        Me.confChannel.DisableAutosize = False
        Me.confChannel.Dock = System.Windows.Forms.DockStyle.Top
        Me.confChannel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confChannel.ForceChanged = False
        Me.confChannel.HeaderWidth = 150
        Me.confChannel.Identifier = "Channels"
        Me.confChannel.IsChanged = False
        Me.confChannel.LicenseAction = CType(0, Renriren.Controls.LicenseManager.LicenseAction)
        Me.confChannel.LicenseType = CType(0, Renriren.Controls.LicenseManager.LicenseType)
        Me.confChannel.Location = New System.Drawing.Point(0, 388)
        Me.confChannel.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confChannel.Name = "confChannel"
        Me.confChannel.Padding = New System.Windows.Forms.Padding(160, 10, 0, 19)
        Me.confChannel.Prefix = Nothing
        Me.confChannel.SectionID = 0
        Me.confChannel.Size = New System.Drawing.Size(979, 1562)
        Me.confChannel.Suffix = Nothing
        Me.confChannel.TabIndex = 5
        '
        'confHardware
        '
        Me.confHardware.AutoSize = True
        Me.confHardware.BackColor = System.Drawing.Color.WhiteSmoke
        Me.confHardware.Device = Nothing
        Me.confHardware.DisableAutosize = False
        Me.confHardware.Dock = System.Windows.Forms.DockStyle.Top
        Me.confHardware.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confHardware.ForceChanged = False
        Me.confHardware.HeaderWidth = 150
        Me.confHardware.Identifier = "Production"
        Me.confHardware.IsChanged = False
        Me.confHardware.LicenseAction = CType(2, Renriren.Controls.LicenseManager.LicenseAction)
        Me.confHardware.LicenseType = CType(8, Renriren.Controls.LicenseManager.LicenseType)
        Me.confHardware.Location = New System.Drawing.Point(0, 0)
        Me.confHardware.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confHardware.Name = "confHardware"
        Me.confHardware.Padding = New System.Windows.Forms.Padding(160, 10, 0, 19)
        Me.confHardware.Prefix = Nothing
        Me.confHardware.SectionID = 0
        Me.confHardware.Size = New System.Drawing.Size(979, 191)
        Me.confHardware.Suffix = Nothing
        Me.confHardware.TabIndex = 6
        '
        'confSystem
        '
        Me.confSystem.AutoSize = True
        Me.confSystem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.confSystem.Device = Nothing
        Me.confSystem.DisableAutosize = False
        Me.confSystem.Dock = System.Windows.Forms.DockStyle.Top
        Me.confSystem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confSystem.ForceChanged = False
        Me.confSystem.HeaderWidth = 150
        Me.confSystem.Identifier = "System"
        Me.confSystem.IsChanged = False
        Me.confSystem.LicenseAction = CType(0, Renriren.Controls.LicenseManager.LicenseAction)
        Me.confSystem.LicenseType = CType(0, Renriren.Controls.LicenseManager.LicenseType)
        Me.confSystem.Location = New System.Drawing.Point(0, 191)
        Me.confSystem.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confSystem.Name = "confSystem"
        Me.confSystem.Padding = New System.Windows.Forms.Padding(160, 10, 0, 19)
        Me.confSystem.Prefix = Nothing
        Me.confSystem.SectionID = 0
        Me.confSystem.Size = New System.Drawing.Size(979, 197)
        Me.confSystem.Suffix = Nothing
        Me.confSystem.TabIndex = 7
        '
        'confRelay
        '
        Me.confRelay.AutoSize = True
        Me.confRelay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.confRelay.Device = Nothing
        Me.confRelay.DisableAutosize = False
        Me.confRelay.Dock = System.Windows.Forms.DockStyle.Top
        Me.confRelay.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confRelay.ForceChanged = False
        Me.confRelay.HeaderWidth = 150
        Me.confRelay.Identifier = "Relays"
        Me.confRelay.IsChanged = False
        Me.confRelay.LicenseAction = CType(0, Renriren.Controls.LicenseManager.LicenseAction)
        Me.confRelay.LicenseType = CType(0, Renriren.Controls.LicenseManager.LicenseType)
        Me.confRelay.Location = New System.Drawing.Point(0, 1950)
        Me.confRelay.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confRelay.Name = "confRelay"
        Me.confRelay.Padding = New System.Windows.Forms.Padding(160, 10, 0, 19)
        Me.confRelay.Prefix = Nothing
        Me.confRelay.SectionID = 0
        Me.confRelay.Size = New System.Drawing.Size(979, 933)
        Me.confRelay.Suffix = Nothing
        Me.confRelay.TabIndex = 8
        '
        'tmrShow
        '
        '
        'pgVortexConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.confRelay)
        Me.Controls.Add(Me.confChannel)
        Me.Controls.Add(Me.confSystem)
        Me.Controls.Add(Me.confHardware)
        Me.Name = "pgVortexConfiguration"
        Me.Size = New System.Drawing.Size(979, 595)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents confChannel As PanelsPro.confVortexChannel
    Friend WithEvents confHardware As PanelsPro.confVortexHardware
    Friend WithEvents confSystem As PanelsPro.confVortexSystem
    Friend WithEvents confRelay As PanelsPro.confVortexRelays
    Friend WithEvents tmrShow As System.Windows.Forms.Timer
End Class
