<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confVortexSystem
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
        Me.tlpConfig1 = New Renriren.Controls.TableLayoutPanel()
        Me.grpHardware = New Renriren.Controls.GroupBox()
        Me.tlpHardware = New Renriren.Controls.TableLayoutPanel()
        Me.nudOutput = New Renriren.Controls.NumericUpDown()
        Me.nudInput = New Renriren.Controls.NumericUpDown()
        Me.lblDisplayFitted = New Renriren.Controls.Label()
        Me.lblNoInputs = New Renriren.Controls.Label()
        Me.lblNoOutputs = New Renriren.Controls.Label()
        Me.chkDisplay = New Renriren.Controls.CheckBox()
        Me.chkPowerMonitor = New Renriren.Controls.CheckBox()
        Me.lblPowerMonitorFitted = New Renriren.Controls.Label()
        Me.chkDisableSounder = New Renriren.Controls.CheckBox()
        Me.lblDisableSounder = New Renriren.Controls.Label()
        Me.tlpConfig2 = New Renriren.Controls.TableLayoutPanel()
        Me.grpComms = New Renriren.Controls.GroupBox()
        Me.tlpComms = New Renriren.Controls.TableLayoutPanel()
        Me.lblModbus = New Renriren.Controls.Label()
        Me.nudModbus = New Renriren.Controls.NumericUpDown()
        Me.grpIdentity = New Renriren.Controls.GroupBox()
        Me.tlpIdentity = New Renriren.Controls.TableLayoutPanel()
        Me.lblSerial = New Renriren.Controls.Label()
        Me.txtSerial = New Renriren.Controls.TextBox()
        Me.lblName = New Renriren.Controls.Label()
        Me.txtName = New Renriren.Controls.TextBox()
        Me.tlpConfig3 = New Renriren.Controls.TableLayoutPanel()
        Me.grpDisplay = New Renriren.Controls.GroupBox()
        Me.tlpDisplay = New Renriren.Controls.TableLayoutPanel()
        Me.chkJumpOnAlarm = New Renriren.Controls.CheckBox()
        Me.lblJumpAlarm = New Renriren.Controls.Label()
        Me.chkDisableButtons = New Renriren.Controls.CheckBox()
        Me.lblDisableButtons = New Renriren.Controls.Label()
        Me.tlpConfig1.SuspendLayout()
        Me.grpHardware.SuspendLayout()
        Me.tlpHardware.SuspendLayout()
        CType(Me.nudOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig2.SuspendLayout()
        Me.grpComms.SuspendLayout()
        Me.tlpComms.SuspendLayout()
        CType(Me.nudModbus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIdentity.SuspendLayout()
        Me.tlpIdentity.SuspendLayout()
        Me.tlpConfig3.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.tlpDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 1
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig1.Controls.Add(Me.grpHardware, 0, 0)
        Me.tlpConfig1.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpConfig1.RowCount = 1
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.Size = New System.Drawing.Size(266, 162)
        Me.tlpConfig1.TabIndex = 1
        '
        'grpHardware
        '
        Me.grpHardware.Collapsable = False
        Me.grpHardware.Collapsed = False
        Me.grpHardware.Controls.Add(Me.tlpHardware)
        Me.grpHardware.Identifier = ""
        Me.grpHardware.ListStyle = True
        Me.grpHardware.Location = New System.Drawing.Point(13, 3)
        Me.grpHardware.Name = "grpHardware"
        Me.grpHardware.Prefix = Nothing
        Me.grpHardware.Size = New System.Drawing.Size(250, 156)
        Me.grpHardware.Suffix = Nothing
        Me.grpHardware.TabIndex = 2
        Me.grpHardware.TabStop = False
        Me.grpHardware.Text = "Hardware"
        '
        'tlpHardware
        '
        Me.tlpHardware.AutoSize = True
        Me.tlpHardware.ColumnCount = 3
        Me.tlpHardware.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHardware.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpHardware.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpHardware.Controls.Add(Me.nudOutput, 2, 1)
        Me.tlpHardware.Controls.Add(Me.nudInput, 2, 0)
        Me.tlpHardware.Controls.Add(Me.lblDisplayFitted, 1, 2)
        Me.tlpHardware.Controls.Add(Me.lblNoInputs, 0, 0)
        Me.tlpHardware.Controls.Add(Me.lblNoOutputs, 0, 1)
        Me.tlpHardware.Controls.Add(Me.chkDisplay, 0, 2)
        Me.tlpHardware.Controls.Add(Me.chkPowerMonitor, 0, 3)
        Me.tlpHardware.Controls.Add(Me.chkDisableSounder, 0, 4)
        Me.tlpHardware.Controls.Add(Me.lblPowerMonitorFitted, 1, 3)
        Me.tlpHardware.Controls.Add(Me.lblDisableSounder, 1, 4)
        Me.tlpHardware.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHardware.Location = New System.Drawing.Point(3, 19)
        Me.tlpHardware.Name = "tlpHardware"
        Me.tlpHardware.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpHardware.RowCount = 5
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHardware.Size = New System.Drawing.Size(244, 134)
        Me.tlpHardware.TabIndex = 1
        '
        'nudOutput
        '
        Me.nudOutput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOutput.ForeColor = System.Drawing.Color.Black
        Me.nudOutput.InError = False
        Me.nudOutput.IsChanged = False
        Me.nudOutput.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.nudOutput.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOutput.Location = New System.Drawing.Point(143, 43)
        Me.nudOutput.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudOutput.Name = "nudOutput"
        Me.nudOutput.Size = New System.Drawing.Size(98, 23)
        Me.nudOutput.TabIndex = 11
        Me.nudOutput.UnitString = ""
        Me.nudOutput.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudInput
        '
        Me.nudInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudInput.ForeColor = System.Drawing.Color.Black
        Me.nudInput.InError = False
        Me.nudInput.IsChanged = False
        Me.nudInput.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.nudInput.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudInput.Location = New System.Drawing.Point(143, 13)
        Me.nudInput.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudInput.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInput.Name = "nudInput"
        Me.nudInput.Size = New System.Drawing.Size(98, 23)
        Me.nudInput.TabIndex = 10
        Me.nudInput.UnitString = ""
        Me.nudInput.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDisplayFitted
        '
        Me.lblDisplayFitted.AutoSize = True
        Me.tlpHardware.SetColumnSpan(Me.lblDisplayFitted, 2)
        Me.lblDisplayFitted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisplayFitted.Identifier = Nothing
        Me.lblDisplayFitted.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblDisplayFitted.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDisplayFitted.Location = New System.Drawing.Point(43, 70)
        Me.lblDisplayFitted.Name = "lblDisplayFitted"
        Me.lblDisplayFitted.OverrideColor = True
        Me.lblDisplayFitted.Prefix = Nothing
        Me.lblDisplayFitted.Size = New System.Drawing.Size(198, 20)
        Me.lblDisplayFitted.Suffix = Nothing
        Me.lblDisplayFitted.TabIndex = 7
        Me.lblDisplayFitted.Text = "Display Module Fitted"
        Me.lblDisplayFitted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNoInputs
        '
        Me.lblNoInputs.AutoSize = True
        Me.tlpHardware.SetColumnSpan(Me.lblNoInputs, 2)
        Me.lblNoInputs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNoInputs.Identifier = Nothing
        Me.lblNoInputs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblNoInputs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblNoInputs.Location = New System.Drawing.Point(23, 10)
        Me.lblNoInputs.Name = "lblNoInputs"
        Me.lblNoInputs.OverrideColor = True
        Me.lblNoInputs.Prefix = Nothing
        Me.lblNoInputs.Size = New System.Drawing.Size(114, 30)
        Me.lblNoInputs.Suffix = Nothing
        Me.lblNoInputs.TabIndex = 0
        Me.lblNoInputs.Text = "No. of Input Modules"
        Me.lblNoInputs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNoOutputs
        '
        Me.lblNoOutputs.AutoSize = True
        Me.tlpHardware.SetColumnSpan(Me.lblNoOutputs, 2)
        Me.lblNoOutputs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNoOutputs.Identifier = Nothing
        Me.lblNoOutputs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblNoOutputs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblNoOutputs.Location = New System.Drawing.Point(23, 40)
        Me.lblNoOutputs.Name = "lblNoOutputs"
        Me.lblNoOutputs.OverrideColor = True
        Me.lblNoOutputs.Prefix = Nothing
        Me.lblNoOutputs.Size = New System.Drawing.Size(114, 30)
        Me.lblNoOutputs.Suffix = Nothing
        Me.lblNoOutputs.TabIndex = 2
        Me.lblNoOutputs.Text = "No. of Relay Output Modules"
        Me.lblNoOutputs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDisplay
        '
        Me.chkDisplay.AutoSize = True
        Me.chkDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplay.Identifier = Nothing
        Me.chkDisplay.IsChanged = False
        Me.chkDisplay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.chkDisplay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkDisplay.Location = New System.Drawing.Point(23, 73)
        Me.chkDisplay.Name = "chkDisplay"
        Me.chkDisplay.PartnerLabel = Me.lblDisplayFitted
        Me.chkDisplay.Prefix = Nothing
        Me.chkDisplay.Size = New System.Drawing.Size(14, 14)
        Me.chkDisplay.Suffix = Nothing
        Me.chkDisplay.TabIndex = 4
        Me.chkDisplay.UseVisualStyleBackColor = True
        Me.chkDisplay.WordWrap = False
        '
        'chkPowerMonitor
        '
        Me.chkPowerMonitor.AutoSize = True
        Me.chkPowerMonitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPowerMonitor.Identifier = Nothing
        Me.chkPowerMonitor.IsChanged = False
        Me.chkPowerMonitor.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.chkPowerMonitor.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkPowerMonitor.Location = New System.Drawing.Point(23, 93)
        Me.chkPowerMonitor.Name = "chkPowerMonitor"
        Me.chkPowerMonitor.PartnerLabel = Me.lblPowerMonitorFitted
        Me.chkPowerMonitor.Prefix = Nothing
        Me.chkPowerMonitor.Size = New System.Drawing.Size(14, 14)
        Me.chkPowerMonitor.Suffix = Nothing
        Me.chkPowerMonitor.TabIndex = 5
        Me.chkPowerMonitor.UseVisualStyleBackColor = True
        Me.chkPowerMonitor.WordWrap = False
        '
        'lblPowerMonitorFitted
        '
        Me.lblPowerMonitorFitted.AutoSize = True
        Me.tlpHardware.SetColumnSpan(Me.lblPowerMonitorFitted, 2)
        Me.lblPowerMonitorFitted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPowerMonitorFitted.Identifier = Nothing
        Me.lblPowerMonitorFitted.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblPowerMonitorFitted.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblPowerMonitorFitted.Location = New System.Drawing.Point(43, 90)
        Me.lblPowerMonitorFitted.Name = "lblPowerMonitorFitted"
        Me.lblPowerMonitorFitted.OverrideColor = True
        Me.lblPowerMonitorFitted.Prefix = Nothing
        Me.lblPowerMonitorFitted.Size = New System.Drawing.Size(198, 20)
        Me.lblPowerMonitorFitted.Suffix = Nothing
        Me.lblPowerMonitorFitted.TabIndex = 8
        Me.lblPowerMonitorFitted.Text = "Power Monitoring Module Fitted"
        Me.lblPowerMonitorFitted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDisableSounder
        '
        Me.chkDisableSounder.AutoSize = True
        Me.chkDisableSounder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisableSounder.Identifier = Nothing
        Me.chkDisableSounder.IsChanged = False
        Me.chkDisableSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.chkDisableSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkDisableSounder.Location = New System.Drawing.Point(23, 113)
        Me.chkDisableSounder.Name = "chkDisableSounder"
        Me.chkDisableSounder.PartnerLabel = Me.lblDisableSounder
        Me.chkDisableSounder.Prefix = Nothing
        Me.chkDisableSounder.Size = New System.Drawing.Size(14, 18)
        Me.chkDisableSounder.Suffix = Nothing
        Me.chkDisableSounder.TabIndex = 6
        Me.chkDisableSounder.UseVisualStyleBackColor = True
        Me.chkDisableSounder.WordWrap = False
        '
        'lblDisableSounder
        '
        Me.lblDisableSounder.AutoSize = True
        Me.tlpHardware.SetColumnSpan(Me.lblDisableSounder, 2)
        Me.lblDisableSounder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisableSounder.Identifier = Nothing
        Me.lblDisableSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblDisableSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDisableSounder.Location = New System.Drawing.Point(43, 110)
        Me.lblDisableSounder.Name = "lblDisableSounder"
        Me.lblDisableSounder.OverrideColor = True
        Me.lblDisableSounder.Prefix = Nothing
        Me.lblDisableSounder.Size = New System.Drawing.Size(198, 24)
        Me.lblDisableSounder.Suffix = Nothing
        Me.lblDisableSounder.TabIndex = 9
        Me.lblDisableSounder.Text = "Disable Internal Sounder"
        Me.lblDisableSounder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 1
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig2.Controls.Add(Me.grpComms, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.grpIdentity, 0, 0)
        Me.tlpConfig2.Location = New System.Drawing.Point(432, 10)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpConfig2.RowCount = 2
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig2.Size = New System.Drawing.Size(266, 162)
        Me.tlpConfig2.TabIndex = 0
        '
        'grpComms
        '
        Me.grpComms.Collapsable = False
        Me.grpComms.Collapsed = False
        Me.grpComms.Controls.Add(Me.tlpComms)
        Me.grpComms.Identifier = ""
        Me.grpComms.ListStyle = True
        Me.grpComms.Location = New System.Drawing.Point(13, 99)
        Me.grpComms.Name = "grpComms"
        Me.grpComms.Prefix = Nothing
        Me.grpComms.Size = New System.Drawing.Size(250, 60)
        Me.grpComms.Suffix = Nothing
        Me.grpComms.TabIndex = 3
        Me.grpComms.TabStop = False
        Me.grpComms.Text = "Communications"
        '
        'tlpComms
        '
        Me.tlpComms.AutoSize = True
        Me.tlpComms.ColumnCount = 2
        Me.tlpComms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpComms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpComms.Controls.Add(Me.lblModbus, 0, 0)
        Me.tlpComms.Controls.Add(Me.nudModbus, 1, 0)
        Me.tlpComms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpComms.Location = New System.Drawing.Point(3, 19)
        Me.tlpComms.Name = "tlpComms"
        Me.tlpComms.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpComms.RowCount = 1
        Me.tlpComms.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpComms.Size = New System.Drawing.Size(244, 38)
        Me.tlpComms.TabIndex = 1
        '
        'lblModbus
        '
        Me.lblModbus.AutoSize = True
        Me.lblModbus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblModbus.Identifier = Nothing
        Me.lblModbus.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblModbus.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblModbus.Location = New System.Drawing.Point(23, 10)
        Me.lblModbus.Name = "lblModbus"
        Me.lblModbus.OverrideColor = True
        Me.lblModbus.Prefix = Nothing
        Me.lblModbus.Size = New System.Drawing.Size(106, 28)
        Me.lblModbus.Suffix = Nothing
        Me.lblModbus.TabIndex = 0
        Me.lblModbus.Text = "Modbus Address"
        Me.lblModbus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudModbus
        '
        Me.nudModbus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudModbus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudModbus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudModbus.ForeColor = System.Drawing.Color.Black
        Me.nudModbus.InError = False
        Me.nudModbus.IsChanged = False
        Me.nudModbus.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.nudModbus.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudModbus.Location = New System.Drawing.Point(135, 13)
        Me.nudModbus.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudModbus.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudModbus.Name = "nudModbus"
        Me.nudModbus.Size = New System.Drawing.Size(106, 23)
        Me.nudModbus.TabIndex = 1
        Me.nudModbus.UnitString = ""
        Me.nudModbus.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grpIdentity
        '
        Me.grpIdentity.Collapsable = False
        Me.grpIdentity.Collapsed = False
        Me.grpIdentity.Controls.Add(Me.tlpIdentity)
        Me.grpIdentity.Identifier = ""
        Me.grpIdentity.ListStyle = True
        Me.grpIdentity.Location = New System.Drawing.Point(13, 3)
        Me.grpIdentity.Name = "grpIdentity"
        Me.grpIdentity.Prefix = Nothing
        Me.grpIdentity.Size = New System.Drawing.Size(250, 90)
        Me.grpIdentity.Suffix = Nothing
        Me.grpIdentity.TabIndex = 2
        Me.grpIdentity.TabStop = False
        Me.grpIdentity.Text = "Identity"
        '
        'tlpIdentity
        '
        Me.tlpIdentity.AutoSize = True
        Me.tlpIdentity.ColumnCount = 2
        Me.tlpIdentity.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIdentity.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIdentity.Controls.Add(Me.lblSerial, 0, 0)
        Me.tlpIdentity.Controls.Add(Me.txtSerial, 1, 0)
        Me.tlpIdentity.Controls.Add(Me.lblName, 0, 1)
        Me.tlpIdentity.Controls.Add(Me.txtName, 1, 1)
        Me.tlpIdentity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpIdentity.Location = New System.Drawing.Point(3, 19)
        Me.tlpIdentity.Name = "tlpIdentity"
        Me.tlpIdentity.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpIdentity.RowCount = 2
        Me.tlpIdentity.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentity.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentity.Size = New System.Drawing.Size(244, 68)
        Me.tlpIdentity.TabIndex = 1
        '
        'lblSerial
        '
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblSerial.Location = New System.Drawing.Point(23, 10)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.OverrideColor = True
        Me.lblSerial.Prefix = Nothing
        Me.lblSerial.Size = New System.Drawing.Size(106, 29)
        Me.lblSerial.Suffix = Nothing
        Me.lblSerial.TabIndex = 0
        Me.lblSerial.Text = "Serial Number"
        Me.lblSerial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSerial
        '
        Me.txtSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSerial.Identifier = Nothing
        Me.txtSerial.IsChanged = False
        Me.txtSerial.IsError = False
        Me.txtSerial.IsReadOnly = False
        Me.txtSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Writable
        Me.txtSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Configurator
        Me.txtSerial.Location = New System.Drawing.Point(135, 13)
        Me.txtSerial.MaxLength = 16
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Prefix = Nothing
        Me.txtSerial.Size = New System.Drawing.Size(106, 23)
        Me.txtSerial.Suffix = Nothing
        Me.txtSerial.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblName.Location = New System.Drawing.Point(23, 39)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(106, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "System Name"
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
        Me.txtName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.txtName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtName.Location = New System.Drawing.Point(135, 42)
        Me.txtName.MaxLength = 16
        Me.txtName.Name = "txtName"
        Me.txtName.Prefix = Nothing
        Me.txtName.Size = New System.Drawing.Size(106, 23)
        Me.txtName.Suffix = Nothing
        Me.txtName.TabIndex = 3
        '
        'tlpConfig3
        '
        Me.tlpConfig3.AutoSize = True
        Me.tlpConfig3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig3.ColumnCount = 1
        Me.tlpConfig3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig3.Controls.Add(Me.grpDisplay, 0, 0)
        Me.tlpConfig3.Location = New System.Drawing.Point(704, 10)
        Me.tlpConfig3.Name = "tlpConfig3"
        Me.tlpConfig3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpConfig3.RowCount = 1
        Me.tlpConfig3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig3.Size = New System.Drawing.Size(266, 77)
        Me.tlpConfig3.TabIndex = 2
        '
        'grpDisplay
        '
        Me.grpDisplay.Collapsable = False
        Me.grpDisplay.Collapsed = False
        Me.grpDisplay.Controls.Add(Me.tlpDisplay)
        Me.grpDisplay.Identifier = ""
        Me.grpDisplay.ListStyle = True
        Me.grpDisplay.Location = New System.Drawing.Point(13, 3)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Prefix = Nothing
        Me.grpDisplay.Size = New System.Drawing.Size(250, 71)
        Me.grpDisplay.Suffix = Nothing
        Me.grpDisplay.TabIndex = 2
        Me.grpDisplay.TabStop = False
        Me.grpDisplay.Text = "Display"
        '
        'tlpDisplay
        '
        Me.tlpDisplay.AutoSize = True
        Me.tlpDisplay.ColumnCount = 2
        Me.tlpDisplay.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDisplay.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpDisplay.Controls.Add(Me.chkJumpOnAlarm, 0, 0)
        Me.tlpDisplay.Controls.Add(Me.chkDisableButtons, 0, 1)
        Me.tlpDisplay.Controls.Add(Me.lblJumpAlarm, 1, 0)
        Me.tlpDisplay.Controls.Add(Me.lblDisableButtons, 1, 1)
        Me.tlpDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpDisplay.Location = New System.Drawing.Point(3, 19)
        Me.tlpDisplay.Name = "tlpDisplay"
        Me.tlpDisplay.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpDisplay.RowCount = 2
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDisplay.Size = New System.Drawing.Size(244, 49)
        Me.tlpDisplay.TabIndex = 1
        '
        'chkJumpOnAlarm
        '
        Me.chkJumpOnAlarm.AutoSize = True
        Me.chkJumpOnAlarm.Identifier = Nothing
        Me.chkJumpOnAlarm.IsChanged = False
        Me.chkJumpOnAlarm.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.chkJumpOnAlarm.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkJumpOnAlarm.Location = New System.Drawing.Point(23, 13)
        Me.chkJumpOnAlarm.Name = "chkJumpOnAlarm"
        Me.chkJumpOnAlarm.PartnerLabel = Me.lblJumpAlarm
        Me.chkJumpOnAlarm.Prefix = Nothing
        Me.chkJumpOnAlarm.Size = New System.Drawing.Size(14, 14)
        Me.chkJumpOnAlarm.Suffix = Nothing
        Me.chkJumpOnAlarm.TabIndex = 4
        Me.chkJumpOnAlarm.UseVisualStyleBackColor = True
        Me.chkJumpOnAlarm.WordWrap = False
        '
        'lblJumpAlarm
        '
        Me.lblJumpAlarm.AutoSize = True
        Me.lblJumpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblJumpAlarm.Identifier = Nothing
        Me.lblJumpAlarm.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblJumpAlarm.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblJumpAlarm.Location = New System.Drawing.Point(43, 10)
        Me.lblJumpAlarm.Name = "lblJumpAlarm"
        Me.lblJumpAlarm.OverrideColor = True
        Me.lblJumpAlarm.Prefix = Nothing
        Me.lblJumpAlarm.Size = New System.Drawing.Size(198, 20)
        Me.lblJumpAlarm.Suffix = Nothing
        Me.lblJumpAlarm.TabIndex = 7
        Me.lblJumpAlarm.Text = "Jump on Alarm"
        Me.lblJumpAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDisableButtons
        '
        Me.chkDisableButtons.AutoSize = True
        Me.chkDisableButtons.Identifier = Nothing
        Me.chkDisableButtons.IsChanged = False
        Me.chkDisableButtons.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.chkDisableButtons.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkDisableButtons.Location = New System.Drawing.Point(23, 33)
        Me.chkDisableButtons.Name = "chkDisableButtons"
        Me.chkDisableButtons.PartnerLabel = Me.lblDisableButtons
        Me.chkDisableButtons.Prefix = Nothing
        Me.chkDisableButtons.Size = New System.Drawing.Size(14, 14)
        Me.chkDisableButtons.Suffix = Nothing
        Me.chkDisableButtons.TabIndex = 5
        Me.chkDisableButtons.UseVisualStyleBackColor = True
        Me.chkDisableButtons.WordWrap = False
        '
        'lblDisableButtons
        '
        Me.lblDisableButtons.AutoSize = True
        Me.lblDisableButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisableButtons.Identifier = Nothing
        Me.lblDisableButtons.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
        Me.lblDisableButtons.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDisableButtons.Location = New System.Drawing.Point(43, 30)
        Me.lblDisableButtons.Name = "lblDisableButtons"
        Me.lblDisableButtons.OverrideColor = True
        Me.lblDisableButtons.Prefix = Nothing
        Me.lblDisableButtons.Size = New System.Drawing.Size(198, 20)
        Me.lblDisableButtons.Suffix = Nothing
        Me.lblDisableButtons.TabIndex = 8
        Me.lblDisableButtons.Text = "Disable Display Buttons"
        Me.lblDisableButtons.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'confVortexSystem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Controls.Add(Me.tlpConfig3)
        Me.Identifier = "System"
        Me.Name = "confVortexSystem"
        Me.Size = New System.Drawing.Size(1083, 198)
        Me.tlpConfig1.ResumeLayout(False)
        Me.grpHardware.ResumeLayout(False)
        Me.grpHardware.PerformLayout()
        Me.tlpHardware.ResumeLayout(False)
        Me.tlpHardware.PerformLayout()
        CType(Me.nudOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig2.ResumeLayout(False)
        Me.grpComms.ResumeLayout(False)
        Me.grpComms.PerformLayout()
        Me.tlpComms.ResumeLayout(False)
        Me.tlpComms.PerformLayout()
        CType(Me.nudModbus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIdentity.ResumeLayout(False)
        Me.grpIdentity.PerformLayout()
        Me.tlpIdentity.ResumeLayout(False)
        Me.tlpIdentity.PerformLayout()
        Me.tlpConfig3.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.grpDisplay.PerformLayout()
        Me.tlpDisplay.ResumeLayout(False)
        Me.tlpDisplay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpComms As Renriren.Controls.GroupBox
    Friend WithEvents tlpComms As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblModbus As Renriren.Controls.Label
    Friend WithEvents nudModbus As Renriren.Controls.NumericUpDown
    Friend WithEvents grpIdentity As Renriren.Controls.GroupBox
    Friend WithEvents tlpIdentity As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents txtSerial As Renriren.Controls.TextBox
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents txtName As Renriren.Controls.TextBox
    Friend WithEvents tlpConfig1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpHardware As Renriren.Controls.GroupBox
    Friend WithEvents tlpHardware As Renriren.Controls.TableLayoutPanel
    Friend WithEvents nudOutput As Renriren.Controls.NumericUpDown
    Friend WithEvents nudInput As Renriren.Controls.NumericUpDown
    Friend WithEvents lblDisplayFitted As Renriren.Controls.Label
    Friend WithEvents lblNoInputs As Renriren.Controls.Label
    Friend WithEvents lblNoOutputs As Renriren.Controls.Label
    Friend WithEvents chkDisplay As Renriren.Controls.CheckBox
    Friend WithEvents chkPowerMonitor As Renriren.Controls.CheckBox
    Friend WithEvents chkDisableSounder As Renriren.Controls.CheckBox
    Friend WithEvents lblPowerMonitorFitted As Renriren.Controls.Label
    Friend WithEvents lblDisableSounder As Renriren.Controls.Label
    Friend WithEvents tlpConfig3 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpDisplay As Renriren.Controls.GroupBox
    Friend WithEvents tlpDisplay As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkJumpOnAlarm As Renriren.Controls.CheckBox
    Friend WithEvents chkDisableButtons As Renriren.Controls.CheckBox
    Friend WithEvents lblJumpAlarm As Renriren.Controls.Label
    Friend WithEvents lblDisableButtons As Renriren.Controls.Label
End Class
