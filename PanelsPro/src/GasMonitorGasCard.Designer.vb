<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorGasCard
    Inherits System.Windows.Forms.UserControl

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
        Me.tlpCard = New Renriren.Controls.TableLayoutPanel()
        Me.InhibitSection = New PanelsPro.GasMonitorCardInhibit()
        Me.lblAlarm = New Renriren.Controls.Label()
        Me.lblIndex = New Renriren.Controls.Label()
        Me.lblName = New PanelsPro.GasMonitorCardName()
        Me.lblFault = New Renriren.Controls.Label()
        Me.GasSection = New PanelsPro.GasMonitorGasCardAlarmSection()
        Me.imgA3 = New PanelsPro.GasMonitorGasCardLED()
        Me.imgA2 = New PanelsPro.GasMonitorGasCardLED()
        Me.lvlBar = New PanelsPro.GasMonitorGasCardBar()
        Me.imgA1 = New PanelsPro.GasMonitorGasCardLED()
        Me.lblA1 = New Renriren.Controls.Label()
        Me.lblA2 = New Renriren.Controls.Label()
        Me.lblA3 = New Renriren.Controls.Label()
        Me.FaultSection = New PanelsPro.GasMonitorGasCardFaultSection()
        Me.LEDFault = New PanelsPro.GasMonitorGasCardLED()
        Me.tlpCard.SuspendLayout()
        Me.GasSection.SuspendLayout()
        Me.FaultSection.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCard
        '
        Me.tlpCard.BackColor = System.Drawing.Color.Transparent
        Me.tlpCard.ColumnCount = 1
        Me.tlpCard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCard.Controls.Add(Me.InhibitSection, 0, 5)
        Me.tlpCard.Controls.Add(Me.lblAlarm, 0, 1)
        Me.tlpCard.Controls.Add(Me.lblIndex, 0, 5)
        Me.tlpCard.Controls.Add(Me.lblName, 0, 0)
        Me.tlpCard.Controls.Add(Me.lblFault, 0, 4)
        Me.tlpCard.Controls.Add(Me.GasSection, 0, 2)
        Me.tlpCard.Controls.Add(Me.FaultSection, 0, 3)
        Me.tlpCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCard.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpCard.Location = New System.Drawing.Point(0, 0)
        Me.tlpCard.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpCard.Name = "tlpCard"
        Me.tlpCard.RowCount = 6
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.Size = New System.Drawing.Size(48, 472)
        Me.tlpCard.TabIndex = 1
        '
        'InhibitSection
        '
        Me.InhibitSection.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.InhibitSection.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.InhibitSection.Location = New System.Drawing.Point(0, 379)
        Me.InhibitSection.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.InhibitSection.Name = "InhibitSection"
        Me.InhibitSection.Size = New System.Drawing.Size(47, 54)
        Me.InhibitSection.TabIndex = 14
        Me.InhibitSection.Text = "Fault"
        '
        'lblAlarm
        '
        Me.lblAlarm.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblAlarm.AutoSize = True
        Me.lblAlarm.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblAlarm.Identifier = Nothing
        Me.lblAlarm.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
        Me.lblAlarm.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblAlarm.Location = New System.Drawing.Point(4, 40)
        Me.lblAlarm.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAlarm.Name = "lblAlarm"
        Me.lblAlarm.OverrideColor = False
        Me.lblAlarm.Prefix = Nothing
        Me.lblAlarm.Size = New System.Drawing.Size(40, 15)
        Me.lblAlarm.Suffix = Nothing
        Me.lblAlarm.TabIndex = 11
        Me.lblAlarm.Text = "Alarm"
        '
        'lblIndex
        '
        Me.lblIndex.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblIndex.Identifier = Nothing
        Me.lblIndex.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
        Me.lblIndex.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblIndex.Location = New System.Drawing.Point(15, 443)
        Me.lblIndex.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.OverrideColor = True
        Me.lblIndex.Prefix = Nothing
        Me.lblIndex.Size = New System.Drawing.Size(17, 19)
        Me.lblIndex.Suffix = Nothing
        Me.lblIndex.TabIndex = 7
        Me.lblIndex.Text = "0"
        Me.lblIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName.Location = New System.Drawing.Point(0, 0)
        Me.lblName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(46, 30)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "[Name]"
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblFault.AutoSize = True
        Me.lblFault.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFault.Identifier = Nothing
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblFault.Location = New System.Drawing.Point(7, 354)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = False
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(34, 15)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 10
        Me.lblFault.Text = "Fault"
        '
        'GasSection
        '
        Me.GasSection.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.BackColor
        Me.GasSection.BorderBottom = False
        Me.GasSection.BorderLeft = False
        Me.GasSection.BorderRight = False
        Me.GasSection.BorderTop = False
        Me.GasSection.Controls.Add(Me.imgA3)
        Me.GasSection.Controls.Add(Me.imgA2)
        Me.GasSection.Controls.Add(Me.lvlBar)
        Me.GasSection.Controls.Add(Me.imgA1)
        Me.GasSection.Controls.Add(Me.lblA1)
        Me.GasSection.Controls.Add(Me.lblA2)
        Me.GasSection.Controls.Add(Me.lblA3)
        Me.GasSection.Highlight = False
        Me.GasSection.Location = New System.Drawing.Point(0, 55)
        Me.GasSection.Margin = New System.Windows.Forms.Padding(0)
        Me.GasSection.Name = "GasSection"
        Me.GasSection.Size = New System.Drawing.Size(46, 222)
        Me.GasSection.TabIndex = 12
        Me.GasSection.Text = "Label1"
        '
        'imgA3
        '
        Me.imgA3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.imgA3.ForeColor = System.Drawing.Color.Red
        Me.imgA3.Location = New System.Drawing.Point(22, 18)
        Me.imgA3.Name = "imgA3"
        Me.imgA3.Size = New System.Drawing.Size(20, 12)
        Me.imgA3.TabIndex = 1
        Me.imgA3.TabStop = False
        '
        'imgA2
        '
        Me.imgA2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.imgA2.ForeColor = System.Drawing.Color.Red
        Me.imgA2.Location = New System.Drawing.Point(22, 34)
        Me.imgA2.Name = "imgA2"
        Me.imgA2.Size = New System.Drawing.Size(20, 12)
        Me.imgA2.TabIndex = 2
        Me.imgA2.TabStop = False
        '
        'lvlBar
        '
        Me.lvlBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.lvlBar.ForeColor = System.Drawing.Color.Red
        Me.lvlBar.Location = New System.Drawing.Point(19, 71)
        Me.lvlBar.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lvlBar.Max = 100.0R
        Me.lvlBar.Min = 0.0R
        Me.lvlBar.Name = "lvlBar"
        Me.lvlBar.O2 = False
        Me.lvlBar.Size = New System.Drawing.Size(26, 136)
        Me.lvlBar.TabIndex = 8
        Me.lvlBar.TabStop = False
        Me.lvlBar.Value = 50.0R
        '
        'imgA1
        '
        Me.imgA1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.imgA1.ForeColor = System.Drawing.Color.Red
        Me.imgA1.Location = New System.Drawing.Point(22, 50)
        Me.imgA1.Name = "imgA1"
        Me.imgA1.Size = New System.Drawing.Size(20, 12)
        Me.imgA1.TabIndex = 3
        Me.imgA1.TabStop = False
        '
        'lblA1
        '
        Me.lblA1.AutoSize = True
        Me.lblA1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblA1.ForeColor = System.Drawing.Color.Black
        Me.lblA1.Identifier = Nothing
        Me.lblA1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
        Me.lblA1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblA1.Location = New System.Drawing.Point(7, 49)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.OverrideColor = False
        Me.lblA1.Prefix = Nothing
        Me.lblA1.Size = New System.Drawing.Size(14, 15)
        Me.lblA1.Suffix = Nothing
        Me.lblA1.TabIndex = 6
        Me.lblA1.Text = "1"
        Me.lblA1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA2
        '
        Me.lblA2.AutoSize = True
        Me.lblA2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblA2.ForeColor = System.Drawing.Color.Black
        Me.lblA2.Identifier = Nothing
        Me.lblA2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
        Me.lblA2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblA2.Location = New System.Drawing.Point(7, 33)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.OverrideColor = False
        Me.lblA2.Prefix = Nothing
        Me.lblA2.Size = New System.Drawing.Size(14, 15)
        Me.lblA2.Suffix = Nothing
        Me.lblA2.TabIndex = 5
        Me.lblA2.Text = "2"
        Me.lblA2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA3
        '
        Me.lblA3.AutoSize = True
        Me.lblA3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblA3.ForeColor = System.Drawing.Color.Black
        Me.lblA3.Identifier = Nothing
        Me.lblA3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
        Me.lblA3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblA3.Location = New System.Drawing.Point(7, 17)
        Me.lblA3.Name = "lblA3"
        Me.lblA3.OverrideColor = False
        Me.lblA3.Prefix = Nothing
        Me.lblA3.Size = New System.Drawing.Size(14, 15)
        Me.lblA3.Suffix = Nothing
        Me.lblA3.TabIndex = 4
        Me.lblA3.Text = "3"
        Me.lblA3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FaultSection
        '
        Me.FaultSection.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.FaultSection.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.BackColor
        Me.FaultSection.BorderBottom = False
        Me.FaultSection.BorderLeft = False
        Me.FaultSection.BorderRight = False
        Me.FaultSection.BorderTop = False
        Me.FaultSection.Controls.Add(Me.LEDFault)
        Me.FaultSection.Highlight = False
        Me.FaultSection.Location = New System.Drawing.Point(0, 327)
        Me.FaultSection.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.FaultSection.Name = "FaultSection"
        Me.FaultSection.Size = New System.Drawing.Size(48, 27)
        Me.FaultSection.TabIndex = 13
        Me.FaultSection.Text = "Label1"
        '
        'LEDFault
        '
        Me.LEDFault.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LEDFault.ForeColor = System.Drawing.Color.Orange
        Me.LEDFault.Location = New System.Drawing.Point(19, 8)
        Me.LEDFault.Margin = New System.Windows.Forms.Padding(3, 13, 3, 3)
        Me.LEDFault.Name = "LEDFault"
        Me.LEDFault.Size = New System.Drawing.Size(20, 12)
        Me.LEDFault.TabIndex = 9
        Me.LEDFault.TabStop = False
        '
        'GasMonitorGasCard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Controls.Add(Me.tlpCard)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GasMonitorGasCard"
        Me.Size = New System.Drawing.Size(48, 472)
        Me.tlpCard.ResumeLayout(False)
        Me.tlpCard.PerformLayout()
        Me.GasSection.ResumeLayout(False)
        Me.GasSection.PerformLayout()
        Me.FaultSection.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblName As PanelsPro.GasMonitorCardName
    Friend WithEvents tlpCard As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblA3 As Renriren.Controls.Label
    Friend WithEvents lblA2 As Renriren.Controls.Label
    Friend WithEvents lblA1 As Renriren.Controls.Label
    Friend WithEvents lblIndex As Renriren.Controls.Label
    Friend WithEvents imgA3 As PanelsPro.GasMonitorGasCardLED
    Friend WithEvents imgA2 As PanelsPro.GasMonitorGasCardLED
    Friend WithEvents imgA1 As PanelsPro.GasMonitorGasCardLED
    Friend WithEvents lvlBar As PanelsPro.GasMonitorGasCardBar
    Friend WithEvents LEDFault As PanelsPro.GasMonitorGasCardLED
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents lblAlarm As Renriren.Controls.Label
    Friend WithEvents GasSection As PanelsPro.GasMonitorGasCardAlarmSection
    Friend WithEvents FaultSection As PanelsPro.GasMonitorGasCardFaultSection
    Friend WithEvents InhibitSection As PanelsPro.GasMonitorCardInhibit
End Class
