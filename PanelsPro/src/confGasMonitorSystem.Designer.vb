<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasMonitorSystem
    Inherits Renriren.Controls.ConfigSection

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
        Me.tlpSystem = New Renriren.Controls.TableLayoutPanel()
        Me.lblName = New Renriren.Controls.Label()
        Me.txtName = New Renriren.Controls.TextBox()
        Me.lblLogging = New Renriren.Controls.Label()
        Me.nudInterval = New Renriren.Controls.NumericUpDown()
        Me.lblAddress = New Renriren.Controls.Label()
        Me.nudAddress = New Renriren.Controls.NumericUpDown()
        Me.tlpAlarms = New Renriren.Controls.TableLayoutPanel()
        Me.lblCommonAlarms = New Renriren.Controls.Label()
        Me.lblLevel3 = New Renriren.Controls.Label()
        Me.lblLevel2 = New Renriren.Controls.Label()
        Me.lblLevel1 = New Renriren.Controls.Label()
        Me.lblFault = New Renriren.Controls.Label()
        Me.chkFault = New Renriren.Controls.CheckBox()
        Me.chkLevel1 = New Renriren.Controls.CheckBox()
        Me.chkLevel2 = New Renriren.Controls.CheckBox()
        Me.chkLevel3 = New Renriren.Controls.CheckBox()
        Me.tlpSystem.SuspendLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpSystem
        '
        Me.tlpSystem.AutoSize = True
        Me.tlpSystem.ColumnCount = 2
        Me.tlpSystem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSystem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSystem.Controls.Add(Me.lblName, 0, 0)
        Me.tlpSystem.Controls.Add(Me.txtName, 1, 0)
        Me.tlpSystem.Controls.Add(Me.lblLogging, 0, 1)
        Me.tlpSystem.Controls.Add(Me.nudInterval, 1, 1)
        Me.tlpSystem.Controls.Add(Me.lblAddress, 0, 2)
        Me.tlpSystem.Controls.Add(Me.nudAddress, 1, 2)
        Me.tlpSystem.Location = New System.Drawing.Point(160, 10)
        Me.tlpSystem.Name = "tlpSystem"
        Me.tlpSystem.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpSystem.RowCount = 3
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.Size = New System.Drawing.Size(272, 97)
        Me.tlpSystem.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblName.Location = New System.Drawing.Point(23, 10)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(120, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Serial Number"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Identifier = Nothing
        Me.txtName.IsChanged = False
        Me.txtName.IsError = False
        Me.txtName.IsReadOnly = False
        Me.txtName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[ReadOnly]
        Me.txtName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.GasMonitor
        Me.txtName.Location = New System.Drawing.Point(149, 13)
        Me.txtName.MaxLength = 8
        Me.txtName.Name = "txtName"
        Me.txtName.Prefix = Nothing
        Me.txtName.Size = New System.Drawing.Size(120, 23)
        Me.txtName.Suffix = Nothing
        Me.txtName.TabIndex = 1
        '
        'lblLogging
        '
        Me.lblLogging.AutoSize = True
        Me.lblLogging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogging.Identifier = Nothing
        Me.lblLogging.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLogging.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblLogging.Location = New System.Drawing.Point(23, 39)
        Me.lblLogging.Name = "lblLogging"
        Me.lblLogging.OverrideColor = True
        Me.lblLogging.Prefix = Nothing
        Me.lblLogging.Size = New System.Drawing.Size(120, 29)
        Me.lblLogging.Suffix = Nothing
        Me.lblLogging.TabIndex = 2
        Me.lblLogging.Text = "Logging Interval"
        Me.lblLogging.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudInterval
        '
        Me.nudInterval.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInterval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudInterval.ForeColor = System.Drawing.Color.Black
        Me.nudInterval.InError = False
        Me.nudInterval.IsChanged = False
        Me.nudInterval.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudInterval.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.nudInterval.Location = New System.Drawing.Point(149, 42)
        Me.nudInterval.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Size = New System.Drawing.Size(120, 23)
        Me.nudInterval.TabIndex = 3
        Me.nudInterval.UnitString = ""
        Me.nudInterval.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddress.Identifier = Nothing
        Me.lblAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.GasMonitor
        Me.lblAddress.Location = New System.Drawing.Point(23, 68)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.OverrideColor = True
        Me.lblAddress.Prefix = Nothing
        Me.lblAddress.Size = New System.Drawing.Size(120, 29)
        Me.lblAddress.Suffix = Nothing
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAddress
        '
        Me.nudAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAddress.ForeColor = System.Drawing.Color.Black
        Me.nudAddress.InError = False
        Me.nudAddress.IsChanged = False
        Me.nudAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.nudAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.GasMonitor
        Me.nudAddress.Location = New System.Drawing.Point(149, 71)
        Me.nudAddress.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudAddress.Name = "nudAddress"
        Me.nudAddress.Size = New System.Drawing.Size(120, 23)
        Me.nudAddress.TabIndex = 5
        Me.nudAddress.UnitString = ""
        Me.nudAddress.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'tlpAlarms
        '
        Me.tlpAlarms.AutoSize = True
        Me.tlpAlarms.ColumnCount = 2
        Me.tlpAlarms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms.Controls.Add(Me.lblCommonAlarms, 0, 0)
        Me.tlpAlarms.Controls.Add(Me.lblLevel3, 1, 4)
        Me.tlpAlarms.Controls.Add(Me.lblLevel2, 1, 3)
        Me.tlpAlarms.Controls.Add(Me.lblLevel1, 1, 2)
        Me.tlpAlarms.Controls.Add(Me.lblFault, 1, 1)
        Me.tlpAlarms.Controls.Add(Me.chkFault, 0, 1)
        Me.tlpAlarms.Controls.Add(Me.chkLevel1, 0, 2)
        Me.tlpAlarms.Controls.Add(Me.chkLevel2, 0, 3)
        Me.tlpAlarms.Controls.Add(Me.chkLevel3, 0, 4)
        Me.tlpAlarms.Location = New System.Drawing.Point(438, 10)
        Me.tlpAlarms.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.tlpAlarms.Name = "tlpAlarms"
        Me.tlpAlarms.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpAlarms.RowCount = 5
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.Size = New System.Drawing.Size(200, 105)
        Me.tlpAlarms.TabIndex = 1
        '
        'lblCommonAlarms
        '
        Me.lblCommonAlarms.AutoSize = True
        Me.tlpAlarms.SetColumnSpan(Me.lblCommonAlarms, 2)
        Me.lblCommonAlarms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCommonAlarms.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCommonAlarms.Identifier = Nothing
        Me.lblCommonAlarms.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCommonAlarms.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblCommonAlarms.Location = New System.Drawing.Point(23, 10)
        Me.lblCommonAlarms.Name = "lblCommonAlarms"
        Me.lblCommonAlarms.OverrideColor = True
        Me.lblCommonAlarms.Prefix = Nothing
        Me.lblCommonAlarms.Size = New System.Drawing.Size(174, 15)
        Me.lblCommonAlarms.Suffix = Nothing
        Me.lblCommonAlarms.TabIndex = 2
        Me.lblCommonAlarms.Text = "Common Relays Normally On"
        Me.lblCommonAlarms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLevel3
        '
        Me.lblLevel3.AutoSize = True
        Me.lblLevel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLevel3.Identifier = Nothing
        Me.lblLevel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLevel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblLevel3.Location = New System.Drawing.Point(44, 85)
        Me.lblLevel3.Name = "lblLevel3"
        Me.lblLevel3.OverrideColor = True
        Me.lblLevel3.Prefix = Nothing
        Me.lblLevel3.Size = New System.Drawing.Size(153, 20)
        Me.lblLevel3.Suffix = Nothing
        Me.lblLevel3.TabIndex = 3
        Me.lblLevel3.Text = "Level 3"
        Me.lblLevel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLevel2
        '
        Me.lblLevel2.AutoSize = True
        Me.lblLevel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLevel2.Identifier = Nothing
        Me.lblLevel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLevel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblLevel2.Location = New System.Drawing.Point(44, 65)
        Me.lblLevel2.Name = "lblLevel2"
        Me.lblLevel2.OverrideColor = True
        Me.lblLevel2.Prefix = Nothing
        Me.lblLevel2.Size = New System.Drawing.Size(153, 20)
        Me.lblLevel2.Suffix = Nothing
        Me.lblLevel2.TabIndex = 2
        Me.lblLevel2.Text = "Level 2"
        Me.lblLevel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLevel1
        '
        Me.lblLevel1.AutoSize = True
        Me.lblLevel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLevel1.Identifier = Nothing
        Me.lblLevel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLevel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblLevel1.Location = New System.Drawing.Point(44, 45)
        Me.lblLevel1.Name = "lblLevel1"
        Me.lblLevel1.OverrideColor = True
        Me.lblLevel1.Prefix = Nothing
        Me.lblLevel1.Size = New System.Drawing.Size(153, 20)
        Me.lblLevel1.Suffix = Nothing
        Me.lblLevel1.TabIndex = 1
        Me.lblLevel1.Text = "Level 1"
        Me.lblLevel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFault
        '
        Me.lblFault.AutoSize = True
        Me.lblFault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFault.Identifier = Nothing
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.lblFault.Location = New System.Drawing.Point(44, 25)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = True
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(153, 20)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 0
        Me.lblFault.Text = "Fault"
        Me.lblFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFault
        '
        Me.chkFault.AutoSize = True
        Me.chkFault.Identifier = Nothing
        Me.chkFault.IsChanged = False
        Me.chkFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.chkFault.Location = New System.Drawing.Point(23, 28)
        Me.chkFault.Name = "chkFault"
        Me.chkFault.PartnerLabel = Me.lblFault
        Me.chkFault.Prefix = Nothing
        Me.chkFault.Size = New System.Drawing.Size(15, 14)
        Me.chkFault.Suffix = Nothing
        Me.chkFault.TabIndex = 4
        Me.chkFault.UseVisualStyleBackColor = True
        Me.chkFault.WordWrap = False
        '
        'chkLevel1
        '
        Me.chkLevel1.AutoSize = True
        Me.chkLevel1.Identifier = Nothing
        Me.chkLevel1.IsChanged = False
        Me.chkLevel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkLevel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.chkLevel1.Location = New System.Drawing.Point(23, 48)
        Me.chkLevel1.Name = "chkLevel1"
        Me.chkLevel1.PartnerLabel = Me.lblLevel1
        Me.chkLevel1.Prefix = Nothing
        Me.chkLevel1.Size = New System.Drawing.Size(15, 14)
        Me.chkLevel1.Suffix = Nothing
        Me.chkLevel1.TabIndex = 5
        Me.chkLevel1.UseVisualStyleBackColor = True
        Me.chkLevel1.WordWrap = False
        '
        'chkLevel2
        '
        Me.chkLevel2.AutoSize = True
        Me.chkLevel2.Identifier = Nothing
        Me.chkLevel2.IsChanged = False
        Me.chkLevel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkLevel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.chkLevel2.Location = New System.Drawing.Point(23, 68)
        Me.chkLevel2.Name = "chkLevel2"
        Me.chkLevel2.PartnerLabel = Me.lblLevel2
        Me.chkLevel2.Prefix = Nothing
        Me.chkLevel2.Size = New System.Drawing.Size(15, 14)
        Me.chkLevel2.Suffix = Nothing
        Me.chkLevel2.TabIndex = 6
        Me.chkLevel2.UseVisualStyleBackColor = True
        Me.chkLevel2.WordWrap = False
        '
        'chkLevel3
        '
        Me.chkLevel3.AutoSize = True
        Me.chkLevel3.Identifier = Nothing
        Me.chkLevel3.IsChanged = False
        Me.chkLevel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkLevel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unknown
        Me.chkLevel3.Location = New System.Drawing.Point(23, 88)
        Me.chkLevel3.Name = "chkLevel3"
        Me.chkLevel3.PartnerLabel = Me.lblLevel3
        Me.chkLevel3.Prefix = Nothing
        Me.chkLevel3.Size = New System.Drawing.Size(15, 14)
        Me.chkLevel3.Suffix = Nothing
        Me.chkLevel3.TabIndex = 7
        Me.chkLevel3.UseVisualStyleBackColor = True
        Me.chkLevel3.WordWrap = False
        '
        'confGasMonitorSystem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpSystem)
        Me.Controls.Add(Me.tlpAlarms)
        Me.Identifier = "System"
        Me.Name = "confGasMonitorSystem"
        Me.Size = New System.Drawing.Size(786, 141)
        Me.tlpSystem.ResumeLayout(False)
        Me.tlpSystem.PerformLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms.ResumeLayout(False)
        Me.tlpAlarms.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpSystem As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents txtName As Renriren.Controls.TextBox
    Friend WithEvents lblLogging As Renriren.Controls.Label
    Friend WithEvents nudInterval As Renriren.Controls.NumericUpDown
    Friend WithEvents lblAddress As Renriren.Controls.Label
    Friend WithEvents nudAddress As Renriren.Controls.NumericUpDown
    Friend WithEvents tlpAlarms As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblCommonAlarms As Renriren.Controls.Label
    Friend WithEvents lblLevel3 As Renriren.Controls.Label
    Friend WithEvents lblLevel2 As Renriren.Controls.Label
    Friend WithEvents lblLevel1 As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents chkFault As Renriren.Controls.CheckBox
    Friend WithEvents chkLevel1 As Renriren.Controls.CheckBox
    Friend WithEvents chkLevel2 As Renriren.Controls.CheckBox
    Friend WithEvents chkLevel3 As Renriren.Controls.CheckBox

End Class
