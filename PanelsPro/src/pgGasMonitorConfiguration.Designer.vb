<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class pgGasMonitorConfiguration
    Inherits Renriren.Controls.ConfigPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.confRelayVoting = New PanelsPro.confGasMonitorRelayVoting()
        Me.confPassword = New PanelsPro.confGasMonitorPassword()
        Me.confChannels = New PanelsPro.confGasMonitorChannels()
        Me.confSystem = New PanelsPro.confGasMonitorSystem()
        Me.confTime = New Renriren.Controls.confTime()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwTime = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'confRelayVoting
        '
        Me.confRelayVoting.AutoSize = True
        Me.confRelayVoting.BackColor = System.Drawing.Color.Transparent
        Me.confRelayVoting.Device = Nothing
        Me.confRelayVoting.DisableAutosize = True
        Me.confRelayVoting.Dock = System.Windows.Forms.DockStyle.Top
        Me.confRelayVoting.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confRelayVoting.ForceChanged = False
        Me.confRelayVoting.HeaderWidth = 150
        Me.confRelayVoting.Identifier = "RelayVoting"
        Me.confRelayVoting.IsChanged = False
        Me.confRelayVoting.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Keyswitch
        Me.confRelayVoting.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Commission
        Me.confRelayVoting.Location = New System.Drawing.Point(0, 540)
        Me.confRelayVoting.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confRelayVoting.Name = "confRelayVoting"
        Me.confRelayVoting.Padding = New System.Windows.Forms.Padding(160, 0, 0, 9)
        Me.confRelayVoting.Prefix = Nothing
        Me.confRelayVoting.SectionID = 0
        Me.confRelayVoting.Size = New System.Drawing.Size(956, 360)
        Me.confRelayVoting.Suffix = Nothing
        Me.confRelayVoting.TabIndex = 0
        '
        'confPassword
        '
        Me.confPassword.AutoSize = True
        Me.confPassword.BackColor = System.Drawing.Color.Transparent
        Me.confPassword.Device = Nothing
        Me.confPassword.DisableAutosize = True
        Me.confPassword.Dock = System.Windows.Forms.DockStyle.Top
        Me.confPassword.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confPassword.ForceChanged = False
        Me.confPassword.HeaderWidth = 150
        Me.confPassword.Identifier = "Password"
        Me.confPassword.IsChanged = False
        Me.confPassword.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Login
        Me.confPassword.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Diagnostics
        Me.confPassword.Location = New System.Drawing.Point(0, 900)
        Me.confPassword.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confPassword.Name = "confPassword"
        Me.confPassword.Padding = New System.Windows.Forms.Padding(160, 0, 0, 9)
        Me.confPassword.Prefix = Nothing
        Me.confPassword.SectionID = 0
        Me.confPassword.Size = New System.Drawing.Size(956, 248)
        Me.confPassword.Suffix = Nothing
        Me.confPassword.TabIndex = 1
        '
        'confChannels
        '
        Me.confChannels.AutoSize = True
        Me.confChannels.BackColor = System.Drawing.Color.Transparent
        Me.confChannels.Device = Nothing
        Me.confChannels.DisableAutosize = True
        Me.confChannels.Dock = System.Windows.Forms.DockStyle.Top
        Me.confChannels.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confChannels.ForceChanged = False
        Me.confChannels.HeaderWidth = 150
        Me.confChannels.Identifier = "Channels"
        Me.confChannels.IsChanged = False
        Me.confChannels.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Keyswitch
        Me.confChannels.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Commission
        Me.confChannels.Location = New System.Drawing.Point(0, 117)
        Me.confChannels.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confChannels.Name = "confChannels"
        Me.confChannels.Padding = New System.Windows.Forms.Padding(160, 0, 0, 9)
        Me.confChannels.Prefix = Nothing
        Me.confChannels.SectionID = 0
        Me.confChannels.Size = New System.Drawing.Size(956, 423)
        Me.confChannels.Suffix = Nothing
        Me.confChannels.TabIndex = 2
        '
        'confSystem
        '
        Me.confSystem.AutoSize = True
        Me.confSystem.BackColor = System.Drawing.Color.Transparent
        Me.confSystem.Device = Nothing
        Me.confSystem.DisableAutosize = True
        Me.confSystem.Dock = System.Windows.Forms.DockStyle.Top
        Me.confSystem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confSystem.ForceChanged = False
        Me.confSystem.HeaderWidth = 150
        Me.confSystem.Identifier = "System"
        Me.confSystem.IsChanged = False
        Me.confSystem.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Keyswitch
        Me.confSystem.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Commission
        Me.confSystem.Location = New System.Drawing.Point(0, 0)
        Me.confSystem.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confSystem.Name = "confSystem"
        Me.confSystem.Padding = New System.Windows.Forms.Padding(160, 0, 0, 9)
        Me.confSystem.Prefix = Nothing
        Me.confSystem.SectionID = 0
        Me.confSystem.Size = New System.Drawing.Size(956, 117)
        Me.confSystem.Suffix = Nothing
        Me.confSystem.TabIndex = 3
        '
        'confTime
        '
        Me.confTime.AutoSize = True
        Me.confTime.BackColor = System.Drawing.Color.Transparent
        Me.confTime.Device = Nothing
        Me.confTime.DisableAutosize = True
        Me.confTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.confTime.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.confTime.ForceChanged = False
        Me.confTime.HeaderWidth = 150
        Me.confTime.Identifier = "Time"
        Me.confTime.IsChanged = False
        Me.confTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Keyswitch
        Me.confTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Commission
        Me.confTime.Location = New System.Drawing.Point(0, 1148)
        Me.confTime.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.confTime.Name = "confTime"
        Me.confTime.Padding = New System.Windows.Forms.Padding(160, 10, 0, 19)
        Me.confTime.Prefix = Nothing
        Me.confTime.SectionID = 0
        Me.confTime.Size = New System.Drawing.Size(956, 125)
        Me.confTime.Suffix = Nothing
        Me.confTime.TabIndex = 4
        '
        'bgwInit
        '
        '
        'bgwTime
        '
        Me.bgwTime.WorkerReportsProgress = True
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'pgGasMonitorConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.confTime)
        Me.Controls.Add(Me.confPassword)
        Me.Controls.Add(Me.confRelayVoting)
        Me.Controls.Add(Me.confChannels)
        Me.Controls.Add(Me.confSystem)
        Me.Name = "pgGasMonitorConfiguration"
        Me.Size = New System.Drawing.Size(956, 595)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents confRelayVoting As confGasMonitorRelayVoting
    Friend WithEvents confPassword As confGasMonitorPassword
    Friend WithEvents confChannels As confGasMonitorChannels
    Friend WithEvents confSystem As confGasMonitorSystem
    Friend WithEvents confTime As Renriren.Controls.confTime
    Friend WithEvents bgwInit As ComponentModel.BackgroundWorker
    Friend WithEvents bgwTime As ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As ComponentModel.BackgroundWorker
End Class
