<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SingleChannelConfig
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
        Me.grpChannel = New Renriren.Controls.GroupBox()
        Me.cmbAlarmThree1 = New Renriren.Controls.ComboBox()
        Me.lblAlarmThreeDir = New Renriren.Controls.Label()
        Me.lblAlarmThree = New Renriren.Controls.Label()
        Me.nudAlarmThree1 = New Renriren.Controls.NumericUpDown()
        Me.lblAlarmTwoDir = New Renriren.Controls.Label()
        Me.lblAlarmTwo = New Renriren.Controls.Label()
        Me.lblAlarmOneDir = New Renriren.Controls.Label()
        Me.cmbAlarmTwo1 = New Renriren.Controls.ComboBox()
        Me.lblAlarmOne = New Renriren.Controls.Label()
        Me.nudAlarmTwo1 = New Renriren.Controls.NumericUpDown()
        Me.lblStabilisationTime = New Renriren.Controls.Label()
        Me.lblResetTime = New Renriren.Controls.Label()
        Me.lblInterpretHigh = New Renriren.Controls.Label()
        Me.cmbAlarmOne1 = New Renriren.Controls.ComboBox()
        Me.nudAlarmOne1 = New Renriren.Controls.NumericUpDown()
        Me.lblEnabled = New Renriren.Controls.Label()
        Me.chkEnabled1 = New Renriren.Controls.CheckBox()
        Me.nudStab1 = New Renriren.Controls.NumericUpDown()
        Me.lblInterpreLow = New Renriren.Controls.Label()
        Me.lblZeroSuppression = New Renriren.Controls.Label()
        Me.nudReset1 = New Renriren.Controls.NumericUpDown()
        Me.lblUnits = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.cmbIntHigh1 = New Renriren.Controls.ComboBox()
        Me.lblRange = New Renriren.Controls.Label()
        Me.txtName1 = New Renriren.Controls.TextBox()
        Me.cmbIntLow1 = New Renriren.Controls.ComboBox()
        Me.lblType = New Renriren.Controls.Label()
        Me.cmbType1 = New Renriren.Controls.ComboBox()
        Me.cmbUnit1 = New Renriren.Controls.ComboBox()
        Me.chkZeroSuppression1 = New Renriren.Controls.CheckBox()
        Me.cmbRange1 = New Renriren.Controls.ComboBox()
        Me.grpChannel.SuspendLayout()
        CType(Me.nudAlarmThree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmTwo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAlarmOne1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReset1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpChannel
        '
        Me.grpChannel.AutoSize = True
        Me.grpChannel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpChannel.Collapsable = False
        Me.grpChannel.Collapsed = False
        Me.grpChannel.Controls.Add(Me.cmbAlarmThree1)
        Me.grpChannel.Controls.Add(Me.lblAlarmThreeDir)
        Me.grpChannel.Controls.Add(Me.lblAlarmThree)
        Me.grpChannel.Controls.Add(Me.nudAlarmThree1)
        Me.grpChannel.Controls.Add(Me.lblAlarmTwoDir)
        Me.grpChannel.Controls.Add(Me.lblAlarmTwo)
        Me.grpChannel.Controls.Add(Me.lblAlarmOneDir)
        Me.grpChannel.Controls.Add(Me.cmbAlarmTwo1)
        Me.grpChannel.Controls.Add(Me.lblAlarmOne)
        Me.grpChannel.Controls.Add(Me.nudAlarmTwo1)
        Me.grpChannel.Controls.Add(Me.lblStabilisationTime)
        Me.grpChannel.Controls.Add(Me.lblResetTime)
        Me.grpChannel.Controls.Add(Me.lblInterpretHigh)
        Me.grpChannel.Controls.Add(Me.cmbAlarmOne1)
        Me.grpChannel.Controls.Add(Me.nudAlarmOne1)
        Me.grpChannel.Controls.Add(Me.lblEnabled)
        Me.grpChannel.Controls.Add(Me.chkEnabled1)
        Me.grpChannel.Controls.Add(Me.nudStab1)
        Me.grpChannel.Controls.Add(Me.lblInterpreLow)
        Me.grpChannel.Controls.Add(Me.lblZeroSuppression)
        Me.grpChannel.Controls.Add(Me.nudReset1)
        Me.grpChannel.Controls.Add(Me.lblUnits)
        Me.grpChannel.Controls.Add(Me.lblName)
        Me.grpChannel.Controls.Add(Me.cmbIntHigh1)
        Me.grpChannel.Controls.Add(Me.lblRange)
        Me.grpChannel.Controls.Add(Me.txtName1)
        Me.grpChannel.Controls.Add(Me.cmbIntLow1)
        Me.grpChannel.Controls.Add(Me.lblType)
        Me.grpChannel.Controls.Add(Me.cmbType1)
        Me.grpChannel.Controls.Add(Me.cmbUnit1)
        Me.grpChannel.Controls.Add(Me.chkZeroSuppression1)
        Me.grpChannel.Controls.Add(Me.cmbRange1)
        Me.grpChannel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpChannel.Identifier = ""
        Me.grpChannel.ListStyle = False
        Me.grpChannel.Location = New System.Drawing.Point(0, 0)
        Me.grpChannel.Name = "grpChannel"
        Me.grpChannel.Prefix = Nothing
        Me.grpChannel.Size = New System.Drawing.Size(474, 297)
        Me.grpChannel.Suffix = Nothing
        Me.grpChannel.TabIndex = 3
        Me.grpChannel.TabStop = False
        Me.grpChannel.Text = "[Channel]"
        '
        'cmbAlarmThree1
        '
        Me.cmbAlarmThree1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmThree1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmThree1.FormattingEnabled = True
        Me.cmbAlarmThree1.IsChanged = False
        Me.cmbAlarmThree1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbAlarmThree1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbAlarmThree1.Location = New System.Drawing.Point(267, 255)
        Me.cmbAlarmThree1.Name = "cmbAlarmThree1"
        Me.cmbAlarmThree1.SelectedTag = Nothing
        Me.cmbAlarmThree1.Size = New System.Drawing.Size(94, 21)
        Me.cmbAlarmThree1.TabIndex = 77
        Me.cmbAlarmThree1.TextInputIsAllowed = False
        '
        'lblAlarmThreeDir
        '
        Me.lblAlarmThreeDir.AutoSize = True
        Me.lblAlarmThreeDir.Identifier = Nothing
        Me.lblAlarmThreeDir.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblAlarmThreeDir.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblAlarmThreeDir.Location = New System.Drawing.Point(264, 239)
        Me.lblAlarmThreeDir.Name = "lblAlarmThreeDir"
        Me.lblAlarmThreeDir.OverrideColor = True
        Me.lblAlarmThreeDir.Prefix = Nothing
        Me.lblAlarmThreeDir.Size = New System.Drawing.Size(109, 13)
        Me.lblAlarmThreeDir.Suffix = Nothing
        Me.lblAlarmThreeDir.TabIndex = 16
        Me.lblAlarmThreeDir.Text = "Alarm Three Direction"
        Me.lblAlarmThreeDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmThree
        '
        Me.lblAlarmThree.AutoSize = True
        Me.lblAlarmThree.Identifier = Nothing
        Me.lblAlarmThree.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblAlarmThree.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblAlarmThree.Location = New System.Drawing.Point(261, 200)
        Me.lblAlarmThree.Name = "lblAlarmThree"
        Me.lblAlarmThree.OverrideColor = True
        Me.lblAlarmThree.Prefix = Nothing
        Me.lblAlarmThree.Size = New System.Drawing.Size(64, 13)
        Me.lblAlarmThree.Suffix = Nothing
        Me.lblAlarmThree.TabIndex = 15
        Me.lblAlarmThree.Text = "Alarm Three"
        Me.lblAlarmThree.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAlarmThree1
        '
        Me.nudAlarmThree1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmThree1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmThree1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmThree1.InError = False
        Me.nudAlarmThree1.IsChanged = False
        Me.nudAlarmThree1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudAlarmThree1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.nudAlarmThree1.Location = New System.Drawing.Point(267, 216)
        Me.nudAlarmThree1.Name = "nudAlarmThree1"
        Me.nudAlarmThree1.Size = New System.Drawing.Size(94, 20)
        Me.nudAlarmThree1.TabIndex = 65
        Me.nudAlarmThree1.UnitString = ""
        Me.nudAlarmThree1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblAlarmTwoDir
        '
        Me.lblAlarmTwoDir.AutoSize = True
        Me.lblAlarmTwoDir.Identifier = Nothing
        Me.lblAlarmTwoDir.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblAlarmTwoDir.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblAlarmTwoDir.Location = New System.Drawing.Point(143, 239)
        Me.lblAlarmTwoDir.Name = "lblAlarmTwoDir"
        Me.lblAlarmTwoDir.OverrideColor = True
        Me.lblAlarmTwoDir.Prefix = Nothing
        Me.lblAlarmTwoDir.Size = New System.Drawing.Size(102, 13)
        Me.lblAlarmTwoDir.Suffix = Nothing
        Me.lblAlarmTwoDir.TabIndex = 14
        Me.lblAlarmTwoDir.Text = "Alarm Two Direction"
        Me.lblAlarmTwoDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmTwo
        '
        Me.lblAlarmTwo.AutoSize = True
        Me.lblAlarmTwo.Identifier = Nothing
        Me.lblAlarmTwo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblAlarmTwo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblAlarmTwo.Location = New System.Drawing.Point(143, 200)
        Me.lblAlarmTwo.Name = "lblAlarmTwo"
        Me.lblAlarmTwo.OverrideColor = True
        Me.lblAlarmTwo.Prefix = Nothing
        Me.lblAlarmTwo.Size = New System.Drawing.Size(57, 13)
        Me.lblAlarmTwo.Suffix = Nothing
        Me.lblAlarmTwo.TabIndex = 13
        Me.lblAlarmTwo.Text = "Alarm Two"
        Me.lblAlarmTwo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlarmOneDir
        '
        Me.lblAlarmOneDir.AutoSize = True
        Me.lblAlarmOneDir.Identifier = Nothing
        Me.lblAlarmOneDir.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblAlarmOneDir.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblAlarmOneDir.Location = New System.Drawing.Point(28, 239)
        Me.lblAlarmOneDir.Name = "lblAlarmOneDir"
        Me.lblAlarmOneDir.OverrideColor = True
        Me.lblAlarmOneDir.Prefix = Nothing
        Me.lblAlarmOneDir.Size = New System.Drawing.Size(101, 13)
        Me.lblAlarmOneDir.Suffix = Nothing
        Me.lblAlarmOneDir.TabIndex = 12
        Me.lblAlarmOneDir.Text = "Alarm One Direction"
        Me.lblAlarmOneDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAlarmTwo1
        '
        Me.cmbAlarmTwo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmTwo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmTwo1.FormattingEnabled = True
        Me.cmbAlarmTwo1.IsChanged = False
        Me.cmbAlarmTwo1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbAlarmTwo1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbAlarmTwo1.Location = New System.Drawing.Point(146, 255)
        Me.cmbAlarmTwo1.Name = "cmbAlarmTwo1"
        Me.cmbAlarmTwo1.SelectedTag = Nothing
        Me.cmbAlarmTwo1.Size = New System.Drawing.Size(101, 21)
        Me.cmbAlarmTwo1.TabIndex = 73
        Me.cmbAlarmTwo1.TextInputIsAllowed = False
        '
        'lblAlarmOne
        '
        Me.lblAlarmOne.AutoSize = True
        Me.lblAlarmOne.Identifier = Nothing
        Me.lblAlarmOne.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblAlarmOne.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblAlarmOne.Location = New System.Drawing.Point(28, 200)
        Me.lblAlarmOne.Name = "lblAlarmOne"
        Me.lblAlarmOne.OverrideColor = True
        Me.lblAlarmOne.Prefix = Nothing
        Me.lblAlarmOne.Size = New System.Drawing.Size(56, 13)
        Me.lblAlarmOne.Suffix = Nothing
        Me.lblAlarmOne.TabIndex = 11
        Me.lblAlarmOne.Text = "Alarm One"
        Me.lblAlarmOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudAlarmTwo1
        '
        Me.nudAlarmTwo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmTwo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmTwo1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmTwo1.InError = False
        Me.nudAlarmTwo1.IsChanged = False
        Me.nudAlarmTwo1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudAlarmTwo1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.nudAlarmTwo1.Location = New System.Drawing.Point(146, 216)
        Me.nudAlarmTwo1.Name = "nudAlarmTwo1"
        Me.nudAlarmTwo1.Size = New System.Drawing.Size(101, 20)
        Me.nudAlarmTwo1.TabIndex = 61
        Me.nudAlarmTwo1.UnitString = ""
        Me.nudAlarmTwo1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblStabilisationTime
        '
        Me.lblStabilisationTime.AutoSize = True
        Me.lblStabilisationTime.Identifier = Nothing
        Me.lblStabilisationTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblStabilisationTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblStabilisationTime.Location = New System.Drawing.Point(264, 147)
        Me.lblStabilisationTime.Name = "lblStabilisationTime"
        Me.lblStabilisationTime.OverrideColor = True
        Me.lblStabilisationTime.Prefix = Nothing
        Me.lblStabilisationTime.Size = New System.Drawing.Size(89, 13)
        Me.lblStabilisationTime.Suffix = Nothing
        Me.lblStabilisationTime.TabIndex = 10
        Me.lblStabilisationTime.Text = "Stabilisation Time"
        Me.lblStabilisationTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblResetTime
        '
        Me.lblResetTime.AutoSize = True
        Me.lblResetTime.Identifier = Nothing
        Me.lblResetTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblResetTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblResetTime.Location = New System.Drawing.Point(264, 97)
        Me.lblResetTime.Name = "lblResetTime"
        Me.lblResetTime.OverrideColor = True
        Me.lblResetTime.Prefix = Nothing
        Me.lblResetTime.Size = New System.Drawing.Size(61, 13)
        Me.lblResetTime.Suffix = Nothing
        Me.lblResetTime.TabIndex = 9
        Me.lblResetTime.Text = "Reset Time"
        Me.lblResetTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInterpretHigh
        '
        Me.lblInterpretHigh.AutoSize = True
        Me.lblInterpretHigh.Identifier = Nothing
        Me.lblInterpretHigh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblInterpretHigh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblInterpretHigh.Location = New System.Drawing.Point(143, 147)
        Me.lblInterpretHigh.Name = "lblInterpretHigh"
        Me.lblInterpretHigh.OverrideColor = True
        Me.lblInterpretHigh.Prefix = Nothing
        Me.lblInterpretHigh.Size = New System.Drawing.Size(71, 13)
        Me.lblInterpretHigh.Suffix = Nothing
        Me.lblInterpretHigh.TabIndex = 8
        Me.lblInterpretHigh.Text = "Interpret High"
        Me.lblInterpretHigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAlarmOne1
        '
        Me.cmbAlarmOne1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlarmOne1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlarmOne1.FormattingEnabled = True
        Me.cmbAlarmOne1.IsChanged = False
        Me.cmbAlarmOne1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbAlarmOne1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbAlarmOne1.Location = New System.Drawing.Point(31, 255)
        Me.cmbAlarmOne1.Name = "cmbAlarmOne1"
        Me.cmbAlarmOne1.SelectedTag = Nothing
        Me.cmbAlarmOne1.Size = New System.Drawing.Size(101, 21)
        Me.cmbAlarmOne1.TabIndex = 69
        Me.cmbAlarmOne1.TextInputIsAllowed = False
        '
        'nudAlarmOne1
        '
        Me.nudAlarmOne1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudAlarmOne1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAlarmOne1.ForeColor = System.Drawing.Color.Black
        Me.nudAlarmOne1.InError = False
        Me.nudAlarmOne1.IsChanged = False
        Me.nudAlarmOne1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudAlarmOne1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.nudAlarmOne1.Location = New System.Drawing.Point(31, 216)
        Me.nudAlarmOne1.Name = "nudAlarmOne1"
        Me.nudAlarmOne1.Size = New System.Drawing.Size(101, 20)
        Me.nudAlarmOne1.TabIndex = 57
        Me.nudAlarmOne1.UnitString = ""
        Me.nudAlarmOne1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblEnabled
        '
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Identifier = Nothing
        Me.lblEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblEnabled.Location = New System.Drawing.Point(411, 186)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.OverrideColor = True
        Me.lblEnabled.Prefix = Nothing
        Me.lblEnabled.Size = New System.Drawing.Size(46, 13)
        Me.lblEnabled.Suffix = Nothing
        Me.lblEnabled.TabIndex = 1
        Me.lblEnabled.Text = "Enabled"
        Me.lblEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkEnabled1
        '
        Me.chkEnabled1.AutoSize = True
        Me.chkEnabled1.Identifier = Nothing
        Me.chkEnabled1.IsChanged = False
        Me.chkEnabled1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.chkEnabled1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.chkEnabled1.Location = New System.Drawing.Point(397, 186)
        Me.chkEnabled1.Name = "chkEnabled1"
        Me.chkEnabled1.PartnerLabel = Nothing
        Me.chkEnabled1.Prefix = Nothing
        Me.chkEnabled1.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled1.Suffix = Nothing
        Me.chkEnabled1.TabIndex = 17
        Me.chkEnabled1.UseVisualStyleBackColor = True
        Me.chkEnabled1.WordWrap = False
        '
        'nudStab1
        '
        Me.nudStab1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudStab1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStab1.ForeColor = System.Drawing.Color.Black
        Me.nudStab1.InError = False
        Me.nudStab1.IsChanged = False
        Me.nudStab1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudStab1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.nudStab1.Location = New System.Drawing.Point(267, 163)
        Me.nudStab1.Name = "nudStab1"
        Me.nudStab1.Size = New System.Drawing.Size(94, 20)
        Me.nudStab1.TabIndex = 53
        Me.nudStab1.UnitString = ""
        Me.nudStab1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblInterpreLow
        '
        Me.lblInterpreLow.AutoSize = True
        Me.lblInterpreLow.Identifier = Nothing
        Me.lblInterpreLow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblInterpreLow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblInterpreLow.Location = New System.Drawing.Point(28, 147)
        Me.lblInterpreLow.Name = "lblInterpreLow"
        Me.lblInterpreLow.OverrideColor = True
        Me.lblInterpreLow.Prefix = Nothing
        Me.lblInterpreLow.Size = New System.Drawing.Size(69, 13)
        Me.lblInterpreLow.Suffix = Nothing
        Me.lblInterpreLow.TabIndex = 7
        Me.lblInterpreLow.Text = "Interpret Low"
        Me.lblInterpreLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZeroSuppression
        '
        Me.lblZeroSuppression.AutoSize = True
        Me.lblZeroSuppression.Identifier = Nothing
        Me.lblZeroSuppression.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblZeroSuppression.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblZeroSuppression.Location = New System.Drawing.Point(322, 46)
        Me.lblZeroSuppression.Name = "lblZeroSuppression"
        Me.lblZeroSuppression.OverrideColor = True
        Me.lblZeroSuppression.Prefix = Nothing
        Me.lblZeroSuppression.Size = New System.Drawing.Size(90, 13)
        Me.lblZeroSuppression.Suffix = Nothing
        Me.lblZeroSuppression.TabIndex = 6
        Me.lblZeroSuppression.Text = "Zero Suppression"
        Me.lblZeroSuppression.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudReset1
        '
        Me.nudReset1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudReset1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudReset1.ForeColor = System.Drawing.Color.Black
        Me.nudReset1.InError = False
        Me.nudReset1.IsChanged = False
        Me.nudReset1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudReset1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.nudReset1.Location = New System.Drawing.Point(267, 113)
        Me.nudReset1.Name = "nudReset1"
        Me.nudReset1.Size = New System.Drawing.Size(94, 20)
        Me.nudReset1.TabIndex = 49
        Me.nudReset1.UnitString = ""
        Me.nudReset1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Identifier = Nothing
        Me.lblUnits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblUnits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblUnits.Location = New System.Drawing.Point(143, 97)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.OverrideColor = True
        Me.lblUnits.Prefix = Nothing
        Me.lblUnits.Size = New System.Drawing.Size(31, 13)
        Me.lblUnits.Suffix = Nothing
        Me.lblUnits.TabIndex = 5
        Me.lblUnits.Text = "Units"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblName.Location = New System.Drawing.Point(28, 28)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(35, 13)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIntHigh1
        '
        Me.cmbIntHigh1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntHigh1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntHigh1.FormattingEnabled = True
        Me.cmbIntHigh1.IsChanged = False
        Me.cmbIntHigh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbIntHigh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbIntHigh1.Location = New System.Drawing.Point(146, 163)
        Me.cmbIntHigh1.Name = "cmbIntHigh1"
        Me.cmbIntHigh1.SelectedTag = Nothing
        Me.cmbIntHigh1.Size = New System.Drawing.Size(101, 21)
        Me.cmbIntHigh1.TabIndex = 45
        Me.cmbIntHigh1.TextInputIsAllowed = False
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Identifier = Nothing
        Me.lblRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblRange.Location = New System.Drawing.Point(28, 97)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.OverrideColor = True
        Me.lblRange.Prefix = Nothing
        Me.lblRange.Size = New System.Drawing.Size(39, 13)
        Me.lblRange.Suffix = Nothing
        Me.lblRange.TabIndex = 4
        Me.lblRange.Text = "Range"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName1
        '
        Me.txtName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName1.Identifier = Nothing
        Me.txtName1.IsChanged = False
        Me.txtName1.IsError = False
        Me.txtName1.IsReadOnly = False
        Me.txtName1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtName1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.txtName1.Location = New System.Drawing.Point(31, 44)
        Me.txtName1.MaxLength = 8
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Prefix = Nothing
        Me.txtName1.Size = New System.Drawing.Size(101, 20)
        Me.txtName1.Suffix = Nothing
        Me.txtName1.TabIndex = 21
        '
        'cmbIntLow1
        '
        Me.cmbIntLow1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIntLow1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntLow1.FormattingEnabled = True
        Me.cmbIntLow1.IsChanged = False
        Me.cmbIntLow1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbIntLow1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbIntLow1.Location = New System.Drawing.Point(31, 163)
        Me.cmbIntLow1.Name = "cmbIntLow1"
        Me.cmbIntLow1.SelectedTag = Nothing
        Me.cmbIntLow1.Size = New System.Drawing.Size(101, 21)
        Me.cmbIntLow1.TabIndex = 41
        Me.cmbIntLow1.TextInputIsAllowed = False
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Identifier = Nothing
        Me.lblType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.lblType.Location = New System.Drawing.Point(143, 28)
        Me.lblType.Name = "lblType"
        Me.lblType.OverrideColor = True
        Me.lblType.Prefix = Nothing
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.Suffix = Nothing
        Me.lblType.TabIndex = 3
        Me.lblType.Text = "Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbType1
        '
        Me.cmbType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType1.FormattingEnabled = True
        Me.cmbType1.IsChanged = False
        Me.cmbType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbType1.Location = New System.Drawing.Point(146, 44)
        Me.cmbType1.Name = "cmbType1"
        Me.cmbType1.SelectedTag = Nothing
        Me.cmbType1.Size = New System.Drawing.Size(101, 21)
        Me.cmbType1.TabIndex = 25
        Me.cmbType1.TextInputIsAllowed = False
        '
        'cmbUnit1
        '
        Me.cmbUnit1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnit1.FormattingEnabled = True
        Me.cmbUnit1.IsChanged = False
        Me.cmbUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbUnit1.Location = New System.Drawing.Point(146, 113)
        Me.cmbUnit1.Name = "cmbUnit1"
        Me.cmbUnit1.SelectedTag = Nothing
        Me.cmbUnit1.Size = New System.Drawing.Size(101, 21)
        Me.cmbUnit1.TabIndex = 33
        Me.cmbUnit1.TextInputIsAllowed = False
        '
        'chkZeroSuppression1
        '
        Me.chkZeroSuppression1.AutoSize = True
        Me.chkZeroSuppression1.Identifier = Nothing
        Me.chkZeroSuppression1.IsChanged = False
        Me.chkZeroSuppression1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.chkZeroSuppression1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.chkZeroSuppression1.Location = New System.Drawing.Point(301, 44)
        Me.chkZeroSuppression1.Name = "chkZeroSuppression1"
        Me.chkZeroSuppression1.PartnerLabel = Nothing
        Me.chkZeroSuppression1.Prefix = Nothing
        Me.chkZeroSuppression1.Size = New System.Drawing.Size(15, 14)
        Me.chkZeroSuppression1.Suffix = Nothing
        Me.chkZeroSuppression1.TabIndex = 37
        Me.chkZeroSuppression1.UseVisualStyleBackColor = True
        Me.chkZeroSuppression1.WordWrap = False
        '
        'cmbRange1
        '
        Me.cmbRange1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRange1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRange1.FormattingEnabled = True
        Me.cmbRange1.IsChanged = False
        Me.cmbRange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbRange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Full
        Me.cmbRange1.Location = New System.Drawing.Point(31, 113)
        Me.cmbRange1.Name = "cmbRange1"
        Me.cmbRange1.SelectedTag = Nothing
        Me.cmbRange1.Size = New System.Drawing.Size(101, 21)
        Me.cmbRange1.TabIndex = 29
        Me.cmbRange1.TextInputIsAllowed = False
        '
        'SingleChannelConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.grpChannel)
        Me.DoubleBuffered = True
        Me.Name = "SingleChannelConfig"
        Me.Size = New System.Drawing.Size(474, 297)
        Me.grpChannel.ResumeLayout(False)
        Me.grpChannel.PerformLayout()
        CType(Me.nudAlarmThree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmTwo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAlarmOne1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReset1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grpChannel As Renriren.Controls.GroupBox
    Friend WithEvents chkEnabled1 As Renriren.Controls.CheckBox
    Friend WithEvents txtName1 As Renriren.Controls.TextBox
    Friend WithEvents cmbType1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbRange1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbUnit1 As Renriren.Controls.ComboBox
    Friend WithEvents chkZeroSuppression1 As Renriren.Controls.CheckBox
    Friend WithEvents cmbIntLow1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbIntHigh1 As Renriren.Controls.ComboBox
    Friend WithEvents nudReset1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudStab1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmOne1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmTwo1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmThree1 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbAlarmOne1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmTwo1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmThree1 As Renriren.Controls.ComboBox
    Friend WithEvents lblStabilisationTime As Renriren.Controls.Label
    Friend WithEvents lblInterpretHigh As Renriren.Controls.Label
    Friend WithEvents lblResetTime As Renriren.Controls.Label
    Friend WithEvents lblZeroSuppression As Renriren.Controls.Label
    Friend WithEvents lblInterpreLow As Renriren.Controls.Label
    Friend WithEvents lblUnits As Renriren.Controls.Label
    Friend WithEvents lblRange As Renriren.Controls.Label
    Friend WithEvents lblType As Renriren.Controls.Label
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblEnabled As Renriren.Controls.Label
    Friend WithEvents lblAlarmOne As Renriren.Controls.Label
    Friend WithEvents lblAlarmOneDir As Renriren.Controls.Label
    Friend WithEvents lblAlarmTwo As Renriren.Controls.Label
    Friend WithEvents lblAlarmTwoDir As Renriren.Controls.Label
    Friend WithEvents lblAlarmThree As Renriren.Controls.Label
    Friend WithEvents lblAlarmThreeDir As Renriren.Controls.Label
End Class
