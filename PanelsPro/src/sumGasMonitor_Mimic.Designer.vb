<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class sumGasMonitor_Mimic
    Inherits Renriren.Controls.Page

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
        Me.components = New System.ComponentModel.Container()
        Me.tlpGasmon = New Renriren.Controls.TableLayoutPanel()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.tlpInfo = New Renriren.Controls.TableLayoutPanel()
        Me.lblGasmonitor = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCycle = New System.Windows.Forms.Timer(Me.components)
        Me.tlpPage.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpGasmon
        '
        Me.tlpGasmon.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpGasmon.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGasmon.ColumnCount = 16
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpGasmon.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpGasmon.Location = New System.Drawing.Point(29, 115)
        Me.tlpGasmon.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.tlpGasmon.Name = "tlpGasmon"
        Me.tlpGasmon.RowCount = 1
        Me.tlpGasmon.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpGasmon.Size = New System.Drawing.Size(785, 449)
        Me.tlpGasmon.TabIndex = 2
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.tlpGasmon, 0, 2)
        Me.tlpPage.Controls.Add(Me.tlpInfo, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Size = New System.Drawing.Size(843, 600)
        Me.tlpPage.TabIndex = 3
        '
        'tlpInfo
        '
        Me.tlpInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tlpInfo.AutoSize = True
        Me.tlpInfo.ColumnCount = 1
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.Controls.Add(Me.lblGasmonitor, 0, 0)
        Me.tlpInfo.Controls.Add(Me.lblName, 0, 1)
        Me.tlpInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpInfo.Location = New System.Drawing.Point(293, 38)
        Me.tlpInfo.MinimumSize = New System.Drawing.Size(256, 64)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 2
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInfo.Size = New System.Drawing.Size(256, 64)
        Me.tlpInfo.TabIndex = 3
        '
        'lblGasmonitor
        '
        Me.lblGasmonitor.AutoSize = True
        Me.lblGasmonitor.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel)
        Me.lblGasmonitor.Identifier = Nothing
        Me.lblGasmonitor.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblGasmonitor.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblGasmonitor.Location = New System.Drawing.Point(3, 0)
        Me.lblGasmonitor.Name = "lblGasmonitor"
        Me.lblGasmonitor.OverrideColor = True
        Me.lblGasmonitor.Prefix = Nothing
        Me.lblGasmonitor.Size = New System.Drawing.Size(147, 32)
        Me.lblGasmonitor.Suffix = Nothing
        Me.lblGasmonitor.TabIndex = 0
        Me.lblGasmonitor.Text = "GasMonitor"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblName.Location = New System.Drawing.Point(3, 32)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(68, 21)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "[Name]"
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 2500
        '
        'tmrFlash
        '
        Me.tmrFlash.Enabled = True
        Me.tmrFlash.Interval = 5000
        '
        'tmrCycle
        '
        Me.tmrCycle.Interval = 20
        '
        'sumGasMonitor_Mimic
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "sumGasMonitor"
        Me.Size = New System.Drawing.Size(843, 600)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpGasmon As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpInfo As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblGasmonitor As Renriren.Controls.Label
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents bgwRefresh As ComponentModel.BackgroundWorker
    Friend WithEvents tmrRefresh As Timer
    Friend WithEvents tmrFlash As Timer
    Friend WithEvents tmrCycle As Timer
End Class
