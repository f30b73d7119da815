<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgGasmasterConfiguration
    Inherits Renriren.Controls.ConfigPage

    'UserControl overrides dispose to clean up the component list.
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
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.Channels = New PanelsPro.confGasmasterChannel()
        Me.Sys = New PanelsPro.confGasmasterSystem()
        Me.SuspendLayout()
        '
        'bgwInit
        '
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'Channels
        '
        Me.Channels.AutoSize = True
        Me.Channels.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Channels.Device = Nothing
        Me.Channels.DisableAutosize = False
        Me.Channels.Dock = System.Windows.Forms.DockStyle.Top
        Me.Channels.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Channels.ForceChanged = False
        Me.Channels.HeaderWidth = 150
        Me.Channels.Identifier = "Channels"
        Me.Channels.IsChanged = False
        Me.Channels.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Channels.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Pro
        Me.Channels.Location = New System.Drawing.Point(0, 548)
        Me.Channels.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Channels.Name = "Channels"
        Me.Channels.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Channels.Prefix = Nothing
        Me.Channels.SectionID = 0
        Me.Channels.Size = New System.Drawing.Size(912, 752)
        Me.Channels.Suffix = Nothing
        Me.Channels.TabIndex = 5
        '
        'Sys
        '
        Me.Sys.AutoSize = True
        Me.Sys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Sys.Device = Nothing
        Me.Sys.DisableAutosize = False
        Me.Sys.Dock = System.Windows.Forms.DockStyle.Top
        Me.Sys.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Sys.ForceChanged = False
        Me.Sys.HeaderWidth = 150
        Me.Sys.Identifier = "System"
        Me.Sys.IsChanged = False
        Me.Sys.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Sys.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Pro
        Me.Sys.Location = New System.Drawing.Point(0, 0)
        Me.Sys.Margin = New System.Windows.Forms.Padding(100, 10, 10, 10)
        Me.Sys.Name = "Sys"
        Me.Sys.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Sys.Prefix = Nothing
        Me.Sys.SectionID = 0
        Me.Sys.Size = New System.Drawing.Size(912, 548)
        Me.Sys.Suffix = Nothing
        Me.Sys.TabIndex = 6
        '
        'pgGasmasterConfiguration
        '
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.Channels)
        Me.Controls.Add(Me.Sys)
        Me.Name = "pgGasmasterConfiguration"
        Me.Size = New System.Drawing.Size(912, 643)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents Channels As confGasmasterChannel
    Friend WithEvents Sys As confGasmasterSystem
End Class
