<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasmasterSystem
	Inherits Renriren.Controls.ConfigSection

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
        Me.grpIdentification = New Renriren.Controls.GroupBox()
        Me.tlpIdentification = New Renriren.Controls.TableLayoutPanel()
        Me.cmbLanguage = New Renriren.Controls.ComboBox()
        Me.lblLanguage = New Renriren.Controls.Label()
        Me.lblSerial = New Renriren.Controls.Label()
        Me.cmbStopBits = New Renriren.Controls.ComboBox()
        Me.lblName = New Renriren.Controls.Label()
        Me.lblType = New Renriren.Controls.Label()
        Me.cmbType = New Renriren.Controls.ComboBox()
        Me.lblAddress = New Renriren.Controls.Label()
        Me.txtName = New Renriren.Controls.TextBox()
        Me.lblStopBits = New Renriren.Controls.Label()
        Me.txtSerial = New Renriren.Controls.TextBox()
        Me.nudAddress = New Renriren.Controls.NumericUpDown()
        Me.grpDisplay = New Renriren.Controls.GroupBox()
        Me.tlpDisplay = New Renriren.Controls.TableLayoutPanel()
        Me.lblMenu = New Renriren.Controls.Label()
        Me.nudChannel = New Renriren.Controls.NumericUpDown()
        Me.nudMenu = New Renriren.Controls.NumericUpDown()
        Me.lblChannel = New Renriren.Controls.Label()
        Me.grpRelays = New Renriren.Controls.GroupBox()
        Me.tlpRelays = New Renriren.Controls.TableLayoutPanel()
        Me.lblLowType = New Renriren.Controls.Label()
        Me.cmbFaultEner = New Renriren.Controls.ComboBox()
        Me.lblLowEner = New Renriren.Controls.Label()
        Me.cmbFaultType = New Renriren.Controls.ComboBox()
        Me.lblHighType = New Renriren.Controls.Label()
        Me.cmbHighEner = New Renriren.Controls.ComboBox()
        Me.lblHighEner = New Renriren.Controls.Label()
        Me.cmbHighType = New Renriren.Controls.ComboBox()
        Me.lblFaultType = New Renriren.Controls.Label()
        Me.cmbLowEner = New Renriren.Controls.ComboBox()
        Me.lblFaultEner = New Renriren.Controls.Label()
        Me.cmbLowType = New Renriren.Controls.ComboBox()
        Me.tlpSection = New Renriren.Controls.TableLayoutPanel()
        Me.grpAVEner = New Renriren.Controls.GroupBox()
        Me.tlpAVDrive = New Renriren.Controls.TableLayoutPanel()
        Me.cmbSounder = New Renriren.Controls.ComboBox()
        Me.lblBeacon = New Renriren.Controls.Label()
        Me.cmbBeacon = New Renriren.Controls.ComboBox()
        Me.lblSounder = New Renriren.Controls.Label()
        Me.grpOther = New Renriren.Controls.GroupBox()
        Me.tlpOther = New Renriren.Controls.TableLayoutPanel()
        Me.cmbMainsFailed = New Renriren.Controls.ComboBox()
        Me.lblPellSaver = New Renriren.Controls.Label()
        Me.nudPellSaver = New Renriren.Controls.NumericUpDown()
        Me.lblMainsFailed = New Renriren.Controls.Label()
        Me.grpSystem = New Renriren.Controls.GroupBox()
        Me.tlpSystem = New Renriren.Controls.TableLayoutPanel()
        Me.lblClockAdjust = New Renriren.Controls.Label()
        Me.nudClockAdjust = New Renriren.Controls.NumericUpDown()
        Me.dlgOEM = New System.Windows.Forms.OpenFileDialog()
        Me.grpIdentification.SuspendLayout()
        Me.tlpIdentification.SuspendLayout()
        CType(Me.nudAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDisplay.SuspendLayout()
        Me.tlpDisplay.SuspendLayout()
        CType(Me.nudChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRelays.SuspendLayout()
        Me.tlpRelays.SuspendLayout()
        Me.tlpSection.SuspendLayout()
        Me.grpAVEner.SuspendLayout()
        Me.tlpAVDrive.SuspendLayout()
        Me.grpOther.SuspendLayout()
        Me.tlpOther.SuspendLayout()
        CType(Me.nudPellSaver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSystem.SuspendLayout()
        Me.tlpSystem.SuspendLayout()
        CType(Me.nudClockAdjust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpIdentification
        '
        Me.grpIdentification.Collapsable = False
        Me.grpIdentification.Collapsed = False
        Me.grpIdentification.Controls.Add(Me.tlpIdentification)
        Me.grpIdentification.Identifier = Nothing
        Me.grpIdentification.ListStyle = True
        Me.grpIdentification.Location = New System.Drawing.Point(436, 10)
        Me.grpIdentification.Name = "grpIdentification"
        Me.grpIdentification.Prefix = Nothing
        Me.grpIdentification.Size = New System.Drawing.Size(260, 200)
        Me.grpIdentification.Suffix = Nothing
        Me.grpIdentification.TabIndex = 0
        Me.grpIdentification.TabStop = False
        Me.grpIdentification.Text = "Identification"
        '
        'tlpIdentification
        '
        Me.tlpIdentification.ColumnCount = 2
        Me.tlpIdentification.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpIdentification.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpIdentification.Controls.Add(Me.cmbLanguage, 1, 5)
        Me.tlpIdentification.Controls.Add(Me.lblLanguage, 0, 5)
        Me.tlpIdentification.Controls.Add(Me.lblSerial, 0, 0)
        Me.tlpIdentification.Controls.Add(Me.cmbStopBits, 1, 4)
        Me.tlpIdentification.Controls.Add(Me.lblName, 0, 1)
        Me.tlpIdentification.Controls.Add(Me.lblType, 0, 2)
        Me.tlpIdentification.Controls.Add(Me.cmbType, 1, 2)
        Me.tlpIdentification.Controls.Add(Me.lblAddress, 0, 3)
        Me.tlpIdentification.Controls.Add(Me.txtName, 1, 1)
        Me.tlpIdentification.Controls.Add(Me.lblStopBits, 0, 4)
        Me.tlpIdentification.Controls.Add(Me.txtSerial, 1, 0)
        Me.tlpIdentification.Controls.Add(Me.nudAddress, 1, 3)
        Me.tlpIdentification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpIdentification.Location = New System.Drawing.Point(3, 19)
        Me.tlpIdentification.Name = "tlpIdentification"
        Me.tlpIdentification.RowCount = 6
        Me.tlpIdentification.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentification.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentification.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentification.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentification.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIdentification.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpIdentification.Size = New System.Drawing.Size(254, 178)
        Me.tlpIdentification.TabIndex = 10
        '
        'cmbLanguage
        '
        Me.cmbLanguage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLanguage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.IsChanged = False
        Me.cmbLanguage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbLanguage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbLanguage.Location = New System.Drawing.Point(104, 151)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.SelectedTag = Nothing
        Me.cmbLanguage.Size = New System.Drawing.Size(147, 24)
        Me.cmbLanguage.TabIndex = 11
        Me.cmbLanguage.TextInputIsAllowed = False
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLanguage.Identifier = Nothing
        Me.lblLanguage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLanguage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblLanguage.Location = New System.Drawing.Point(3, 148)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.OverrideColor = True
        Me.lblLanguage.Prefix = Nothing
        Me.lblLanguage.Size = New System.Drawing.Size(95, 30)
        Me.lblLanguage.Suffix = Nothing
        Me.lblLanguage.TabIndex = 10
        Me.lblLanguage.Text = "Language"
        Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSerial
        '
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Custom
        Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Master
        Me.lblSerial.Location = New System.Drawing.Point(3, 0)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.OverrideColor = True
        Me.lblSerial.Prefix = Nothing
        Me.lblSerial.Size = New System.Drawing.Size(95, 29)
        Me.lblSerial.Suffix = Nothing
        Me.lblSerial.TabIndex = 0
        Me.lblSerial.Text = "Serial"
        Me.lblSerial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStopBits
        '
        Me.cmbStopBits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbStopBits.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStopBits.FormattingEnabled = True
        Me.cmbStopBits.IsChanged = False
        Me.cmbStopBits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbStopBits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbStopBits.Location = New System.Drawing.Point(104, 121)
        Me.cmbStopBits.Name = "cmbStopBits"
        Me.cmbStopBits.SelectedTag = Nothing
        Me.cmbStopBits.Size = New System.Drawing.Size(147, 24)
        Me.cmbStopBits.TabIndex = 8
        Me.cmbStopBits.TextInputIsAllowed = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblName.Location = New System.Drawing.Point(3, 29)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(95, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblType.Identifier = Nothing
        Me.lblType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblType.Location = New System.Drawing.Point(3, 58)
        Me.lblType.Name = "lblType"
        Me.lblType.OverrideColor = True
        Me.lblType.Prefix = Nothing
        Me.lblType.Size = New System.Drawing.Size(95, 30)
        Me.lblType.Suffix = Nothing
        Me.lblType.TabIndex = 4
        Me.lblType.Text = "Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbType
        '
        Me.cmbType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.IsChanged = False
        Me.cmbType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbType.Location = New System.Drawing.Point(104, 61)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.SelectedTag = Nothing
        Me.cmbType.Size = New System.Drawing.Size(147, 24)
        Me.cmbType.TabIndex = 7
        Me.cmbType.TextInputIsAllowed = False
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddress.Identifier = Nothing
        Me.lblAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblAddress.Location = New System.Drawing.Point(3, 88)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.OverrideColor = True
        Me.lblAddress.Prefix = Nothing
        Me.lblAddress.Size = New System.Drawing.Size(95, 30)
        Me.lblAddress.Suffix = Nothing
        Me.lblAddress.TabIndex = 2
        Me.lblAddress.Text = "Modbus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Identifier = Nothing
        Me.txtName.IsChanged = False
        Me.txtName.IsError = False
        Me.txtName.IsReadOnly = False
        Me.txtName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.txtName.Location = New System.Drawing.Point(104, 32)
        Me.txtName.MaxLength = 16
        Me.txtName.Name = "txtName"
        Me.txtName.Prefix = Nothing
        Me.txtName.Size = New System.Drawing.Size(147, 23)
        Me.txtName.Suffix = Nothing
        Me.txtName.TabIndex = 6
        '
        'lblStopBits
        '
        Me.lblStopBits.AutoSize = True
        Me.lblStopBits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStopBits.Identifier = Nothing
        Me.lblStopBits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblStopBits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblStopBits.Location = New System.Drawing.Point(3, 118)
        Me.lblStopBits.Name = "lblStopBits"
        Me.lblStopBits.OverrideColor = True
        Me.lblStopBits.Prefix = Nothing
        Me.lblStopBits.Size = New System.Drawing.Size(95, 30)
        Me.lblStopBits.Suffix = Nothing
        Me.lblStopBits.TabIndex = 3
        Me.lblStopBits.Text = "Modbus" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stop Bits"
        Me.lblStopBits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSerial
        '
        Me.txtSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSerial.Identifier = Nothing
        Me.txtSerial.IsChanged = False
        Me.txtSerial.IsError = False
        Me.txtSerial.IsReadOnly = False
        Me.txtSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Custom
        Me.txtSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ManualConfig
        Me.txtSerial.Location = New System.Drawing.Point(104, 3)
        Me.txtSerial.MaxLength = 16
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Prefix = Nothing
        Me.txtSerial.Size = New System.Drawing.Size(147, 23)
        Me.txtSerial.Suffix = Nothing
        Me.txtSerial.TabIndex = 5
        '
        'nudAddress
        '
        Me.nudAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAddress.ForeColor = System.Drawing.Color.Black
        Me.nudAddress.InError = False
        Me.nudAddress.IsChanged = False
        Me.nudAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.nudAddress.Location = New System.Drawing.Point(104, 91)
        Me.nudAddress.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudAddress.Name = "nudAddress"
        Me.nudAddress.Size = New System.Drawing.Size(147, 23)
        Me.nudAddress.TabIndex = 9
        Me.nudAddress.UnitString = ""
        Me.nudAddress.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'grpDisplay
        '
        Me.grpDisplay.Collapsable = False
        Me.grpDisplay.Collapsed = False
        Me.grpDisplay.Controls.Add(Me.tlpDisplay)
        Me.grpDisplay.Identifier = Nothing
        Me.grpDisplay.ListStyle = True
        Me.grpDisplay.Location = New System.Drawing.Point(436, 216)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Prefix = Nothing
        Me.grpDisplay.Size = New System.Drawing.Size(238, 100)
        Me.grpDisplay.Suffix = Nothing
        Me.grpDisplay.TabIndex = 5
        Me.grpDisplay.TabStop = False
        Me.grpDisplay.Text = "Display"
        '
        'tlpDisplay
        '
        Me.tlpDisplay.ColumnCount = 2
        Me.tlpDisplay.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpDisplay.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpDisplay.Controls.Add(Me.lblMenu, 0, 0)
        Me.tlpDisplay.Controls.Add(Me.nudChannel, 1, 1)
        Me.tlpDisplay.Controls.Add(Me.nudMenu, 1, 0)
        Me.tlpDisplay.Controls.Add(Me.lblChannel, 0, 1)
        Me.tlpDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpDisplay.Location = New System.Drawing.Point(3, 19)
        Me.tlpDisplay.Name = "tlpDisplay"
        Me.tlpDisplay.RowCount = 3
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDisplay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDisplay.Size = New System.Drawing.Size(232, 78)
        Me.tlpDisplay.TabIndex = 12
        '
        'lblMenu
        '
        Me.lblMenu.AutoSize = True
        Me.lblMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMenu.Identifier = Nothing
        Me.lblMenu.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblMenu.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblMenu.Location = New System.Drawing.Point(3, 0)
        Me.lblMenu.Name = "lblMenu"
        Me.lblMenu.OverrideColor = True
        Me.lblMenu.Prefix = Nothing
        Me.lblMenu.Size = New System.Drawing.Size(133, 29)
        Me.lblMenu.Suffix = Nothing
        Me.lblMenu.TabIndex = 0
        Me.lblMenu.Text = "Menu Contrast"
        Me.lblMenu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudChannel
        '
        Me.nudChannel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudChannel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudChannel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudChannel.ForeColor = System.Drawing.Color.Black
        Me.nudChannel.InError = False
        Me.nudChannel.IsChanged = False
        Me.nudChannel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudChannel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.nudChannel.Location = New System.Drawing.Point(142, 32)
        Me.nudChannel.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudChannel.Name = "nudChannel"
        Me.nudChannel.Size = New System.Drawing.Size(87, 23)
        Me.nudChannel.TabIndex = 11
        Me.nudChannel.UnitString = ""
        Me.nudChannel.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudMenu
        '
        Me.nudMenu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudMenu.ForeColor = System.Drawing.Color.Black
        Me.nudMenu.InError = False
        Me.nudMenu.IsChanged = False
        Me.nudMenu.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudMenu.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.nudMenu.Location = New System.Drawing.Point(142, 3)
        Me.nudMenu.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMenu.Name = "nudMenu"
        Me.nudMenu.Size = New System.Drawing.Size(87, 23)
        Me.nudMenu.TabIndex = 10
        Me.nudMenu.UnitString = ""
        Me.nudMenu.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblChannel
        '
        Me.lblChannel.AutoSize = True
        Me.lblChannel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel.Identifier = Nothing
        Me.lblChannel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblChannel.Location = New System.Drawing.Point(3, 29)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.OverrideColor = True
        Me.lblChannel.Prefix = Nothing
        Me.lblChannel.Size = New System.Drawing.Size(133, 29)
        Me.lblChannel.Suffix = Nothing
        Me.lblChannel.TabIndex = 1
        Me.lblChannel.Text = "Channels Contrast"
        Me.lblChannel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpRelays
        '
        Me.grpRelays.Collapsable = False
        Me.grpRelays.Collapsed = False
        Me.grpRelays.Controls.Add(Me.tlpRelays)
        Me.grpRelays.Identifier = Nothing
        Me.grpRelays.ListStyle = True
        Me.grpRelays.Location = New System.Drawing.Point(702, 10)
        Me.grpRelays.Name = "grpRelays"
        Me.grpRelays.Prefix = Nothing
        Me.grpRelays.Size = New System.Drawing.Size(260, 200)
        Me.grpRelays.Suffix = Nothing
        Me.grpRelays.TabIndex = 6
        Me.grpRelays.TabStop = False
        Me.grpRelays.Text = "Common Relays"
        '
        'tlpRelays
        '
        Me.tlpRelays.ColumnCount = 2
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRelays.Controls.Add(Me.lblLowType, 0, 0)
        Me.tlpRelays.Controls.Add(Me.cmbFaultEner, 1, 5)
        Me.tlpRelays.Controls.Add(Me.lblLowEner, 0, 1)
        Me.tlpRelays.Controls.Add(Me.cmbFaultType, 1, 4)
        Me.tlpRelays.Controls.Add(Me.lblHighType, 0, 2)
        Me.tlpRelays.Controls.Add(Me.cmbHighEner, 1, 3)
        Me.tlpRelays.Controls.Add(Me.lblHighEner, 0, 3)
        Me.tlpRelays.Controls.Add(Me.cmbHighType, 1, 2)
        Me.tlpRelays.Controls.Add(Me.lblFaultType, 0, 4)
        Me.tlpRelays.Controls.Add(Me.cmbLowEner, 1, 1)
        Me.tlpRelays.Controls.Add(Me.lblFaultEner, 0, 5)
        Me.tlpRelays.Controls.Add(Me.cmbLowType, 1, 0)
        Me.tlpRelays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRelays.Location = New System.Drawing.Point(3, 19)
        Me.tlpRelays.Name = "tlpRelays"
        Me.tlpRelays.RowCount = 7
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRelays.Size = New System.Drawing.Size(254, 178)
        Me.tlpRelays.TabIndex = 15
        '
        'lblLowType
        '
        Me.lblLowType.AutoSize = True
        Me.lblLowType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowType.Identifier = Nothing
        Me.lblLowType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLowType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblLowType.Location = New System.Drawing.Point(3, 0)
        Me.lblLowType.Name = "lblLowType"
        Me.lblLowType.OverrideColor = True
        Me.lblLowType.Prefix = Nothing
        Me.lblLowType.Size = New System.Drawing.Size(121, 30)
        Me.lblLowType.Suffix = Nothing
        Me.lblLowType.TabIndex = 1
        Me.lblLowType.Text = "Low Type"
        Me.lblLowType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFaultEner
        '
        Me.cmbFaultEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFaultEner.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFaultEner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFaultEner.FormattingEnabled = True
        Me.cmbFaultEner.IsChanged = False
        Me.cmbFaultEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbFaultEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbFaultEner.Location = New System.Drawing.Point(130, 153)
        Me.cmbFaultEner.Name = "cmbFaultEner"
        Me.cmbFaultEner.SelectedTag = Nothing
        Me.cmbFaultEner.Size = New System.Drawing.Size(121, 24)
        Me.cmbFaultEner.TabIndex = 14
        Me.cmbFaultEner.TextInputIsAllowed = False
        '
        'lblLowEner
        '
        Me.lblLowEner.AutoSize = True
        Me.lblLowEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowEner.Identifier = Nothing
        Me.lblLowEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLowEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblLowEner.Location = New System.Drawing.Point(3, 30)
        Me.lblLowEner.Name = "lblLowEner"
        Me.lblLowEner.OverrideColor = True
        Me.lblLowEner.Prefix = Nothing
        Me.lblLowEner.Size = New System.Drawing.Size(121, 30)
        Me.lblLowEner.Suffix = Nothing
        Me.lblLowEner.TabIndex = 2
        Me.lblLowEner.Text = "Low Energisation"
        Me.lblLowEner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFaultType
        '
        Me.cmbFaultType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFaultType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFaultType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFaultType.FormattingEnabled = True
        Me.cmbFaultType.IsChanged = False
        Me.cmbFaultType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbFaultType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbFaultType.Location = New System.Drawing.Point(130, 123)
        Me.cmbFaultType.Name = "cmbFaultType"
        Me.cmbFaultType.SelectedTag = Nothing
        Me.cmbFaultType.Size = New System.Drawing.Size(121, 24)
        Me.cmbFaultType.TabIndex = 13
        Me.cmbFaultType.TextInputIsAllowed = False
        '
        'lblHighType
        '
        Me.lblHighType.AutoSize = True
        Me.lblHighType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHighType.Identifier = Nothing
        Me.lblHighType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblHighType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblHighType.Location = New System.Drawing.Point(3, 60)
        Me.lblHighType.Name = "lblHighType"
        Me.lblHighType.OverrideColor = True
        Me.lblHighType.Prefix = Nothing
        Me.lblHighType.Size = New System.Drawing.Size(121, 30)
        Me.lblHighType.Suffix = Nothing
        Me.lblHighType.TabIndex = 3
        Me.lblHighType.Text = "High Type"
        Me.lblHighType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbHighEner
        '
        Me.cmbHighEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbHighEner.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHighEner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHighEner.FormattingEnabled = True
        Me.cmbHighEner.IsChanged = False
        Me.cmbHighEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbHighEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbHighEner.Location = New System.Drawing.Point(130, 93)
        Me.cmbHighEner.Name = "cmbHighEner"
        Me.cmbHighEner.SelectedTag = Nothing
        Me.cmbHighEner.Size = New System.Drawing.Size(121, 24)
        Me.cmbHighEner.TabIndex = 12
        Me.cmbHighEner.TextInputIsAllowed = False
        '
        'lblHighEner
        '
        Me.lblHighEner.AutoSize = True
        Me.lblHighEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHighEner.Identifier = Nothing
        Me.lblHighEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblHighEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblHighEner.Location = New System.Drawing.Point(3, 90)
        Me.lblHighEner.Name = "lblHighEner"
        Me.lblHighEner.OverrideColor = True
        Me.lblHighEner.Prefix = Nothing
        Me.lblHighEner.Size = New System.Drawing.Size(121, 30)
        Me.lblHighEner.Suffix = Nothing
        Me.lblHighEner.TabIndex = 4
        Me.lblHighEner.Text = "High Energisation"
        Me.lblHighEner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbHighType
        '
        Me.cmbHighType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbHighType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHighType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHighType.FormattingEnabled = True
        Me.cmbHighType.IsChanged = False
        Me.cmbHighType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbHighType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbHighType.Location = New System.Drawing.Point(130, 63)
        Me.cmbHighType.Name = "cmbHighType"
        Me.cmbHighType.SelectedTag = Nothing
        Me.cmbHighType.Size = New System.Drawing.Size(121, 24)
        Me.cmbHighType.TabIndex = 11
        Me.cmbHighType.TextInputIsAllowed = False
        '
        'lblFaultType
        '
        Me.lblFaultType.AutoSize = True
        Me.lblFaultType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFaultType.Identifier = Nothing
        Me.lblFaultType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblFaultType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblFaultType.Location = New System.Drawing.Point(3, 120)
        Me.lblFaultType.Name = "lblFaultType"
        Me.lblFaultType.OverrideColor = True
        Me.lblFaultType.Prefix = Nothing
        Me.lblFaultType.Size = New System.Drawing.Size(121, 30)
        Me.lblFaultType.Suffix = Nothing
        Me.lblFaultType.TabIndex = 5
        Me.lblFaultType.Text = "Fault Type"
        Me.lblFaultType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLowEner
        '
        Me.cmbLowEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLowEner.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLowEner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLowEner.FormattingEnabled = True
        Me.cmbLowEner.IsChanged = False
        Me.cmbLowEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbLowEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbLowEner.Location = New System.Drawing.Point(130, 33)
        Me.cmbLowEner.Name = "cmbLowEner"
        Me.cmbLowEner.SelectedTag = Nothing
        Me.cmbLowEner.Size = New System.Drawing.Size(121, 24)
        Me.cmbLowEner.TabIndex = 10
        Me.cmbLowEner.TextInputIsAllowed = False
        '
        'lblFaultEner
        '
        Me.lblFaultEner.AutoSize = True
        Me.lblFaultEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFaultEner.Identifier = Nothing
        Me.lblFaultEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblFaultEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblFaultEner.Location = New System.Drawing.Point(3, 150)
        Me.lblFaultEner.Name = "lblFaultEner"
        Me.lblFaultEner.OverrideColor = True
        Me.lblFaultEner.Prefix = Nothing
        Me.lblFaultEner.Size = New System.Drawing.Size(121, 30)
        Me.lblFaultEner.Suffix = Nothing
        Me.lblFaultEner.TabIndex = 6
        Me.lblFaultEner.Text = "Fault Energisation"
        Me.lblFaultEner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLowType
        '
        Me.cmbLowType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLowType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLowType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLowType.FormattingEnabled = True
        Me.cmbLowType.IsChanged = False
        Me.cmbLowType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbLowType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbLowType.Location = New System.Drawing.Point(130, 3)
        Me.cmbLowType.Name = "cmbLowType"
        Me.cmbLowType.SelectedTag = Nothing
        Me.cmbLowType.Size = New System.Drawing.Size(121, 24)
        Me.cmbLowType.TabIndex = 9
        Me.cmbLowType.TextInputIsAllowed = False
        '
        'tlpSection
        '
        Me.tlpSection.ColumnCount = 1
        Me.tlpSection.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSection.Controls.Add(Me.grpAVEner, 0, 0)
        Me.tlpSection.Controls.Add(Me.grpOther, 0, 1)
        Me.tlpSection.Location = New System.Drawing.Point(170, 216)
        Me.tlpSection.Name = "tlpSection"
        Me.tlpSection.RowCount = 2
        Me.tlpSection.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSection.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSection.Size = New System.Drawing.Size(260, 200)
        Me.tlpSection.TabIndex = 7
        '
        'grpAVEner
        '
        Me.grpAVEner.Collapsable = False
        Me.grpAVEner.Collapsed = False
        Me.grpAVEner.Controls.Add(Me.tlpAVDrive)
        Me.grpAVEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAVEner.Identifier = Nothing
        Me.grpAVEner.ListStyle = True
        Me.grpAVEner.Location = New System.Drawing.Point(0, 0)
        Me.grpAVEner.Margin = New System.Windows.Forms.Padding(0)
        Me.grpAVEner.Name = "grpAVEner"
        Me.grpAVEner.Prefix = Nothing
        Me.grpAVEner.Size = New System.Drawing.Size(260, 100)
        Me.grpAVEner.Suffix = Nothing
        Me.grpAVEner.TabIndex = 6
        Me.grpAVEner.TabStop = False
        Me.grpAVEner.Text = "AV Drive"
        '
        'tlpAVDrive
        '
        Me.tlpAVDrive.ColumnCount = 2
        Me.tlpAVDrive.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpAVDrive.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpAVDrive.Controls.Add(Me.cmbSounder, 1, 0)
        Me.tlpAVDrive.Controls.Add(Me.lblBeacon, 0, 1)
        Me.tlpAVDrive.Controls.Add(Me.cmbBeacon, 1, 1)
        Me.tlpAVDrive.Controls.Add(Me.lblSounder, 0, 0)
        Me.tlpAVDrive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAVDrive.Location = New System.Drawing.Point(3, 19)
        Me.tlpAVDrive.Name = "tlpAVDrive"
        Me.tlpAVDrive.RowCount = 3
        Me.tlpAVDrive.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAVDrive.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAVDrive.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAVDrive.Size = New System.Drawing.Size(254, 78)
        Me.tlpAVDrive.TabIndex = 12
        '
        'cmbSounder
        '
        Me.cmbSounder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSounder.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSounder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSounder.FormattingEnabled = True
        Me.cmbSounder.IsChanged = False
        Me.cmbSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbSounder.Location = New System.Drawing.Point(104, 3)
        Me.cmbSounder.Name = "cmbSounder"
        Me.cmbSounder.SelectedTag = Nothing
        Me.cmbSounder.Size = New System.Drawing.Size(147, 24)
        Me.cmbSounder.TabIndex = 10
        Me.cmbSounder.TextInputIsAllowed = False
        '
        'lblBeacon
        '
        Me.lblBeacon.AutoSize = True
        Me.lblBeacon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBeacon.Identifier = Nothing
        Me.lblBeacon.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBeacon.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblBeacon.Location = New System.Drawing.Point(3, 30)
        Me.lblBeacon.Name = "lblBeacon"
        Me.lblBeacon.OverrideColor = True
        Me.lblBeacon.Prefix = Nothing
        Me.lblBeacon.Size = New System.Drawing.Size(95, 30)
        Me.lblBeacon.Suffix = Nothing
        Me.lblBeacon.TabIndex = 1
        Me.lblBeacon.Text = "Beacon"
        Me.lblBeacon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBeacon
        '
        Me.cmbBeacon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBeacon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeacon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBeacon.FormattingEnabled = True
        Me.cmbBeacon.IsChanged = False
        Me.cmbBeacon.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbBeacon.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbBeacon.Location = New System.Drawing.Point(104, 33)
        Me.cmbBeacon.Name = "cmbBeacon"
        Me.cmbBeacon.SelectedTag = Nothing
        Me.cmbBeacon.Size = New System.Drawing.Size(147, 24)
        Me.cmbBeacon.TabIndex = 11
        Me.cmbBeacon.TextInputIsAllowed = False
        '
        'lblSounder
        '
        Me.lblSounder.AutoSize = True
        Me.lblSounder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSounder.Identifier = Nothing
        Me.lblSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblSounder.Location = New System.Drawing.Point(3, 0)
        Me.lblSounder.Name = "lblSounder"
        Me.lblSounder.OverrideColor = True
        Me.lblSounder.Prefix = Nothing
        Me.lblSounder.Size = New System.Drawing.Size(95, 30)
        Me.lblSounder.Suffix = Nothing
        Me.lblSounder.TabIndex = 0
        Me.lblSounder.Text = "Sounder"
        Me.lblSounder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpOther
        '
        Me.grpOther.Collapsable = False
        Me.grpOther.Collapsed = False
        Me.grpOther.Controls.Add(Me.tlpOther)
        Me.grpOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOther.Identifier = Nothing
        Me.grpOther.ListStyle = True
        Me.grpOther.Location = New System.Drawing.Point(0, 100)
        Me.grpOther.Margin = New System.Windows.Forms.Padding(0)
        Me.grpOther.Name = "grpOther"
        Me.grpOther.Prefix = Nothing
        Me.grpOther.Size = New System.Drawing.Size(260, 100)
        Me.grpOther.Suffix = Nothing
        Me.grpOther.TabIndex = 7
        Me.grpOther.TabStop = False
        Me.grpOther.Text = "Other"
        '
        'tlpOther
        '
        Me.tlpOther.ColumnCount = 2
        Me.tlpOther.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOther.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOther.Controls.Add(Me.cmbMainsFailed, 1, 0)
        Me.tlpOther.Controls.Add(Me.lblPellSaver, 0, 1)
        Me.tlpOther.Controls.Add(Me.nudPellSaver, 1, 1)
        Me.tlpOther.Controls.Add(Me.lblMainsFailed, 0, 0)
        Me.tlpOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOther.Location = New System.Drawing.Point(3, 19)
        Me.tlpOther.Name = "tlpOther"
        Me.tlpOther.RowCount = 3
        Me.tlpOther.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOther.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOther.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOther.Size = New System.Drawing.Size(254, 78)
        Me.tlpOther.TabIndex = 12
        '
        'cmbMainsFailed
        '
        Me.cmbMainsFailed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbMainsFailed.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMainsFailed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMainsFailed.FormattingEnabled = True
        Me.cmbMainsFailed.IsChanged = False
        Me.cmbMainsFailed.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbMainsFailed.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.cmbMainsFailed.Location = New System.Drawing.Point(130, 3)
        Me.cmbMainsFailed.Name = "cmbMainsFailed"
        Me.cmbMainsFailed.SelectedTag = Nothing
        Me.cmbMainsFailed.Size = New System.Drawing.Size(121, 24)
        Me.cmbMainsFailed.TabIndex = 10
        Me.cmbMainsFailed.TextInputIsAllowed = False
        '
        'lblPellSaver
        '
        Me.lblPellSaver.AutoSize = True
        Me.lblPellSaver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPellSaver.Identifier = Nothing
        Me.lblPellSaver.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblPellSaver.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblPellSaver.Location = New System.Drawing.Point(3, 30)
        Me.lblPellSaver.Name = "lblPellSaver"
        Me.lblPellSaver.OverrideColor = True
        Me.lblPellSaver.Prefix = Nothing
        Me.lblPellSaver.Size = New System.Drawing.Size(121, 30)
        Me.lblPellSaver.Suffix = Nothing
        Me.lblPellSaver.TabIndex = 1
        Me.lblPellSaver.Text = "Pellistor Saver Threshold"
        Me.lblPellSaver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudPellSaver
        '
        Me.nudPellSaver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPellSaver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPellSaver.DecimalPlaces = 1
        Me.nudPellSaver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPellSaver.ForeColor = System.Drawing.Color.Black
        Me.nudPellSaver.InError = False
        Me.nudPellSaver.IsChanged = False
        Me.nudPellSaver.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudPellSaver.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.nudPellSaver.Location = New System.Drawing.Point(130, 33)
        Me.nudPellSaver.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.nudPellSaver.Name = "nudPellSaver"
        Me.nudPellSaver.Size = New System.Drawing.Size(121, 23)
        Me.nudPellSaver.TabIndex = 11
        Me.nudPellSaver.UnitString = ""
        Me.nudPellSaver.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'lblMainsFailed
        '
        Me.lblMainsFailed.AutoSize = True
        Me.lblMainsFailed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMainsFailed.Identifier = Nothing
        Me.lblMainsFailed.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblMainsFailed.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblMainsFailed.Location = New System.Drawing.Point(3, 0)
        Me.lblMainsFailed.Name = "lblMainsFailed"
        Me.lblMainsFailed.OverrideColor = True
        Me.lblMainsFailed.Prefix = Nothing
        Me.lblMainsFailed.Size = New System.Drawing.Size(121, 30)
        Me.lblMainsFailed.Suffix = Nothing
        Me.lblMainsFailed.TabIndex = 0
        Me.lblMainsFailed.Text = "On Mains Failed"
        Me.lblMainsFailed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpSystem
        '
        Me.grpSystem.Collapsable = False
        Me.grpSystem.Collapsed = False
        Me.grpSystem.Controls.Add(Me.tlpSystem)
        Me.grpSystem.Identifier = Nothing
        Me.grpSystem.ListStyle = True
        Me.grpSystem.Location = New System.Drawing.Point(170, 10)
        Me.grpSystem.Name = "grpSystem"
        Me.grpSystem.Prefix = Nothing
        Me.grpSystem.Size = New System.Drawing.Size(260, 137)
        Me.grpSystem.Suffix = Nothing
        Me.grpSystem.TabIndex = 8
        Me.grpSystem.TabStop = False
        Me.grpSystem.Text = "System"
        '
        'tlpSystem
        '
        Me.tlpSystem.ColumnCount = 2
        Me.tlpSystem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSystem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSystem.Controls.Add(Me.lblClockAdjust, 0, 0)
        Me.tlpSystem.Controls.Add(Me.nudClockAdjust, 1, 0)
        Me.tlpSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSystem.Location = New System.Drawing.Point(3, 19)
        Me.tlpSystem.Name = "tlpSystem"
        Me.tlpSystem.RowCount = 5
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSystem.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSystem.Size = New System.Drawing.Size(254, 115)
        Me.tlpSystem.TabIndex = 12
        '
        'lblClockAdjust
        '
        Me.lblClockAdjust.AutoSize = True
        Me.lblClockAdjust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblClockAdjust.Identifier = Nothing
        Me.lblClockAdjust.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblClockAdjust.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.lblClockAdjust.Location = New System.Drawing.Point(3, 0)
        Me.lblClockAdjust.Name = "lblClockAdjust"
        Me.lblClockAdjust.OverrideColor = True
        Me.lblClockAdjust.Prefix = Nothing
        Me.lblClockAdjust.Size = New System.Drawing.Size(121, 29)
        Me.lblClockAdjust.Suffix = Nothing
        Me.lblClockAdjust.TabIndex = 0
        Me.lblClockAdjust.Text = "Clock Adjustment"
        Me.lblClockAdjust.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudClockAdjust
        '
        Me.nudClockAdjust.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudClockAdjust.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudClockAdjust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudClockAdjust.ForeColor = System.Drawing.Color.Black
        Me.nudClockAdjust.InError = False
        Me.nudClockAdjust.IsChanged = False
        Me.nudClockAdjust.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudClockAdjust.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level1
        Me.nudClockAdjust.Location = New System.Drawing.Point(130, 3)
        Me.nudClockAdjust.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudClockAdjust.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.nudClockAdjust.Name = "nudClockAdjust"
        Me.nudClockAdjust.Size = New System.Drawing.Size(121, 23)
        Me.nudClockAdjust.TabIndex = 10
        Me.nudClockAdjust.UnitString = ""
        Me.nudClockAdjust.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'dlgOEM
        '
        Me.dlgOEM.DefaultExt = "gmxml"
        Me.dlgOEM.Filter = "Gasmaster OEM XML Files (*.gmxml)|*.gmxml"
        '
        'confGasmasterSystem
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.grpSystem)
        Me.Controls.Add(Me.grpIdentification)
        Me.Controls.Add(Me.grpRelays)
        Me.Controls.Add(Me.tlpSection)
        Me.Controls.Add(Me.grpDisplay)
        Me.Identifier = "System"
        Me.Name = "confGasmasterSystem"
        Me.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Size = New System.Drawing.Size(1040, 442)
        Me.grpIdentification.ResumeLayout(False)
        Me.tlpIdentification.ResumeLayout(False)
        Me.tlpIdentification.PerformLayout()
        CType(Me.nudAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDisplay.ResumeLayout(False)
        Me.tlpDisplay.ResumeLayout(False)
        Me.tlpDisplay.PerformLayout()
        CType(Me.nudChannel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRelays.ResumeLayout(False)
        Me.tlpRelays.ResumeLayout(False)
        Me.tlpRelays.PerformLayout()
        Me.tlpSection.ResumeLayout(False)
        Me.grpAVEner.ResumeLayout(False)
        Me.tlpAVDrive.ResumeLayout(False)
        Me.tlpAVDrive.PerformLayout()
        Me.grpOther.ResumeLayout(False)
        Me.tlpOther.ResumeLayout(False)
        Me.tlpOther.PerformLayout()
        CType(Me.nudPellSaver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSystem.ResumeLayout(False)
        Me.tlpSystem.ResumeLayout(False)
        Me.tlpSystem.PerformLayout()
        CType(Me.nudClockAdjust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpIdentification As Renriren.Controls.GroupBox
    Friend WithEvents lblType As Renriren.Controls.Label
    Friend WithEvents lblStopBits As Renriren.Controls.Label
    Friend WithEvents lblAddress As Renriren.Controls.Label
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents grpDisplay As Renriren.Controls.GroupBox
    Friend WithEvents lblChannel As Renriren.Controls.Label
    Friend WithEvents lblMenu As Renriren.Controls.Label
    Friend WithEvents grpRelays As Renriren.Controls.GroupBox
    Friend WithEvents lblFaultEner As Renriren.Controls.Label
    Friend WithEvents lblFaultType As Renriren.Controls.Label
    Friend WithEvents lblHighEner As Renriren.Controls.Label
    Friend WithEvents lblLowType As Renriren.Controls.Label
    Friend WithEvents lblLowEner As Renriren.Controls.Label
    Friend WithEvents lblHighType As Renriren.Controls.Label
    Friend WithEvents tlpSection As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpAVEner As Renriren.Controls.GroupBox
    Friend WithEvents lblBeacon As Renriren.Controls.Label
    Friend WithEvents lblSounder As Renriren.Controls.Label
    Friend WithEvents grpOther As Renriren.Controls.GroupBox
    Friend WithEvents lblPellSaver As Renriren.Controls.Label
    Friend WithEvents lblMainsFailed As Renriren.Controls.Label
    Friend WithEvents nudAddress As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbStopBits As Renriren.Controls.ComboBox
    Friend WithEvents cmbType As Renriren.Controls.ComboBox
    Friend WithEvents txtName As Renriren.Controls.TextBox
    Friend WithEvents txtSerial As Renriren.Controls.TextBox
    Friend WithEvents nudChannel As Renriren.Controls.NumericUpDown
    Friend WithEvents nudMenu As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbFaultEner As Renriren.Controls.ComboBox
    Friend WithEvents cmbFaultType As Renriren.Controls.ComboBox
    Friend WithEvents cmbHighEner As Renriren.Controls.ComboBox
    Friend WithEvents cmbHighType As Renriren.Controls.ComboBox
    Friend WithEvents cmbLowEner As Renriren.Controls.ComboBox
    Friend WithEvents cmbLowType As Renriren.Controls.ComboBox
    Friend WithEvents cmbBeacon As Renriren.Controls.ComboBox
    Friend WithEvents cmbSounder As Renriren.Controls.ComboBox
    Friend WithEvents nudPellSaver As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbMainsFailed As Renriren.Controls.ComboBox
    Friend WithEvents tlpIdentification As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpRelays As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpDisplay As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpAVDrive As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpOther As Renriren.Controls.TableLayoutPanel
    Friend WithEvents cmbLanguage As Renriren.Controls.ComboBox
    Friend WithEvents lblLanguage As Renriren.Controls.Label
    Friend WithEvents grpSystem As Renriren.Controls.GroupBox
    Friend WithEvents tlpSystem As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblClockAdjust As Renriren.Controls.Label
    Friend WithEvents nudClockAdjust As Renriren.Controls.NumericUpDown
    Friend WithEvents dlgOEM As System.Windows.Forms.OpenFileDialog

End Class
