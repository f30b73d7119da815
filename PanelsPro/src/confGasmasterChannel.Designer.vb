Partial Class confGasmasterChannel
    Inherits Renriren.Controls.ConfigSection

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grpSettings = New Renriren.Controls.GroupBox()
        Me.tlpSettings = New Renriren.Controls.TableLayoutPanel()
        Me.cmbPellType4 = New Renriren.Controls.ComboBox()
        Me.cmbPellType3 = New Renriren.Controls.ComboBox()
        Me.cmbPellType2 = New Renriren.Controls.ComboBox()
        Me.cmbPellType1 = New Renriren.Controls.ComboBox()
        Me.lblInputScaleLimit = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.lblPellType = New Renriren.Controls.Label()
        Me.lblType = New Renriren.Controls.Label()
        Me.lblStabilisationTime = New Renriren.Controls.Label()
        Me.lblRange = New Renriren.Controls.Label()
        Me.lblResetTime = New Renriren.Controls.Label()
        Me.lblUnit = New Renriren.Controls.Label()
        Me.lblZeroSuppression = New Renriren.Controls.Label()
        Me.lblLocation = New Renriren.Controls.Label()
        Me.lblInterpretLow = New Renriren.Controls.Label()
        Me.lblSettingsChan1 = New Renriren.Controls.Label()
        Me.lblSettingsChan4 = New Renriren.Controls.Label()
        Me.lblSettingsChan3 = New Renriren.Controls.Label()
        Me.lblSettingsChan2 = New Renriren.Controls.Label()
        Me.txtName1 = New Renriren.Controls.TextBox()
        Me.txtName2 = New Renriren.Controls.TextBox()
        Me.txtName3 = New Renriren.Controls.TextBox()
        Me.txtName4 = New Renriren.Controls.TextBox()
        Me.txtLoc1 = New Renriren.Controls.TextBox()
        Me.txtLoc2 = New Renriren.Controls.TextBox()
        Me.txtLoc3 = New Renriren.Controls.TextBox()
        Me.txtLoc4 = New Renriren.Controls.TextBox()
        Me.cmbType1 = New Renriren.Controls.ComboBox()
        Me.cmbType2 = New Renriren.Controls.ComboBox()
        Me.cmbType3 = New Renriren.Controls.ComboBox()
        Me.cmbType4 = New Renriren.Controls.ComboBox()
        Me.nudRange1 = New Renriren.Controls.NumericUpDown()
        Me.nudRange2 = New Renriren.Controls.NumericUpDown()
        Me.nudRange3 = New Renriren.Controls.NumericUpDown()
        Me.nudRange4 = New Renriren.Controls.NumericUpDown()
        Me.cmbUnit1 = New Renriren.Controls.ComboBox()
        Me.cmbUnit2 = New Renriren.Controls.ComboBox()
        Me.cmbUnit3 = New Renriren.Controls.ComboBox()
        Me.cmbUnit4 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow1 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow2 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow3 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow4 = New Renriren.Controls.ComboBox()
        Me.cmbZS1 = New Renriren.Controls.ComboBox()
        Me.cmbZS2 = New Renriren.Controls.ComboBox()
        Me.cmbZS3 = New Renriren.Controls.ComboBox()
        Me.cmbZS4 = New Renriren.Controls.ComboBox()
        Me.nudReset1 = New Renriren.Controls.NumericUpDown()
        Me.nudReset2 = New Renriren.Controls.NumericUpDown()
        Me.nudReset3 = New Renriren.Controls.NumericUpDown()
        Me.nudReset4 = New Renriren.Controls.NumericUpDown()
        Me.nudStab1 = New Renriren.Controls.NumericUpDown()
        Me.nudStab2 = New Renriren.Controls.NumericUpDown()
        Me.nudStab3 = New Renriren.Controls.NumericUpDown()
        Me.nudStab4 = New Renriren.Controls.NumericUpDown()
        Me.nudInpScale1 = New Renriren.Controls.NumericUpDown()
        Me.nudInpScale2 = New Renriren.Controls.NumericUpDown()
        Me.nudInpScale3 = New Renriren.Controls.NumericUpDown()
        Me.nudInpScale4 = New Renriren.Controls.NumericUpDown()
        Me.tlpSections = New Renriren.Controls.TableLayoutPanel()
        Me.grpAlarmLow = New Renriren.Controls.GroupBox()
        Me.tlpAlarmLow = New Renriren.Controls.TableLayoutPanel()
        Me.lblLowLevel = New Renriren.Controls.Label()
        Me.lblLowSilencing = New Renriren.Controls.Label()
        Me.lblLowHysteresis = New Renriren.Controls.Label()
        Me.lblLowEner = New Renriren.Controls.Label()
        Me.lblLowSense = New Renriren.Controls.Label()
        Me.lblLowType = New Renriren.Controls.Label()
        Me.lblAlarmLowChan1 = New Renriren.Controls.Label()
        Me.lblAlarmLowChan2 = New Renriren.Controls.Label()
        Me.lblAlarmLowChan3 = New Renriren.Controls.Label()
        Me.lblAlarmLowChan4 = New Renriren.Controls.Label()
        Me.nudAlarmLowLevel1 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowLevel2 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowLevel3 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowLevel4 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowHysteresis1 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowHysteresis2 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowHysteresis3 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmLowHysteresis4 = New Renriren.Controls.NumericUpDown()
        Me.cmbAlarmLowSense1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSense2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSense3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSense4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowType1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowType2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowType3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowType4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowEner1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowEner2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowEner3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowEner4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSilence1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSilence2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSilence3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmLowSilence4 = New Renriren.Controls.ComboBox()
        Me.grpAlarmHigh = New Renriren.Controls.GroupBox()
        Me.tlpAlarmHigh = New Renriren.Controls.TableLayoutPanel()
        Me.lblAlarmHighLevel = New Renriren.Controls.Label()
        Me.lblAlarmHighEner = New Renriren.Controls.Label()
        Me.lblAlarmHighSense = New Renriren.Controls.Label()
        Me.lblAlarmHighType = New Renriren.Controls.Label()
        Me.lblAlarmHighChan1 = New Renriren.Controls.Label()
        Me.lblAlarmHighChan2 = New Renriren.Controls.Label()
        Me.lblAlarmHighChan3 = New Renriren.Controls.Label()
        Me.lblAlarmHighChan4 = New Renriren.Controls.Label()
        Me.nudAlarmHighLevel1 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmHighLevel2 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmHighLevel3 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmHighLevel4 = New Renriren.Controls.NumericUpDown()
        Me.cmbAlarmHighSense1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighSense2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighSense3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighSense4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighType1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighType2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighType3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighType4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighEner1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighEner2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighEner3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmHighEner4 = New Renriren.Controls.ComboBox()
        Me.grpSettings.SuspendLayout()
        Me.tlpSettings.SuspendLayout()
        CType(Me.nudRange1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRange2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRange3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRange4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInpScale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInpScale2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInpScale3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInpScale4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpSections.SuspendLayout()
        Me.grpAlarmLow.SuspendLayout()
        Me.tlpAlarmLow.SuspendLayout()
        CType(Me.nudAlarmLowLevel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowLevel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowLevel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowLevel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowHysteresis1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowHysteresis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowHysteresis3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmLowHysteresis4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAlarmHigh.SuspendLayout()
        Me.tlpAlarmHigh.SuspendLayout()
        CType(Me.nudAlarmHighLevel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmHighLevel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmHighLevel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmHighLevel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSettings
        '
        Me.grpSettings.AutoSize = True
        Me.grpSettings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpSettings.Collapsable = False
        Me.grpSettings.Collapsed = False
        Me.grpSettings.Controls.Add(Me.tlpSettings)
        Me.grpSettings.Identifier = Nothing
        Me.grpSettings.ListStyle = True
        Me.grpSettings.Location = New System.Drawing.Point(170, 10)
        Me.grpSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.grpSettings.Name = "grpSettings"
        Me.grpSettings.Padding = New System.Windows.Forms.Padding(0)
        Me.grpSettings.Prefix = Nothing
        Me.grpSettings.Size = New System.Drawing.Size(604, 357)
        Me.grpSettings.Suffix = Nothing
        Me.grpSettings.TabIndex = 0
        Me.grpSettings.TabStop = False
        Me.grpSettings.Text = "Settings"
        '
        'tlpSettings
        '
        Me.tlpSettings.AutoSize = True
        Me.tlpSettings.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpSettings.ColumnCount = 5
        Me.tlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSettings.Controls.Add(Me.cmbPellType4, 4, 10)
        Me.tlpSettings.Controls.Add(Me.cmbPellType3, 3, 10)
        Me.tlpSettings.Controls.Add(Me.cmbPellType2, 2, 10)
        Me.tlpSettings.Controls.Add(Me.cmbPellType1, 1, 10)
        Me.tlpSettings.Controls.Add(Me.lblInputScaleLimit, 0, 11)
        Me.tlpSettings.Controls.Add(Me.lblName, 0, 1)
        Me.tlpSettings.Controls.Add(Me.lblPellType, 0, 10)
        Me.tlpSettings.Controls.Add(Me.lblType, 0, 2)
        Me.tlpSettings.Controls.Add(Me.lblStabilisationTime, 0, 9)
        Me.tlpSettings.Controls.Add(Me.lblRange, 0, 3)
        Me.tlpSettings.Controls.Add(Me.lblResetTime, 0, 8)
        Me.tlpSettings.Controls.Add(Me.lblUnit, 0, 4)
        Me.tlpSettings.Controls.Add(Me.lblZeroSuppression, 0, 7)
        Me.tlpSettings.Controls.Add(Me.lblLocation, 0, 5)
        Me.tlpSettings.Controls.Add(Me.lblInterpretLow, 0, 6)
        Me.tlpSettings.Controls.Add(Me.lblSettingsChan1, 1, 0)
        Me.tlpSettings.Controls.Add(Me.lblSettingsChan4, 4, 0)
        Me.tlpSettings.Controls.Add(Me.lblSettingsChan3, 3, 0)
        Me.tlpSettings.Controls.Add(Me.lblSettingsChan2, 2, 0)
        Me.tlpSettings.Controls.Add(Me.txtName1, 1, 1)
        Me.tlpSettings.Controls.Add(Me.txtName2, 2, 1)
        Me.tlpSettings.Controls.Add(Me.txtName3, 3, 1)
        Me.tlpSettings.Controls.Add(Me.txtName4, 4, 1)
        Me.tlpSettings.Controls.Add(Me.txtLoc1, 1, 5)
        Me.tlpSettings.Controls.Add(Me.txtLoc2, 2, 5)
        Me.tlpSettings.Controls.Add(Me.txtLoc3, 3, 5)
        Me.tlpSettings.Controls.Add(Me.txtLoc4, 4, 5)
        Me.tlpSettings.Controls.Add(Me.cmbType1, 1, 2)
        Me.tlpSettings.Controls.Add(Me.cmbType2, 2, 2)
        Me.tlpSettings.Controls.Add(Me.cmbType3, 3, 2)
        Me.tlpSettings.Controls.Add(Me.cmbType4, 4, 2)
        Me.tlpSettings.Controls.Add(Me.nudRange1, 1, 3)
        Me.tlpSettings.Controls.Add(Me.nudRange2, 2, 3)
        Me.tlpSettings.Controls.Add(Me.nudRange3, 3, 3)
        Me.tlpSettings.Controls.Add(Me.nudRange4, 4, 3)
        Me.tlpSettings.Controls.Add(Me.cmbUnit1, 1, 4)
        Me.tlpSettings.Controls.Add(Me.cmbUnit2, 2, 4)
        Me.tlpSettings.Controls.Add(Me.cmbUnit3, 3, 4)
        Me.tlpSettings.Controls.Add(Me.cmbUnit4, 4, 4)
        Me.tlpSettings.Controls.Add(Me.cmbIntLow1, 1, 6)
        Me.tlpSettings.Controls.Add(Me.cmbIntLow2, 2, 6)
        Me.tlpSettings.Controls.Add(Me.cmbIntLow3, 3, 6)
        Me.tlpSettings.Controls.Add(Me.cmbIntLow4, 4, 6)
        Me.tlpSettings.Controls.Add(Me.cmbZS1, 1, 7)
        Me.tlpSettings.Controls.Add(Me.cmbZS2, 2, 7)
        Me.tlpSettings.Controls.Add(Me.cmbZS3, 3, 7)
        Me.tlpSettings.Controls.Add(Me.cmbZS4, 4, 7)
        Me.tlpSettings.Controls.Add(Me.nudReset1, 1, 8)
        Me.tlpSettings.Controls.Add(Me.nudReset2, 2, 8)
        Me.tlpSettings.Controls.Add(Me.nudReset3, 3, 8)
        Me.tlpSettings.Controls.Add(Me.nudReset4, 4, 8)
        Me.tlpSettings.Controls.Add(Me.nudStab1, 1, 9)
        Me.tlpSettings.Controls.Add(Me.nudStab2, 2, 9)
        Me.tlpSettings.Controls.Add(Me.nudStab3, 3, 9)
        Me.tlpSettings.Controls.Add(Me.nudStab4, 4, 9)
        Me.tlpSettings.Controls.Add(Me.nudInpScale1, 1, 11)
        Me.tlpSettings.Controls.Add(Me.nudInpScale2, 2, 11)
        Me.tlpSettings.Controls.Add(Me.nudInpScale3, 3, 11)
        Me.tlpSettings.Controls.Add(Me.nudInpScale4, 4, 11)
        Me.tlpSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSettings.Location = New System.Drawing.Point(0, 16)
        Me.tlpSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpSettings.Name = "tlpSettings"
        Me.tlpSettings.RowCount = 12
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSettings.Size = New System.Drawing.Size(604, 341)
        Me.tlpSettings.TabIndex = 10
        '
        'cmbPellType4
        '
        Me.cmbPellType4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPellType4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPellType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPellType4.FormattingEnabled = True
        Me.cmbPellType4.IsChanged = False
        Me.cmbPellType4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbPellType4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbPellType4.Location = New System.Drawing.Point(481, 284)
        Me.cmbPellType4.Name = "cmbPellType4"
        Me.cmbPellType4.SelectedTag = Nothing
        Me.cmbPellType4.Size = New System.Drawing.Size(120, 24)
        Me.cmbPellType4.TabIndex = 58
        Me.cmbPellType4.TextInputIsAllowed = False
        '
        'cmbPellType3
        '
        Me.cmbPellType3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPellType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPellType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPellType3.FormattingEnabled = True
        Me.cmbPellType3.IsChanged = False
        Me.cmbPellType3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbPellType3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbPellType3.Location = New System.Drawing.Point(355, 284)
        Me.cmbPellType3.Name = "cmbPellType3"
        Me.cmbPellType3.SelectedTag = Nothing
        Me.cmbPellType3.Size = New System.Drawing.Size(120, 24)
        Me.cmbPellType3.TabIndex = 57
        Me.cmbPellType3.TextInputIsAllowed = False
        '
        'cmbPellType2
        '
        Me.cmbPellType2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPellType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPellType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPellType2.FormattingEnabled = True
        Me.cmbPellType2.IsChanged = False
        Me.cmbPellType2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbPellType2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbPellType2.Location = New System.Drawing.Point(229, 284)
        Me.cmbPellType2.Name = "cmbPellType2"
        Me.cmbPellType2.SelectedTag = Nothing
        Me.cmbPellType2.Size = New System.Drawing.Size(120, 24)
        Me.cmbPellType2.TabIndex = 56
        Me.cmbPellType2.TextInputIsAllowed = False
        '
        'cmbPellType1
        '
        Me.cmbPellType1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPellType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPellType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPellType1.FormattingEnabled = True
        Me.cmbPellType1.IsChanged = False
        Me.cmbPellType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbPellType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbPellType1.Location = New System.Drawing.Point(103, 284)
        Me.cmbPellType1.Name = "cmbPellType1"
        Me.cmbPellType1.SelectedTag = Nothing
        Me.cmbPellType1.Size = New System.Drawing.Size(120, 24)
        Me.cmbPellType1.TabIndex = 55
        Me.cmbPellType1.TextInputIsAllowed = False
        '
        'lblInputScaleLimit
        '
        Me.lblInputScaleLimit.AutoSize = True
        Me.lblInputScaleLimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputScaleLimit.Identifier = Nothing
        Me.lblInputScaleLimit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblInputScaleLimit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblInputScaleLimit.Location = New System.Drawing.Point(3, 311)
        Me.lblInputScaleLimit.Name = "lblInputScaleLimit"
        Me.lblInputScaleLimit.OverrideColor = True
        Me.lblInputScaleLimit.Prefix = Nothing
        Me.lblInputScaleLimit.Size = New System.Drawing.Size(94, 30)
        Me.lblInputScaleLimit.Suffix = Nothing
        Me.lblInputScaleLimit.TabIndex = 54
        Me.lblInputScaleLimit.Text = "Input Scale Limit"
        Me.lblInputScaleLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblName.Location = New System.Drawing.Point(3, 15)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(94, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPellType
        '
        Me.lblPellType.AutoSize = True
        Me.lblPellType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPellType.Identifier = Nothing
        Me.lblPellType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblPellType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblPellType.Location = New System.Drawing.Point(3, 281)
        Me.lblPellType.Name = "lblPellType"
        Me.lblPellType.OverrideColor = True
        Me.lblPellType.Prefix = Nothing
        Me.lblPellType.Size = New System.Drawing.Size(94, 30)
        Me.lblPellType.Suffix = Nothing
        Me.lblPellType.TabIndex = 9
        Me.lblPellType.Text = "Pellistor Type"
        Me.lblPellType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblType.Identifier = Nothing
        Me.lblType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblType.Location = New System.Drawing.Point(3, 44)
        Me.lblType.Name = "lblType"
        Me.lblType.OverrideColor = True
        Me.lblType.Prefix = Nothing
        Me.lblType.Size = New System.Drawing.Size(94, 30)
        Me.lblType.Suffix = Nothing
        Me.lblType.TabIndex = 1
        Me.lblType.Text = "Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStabilisationTime
        '
        Me.lblStabilisationTime.AutoSize = True
        Me.lblStabilisationTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStabilisationTime.Identifier = Nothing
        Me.lblStabilisationTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblStabilisationTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblStabilisationTime.Location = New System.Drawing.Point(3, 251)
        Me.lblStabilisationTime.Name = "lblStabilisationTime"
        Me.lblStabilisationTime.OverrideColor = True
        Me.lblStabilisationTime.Prefix = Nothing
        Me.lblStabilisationTime.Size = New System.Drawing.Size(94, 30)
        Me.lblStabilisationTime.Suffix = Nothing
        Me.lblStabilisationTime.TabIndex = 8
        Me.lblStabilisationTime.Text = "Stabilisation Time"
        Me.lblStabilisationTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange.Identifier = Nothing
        Me.lblRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblRange.Location = New System.Drawing.Point(3, 74)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.OverrideColor = True
        Me.lblRange.Prefix = Nothing
        Me.lblRange.Size = New System.Drawing.Size(94, 29)
        Me.lblRange.Suffix = Nothing
        Me.lblRange.TabIndex = 2
        Me.lblRange.Text = "Range"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResetTime
        '
        Me.lblResetTime.AutoSize = True
        Me.lblResetTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblResetTime.Identifier = Nothing
        Me.lblResetTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblResetTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblResetTime.Location = New System.Drawing.Point(3, 222)
        Me.lblResetTime.Name = "lblResetTime"
        Me.lblResetTime.OverrideColor = True
        Me.lblResetTime.Prefix = Nothing
        Me.lblResetTime.Size = New System.Drawing.Size(94, 29)
        Me.lblResetTime.Suffix = Nothing
        Me.lblResetTime.TabIndex = 7
        Me.lblResetTime.Text = "Reset Time"
        Me.lblResetTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit.Identifier = Nothing
        Me.lblUnit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblUnit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblUnit.Location = New System.Drawing.Point(3, 103)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.OverrideColor = True
        Me.lblUnit.Prefix = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(94, 30)
        Me.lblUnit.Suffix = Nothing
        Me.lblUnit.TabIndex = 3
        Me.lblUnit.Text = "Unit"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZeroSuppression
        '
        Me.lblZeroSuppression.AutoSize = True
        Me.lblZeroSuppression.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZeroSuppression.Identifier = Nothing
        Me.lblZeroSuppression.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblZeroSuppression.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblZeroSuppression.Location = New System.Drawing.Point(3, 192)
        Me.lblZeroSuppression.Name = "lblZeroSuppression"
        Me.lblZeroSuppression.OverrideColor = True
        Me.lblZeroSuppression.Prefix = Nothing
        Me.lblZeroSuppression.Size = New System.Drawing.Size(94, 30)
        Me.lblZeroSuppression.Suffix = Nothing
        Me.lblZeroSuppression.TabIndex = 6
        Me.lblZeroSuppression.Text = "Zero Suppression"
        Me.lblZeroSuppression.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Identifier = Nothing
        Me.lblLocation.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLocation.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLocation.Location = New System.Drawing.Point(3, 133)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.OverrideColor = True
        Me.lblLocation.Prefix = Nothing
        Me.lblLocation.Size = New System.Drawing.Size(94, 29)
        Me.lblLocation.Suffix = Nothing
        Me.lblLocation.TabIndex = 4
        Me.lblLocation.Text = "Location"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInterpretLow
        '
        Me.lblInterpretLow.AutoSize = True
        Me.lblInterpretLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInterpretLow.Identifier = Nothing
        Me.lblInterpretLow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblInterpretLow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblInterpretLow.Location = New System.Drawing.Point(3, 162)
        Me.lblInterpretLow.Name = "lblInterpretLow"
        Me.lblInterpretLow.OverrideColor = True
        Me.lblInterpretLow.Prefix = Nothing
        Me.lblInterpretLow.Size = New System.Drawing.Size(94, 30)
        Me.lblInterpretLow.Suffix = Nothing
        Me.lblInterpretLow.TabIndex = 5
        Me.lblInterpretLow.Text = "Interpret Low"
        Me.lblInterpretLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSettingsChan1
        '
        Me.lblSettingsChan1.AutoSize = True
        Me.lblSettingsChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSettingsChan1.Identifier = Nothing
        Me.lblSettingsChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblSettingsChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblSettingsChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblSettingsChan1.Name = "lblSettingsChan1"
        Me.lblSettingsChan1.OverrideColor = True
        Me.lblSettingsChan1.Prefix = Nothing
        Me.lblSettingsChan1.Size = New System.Drawing.Size(120, 15)
        Me.lblSettingsChan1.Suffix = Nothing
        Me.lblSettingsChan1.TabIndex = 10
        Me.lblSettingsChan1.Text = "Channel 1"
        Me.lblSettingsChan1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSettingsChan4
        '
        Me.lblSettingsChan4.AutoSize = True
        Me.lblSettingsChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSettingsChan4.Identifier = Nothing
        Me.lblSettingsChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblSettingsChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblSettingsChan4.Location = New System.Drawing.Point(481, 0)
        Me.lblSettingsChan4.Name = "lblSettingsChan4"
        Me.lblSettingsChan4.OverrideColor = True
        Me.lblSettingsChan4.Prefix = Nothing
        Me.lblSettingsChan4.Size = New System.Drawing.Size(120, 15)
        Me.lblSettingsChan4.Suffix = Nothing
        Me.lblSettingsChan4.TabIndex = 13
        Me.lblSettingsChan4.Text = "Channel 4"
        Me.lblSettingsChan4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSettingsChan3
        '
        Me.lblSettingsChan3.AutoSize = True
        Me.lblSettingsChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSettingsChan3.Identifier = Nothing
        Me.lblSettingsChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblSettingsChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblSettingsChan3.Location = New System.Drawing.Point(355, 0)
        Me.lblSettingsChan3.Name = "lblSettingsChan3"
        Me.lblSettingsChan3.OverrideColor = True
        Me.lblSettingsChan3.Prefix = Nothing
        Me.lblSettingsChan3.Size = New System.Drawing.Size(120, 15)
        Me.lblSettingsChan3.Suffix = Nothing
        Me.lblSettingsChan3.TabIndex = 12
        Me.lblSettingsChan3.Text = "Channel 3"
        Me.lblSettingsChan3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSettingsChan2
        '
        Me.lblSettingsChan2.AutoSize = True
        Me.lblSettingsChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSettingsChan2.Identifier = Nothing
        Me.lblSettingsChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblSettingsChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblSettingsChan2.Location = New System.Drawing.Point(229, 0)
        Me.lblSettingsChan2.Name = "lblSettingsChan2"
        Me.lblSettingsChan2.OverrideColor = True
        Me.lblSettingsChan2.Prefix = Nothing
        Me.lblSettingsChan2.Size = New System.Drawing.Size(120, 15)
        Me.lblSettingsChan2.Suffix = Nothing
        Me.lblSettingsChan2.TabIndex = 11
        Me.lblSettingsChan2.Text = "Channel 2"
        Me.lblSettingsChan2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName1
        '
        Me.txtName1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName1.Identifier = Nothing
        Me.txtName1.IsChanged = False
        Me.txtName1.IsError = False
        Me.txtName1.IsReadOnly = False
        Me.txtName1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtName1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtName1.Location = New System.Drawing.Point(103, 18)
        Me.txtName1.MaxLength = 16
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Prefix = Nothing
        Me.txtName1.Size = New System.Drawing.Size(120, 23)
        Me.txtName1.Suffix = Nothing
        Me.txtName1.TabIndex = 14
        '
        'txtName2
        '
        Me.txtName2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName2.Identifier = Nothing
        Me.txtName2.IsChanged = False
        Me.txtName2.IsError = False
        Me.txtName2.IsReadOnly = False
        Me.txtName2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtName2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtName2.Location = New System.Drawing.Point(229, 18)
        Me.txtName2.MaxLength = 16
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Prefix = Nothing
        Me.txtName2.Size = New System.Drawing.Size(120, 23)
        Me.txtName2.Suffix = Nothing
        Me.txtName2.TabIndex = 15
        '
        'txtName3
        '
        Me.txtName3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName3.Identifier = Nothing
        Me.txtName3.IsChanged = False
        Me.txtName3.IsError = False
        Me.txtName3.IsReadOnly = False
        Me.txtName3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtName3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtName3.Location = New System.Drawing.Point(355, 18)
        Me.txtName3.MaxLength = 16
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Prefix = Nothing
        Me.txtName3.Size = New System.Drawing.Size(120, 23)
        Me.txtName3.Suffix = Nothing
        Me.txtName3.TabIndex = 16
        '
        'txtName4
        '
        Me.txtName4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName4.Identifier = Nothing
        Me.txtName4.IsChanged = False
        Me.txtName4.IsError = False
        Me.txtName4.IsReadOnly = False
        Me.txtName4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtName4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtName4.Location = New System.Drawing.Point(481, 18)
        Me.txtName4.MaxLength = 16
        Me.txtName4.Name = "txtName4"
        Me.txtName4.Prefix = Nothing
        Me.txtName4.Size = New System.Drawing.Size(120, 23)
        Me.txtName4.Suffix = Nothing
        Me.txtName4.TabIndex = 17
        '
        'txtLoc1
        '
        Me.txtLoc1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLoc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoc1.Identifier = Nothing
        Me.txtLoc1.IsChanged = False
        Me.txtLoc1.IsError = False
        Me.txtLoc1.IsReadOnly = False
        Me.txtLoc1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtLoc1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtLoc1.Location = New System.Drawing.Point(103, 136)
        Me.txtLoc1.MaxLength = 16
        Me.txtLoc1.Name = "txtLoc1"
        Me.txtLoc1.Prefix = Nothing
        Me.txtLoc1.Size = New System.Drawing.Size(120, 23)
        Me.txtLoc1.Suffix = Nothing
        Me.txtLoc1.TabIndex = 18
        '
        'txtLoc2
        '
        Me.txtLoc2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLoc2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoc2.Identifier = Nothing
        Me.txtLoc2.IsChanged = False
        Me.txtLoc2.IsError = False
        Me.txtLoc2.IsReadOnly = False
        Me.txtLoc2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtLoc2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtLoc2.Location = New System.Drawing.Point(229, 136)
        Me.txtLoc2.MaxLength = 16
        Me.txtLoc2.Name = "txtLoc2"
        Me.txtLoc2.Prefix = Nothing
        Me.txtLoc2.Size = New System.Drawing.Size(120, 23)
        Me.txtLoc2.Suffix = Nothing
        Me.txtLoc2.TabIndex = 19
        '
        'txtLoc3
        '
        Me.txtLoc3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLoc3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoc3.Identifier = Nothing
        Me.txtLoc3.IsChanged = False
        Me.txtLoc3.IsError = False
        Me.txtLoc3.IsReadOnly = False
        Me.txtLoc3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtLoc3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtLoc3.Location = New System.Drawing.Point(355, 136)
        Me.txtLoc3.MaxLength = 16
        Me.txtLoc3.Name = "txtLoc3"
        Me.txtLoc3.Prefix = Nothing
        Me.txtLoc3.Size = New System.Drawing.Size(120, 23)
        Me.txtLoc3.Suffix = Nothing
        Me.txtLoc3.TabIndex = 20
        '
        'txtLoc4
        '
        Me.txtLoc4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLoc4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoc4.Identifier = Nothing
        Me.txtLoc4.IsChanged = False
        Me.txtLoc4.IsError = False
        Me.txtLoc4.IsReadOnly = False
        Me.txtLoc4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.txtLoc4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.txtLoc4.Location = New System.Drawing.Point(481, 136)
        Me.txtLoc4.MaxLength = 16
        Me.txtLoc4.Name = "txtLoc4"
        Me.txtLoc4.Prefix = Nothing
        Me.txtLoc4.Size = New System.Drawing.Size(120, 23)
        Me.txtLoc4.Suffix = Nothing
        Me.txtLoc4.TabIndex = 21
        '
        'cmbType1
        '
        Me.cmbType1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType1.FormattingEnabled = True
        Me.cmbType1.IsChanged = False
        Me.cmbType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbType1.Location = New System.Drawing.Point(103, 47)
        Me.cmbType1.Name = "cmbType1"
        Me.cmbType1.SelectedTag = Nothing
        Me.cmbType1.Size = New System.Drawing.Size(120, 24)
        Me.cmbType1.TabIndex = 22
        Me.cmbType1.TextInputIsAllowed = False
        '
        'cmbType2
        '
        Me.cmbType2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType2.FormattingEnabled = True
        Me.cmbType2.IsChanged = False
        Me.cmbType2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbType2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbType2.Location = New System.Drawing.Point(229, 47)
        Me.cmbType2.Name = "cmbType2"
        Me.cmbType2.SelectedTag = Nothing
        Me.cmbType2.Size = New System.Drawing.Size(120, 24)
        Me.cmbType2.TabIndex = 23
        Me.cmbType2.TextInputIsAllowed = False
        '
        'cmbType3
        '
        Me.cmbType3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType3.FormattingEnabled = True
        Me.cmbType3.IsChanged = False
        Me.cmbType3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbType3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbType3.Location = New System.Drawing.Point(355, 47)
        Me.cmbType3.Name = "cmbType3"
        Me.cmbType3.SelectedTag = Nothing
        Me.cmbType3.Size = New System.Drawing.Size(120, 24)
        Me.cmbType3.TabIndex = 24
        Me.cmbType3.TextInputIsAllowed = False
        '
        'cmbType4
        '
        Me.cmbType4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbType4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType4.FormattingEnabled = True
        Me.cmbType4.IsChanged = False
        Me.cmbType4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbType4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbType4.Location = New System.Drawing.Point(481, 47)
        Me.cmbType4.Name = "cmbType4"
        Me.cmbType4.SelectedTag = Nothing
        Me.cmbType4.Size = New System.Drawing.Size(120, 24)
        Me.cmbType4.TabIndex = 25
        Me.cmbType4.TextInputIsAllowed = False
        '
        'nudRange1
        '
        Me.nudRange1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudRange1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRange1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRange1.DecimalPlaces = 2
        Me.nudRange1.ForeColor = System.Drawing.Color.Black
        Me.nudRange1.InError = False
        Me.nudRange1.IsChanged = False
        Me.nudRange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudRange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudRange1.Location = New System.Drawing.Point(103, 77)
        Me.nudRange1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudRange1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRange1.Name = "nudRange1"
        Me.nudRange1.Size = New System.Drawing.Size(120, 23)
        Me.nudRange1.TabIndex = 26
        Me.nudRange1.UnitString = ""
        Me.nudRange1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRange2
        '
        Me.nudRange2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudRange2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRange2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRange2.DecimalPlaces = 2
        Me.nudRange2.ForeColor = System.Drawing.Color.Black
        Me.nudRange2.InError = False
        Me.nudRange2.IsChanged = False
        Me.nudRange2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudRange2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudRange2.Location = New System.Drawing.Point(229, 77)
        Me.nudRange2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudRange2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRange2.Name = "nudRange2"
        Me.nudRange2.Size = New System.Drawing.Size(120, 23)
        Me.nudRange2.TabIndex = 27
        Me.nudRange2.UnitString = ""
        Me.nudRange2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRange3
        '
        Me.nudRange3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudRange3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRange3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRange3.DecimalPlaces = 2
        Me.nudRange3.ForeColor = System.Drawing.Color.Black
        Me.nudRange3.InError = False
        Me.nudRange3.IsChanged = False
        Me.nudRange3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudRange3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudRange3.Location = New System.Drawing.Point(355, 77)
        Me.nudRange3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudRange3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRange3.Name = "nudRange3"
        Me.nudRange3.Size = New System.Drawing.Size(120, 23)
        Me.nudRange3.TabIndex = 28
        Me.nudRange3.UnitString = ""
        Me.nudRange3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudRange4
        '
        Me.nudRange4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudRange4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRange4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRange4.DecimalPlaces = 2
        Me.nudRange4.ForeColor = System.Drawing.Color.Black
        Me.nudRange4.InError = False
        Me.nudRange4.IsChanged = False
        Me.nudRange4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudRange4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudRange4.Location = New System.Drawing.Point(481, 77)
        Me.nudRange4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudRange4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRange4.Name = "nudRange4"
        Me.nudRange4.Size = New System.Drawing.Size(120, 23)
        Me.nudRange4.TabIndex = 29
        Me.nudRange4.UnitString = ""
        Me.nudRange4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbUnit1
        '
        Me.cmbUnit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUnit1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit1.FormattingEnabled = True
        Me.cmbUnit1.IsChanged = False
        Me.cmbUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbUnit1.Location = New System.Drawing.Point(103, 106)
        Me.cmbUnit1.Name = "cmbUnit1"
        Me.cmbUnit1.SelectedTag = Nothing
        Me.cmbUnit1.Size = New System.Drawing.Size(120, 24)
        Me.cmbUnit1.TabIndex = 30
        Me.cmbUnit1.TextInputIsAllowed = False
        '
        'cmbUnit2
        '
        Me.cmbUnit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUnit2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit2.FormattingEnabled = True
        Me.cmbUnit2.IsChanged = False
        Me.cmbUnit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbUnit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbUnit2.Location = New System.Drawing.Point(229, 106)
        Me.cmbUnit2.Name = "cmbUnit2"
        Me.cmbUnit2.SelectedTag = Nothing
        Me.cmbUnit2.Size = New System.Drawing.Size(120, 24)
        Me.cmbUnit2.TabIndex = 31
        Me.cmbUnit2.TextInputIsAllowed = False
        '
        'cmbUnit3
        '
        Me.cmbUnit3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUnit3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit3.FormattingEnabled = True
        Me.cmbUnit3.IsChanged = False
        Me.cmbUnit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbUnit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbUnit3.Location = New System.Drawing.Point(355, 106)
        Me.cmbUnit3.Name = "cmbUnit3"
        Me.cmbUnit3.SelectedTag = Nothing
        Me.cmbUnit3.Size = New System.Drawing.Size(120, 24)
        Me.cmbUnit3.TabIndex = 32
        Me.cmbUnit3.TextInputIsAllowed = False
        '
        'cmbUnit4
        '
        Me.cmbUnit4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbUnit4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit4.FormattingEnabled = True
        Me.cmbUnit4.IsChanged = False
        Me.cmbUnit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbUnit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbUnit4.Location = New System.Drawing.Point(481, 106)
        Me.cmbUnit4.Name = "cmbUnit4"
        Me.cmbUnit4.SelectedTag = Nothing
        Me.cmbUnit4.Size = New System.Drawing.Size(120, 24)
        Me.cmbUnit4.TabIndex = 33
        Me.cmbUnit4.TextInputIsAllowed = False
        '
        'cmbIntLow1
        '
        Me.cmbIntLow1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbIntLow1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow1.FormattingEnabled = True
        Me.cmbIntLow1.IsChanged = False
        Me.cmbIntLow1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbIntLow1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbIntLow1.Location = New System.Drawing.Point(103, 165)
        Me.cmbIntLow1.Name = "cmbIntLow1"
        Me.cmbIntLow1.SelectedTag = Nothing
        Me.cmbIntLow1.Size = New System.Drawing.Size(120, 24)
        Me.cmbIntLow1.TabIndex = 34
        Me.cmbIntLow1.TextInputIsAllowed = False
        '
        'cmbIntLow2
        '
        Me.cmbIntLow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbIntLow2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow2.FormattingEnabled = True
        Me.cmbIntLow2.IsChanged = False
        Me.cmbIntLow2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbIntLow2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbIntLow2.Location = New System.Drawing.Point(229, 165)
        Me.cmbIntLow2.Name = "cmbIntLow2"
        Me.cmbIntLow2.SelectedTag = Nothing
        Me.cmbIntLow2.Size = New System.Drawing.Size(120, 24)
        Me.cmbIntLow2.TabIndex = 35
        Me.cmbIntLow2.TextInputIsAllowed = False
        '
        'cmbIntLow3
        '
        Me.cmbIntLow3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbIntLow3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow3.FormattingEnabled = True
        Me.cmbIntLow3.IsChanged = False
        Me.cmbIntLow3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbIntLow3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbIntLow3.Location = New System.Drawing.Point(355, 165)
        Me.cmbIntLow3.Name = "cmbIntLow3"
        Me.cmbIntLow3.SelectedTag = Nothing
        Me.cmbIntLow3.Size = New System.Drawing.Size(120, 24)
        Me.cmbIntLow3.TabIndex = 36
        Me.cmbIntLow3.TextInputIsAllowed = False
        '
        'cmbIntLow4
        '
        Me.cmbIntLow4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbIntLow4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow4.FormattingEnabled = True
        Me.cmbIntLow4.IsChanged = False
        Me.cmbIntLow4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbIntLow4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbIntLow4.Location = New System.Drawing.Point(481, 165)
        Me.cmbIntLow4.Name = "cmbIntLow4"
        Me.cmbIntLow4.SelectedTag = Nothing
        Me.cmbIntLow4.Size = New System.Drawing.Size(120, 24)
        Me.cmbIntLow4.TabIndex = 37
        Me.cmbIntLow4.TextInputIsAllowed = False
        '
        'cmbZS1
        '
        Me.cmbZS1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZS1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbZS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZS1.FormattingEnabled = True
        Me.cmbZS1.IsChanged = False
        Me.cmbZS1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbZS1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbZS1.Location = New System.Drawing.Point(103, 195)
        Me.cmbZS1.Name = "cmbZS1"
        Me.cmbZS1.SelectedTag = Nothing
        Me.cmbZS1.Size = New System.Drawing.Size(120, 24)
        Me.cmbZS1.TabIndex = 38
        Me.cmbZS1.TextInputIsAllowed = False
        '
        'cmbZS2
        '
        Me.cmbZS2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZS2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbZS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZS2.FormattingEnabled = True
        Me.cmbZS2.IsChanged = False
        Me.cmbZS2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbZS2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbZS2.Location = New System.Drawing.Point(229, 195)
        Me.cmbZS2.Name = "cmbZS2"
        Me.cmbZS2.SelectedTag = Nothing
        Me.cmbZS2.Size = New System.Drawing.Size(120, 24)
        Me.cmbZS2.TabIndex = 39
        Me.cmbZS2.TextInputIsAllowed = False
        '
        'cmbZS3
        '
        Me.cmbZS3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZS3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbZS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZS3.FormattingEnabled = True
        Me.cmbZS3.IsChanged = False
        Me.cmbZS3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbZS3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbZS3.Location = New System.Drawing.Point(355, 195)
        Me.cmbZS3.Name = "cmbZS3"
        Me.cmbZS3.SelectedTag = Nothing
        Me.cmbZS3.Size = New System.Drawing.Size(120, 24)
        Me.cmbZS3.TabIndex = 40
        Me.cmbZS3.TextInputIsAllowed = False
        '
        'cmbZS4
        '
        Me.cmbZS4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZS4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbZS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZS4.FormattingEnabled = True
        Me.cmbZS4.IsChanged = False
        Me.cmbZS4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbZS4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbZS4.Location = New System.Drawing.Point(481, 195)
        Me.cmbZS4.Name = "cmbZS4"
        Me.cmbZS4.SelectedTag = Nothing
        Me.cmbZS4.Size = New System.Drawing.Size(120, 24)
        Me.cmbZS4.TabIndex = 41
        Me.cmbZS4.TextInputIsAllowed = False
        '
        'nudReset1
        '
        Me.nudReset1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudReset1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset1.ForeColor = System.Drawing.Color.Black
        Me.nudReset1.InError = False
        Me.nudReset1.IsChanged = False
        Me.nudReset1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudReset1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudReset1.Location = New System.Drawing.Point(103, 225)
        Me.nudReset1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudReset1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudReset1.Name = "nudReset1"
        Me.nudReset1.Size = New System.Drawing.Size(120, 23)
        Me.nudReset1.TabIndex = 42
        Me.nudReset1.UnitString = ""
        Me.nudReset1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudReset2
        '
        Me.nudReset2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudReset2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset2.ForeColor = System.Drawing.Color.Black
        Me.nudReset2.InError = False
        Me.nudReset2.IsChanged = False
        Me.nudReset2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudReset2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudReset2.Location = New System.Drawing.Point(229, 225)
        Me.nudReset2.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudReset2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudReset2.Name = "nudReset2"
        Me.nudReset2.Size = New System.Drawing.Size(120, 23)
        Me.nudReset2.TabIndex = 43
        Me.nudReset2.UnitString = ""
        Me.nudReset2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudReset3
        '
        Me.nudReset3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudReset3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset3.ForeColor = System.Drawing.Color.Black
        Me.nudReset3.InError = False
        Me.nudReset3.IsChanged = False
        Me.nudReset3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudReset3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudReset3.Location = New System.Drawing.Point(355, 225)
        Me.nudReset3.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudReset3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudReset3.Name = "nudReset3"
        Me.nudReset3.Size = New System.Drawing.Size(120, 23)
        Me.nudReset3.TabIndex = 44
        Me.nudReset3.UnitString = ""
        Me.nudReset3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudReset4
        '
        Me.nudReset4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudReset4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset4.ForeColor = System.Drawing.Color.Black
        Me.nudReset4.InError = False
        Me.nudReset4.IsChanged = False
        Me.nudReset4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudReset4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudReset4.Location = New System.Drawing.Point(481, 225)
        Me.nudReset4.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudReset4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudReset4.Name = "nudReset4"
        Me.nudReset4.Size = New System.Drawing.Size(120, 23)
        Me.nudReset4.TabIndex = 45
        Me.nudReset4.UnitString = ""
        Me.nudReset4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudStab1
        '
        Me.nudStab1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudStab1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab1.ForeColor = System.Drawing.Color.Black
        Me.nudStab1.InError = False
        Me.nudStab1.IsChanged = False
        Me.nudStab1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudStab1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudStab1.Location = New System.Drawing.Point(103, 254)
        Me.nudStab1.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudStab1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStab1.Name = "nudStab1"
        Me.nudStab1.Size = New System.Drawing.Size(120, 23)
        Me.nudStab1.TabIndex = 46
        Me.nudStab1.UnitString = ""
        Me.nudStab1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudStab2
        '
        Me.nudStab2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudStab2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab2.ForeColor = System.Drawing.Color.Black
        Me.nudStab2.InError = False
        Me.nudStab2.IsChanged = False
        Me.nudStab2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudStab2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudStab2.Location = New System.Drawing.Point(229, 254)
        Me.nudStab2.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudStab2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStab2.Name = "nudStab2"
        Me.nudStab2.Size = New System.Drawing.Size(120, 23)
        Me.nudStab2.TabIndex = 47
        Me.nudStab2.UnitString = ""
        Me.nudStab2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudStab3
        '
        Me.nudStab3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudStab3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab3.ForeColor = System.Drawing.Color.Black
        Me.nudStab3.InError = False
        Me.nudStab3.IsChanged = False
        Me.nudStab3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudStab3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudStab3.Location = New System.Drawing.Point(355, 254)
        Me.nudStab3.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudStab3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStab3.Name = "nudStab3"
        Me.nudStab3.Size = New System.Drawing.Size(120, 23)
        Me.nudStab3.TabIndex = 48
        Me.nudStab3.UnitString = ""
        Me.nudStab3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudStab4
        '
        Me.nudStab4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudStab4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab4.ForeColor = System.Drawing.Color.Black
        Me.nudStab4.InError = False
        Me.nudStab4.IsChanged = False
        Me.nudStab4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudStab4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudStab4.Location = New System.Drawing.Point(481, 254)
        Me.nudStab4.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudStab4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStab4.Name = "nudStab4"
        Me.nudStab4.Size = New System.Drawing.Size(120, 23)
        Me.nudStab4.TabIndex = 49
        Me.nudStab4.UnitString = ""
        Me.nudStab4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInpScale1
        '
        Me.nudInpScale1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudInpScale1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInpScale1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInpScale1.DecimalPlaces = 2
        Me.nudInpScale1.ForeColor = System.Drawing.Color.Black
        Me.nudInpScale1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudInpScale1.InError = False
        Me.nudInpScale1.IsChanged = False
        Me.nudInpScale1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Toggle
        Me.nudInpScale1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.PanelsPro
        Me.nudInpScale1.Location = New System.Drawing.Point(103, 314)
        Me.nudInpScale1.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.nudInpScale1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInpScale1.Name = "nudInpScale1"
        Me.nudInpScale1.Size = New System.Drawing.Size(120, 23)
        Me.nudInpScale1.TabIndex = 50
        Me.nudInpScale1.UnitString = ""
        Me.nudInpScale1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInpScale2
        '
        Me.nudInpScale2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudInpScale2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInpScale2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInpScale2.DecimalPlaces = 2
        Me.nudInpScale2.ForeColor = System.Drawing.Color.Black
        Me.nudInpScale2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudInpScale2.InError = False
        Me.nudInpScale2.IsChanged = False
        Me.nudInpScale2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Toggle
        Me.nudInpScale2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.PanelsPro
        Me.nudInpScale2.Location = New System.Drawing.Point(229, 314)
        Me.nudInpScale2.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.nudInpScale2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInpScale2.Name = "nudInpScale2"
        Me.nudInpScale2.Size = New System.Drawing.Size(120, 23)
        Me.nudInpScale2.TabIndex = 51
        Me.nudInpScale2.UnitString = ""
        Me.nudInpScale2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInpScale3
        '
        Me.nudInpScale3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudInpScale3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInpScale3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInpScale3.DecimalPlaces = 2
        Me.nudInpScale3.ForeColor = System.Drawing.Color.Black
        Me.nudInpScale3.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudInpScale3.InError = False
        Me.nudInpScale3.IsChanged = False
        Me.nudInpScale3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Toggle
        Me.nudInpScale3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.PanelsPro
        Me.nudInpScale3.Location = New System.Drawing.Point(355, 314)
        Me.nudInpScale3.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.nudInpScale3.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInpScale3.Name = "nudInpScale3"
        Me.nudInpScale3.Size = New System.Drawing.Size(120, 23)
        Me.nudInpScale3.TabIndex = 52
        Me.nudInpScale3.UnitString = ""
        Me.nudInpScale3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInpScale4
        '
        Me.nudInpScale4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudInpScale4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInpScale4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInpScale4.DecimalPlaces = 2
        Me.nudInpScale4.ForeColor = System.Drawing.Color.Black
        Me.nudInpScale4.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudInpScale4.InError = False
        Me.nudInpScale4.IsChanged = False
        Me.nudInpScale4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Toggle
        Me.nudInpScale4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.PanelsPro
        Me.nudInpScale4.Location = New System.Drawing.Point(481, 314)
        Me.nudInpScale4.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.nudInpScale4.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInpScale4.Name = "nudInpScale4"
        Me.nudInpScale4.Size = New System.Drawing.Size(120, 23)
        Me.nudInpScale4.TabIndex = 53
        Me.nudInpScale4.UnitString = ""
        Me.nudInpScale4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tlpSections
        '
        Me.tlpSections.AutoSize = True
        Me.tlpSections.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpSections.ColumnCount = 1
        Me.tlpSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSections.Controls.Add(Me.grpAlarmLow, 0, 0)
        Me.tlpSections.Controls.Add(Me.grpAlarmHigh, 0, 1)
        Me.tlpSections.Location = New System.Drawing.Point(170, 367)
        Me.tlpSections.Name = "tlpSections"
        Me.tlpSections.RowCount = 2
        Me.tlpSections.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSections.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSections.Size = New System.Drawing.Size(604, 359)
        Me.tlpSections.TabIndex = 7
        '
        'grpAlarmLow
        '
        Me.grpAlarmLow.AutoSize = True
        Me.grpAlarmLow.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpAlarmLow.Collapsable = False
        Me.grpAlarmLow.Collapsed = False
        Me.grpAlarmLow.Controls.Add(Me.tlpAlarmLow)
        Me.grpAlarmLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAlarmLow.Identifier = Nothing
        Me.grpAlarmLow.ListStyle = True
        Me.grpAlarmLow.Location = New System.Drawing.Point(0, 0)
        Me.grpAlarmLow.Margin = New System.Windows.Forms.Padding(0)
        Me.grpAlarmLow.Name = "grpAlarmLow"
        Me.grpAlarmLow.Padding = New System.Windows.Forms.Padding(0)
        Me.grpAlarmLow.Prefix = Nothing
        Me.grpAlarmLow.Size = New System.Drawing.Size(604, 209)
        Me.grpAlarmLow.Suffix = Nothing
        Me.grpAlarmLow.TabIndex = 5
        Me.grpAlarmLow.TabStop = False
        Me.grpAlarmLow.Text = "Alarm Low"
        '
        'tlpAlarmLow
        '
        Me.tlpAlarmLow.AutoSize = True
        Me.tlpAlarmLow.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpAlarmLow.ColumnCount = 5
        Me.tlpAlarmLow.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarmLow.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmLow.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmLow.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmLow.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmLow.Controls.Add(Me.lblLowLevel, 0, 1)
        Me.tlpAlarmLow.Controls.Add(Me.lblLowSilencing, 0, 6)
        Me.tlpAlarmLow.Controls.Add(Me.lblLowHysteresis, 0, 2)
        Me.tlpAlarmLow.Controls.Add(Me.lblLowEner, 0, 5)
        Me.tlpAlarmLow.Controls.Add(Me.lblLowSense, 0, 3)
        Me.tlpAlarmLow.Controls.Add(Me.lblLowType, 0, 4)
        Me.tlpAlarmLow.Controls.Add(Me.lblAlarmLowChan1, 1, 0)
        Me.tlpAlarmLow.Controls.Add(Me.lblAlarmLowChan2, 2, 0)
        Me.tlpAlarmLow.Controls.Add(Me.lblAlarmLowChan3, 3, 0)
        Me.tlpAlarmLow.Controls.Add(Me.lblAlarmLowChan4, 4, 0)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowLevel1, 1, 1)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowLevel2, 2, 1)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowLevel3, 3, 1)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowLevel4, 4, 1)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowHysteresis1, 1, 2)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowHysteresis2, 2, 2)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowHysteresis3, 3, 2)
        Me.tlpAlarmLow.Controls.Add(Me.nudAlarmLowHysteresis4, 4, 2)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSense1, 1, 3)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSense2, 2, 3)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSense3, 3, 3)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSense4, 4, 3)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowType1, 1, 4)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowType2, 2, 4)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowType3, 3, 4)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowType4, 4, 4)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowEner1, 1, 5)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowEner2, 2, 5)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowEner3, 3, 5)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowEner4, 4, 5)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSilence1, 1, 6)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSilence2, 2, 6)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSilence3, 3, 6)
        Me.tlpAlarmLow.Controls.Add(Me.cmbAlarmLowSilence4, 4, 6)
        Me.tlpAlarmLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAlarmLow.Location = New System.Drawing.Point(0, 16)
        Me.tlpAlarmLow.Name = "tlpAlarmLow"
        Me.tlpAlarmLow.RowCount = 7
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmLow.Size = New System.Drawing.Size(604, 193)
        Me.tlpAlarmLow.TabIndex = 6
        '
        'lblLowLevel
        '
        Me.lblLowLevel.AutoSize = True
        Me.lblLowLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowLevel.Identifier = Nothing
        Me.lblLowLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLowLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLowLevel.Location = New System.Drawing.Point(3, 15)
        Me.lblLowLevel.Name = "lblLowLevel"
        Me.lblLowLevel.OverrideColor = True
        Me.lblLowLevel.Prefix = Nothing
        Me.lblLowLevel.Size = New System.Drawing.Size(94, 29)
        Me.lblLowLevel.Suffix = Nothing
        Me.lblLowLevel.TabIndex = 0
        Me.lblLowLevel.Text = "On Threshold"
        Me.lblLowLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLowSilencing
        '
        Me.lblLowSilencing.AutoSize = True
        Me.lblLowSilencing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowSilencing.Identifier = Nothing
        Me.lblLowSilencing.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLowSilencing.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLowSilencing.Location = New System.Drawing.Point(3, 163)
        Me.lblLowSilencing.Name = "lblLowSilencing"
        Me.lblLowSilencing.OverrideColor = True
        Me.lblLowSilencing.Prefix = Nothing
        Me.lblLowSilencing.Size = New System.Drawing.Size(94, 30)
        Me.lblLowSilencing.Suffix = Nothing
        Me.lblLowSilencing.TabIndex = 5
        Me.lblLowSilencing.Text = "Silencing"
        Me.lblLowSilencing.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLowHysteresis
        '
        Me.lblLowHysteresis.AutoSize = True
        Me.lblLowHysteresis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowHysteresis.Identifier = Nothing
        Me.lblLowHysteresis.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLowHysteresis.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLowHysteresis.Location = New System.Drawing.Point(3, 44)
        Me.lblLowHysteresis.Name = "lblLowHysteresis"
        Me.lblLowHysteresis.OverrideColor = True
        Me.lblLowHysteresis.Prefix = Nothing
        Me.lblLowHysteresis.Size = New System.Drawing.Size(94, 29)
        Me.lblLowHysteresis.Suffix = Nothing
        Me.lblLowHysteresis.TabIndex = 1
        Me.lblLowHysteresis.Text = "Off Threshold"
        Me.lblLowHysteresis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLowEner
        '
        Me.lblLowEner.AutoSize = True
        Me.lblLowEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowEner.Identifier = Nothing
        Me.lblLowEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLowEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLowEner.Location = New System.Drawing.Point(3, 133)
        Me.lblLowEner.Name = "lblLowEner"
        Me.lblLowEner.OverrideColor = True
        Me.lblLowEner.Prefix = Nothing
        Me.lblLowEner.Size = New System.Drawing.Size(94, 30)
        Me.lblLowEner.Suffix = Nothing
        Me.lblLowEner.TabIndex = 4
        Me.lblLowEner.Text = "Energisation"
        Me.lblLowEner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLowSense
        '
        Me.lblLowSense.AutoSize = True
        Me.lblLowSense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowSense.Identifier = Nothing
        Me.lblLowSense.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLowSense.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLowSense.Location = New System.Drawing.Point(3, 73)
        Me.lblLowSense.Name = "lblLowSense"
        Me.lblLowSense.OverrideColor = True
        Me.lblLowSense.Prefix = Nothing
        Me.lblLowSense.Size = New System.Drawing.Size(94, 30)
        Me.lblLowSense.Suffix = Nothing
        Me.lblLowSense.TabIndex = 2
        Me.lblLowSense.Text = "Sense"
        Me.lblLowSense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLowType
        '
        Me.lblLowType.AutoSize = True
        Me.lblLowType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLowType.Identifier = Nothing
        Me.lblLowType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblLowType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblLowType.Location = New System.Drawing.Point(3, 103)
        Me.lblLowType.Name = "lblLowType"
        Me.lblLowType.OverrideColor = True
        Me.lblLowType.Prefix = Nothing
        Me.lblLowType.Size = New System.Drawing.Size(94, 30)
        Me.lblLowType.Suffix = Nothing
        Me.lblLowType.TabIndex = 3
        Me.lblLowType.Text = "Relay Type"
        Me.lblLowType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmLowChan1
        '
        Me.lblAlarmLowChan1.AutoSize = True
        Me.lblAlarmLowChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmLowChan1.Identifier = Nothing
        Me.lblAlarmLowChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmLowChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmLowChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblAlarmLowChan1.Name = "lblAlarmLowChan1"
        Me.lblAlarmLowChan1.OverrideColor = True
        Me.lblAlarmLowChan1.Prefix = Nothing
        Me.lblAlarmLowChan1.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmLowChan1.Suffix = Nothing
        Me.lblAlarmLowChan1.TabIndex = 6
        Me.lblAlarmLowChan1.Text = "Channel 1"
        Me.lblAlarmLowChan1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmLowChan2
        '
        Me.lblAlarmLowChan2.AutoSize = True
        Me.lblAlarmLowChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmLowChan2.Identifier = Nothing
        Me.lblAlarmLowChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmLowChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmLowChan2.Location = New System.Drawing.Point(229, 0)
        Me.lblAlarmLowChan2.Name = "lblAlarmLowChan2"
        Me.lblAlarmLowChan2.OverrideColor = True
        Me.lblAlarmLowChan2.Prefix = Nothing
        Me.lblAlarmLowChan2.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmLowChan2.Suffix = Nothing
        Me.lblAlarmLowChan2.TabIndex = 7
        Me.lblAlarmLowChan2.Text = "Channel 2"
        Me.lblAlarmLowChan2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmLowChan3
        '
        Me.lblAlarmLowChan3.AutoSize = True
        Me.lblAlarmLowChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmLowChan3.Identifier = Nothing
        Me.lblAlarmLowChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmLowChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmLowChan3.Location = New System.Drawing.Point(355, 0)
        Me.lblAlarmLowChan3.Name = "lblAlarmLowChan3"
        Me.lblAlarmLowChan3.OverrideColor = True
        Me.lblAlarmLowChan3.Prefix = Nothing
        Me.lblAlarmLowChan3.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmLowChan3.Suffix = Nothing
        Me.lblAlarmLowChan3.TabIndex = 8
        Me.lblAlarmLowChan3.Text = "Channel 3"
        Me.lblAlarmLowChan3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmLowChan4
        '
        Me.lblAlarmLowChan4.AutoSize = True
        Me.lblAlarmLowChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmLowChan4.Identifier = Nothing
        Me.lblAlarmLowChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmLowChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmLowChan4.Location = New System.Drawing.Point(481, 0)
        Me.lblAlarmLowChan4.Name = "lblAlarmLowChan4"
        Me.lblAlarmLowChan4.OverrideColor = True
        Me.lblAlarmLowChan4.Prefix = Nothing
        Me.lblAlarmLowChan4.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmLowChan4.Suffix = Nothing
        Me.lblAlarmLowChan4.TabIndex = 9
        Me.lblAlarmLowChan4.Text = "Channel 4"
        Me.lblAlarmLowChan4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudAlarmLowLevel1
        '
        Me.nudAlarmLowLevel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowLevel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowLevel1.DecimalPlaces = 2
        Me.nudAlarmLowLevel1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowLevel1.InError = False
        Me.nudAlarmLowLevel1.IsChanged = False
        Me.nudAlarmLowLevel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowLevel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowLevel1.Location = New System.Drawing.Point(103, 18)
        Me.nudAlarmLowLevel1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowLevel1.Name = "nudAlarmLowLevel1"
        Me.nudAlarmLowLevel1.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowLevel1.TabIndex = 27
        Me.nudAlarmLowLevel1.UnitString = ""
        Me.nudAlarmLowLevel1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowLevel2
        '
        Me.nudAlarmLowLevel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowLevel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowLevel2.DecimalPlaces = 2
        Me.nudAlarmLowLevel2.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowLevel2.InError = False
        Me.nudAlarmLowLevel2.IsChanged = False
        Me.nudAlarmLowLevel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowLevel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowLevel2.Location = New System.Drawing.Point(229, 18)
        Me.nudAlarmLowLevel2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowLevel2.Name = "nudAlarmLowLevel2"
        Me.nudAlarmLowLevel2.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowLevel2.TabIndex = 28
        Me.nudAlarmLowLevel2.UnitString = ""
        Me.nudAlarmLowLevel2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowLevel3
        '
        Me.nudAlarmLowLevel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowLevel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowLevel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowLevel3.DecimalPlaces = 2
        Me.nudAlarmLowLevel3.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowLevel3.InError = False
        Me.nudAlarmLowLevel3.IsChanged = False
        Me.nudAlarmLowLevel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowLevel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowLevel3.Location = New System.Drawing.Point(355, 18)
        Me.nudAlarmLowLevel3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowLevel3.Name = "nudAlarmLowLevel3"
        Me.nudAlarmLowLevel3.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowLevel3.TabIndex = 29
        Me.nudAlarmLowLevel3.UnitString = ""
        Me.nudAlarmLowLevel3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowLevel4
        '
        Me.nudAlarmLowLevel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowLevel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowLevel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowLevel4.DecimalPlaces = 2
        Me.nudAlarmLowLevel4.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowLevel4.InError = False
        Me.nudAlarmLowLevel4.IsChanged = False
        Me.nudAlarmLowLevel4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowLevel4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowLevel4.Location = New System.Drawing.Point(481, 18)
        Me.nudAlarmLowLevel4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowLevel4.Name = "nudAlarmLowLevel4"
        Me.nudAlarmLowLevel4.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowLevel4.TabIndex = 30
        Me.nudAlarmLowLevel4.UnitString = ""
        Me.nudAlarmLowLevel4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowHysteresis1
        '
        Me.nudAlarmLowHysteresis1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowHysteresis1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowHysteresis1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowHysteresis1.DecimalPlaces = 2
        Me.nudAlarmLowHysteresis1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowHysteresis1.InError = False
        Me.nudAlarmLowHysteresis1.IsChanged = False
        Me.nudAlarmLowHysteresis1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowHysteresis1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowHysteresis1.Location = New System.Drawing.Point(103, 47)
        Me.nudAlarmLowHysteresis1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowHysteresis1.Name = "nudAlarmLowHysteresis1"
        Me.nudAlarmLowHysteresis1.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowHysteresis1.TabIndex = 31
        Me.nudAlarmLowHysteresis1.UnitString = ""
        Me.nudAlarmLowHysteresis1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowHysteresis2
        '
        Me.nudAlarmLowHysteresis2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowHysteresis2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowHysteresis2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowHysteresis2.DecimalPlaces = 2
        Me.nudAlarmLowHysteresis2.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowHysteresis2.InError = False
        Me.nudAlarmLowHysteresis2.IsChanged = False
        Me.nudAlarmLowHysteresis2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowHysteresis2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowHysteresis2.Location = New System.Drawing.Point(229, 47)
        Me.nudAlarmLowHysteresis2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowHysteresis2.Name = "nudAlarmLowHysteresis2"
        Me.nudAlarmLowHysteresis2.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowHysteresis2.TabIndex = 32
        Me.nudAlarmLowHysteresis2.UnitString = ""
        Me.nudAlarmLowHysteresis2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowHysteresis3
        '
        Me.nudAlarmLowHysteresis3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowHysteresis3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowHysteresis3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowHysteresis3.DecimalPlaces = 2
        Me.nudAlarmLowHysteresis3.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowHysteresis3.InError = False
        Me.nudAlarmLowHysteresis3.IsChanged = False
        Me.nudAlarmLowHysteresis3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowHysteresis3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowHysteresis3.Location = New System.Drawing.Point(355, 47)
        Me.nudAlarmLowHysteresis3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowHysteresis3.Name = "nudAlarmLowHysteresis3"
        Me.nudAlarmLowHysteresis3.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowHysteresis3.TabIndex = 33
        Me.nudAlarmLowHysteresis3.UnitString = ""
        Me.nudAlarmLowHysteresis3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmLowHysteresis4
        '
        Me.nudAlarmLowHysteresis4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmLowHysteresis4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmLowHysteresis4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmLowHysteresis4.DecimalPlaces = 2
        Me.nudAlarmLowHysteresis4.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmLowHysteresis4.InError = False
        Me.nudAlarmLowHysteresis4.IsChanged = False
        Me.nudAlarmLowHysteresis4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmLowHysteresis4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmLowHysteresis4.Location = New System.Drawing.Point(481, 47)
        Me.nudAlarmLowHysteresis4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmLowHysteresis4.Name = "nudAlarmLowHysteresis4"
        Me.nudAlarmLowHysteresis4.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmLowHysteresis4.TabIndex = 34
        Me.nudAlarmLowHysteresis4.UnitString = ""
        Me.nudAlarmLowHysteresis4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbAlarmLowSense1
        '
        Me.cmbAlarmLowSense1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSense1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSense1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSense1.FormattingEnabled = True
        Me.cmbAlarmLowSense1.IsChanged = False
        Me.cmbAlarmLowSense1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSense1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSense1.Location = New System.Drawing.Point(103, 76)
        Me.cmbAlarmLowSense1.Name = "cmbAlarmLowSense1"
        Me.cmbAlarmLowSense1.SelectedTag = Nothing
        Me.cmbAlarmLowSense1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSense1.TabIndex = 35
        Me.cmbAlarmLowSense1.TextInputIsAllowed = False
        '
        'cmbAlarmLowSense2
        '
        Me.cmbAlarmLowSense2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSense2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSense2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSense2.FormattingEnabled = True
        Me.cmbAlarmLowSense2.IsChanged = False
        Me.cmbAlarmLowSense2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSense2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSense2.Location = New System.Drawing.Point(229, 76)
        Me.cmbAlarmLowSense2.Name = "cmbAlarmLowSense2"
        Me.cmbAlarmLowSense2.SelectedTag = Nothing
        Me.cmbAlarmLowSense2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSense2.TabIndex = 36
        Me.cmbAlarmLowSense2.TextInputIsAllowed = False
        '
        'cmbAlarmLowSense3
        '
        Me.cmbAlarmLowSense3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSense3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSense3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSense3.FormattingEnabled = True
        Me.cmbAlarmLowSense3.IsChanged = False
        Me.cmbAlarmLowSense3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSense3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSense3.Location = New System.Drawing.Point(355, 76)
        Me.cmbAlarmLowSense3.Name = "cmbAlarmLowSense3"
        Me.cmbAlarmLowSense3.SelectedTag = Nothing
        Me.cmbAlarmLowSense3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSense3.TabIndex = 37
        Me.cmbAlarmLowSense3.TextInputIsAllowed = False
        '
        'cmbAlarmLowSense4
        '
        Me.cmbAlarmLowSense4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSense4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSense4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSense4.FormattingEnabled = True
        Me.cmbAlarmLowSense4.IsChanged = False
        Me.cmbAlarmLowSense4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSense4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSense4.Location = New System.Drawing.Point(481, 76)
        Me.cmbAlarmLowSense4.Name = "cmbAlarmLowSense4"
        Me.cmbAlarmLowSense4.SelectedTag = Nothing
        Me.cmbAlarmLowSense4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSense4.TabIndex = 38
        Me.cmbAlarmLowSense4.TextInputIsAllowed = False
        '
        'cmbAlarmLowType1
        '
        Me.cmbAlarmLowType1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowType1.FormattingEnabled = True
        Me.cmbAlarmLowType1.IsChanged = False
        Me.cmbAlarmLowType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowType1.Location = New System.Drawing.Point(103, 106)
        Me.cmbAlarmLowType1.Name = "cmbAlarmLowType1"
        Me.cmbAlarmLowType1.SelectedTag = Nothing
        Me.cmbAlarmLowType1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowType1.TabIndex = 39
        Me.cmbAlarmLowType1.TextInputIsAllowed = False
        '
        'cmbAlarmLowType2
        '
        Me.cmbAlarmLowType2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowType2.FormattingEnabled = True
        Me.cmbAlarmLowType2.IsChanged = False
        Me.cmbAlarmLowType2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowType2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowType2.Location = New System.Drawing.Point(229, 106)
        Me.cmbAlarmLowType2.Name = "cmbAlarmLowType2"
        Me.cmbAlarmLowType2.SelectedTag = Nothing
        Me.cmbAlarmLowType2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowType2.TabIndex = 40
        Me.cmbAlarmLowType2.TextInputIsAllowed = False
        '
        'cmbAlarmLowType3
        '
        Me.cmbAlarmLowType3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowType3.FormattingEnabled = True
        Me.cmbAlarmLowType3.IsChanged = False
        Me.cmbAlarmLowType3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowType3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowType3.Location = New System.Drawing.Point(355, 106)
        Me.cmbAlarmLowType3.Name = "cmbAlarmLowType3"
        Me.cmbAlarmLowType3.SelectedTag = Nothing
        Me.cmbAlarmLowType3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowType3.TabIndex = 41
        Me.cmbAlarmLowType3.TextInputIsAllowed = False
        '
        'cmbAlarmLowType4
        '
        Me.cmbAlarmLowType4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowType4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowType4.FormattingEnabled = True
        Me.cmbAlarmLowType4.IsChanged = False
        Me.cmbAlarmLowType4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowType4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowType4.Location = New System.Drawing.Point(481, 106)
        Me.cmbAlarmLowType4.Name = "cmbAlarmLowType4"
        Me.cmbAlarmLowType4.SelectedTag = Nothing
        Me.cmbAlarmLowType4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowType4.TabIndex = 42
        Me.cmbAlarmLowType4.TextInputIsAllowed = False
        '
        'cmbAlarmLowEner1
        '
        Me.cmbAlarmLowEner1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowEner1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowEner1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowEner1.FormattingEnabled = True
        Me.cmbAlarmLowEner1.IsChanged = False
        Me.cmbAlarmLowEner1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowEner1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowEner1.Location = New System.Drawing.Point(103, 136)
        Me.cmbAlarmLowEner1.Name = "cmbAlarmLowEner1"
        Me.cmbAlarmLowEner1.SelectedTag = Nothing
        Me.cmbAlarmLowEner1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowEner1.TabIndex = 43
        Me.cmbAlarmLowEner1.TextInputIsAllowed = False
        '
        'cmbAlarmLowEner2
        '
        Me.cmbAlarmLowEner2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowEner2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowEner2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowEner2.FormattingEnabled = True
        Me.cmbAlarmLowEner2.IsChanged = False
        Me.cmbAlarmLowEner2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowEner2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowEner2.Location = New System.Drawing.Point(229, 136)
        Me.cmbAlarmLowEner2.Name = "cmbAlarmLowEner2"
        Me.cmbAlarmLowEner2.SelectedTag = Nothing
        Me.cmbAlarmLowEner2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowEner2.TabIndex = 44
        Me.cmbAlarmLowEner2.TextInputIsAllowed = False
        '
        'cmbAlarmLowEner3
        '
        Me.cmbAlarmLowEner3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowEner3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowEner3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowEner3.FormattingEnabled = True
        Me.cmbAlarmLowEner3.IsChanged = False
        Me.cmbAlarmLowEner3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowEner3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowEner3.Location = New System.Drawing.Point(355, 136)
        Me.cmbAlarmLowEner3.Name = "cmbAlarmLowEner3"
        Me.cmbAlarmLowEner3.SelectedTag = Nothing
        Me.cmbAlarmLowEner3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowEner3.TabIndex = 45
        Me.cmbAlarmLowEner3.TextInputIsAllowed = False
        '
        'cmbAlarmLowEner4
        '
        Me.cmbAlarmLowEner4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowEner4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowEner4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowEner4.FormattingEnabled = True
        Me.cmbAlarmLowEner4.IsChanged = False
        Me.cmbAlarmLowEner4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowEner4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowEner4.Location = New System.Drawing.Point(481, 136)
        Me.cmbAlarmLowEner4.Name = "cmbAlarmLowEner4"
        Me.cmbAlarmLowEner4.SelectedTag = Nothing
        Me.cmbAlarmLowEner4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowEner4.TabIndex = 46
        Me.cmbAlarmLowEner4.TextInputIsAllowed = False
        '
        'cmbAlarmLowSilence1
        '
        Me.cmbAlarmLowSilence1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSilence1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSilence1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSilence1.FormattingEnabled = True
        Me.cmbAlarmLowSilence1.IsChanged = False
        Me.cmbAlarmLowSilence1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSilence1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSilence1.Location = New System.Drawing.Point(103, 166)
        Me.cmbAlarmLowSilence1.Name = "cmbAlarmLowSilence1"
        Me.cmbAlarmLowSilence1.SelectedTag = Nothing
        Me.cmbAlarmLowSilence1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSilence1.TabIndex = 47
        Me.cmbAlarmLowSilence1.TextInputIsAllowed = False
        '
        'cmbAlarmLowSilence2
        '
        Me.cmbAlarmLowSilence2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSilence2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSilence2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSilence2.FormattingEnabled = True
        Me.cmbAlarmLowSilence2.IsChanged = False
        Me.cmbAlarmLowSilence2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSilence2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSilence2.Location = New System.Drawing.Point(229, 166)
        Me.cmbAlarmLowSilence2.Name = "cmbAlarmLowSilence2"
        Me.cmbAlarmLowSilence2.SelectedTag = Nothing
        Me.cmbAlarmLowSilence2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSilence2.TabIndex = 48
        Me.cmbAlarmLowSilence2.TextInputIsAllowed = False
        '
        'cmbAlarmLowSilence3
        '
        Me.cmbAlarmLowSilence3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSilence3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSilence3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSilence3.FormattingEnabled = True
        Me.cmbAlarmLowSilence3.IsChanged = False
        Me.cmbAlarmLowSilence3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSilence3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSilence3.Location = New System.Drawing.Point(355, 166)
        Me.cmbAlarmLowSilence3.Name = "cmbAlarmLowSilence3"
        Me.cmbAlarmLowSilence3.SelectedTag = Nothing
        Me.cmbAlarmLowSilence3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSilence3.TabIndex = 49
        Me.cmbAlarmLowSilence3.TextInputIsAllowed = False
        '
        'cmbAlarmLowSilence4
        '
        Me.cmbAlarmLowSilence4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmLowSilence4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmLowSilence4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmLowSilence4.FormattingEnabled = True
        Me.cmbAlarmLowSilence4.IsChanged = False
        Me.cmbAlarmLowSilence4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmLowSilence4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmLowSilence4.Location = New System.Drawing.Point(481, 166)
        Me.cmbAlarmLowSilence4.Name = "cmbAlarmLowSilence4"
        Me.cmbAlarmLowSilence4.SelectedTag = Nothing
        Me.cmbAlarmLowSilence4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmLowSilence4.TabIndex = 50
        Me.cmbAlarmLowSilence4.TextInputIsAllowed = False
        '
        'grpAlarmHigh
        '
        Me.grpAlarmHigh.AutoSize = True
        Me.grpAlarmHigh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpAlarmHigh.Collapsable = False
        Me.grpAlarmHigh.Collapsed = False
        Me.grpAlarmHigh.Controls.Add(Me.tlpAlarmHigh)
        Me.grpAlarmHigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAlarmHigh.Identifier = Nothing
        Me.grpAlarmHigh.ListStyle = True
        Me.grpAlarmHigh.Location = New System.Drawing.Point(0, 209)
        Me.grpAlarmHigh.Margin = New System.Windows.Forms.Padding(0)
        Me.grpAlarmHigh.Name = "grpAlarmHigh"
        Me.grpAlarmHigh.Padding = New System.Windows.Forms.Padding(0)
        Me.grpAlarmHigh.Prefix = Nothing
        Me.grpAlarmHigh.Size = New System.Drawing.Size(604, 150)
        Me.grpAlarmHigh.Suffix = Nothing
        Me.grpAlarmHigh.TabIndex = 6
        Me.grpAlarmHigh.TabStop = False
        Me.grpAlarmHigh.Text = "Alarm High"
        '
        'tlpAlarmHigh
        '
        Me.tlpAlarmHigh.AutoSize = True
        Me.tlpAlarmHigh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpAlarmHigh.ColumnCount = 5
        Me.tlpAlarmHigh.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpAlarmHigh.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmHigh.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmHigh.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmHigh.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighLevel, 0, 1)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighEner, 0, 4)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighSense, 0, 2)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighType, 0, 3)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighChan1, 1, 0)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighChan2, 2, 0)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighChan3, 3, 0)
        Me.tlpAlarmHigh.Controls.Add(Me.lblAlarmHighChan4, 4, 0)
        Me.tlpAlarmHigh.Controls.Add(Me.nudAlarmHighLevel1, 1, 1)
        Me.tlpAlarmHigh.Controls.Add(Me.nudAlarmHighLevel2, 2, 1)
        Me.tlpAlarmHigh.Controls.Add(Me.nudAlarmHighLevel3, 3, 1)
        Me.tlpAlarmHigh.Controls.Add(Me.nudAlarmHighLevel4, 4, 1)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighSense1, 1, 2)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighSense2, 2, 2)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighSense3, 3, 2)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighSense4, 4, 2)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighType1, 1, 3)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighType2, 2, 3)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighType3, 3, 3)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighType4, 4, 3)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighEner1, 1, 4)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighEner2, 2, 4)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighEner3, 3, 4)
        Me.tlpAlarmHigh.Controls.Add(Me.cmbAlarmHighEner4, 4, 4)
        Me.tlpAlarmHigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAlarmHigh.Location = New System.Drawing.Point(0, 16)
        Me.tlpAlarmHigh.Name = "tlpAlarmHigh"
        Me.tlpAlarmHigh.RowCount = 5
        Me.tlpAlarmHigh.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmHigh.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmHigh.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmHigh.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmHigh.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarmHigh.Size = New System.Drawing.Size(604, 134)
        Me.tlpAlarmHigh.TabIndex = 7
        '
        'lblAlarmHighLevel
        '
        Me.lblAlarmHighLevel.AutoSize = True
        Me.lblAlarmHighLevel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighLevel.Identifier = Nothing
        Me.lblAlarmHighLevel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighLevel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighLevel.Location = New System.Drawing.Point(3, 15)
        Me.lblAlarmHighLevel.Name = "lblAlarmHighLevel"
        Me.lblAlarmHighLevel.OverrideColor = True
        Me.lblAlarmHighLevel.Prefix = Nothing
        Me.lblAlarmHighLevel.Size = New System.Drawing.Size(94, 29)
        Me.lblAlarmHighLevel.Suffix = Nothing
        Me.lblAlarmHighLevel.TabIndex = 0
        Me.lblAlarmHighLevel.Text = "On Threshold"
        Me.lblAlarmHighLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmHighEner
        '
        Me.lblAlarmHighEner.AutoSize = True
        Me.lblAlarmHighEner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighEner.Identifier = Nothing
        Me.lblAlarmHighEner.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighEner.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighEner.Location = New System.Drawing.Point(3, 104)
        Me.lblAlarmHighEner.Name = "lblAlarmHighEner"
        Me.lblAlarmHighEner.OverrideColor = True
        Me.lblAlarmHighEner.Prefix = Nothing
        Me.lblAlarmHighEner.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmHighEner.Suffix = Nothing
        Me.lblAlarmHighEner.TabIndex = 4
        Me.lblAlarmHighEner.Text = "Energisation"
        Me.lblAlarmHighEner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmHighSense
        '
        Me.lblAlarmHighSense.AutoSize = True
        Me.lblAlarmHighSense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighSense.Identifier = Nothing
        Me.lblAlarmHighSense.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighSense.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighSense.Location = New System.Drawing.Point(3, 44)
        Me.lblAlarmHighSense.Name = "lblAlarmHighSense"
        Me.lblAlarmHighSense.OverrideColor = True
        Me.lblAlarmHighSense.Prefix = Nothing
        Me.lblAlarmHighSense.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmHighSense.Suffix = Nothing
        Me.lblAlarmHighSense.TabIndex = 2
        Me.lblAlarmHighSense.Text = "Sense"
        Me.lblAlarmHighSense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmHighType
        '
        Me.lblAlarmHighType.AutoSize = True
        Me.lblAlarmHighType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighType.Identifier = Nothing
        Me.lblAlarmHighType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighType.Location = New System.Drawing.Point(3, 74)
        Me.lblAlarmHighType.Name = "lblAlarmHighType"
        Me.lblAlarmHighType.OverrideColor = True
        Me.lblAlarmHighType.Prefix = Nothing
        Me.lblAlarmHighType.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmHighType.Suffix = Nothing
        Me.lblAlarmHighType.TabIndex = 3
        Me.lblAlarmHighType.Text = "Relay Type"
        Me.lblAlarmHighType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmHighChan1
        '
        Me.lblAlarmHighChan1.AutoSize = True
        Me.lblAlarmHighChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighChan1.Identifier = Nothing
        Me.lblAlarmHighChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblAlarmHighChan1.Name = "lblAlarmHighChan1"
        Me.lblAlarmHighChan1.OverrideColor = True
        Me.lblAlarmHighChan1.Prefix = Nothing
        Me.lblAlarmHighChan1.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmHighChan1.Suffix = Nothing
        Me.lblAlarmHighChan1.TabIndex = 6
        Me.lblAlarmHighChan1.Text = "Channel 1"
        Me.lblAlarmHighChan1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmHighChan2
        '
        Me.lblAlarmHighChan2.AutoSize = True
        Me.lblAlarmHighChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighChan2.Identifier = Nothing
        Me.lblAlarmHighChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighChan2.Location = New System.Drawing.Point(229, 0)
        Me.lblAlarmHighChan2.Name = "lblAlarmHighChan2"
        Me.lblAlarmHighChan2.OverrideColor = True
        Me.lblAlarmHighChan2.Prefix = Nothing
        Me.lblAlarmHighChan2.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmHighChan2.Suffix = Nothing
        Me.lblAlarmHighChan2.TabIndex = 7
        Me.lblAlarmHighChan2.Text = "Channel 2"
        Me.lblAlarmHighChan2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmHighChan3
        '
        Me.lblAlarmHighChan3.AutoSize = True
        Me.lblAlarmHighChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighChan3.Identifier = Nothing
        Me.lblAlarmHighChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighChan3.Location = New System.Drawing.Point(355, 0)
        Me.lblAlarmHighChan3.Name = "lblAlarmHighChan3"
        Me.lblAlarmHighChan3.OverrideColor = True
        Me.lblAlarmHighChan3.Prefix = Nothing
        Me.lblAlarmHighChan3.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmHighChan3.Suffix = Nothing
        Me.lblAlarmHighChan3.TabIndex = 8
        Me.lblAlarmHighChan3.Text = "Channel 3"
        Me.lblAlarmHighChan3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarmHighChan4
        '
        Me.lblAlarmHighChan4.AutoSize = True
        Me.lblAlarmHighChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmHighChan4.Identifier = Nothing
        Me.lblAlarmHighChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmHighChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblAlarmHighChan4.Location = New System.Drawing.Point(481, 0)
        Me.lblAlarmHighChan4.Name = "lblAlarmHighChan4"
        Me.lblAlarmHighChan4.OverrideColor = True
        Me.lblAlarmHighChan4.Prefix = Nothing
        Me.lblAlarmHighChan4.Size = New System.Drawing.Size(120, 15)
        Me.lblAlarmHighChan4.Suffix = Nothing
        Me.lblAlarmHighChan4.TabIndex = 9
        Me.lblAlarmHighChan4.Text = "Channel 4"
        Me.lblAlarmHighChan4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudAlarmHighLevel1
        '
        Me.nudAlarmHighLevel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmHighLevel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmHighLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmHighLevel1.DecimalPlaces = 2
        Me.nudAlarmHighLevel1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmHighLevel1.InError = False
        Me.nudAlarmHighLevel1.IsChanged = False
        Me.nudAlarmHighLevel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmHighLevel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmHighLevel1.Location = New System.Drawing.Point(103, 18)
        Me.nudAlarmHighLevel1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmHighLevel1.Name = "nudAlarmHighLevel1"
        Me.nudAlarmHighLevel1.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmHighLevel1.TabIndex = 27
        Me.nudAlarmHighLevel1.UnitString = ""
        Me.nudAlarmHighLevel1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmHighLevel2
        '
        Me.nudAlarmHighLevel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmHighLevel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmHighLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmHighLevel2.DecimalPlaces = 2
        Me.nudAlarmHighLevel2.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmHighLevel2.InError = False
        Me.nudAlarmHighLevel2.IsChanged = False
        Me.nudAlarmHighLevel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmHighLevel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmHighLevel2.Location = New System.Drawing.Point(229, 18)
        Me.nudAlarmHighLevel2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmHighLevel2.Name = "nudAlarmHighLevel2"
        Me.nudAlarmHighLevel2.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmHighLevel2.TabIndex = 28
        Me.nudAlarmHighLevel2.UnitString = ""
        Me.nudAlarmHighLevel2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmHighLevel3
        '
        Me.nudAlarmHighLevel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmHighLevel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmHighLevel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmHighLevel3.DecimalPlaces = 2
        Me.nudAlarmHighLevel3.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmHighLevel3.InError = False
        Me.nudAlarmHighLevel3.IsChanged = False
        Me.nudAlarmHighLevel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmHighLevel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmHighLevel3.Location = New System.Drawing.Point(355, 18)
        Me.nudAlarmHighLevel3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmHighLevel3.Name = "nudAlarmHighLevel3"
        Me.nudAlarmHighLevel3.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmHighLevel3.TabIndex = 29
        Me.nudAlarmHighLevel3.UnitString = ""
        Me.nudAlarmHighLevel3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmHighLevel4
        '
        Me.nudAlarmHighLevel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudAlarmHighLevel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmHighLevel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmHighLevel4.DecimalPlaces = 2
        Me.nudAlarmHighLevel4.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmHighLevel4.InError = False
        Me.nudAlarmHighLevel4.IsChanged = False
        Me.nudAlarmHighLevel4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudAlarmHighLevel4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudAlarmHighLevel4.Location = New System.Drawing.Point(481, 18)
        Me.nudAlarmHighLevel4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudAlarmHighLevel4.Name = "nudAlarmHighLevel4"
        Me.nudAlarmHighLevel4.Size = New System.Drawing.Size(120, 23)
        Me.nudAlarmHighLevel4.TabIndex = 30
        Me.nudAlarmHighLevel4.UnitString = ""
        Me.nudAlarmHighLevel4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbAlarmHighSense1
        '
        Me.cmbAlarmHighSense1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighSense1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighSense1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighSense1.FormattingEnabled = True
        Me.cmbAlarmHighSense1.IsChanged = False
        Me.cmbAlarmHighSense1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighSense1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighSense1.Location = New System.Drawing.Point(103, 47)
        Me.cmbAlarmHighSense1.Name = "cmbAlarmHighSense1"
        Me.cmbAlarmHighSense1.SelectedTag = Nothing
        Me.cmbAlarmHighSense1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighSense1.TabIndex = 35
        Me.cmbAlarmHighSense1.TextInputIsAllowed = False
        '
        'cmbAlarmHighSense2
        '
        Me.cmbAlarmHighSense2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighSense2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighSense2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighSense2.FormattingEnabled = True
        Me.cmbAlarmHighSense2.IsChanged = False
        Me.cmbAlarmHighSense2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighSense2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighSense2.Location = New System.Drawing.Point(229, 47)
        Me.cmbAlarmHighSense2.Name = "cmbAlarmHighSense2"
        Me.cmbAlarmHighSense2.SelectedTag = Nothing
        Me.cmbAlarmHighSense2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighSense2.TabIndex = 36
        Me.cmbAlarmHighSense2.TextInputIsAllowed = False
        '
        'cmbAlarmHighSense3
        '
        Me.cmbAlarmHighSense3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighSense3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighSense3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighSense3.FormattingEnabled = True
        Me.cmbAlarmHighSense3.IsChanged = False
        Me.cmbAlarmHighSense3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighSense3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighSense3.Location = New System.Drawing.Point(355, 47)
        Me.cmbAlarmHighSense3.Name = "cmbAlarmHighSense3"
        Me.cmbAlarmHighSense3.SelectedTag = Nothing
        Me.cmbAlarmHighSense3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighSense3.TabIndex = 37
        Me.cmbAlarmHighSense3.TextInputIsAllowed = False
        '
        'cmbAlarmHighSense4
        '
        Me.cmbAlarmHighSense4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighSense4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighSense4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighSense4.FormattingEnabled = True
        Me.cmbAlarmHighSense4.IsChanged = False
        Me.cmbAlarmHighSense4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighSense4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighSense4.Location = New System.Drawing.Point(481, 47)
        Me.cmbAlarmHighSense4.Name = "cmbAlarmHighSense4"
        Me.cmbAlarmHighSense4.SelectedTag = Nothing
        Me.cmbAlarmHighSense4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighSense4.TabIndex = 38
        Me.cmbAlarmHighSense4.TextInputIsAllowed = False
        '
        'cmbAlarmHighType1
        '
        Me.cmbAlarmHighType1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighType1.FormattingEnabled = True
        Me.cmbAlarmHighType1.IsChanged = False
        Me.cmbAlarmHighType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighType1.Location = New System.Drawing.Point(103, 77)
        Me.cmbAlarmHighType1.Name = "cmbAlarmHighType1"
        Me.cmbAlarmHighType1.SelectedTag = Nothing
        Me.cmbAlarmHighType1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighType1.TabIndex = 39
        Me.cmbAlarmHighType1.TextInputIsAllowed = False
        '
        'cmbAlarmHighType2
        '
        Me.cmbAlarmHighType2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighType2.FormattingEnabled = True
        Me.cmbAlarmHighType2.IsChanged = False
        Me.cmbAlarmHighType2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighType2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighType2.Location = New System.Drawing.Point(229, 77)
        Me.cmbAlarmHighType2.Name = "cmbAlarmHighType2"
        Me.cmbAlarmHighType2.SelectedTag = Nothing
        Me.cmbAlarmHighType2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighType2.TabIndex = 40
        Me.cmbAlarmHighType2.TextInputIsAllowed = False
        '
        'cmbAlarmHighType3
        '
        Me.cmbAlarmHighType3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighType3.FormattingEnabled = True
        Me.cmbAlarmHighType3.IsChanged = False
        Me.cmbAlarmHighType3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighType3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighType3.Location = New System.Drawing.Point(355, 77)
        Me.cmbAlarmHighType3.Name = "cmbAlarmHighType3"
        Me.cmbAlarmHighType3.SelectedTag = Nothing
        Me.cmbAlarmHighType3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighType3.TabIndex = 41
        Me.cmbAlarmHighType3.TextInputIsAllowed = False
        '
        'cmbAlarmHighType4
        '
        Me.cmbAlarmHighType4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighType4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighType4.FormattingEnabled = True
        Me.cmbAlarmHighType4.IsChanged = False
        Me.cmbAlarmHighType4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighType4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighType4.Location = New System.Drawing.Point(481, 77)
        Me.cmbAlarmHighType4.Name = "cmbAlarmHighType4"
        Me.cmbAlarmHighType4.SelectedTag = Nothing
        Me.cmbAlarmHighType4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighType4.TabIndex = 42
        Me.cmbAlarmHighType4.TextInputIsAllowed = False
        '
        'cmbAlarmHighEner1
        '
        Me.cmbAlarmHighEner1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighEner1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighEner1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighEner1.FormattingEnabled = True
        Me.cmbAlarmHighEner1.IsChanged = False
        Me.cmbAlarmHighEner1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighEner1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighEner1.Location = New System.Drawing.Point(103, 107)
        Me.cmbAlarmHighEner1.Name = "cmbAlarmHighEner1"
        Me.cmbAlarmHighEner1.SelectedTag = Nothing
        Me.cmbAlarmHighEner1.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighEner1.TabIndex = 43
        Me.cmbAlarmHighEner1.TextInputIsAllowed = False
        '
        'cmbAlarmHighEner2
        '
        Me.cmbAlarmHighEner2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighEner2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighEner2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighEner2.FormattingEnabled = True
        Me.cmbAlarmHighEner2.IsChanged = False
        Me.cmbAlarmHighEner2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighEner2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighEner2.Location = New System.Drawing.Point(229, 107)
        Me.cmbAlarmHighEner2.Name = "cmbAlarmHighEner2"
        Me.cmbAlarmHighEner2.SelectedTag = Nothing
        Me.cmbAlarmHighEner2.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighEner2.TabIndex = 44
        Me.cmbAlarmHighEner2.TextInputIsAllowed = False
        '
        'cmbAlarmHighEner3
        '
        Me.cmbAlarmHighEner3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighEner3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighEner3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighEner3.FormattingEnabled = True
        Me.cmbAlarmHighEner3.IsChanged = False
        Me.cmbAlarmHighEner3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighEner3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighEner3.Location = New System.Drawing.Point(355, 107)
        Me.cmbAlarmHighEner3.Name = "cmbAlarmHighEner3"
        Me.cmbAlarmHighEner3.SelectedTag = Nothing
        Me.cmbAlarmHighEner3.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighEner3.TabIndex = 45
        Me.cmbAlarmHighEner3.TextInputIsAllowed = False
        '
        'cmbAlarmHighEner4
        '
        Me.cmbAlarmHighEner4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlarmHighEner4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmHighEner4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmHighEner4.FormattingEnabled = True
        Me.cmbAlarmHighEner4.IsChanged = False
        Me.cmbAlarmHighEner4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.cmbAlarmHighEner4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbAlarmHighEner4.Location = New System.Drawing.Point(481, 107)
        Me.cmbAlarmHighEner4.Name = "cmbAlarmHighEner4"
        Me.cmbAlarmHighEner4.SelectedTag = Nothing
        Me.cmbAlarmHighEner4.Size = New System.Drawing.Size(120, 24)
        Me.cmbAlarmHighEner4.TabIndex = 46
        Me.cmbAlarmHighEner4.TextInputIsAllowed = False
        '
        'confGasmasterChannel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.grpSettings)
        Me.Controls.Add(Me.tlpSections)
        Me.Identifier = "System"
        Me.Name = "confGasmasterChannel"
        Me.Padding = New System.Windows.Forms.Padding(170, 10, 10, 20)
        Me.Size = New System.Drawing.Size(1249, 752)
        Me.grpSettings.ResumeLayout(False)
        Me.grpSettings.PerformLayout()
        Me.tlpSettings.ResumeLayout(False)
        Me.tlpSettings.PerformLayout()
        CType(Me.nudRange1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRange2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRange3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRange4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInpScale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInpScale2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInpScale3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInpScale4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpSections.ResumeLayout(False)
        Me.tlpSections.PerformLayout()
        Me.grpAlarmLow.ResumeLayout(False)
        Me.grpAlarmLow.PerformLayout()
        Me.tlpAlarmLow.ResumeLayout(False)
        Me.tlpAlarmLow.PerformLayout()
        CType(Me.nudAlarmLowLevel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowLevel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowLevel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowLevel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowHysteresis1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowHysteresis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowHysteresis3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmLowHysteresis4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAlarmHigh.ResumeLayout(False)
        Me.grpAlarmHigh.PerformLayout()
        Me.tlpAlarmHigh.ResumeLayout(False)
        Me.tlpAlarmHigh.PerformLayout()
        CType(Me.nudAlarmHighLevel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmHighLevel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmHighLevel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmHighLevel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
