Partial Class QuadChannelConfig
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpModule = New Renriren.Controls.GroupBox()
        Me.tlpModule = New Renriren.Controls.TableLayoutPanel()
        Me.lblStabilisationTime = New Renriren.Controls.Label()
        Me.lblChan2 = New Renriren.Controls.Label()
        Me.lblInterpretHigh = New Renriren.Controls.Label()
        Me.lblResetTime = New Renriren.Controls.Label()
        Me.lblChan1 = New Renriren.Controls.Label()
        Me.lblZeroSuppression = New Renriren.Controls.Label()
        Me.lblInterpreLow = New Renriren.Controls.Label()
        Me.lblChan4 = New Renriren.Controls.Label()
        Me.lblUnits = New Renriren.Controls.Label()
        Me.lblChan3 = New Renriren.Controls.Label()
        Me.lblRange = New Renriren.Controls.Label()
        Me.lblType = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.lblEnabled = New Renriren.Controls.Label()
        Me.lblAlarmOne = New Renriren.Controls.Label()
        Me.lblAlarmOneDir = New Renriren.Controls.Label()
        Me.lblAlarmTwo = New Renriren.Controls.Label()
        Me.lblAlarmTwoDir = New Renriren.Controls.Label()
        Me.lblAlarmThree = New Renriren.Controls.Label()
        Me.lblAlarmThreeDir = New Renriren.Controls.Label()
        Me.chkEnabled1 = New Renriren.Controls.CheckBox()
        Me.chkEnabled2 = New Renriren.Controls.CheckBox()
        Me.chkEnabled3 = New Renriren.Controls.CheckBox()
        Me.chkEnabled4 = New Renriren.Controls.CheckBox()
        Me.txtName1 = New Renriren.Controls.TextBox()
        Me.txtName2 = New Renriren.Controls.TextBox()
        Me.txtName3 = New Renriren.Controls.TextBox()
        Me.txtName4 = New Renriren.Controls.TextBox()
        Me.cmbType1 = New Renriren.Controls.ComboBox()
        Me.cmbType2 = New Renriren.Controls.ComboBox()
        Me.cmbType3 = New Renriren.Controls.ComboBox()
        Me.cmbType4 = New Renriren.Controls.ComboBox()
        Me.cmbRange1 = New Renriren.Controls.ComboBox()
        Me.cmbRange2 = New Renriren.Controls.ComboBox()
        Me.cmbRange3 = New Renriren.Controls.ComboBox()
        Me.cmbRange4 = New Renriren.Controls.ComboBox()
        Me.cmbUnit1 = New Renriren.Controls.ComboBox()
        Me.cmbUnit2 = New Renriren.Controls.ComboBox()
        Me.cmbUnit3 = New Renriren.Controls.ComboBox()
        Me.cmbUnit4 = New Renriren.Controls.ComboBox()
        Me.chkZeroSuppression1 = New Renriren.Controls.CheckBox()
        Me.chkZeroSuppression2 = New Renriren.Controls.CheckBox()
        Me.chkZeroSuppression3 = New Renriren.Controls.CheckBox()
        Me.chkZeroSuppression4 = New Renriren.Controls.CheckBox()
        Me.cmbIntLow1 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow2 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow3 = New Renriren.Controls.ComboBox()
        Me.cmbIntLow4 = New Renriren.Controls.ComboBox()
        Me.cmbIntHigh1 = New Renriren.Controls.ComboBox()
        Me.cmbIntHigh2 = New Renriren.Controls.ComboBox()
        Me.cmbIntHigh3 = New Renriren.Controls.ComboBox()
        Me.cmbIntHigh4 = New Renriren.Controls.ComboBox()
        Me.nudReset1 = New Renriren.Controls.NumericUpDown()
        Me.nudReset2 = New Renriren.Controls.NumericUpDown()
        Me.nudReset3 = New Renriren.Controls.NumericUpDown()
        Me.nudReset4 = New Renriren.Controls.NumericUpDown()
        Me.nudStab1 = New Renriren.Controls.NumericUpDown()
        Me.nudStab2 = New Renriren.Controls.NumericUpDown()
        Me.nudStab3 = New Renriren.Controls.NumericUpDown()
        Me.nudStab4 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmOne1 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmOne2 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmOne3 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmOne4 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmTwo1 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmTwo2 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmTwo3 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmTwo4 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmThree1 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmThree2 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmThree3 = New Renriren.Controls.NumericUpDown()
        Me.nudAlarmThree4 = New Renriren.Controls.NumericUpDown()
        Me.cmbAlarmOne1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmOne2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmOne3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmOne4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmTwo1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmTwo2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmTwo3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmTwo4 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmThree1 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmThree2 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmThree3 = New Renriren.Controls.ComboBox()
        Me.cmbAlarmThree4 = New Renriren.Controls.ComboBox()
        Me.grpModule.SuspendLayout()
        Me.tlpModule.SuspendLayout()
        CType(Me.nudReset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmOne1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmOne2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmOne3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmOne4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmTwo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmTwo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmTwo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmTwo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmThree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmThree2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmThree3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmThree4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpModule
        '
        Me.grpModule.AutoSize = True
        Me.grpModule.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpModule.Collapsable = False
        Me.grpModule.Collapsed = False
        Me.grpModule.Controls.Add(Me.tlpModule)
        Me.grpModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpModule.Identifier = ""
        Me.grpModule.ListStyle = True
        Me.grpModule.Location = New System.Drawing.Point(0, 0)
        Me.grpModule.Name = "grpModule"
        Me.grpModule.Prefix = Nothing
        Me.grpModule.Size = New System.Drawing.Size(470, 505)
        Me.grpModule.Suffix = Nothing
        Me.grpModule.TabIndex = 3
        Me.grpModule.TabStop = False
        Me.grpModule.Text = "[ModuleNo]"
        '
        'tlpModule
        '
        Me.tlpModule.AutoSize = True
        Me.tlpModule.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpModule.ColumnCount = 5
        Me.tlpModule.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpModule.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpModule.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpModule.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpModule.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpModule.Controls.Add(Me.lblStabilisationTime, 0, 10)
        Me.tlpModule.Controls.Add(Me.lblChan2, 2, 0)
        Me.tlpModule.Controls.Add(Me.lblInterpretHigh, 0, 8)
        Me.tlpModule.Controls.Add(Me.lblResetTime, 0, 9)
        Me.tlpModule.Controls.Add(Me.lblChan1, 1, 0)
        Me.tlpModule.Controls.Add(Me.lblZeroSuppression, 0, 6)
        Me.tlpModule.Controls.Add(Me.lblInterpreLow, 0, 7)
        Me.tlpModule.Controls.Add(Me.lblChan4, 4, 0)
        Me.tlpModule.Controls.Add(Me.lblUnits, 0, 5)
        Me.tlpModule.Controls.Add(Me.lblChan3, 3, 0)
        Me.tlpModule.Controls.Add(Me.lblRange, 0, 4)
        Me.tlpModule.Controls.Add(Me.lblType, 0, 3)
        Me.tlpModule.Controls.Add(Me.lblName, 0, 2)
        Me.tlpModule.Controls.Add(Me.lblEnabled, 0, 1)
        Me.tlpModule.Controls.Add(Me.lblAlarmOne, 0, 11)
        Me.tlpModule.Controls.Add(Me.lblAlarmOneDir, 0, 12)
        Me.tlpModule.Controls.Add(Me.lblAlarmTwo, 0, 13)
        Me.tlpModule.Controls.Add(Me.lblAlarmTwoDir, 0, 14)
        Me.tlpModule.Controls.Add(Me.lblAlarmThree, 0, 15)
        Me.tlpModule.Controls.Add(Me.lblAlarmThreeDir, 0, 16)
        Me.tlpModule.Controls.Add(Me.chkEnabled1, 1, 1)
        Me.tlpModule.Controls.Add(Me.chkEnabled2, 2, 1)
        Me.tlpModule.Controls.Add(Me.chkEnabled3, 3, 1)
        Me.tlpModule.Controls.Add(Me.chkEnabled4, 4, 1)
        Me.tlpModule.Controls.Add(Me.txtName1, 1, 2)
        Me.tlpModule.Controls.Add(Me.txtName2, 2, 2)
        Me.tlpModule.Controls.Add(Me.txtName3, 3, 2)
        Me.tlpModule.Controls.Add(Me.txtName4, 4, 2)
        Me.tlpModule.Controls.Add(Me.cmbType1, 1, 3)
        Me.tlpModule.Controls.Add(Me.cmbType2, 2, 3)
        Me.tlpModule.Controls.Add(Me.cmbType3, 3, 3)
        Me.tlpModule.Controls.Add(Me.cmbType4, 4, 3)
        Me.tlpModule.Controls.Add(Me.cmbRange1, 1, 4)
        Me.tlpModule.Controls.Add(Me.cmbRange2, 2, 4)
        Me.tlpModule.Controls.Add(Me.cmbRange3, 3, 4)
        Me.tlpModule.Controls.Add(Me.cmbRange4, 4, 4)
        Me.tlpModule.Controls.Add(Me.cmbUnit1, 1, 5)
        Me.tlpModule.Controls.Add(Me.cmbUnit2, 2, 5)
        Me.tlpModule.Controls.Add(Me.cmbUnit3, 3, 5)
        Me.tlpModule.Controls.Add(Me.cmbUnit4, 4, 5)
        Me.tlpModule.Controls.Add(Me.chkZeroSuppression1, 1, 6)
        Me.tlpModule.Controls.Add(Me.chkZeroSuppression2, 2, 6)
        Me.tlpModule.Controls.Add(Me.chkZeroSuppression3, 3, 6)
        Me.tlpModule.Controls.Add(Me.chkZeroSuppression4, 4, 6)
        Me.tlpModule.Controls.Add(Me.cmbIntLow1, 1, 7)
        Me.tlpModule.Controls.Add(Me.cmbIntLow2, 2, 7)
        Me.tlpModule.Controls.Add(Me.cmbIntLow3, 3, 7)
        Me.tlpModule.Controls.Add(Me.cmbIntLow4, 4, 7)
        Me.tlpModule.Controls.Add(Me.cmbIntHigh1, 1, 8)
        Me.tlpModule.Controls.Add(Me.cmbIntHigh2, 2, 8)
        Me.tlpModule.Controls.Add(Me.cmbIntHigh3, 3, 8)
        Me.tlpModule.Controls.Add(Me.cmbIntHigh4, 4, 8)
        Me.tlpModule.Controls.Add(Me.nudReset1, 1, 9)
        Me.tlpModule.Controls.Add(Me.nudReset2, 2, 9)
        Me.tlpModule.Controls.Add(Me.nudReset3, 3, 9)
        Me.tlpModule.Controls.Add(Me.nudReset4, 4, 9)
        Me.tlpModule.Controls.Add(Me.nudStab1, 1, 10)
        Me.tlpModule.Controls.Add(Me.nudStab2, 2, 10)
        Me.tlpModule.Controls.Add(Me.nudStab3, 3, 10)
        Me.tlpModule.Controls.Add(Me.nudStab4, 4, 10)
        Me.tlpModule.Controls.Add(Me.nudAlarmOne1, 1, 11)
        Me.tlpModule.Controls.Add(Me.nudAlarmOne2, 2, 11)
        Me.tlpModule.Controls.Add(Me.nudAlarmOne3, 3, 11)
        Me.tlpModule.Controls.Add(Me.nudAlarmOne4, 4, 11)
        Me.tlpModule.Controls.Add(Me.nudAlarmTwo1, 1, 13)
        Me.tlpModule.Controls.Add(Me.nudAlarmTwo2, 2, 13)
        Me.tlpModule.Controls.Add(Me.nudAlarmTwo3, 3, 13)
        Me.tlpModule.Controls.Add(Me.nudAlarmTwo4, 4, 13)
        Me.tlpModule.Controls.Add(Me.nudAlarmThree1, 1, 15)
        Me.tlpModule.Controls.Add(Me.nudAlarmThree2, 2, 15)
        Me.tlpModule.Controls.Add(Me.nudAlarmThree3, 3, 15)
        Me.tlpModule.Controls.Add(Me.nudAlarmThree4, 4, 15)
        Me.tlpModule.Controls.Add(Me.cmbAlarmOne1, 1, 12)
        Me.tlpModule.Controls.Add(Me.cmbAlarmOne2, 2, 12)
        Me.tlpModule.Controls.Add(Me.cmbAlarmOne3, 3, 12)
        Me.tlpModule.Controls.Add(Me.cmbAlarmOne4, 4, 12)
        Me.tlpModule.Controls.Add(Me.cmbAlarmTwo1, 1, 14)
        Me.tlpModule.Controls.Add(Me.cmbAlarmTwo2, 2, 14)
        Me.tlpModule.Controls.Add(Me.cmbAlarmTwo3, 3, 14)
        Me.tlpModule.Controls.Add(Me.cmbAlarmTwo4, 4, 14)
        Me.tlpModule.Controls.Add(Me.cmbAlarmThree1, 1, 16)
        Me.tlpModule.Controls.Add(Me.cmbAlarmThree2, 2, 16)
        Me.tlpModule.Controls.Add(Me.cmbAlarmThree3, 3, 16)
        Me.tlpModule.Controls.Add(Me.cmbAlarmThree4, 4, 16)
        Me.tlpModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpModule.Location = New System.Drawing.Point(3, 19)
        Me.tlpModule.Name = "tlpModule"
        Me.tlpModule.RowCount = 17
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModule.Size = New System.Drawing.Size(464, 483)
        Me.tlpModule.TabIndex = 0
        '
        'lblStabilisationTime
        '
        Me.lblStabilisationTime.AutoSize = True
        Me.lblStabilisationTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStabilisationTime.Identifier = Nothing
        Me.lblStabilisationTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblStabilisationTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblStabilisationTime.Location = New System.Drawing.Point(3, 273)
        Me.lblStabilisationTime.Name = "lblStabilisationTime"
        Me.lblStabilisationTime.OverrideColor = True
        Me.lblStabilisationTime.Prefix = Nothing
        Me.lblStabilisationTime.Size = New System.Drawing.Size(94, 30)
        Me.lblStabilisationTime.Suffix = Nothing
        Me.lblStabilisationTime.TabIndex = 10
        Me.lblStabilisationTime.Text = "Stabilisation Time"
        Me.lblStabilisationTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChan2
        '
        Me.lblChan2.AutoSize = True
        Me.lblChan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChan2.Identifier = Nothing
        Me.lblChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblChan2.Location = New System.Drawing.Point(194, 0)
        Me.lblChan2.Name = "lblChan2"
        Me.lblChan2.OverrideColor = True
        Me.lblChan2.Prefix = Nothing
        Me.lblChan2.Size = New System.Drawing.Size(85, 15)
        Me.lblChan2.Suffix = Nothing
        Me.lblChan2.TabIndex = 2
        Me.lblChan2.Text = "[Channel2]"
        Me.lblChan2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInterpretHigh
        '
        Me.lblInterpretHigh.AutoSize = True
        Me.lblInterpretHigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInterpretHigh.Identifier = Nothing
        Me.lblInterpretHigh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInterpretHigh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblInterpretHigh.Location = New System.Drawing.Point(3, 214)
        Me.lblInterpretHigh.Name = "lblInterpretHigh"
        Me.lblInterpretHigh.OverrideColor = True
        Me.lblInterpretHigh.Prefix = Nothing
        Me.lblInterpretHigh.Size = New System.Drawing.Size(94, 30)
        Me.lblInterpretHigh.Suffix = Nothing
        Me.lblInterpretHigh.TabIndex = 8
        Me.lblInterpretHigh.Text = "Interpret High"
        Me.lblInterpretHigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResetTime
        '
        Me.lblResetTime.AutoSize = True
        Me.lblResetTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblResetTime.Identifier = Nothing
        Me.lblResetTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResetTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblResetTime.Location = New System.Drawing.Point(3, 244)
        Me.lblResetTime.Name = "lblResetTime"
        Me.lblResetTime.OverrideColor = True
        Me.lblResetTime.Prefix = Nothing
        Me.lblResetTime.Size = New System.Drawing.Size(94, 29)
        Me.lblResetTime.Suffix = Nothing
        Me.lblResetTime.TabIndex = 9
        Me.lblResetTime.Text = "Reset Time"
        Me.lblResetTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChan1
        '
        Me.lblChan1.AutoSize = True
        Me.lblChan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChan1.Identifier = Nothing
        Me.lblChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblChan1.Location = New System.Drawing.Point(103, 0)
        Me.lblChan1.Name = "lblChan1"
        Me.lblChan1.OverrideColor = True
        Me.lblChan1.Prefix = Nothing
        Me.lblChan1.Size = New System.Drawing.Size(85, 15)
        Me.lblChan1.Suffix = Nothing
        Me.lblChan1.TabIndex = 0
        Me.lblChan1.Text = "[Channel1]"
        Me.lblChan1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZeroSuppression
        '
        Me.lblZeroSuppression.AutoSize = True
        Me.lblZeroSuppression.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZeroSuppression.Identifier = Nothing
        Me.lblZeroSuppression.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblZeroSuppression.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblZeroSuppression.Location = New System.Drawing.Point(3, 154)
        Me.lblZeroSuppression.Name = "lblZeroSuppression"
        Me.lblZeroSuppression.OverrideColor = True
        Me.lblZeroSuppression.Prefix = Nothing
        Me.lblZeroSuppression.Size = New System.Drawing.Size(94, 30)
        Me.lblZeroSuppression.Suffix = Nothing
        Me.lblZeroSuppression.TabIndex = 6
        Me.lblZeroSuppression.Text = "Zero Suppression"
        Me.lblZeroSuppression.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInterpreLow
        '
        Me.lblInterpreLow.AutoSize = True
        Me.lblInterpreLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInterpreLow.Identifier = Nothing
        Me.lblInterpreLow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInterpreLow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblInterpreLow.Location = New System.Drawing.Point(3, 184)
        Me.lblInterpreLow.Name = "lblInterpreLow"
        Me.lblInterpreLow.OverrideColor = True
        Me.lblInterpreLow.Prefix = Nothing
        Me.lblInterpreLow.Size = New System.Drawing.Size(94, 30)
        Me.lblInterpreLow.Suffix = Nothing
        Me.lblInterpreLow.TabIndex = 7
        Me.lblInterpreLow.Text = "Interpret Low"
        Me.lblInterpreLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChan4
        '
        Me.lblChan4.AutoSize = True
        Me.lblChan4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChan4.Identifier = Nothing
        Me.lblChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblChan4.Location = New System.Drawing.Point(376, 0)
        Me.lblChan4.Name = "lblChan4"
        Me.lblChan4.OverrideColor = True
        Me.lblChan4.Prefix = Nothing
        Me.lblChan4.Size = New System.Drawing.Size(85, 15)
        Me.lblChan4.Suffix = Nothing
        Me.lblChan4.TabIndex = 3
        Me.lblChan4.Text = "[Channel4]"
        Me.lblChan4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnits.Identifier = Nothing
        Me.lblUnits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblUnits.Location = New System.Drawing.Point(3, 124)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.OverrideColor = True
        Me.lblUnits.Prefix = Nothing
        Me.lblUnits.Size = New System.Drawing.Size(94, 30)
        Me.lblUnits.Suffix = Nothing
        Me.lblUnits.TabIndex = 5
        Me.lblUnits.Text = "Units"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChan3
        '
        Me.lblChan3.AutoSize = True
        Me.lblChan3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChan3.Identifier = Nothing
        Me.lblChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblChan3.Location = New System.Drawing.Point(285, 0)
        Me.lblChan3.Name = "lblChan3"
        Me.lblChan3.OverrideColor = True
        Me.lblChan3.Prefix = Nothing
        Me.lblChan3.Size = New System.Drawing.Size(85, 15)
        Me.lblChan3.Suffix = Nothing
        Me.lblChan3.TabIndex = 1
        Me.lblChan3.Text = "[Channel3]"
        Me.lblChan3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRange.Identifier = Nothing
        Me.lblRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblRange.Location = New System.Drawing.Point(3, 94)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.OverrideColor = True
        Me.lblRange.Prefix = Nothing
        Me.lblRange.Size = New System.Drawing.Size(94, 30)
        Me.lblRange.Suffix = Nothing
        Me.lblRange.TabIndex = 4
        Me.lblRange.Text = "Range"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblType.Identifier = Nothing
        Me.lblType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblType.Location = New System.Drawing.Point(3, 64)
        Me.lblType.Name = "lblType"
        Me.lblType.OverrideColor = True
        Me.lblType.Prefix = Nothing
        Me.lblType.Size = New System.Drawing.Size(94, 30)
        Me.lblType.Suffix = Nothing
        Me.lblType.TabIndex = 3
        Me.lblType.Text = "Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblName.Location = New System.Drawing.Point(3, 35)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(94, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEnabled
        '
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEnabled.Identifier = Nothing
        Me.lblEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblEnabled.Location = New System.Drawing.Point(3, 15)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.OverrideColor = True
        Me.lblEnabled.Prefix = Nothing
        Me.lblEnabled.Size = New System.Drawing.Size(94, 20)
        Me.lblEnabled.Suffix = Nothing
        Me.lblEnabled.TabIndex = 1
        Me.lblEnabled.Text = "Enabled"
        Me.lblEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmOne
        '
        Me.lblAlarmOne.AutoSize = True
        Me.lblAlarmOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmOne.Identifier = Nothing
        Me.lblAlarmOne.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmOne.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblAlarmOne.Location = New System.Drawing.Point(3, 303)
        Me.lblAlarmOne.Name = "lblAlarmOne"
        Me.lblAlarmOne.OverrideColor = True
        Me.lblAlarmOne.Prefix = Nothing
        Me.lblAlarmOne.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmOne.Suffix = Nothing
        Me.lblAlarmOne.TabIndex = 11
        Me.lblAlarmOne.Text = "Alarm One" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Open Circuit)"
        Me.lblAlarmOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmOneDir
        '
        Me.lblAlarmOneDir.AutoSize = True
        Me.lblAlarmOneDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmOneDir.Identifier = Nothing
        Me.lblAlarmOneDir.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmOneDir.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblAlarmOneDir.Location = New System.Drawing.Point(3, 333)
        Me.lblAlarmOneDir.Name = "lblAlarmOneDir"
        Me.lblAlarmOneDir.OverrideColor = True
        Me.lblAlarmOneDir.Prefix = Nothing
        Me.lblAlarmOneDir.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmOneDir.Suffix = Nothing
        Me.lblAlarmOneDir.TabIndex = 12
        Me.lblAlarmOneDir.Text = "Alarm One Direction"
        Me.lblAlarmOneDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmTwo
        '
        Me.lblAlarmTwo.AutoSize = True
        Me.lblAlarmTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmTwo.Identifier = Nothing
        Me.lblAlarmTwo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmTwo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblAlarmTwo.Location = New System.Drawing.Point(3, 363)
        Me.lblAlarmTwo.Name = "lblAlarmTwo"
        Me.lblAlarmTwo.OverrideColor = True
        Me.lblAlarmTwo.Prefix = Nothing
        Me.lblAlarmTwo.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmTwo.Suffix = Nothing
        Me.lblAlarmTwo.TabIndex = 13
        Me.lblAlarmTwo.Text = "Alarm Two" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Fire)"
        Me.lblAlarmTwo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmTwoDir
        '
        Me.lblAlarmTwoDir.AutoSize = True
        Me.lblAlarmTwoDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmTwoDir.Identifier = Nothing
        Me.lblAlarmTwoDir.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmTwoDir.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblAlarmTwoDir.Location = New System.Drawing.Point(3, 393)
        Me.lblAlarmTwoDir.Name = "lblAlarmTwoDir"
        Me.lblAlarmTwoDir.OverrideColor = True
        Me.lblAlarmTwoDir.Prefix = Nothing
        Me.lblAlarmTwoDir.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmTwoDir.Suffix = Nothing
        Me.lblAlarmTwoDir.TabIndex = 14
        Me.lblAlarmTwoDir.Text = "Alarm Two Direction"
        Me.lblAlarmTwoDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmThree
        '
        Me.lblAlarmThree.AutoSize = True
        Me.lblAlarmThree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmThree.Identifier = Nothing
        Me.lblAlarmThree.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmThree.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblAlarmThree.Location = New System.Drawing.Point(3, 423)
        Me.lblAlarmThree.Name = "lblAlarmThree"
        Me.lblAlarmThree.OverrideColor = True
        Me.lblAlarmThree.Prefix = Nothing
        Me.lblAlarmThree.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmThree.Suffix = Nothing
        Me.lblAlarmThree.TabIndex = 15
        Me.lblAlarmThree.Text = "Alarm Three" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Short Circuit)"
        Me.lblAlarmThree.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmThreeDir
        '
        Me.lblAlarmThreeDir.AutoSize = True
        Me.lblAlarmThreeDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarmThreeDir.Identifier = Nothing
        Me.lblAlarmThreeDir.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmThreeDir.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.lblAlarmThreeDir.Location = New System.Drawing.Point(3, 453)
        Me.lblAlarmThreeDir.Name = "lblAlarmThreeDir"
        Me.lblAlarmThreeDir.OverrideColor = True
        Me.lblAlarmThreeDir.Prefix = Nothing
        Me.lblAlarmThreeDir.Size = New System.Drawing.Size(94, 30)
        Me.lblAlarmThreeDir.Suffix = Nothing
        Me.lblAlarmThreeDir.TabIndex = 16
        Me.lblAlarmThreeDir.Text = "Alarm Three Direction"
        Me.lblAlarmThreeDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkEnabled1
        '
        Me.chkEnabled1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled1.AutoSize = True
        Me.chkEnabled1.Identifier = Nothing
        Me.chkEnabled1.IsChanged = False
        Me.chkEnabled1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkEnabled1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkEnabled1.Location = New System.Drawing.Point(138, 18)
        Me.chkEnabled1.Name = "chkEnabled1"
        Me.chkEnabled1.PartnerLabel = Nothing
        Me.chkEnabled1.Prefix = Nothing
        Me.chkEnabled1.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled1.Suffix = Nothing
        Me.chkEnabled1.TabIndex = 17
        Me.chkEnabled1.UseVisualStyleBackColor = True
        Me.chkEnabled1.WordWrap = False
        '
        'chkEnabled2
        '
        Me.chkEnabled2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled2.AutoSize = True
        Me.chkEnabled2.Identifier = Nothing
        Me.chkEnabled2.IsChanged = False
        Me.chkEnabled2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkEnabled2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkEnabled2.Location = New System.Drawing.Point(229, 18)
        Me.chkEnabled2.Name = "chkEnabled2"
        Me.chkEnabled2.PartnerLabel = Nothing
        Me.chkEnabled2.Prefix = Nothing
        Me.chkEnabled2.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled2.Suffix = Nothing
        Me.chkEnabled2.TabIndex = 18
        Me.chkEnabled2.UseVisualStyleBackColor = True
        Me.chkEnabled2.WordWrap = False
        '
        'chkEnabled3
        '
        Me.chkEnabled3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled3.AutoSize = True
        Me.chkEnabled3.Identifier = Nothing
        Me.chkEnabled3.IsChanged = False
        Me.chkEnabled3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkEnabled3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkEnabled3.Location = New System.Drawing.Point(320, 18)
        Me.chkEnabled3.Name = "chkEnabled3"
        Me.chkEnabled3.PartnerLabel = Nothing
        Me.chkEnabled3.Prefix = Nothing
        Me.chkEnabled3.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled3.Suffix = Nothing
        Me.chkEnabled3.TabIndex = 19
        Me.chkEnabled3.UseVisualStyleBackColor = True
        Me.chkEnabled3.WordWrap = False
        '
        'chkEnabled4
        '
        Me.chkEnabled4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled4.AutoSize = True
        Me.chkEnabled4.Identifier = Nothing
        Me.chkEnabled4.IsChanged = False
        Me.chkEnabled4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkEnabled4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkEnabled4.Location = New System.Drawing.Point(411, 18)
        Me.chkEnabled4.Name = "chkEnabled4"
        Me.chkEnabled4.PartnerLabel = Nothing
        Me.chkEnabled4.Prefix = Nothing
        Me.chkEnabled4.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled4.Suffix = Nothing
        Me.chkEnabled4.TabIndex = 20
        Me.chkEnabled4.UseVisualStyleBackColor = True
        Me.chkEnabled4.WordWrap = False
        '
        'txtName1
        '
        Me.txtName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName1.Identifier = Nothing
        Me.txtName1.IsChanged = False
        Me.txtName1.IsError = False
        Me.txtName1.IsReadOnly = False
        Me.txtName1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtName1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.txtName1.Location = New System.Drawing.Point(103, 38)
        Me.txtName1.MaxLength = 8
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Prefix = Nothing
        Me.txtName1.Size = New System.Drawing.Size(85, 23)
        Me.txtName1.Suffix = Nothing
        Me.txtName1.TabIndex = 21
        '
        'txtName2
        '
        Me.txtName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName2.Identifier = Nothing
        Me.txtName2.IsChanged = False
        Me.txtName2.IsError = False
        Me.txtName2.IsReadOnly = False
        Me.txtName2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtName2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.txtName2.Location = New System.Drawing.Point(194, 38)
        Me.txtName2.MaxLength = 8
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Prefix = Nothing
        Me.txtName2.Size = New System.Drawing.Size(85, 23)
        Me.txtName2.Suffix = Nothing
        Me.txtName2.TabIndex = 22
        '
        'txtName3
        '
        Me.txtName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName3.Identifier = Nothing
        Me.txtName3.IsChanged = False
        Me.txtName3.IsError = False
        Me.txtName3.IsReadOnly = False
        Me.txtName3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtName3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.txtName3.Location = New System.Drawing.Point(285, 38)
        Me.txtName3.MaxLength = 8
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Prefix = Nothing
        Me.txtName3.Size = New System.Drawing.Size(85, 23)
        Me.txtName3.Suffix = Nothing
        Me.txtName3.TabIndex = 23
        '
        'txtName4
        '
        Me.txtName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName4.Identifier = Nothing
        Me.txtName4.IsChanged = False
        Me.txtName4.IsError = False
        Me.txtName4.IsReadOnly = False
        Me.txtName4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtName4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.txtName4.Location = New System.Drawing.Point(376, 38)
        Me.txtName4.MaxLength = 8
        Me.txtName4.Name = "txtName4"
        Me.txtName4.Prefix = Nothing
        Me.txtName4.Size = New System.Drawing.Size(85, 23)
        Me.txtName4.Suffix = Nothing
        Me.txtName4.TabIndex = 24
        '
        'cmbType1
        '
        Me.cmbType1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType1.DropDownWidth = 80
        Me.cmbType1.FormattingEnabled = True
        Me.cmbType1.IsChanged = False
        Me.cmbType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbType1.Location = New System.Drawing.Point(103, 67)
        Me.cmbType1.Name = "cmbType1"
        Me.cmbType1.SelectedTag = Nothing
        Me.cmbType1.Size = New System.Drawing.Size(85, 24)
        Me.cmbType1.TabIndex = 25
        Me.cmbType1.TextInputIsAllowed = False
        '
        'cmbType2
        '
        Me.cmbType2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType2.DropDownWidth = 80
        Me.cmbType2.FormattingEnabled = True
        Me.cmbType2.IsChanged = False
        Me.cmbType2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbType2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbType2.Location = New System.Drawing.Point(194, 67)
        Me.cmbType2.Name = "cmbType2"
        Me.cmbType2.SelectedTag = Nothing
        Me.cmbType2.Size = New System.Drawing.Size(85, 24)
        Me.cmbType2.TabIndex = 26
        Me.cmbType2.TextInputIsAllowed = False
        '
        'cmbType3
        '
        Me.cmbType3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType3.DropDownWidth = 80
        Me.cmbType3.FormattingEnabled = True
        Me.cmbType3.IsChanged = False
        Me.cmbType3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbType3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbType3.Location = New System.Drawing.Point(285, 67)
        Me.cmbType3.Name = "cmbType3"
        Me.cmbType3.SelectedTag = Nothing
        Me.cmbType3.Size = New System.Drawing.Size(85, 24)
        Me.cmbType3.TabIndex = 27
        Me.cmbType3.TextInputIsAllowed = False
        '
        'cmbType4
        '
        Me.cmbType4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbType4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType4.DropDownWidth = 80
        Me.cmbType4.FormattingEnabled = True
        Me.cmbType4.IsChanged = False
        Me.cmbType4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbType4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbType4.Location = New System.Drawing.Point(376, 67)
        Me.cmbType4.Name = "cmbType4"
        Me.cmbType4.SelectedTag = Nothing
        Me.cmbType4.Size = New System.Drawing.Size(85, 24)
        Me.cmbType4.TabIndex = 28
        Me.cmbType4.TextInputIsAllowed = False
        '
        'cmbRange1
        '
        Me.cmbRange1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRange1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRange1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRange1.DropDownWidth = 80
        Me.cmbRange1.FormattingEnabled = True
        Me.cmbRange1.IsChanged = False
        Me.cmbRange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbRange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbRange1.Location = New System.Drawing.Point(103, 97)
        Me.cmbRange1.Name = "cmbRange1"
        Me.cmbRange1.SelectedTag = Nothing
        Me.cmbRange1.Size = New System.Drawing.Size(85, 24)
        Me.cmbRange1.TabIndex = 29
        Me.cmbRange1.TextInputIsAllowed = False
        '
        'cmbRange2
        '
        Me.cmbRange2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRange2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRange2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRange2.DropDownWidth = 80
        Me.cmbRange2.FormattingEnabled = True
        Me.cmbRange2.IsChanged = False
        Me.cmbRange2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbRange2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbRange2.Location = New System.Drawing.Point(194, 97)
        Me.cmbRange2.Name = "cmbRange2"
        Me.cmbRange2.SelectedTag = Nothing
        Me.cmbRange2.Size = New System.Drawing.Size(85, 24)
        Me.cmbRange2.TabIndex = 30
        Me.cmbRange2.TextInputIsAllowed = False
        '
        'cmbRange3
        '
        Me.cmbRange3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRange3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRange3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRange3.DropDownWidth = 80
        Me.cmbRange3.FormattingEnabled = True
        Me.cmbRange3.IsChanged = False
        Me.cmbRange3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbRange3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbRange3.Location = New System.Drawing.Point(285, 97)
        Me.cmbRange3.Name = "cmbRange3"
        Me.cmbRange3.SelectedTag = Nothing
        Me.cmbRange3.Size = New System.Drawing.Size(85, 24)
        Me.cmbRange3.TabIndex = 31
        Me.cmbRange3.TextInputIsAllowed = False
        '
        'cmbRange4
        '
        Me.cmbRange4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRange4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRange4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRange4.DropDownWidth = 80
        Me.cmbRange4.FormattingEnabled = True
        Me.cmbRange4.IsChanged = False
        Me.cmbRange4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbRange4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbRange4.Location = New System.Drawing.Point(376, 97)
        Me.cmbRange4.Name = "cmbRange4"
        Me.cmbRange4.SelectedTag = Nothing
        Me.cmbRange4.Size = New System.Drawing.Size(85, 24)
        Me.cmbRange4.TabIndex = 32
        Me.cmbRange4.TextInputIsAllowed = False
        '
        'cmbUnit1
        '
        Me.cmbUnit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbUnit1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit1.DropDownWidth = 80
        Me.cmbUnit1.FormattingEnabled = True
        Me.cmbUnit1.IsChanged = False
        Me.cmbUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbUnit1.Location = New System.Drawing.Point(103, 127)
        Me.cmbUnit1.Name = "cmbUnit1"
        Me.cmbUnit1.SelectedTag = Nothing
        Me.cmbUnit1.Size = New System.Drawing.Size(85, 24)
        Me.cmbUnit1.TabIndex = 33
        Me.cmbUnit1.TextInputIsAllowed = False
        '
        'cmbUnit2
        '
        Me.cmbUnit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbUnit2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit2.DropDownWidth = 80
        Me.cmbUnit2.FormattingEnabled = True
        Me.cmbUnit2.IsChanged = False
        Me.cmbUnit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbUnit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbUnit2.Location = New System.Drawing.Point(194, 127)
        Me.cmbUnit2.Name = "cmbUnit2"
        Me.cmbUnit2.SelectedTag = Nothing
        Me.cmbUnit2.Size = New System.Drawing.Size(85, 24)
        Me.cmbUnit2.TabIndex = 34
        Me.cmbUnit2.TextInputIsAllowed = False
        '
        'cmbUnit3
        '
        Me.cmbUnit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbUnit3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit3.DropDownWidth = 80
        Me.cmbUnit3.FormattingEnabled = True
        Me.cmbUnit3.IsChanged = False
        Me.cmbUnit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbUnit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbUnit3.Location = New System.Drawing.Point(285, 127)
        Me.cmbUnit3.Name = "cmbUnit3"
        Me.cmbUnit3.SelectedTag = Nothing
        Me.cmbUnit3.Size = New System.Drawing.Size(85, 24)
        Me.cmbUnit3.TabIndex = 35
        Me.cmbUnit3.TextInputIsAllowed = False
        '
        'cmbUnit4
        '
        Me.cmbUnit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbUnit4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit4.DropDownWidth = 80
        Me.cmbUnit4.FormattingEnabled = True
        Me.cmbUnit4.IsChanged = False
        Me.cmbUnit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbUnit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbUnit4.Location = New System.Drawing.Point(376, 127)
        Me.cmbUnit4.Name = "cmbUnit4"
        Me.cmbUnit4.SelectedTag = Nothing
        Me.cmbUnit4.Size = New System.Drawing.Size(85, 24)
        Me.cmbUnit4.TabIndex = 36
        Me.cmbUnit4.TextInputIsAllowed = False
        '
        'chkZeroSuppression1
        '
        Me.chkZeroSuppression1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkZeroSuppression1.AutoSize = True
        Me.chkZeroSuppression1.Identifier = Nothing
        Me.chkZeroSuppression1.IsChanged = False
        Me.chkZeroSuppression1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkZeroSuppression1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkZeroSuppression1.Location = New System.Drawing.Point(138, 162)
        Me.chkZeroSuppression1.Name = "chkZeroSuppression1"
        Me.chkZeroSuppression1.PartnerLabel = Nothing
        Me.chkZeroSuppression1.Prefix = Nothing
        Me.chkZeroSuppression1.Size = New System.Drawing.Size(15, 14)
        Me.chkZeroSuppression1.Suffix = Nothing
        Me.chkZeroSuppression1.TabIndex = 37
        Me.chkZeroSuppression1.UseVisualStyleBackColor = True
        Me.chkZeroSuppression1.WordWrap = False
        '
        'chkZeroSuppression2
        '
        Me.chkZeroSuppression2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkZeroSuppression2.AutoSize = True
        Me.chkZeroSuppression2.Identifier = Nothing
        Me.chkZeroSuppression2.IsChanged = False
        Me.chkZeroSuppression2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkZeroSuppression2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkZeroSuppression2.Location = New System.Drawing.Point(229, 162)
        Me.chkZeroSuppression2.Name = "chkZeroSuppression2"
        Me.chkZeroSuppression2.PartnerLabel = Nothing
        Me.chkZeroSuppression2.Prefix = Nothing
        Me.chkZeroSuppression2.Size = New System.Drawing.Size(15, 14)
        Me.chkZeroSuppression2.Suffix = Nothing
        Me.chkZeroSuppression2.TabIndex = 38
        Me.chkZeroSuppression2.UseVisualStyleBackColor = True
        Me.chkZeroSuppression2.WordWrap = False
        '
        'chkZeroSuppression3
        '
        Me.chkZeroSuppression3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkZeroSuppression3.AutoSize = True
        Me.chkZeroSuppression3.Identifier = Nothing
        Me.chkZeroSuppression3.IsChanged = False
        Me.chkZeroSuppression3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkZeroSuppression3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkZeroSuppression3.Location = New System.Drawing.Point(320, 162)
        Me.chkZeroSuppression3.Name = "chkZeroSuppression3"
        Me.chkZeroSuppression3.PartnerLabel = Nothing
        Me.chkZeroSuppression3.Prefix = Nothing
        Me.chkZeroSuppression3.Size = New System.Drawing.Size(15, 14)
        Me.chkZeroSuppression3.Suffix = Nothing
        Me.chkZeroSuppression3.TabIndex = 39
        Me.chkZeroSuppression3.UseVisualStyleBackColor = True
        Me.chkZeroSuppression3.WordWrap = False
        '
        'chkZeroSuppression4
        '
        Me.chkZeroSuppression4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkZeroSuppression4.AutoSize = True
        Me.chkZeroSuppression4.Identifier = Nothing
        Me.chkZeroSuppression4.IsChanged = False
        Me.chkZeroSuppression4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkZeroSuppression4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.chkZeroSuppression4.Location = New System.Drawing.Point(411, 162)
        Me.chkZeroSuppression4.Name = "chkZeroSuppression4"
        Me.chkZeroSuppression4.PartnerLabel = Nothing
        Me.chkZeroSuppression4.Prefix = Nothing
        Me.chkZeroSuppression4.Size = New System.Drawing.Size(15, 14)
        Me.chkZeroSuppression4.Suffix = Nothing
        Me.chkZeroSuppression4.TabIndex = 40
        Me.chkZeroSuppression4.UseVisualStyleBackColor = True
        Me.chkZeroSuppression4.WordWrap = False
        '
        'cmbIntLow1
        '
        Me.cmbIntLow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntLow1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow1.DropDownWidth = 80
        Me.cmbIntLow1.FormattingEnabled = True
        Me.cmbIntLow1.IsChanged = False
        Me.cmbIntLow1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntLow1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntLow1.Location = New System.Drawing.Point(103, 187)
        Me.cmbIntLow1.Name = "cmbIntLow1"
        Me.cmbIntLow1.SelectedTag = Nothing
        Me.cmbIntLow1.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntLow1.TabIndex = 41
        Me.cmbIntLow1.TextInputIsAllowed = False
        '
        'cmbIntLow2
        '
        Me.cmbIntLow2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntLow2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow2.DropDownWidth = 80
        Me.cmbIntLow2.FormattingEnabled = True
        Me.cmbIntLow2.IsChanged = False
        Me.cmbIntLow2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntLow2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntLow2.Location = New System.Drawing.Point(194, 187)
        Me.cmbIntLow2.Name = "cmbIntLow2"
        Me.cmbIntLow2.SelectedTag = Nothing
        Me.cmbIntLow2.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntLow2.TabIndex = 42
        Me.cmbIntLow2.TextInputIsAllowed = False
        '
        'cmbIntLow3
        '
        Me.cmbIntLow3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntLow3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow3.DropDownWidth = 80
        Me.cmbIntLow3.FormattingEnabled = True
        Me.cmbIntLow3.IsChanged = False
        Me.cmbIntLow3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntLow3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntLow3.Location = New System.Drawing.Point(285, 187)
        Me.cmbIntLow3.Name = "cmbIntLow3"
        Me.cmbIntLow3.SelectedTag = Nothing
        Me.cmbIntLow3.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntLow3.TabIndex = 43
        Me.cmbIntLow3.TextInputIsAllowed = False
        '
        'cmbIntLow4
        '
        Me.cmbIntLow4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntLow4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow4.DropDownWidth = 80
        Me.cmbIntLow4.FormattingEnabled = True
        Me.cmbIntLow4.IsChanged = False
        Me.cmbIntLow4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntLow4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntLow4.Location = New System.Drawing.Point(376, 187)
        Me.cmbIntLow4.Name = "cmbIntLow4"
        Me.cmbIntLow4.SelectedTag = Nothing
        Me.cmbIntLow4.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntLow4.TabIndex = 44
        Me.cmbIntLow4.TextInputIsAllowed = False
        '
        'cmbIntHigh1
        '
        Me.cmbIntHigh1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntHigh1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntHigh1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntHigh1.DropDownWidth = 80
        Me.cmbIntHigh1.FormattingEnabled = True
        Me.cmbIntHigh1.IsChanged = False
        Me.cmbIntHigh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntHigh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntHigh1.Location = New System.Drawing.Point(103, 217)
        Me.cmbIntHigh1.Name = "cmbIntHigh1"
        Me.cmbIntHigh1.SelectedTag = Nothing
        Me.cmbIntHigh1.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntHigh1.TabIndex = 45
        Me.cmbIntHigh1.TextInputIsAllowed = False
        '
        'cmbIntHigh2
        '
        Me.cmbIntHigh2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntHigh2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntHigh2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntHigh2.DropDownWidth = 80
        Me.cmbIntHigh2.FormattingEnabled = True
        Me.cmbIntHigh2.IsChanged = False
        Me.cmbIntHigh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntHigh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntHigh2.Location = New System.Drawing.Point(194, 217)
        Me.cmbIntHigh2.Name = "cmbIntHigh2"
        Me.cmbIntHigh2.SelectedTag = Nothing
        Me.cmbIntHigh2.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntHigh2.TabIndex = 46
        Me.cmbIntHigh2.TextInputIsAllowed = False
        '
        'cmbIntHigh3
        '
        Me.cmbIntHigh3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntHigh3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntHigh3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntHigh3.DropDownWidth = 80
        Me.cmbIntHigh3.FormattingEnabled = True
        Me.cmbIntHigh3.IsChanged = False
        Me.cmbIntHigh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntHigh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntHigh3.Location = New System.Drawing.Point(285, 217)
        Me.cmbIntHigh3.Name = "cmbIntHigh3"
        Me.cmbIntHigh3.SelectedTag = Nothing
        Me.cmbIntHigh3.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntHigh3.TabIndex = 47
        Me.cmbIntHigh3.TextInputIsAllowed = False
        '
        'cmbIntHigh4
        '
        Me.cmbIntHigh4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIntHigh4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntHigh4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntHigh4.DropDownWidth = 80
        Me.cmbIntHigh4.FormattingEnabled = True
        Me.cmbIntHigh4.IsChanged = False
        Me.cmbIntHigh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIntHigh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbIntHigh4.Location = New System.Drawing.Point(376, 217)
        Me.cmbIntHigh4.Name = "cmbIntHigh4"
        Me.cmbIntHigh4.SelectedTag = Nothing
        Me.cmbIntHigh4.Size = New System.Drawing.Size(85, 24)
        Me.cmbIntHigh4.TabIndex = 48
        Me.cmbIntHigh4.TextInputIsAllowed = False
        '
        'nudReset1
        '
        Me.nudReset1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudReset1.ForeColor = System.Drawing.Color.Black
        Me.nudReset1.InError = False
        Me.nudReset1.IsChanged = False
        Me.nudReset1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudReset1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudReset1.Location = New System.Drawing.Point(103, 247)
        Me.nudReset1.Name = "nudReset1"
        Me.nudReset1.Size = New System.Drawing.Size(85, 23)
        Me.nudReset1.TabIndex = 49
        Me.nudReset1.UnitString = ""
        Me.nudReset1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudReset2
        '
        Me.nudReset2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudReset2.ForeColor = System.Drawing.Color.Black
        Me.nudReset2.InError = False
        Me.nudReset2.IsChanged = False
        Me.nudReset2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudReset2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudReset2.Location = New System.Drawing.Point(194, 247)
        Me.nudReset2.Name = "nudReset2"
        Me.nudReset2.Size = New System.Drawing.Size(85, 23)
        Me.nudReset2.TabIndex = 50
        Me.nudReset2.UnitString = ""
        Me.nudReset2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudReset3
        '
        Me.nudReset3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudReset3.ForeColor = System.Drawing.Color.Black
        Me.nudReset3.InError = False
        Me.nudReset3.IsChanged = False
        Me.nudReset3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudReset3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudReset3.Location = New System.Drawing.Point(285, 247)
        Me.nudReset3.Name = "nudReset3"
        Me.nudReset3.Size = New System.Drawing.Size(85, 23)
        Me.nudReset3.TabIndex = 51
        Me.nudReset3.UnitString = ""
        Me.nudReset3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudReset4
        '
        Me.nudReset4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudReset4.ForeColor = System.Drawing.Color.Black
        Me.nudReset4.InError = False
        Me.nudReset4.IsChanged = False
        Me.nudReset4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudReset4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudReset4.Location = New System.Drawing.Point(376, 247)
        Me.nudReset4.Name = "nudReset4"
        Me.nudReset4.Size = New System.Drawing.Size(85, 23)
        Me.nudReset4.TabIndex = 52
        Me.nudReset4.UnitString = ""
        Me.nudReset4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudStab1
        '
        Me.nudStab1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudStab1.ForeColor = System.Drawing.Color.Black
        Me.nudStab1.InError = False
        Me.nudStab1.IsChanged = False
        Me.nudStab1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudStab1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudStab1.Location = New System.Drawing.Point(103, 276)
        Me.nudStab1.Name = "nudStab1"
        Me.nudStab1.Size = New System.Drawing.Size(85, 23)
        Me.nudStab1.TabIndex = 53
        Me.nudStab1.UnitString = ""
        Me.nudStab1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudStab2
        '
        Me.nudStab2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudStab2.ForeColor = System.Drawing.Color.Black
        Me.nudStab2.InError = False
        Me.nudStab2.IsChanged = False
        Me.nudStab2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudStab2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudStab2.Location = New System.Drawing.Point(194, 276)
        Me.nudStab2.Name = "nudStab2"
        Me.nudStab2.Size = New System.Drawing.Size(85, 23)
        Me.nudStab2.TabIndex = 54
        Me.nudStab2.UnitString = ""
        Me.nudStab2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudStab3
        '
        Me.nudStab3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudStab3.ForeColor = System.Drawing.Color.Black
        Me.nudStab3.InError = False
        Me.nudStab3.IsChanged = False
        Me.nudStab3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudStab3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudStab3.Location = New System.Drawing.Point(285, 276)
        Me.nudStab3.Name = "nudStab3"
        Me.nudStab3.Size = New System.Drawing.Size(85, 23)
        Me.nudStab3.TabIndex = 55
        Me.nudStab3.UnitString = ""
        Me.nudStab3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudStab4
        '
        Me.nudStab4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudStab4.ForeColor = System.Drawing.Color.Black
        Me.nudStab4.InError = False
        Me.nudStab4.IsChanged = False
        Me.nudStab4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudStab4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudStab4.Location = New System.Drawing.Point(376, 276)
        Me.nudStab4.Name = "nudStab4"
        Me.nudStab4.Size = New System.Drawing.Size(85, 23)
        Me.nudStab4.TabIndex = 56
        Me.nudStab4.UnitString = ""
        Me.nudStab4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmOne1
        '
        Me.nudAlarmOne1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmOne1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmOne1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmOne1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmOne1.InError = False
        Me.nudAlarmOne1.IsChanged = False
        Me.nudAlarmOne1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmOne1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmOne1.Location = New System.Drawing.Point(103, 306)
        Me.nudAlarmOne1.Name = "nudAlarmOne1"
        Me.nudAlarmOne1.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmOne1.TabIndex = 57
        Me.nudAlarmOne1.UnitString = ""
        Me.nudAlarmOne1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmOne2
        '
        Me.nudAlarmOne2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmOne2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmOne2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmOne2.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmOne2.InError = False
        Me.nudAlarmOne2.IsChanged = False
        Me.nudAlarmOne2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmOne2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmOne2.Location = New System.Drawing.Point(194, 306)
        Me.nudAlarmOne2.Name = "nudAlarmOne2"
        Me.nudAlarmOne2.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmOne2.TabIndex = 58
        Me.nudAlarmOne2.UnitString = ""
        Me.nudAlarmOne2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmOne3
        '
        Me.nudAlarmOne3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmOne3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmOne3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmOne3.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmOne3.InError = False
        Me.nudAlarmOne3.IsChanged = False
        Me.nudAlarmOne3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmOne3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmOne3.Location = New System.Drawing.Point(285, 306)
        Me.nudAlarmOne3.Name = "nudAlarmOne3"
        Me.nudAlarmOne3.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmOne3.TabIndex = 59
        Me.nudAlarmOne3.UnitString = ""
        Me.nudAlarmOne3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmOne4
        '
        Me.nudAlarmOne4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmOne4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmOne4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmOne4.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmOne4.InError = False
        Me.nudAlarmOne4.IsChanged = False
        Me.nudAlarmOne4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmOne4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmOne4.Location = New System.Drawing.Point(376, 306)
        Me.nudAlarmOne4.Name = "nudAlarmOne4"
        Me.nudAlarmOne4.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmOne4.TabIndex = 60
        Me.nudAlarmOne4.UnitString = ""
        Me.nudAlarmOne4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmTwo1
        '
        Me.nudAlarmTwo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmTwo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmTwo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmTwo1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmTwo1.InError = False
        Me.nudAlarmTwo1.IsChanged = False
        Me.nudAlarmTwo1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmTwo1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmTwo1.Location = New System.Drawing.Point(103, 366)
        Me.nudAlarmTwo1.Name = "nudAlarmTwo1"
        Me.nudAlarmTwo1.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmTwo1.TabIndex = 61
        Me.nudAlarmTwo1.UnitString = ""
        Me.nudAlarmTwo1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmTwo2
        '
        Me.nudAlarmTwo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmTwo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmTwo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmTwo2.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmTwo2.InError = False
        Me.nudAlarmTwo2.IsChanged = False
        Me.nudAlarmTwo2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmTwo2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmTwo2.Location = New System.Drawing.Point(194, 366)
        Me.nudAlarmTwo2.Name = "nudAlarmTwo2"
        Me.nudAlarmTwo2.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmTwo2.TabIndex = 62
        Me.nudAlarmTwo2.UnitString = ""
        Me.nudAlarmTwo2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmTwo3
        '
        Me.nudAlarmTwo3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmTwo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmTwo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmTwo3.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmTwo3.InError = False
        Me.nudAlarmTwo3.IsChanged = False
        Me.nudAlarmTwo3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmTwo3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmTwo3.Location = New System.Drawing.Point(285, 366)
        Me.nudAlarmTwo3.Name = "nudAlarmTwo3"
        Me.nudAlarmTwo3.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmTwo3.TabIndex = 63
        Me.nudAlarmTwo3.UnitString = ""
        Me.nudAlarmTwo3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmTwo4
        '
        Me.nudAlarmTwo4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmTwo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmTwo4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmTwo4.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmTwo4.InError = False
        Me.nudAlarmTwo4.IsChanged = False
        Me.nudAlarmTwo4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmTwo4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmTwo4.Location = New System.Drawing.Point(376, 366)
        Me.nudAlarmTwo4.Name = "nudAlarmTwo4"
        Me.nudAlarmTwo4.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmTwo4.TabIndex = 64
        Me.nudAlarmTwo4.UnitString = ""
        Me.nudAlarmTwo4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmThree1
        '
        Me.nudAlarmThree1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmThree1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmThree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmThree1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmThree1.InError = False
        Me.nudAlarmThree1.IsChanged = False
        Me.nudAlarmThree1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmThree1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmThree1.Location = New System.Drawing.Point(103, 426)
        Me.nudAlarmThree1.Name = "nudAlarmThree1"
        Me.nudAlarmThree1.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmThree1.TabIndex = 65
        Me.nudAlarmThree1.UnitString = ""
        Me.nudAlarmThree1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmThree2
        '
        Me.nudAlarmThree2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmThree2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmThree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmThree2.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmThree2.InError = False
        Me.nudAlarmThree2.IsChanged = False
        Me.nudAlarmThree2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmThree2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmThree2.Location = New System.Drawing.Point(194, 426)
        Me.nudAlarmThree2.Name = "nudAlarmThree2"
        Me.nudAlarmThree2.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmThree2.TabIndex = 66
        Me.nudAlarmThree2.UnitString = ""
        Me.nudAlarmThree2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmThree3
        '
        Me.nudAlarmThree3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmThree3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmThree3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmThree3.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmThree3.InError = False
        Me.nudAlarmThree3.IsChanged = False
        Me.nudAlarmThree3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmThree3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmThree3.Location = New System.Drawing.Point(285, 426)
        Me.nudAlarmThree3.Name = "nudAlarmThree3"
        Me.nudAlarmThree3.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmThree3.TabIndex = 67
        Me.nudAlarmThree3.UnitString = ""
        Me.nudAlarmThree3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudAlarmThree4
        '
        Me.nudAlarmThree4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmThree4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmThree4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudAlarmThree4.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmThree4.InError = False
        Me.nudAlarmThree4.IsChanged = False
        Me.nudAlarmThree4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudAlarmThree4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.nudAlarmThree4.Location = New System.Drawing.Point(376, 426)
        Me.nudAlarmThree4.Name = "nudAlarmThree4"
        Me.nudAlarmThree4.Size = New System.Drawing.Size(85, 23)
        Me.nudAlarmThree4.TabIndex = 68
        Me.nudAlarmThree4.UnitString = ""
        Me.nudAlarmThree4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbAlarmOne1
        '
        Me.cmbAlarmOne1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmOne1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmOne1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmOne1.DropDownWidth = 80
        Me.cmbAlarmOne1.FormattingEnabled = True
        Me.cmbAlarmOne1.IsChanged = False
        Me.cmbAlarmOne1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmOne1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmOne1.Location = New System.Drawing.Point(103, 336)
        Me.cmbAlarmOne1.Name = "cmbAlarmOne1"
        Me.cmbAlarmOne1.SelectedTag = Nothing
        Me.cmbAlarmOne1.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmOne1.TabIndex = 69
        Me.cmbAlarmOne1.TextInputIsAllowed = False
        '
        'cmbAlarmOne2
        '
        Me.cmbAlarmOne2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmOne2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmOne2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmOne2.DropDownWidth = 80
        Me.cmbAlarmOne2.FormattingEnabled = True
        Me.cmbAlarmOne2.IsChanged = False
        Me.cmbAlarmOne2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmOne2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmOne2.Location = New System.Drawing.Point(194, 336)
        Me.cmbAlarmOne2.Name = "cmbAlarmOne2"
        Me.cmbAlarmOne2.SelectedTag = Nothing
        Me.cmbAlarmOne2.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmOne2.TabIndex = 70
        Me.cmbAlarmOne2.TextInputIsAllowed = False
        '
        'cmbAlarmOne3
        '
        Me.cmbAlarmOne3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmOne3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmOne3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmOne3.DropDownWidth = 80
        Me.cmbAlarmOne3.FormattingEnabled = True
        Me.cmbAlarmOne3.IsChanged = False
        Me.cmbAlarmOne3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmOne3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmOne3.Location = New System.Drawing.Point(285, 336)
        Me.cmbAlarmOne3.Name = "cmbAlarmOne3"
        Me.cmbAlarmOne3.SelectedTag = Nothing
        Me.cmbAlarmOne3.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmOne3.TabIndex = 71
        Me.cmbAlarmOne3.TextInputIsAllowed = False
        '
        'cmbAlarmOne4
        '
        Me.cmbAlarmOne4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmOne4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmOne4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmOne4.DropDownWidth = 80
        Me.cmbAlarmOne4.FormattingEnabled = True
        Me.cmbAlarmOne4.IsChanged = False
        Me.cmbAlarmOne4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmOne4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmOne4.Location = New System.Drawing.Point(376, 336)
        Me.cmbAlarmOne4.Name = "cmbAlarmOne4"
        Me.cmbAlarmOne4.SelectedTag = Nothing
        Me.cmbAlarmOne4.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmOne4.TabIndex = 72
        Me.cmbAlarmOne4.TextInputIsAllowed = False
        '
        'cmbAlarmTwo1
        '
        Me.cmbAlarmTwo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmTwo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmTwo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmTwo1.DropDownWidth = 80
        Me.cmbAlarmTwo1.FormattingEnabled = True
        Me.cmbAlarmTwo1.IsChanged = False
        Me.cmbAlarmTwo1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmTwo1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmTwo1.Location = New System.Drawing.Point(103, 396)
        Me.cmbAlarmTwo1.Name = "cmbAlarmTwo1"
        Me.cmbAlarmTwo1.SelectedTag = Nothing
        Me.cmbAlarmTwo1.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmTwo1.TabIndex = 73
        Me.cmbAlarmTwo1.TextInputIsAllowed = False
        '
        'cmbAlarmTwo2
        '
        Me.cmbAlarmTwo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmTwo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmTwo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmTwo2.DropDownWidth = 80
        Me.cmbAlarmTwo2.FormattingEnabled = True
        Me.cmbAlarmTwo2.IsChanged = False
        Me.cmbAlarmTwo2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmTwo2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmTwo2.Location = New System.Drawing.Point(194, 396)
        Me.cmbAlarmTwo2.Name = "cmbAlarmTwo2"
        Me.cmbAlarmTwo2.SelectedTag = Nothing
        Me.cmbAlarmTwo2.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmTwo2.TabIndex = 74
        Me.cmbAlarmTwo2.TextInputIsAllowed = False
        '
        'cmbAlarmTwo3
        '
        Me.cmbAlarmTwo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmTwo3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmTwo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmTwo3.DropDownWidth = 80
        Me.cmbAlarmTwo3.FormattingEnabled = True
        Me.cmbAlarmTwo3.IsChanged = False
        Me.cmbAlarmTwo3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmTwo3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmTwo3.Location = New System.Drawing.Point(285, 396)
        Me.cmbAlarmTwo3.Name = "cmbAlarmTwo3"
        Me.cmbAlarmTwo3.SelectedTag = Nothing
        Me.cmbAlarmTwo3.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmTwo3.TabIndex = 75
        Me.cmbAlarmTwo3.TextInputIsAllowed = False
        '
        'cmbAlarmTwo4
        '
        Me.cmbAlarmTwo4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmTwo4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmTwo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmTwo4.DropDownWidth = 80
        Me.cmbAlarmTwo4.FormattingEnabled = True
        Me.cmbAlarmTwo4.IsChanged = False
        Me.cmbAlarmTwo4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmTwo4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmTwo4.Location = New System.Drawing.Point(376, 396)
        Me.cmbAlarmTwo4.Name = "cmbAlarmTwo4"
        Me.cmbAlarmTwo4.SelectedTag = Nothing
        Me.cmbAlarmTwo4.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmTwo4.TabIndex = 76
        Me.cmbAlarmTwo4.TextInputIsAllowed = False
        '
        'cmbAlarmThree1
        '
        Me.cmbAlarmThree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmThree1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmThree1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmThree1.DropDownWidth = 80
        Me.cmbAlarmThree1.FormattingEnabled = True
        Me.cmbAlarmThree1.IsChanged = False
        Me.cmbAlarmThree1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmThree1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmThree1.Location = New System.Drawing.Point(103, 456)
        Me.cmbAlarmThree1.Name = "cmbAlarmThree1"
        Me.cmbAlarmThree1.SelectedTag = Nothing
        Me.cmbAlarmThree1.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmThree1.TabIndex = 77
        Me.cmbAlarmThree1.TextInputIsAllowed = False
        '
        'cmbAlarmThree2
        '
        Me.cmbAlarmThree2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmThree2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmThree2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmThree2.DropDownWidth = 80
        Me.cmbAlarmThree2.FormattingEnabled = True
        Me.cmbAlarmThree2.IsChanged = False
        Me.cmbAlarmThree2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmThree2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmThree2.Location = New System.Drawing.Point(194, 456)
        Me.cmbAlarmThree2.Name = "cmbAlarmThree2"
        Me.cmbAlarmThree2.SelectedTag = Nothing
        Me.cmbAlarmThree2.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmThree2.TabIndex = 78
        Me.cmbAlarmThree2.TextInputIsAllowed = False
        '
        'cmbAlarmThree3
        '
        Me.cmbAlarmThree3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmThree3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmThree3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmThree3.DropDownWidth = 80
        Me.cmbAlarmThree3.FormattingEnabled = True
        Me.cmbAlarmThree3.IsChanged = False
        Me.cmbAlarmThree3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmThree3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmThree3.Location = New System.Drawing.Point(285, 456)
        Me.cmbAlarmThree3.Name = "cmbAlarmThree3"
        Me.cmbAlarmThree3.SelectedTag = Nothing
        Me.cmbAlarmThree3.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmThree3.TabIndex = 79
        Me.cmbAlarmThree3.TextInputIsAllowed = False
        '
        'cmbAlarmThree4
        '
        Me.cmbAlarmThree4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlarmThree4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmThree4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmThree4.DropDownWidth = 80
        Me.cmbAlarmThree4.FormattingEnabled = True
        Me.cmbAlarmThree4.IsChanged = False
        Me.cmbAlarmThree4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbAlarmThree4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Everything
        Me.cmbAlarmThree4.Location = New System.Drawing.Point(376, 456)
        Me.cmbAlarmThree4.Name = "cmbAlarmThree4"
        Me.cmbAlarmThree4.SelectedTag = Nothing
        Me.cmbAlarmThree4.Size = New System.Drawing.Size(85, 24)
        Me.cmbAlarmThree4.TabIndex = 80
        Me.cmbAlarmThree4.TextInputIsAllowed = False
        '
        'QuadChannelConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.grpModule)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "QuadChannelConfig"
        Me.Size = New System.Drawing.Size(470, 505)
        Me.grpModule.ResumeLayout(False)
        Me.grpModule.PerformLayout()
        Me.tlpModule.ResumeLayout(False)
        Me.tlpModule.PerformLayout()
        CType(Me.nudReset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmOne1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmOne2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmOne3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmOne4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmTwo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmTwo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmTwo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmTwo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmThree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmThree2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmThree3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmThree4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
