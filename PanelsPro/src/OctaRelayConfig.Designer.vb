<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OctaRelayConfig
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
        Me.chkEnabled1 = New Renriren.Controls.CheckBox()
        Me.cmbType1 = New Renriren.Controls.ComboBox()
        Me.nudOnDelay1 = New Renriren.Controls.NumericUpDown()
        Me.nudOffDelay1 = New Renriren.Controls.NumericUpDown()
        Me.cmbEnergisation1 = New Renriren.Controls.ComboBox()
        Me.txtIdentity1 = New Renriren.Controls.TextBox()
        Me.lblEnabled = New Renriren.Controls.Label()
        Me.lblType = New Renriren.Controls.Label()
        Me.lblOnDelay = New Renriren.Controls.Label()
        Me.lblOffDelay = New Renriren.Controls.Label()
        Me.lblEnergisation = New Renriren.Controls.Label()
        Me.lblIdentity = New Renriren.Controls.Label()
        Me.txtIdentity2 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation2 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay2 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay2 = New Renriren.Controls.NumericUpDown()
        Me.cmbType2 = New Renriren.Controls.ComboBox()
        Me.chkEnabled2 = New Renriren.Controls.CheckBox()
        Me.txtIdentity3 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation3 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay3 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay3 = New Renriren.Controls.NumericUpDown()
        Me.cmbType3 = New Renriren.Controls.ComboBox()
        Me.chkEnabled3 = New Renriren.Controls.CheckBox()
        Me.txtIdentity4 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation4 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay4 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay4 = New Renriren.Controls.NumericUpDown()
        Me.cmbType4 = New Renriren.Controls.ComboBox()
        Me.chkEnabled4 = New Renriren.Controls.CheckBox()
        Me.txtIdentity5 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation5 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay5 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay5 = New Renriren.Controls.NumericUpDown()
        Me.cmbType5 = New Renriren.Controls.ComboBox()
        Me.chkEnabled5 = New Renriren.Controls.CheckBox()
        Me.txtIdentity6 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation6 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay6 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay6 = New Renriren.Controls.NumericUpDown()
        Me.cmbType6 = New Renriren.Controls.ComboBox()
        Me.chkEnabled6 = New Renriren.Controls.CheckBox()
        Me.txtIdentity7 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation7 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay7 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay7 = New Renriren.Controls.NumericUpDown()
        Me.cmbType7 = New Renriren.Controls.ComboBox()
        Me.chkEnabled7 = New Renriren.Controls.CheckBox()
        Me.txtIdentity8 = New Renriren.Controls.TextBox()
        Me.cmbEnergisation8 = New Renriren.Controls.ComboBox()
        Me.nudOffDelay8 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay8 = New Renriren.Controls.NumericUpDown()
        Me.cmbType8 = New Renriren.Controls.ComboBox()
        Me.chkEnabled8 = New Renriren.Controls.CheckBox()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.lblRelay1 = New Renriren.Controls.Label()
        Me.lblRelay2 = New Renriren.Controls.Label()
        Me.lblRelay3 = New Renriren.Controls.Label()
        Me.lblRelay4 = New Renriren.Controls.Label()
        Me.lblRelay5 = New Renriren.Controls.Label()
        Me.lblRelay6 = New Renriren.Controls.Label()
        Me.lblRelay7 = New Renriren.Controls.Label()
        Me.lblRelay8 = New Renriren.Controls.Label()
        Me.grpModule = New Renriren.Controls.GroupBox()
        CType(Me.nudOnDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig.SuspendLayout()
        Me.grpModule.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkEnabled1
        '
        Me.chkEnabled1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled1.AutoSize = True
        Me.chkEnabled1.Identifier = Nothing
        Me.chkEnabled1.IsChanged = False
        Me.chkEnabled1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled1.Location = New System.Drawing.Point(110, 28)
        Me.chkEnabled1.Name = "chkEnabled1"
        Me.chkEnabled1.PartnerLabel = Nothing
        Me.chkEnabled1.Prefix = Nothing
        Me.chkEnabled1.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled1.Suffix = Nothing
        Me.chkEnabled1.TabIndex = 0
        Me.chkEnabled1.UseVisualStyleBackColor = True
        Me.chkEnabled1.WordWrap = False
        '
        'cmbType1
        '
        Me.cmbType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType1.DropDownWidth = 140
        Me.cmbType1.FormattingEnabled = True
        Me.cmbType1.IsChanged = False
        Me.cmbType1.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType1.Location = New System.Drawing.Point(81, 48)
        Me.cmbType1.Name = "cmbType1"
        Me.cmbType1.SelectedTag = Nothing
        Me.cmbType1.Size = New System.Drawing.Size(74, 24)
        Me.cmbType1.TabIndex = 1
        Me.cmbType1.TextInputIsAllowed = False
        '
        'nudOnDelay1
        '
        Me.nudOnDelay1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay1.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay1.InError = False
        Me.nudOnDelay1.IsChanged = False
        Me.nudOnDelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay1.Location = New System.Drawing.Point(81, 78)
        Me.nudOnDelay1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay1.Name = "nudOnDelay1"
        Me.nudOnDelay1.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay1.TabIndex = 2
        Me.nudOnDelay1.UnitString = ""
        Me.nudOnDelay1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOffDelay1
        '
        Me.nudOffDelay1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay1.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay1.InError = False
        Me.nudOffDelay1.IsChanged = False
        Me.nudOffDelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay1.Location = New System.Drawing.Point(81, 107)
        Me.nudOffDelay1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay1.Name = "nudOffDelay1"
        Me.nudOffDelay1.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay1.TabIndex = 3
        Me.nudOffDelay1.UnitString = ""
        Me.nudOffDelay1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbEnergisation1
        '
        Me.cmbEnergisation1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation1.DropDownWidth = 140
        Me.cmbEnergisation1.FormattingEnabled = True
        Me.cmbEnergisation1.IsChanged = False
        Me.cmbEnergisation1.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation1.Location = New System.Drawing.Point(81, 136)
        Me.cmbEnergisation1.Name = "cmbEnergisation1"
        Me.cmbEnergisation1.SelectedTag = Nothing
        Me.cmbEnergisation1.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation1.TabIndex = 4
        Me.cmbEnergisation1.TextInputIsAllowed = False
        '
        'txtIdentity1
        '
        Me.txtIdentity1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity1.Identifier = Nothing
        Me.txtIdentity1.IsChanged = False
        Me.txtIdentity1.IsError = False
        Me.txtIdentity1.IsReadOnly = False
        Me.txtIdentity1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity1.Location = New System.Drawing.Point(81, 166)
        Me.txtIdentity1.MaxLength = 8
        Me.txtIdentity1.Name = "txtIdentity1"
        Me.txtIdentity1.Prefix = Nothing
        Me.txtIdentity1.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity1.Suffix = Nothing
        Me.txtIdentity1.TabIndex = 5
        '
        'lblEnabled
        '
        Me.lblEnabled.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Identifier = Nothing
        Me.lblEnabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblEnabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblEnabled.Location = New System.Drawing.Point(26, 27)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.OverrideColor = True
        Me.lblEnabled.Prefix = Nothing
        Me.lblEnabled.Size = New System.Drawing.Size(49, 15)
        Me.lblEnabled.Suffix = Nothing
        Me.lblEnabled.TabIndex = 6
        Me.lblEnabled.Text = "Enabled"
        '
        'lblType
        '
        Me.lblType.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblType.AutoSize = True
        Me.lblType.Identifier = Nothing
        Me.lblType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblType.Location = New System.Drawing.Point(42, 52)
        Me.lblType.Name = "lblType"
        Me.lblType.OverrideColor = True
        Me.lblType.Prefix = Nothing
        Me.lblType.Size = New System.Drawing.Size(33, 15)
        Me.lblType.Suffix = Nothing
        Me.lblType.TabIndex = 7
        Me.lblType.Text = "Type"
        '
        'lblOnDelay
        '
        Me.lblOnDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOnDelay.AutoSize = True
        Me.lblOnDelay.Identifier = Nothing
        Me.lblOnDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblOnDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOnDelay.Location = New System.Drawing.Point(20, 82)
        Me.lblOnDelay.Name = "lblOnDelay"
        Me.lblOnDelay.OverrideColor = True
        Me.lblOnDelay.Prefix = Nothing
        Me.lblOnDelay.Size = New System.Drawing.Size(55, 15)
        Me.lblOnDelay.Suffix = Nothing
        Me.lblOnDelay.TabIndex = 8
        Me.lblOnDelay.Text = "On Delay"
        '
        'lblOffDelay
        '
        Me.lblOffDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOffDelay.AutoSize = True
        Me.lblOffDelay.Identifier = Nothing
        Me.lblOffDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblOffDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOffDelay.Location = New System.Drawing.Point(19, 111)
        Me.lblOffDelay.Name = "lblOffDelay"
        Me.lblOffDelay.OverrideColor = True
        Me.lblOffDelay.Prefix = Nothing
        Me.lblOffDelay.Size = New System.Drawing.Size(56, 15)
        Me.lblOffDelay.Suffix = Nothing
        Me.lblOffDelay.TabIndex = 9
        Me.lblOffDelay.Text = "Off Delay"
        '
        'lblEnergisation
        '
        Me.lblEnergisation.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblEnergisation.AutoSize = True
        Me.lblEnergisation.Identifier = Nothing
        Me.lblEnergisation.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblEnergisation.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblEnergisation.Location = New System.Drawing.Point(3, 140)
        Me.lblEnergisation.Name = "lblEnergisation"
        Me.lblEnergisation.OverrideColor = True
        Me.lblEnergisation.Prefix = Nothing
        Me.lblEnergisation.Size = New System.Drawing.Size(72, 15)
        Me.lblEnergisation.Suffix = Nothing
        Me.lblEnergisation.TabIndex = 10
        Me.lblEnergisation.Text = "Energisation"
        '
        'lblIdentity
        '
        Me.lblIdentity.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblIdentity.AutoSize = True
        Me.lblIdentity.Identifier = Nothing
        Me.lblIdentity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblIdentity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblIdentity.Location = New System.Drawing.Point(28, 170)
        Me.lblIdentity.Name = "lblIdentity"
        Me.lblIdentity.OverrideColor = True
        Me.lblIdentity.Prefix = Nothing
        Me.lblIdentity.Size = New System.Drawing.Size(47, 15)
        Me.lblIdentity.Suffix = Nothing
        Me.lblIdentity.TabIndex = 11
        Me.lblIdentity.Text = "Identity"
        '
        'txtIdentity2
        '
        Me.txtIdentity2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity2.Identifier = Nothing
        Me.txtIdentity2.IsChanged = False
        Me.txtIdentity2.IsError = False
        Me.txtIdentity2.IsReadOnly = False
        Me.txtIdentity2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity2.Location = New System.Drawing.Point(161, 166)
        Me.txtIdentity2.MaxLength = 8
        Me.txtIdentity2.Name = "txtIdentity2"
        Me.txtIdentity2.Prefix = Nothing
        Me.txtIdentity2.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity2.Suffix = Nothing
        Me.txtIdentity2.TabIndex = 17
        '
        'cmbEnergisation2
        '
        Me.cmbEnergisation2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation2.DropDownWidth = 140
        Me.cmbEnergisation2.FormattingEnabled = True
        Me.cmbEnergisation2.IsChanged = False
        Me.cmbEnergisation2.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation2.Location = New System.Drawing.Point(161, 136)
        Me.cmbEnergisation2.Name = "cmbEnergisation2"
        Me.cmbEnergisation2.SelectedTag = Nothing
        Me.cmbEnergisation2.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation2.TabIndex = 16
        Me.cmbEnergisation2.TextInputIsAllowed = False
        '
        'nudOffDelay2
        '
        Me.nudOffDelay2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay2.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay2.InError = False
        Me.nudOffDelay2.IsChanged = False
        Me.nudOffDelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay2.Location = New System.Drawing.Point(161, 107)
        Me.nudOffDelay2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay2.Name = "nudOffDelay2"
        Me.nudOffDelay2.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay2.TabIndex = 15
        Me.nudOffDelay2.UnitString = ""
        Me.nudOffDelay2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay2
        '
        Me.nudOnDelay2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay2.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay2.InError = False
        Me.nudOnDelay2.IsChanged = False
        Me.nudOnDelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay2.Location = New System.Drawing.Point(161, 78)
        Me.nudOnDelay2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay2.Name = "nudOnDelay2"
        Me.nudOnDelay2.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay2.TabIndex = 14
        Me.nudOnDelay2.UnitString = ""
        Me.nudOnDelay2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType2
        '
        Me.cmbType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType2.DropDownWidth = 140
        Me.cmbType2.FormattingEnabled = True
        Me.cmbType2.IsChanged = False
        Me.cmbType2.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType2.Location = New System.Drawing.Point(161, 48)
        Me.cmbType2.Name = "cmbType2"
        Me.cmbType2.SelectedTag = Nothing
        Me.cmbType2.Size = New System.Drawing.Size(74, 24)
        Me.cmbType2.TabIndex = 13
        Me.cmbType2.TextInputIsAllowed = False
        '
        'chkEnabled2
        '
        Me.chkEnabled2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled2.AutoSize = True
        Me.chkEnabled2.Identifier = Nothing
        Me.chkEnabled2.IsChanged = False
        Me.chkEnabled2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled2.Location = New System.Drawing.Point(190, 28)
        Me.chkEnabled2.Name = "chkEnabled2"
        Me.chkEnabled2.PartnerLabel = Nothing
        Me.chkEnabled2.Prefix = Nothing
        Me.chkEnabled2.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled2.Suffix = Nothing
        Me.chkEnabled2.TabIndex = 12
        Me.chkEnabled2.UseVisualStyleBackColor = True
        Me.chkEnabled2.WordWrap = False
        '
        'txtIdentity3
        '
        Me.txtIdentity3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity3.Identifier = Nothing
        Me.txtIdentity3.IsChanged = False
        Me.txtIdentity3.IsError = False
        Me.txtIdentity3.IsReadOnly = False
        Me.txtIdentity3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity3.Location = New System.Drawing.Point(241, 166)
        Me.txtIdentity3.MaxLength = 8
        Me.txtIdentity3.Name = "txtIdentity3"
        Me.txtIdentity3.Prefix = Nothing
        Me.txtIdentity3.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity3.Suffix = Nothing
        Me.txtIdentity3.TabIndex = 23
        '
        'cmbEnergisation3
        '
        Me.cmbEnergisation3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation3.DropDownWidth = 140
        Me.cmbEnergisation3.FormattingEnabled = True
        Me.cmbEnergisation3.IsChanged = False
        Me.cmbEnergisation3.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation3.Location = New System.Drawing.Point(241, 136)
        Me.cmbEnergisation3.Name = "cmbEnergisation3"
        Me.cmbEnergisation3.SelectedTag = Nothing
        Me.cmbEnergisation3.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation3.TabIndex = 22
        Me.cmbEnergisation3.TextInputIsAllowed = False
        '
        'nudOffDelay3
        '
        Me.nudOffDelay3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay3.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay3.InError = False
        Me.nudOffDelay3.IsChanged = False
        Me.nudOffDelay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay3.Location = New System.Drawing.Point(241, 107)
        Me.nudOffDelay3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay3.Name = "nudOffDelay3"
        Me.nudOffDelay3.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay3.TabIndex = 21
        Me.nudOffDelay3.UnitString = ""
        Me.nudOffDelay3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay3
        '
        Me.nudOnDelay3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay3.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay3.InError = False
        Me.nudOnDelay3.IsChanged = False
        Me.nudOnDelay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay3.Location = New System.Drawing.Point(241, 78)
        Me.nudOnDelay3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay3.Name = "nudOnDelay3"
        Me.nudOnDelay3.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay3.TabIndex = 20
        Me.nudOnDelay3.UnitString = ""
        Me.nudOnDelay3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType3
        '
        Me.cmbType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType3.DropDownWidth = 140
        Me.cmbType3.FormattingEnabled = True
        Me.cmbType3.IsChanged = False
        Me.cmbType3.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType3.Location = New System.Drawing.Point(241, 48)
        Me.cmbType3.Name = "cmbType3"
        Me.cmbType3.SelectedTag = Nothing
        Me.cmbType3.Size = New System.Drawing.Size(74, 24)
        Me.cmbType3.TabIndex = 19
        Me.cmbType3.TextInputIsAllowed = False
        '
        'chkEnabled3
        '
        Me.chkEnabled3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled3.AutoSize = True
        Me.chkEnabled3.Identifier = Nothing
        Me.chkEnabled3.IsChanged = False
        Me.chkEnabled3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled3.Location = New System.Drawing.Point(270, 28)
        Me.chkEnabled3.Name = "chkEnabled3"
        Me.chkEnabled3.PartnerLabel = Nothing
        Me.chkEnabled3.Prefix = Nothing
        Me.chkEnabled3.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled3.Suffix = Nothing
        Me.chkEnabled3.TabIndex = 18
        Me.chkEnabled3.UseVisualStyleBackColor = True
        Me.chkEnabled3.WordWrap = False
        '
        'txtIdentity4
        '
        Me.txtIdentity4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity4.Identifier = Nothing
        Me.txtIdentity4.IsChanged = False
        Me.txtIdentity4.IsError = False
        Me.txtIdentity4.IsReadOnly = False
        Me.txtIdentity4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity4.Location = New System.Drawing.Point(321, 166)
        Me.txtIdentity4.MaxLength = 8
        Me.txtIdentity4.Name = "txtIdentity4"
        Me.txtIdentity4.Prefix = Nothing
        Me.txtIdentity4.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity4.Suffix = Nothing
        Me.txtIdentity4.TabIndex = 29
        '
        'cmbEnergisation4
        '
        Me.cmbEnergisation4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation4.DropDownWidth = 140
        Me.cmbEnergisation4.FormattingEnabled = True
        Me.cmbEnergisation4.IsChanged = False
        Me.cmbEnergisation4.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation4.Location = New System.Drawing.Point(321, 136)
        Me.cmbEnergisation4.Name = "cmbEnergisation4"
        Me.cmbEnergisation4.SelectedTag = Nothing
        Me.cmbEnergisation4.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation4.TabIndex = 28
        Me.cmbEnergisation4.TextInputIsAllowed = False
        '
        'nudOffDelay4
        '
        Me.nudOffDelay4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay4.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay4.InError = False
        Me.nudOffDelay4.IsChanged = False
        Me.nudOffDelay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay4.Location = New System.Drawing.Point(321, 107)
        Me.nudOffDelay4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay4.Name = "nudOffDelay4"
        Me.nudOffDelay4.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay4.TabIndex = 27
        Me.nudOffDelay4.UnitString = ""
        Me.nudOffDelay4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay4
        '
        Me.nudOnDelay4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay4.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay4.InError = False
        Me.nudOnDelay4.IsChanged = False
        Me.nudOnDelay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay4.Location = New System.Drawing.Point(321, 78)
        Me.nudOnDelay4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay4.Name = "nudOnDelay4"
        Me.nudOnDelay4.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay4.TabIndex = 26
        Me.nudOnDelay4.UnitString = ""
        Me.nudOnDelay4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType4
        '
        Me.cmbType4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType4.DropDownWidth = 140
        Me.cmbType4.FormattingEnabled = True
        Me.cmbType4.IsChanged = False
        Me.cmbType4.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType4.Location = New System.Drawing.Point(321, 48)
        Me.cmbType4.Name = "cmbType4"
        Me.cmbType4.SelectedTag = Nothing
        Me.cmbType4.Size = New System.Drawing.Size(74, 24)
        Me.cmbType4.TabIndex = 25
        Me.cmbType4.TextInputIsAllowed = False
        '
        'chkEnabled4
        '
        Me.chkEnabled4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled4.AutoSize = True
        Me.chkEnabled4.Identifier = Nothing
        Me.chkEnabled4.IsChanged = False
        Me.chkEnabled4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled4.Location = New System.Drawing.Point(350, 28)
        Me.chkEnabled4.Name = "chkEnabled4"
        Me.chkEnabled4.PartnerLabel = Nothing
        Me.chkEnabled4.Prefix = Nothing
        Me.chkEnabled4.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled4.Suffix = Nothing
        Me.chkEnabled4.TabIndex = 24
        Me.chkEnabled4.UseVisualStyleBackColor = True
        Me.chkEnabled4.WordWrap = False
        '
        'txtIdentity5
        '
        Me.txtIdentity5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity5.Identifier = Nothing
        Me.txtIdentity5.IsChanged = False
        Me.txtIdentity5.IsError = False
        Me.txtIdentity5.IsReadOnly = False
        Me.txtIdentity5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity5.Location = New System.Drawing.Point(401, 166)
        Me.txtIdentity5.MaxLength = 8
        Me.txtIdentity5.Name = "txtIdentity5"
        Me.txtIdentity5.Prefix = Nothing
        Me.txtIdentity5.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity5.Suffix = Nothing
        Me.txtIdentity5.TabIndex = 35
        '
        'cmbEnergisation5
        '
        Me.cmbEnergisation5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation5.DropDownWidth = 140
        Me.cmbEnergisation5.FormattingEnabled = True
        Me.cmbEnergisation5.IsChanged = False
        Me.cmbEnergisation5.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation5.Location = New System.Drawing.Point(401, 136)
        Me.cmbEnergisation5.Name = "cmbEnergisation5"
        Me.cmbEnergisation5.SelectedTag = Nothing
        Me.cmbEnergisation5.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation5.TabIndex = 34
        Me.cmbEnergisation5.TextInputIsAllowed = False
        '
        'nudOffDelay5
        '
        Me.nudOffDelay5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay5.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay5.InError = False
        Me.nudOffDelay5.IsChanged = False
        Me.nudOffDelay5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay5.Location = New System.Drawing.Point(401, 107)
        Me.nudOffDelay5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay5.Name = "nudOffDelay5"
        Me.nudOffDelay5.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay5.TabIndex = 33
        Me.nudOffDelay5.UnitString = ""
        Me.nudOffDelay5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay5
        '
        Me.nudOnDelay5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay5.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay5.InError = False
        Me.nudOnDelay5.IsChanged = False
        Me.nudOnDelay5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay5.Location = New System.Drawing.Point(401, 78)
        Me.nudOnDelay5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay5.Name = "nudOnDelay5"
        Me.nudOnDelay5.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay5.TabIndex = 32
        Me.nudOnDelay5.UnitString = ""
        Me.nudOnDelay5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType5
        '
        Me.cmbType5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType5.DropDownWidth = 140
        Me.cmbType5.FormattingEnabled = True
        Me.cmbType5.IsChanged = False
        Me.cmbType5.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType5.Location = New System.Drawing.Point(401, 48)
        Me.cmbType5.Name = "cmbType5"
        Me.cmbType5.SelectedTag = Nothing
        Me.cmbType5.Size = New System.Drawing.Size(74, 24)
        Me.cmbType5.TabIndex = 31
        Me.cmbType5.TextInputIsAllowed = False
        '
        'chkEnabled5
        '
        Me.chkEnabled5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled5.AutoSize = True
        Me.chkEnabled5.Identifier = Nothing
        Me.chkEnabled5.IsChanged = False
        Me.chkEnabled5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled5.Location = New System.Drawing.Point(430, 28)
        Me.chkEnabled5.Name = "chkEnabled5"
        Me.chkEnabled5.PartnerLabel = Nothing
        Me.chkEnabled5.Prefix = Nothing
        Me.chkEnabled5.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled5.Suffix = Nothing
        Me.chkEnabled5.TabIndex = 30
        Me.chkEnabled5.UseVisualStyleBackColor = True
        Me.chkEnabled5.WordWrap = False
        '
        'txtIdentity6
        '
        Me.txtIdentity6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity6.Identifier = Nothing
        Me.txtIdentity6.IsChanged = False
        Me.txtIdentity6.IsError = False
        Me.txtIdentity6.IsReadOnly = False
        Me.txtIdentity6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity6.Location = New System.Drawing.Point(481, 166)
        Me.txtIdentity6.MaxLength = 8
        Me.txtIdentity6.Name = "txtIdentity6"
        Me.txtIdentity6.Prefix = Nothing
        Me.txtIdentity6.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity6.Suffix = Nothing
        Me.txtIdentity6.TabIndex = 41
        '
        'cmbEnergisation6
        '
        Me.cmbEnergisation6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation6.DropDownWidth = 140
        Me.cmbEnergisation6.FormattingEnabled = True
        Me.cmbEnergisation6.IsChanged = False
        Me.cmbEnergisation6.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation6.Location = New System.Drawing.Point(481, 136)
        Me.cmbEnergisation6.Name = "cmbEnergisation6"
        Me.cmbEnergisation6.SelectedTag = Nothing
        Me.cmbEnergisation6.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation6.TabIndex = 40
        Me.cmbEnergisation6.TextInputIsAllowed = False
        '
        'nudOffDelay6
        '
        Me.nudOffDelay6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay6.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay6.InError = False
        Me.nudOffDelay6.IsChanged = False
        Me.nudOffDelay6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay6.Location = New System.Drawing.Point(481, 107)
        Me.nudOffDelay6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay6.Name = "nudOffDelay6"
        Me.nudOffDelay6.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay6.TabIndex = 39
        Me.nudOffDelay6.UnitString = ""
        Me.nudOffDelay6.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay6
        '
        Me.nudOnDelay6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay6.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay6.InError = False
        Me.nudOnDelay6.IsChanged = False
        Me.nudOnDelay6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay6.Location = New System.Drawing.Point(481, 78)
        Me.nudOnDelay6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay6.Name = "nudOnDelay6"
        Me.nudOnDelay6.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay6.TabIndex = 38
        Me.nudOnDelay6.UnitString = ""
        Me.nudOnDelay6.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType6
        '
        Me.cmbType6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType6.DropDownWidth = 140
        Me.cmbType6.FormattingEnabled = True
        Me.cmbType6.IsChanged = False
        Me.cmbType6.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType6.Location = New System.Drawing.Point(481, 48)
        Me.cmbType6.Name = "cmbType6"
        Me.cmbType6.SelectedTag = Nothing
        Me.cmbType6.Size = New System.Drawing.Size(74, 24)
        Me.cmbType6.TabIndex = 37
        Me.cmbType6.TextInputIsAllowed = False
        '
        'chkEnabled6
        '
        Me.chkEnabled6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled6.AutoSize = True
        Me.chkEnabled6.Identifier = Nothing
        Me.chkEnabled6.IsChanged = False
        Me.chkEnabled6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled6.Location = New System.Drawing.Point(510, 28)
        Me.chkEnabled6.Name = "chkEnabled6"
        Me.chkEnabled6.PartnerLabel = Nothing
        Me.chkEnabled6.Prefix = Nothing
        Me.chkEnabled6.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled6.Suffix = Nothing
        Me.chkEnabled6.TabIndex = 36
        Me.chkEnabled6.UseVisualStyleBackColor = True
        Me.chkEnabled6.WordWrap = False
        '
        'txtIdentity7
        '
        Me.txtIdentity7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity7.Identifier = Nothing
        Me.txtIdentity7.IsChanged = False
        Me.txtIdentity7.IsError = False
        Me.txtIdentity7.IsReadOnly = False
        Me.txtIdentity7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity7.Location = New System.Drawing.Point(561, 166)
        Me.txtIdentity7.MaxLength = 8
        Me.txtIdentity7.Name = "txtIdentity7"
        Me.txtIdentity7.Prefix = Nothing
        Me.txtIdentity7.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity7.Suffix = Nothing
        Me.txtIdentity7.TabIndex = 47
        '
        'cmbEnergisation7
        '
        Me.cmbEnergisation7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation7.DropDownWidth = 140
        Me.cmbEnergisation7.FormattingEnabled = True
        Me.cmbEnergisation7.IsChanged = False
        Me.cmbEnergisation7.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation7.Location = New System.Drawing.Point(561, 136)
        Me.cmbEnergisation7.Name = "cmbEnergisation7"
        Me.cmbEnergisation7.SelectedTag = Nothing
        Me.cmbEnergisation7.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation7.TabIndex = 46
        Me.cmbEnergisation7.TextInputIsAllowed = False
        '
        'nudOffDelay7
        '
        Me.nudOffDelay7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay7.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay7.InError = False
        Me.nudOffDelay7.IsChanged = False
        Me.nudOffDelay7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay7.Location = New System.Drawing.Point(561, 107)
        Me.nudOffDelay7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay7.Name = "nudOffDelay7"
        Me.nudOffDelay7.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay7.TabIndex = 45
        Me.nudOffDelay7.UnitString = ""
        Me.nudOffDelay7.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay7
        '
        Me.nudOnDelay7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay7.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay7.InError = False
        Me.nudOnDelay7.IsChanged = False
        Me.nudOnDelay7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay7.Location = New System.Drawing.Point(561, 78)
        Me.nudOnDelay7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay7.Name = "nudOnDelay7"
        Me.nudOnDelay7.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay7.TabIndex = 44
        Me.nudOnDelay7.UnitString = ""
        Me.nudOnDelay7.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType7
        '
        Me.cmbType7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType7.DropDownWidth = 140
        Me.cmbType7.FormattingEnabled = True
        Me.cmbType7.IsChanged = False
        Me.cmbType7.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType7.Location = New System.Drawing.Point(561, 48)
        Me.cmbType7.Name = "cmbType7"
        Me.cmbType7.SelectedTag = Nothing
        Me.cmbType7.Size = New System.Drawing.Size(74, 24)
        Me.cmbType7.TabIndex = 43
        Me.cmbType7.TextInputIsAllowed = False
        '
        'chkEnabled7
        '
        Me.chkEnabled7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled7.AutoSize = True
        Me.chkEnabled7.Identifier = Nothing
        Me.chkEnabled7.IsChanged = False
        Me.chkEnabled7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled7.Location = New System.Drawing.Point(590, 28)
        Me.chkEnabled7.Name = "chkEnabled7"
        Me.chkEnabled7.PartnerLabel = Nothing
        Me.chkEnabled7.Prefix = Nothing
        Me.chkEnabled7.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled7.Suffix = Nothing
        Me.chkEnabled7.TabIndex = 42
        Me.chkEnabled7.UseVisualStyleBackColor = True
        Me.chkEnabled7.WordWrap = False
        '
        'txtIdentity8
        '
        Me.txtIdentity8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity8.Identifier = Nothing
        Me.txtIdentity8.IsChanged = False
        Me.txtIdentity8.IsError = False
        Me.txtIdentity8.IsReadOnly = False
        Me.txtIdentity8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.txtIdentity8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentity8.Location = New System.Drawing.Point(641, 166)
        Me.txtIdentity8.MaxLength = 8
        Me.txtIdentity8.Name = "txtIdentity8"
        Me.txtIdentity8.Prefix = Nothing
        Me.txtIdentity8.Size = New System.Drawing.Size(74, 23)
        Me.txtIdentity8.Suffix = Nothing
        Me.txtIdentity8.TabIndex = 53
        '
        'cmbEnergisation8
        '
        Me.cmbEnergisation8.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEnergisation8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnergisation8.DropDownWidth = 140
        Me.cmbEnergisation8.FormattingEnabled = True
        Me.cmbEnergisation8.IsChanged = False
        Me.cmbEnergisation8.Items.AddRange(New Object() {"Energised", "De-Energised"})
        Me.cmbEnergisation8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbEnergisation8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbEnergisation8.Location = New System.Drawing.Point(641, 136)
        Me.cmbEnergisation8.Name = "cmbEnergisation8"
        Me.cmbEnergisation8.SelectedTag = Nothing
        Me.cmbEnergisation8.Size = New System.Drawing.Size(74, 24)
        Me.cmbEnergisation8.TabIndex = 52
        Me.cmbEnergisation8.TextInputIsAllowed = False
        '
        'nudOffDelay8
        '
        Me.nudOffDelay8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay8.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay8.InError = False
        Me.nudOffDelay8.IsChanged = False
        Me.nudOffDelay8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOffDelay8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay8.Location = New System.Drawing.Point(641, 107)
        Me.nudOffDelay8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOffDelay8.Name = "nudOffDelay8"
        Me.nudOffDelay8.Size = New System.Drawing.Size(74, 23)
        Me.nudOffDelay8.TabIndex = 51
        Me.nudOffDelay8.UnitString = ""
        Me.nudOffDelay8.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay8
        '
        Me.nudOnDelay8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay8.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay8.InError = False
        Me.nudOnDelay8.IsChanged = False
        Me.nudOnDelay8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.nudOnDelay8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay8.Location = New System.Drawing.Point(641, 78)
        Me.nudOnDelay8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudOnDelay8.Name = "nudOnDelay8"
        Me.nudOnDelay8.Size = New System.Drawing.Size(74, 23)
        Me.nudOnDelay8.TabIndex = 50
        Me.nudOnDelay8.UnitString = ""
        Me.nudOnDelay8.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbType8
        '
        Me.cmbType8.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType8.DropDownWidth = 140
        Me.cmbType8.FormattingEnabled = True
        Me.cmbType8.IsChanged = False
        Me.cmbType8.Items.AddRange(New Object() {"None", "Non-Latching", "Latch Acceptable", "Non-Latch Acceptable", "Latching", "Pulsed", "Reset Pulse"})
        Me.cmbType8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.cmbType8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType8.Location = New System.Drawing.Point(641, 48)
        Me.cmbType8.Name = "cmbType8"
        Me.cmbType8.SelectedTag = Nothing
        Me.cmbType8.Size = New System.Drawing.Size(74, 24)
        Me.cmbType8.TabIndex = 49
        Me.cmbType8.TextInputIsAllowed = False
        '
        'chkEnabled8
        '
        Me.chkEnabled8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnabled8.AutoSize = True
        Me.chkEnabled8.Identifier = Nothing
        Me.chkEnabled8.IsChanged = False
        Me.chkEnabled8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.chkEnabled8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkEnabled8.Location = New System.Drawing.Point(670, 28)
        Me.chkEnabled8.Name = "chkEnabled8"
        Me.chkEnabled8.PartnerLabel = Nothing
        Me.chkEnabled8.Prefix = Nothing
        Me.chkEnabled8.Size = New System.Drawing.Size(15, 14)
        Me.chkEnabled8.Suffix = Nothing
        Me.chkEnabled8.TabIndex = 48
        Me.chkEnabled8.UseVisualStyleBackColor = True
        Me.chkEnabled8.WordWrap = False
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 9
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConfig.Controls.Add(Me.lblEnabled, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblType, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblOnDelay, 0, 3)
        Me.tlpConfig.Controls.Add(Me.lblOffDelay, 0, 4)
        Me.tlpConfig.Controls.Add(Me.lblEnergisation, 0, 5)
        Me.tlpConfig.Controls.Add(Me.lblIdentity, 0, 6)
        Me.tlpConfig.Controls.Add(Me.lblRelay1, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay2, 2, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay3, 3, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay4, 4, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay5, 5, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay6, 6, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay7, 7, 0)
        Me.tlpConfig.Controls.Add(Me.lblRelay8, 8, 0)
        Me.tlpConfig.Controls.Add(Me.chkEnabled1, 1, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled2, 2, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled3, 3, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled4, 4, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled5, 5, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled6, 6, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled7, 7, 1)
        Me.tlpConfig.Controls.Add(Me.chkEnabled8, 8, 1)
        Me.tlpConfig.Controls.Add(Me.cmbType1, 1, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType2, 2, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType3, 3, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType4, 4, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType5, 5, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType6, 6, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType7, 7, 2)
        Me.tlpConfig.Controls.Add(Me.cmbType8, 8, 2)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay1, 1, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay2, 2, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay3, 3, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay4, 4, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay5, 5, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay6, 6, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay7, 7, 3)
        Me.tlpConfig.Controls.Add(Me.nudOnDelay8, 8, 3)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay1, 1, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay2, 2, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay3, 3, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay4, 4, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay5, 5, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay6, 6, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay7, 7, 4)
        Me.tlpConfig.Controls.Add(Me.nudOffDelay8, 8, 4)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation1, 1, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation2, 2, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation3, 3, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation4, 4, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation5, 5, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation6, 6, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation7, 7, 5)
        Me.tlpConfig.Controls.Add(Me.cmbEnergisation8, 8, 5)
        Me.tlpConfig.Controls.Add(Me.txtIdentity1, 1, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity2, 2, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity3, 3, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity4, 4, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity5, 5, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity6, 6, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity7, 7, 6)
        Me.tlpConfig.Controls.Add(Me.txtIdentity8, 8, 6)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpConfig.Location = New System.Drawing.Point(6, 19)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 7
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(718, 192)
        Me.tlpConfig.TabIndex = 54
        '
        'lblRelay1
        '
        Me.lblRelay1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay1.AutoSize = True
        Me.lblRelay1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay1.Identifier = Nothing
        Me.lblRelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay1.Location = New System.Drawing.Point(81, 0)
        Me.lblRelay1.Name = "lblRelay1"
        Me.lblRelay1.OverrideColor = True
        Me.lblRelay1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay1.Prefix = Nothing
        Me.lblRelay1.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay1.Suffix = Nothing
        Me.lblRelay1.TabIndex = 55
        Me.lblRelay1.Text = "Relay [Index]"
        '
        'lblRelay2
        '
        Me.lblRelay2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay2.AutoSize = True
        Me.lblRelay2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay2.Identifier = Nothing
        Me.lblRelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay2.Location = New System.Drawing.Point(161, 0)
        Me.lblRelay2.Name = "lblRelay2"
        Me.lblRelay2.OverrideColor = True
        Me.lblRelay2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay2.Prefix = Nothing
        Me.lblRelay2.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay2.Suffix = Nothing
        Me.lblRelay2.TabIndex = 56
        Me.lblRelay2.Text = "Relay [Index]"
        '
        'lblRelay3
        '
        Me.lblRelay3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay3.AutoSize = True
        Me.lblRelay3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay3.Identifier = Nothing
        Me.lblRelay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay3.Location = New System.Drawing.Point(241, 0)
        Me.lblRelay3.Name = "lblRelay3"
        Me.lblRelay3.OverrideColor = True
        Me.lblRelay3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay3.Prefix = Nothing
        Me.lblRelay3.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay3.Suffix = Nothing
        Me.lblRelay3.TabIndex = 57
        Me.lblRelay3.Text = "Relay [Index]"
        '
        'lblRelay4
        '
        Me.lblRelay4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay4.AutoSize = True
        Me.lblRelay4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay4.Identifier = Nothing
        Me.lblRelay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay4.Location = New System.Drawing.Point(321, 0)
        Me.lblRelay4.Name = "lblRelay4"
        Me.lblRelay4.OverrideColor = True
        Me.lblRelay4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay4.Prefix = Nothing
        Me.lblRelay4.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay4.Suffix = Nothing
        Me.lblRelay4.TabIndex = 58
        Me.lblRelay4.Text = "Relay [Index]"
        '
        'lblRelay5
        '
        Me.lblRelay5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay5.AutoSize = True
        Me.lblRelay5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay5.Identifier = Nothing
        Me.lblRelay5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay5.Location = New System.Drawing.Point(401, 0)
        Me.lblRelay5.Name = "lblRelay5"
        Me.lblRelay5.OverrideColor = True
        Me.lblRelay5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay5.Prefix = Nothing
        Me.lblRelay5.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay5.Suffix = Nothing
        Me.lblRelay5.TabIndex = 59
        Me.lblRelay5.Text = "Relay [Index]"
        '
        'lblRelay6
        '
        Me.lblRelay6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay6.AutoSize = True
        Me.lblRelay6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay6.Identifier = Nothing
        Me.lblRelay6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay6.Location = New System.Drawing.Point(481, 0)
        Me.lblRelay6.Name = "lblRelay6"
        Me.lblRelay6.OverrideColor = True
        Me.lblRelay6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay6.Prefix = Nothing
        Me.lblRelay6.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay6.Suffix = Nothing
        Me.lblRelay6.TabIndex = 60
        Me.lblRelay6.Text = "Relay [Index]"
        '
        'lblRelay7
        '
        Me.lblRelay7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay7.AutoSize = True
        Me.lblRelay7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay7.Identifier = Nothing
        Me.lblRelay7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay7.Location = New System.Drawing.Point(561, 0)
        Me.lblRelay7.Name = "lblRelay7"
        Me.lblRelay7.OverrideColor = True
        Me.lblRelay7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay7.Prefix = Nothing
        Me.lblRelay7.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay7.Suffix = Nothing
        Me.lblRelay7.TabIndex = 61
        Me.lblRelay7.Text = "Relay [Index]"
        '
        'lblRelay8
        '
        Me.lblRelay8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRelay8.AutoSize = True
        Me.lblRelay8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRelay8.Identifier = Nothing
        Me.lblRelay8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Nothing
        Me.lblRelay8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay8.Location = New System.Drawing.Point(641, 0)
        Me.lblRelay8.Name = "lblRelay8"
        Me.lblRelay8.OverrideColor = True
        Me.lblRelay8.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.lblRelay8.Prefix = Nothing
        Me.lblRelay8.Size = New System.Drawing.Size(74, 25)
        Me.lblRelay8.Suffix = Nothing
        Me.lblRelay8.TabIndex = 62
        Me.lblRelay8.Text = "Relay [Index]"
        '
        'grpModule
        '
        Me.grpModule.AutoSize = True
        Me.grpModule.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpModule.Collapsable = False
        Me.grpModule.Collapsed = False
        Me.grpModule.Controls.Add(Me.tlpConfig)
        Me.grpModule.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpModule.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.grpModule.Identifier = Nothing
        Me.grpModule.ListStyle = True
        Me.grpModule.Location = New System.Drawing.Point(0, 0)
        Me.grpModule.Name = "grpModule"
        Me.grpModule.Prefix = Nothing
        Me.grpModule.Size = New System.Drawing.Size(732, 233)
        Me.grpModule.Suffix = Nothing
        Me.grpModule.TabIndex = 55
        Me.grpModule.TabStop = False
        Me.grpModule.Text = "Module [Index]"
        '
        'OctaRelayConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.grpModule)
        Me.Name = "OctaRelayConfig"
        Me.Size = New System.Drawing.Size(732, 218)
        CType(Me.nudOnDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.grpModule.ResumeLayout(False)
        Me.grpModule.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkEnabled1 As Renriren.Controls.CheckBox
    Friend WithEvents cmbType1 As Renriren.Controls.ComboBox
    Friend WithEvents nudOnDelay1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOffDelay1 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbEnergisation1 As Renriren.Controls.ComboBox
    Friend WithEvents txtIdentity1 As Renriren.Controls.TextBox
    Friend WithEvents lblEnabled As Renriren.Controls.Label
    Friend WithEvents lblType As Renriren.Controls.Label
    Friend WithEvents lblOnDelay As Renriren.Controls.Label
    Friend WithEvents lblOffDelay As Renriren.Controls.Label
    Friend WithEvents lblEnergisation As Renriren.Controls.Label
    Friend WithEvents lblIdentity As Renriren.Controls.Label
    Friend WithEvents txtIdentity2 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation2 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay2 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType2 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled2 As Renriren.Controls.CheckBox
    Friend WithEvents txtIdentity3 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation3 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay3 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType3 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled3 As Renriren.Controls.CheckBox
    Friend WithEvents txtIdentity4 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation4 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay4 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType4 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled4 As Renriren.Controls.CheckBox
    Friend WithEvents txtIdentity5 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation5 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay5 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay5 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType5 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled5 As Renriren.Controls.CheckBox
    Friend WithEvents txtIdentity6 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation6 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay6 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay6 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType6 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled6 As Renriren.Controls.CheckBox
    Friend WithEvents txtIdentity7 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation7 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay7 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay7 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType7 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled7 As Renriren.Controls.CheckBox
    Friend WithEvents txtIdentity8 As Renriren.Controls.TextBox
    Friend WithEvents cmbEnergisation8 As Renriren.Controls.ComboBox
    Friend WithEvents nudOffDelay8 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay8 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbType8 As Renriren.Controls.ComboBox
    Friend WithEvents chkEnabled8 As Renriren.Controls.CheckBox
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblRelay8 As Renriren.Controls.Label
    Friend WithEvents lblRelay1 As Renriren.Controls.Label
    Friend WithEvents lblRelay7 As Renriren.Controls.Label
    Friend WithEvents lblRelay2 As Renriren.Controls.Label
    Friend WithEvents lblRelay6 As Renriren.Controls.Label
    Friend WithEvents lblRelay3 As Renriren.Controls.Label
    Friend WithEvents lblRelay5 As Renriren.Controls.Label
    Friend WithEvents lblRelay4 As Renriren.Controls.Label
    Friend WithEvents grpModule As Renriren.Controls.GroupBox
End Class
