<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorChannel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GasMonitorChannel))
        Me.btnDefault = New Renriren.Controls.Button()
        Me.lblDisabled = New Renriren.Controls.Label()
        Me.pnlChannel = New Renriren.Controls.Panel()
        Me.tlpInfo = New Renriren.Controls.TableLayoutPanel()
        Me.cmbType = New Renriren.Controls.ComboBox()
        Me.lblType = New Renriren.Controls.Label()
        Me.nudRange = New Renriren.Controls.NumericUpDown()
        Me.txtUnits = New Renriren.Controls.TextBox()
        Me.txtName = New Renriren.Controls.TextBox()
        Me.lblScale = New Renriren.Controls.Label()
        Me.lblUnits = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.lblFault = New Renriren.Controls.Label()
        Me.chkFault = New Renriren.Controls.CheckBox()
        Me.tlpRelays = New Renriren.Controls.TableLayoutPanel()
        Me.lblFire = New Renriren.Controls.Label()
        Me.lblFireAlarm2 = New Renriren.Controls.Label()
        Me.lblFireAlarm1 = New Renriren.Controls.Label()
        Me.lblFireFault1 = New Renriren.Controls.Label()
        Me.lblFireFault2 = New Renriren.Controls.Label()
        Me.chkFireF1 = New Renriren.Controls.CheckBox()
        Me.chkFireF2 = New Renriren.Controls.CheckBox()
        Me.chkFireA1 = New Renriren.Controls.CheckBox()
        Me.chkFireA2 = New Renriren.Controls.CheckBox()
        Me.tlpAlarms = New Renriren.Controls.TableLayoutPanel()
        Me.lblAlarm1 = New Renriren.Controls.Label()
        Me.lblAlarm3 = New Renriren.Controls.Label()
        Me.lblAlarm2 = New Renriren.Controls.Label()
        Me.lblDirection = New Renriren.Controls.Label()
        Me.lblLatching = New Renriren.Controls.Label()
        Me.lblOn = New Renriren.Controls.Label()
        Me.lblValue = New Renriren.Controls.Label()
        Me.cmbDir1 = New Renriren.Controls.ComboBox()
        Me.cmbDir2 = New Renriren.Controls.ComboBox()
        Me.cmbDir3 = New Renriren.Controls.ComboBox()
        Me.chkLatch1 = New Renriren.Controls.CheckBox()
        Me.chkLatch2 = New Renriren.Controls.CheckBox()
        Me.chkLatch3 = New Renriren.Controls.CheckBox()
        Me.chkOn1 = New Renriren.Controls.CheckBox()
        Me.chkOn2 = New Renriren.Controls.CheckBox()
        Me.chkOn3 = New Renriren.Controls.CheckBox()
        Me.nudThresh1 = New Renriren.Controls.NumericUpDown()
        Me.nudThresh2 = New Renriren.Controls.NumericUpDown()
        Me.nudThresh3 = New Renriren.Controls.NumericUpDown()
        Me.nudChannel = New Renriren.Controls.NumericUpDown()
        Me.lblSelected = New Renriren.Controls.Label()
        Me.btnPaste = New Renriren.Controls.Button()
        Me.btnCopy = New Renriren.Controls.Button()
        Me.pnlChannel.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        CType(Me.nudRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpRelays.SuspendLayout()
        Me.tlpAlarms.SuspendLayout()
        CType(Me.nudThresh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThresh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThresh3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDefault
        '
        Me.btnDefault.AutosizeWidthOnText = False
        Me.btnDefault.BackColor = System.Drawing.Color.Transparent
        Me.btnDefault.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnDefault.Flash = False
        Me.btnDefault.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnDefault.Identifier = Nothing
        Me.btnDefault.Image = CType(resources.GetObject("btnDefault.Image"), System.Drawing.Image)
        Me.btnDefault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.btnDefault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnDefault.Location = New System.Drawing.Point(383, 7)
        Me.btnDefault.MenuStyle = False
        Me.btnDefault.MinimumAutosizeWidth = 20
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.PadAutosizeWidth = 5
        Me.btnDefault.Prefix = Nothing
        Me.btnDefault.Selected = False
        Me.btnDefault.Size = New System.Drawing.Size(40, 40)
        Me.btnDefault.Suffix = Nothing
        Me.btnDefault.TabIndex = 18
        Me.btnDefault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDisabled
        '
        Me.lblDisabled.AutoSize = True
        Me.lblDisabled.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDisabled.ForeColor = System.Drawing.Color.Black
        Me.lblDisabled.Identifier = Nothing
        Me.lblDisabled.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblDisabled.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDisabled.Location = New System.Drawing.Point(11, 37)
        Me.lblDisabled.Name = "lblDisabled"
        Me.lblDisabled.OverrideColor = False
        Me.lblDisabled.Prefix = Nothing
        Me.lblDisabled.Size = New System.Drawing.Size(167, 19)
        Me.lblDisabled.Suffix = Nothing
        Me.lblDisabled.TabIndex = 17
        Me.lblDisabled.Text = "No Input Card Detected"
        Me.lblDisabled.Visible = False
        '
        'pnlChannel
        '
        Me.pnlChannel.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.ThemePanel
        Me.pnlChannel.BorderBottom = False
        Me.pnlChannel.BorderLeft = False
        Me.pnlChannel.BorderRight = False
        Me.pnlChannel.BorderTop = False
        Me.pnlChannel.Controls.Add(Me.tlpInfo)
        Me.pnlChannel.Controls.Add(Me.tlpRelays)
        Me.pnlChannel.Controls.Add(Me.tlpAlarms)
        Me.pnlChannel.Highlight = False
        Me.pnlChannel.Location = New System.Drawing.Point(16, 57)
        Me.pnlChannel.Name = "pnlChannel"
        Me.pnlChannel.Size = New System.Drawing.Size(407, 299)
        Me.pnlChannel.TabIndex = 16
        '
        'tlpInfo
        '
        Me.tlpInfo.AutoSize = True
        Me.tlpInfo.ColumnCount = 2
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.Controls.Add(Me.cmbType, 1, 0)
        Me.tlpInfo.Controls.Add(Me.lblType, 0, 0)
        Me.tlpInfo.Controls.Add(Me.nudRange, 1, 3)
        Me.tlpInfo.Controls.Add(Me.txtUnits, 1, 2)
        Me.tlpInfo.Controls.Add(Me.txtName, 1, 1)
        Me.tlpInfo.Controls.Add(Me.lblScale, 0, 3)
        Me.tlpInfo.Controls.Add(Me.lblUnits, 0, 2)
        Me.tlpInfo.Controls.Add(Me.lblName, 0, 1)
        Me.tlpInfo.Controls.Add(Me.lblFault, 0, 4)
        Me.tlpInfo.Controls.Add(Me.chkFault, 1, 4)
        Me.tlpInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpInfo.Location = New System.Drawing.Point(3, 3)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 5
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpInfo.Size = New System.Drawing.Size(184, 147)
        Me.tlpInfo.TabIndex = 1
        '
        'cmbType
        '
        Me.cmbType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.IsChanged = False
        Me.cmbType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.cmbType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbType.Location = New System.Drawing.Point(85, 3)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.SelectedTag = Nothing
        Me.cmbType.Size = New System.Drawing.Size(96, 24)
        Me.cmbType.TabIndex = 8
        Me.cmbType.TextInputIsAllowed = False
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblType.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblType.Identifier = Nothing
        Me.lblType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblType.Location = New System.Drawing.Point(3, 0)
        Me.lblType.Name = "lblType"
        Me.lblType.OverrideColor = True
        Me.lblType.Prefix = Nothing
        Me.lblType.Size = New System.Drawing.Size(76, 30)
        Me.lblType.Suffix = Nothing
        Me.lblType.TabIndex = 6
        Me.lblType.Text = "Type"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRange
        '
        Me.nudRange.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudRange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRange.DecimalPlaces = 2
        Me.nudRange.ForeColor = System.Drawing.Color.Black
        Me.nudRange.InError = False
        Me.nudRange.IsChanged = False
        Me.nudRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.nudRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudRange.Location = New System.Drawing.Point(85, 91)
        Me.nudRange.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudRange.Name = "nudRange"
        Me.nudRange.Size = New System.Drawing.Size(96, 23)
        Me.nudRange.TabIndex = 5
        Me.nudRange.UnitString = ""
        Me.nudRange.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtUnits
        '
        Me.txtUnits.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtUnits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnits.Identifier = Nothing
        Me.txtUnits.IsChanged = False
        Me.txtUnits.IsError = False
        Me.txtUnits.IsReadOnly = False
        Me.txtUnits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.txtUnits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtUnits.Location = New System.Drawing.Point(85, 62)
        Me.txtUnits.MaxLength = 4
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Prefix = Nothing
        Me.txtUnits.Size = New System.Drawing.Size(96, 23)
        Me.txtUnits.Suffix = Nothing
        Me.txtUnits.TabIndex = 4
        '
        'txtName
        '
        Me.txtName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Identifier = Nothing
        Me.txtName.IsChanged = False
        Me.txtName.IsError = False
        Me.txtName.IsReadOnly = False
        Me.txtName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.txtName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtName.Location = New System.Drawing.Point(85, 33)
        Me.txtName.MaxLength = 4
        Me.txtName.Name = "txtName"
        Me.txtName.Prefix = Nothing
        Me.txtName.Size = New System.Drawing.Size(96, 23)
        Me.txtName.Suffix = Nothing
        Me.txtName.TabIndex = 3
        '
        'lblScale
        '
        Me.lblScale.AutoSize = True
        Me.lblScale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblScale.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblScale.Identifier = Nothing
        Me.lblScale.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblScale.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblScale.Location = New System.Drawing.Point(3, 88)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.OverrideColor = True
        Me.lblScale.Prefix = Nothing
        Me.lblScale.Size = New System.Drawing.Size(76, 29)
        Me.lblScale.Suffix = Nothing
        Me.lblScale.TabIndex = 2
        Me.lblScale.Text = "Range"
        Me.lblScale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnits.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblUnits.Identifier = Nothing
        Me.lblUnits.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblUnits.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblUnits.Location = New System.Drawing.Point(3, 59)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.OverrideColor = True
        Me.lblUnits.Prefix = Nothing
        Me.lblUnits.Size = New System.Drawing.Size(76, 29)
        Me.lblUnits.Suffix = Nothing
        Me.lblUnits.TabIndex = 1
        Me.lblUnits.Text = "Units"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblName.Location = New System.Drawing.Point(3, 30)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(76, 29)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFault
        '
        Me.lblFault.AutoSize = True
        Me.lblFault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFault.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFault.Identifier = Nothing
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFault.Location = New System.Drawing.Point(3, 117)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = True
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(76, 30)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 9
        Me.lblFault.Text = "Fault Relay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Normally On"
        Me.lblFault.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFault
        '
        Me.chkFault.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFault.AutoSize = True
        Me.chkFault.Identifier = Nothing
        Me.chkFault.IsChanged = False
        Me.chkFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkFault.Location = New System.Drawing.Point(85, 125)
        Me.chkFault.Name = "chkFault"
        Me.chkFault.PartnerLabel = Me.lblFault
        Me.chkFault.Prefix = Nothing
        Me.chkFault.Size = New System.Drawing.Size(15, 14)
        Me.chkFault.Suffix = Nothing
        Me.chkFault.TabIndex = 10
        Me.chkFault.UseVisualStyleBackColor = True
        Me.chkFault.WordWrap = False
        '
        'tlpRelays
        '
        Me.tlpRelays.AutoSize = True
        Me.tlpRelays.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpRelays.ColumnCount = 2
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRelays.Controls.Add(Me.lblFire, 0, 0)
        Me.tlpRelays.Controls.Add(Me.lblFireAlarm2, 0, 4)
        Me.tlpRelays.Controls.Add(Me.lblFireAlarm1, 0, 3)
        Me.tlpRelays.Controls.Add(Me.lblFireFault1, 0, 1)
        Me.tlpRelays.Controls.Add(Me.lblFireFault2, 0, 2)
        Me.tlpRelays.Controls.Add(Me.chkFireF1, 1, 1)
        Me.tlpRelays.Controls.Add(Me.chkFireF2, 1, 2)
        Me.tlpRelays.Controls.Add(Me.chkFireA1, 1, 3)
        Me.tlpRelays.Controls.Add(Me.chkFireA2, 1, 4)
        Me.tlpRelays.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpRelays.Location = New System.Drawing.Point(207, 25)
        Me.tlpRelays.Name = "tlpRelays"
        Me.tlpRelays.RowCount = 5
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.Size = New System.Drawing.Size(132, 95)
        Me.tlpRelays.TabIndex = 15
        '
        'lblFire
        '
        Me.lblFire.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblFire.AutoSize = True
        Me.tlpRelays.SetColumnSpan(Me.lblFire, 2)
        Me.lblFire.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFire.Identifier = Nothing
        Me.lblFire.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblFire.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFire.Location = New System.Drawing.Point(9, 0)
        Me.lblFire.Name = "lblFire"
        Me.lblFire.OverrideColor = True
        Me.lblFire.Prefix = Nothing
        Me.lblFire.Size = New System.Drawing.Size(114, 15)
        Me.lblFire.Suffix = Nothing
        Me.lblFire.TabIndex = 0
        Me.lblFire.Text = "Relays Normally On"
        '
        'lblFireAlarm2
        '
        Me.lblFireAlarm2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFireAlarm2.AutoSize = True
        Me.lblFireAlarm2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFireAlarm2.Identifier = Nothing
        Me.lblFireAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblFireAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFireAlarm2.Location = New System.Drawing.Point(15, 77)
        Me.lblFireAlarm2.Name = "lblFireAlarm2"
        Me.lblFireAlarm2.OverrideColor = True
        Me.lblFireAlarm2.Prefix = Nothing
        Me.lblFireAlarm2.Size = New System.Drawing.Size(48, 15)
        Me.lblFireAlarm2.Suffix = Nothing
        Me.lblFireAlarm2.TabIndex = 4
        Me.lblFireAlarm2.Text = "Alarm 2"
        '
        'lblFireAlarm1
        '
        Me.lblFireAlarm1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFireAlarm1.AutoSize = True
        Me.lblFireAlarm1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFireAlarm1.Identifier = Nothing
        Me.lblFireAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblFireAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFireAlarm1.Location = New System.Drawing.Point(15, 57)
        Me.lblFireAlarm1.Name = "lblFireAlarm1"
        Me.lblFireAlarm1.OverrideColor = True
        Me.lblFireAlarm1.Prefix = Nothing
        Me.lblFireAlarm1.Size = New System.Drawing.Size(48, 15)
        Me.lblFireAlarm1.Suffix = Nothing
        Me.lblFireAlarm1.TabIndex = 3
        Me.lblFireAlarm1.Text = "Alarm 1"
        '
        'lblFireFault1
        '
        Me.lblFireFault1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFireFault1.AutoSize = True
        Me.lblFireFault1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFireFault1.Identifier = Nothing
        Me.lblFireFault1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblFireFault1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFireFault1.Location = New System.Drawing.Point(21, 17)
        Me.lblFireFault1.Name = "lblFireFault1"
        Me.lblFireFault1.OverrideColor = True
        Me.lblFireFault1.Prefix = Nothing
        Me.lblFireFault1.Size = New System.Drawing.Size(42, 15)
        Me.lblFireFault1.Suffix = Nothing
        Me.lblFireFault1.TabIndex = 1
        Me.lblFireFault1.Text = "Fault 1"
        '
        'lblFireFault2
        '
        Me.lblFireFault2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFireFault2.AutoSize = True
        Me.lblFireFault2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblFireFault2.Identifier = Nothing
        Me.lblFireFault2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblFireFault2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFireFault2.Location = New System.Drawing.Point(21, 37)
        Me.lblFireFault2.Name = "lblFireFault2"
        Me.lblFireFault2.OverrideColor = True
        Me.lblFireFault2.Prefix = Nothing
        Me.lblFireFault2.Size = New System.Drawing.Size(42, 15)
        Me.lblFireFault2.Suffix = Nothing
        Me.lblFireFault2.TabIndex = 2
        Me.lblFireFault2.Text = "Fault 2"
        '
        'chkFireF1
        '
        Me.chkFireF1.AutoSize = True
        Me.chkFireF1.Identifier = Nothing
        Me.chkFireF1.IsChanged = False
        Me.chkFireF1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkFireF1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkFireF1.Location = New System.Drawing.Point(69, 18)
        Me.chkFireF1.Name = "chkFireF1"
        Me.chkFireF1.PartnerLabel = Me.lblFireFault1
        Me.chkFireF1.Prefix = Nothing
        Me.chkFireF1.Size = New System.Drawing.Size(15, 14)
        Me.chkFireF1.Suffix = Nothing
        Me.chkFireF1.TabIndex = 5
        Me.chkFireF1.UseVisualStyleBackColor = True
        Me.chkFireF1.WordWrap = False
        '
        'chkFireF2
        '
        Me.chkFireF2.AutoSize = True
        Me.chkFireF2.Identifier = Nothing
        Me.chkFireF2.IsChanged = False
        Me.chkFireF2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkFireF2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkFireF2.Location = New System.Drawing.Point(69, 38)
        Me.chkFireF2.Name = "chkFireF2"
        Me.chkFireF2.PartnerLabel = Me.lblFireFault2
        Me.chkFireF2.Prefix = Nothing
        Me.chkFireF2.Size = New System.Drawing.Size(15, 14)
        Me.chkFireF2.Suffix = Nothing
        Me.chkFireF2.TabIndex = 6
        Me.chkFireF2.UseVisualStyleBackColor = True
        Me.chkFireF2.WordWrap = False
        '
        'chkFireA1
        '
        Me.chkFireA1.AutoSize = True
        Me.chkFireA1.Identifier = Nothing
        Me.chkFireA1.IsChanged = False
        Me.chkFireA1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkFireA1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkFireA1.Location = New System.Drawing.Point(69, 58)
        Me.chkFireA1.Name = "chkFireA1"
        Me.chkFireA1.PartnerLabel = Me.lblFireAlarm1
        Me.chkFireA1.Prefix = Nothing
        Me.chkFireA1.Size = New System.Drawing.Size(15, 14)
        Me.chkFireA1.Suffix = Nothing
        Me.chkFireA1.TabIndex = 7
        Me.chkFireA1.UseVisualStyleBackColor = True
        Me.chkFireA1.WordWrap = False
        '
        'chkFireA2
        '
        Me.chkFireA2.AutoSize = True
        Me.chkFireA2.Identifier = Nothing
        Me.chkFireA2.IsChanged = False
        Me.chkFireA2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkFireA2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkFireA2.Location = New System.Drawing.Point(69, 78)
        Me.chkFireA2.Name = "chkFireA2"
        Me.chkFireA2.PartnerLabel = Me.lblFireAlarm2
        Me.chkFireA2.Prefix = Nothing
        Me.chkFireA2.Size = New System.Drawing.Size(15, 14)
        Me.chkFireA2.Suffix = Nothing
        Me.chkFireA2.TabIndex = 8
        Me.chkFireA2.UseVisualStyleBackColor = True
        Me.chkFireA2.WordWrap = False
        '
        'tlpAlarms
        '
        Me.tlpAlarms.AutoSize = True
        Me.tlpAlarms.ColumnCount = 4
        Me.tlpAlarms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms.Controls.Add(Me.lblAlarm1, 1, 0)
        Me.tlpAlarms.Controls.Add(Me.lblAlarm3, 3, 0)
        Me.tlpAlarms.Controls.Add(Me.lblAlarm2, 2, 0)
        Me.tlpAlarms.Controls.Add(Me.lblDirection, 0, 1)
        Me.tlpAlarms.Controls.Add(Me.lblLatching, 0, 2)
        Me.tlpAlarms.Controls.Add(Me.lblOn, 0, 3)
        Me.tlpAlarms.Controls.Add(Me.lblValue, 0, 4)
        Me.tlpAlarms.Controls.Add(Me.cmbDir1, 1, 1)
        Me.tlpAlarms.Controls.Add(Me.cmbDir2, 2, 1)
        Me.tlpAlarms.Controls.Add(Me.cmbDir3, 3, 1)
        Me.tlpAlarms.Controls.Add(Me.chkLatch1, 1, 2)
        Me.tlpAlarms.Controls.Add(Me.chkLatch2, 2, 2)
        Me.tlpAlarms.Controls.Add(Me.chkLatch3, 3, 2)
        Me.tlpAlarms.Controls.Add(Me.chkOn1, 1, 3)
        Me.tlpAlarms.Controls.Add(Me.chkOn2, 2, 3)
        Me.tlpAlarms.Controls.Add(Me.chkOn3, 3, 3)
        Me.tlpAlarms.Controls.Add(Me.nudThresh1, 1, 4)
        Me.tlpAlarms.Controls.Add(Me.nudThresh2, 2, 4)
        Me.tlpAlarms.Controls.Add(Me.nudThresh3, 3, 4)
        Me.tlpAlarms.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpAlarms.Location = New System.Drawing.Point(3, 156)
        Me.tlpAlarms.Name = "tlpAlarms"
        Me.tlpAlarms.RowCount = 5
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarms.Size = New System.Drawing.Size(388, 124)
        Me.tlpAlarms.TabIndex = 0
        '
        'lblAlarm1
        '
        Me.lblAlarm1.AutoSize = True
        Me.lblAlarm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm1.Identifier = Nothing
        Me.lblAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm1.Location = New System.Drawing.Point(85, 0)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.OverrideColor = True
        Me.lblAlarm1.Prefix = Nothing
        Me.lblAlarm1.Size = New System.Drawing.Size(96, 15)
        Me.lblAlarm1.Suffix = Nothing
        Me.lblAlarm1.TabIndex = 0
        Me.lblAlarm1.Text = "Alarm 1"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarm3
        '
        Me.lblAlarm3.AutoSize = True
        Me.lblAlarm3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm3.Identifier = Nothing
        Me.lblAlarm3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblAlarm3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm3.Location = New System.Drawing.Point(289, 0)
        Me.lblAlarm3.Name = "lblAlarm3"
        Me.lblAlarm3.OverrideColor = True
        Me.lblAlarm3.Prefix = Nothing
        Me.lblAlarm3.Size = New System.Drawing.Size(96, 15)
        Me.lblAlarm3.Suffix = Nothing
        Me.lblAlarm3.TabIndex = 2
        Me.lblAlarm3.Text = "Alarm 3"
        Me.lblAlarm3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlarm2
        '
        Me.lblAlarm2.AutoSize = True
        Me.lblAlarm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm2.Identifier = Nothing
        Me.lblAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm2.Location = New System.Drawing.Point(187, 0)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.OverrideColor = True
        Me.lblAlarm2.Prefix = Nothing
        Me.lblAlarm2.Size = New System.Drawing.Size(96, 15)
        Me.lblAlarm2.Suffix = Nothing
        Me.lblAlarm2.TabIndex = 1
        Me.lblAlarm2.Text = "Alarm 2"
        Me.lblAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDirection
        '
        Me.lblDirection.AutoSize = True
        Me.lblDirection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDirection.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDirection.Identifier = Nothing
        Me.lblDirection.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblDirection.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDirection.Location = New System.Drawing.Point(3, 15)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.OverrideColor = True
        Me.lblDirection.Prefix = Nothing
        Me.lblDirection.Size = New System.Drawing.Size(76, 30)
        Me.lblDirection.Suffix = Nothing
        Me.lblDirection.TabIndex = 3
        Me.lblDirection.Text = "Direction"
        Me.lblDirection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLatching
        '
        Me.lblLatching.AutoSize = True
        Me.lblLatching.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLatching.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLatching.Identifier = Nothing
        Me.lblLatching.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblLatching.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblLatching.Location = New System.Drawing.Point(3, 50)
        Me.lblLatching.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblLatching.Name = "lblLatching"
        Me.lblLatching.OverrideColor = True
        Me.lblLatching.Prefix = Nothing
        Me.lblLatching.Size = New System.Drawing.Size(76, 15)
        Me.lblLatching.Suffix = Nothing
        Me.lblLatching.TabIndex = 4
        Me.lblLatching.Text = "Latching"
        Me.lblLatching.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOn
        '
        Me.lblOn.AutoSize = True
        Me.lblOn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblOn.Identifier = Nothing
        Me.lblOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOn.Location = New System.Drawing.Point(3, 75)
        Me.lblOn.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lblOn.Name = "lblOn"
        Me.lblOn.OverrideColor = True
        Me.lblOn.Prefix = Nothing
        Me.lblOn.Size = New System.Drawing.Size(76, 15)
        Me.lblOn.Suffix = Nothing
        Me.lblOn.TabIndex = 5
        Me.lblOn.Text = "Normally On"
        Me.lblOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblValue.Identifier = Nothing
        Me.lblValue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblValue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblValue.Location = New System.Drawing.Point(3, 95)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.OverrideColor = True
        Me.lblValue.Prefix = Nothing
        Me.lblValue.Size = New System.Drawing.Size(76, 29)
        Me.lblValue.Suffix = Nothing
        Me.lblValue.TabIndex = 6
        Me.lblValue.Text = "Threshold"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDir1
        '
        Me.cmbDir1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbDir1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDir1.FormattingEnabled = True
        Me.cmbDir1.IsChanged = False
        Me.cmbDir1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.cmbDir1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbDir1.Location = New System.Drawing.Point(85, 18)
        Me.cmbDir1.Name = "cmbDir1"
        Me.cmbDir1.SelectedTag = Nothing
        Me.cmbDir1.Size = New System.Drawing.Size(96, 24)
        Me.cmbDir1.TabIndex = 7
        Me.cmbDir1.TextInputIsAllowed = False
        '
        'cmbDir2
        '
        Me.cmbDir2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbDir2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDir2.FormattingEnabled = True
        Me.cmbDir2.IsChanged = False
        Me.cmbDir2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.cmbDir2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbDir2.Location = New System.Drawing.Point(187, 18)
        Me.cmbDir2.Name = "cmbDir2"
        Me.cmbDir2.SelectedTag = Nothing
        Me.cmbDir2.Size = New System.Drawing.Size(96, 24)
        Me.cmbDir2.TabIndex = 8
        Me.cmbDir2.TextInputIsAllowed = False
        '
        'cmbDir3
        '
        Me.cmbDir3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbDir3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDir3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDir3.FormattingEnabled = True
        Me.cmbDir3.IsChanged = False
        Me.cmbDir3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.cmbDir3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbDir3.Location = New System.Drawing.Point(289, 18)
        Me.cmbDir3.Name = "cmbDir3"
        Me.cmbDir3.SelectedTag = Nothing
        Me.cmbDir3.Size = New System.Drawing.Size(96, 24)
        Me.cmbDir3.TabIndex = 9
        Me.cmbDir3.TextInputIsAllowed = False
        '
        'chkLatch1
        '
        Me.chkLatch1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLatch1.AutoSize = True
        Me.chkLatch1.Identifier = Nothing
        Me.chkLatch1.IsChanged = False
        Me.chkLatch1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkLatch1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkLatch1.Location = New System.Drawing.Point(125, 50)
        Me.chkLatch1.Name = "chkLatch1"
        Me.chkLatch1.PartnerLabel = Nothing
        Me.chkLatch1.Prefix = Nothing
        Me.chkLatch1.Size = New System.Drawing.Size(15, 14)
        Me.chkLatch1.Suffix = Nothing
        Me.chkLatch1.TabIndex = 10
        Me.chkLatch1.UseVisualStyleBackColor = True
        Me.chkLatch1.WordWrap = False
        '
        'chkLatch2
        '
        Me.chkLatch2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLatch2.AutoSize = True
        Me.chkLatch2.Identifier = Nothing
        Me.chkLatch2.IsChanged = False
        Me.chkLatch2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkLatch2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkLatch2.Location = New System.Drawing.Point(227, 50)
        Me.chkLatch2.Name = "chkLatch2"
        Me.chkLatch2.PartnerLabel = Nothing
        Me.chkLatch2.Prefix = Nothing
        Me.chkLatch2.Size = New System.Drawing.Size(15, 14)
        Me.chkLatch2.Suffix = Nothing
        Me.chkLatch2.TabIndex = 11
        Me.chkLatch2.UseVisualStyleBackColor = True
        Me.chkLatch2.WordWrap = False
        '
        'chkLatch3
        '
        Me.chkLatch3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLatch3.AutoSize = True
        Me.chkLatch3.Identifier = Nothing
        Me.chkLatch3.IsChanged = False
        Me.chkLatch3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkLatch3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkLatch3.Location = New System.Drawing.Point(329, 50)
        Me.chkLatch3.Name = "chkLatch3"
        Me.chkLatch3.PartnerLabel = Nothing
        Me.chkLatch3.Prefix = Nothing
        Me.chkLatch3.Size = New System.Drawing.Size(15, 14)
        Me.chkLatch3.Suffix = Nothing
        Me.chkLatch3.TabIndex = 12
        Me.chkLatch3.UseVisualStyleBackColor = True
        Me.chkLatch3.WordWrap = False
        '
        'chkOn1
        '
        Me.chkOn1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkOn1.AutoSize = True
        Me.chkOn1.Identifier = Nothing
        Me.chkOn1.IsChanged = False
        Me.chkOn1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkOn1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkOn1.Location = New System.Drawing.Point(125, 75)
        Me.chkOn1.Name = "chkOn1"
        Me.chkOn1.PartnerLabel = Nothing
        Me.chkOn1.Prefix = Nothing
        Me.chkOn1.Size = New System.Drawing.Size(15, 14)
        Me.chkOn1.Suffix = Nothing
        Me.chkOn1.TabIndex = 13
        Me.chkOn1.UseVisualStyleBackColor = True
        Me.chkOn1.WordWrap = False
        '
        'chkOn2
        '
        Me.chkOn2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkOn2.AutoSize = True
        Me.chkOn2.Identifier = Nothing
        Me.chkOn2.IsChanged = False
        Me.chkOn2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkOn2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkOn2.Location = New System.Drawing.Point(227, 75)
        Me.chkOn2.Name = "chkOn2"
        Me.chkOn2.PartnerLabel = Nothing
        Me.chkOn2.Prefix = Nothing
        Me.chkOn2.Size = New System.Drawing.Size(15, 14)
        Me.chkOn2.Suffix = Nothing
        Me.chkOn2.TabIndex = 14
        Me.chkOn2.UseVisualStyleBackColor = True
        Me.chkOn2.WordWrap = False
        '
        'chkOn3
        '
        Me.chkOn3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkOn3.AutoSize = True
        Me.chkOn3.Identifier = Nothing
        Me.chkOn3.IsChanged = False
        Me.chkOn3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.chkOn3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkOn3.Location = New System.Drawing.Point(329, 75)
        Me.chkOn3.Name = "chkOn3"
        Me.chkOn3.PartnerLabel = Nothing
        Me.chkOn3.Prefix = Nothing
        Me.chkOn3.Size = New System.Drawing.Size(15, 14)
        Me.chkOn3.Suffix = Nothing
        Me.chkOn3.TabIndex = 15
        Me.chkOn3.UseVisualStyleBackColor = True
        Me.chkOn3.WordWrap = False
        '
        'nudThresh1
        '
        Me.nudThresh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudThresh1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThresh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThresh1.DecimalPlaces = 2
        Me.nudThresh1.ForeColor = System.Drawing.Color.Black
        Me.nudThresh1.InError = False
        Me.nudThresh1.IsChanged = False
        Me.nudThresh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.nudThresh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudThresh1.Location = New System.Drawing.Point(85, 98)
        Me.nudThresh1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudThresh1.Name = "nudThresh1"
        Me.nudThresh1.Size = New System.Drawing.Size(96, 23)
        Me.nudThresh1.TabIndex = 16
        Me.nudThresh1.UnitString = ""
        Me.nudThresh1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThresh2
        '
        Me.nudThresh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudThresh2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThresh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThresh2.DecimalPlaces = 2
        Me.nudThresh2.ForeColor = System.Drawing.Color.Black
        Me.nudThresh2.InError = False
        Me.nudThresh2.IsChanged = False
        Me.nudThresh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.nudThresh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudThresh2.Location = New System.Drawing.Point(187, 98)
        Me.nudThresh2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudThresh2.Name = "nudThresh2"
        Me.nudThresh2.Size = New System.Drawing.Size(96, 23)
        Me.nudThresh2.TabIndex = 17
        Me.nudThresh2.UnitString = ""
        Me.nudThresh2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudThresh3
        '
        Me.nudThresh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudThresh3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudThresh3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThresh3.DecimalPlaces = 2
        Me.nudThresh3.ForeColor = System.Drawing.Color.Black
        Me.nudThresh3.InError = False
        Me.nudThresh3.IsChanged = False
        Me.nudThresh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.nudThresh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudThresh3.Location = New System.Drawing.Point(289, 98)
        Me.nudThresh3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudThresh3.Name = "nudThresh3"
        Me.nudThresh3.Size = New System.Drawing.Size(96, 23)
        Me.nudThresh3.TabIndex = 18
        Me.nudThresh3.UnitString = ""
        Me.nudThresh3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudChannel
        '
        Me.nudChannel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudChannel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudChannel.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.nudChannel.ForeColor = System.Drawing.Color.Black
        Me.nudChannel.InError = False
        Me.nudChannel.IsChanged = False
        Me.nudChannel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.nudChannel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudChannel.Location = New System.Drawing.Point(160, 7)
        Me.nudChannel.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nudChannel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChannel.Name = "nudChannel"
        Me.nudChannel.Size = New System.Drawing.Size(53, 29)
        Me.nudChannel.TabIndex = 14
        Me.nudChannel.UnitString = ""
        Me.nudChannel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSelected
        '
        Me.lblSelected.AutoSize = True
        Me.lblSelected.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSelected.Identifier = Nothing
        Me.lblSelected.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.lblSelected.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblSelected.Location = New System.Drawing.Point(12, 10)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.OverrideColor = True
        Me.lblSelected.Prefix = Nothing
        Me.lblSelected.Size = New System.Drawing.Size(142, 21)
        Me.lblSelected.Suffix = Nothing
        Me.lblSelected.TabIndex = 13
        Me.lblSelected.Text = "Selected Channel"
        '
        'btnPaste
        '
        Me.btnPaste.AutosizeWidthOnText = False
        Me.btnPaste.BackColor = System.Drawing.Color.Transparent
        Me.btnPaste.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnPaste.Enabled = False
        Me.btnPaste.Flash = False
        Me.btnPaste.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnPaste.Identifier = Nothing
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.btnPaste.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnPaste.Location = New System.Drawing.Point(339, 7)
        Me.btnPaste.MenuStyle = False
        Me.btnPaste.MinimumAutosizeWidth = 20
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.PadAutosizeWidth = 5
        Me.btnPaste.Prefix = Nothing
        Me.btnPaste.Selected = False
        Me.btnPaste.Size = New System.Drawing.Size(40, 40)
        Me.btnPaste.Suffix = Nothing
        Me.btnPaste.TabIndex = 12
        Me.btnPaste.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCopy
        '
        Me.btnCopy.AutosizeWidthOnText = False
        Me.btnCopy.BackColor = System.Drawing.Color.Transparent
        Me.btnCopy.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCopy.Flash = False
        Me.btnCopy.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCopy.Identifier = Nothing
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.[On]
        Me.btnCopy.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnCopy.Location = New System.Drawing.Point(295, 7)
        Me.btnCopy.MenuStyle = False
        Me.btnCopy.MinimumAutosizeWidth = 20
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.PadAutosizeWidth = 5
        Me.btnCopy.Prefix = Nothing
        Me.btnCopy.Selected = False
        Me.btnCopy.Size = New System.Drawing.Size(40, 40)
        Me.btnCopy.Suffix = Nothing
        Me.btnCopy.TabIndex = 11
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GasMonitorChannel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.lblDisabled)
        Me.Controls.Add(Me.pnlChannel)
        Me.Controls.Add(Me.nudChannel)
        Me.Controls.Add(Me.lblSelected)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnCopy)
        Me.Name = "GasMonitorChannel"
        Me.Size = New System.Drawing.Size(489, 358)
        Me.pnlChannel.ResumeLayout(False)
        Me.pnlChannel.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        CType(Me.nudRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpRelays.ResumeLayout(False)
        Me.tlpRelays.PerformLayout()
        Me.tlpAlarms.ResumeLayout(False)
        Me.tlpAlarms.PerformLayout()
        CType(Me.nudThresh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThresh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThresh3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpAlarms As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAlarm1 As Renriren.Controls.Label
    Friend WithEvents lblAlarm3 As Renriren.Controls.Label
    Friend WithEvents lblAlarm2 As Renriren.Controls.Label
    Friend WithEvents lblDirection As Renriren.Controls.Label
    Friend WithEvents lblLatching As Renriren.Controls.Label
    Friend WithEvents lblOn As Renriren.Controls.Label
    Friend WithEvents lblValue As Renriren.Controls.Label
    Friend WithEvents cmbDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbDir3 As Renriren.Controls.ComboBox
    Friend WithEvents chkLatch1 As Renriren.Controls.CheckBox
    Friend WithEvents chkLatch2 As Renriren.Controls.CheckBox
    Friend WithEvents chkLatch3 As Renriren.Controls.CheckBox
    Friend WithEvents chkOn1 As Renriren.Controls.CheckBox
    Friend WithEvents chkOn2 As Renriren.Controls.CheckBox
    Friend WithEvents chkOn3 As Renriren.Controls.CheckBox
    Friend WithEvents nudThresh1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThresh2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudThresh3 As Renriren.Controls.NumericUpDown
    Friend WithEvents tlpInfo As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblUnits As Renriren.Controls.Label
    Friend WithEvents lblScale As Renriren.Controls.Label
    Friend WithEvents txtName As Renriren.Controls.TextBox
    Friend WithEvents nudRange As Renriren.Controls.NumericUpDown
    Friend WithEvents nudChannel As Renriren.Controls.NumericUpDown
    Friend WithEvents lblSelected As Renriren.Controls.Label
    Friend WithEvents btnPaste As Renriren.Controls.Button
    Friend WithEvents btnCopy As Renriren.Controls.Button
    Friend WithEvents cmbType As Renriren.Controls.ComboBox
    Friend WithEvents lblType As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents chkFault As Renriren.Controls.CheckBox
    Friend WithEvents tlpRelays As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblFire As Renriren.Controls.Label
    Friend WithEvents lblFireAlarm2 As Renriren.Controls.Label
    Friend WithEvents lblFireAlarm1 As Renriren.Controls.Label
    Friend WithEvents lblFireFault1 As Renriren.Controls.Label
    Friend WithEvents lblFireFault2 As Renriren.Controls.Label
    Friend WithEvents chkFireF1 As Renriren.Controls.CheckBox
    Friend WithEvents chkFireF2 As Renriren.Controls.CheckBox
    Friend WithEvents chkFireA1 As Renriren.Controls.CheckBox
    Friend WithEvents chkFireA2 As Renriren.Controls.CheckBox
    Friend WithEvents pnlChannel As Renriren.Controls.Panel
    Friend WithEvents lblDisabled As Renriren.Controls.Label
    Friend WithEvents txtUnits As Renriren.Controls.TextBox
    Friend WithEvents btnDefault As Renriren.Controls.Button
End Class
