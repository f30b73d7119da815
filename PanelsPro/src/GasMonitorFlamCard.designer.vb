<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorFlamCard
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
        Me.tlpFlam = New Renriren.Controls.TableLayoutPanel()
        Me.FltOpen1 = New PanelsPro.GasMonitorFlamCardFault()
        Me.FltOpen2 = New PanelsPro.GasMonitorFlamCardFault()
        Me.lblFire = New Renriren.Controls.Label()
        Me.Alm1 = New PanelsPro.GasMonitorFlamCardAlarm()
        Me.Alm2 = New PanelsPro.GasMonitorFlamCardAlarm()
        Me.lbl2 = New Renriren.Controls.Label()
        Me.lbl1 = New Renriren.Controls.Label()
        Me.lblZone = New Renriren.Controls.Label()
        Me.lblShort = New Renriren.Controls.Label()
        Me.lblOpen = New Renriren.Controls.Label()
        Me.FltShort1 = New PanelsPro.GasMonitorFlamCardFault()
        Me.FltShort2 = New PanelsPro.GasMonitorFlamCardFault()
        Me.tlpCard.SuspendLayout()
        Me.tlpFlam.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCard
        '
        Me.tlpCard.BackColor = System.Drawing.Color.Transparent
        Me.tlpCard.ColumnCount = 1
        Me.tlpCard.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCard.Controls.Add(Me.InhibitSection, 0, 4)
        Me.tlpCard.Controls.Add(Me.lblAlarm, 0, 1)
        Me.tlpCard.Controls.Add(Me.lblIndex, 0, 4)
        Me.tlpCard.Controls.Add(Me.lblName, 0, 0)
        Me.tlpCard.Controls.Add(Me.lblFault, 0, 3)
        Me.tlpCard.Controls.Add(Me.tlpFlam, 0, 2)
        Me.tlpCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCard.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpCard.Location = New System.Drawing.Point(0, 0)
        Me.tlpCard.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpCard.Name = "tlpCard"
        Me.tlpCard.RowCount = 5
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCard.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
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
        Me.InhibitSection.Location = New System.Drawing.Point(1, 379)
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
        Me.lblAlarm.LicenseAction = Nothing
        Me.lblAlarm.LicenseType = Nothing
        Me.lblAlarm.Location = New System.Drawing.Point(5, 40)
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
        Me.lblIndex.LicenseAction = Nothing
        Me.lblIndex.LicenseType = Nothing
        Me.lblIndex.Location = New System.Drawing.Point(16, 443)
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
        Me.lblName.Text = "Fire"
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblFault.AutoSize = True
        Me.lblFault.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFault.Identifier = Nothing
        Me.lblFault.LicenseAction = Nothing
        Me.lblFault.LicenseType = Nothing
        Me.lblFault.Location = New System.Drawing.Point(3, 348)
        Me.lblFault.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = False
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(44, 11)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 10
        Me.lblFault.Text = "Loop Fault"
        '
        'tlpFlam
        '
        Me.tlpFlam.AutoSize = True
        Me.tlpFlam.ColumnCount = 2
        Me.tlpFlam.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpFlam.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpFlam.Controls.Add(Me.FltOpen1, 0, 7)
        Me.tlpFlam.Controls.Add(Me.FltOpen2, 0, 7)
        Me.tlpFlam.Controls.Add(Me.lblFire, 0, 3)
        Me.tlpFlam.Controls.Add(Me.Alm1, 0, 2)
        Me.tlpFlam.Controls.Add(Me.Alm2, 0, 2)
        Me.tlpFlam.Controls.Add(Me.lbl2, 1, 1)
        Me.tlpFlam.Controls.Add(Me.lbl1, 0, 1)
        Me.tlpFlam.Controls.Add(Me.lblZone, 0, 0)
        Me.tlpFlam.Controls.Add(Me.lblShort, 0, 5)
        Me.tlpFlam.Controls.Add(Me.lblOpen, 0, 6)
        Me.tlpFlam.Controls.Add(Me.FltShort1, 0, 4)
        Me.tlpFlam.Controls.Add(Me.FltShort2, 1, 4)
        Me.tlpFlam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpFlam.Location = New System.Drawing.Point(0, 55)
        Me.tlpFlam.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpFlam.Name = "tlpFlam"
        Me.tlpFlam.RowCount = 8
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFlam.Size = New System.Drawing.Size(50, 293)
        Me.tlpFlam.TabIndex = 15
        '
        'FltOpen1
        '
        Me.FltOpen1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FltOpen1.Enabled = False
        Me.FltOpen1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.FltOpen1.Location = New System.Drawing.Point(2, 270)
        Me.FltOpen1.Margin = New System.Windows.Forms.Padding(0)
        Me.FltOpen1.Name = "FltOpen1"
        Me.FltOpen1.Position = PanelsPro.GasMonitorFlamCardFault.LEDPosition.Bottom
        Me.FltOpen1.Size = New System.Drawing.Size(21, 23)
        Me.FltOpen1.TabIndex = 23
        Me.FltOpen1.Text = "Short"
        '
        'FltOpen2
        '
        Me.FltOpen2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FltOpen2.Enabled = False
        Me.FltOpen2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.FltOpen2.Location = New System.Drawing.Point(27, 270)
        Me.FltOpen2.Margin = New System.Windows.Forms.Padding(0)
        Me.FltOpen2.Name = "FltOpen2"
        Me.FltOpen2.Position = PanelsPro.GasMonitorFlamCardFault.LEDPosition.Bottom
        Me.FltOpen2.Size = New System.Drawing.Size(21, 23)
        Me.FltOpen2.TabIndex = 22
        Me.FltOpen2.Text = "Short"
        '
        'lblFire
        '
        Me.lblFire.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblFire.AutoSize = True
        Me.tlpFlam.SetColumnSpan(Me.lblFire, 2)
        Me.lblFire.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFire.Identifier = Nothing
        Me.lblFire.LicenseAction = Nothing
        Me.lblFire.LicenseType = Nothing
        Me.lblFire.Location = New System.Drawing.Point(11, 111)
        Me.lblFire.Margin = New System.Windows.Forms.Padding(0)
        Me.lblFire.Name = "lblFire"
        Me.lblFire.OverrideColor = False
        Me.lblFire.Prefix = Nothing
        Me.lblFire.Size = New System.Drawing.Size(28, 15)
        Me.lblFire.Suffix = Nothing
        Me.lblFire.TabIndex = 17
        Me.lblFire.Text = "Fire"
        '
        'Alm1
        '
        Me.Alm1.Alarm1 = False
        Me.Alm1.Alarm2 = False
        Me.Alm1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Alm1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Alm1.Location = New System.Drawing.Point(2, 50)
        Me.Alm1.Margin = New System.Windows.Forms.Padding(0)
        Me.Alm1.Name = "Alm1"
        Me.Alm1.Size = New System.Drawing.Size(21, 61)
        Me.Alm1.TabIndex = 16
        Me.Alm1.Text = "1"
        '
        'Alm2
        '
        Me.Alm2.Alarm1 = False
        Me.Alm2.Alarm2 = False
        Me.Alm2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Alm2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Alm2.Location = New System.Drawing.Point(27, 50)
        Me.Alm2.Margin = New System.Windows.Forms.Padding(0)
        Me.Alm2.Name = "Alm2"
        Me.Alm2.Size = New System.Drawing.Size(21, 61)
        Me.Alm2.TabIndex = 15
        Me.Alm2.Text = "1"
        '
        'lbl2
        '
        Me.lbl2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl2.Identifier = Nothing
        Me.lbl2.LicenseAction = Nothing
        Me.lbl2.LicenseType = Nothing
        Me.lbl2.Location = New System.Drawing.Point(30, 35)
        Me.lbl2.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.OverrideColor = False
        Me.lbl2.Prefix = Nothing
        Me.lbl2.Size = New System.Drawing.Size(14, 15)
        Me.lbl2.Suffix = Nothing
        Me.lbl2.TabIndex = 14
        Me.lbl2.Text = "2"
        '
        'lbl1
        '
        Me.lbl1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl1.Identifier = Nothing
        Me.lbl1.LicenseAction = Nothing
        Me.lbl1.LicenseType = Nothing
        Me.lbl1.Location = New System.Drawing.Point(5, 35)
        Me.lbl1.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.OverrideColor = False
        Me.lbl1.Prefix = Nothing
        Me.lbl1.Size = New System.Drawing.Size(14, 15)
        Me.lbl1.Suffix = Nothing
        Me.lbl1.TabIndex = 13
        Me.lbl1.Text = "1"
        '
        'lblZone
        '
        Me.lblZone.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblZone.AutoSize = True
        Me.tlpFlam.SetColumnSpan(Me.lblZone, 2)
        Me.lblZone.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblZone.Identifier = Nothing
        Me.lblZone.LicenseAction = Nothing
        Me.lblZone.LicenseType = Nothing
        Me.lblZone.Location = New System.Drawing.Point(7, 10)
        Me.lblZone.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.OverrideColor = False
        Me.lblZone.Prefix = Nothing
        Me.lblZone.Size = New System.Drawing.Size(35, 15)
        Me.lblZone.Suffix = Nothing
        Me.lblZone.TabIndex = 12
        Me.lblZone.Text = "Zone"
        '
        'lblShort
        '
        Me.lblShort.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblShort.AutoSize = True
        Me.tlpFlam.SetColumnSpan(Me.lblShort, 2)
        Me.lblShort.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblShort.Identifier = Nothing
        Me.lblShort.LicenseAction = Nothing
        Me.lblShort.LicenseType = Nothing
        Me.lblShort.Location = New System.Drawing.Point(6, 228)
        Me.lblShort.Margin = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.lblShort.Name = "lblShort"
        Me.lblShort.OverrideColor = False
        Me.lblShort.Prefix = Nothing
        Me.lblShort.Size = New System.Drawing.Size(38, 15)
        Me.lblShort.Suffix = Nothing
        Me.lblShort.TabIndex = 18
        Me.lblShort.Text = "Short"
        '
        'lblOpen
        '
        Me.lblOpen.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblOpen.AutoSize = True
        Me.tlpFlam.SetColumnSpan(Me.lblOpen, 2)
        Me.lblOpen.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblOpen.Identifier = Nothing
        Me.lblOpen.LicenseAction = Nothing
        Me.lblOpen.LicenseType = Nothing
        Me.lblOpen.Location = New System.Drawing.Point(6, 253)
        Me.lblOpen.Margin = New System.Windows.Forms.Padding(0, 5, 0, 2)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.OverrideColor = False
        Me.lblOpen.Prefix = Nothing
        Me.lblOpen.Size = New System.Drawing.Size(37, 15)
        Me.lblOpen.Suffix = Nothing
        Me.lblOpen.TabIndex = 19
        Me.lblOpen.Text = "Open"
        '
        'FltShort1
        '
        Me.FltShort1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FltShort1.Enabled = False
        Me.FltShort1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.FltShort1.Location = New System.Drawing.Point(2, 203)
        Me.FltShort1.Margin = New System.Windows.Forms.Padding(0)
        Me.FltShort1.Name = "FltShort1"
        Me.FltShort1.Position = PanelsPro.GasMonitorFlamCardFault.LEDPosition.Top
        Me.FltShort1.Size = New System.Drawing.Size(21, 23)
        Me.FltShort1.TabIndex = 20
        Me.FltShort1.Text = "Short"
        '
        'FltShort2
        '
        Me.FltShort2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.FltShort2.Enabled = False
        Me.FltShort2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.FltShort2.Location = New System.Drawing.Point(27, 203)
        Me.FltShort2.Margin = New System.Windows.Forms.Padding(0)
        Me.FltShort2.Name = "FltShort2"
        Me.FltShort2.Position = PanelsPro.GasMonitorFlamCardFault.LEDPosition.Top
        Me.FltShort2.Size = New System.Drawing.Size(21, 23)
        Me.FltShort2.TabIndex = 21
        Me.FltShort2.Text = "Short"
        '
        'GasMonitorFlamCard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Controls.Add(Me.tlpCard)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GasMonitorFlamCard"
        Me.Size = New System.Drawing.Size(48, 472)
        Me.tlpCard.ResumeLayout(False)
        Me.tlpCard.PerformLayout()
        Me.tlpFlam.ResumeLayout(False)
        Me.tlpFlam.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblName As GasMonitorCardName
    Friend WithEvents tlpCard As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblIndex As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents lblAlarm As Renriren.Controls.Label
    Friend WithEvents InhibitSection As GasMonitorCardInhibit
    Friend WithEvents tlpFlam As Renriren.Controls.TableLayoutPanel
    Friend WithEvents Alm1 As GasMonitorFlamCardAlarm
    Friend WithEvents Alm2 As GasMonitorFlamCardAlarm
    Friend WithEvents lbl2 As Renriren.Controls.Label
    Friend WithEvents lbl1 As Renriren.Controls.Label
    Friend WithEvents lblZone As Renriren.Controls.Label
    Friend WithEvents lblFire As Renriren.Controls.Label
    Friend WithEvents FltShort1 As GasMonitorFlamCardFault
    Friend WithEvents lblShort As Renriren.Controls.Label
    Friend WithEvents lblOpen As Renriren.Controls.Label
    Friend WithEvents FltOpen1 As GasMonitorFlamCardFault
    Friend WithEvents FltOpen2 As GasMonitorFlamCardFault
    Friend WithEvents FltShort2 As GasMonitorFlamCardFault
End Class
