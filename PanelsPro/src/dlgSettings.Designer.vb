<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSettings
    Inherits Renriren.Controls.Dialog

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
        Me.txtOutput = New Renriren.Controls.TextBox()
        Me.btnOutput = New Renriren.Controls.Button()
        Me.cmbLanguage = New Renriren.Controls.ComboBox()
        Me.btnCancel = New Renriren.Controls.Button()
        Me.btnOK = New Renriren.Controls.Button()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.chkDontShow = New Renriren.Controls.CheckBox()
        Me.chkDisableTransitions = New Renriren.Controls.CheckBox()
        Me.tcSettings = New Renriren.Controls.TabControl()
        Me.tpApplication = New Renriren.Controls.TabPage()
        Me.tlpApplication = New Renriren.Controls.TableLayoutPanel()
        Me.chkUpdate = New Renriren.Controls.CheckBox()
        Me.lblLogs = New Renriren.Controls.Label()
        Me.lblMaxLogs = New Renriren.Controls.Label()
        Me.nudMaxLogs = New Renriren.Controls.NumericUpDown()
        Me.chkKeepAlive = New Renriren.Controls.CheckBox()
        Me.lblTheme = New Renriren.Controls.Label()
        Me.cmbTheme = New Renriren.Controls.ComboBox()
        Me.tpScan = New Renriren.Controls.TabPage()
        Me.tlpScanning = New Renriren.Controls.TableLayoutPanel()
        Me.grpBehaviour = New Renriren.Controls.GroupBox()
        Me.tlpBehaviour = New Renriren.Controls.TableLayoutPanel()
        Me.chkScanOnStartup = New Renriren.Controls.CheckBox()
        Me.chkAutoFirst = New Renriren.Controls.CheckBox()
        Me.chkStopScan = New Renriren.Controls.CheckBox()
        Me.tpLocalisation = New Renriren.Controls.TabPage()
        Me.tlpLocalisation = New Renriren.Controls.TableLayoutPanel()
        Me.lblLanguage = New Renriren.Controls.Label()
        Me.lblTemp = New Renriren.Controls.Label()
        Me.radCelsius = New Renriren.Controls.RadioButton()
        Me.lblCelsius = New Renriren.Controls.Label()
        Me.radFahrenheit = New Renriren.Controls.RadioButton()
        Me.lblFahrenheit = New Renriren.Controls.Label()
        Me.tpReporting = New Renriren.Controls.TabPage()
        Me.tlpReporting = New Renriren.Controls.TableLayoutPanel()
        Me.txtConformity = New Renriren.Controls.TextBox()
        Me.lblConformity = New Renriren.Controls.Label()
        Me.txtLogo = New Renriren.Controls.TextBox()
        Me.lblLogo = New Renriren.Controls.Label()
        Me.lblWebsite = New Renriren.Controls.Label()
        Me.txtAddress = New Renriren.Controls.TextBox()
        Me.lblAddress = New Renriren.Controls.Label()
        Me.lblCompany = New Renriren.Controls.Label()
        Me.txtCompany = New Renriren.Controls.TextBox()
        Me.lblPhone = New Renriren.Controls.Label()
        Me.txtPhone = New Renriren.Controls.TextBox()
        Me.lblEmail = New Renriren.Controls.Label()
        Me.txtEmail = New Renriren.Controls.TextBox()
        Me.txtWebsite = New Renriren.Controls.TextBox()
        Me.btnLogo = New Renriren.Controls.Button()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnlDialog.SuspendLayout()
        Me.tcSettings.SuspendLayout()
        Me.tpApplication.SuspendLayout()
        Me.tlpApplication.SuspendLayout()
        CType(Me.nudMaxLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpScan.SuspendLayout()
        Me.tlpScanning.SuspendLayout()
        Me.grpBehaviour.SuspendLayout()
        Me.tlpBehaviour.SuspendLayout()
        Me.tpLocalisation.SuspendLayout()
        Me.tlpLocalisation.SuspendLayout()
        Me.tpReporting.SuspendLayout()
        Me.tlpReporting.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDialog
        '
        Me.pnlDialog.Controls.Add(Me.tcSettings)
        Me.pnlDialog.Controls.Add(Me.btnCancel)
        Me.pnlDialog.Controls.Add(Me.btnOK)
        Me.pnlDialog.Size = New System.Drawing.Size(577, 476)
        Me.pnlDialog.Controls.SetChildIndex(Me.btnOK, 0)
        Me.pnlDialog.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.pnlDialog.Controls.SetChildIndex(Me.tcSettings, 0)
        '
        'txtOutput
        '
        Me.txtOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOutput.Identifier = Nothing
        Me.txtOutput.IsChanged = False
        Me.txtOutput.IsError = False
        Me.txtOutput.IsReadOnly = False
        Me.txtOutput.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtOutput.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtOutput.Location = New System.Drawing.Point(23, 36)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Prefix = Nothing
        Me.txtOutput.Size = New System.Drawing.Size(355, 22)
        Me.txtOutput.Suffix = Nothing
        Me.txtOutput.TabIndex = 6
        '
        'btnOutput
        '
        Me.btnOutput.AutosizeWidthOnText = False
        Me.btnOutput.BackColor = System.Drawing.Color.Transparent
        Me.btnOutput.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOutput.Flash = False
        Me.btnOutput.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnOutput.Identifier = Nothing
        Me.btnOutput.Image = Nothing
        Me.btnOutput.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnOutput.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.btnOutput.Location = New System.Drawing.Point(384, 36)
        Me.btnOutput.MenuStyle = False
        Me.btnOutput.MinimumAutosizeWidth = 20
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.PadAutosizeWidth = 5
        Me.btnOutput.Prefix = Nothing
        Me.btnOutput.Selected = False
        Me.btnOutput.Size = New System.Drawing.Size(22, 22)
        Me.btnOutput.Suffix = Nothing
        Me.btnOutput.TabIndex = 7
        Me.btnOutput.Text = "..."
        Me.btnOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLanguage
        '
        Me.tlpLocalisation.SetColumnSpan(Me.cmbLanguage, 2)
        Me.cmbLanguage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.IsChanged = False
        Me.cmbLanguage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbLanguage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.cmbLanguage.Location = New System.Drawing.Point(23, 36)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.SelectedTag = Nothing
        Me.cmbLanguage.Size = New System.Drawing.Size(147, 23)
        Me.cmbLanguage.TabIndex = 8
        Me.cmbLanguage.TextInputIsAllowed = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.btnCancel.Location = New System.Drawing.Point(399, 436)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(80, 30)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutosizeWidthOnText = False
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOK.Flash = False
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnOK.Identifier = "OK"
        Me.btnOK.Image = Nothing
        Me.btnOK.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnOK.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.btnOK.Location = New System.Drawing.Point(485, 436)
        Me.btnOK.MenuStyle = False
        Me.btnOK.MinimumAutosizeWidth = 20
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PadAutosizeWidth = 5
        Me.btnOK.Prefix = Nothing
        Me.btnOK.Selected = False
        Me.btnOK.Size = New System.Drawing.Size(80, 30)
        Me.btnOK.Suffix = Nothing
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDontShow
        '
        Me.chkDontShow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkDontShow.Identifier = "DontShowInfo"
        Me.chkDontShow.IsChanged = False
        Me.chkDontShow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkDontShow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.chkDontShow.Location = New System.Drawing.Point(20, 144)
        Me.chkDontShow.Margin = New System.Windows.Forms.Padding(0)
        Me.chkDontShow.Name = "chkDontShow"
        Me.chkDontShow.PartnerLabel = Nothing
        Me.chkDontShow.Prefix = Nothing
        Me.chkDontShow.Size = New System.Drawing.Size(355, 35)
        Me.chkDontShow.Suffix = Nothing
        Me.chkDontShow.TabIndex = 17
        Me.chkDontShow.Text = "Reset suppressed dialogs."
        Me.chkDontShow.UseVisualStyleBackColor = False
        Me.chkDontShow.WordWrap = False
        '
        'chkDisableTransitions
        '
        Me.chkDisableTransitions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkDisableTransitions.Identifier = "DisableTransitionsInfo"
        Me.chkDisableTransitions.IsChanged = False
        Me.chkDisableTransitions.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkDisableTransitions.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.chkDisableTransitions.Location = New System.Drawing.Point(20, 109)
        Me.chkDisableTransitions.Margin = New System.Windows.Forms.Padding(0)
        Me.chkDisableTransitions.Name = "chkDisableTransitions"
        Me.chkDisableTransitions.PartnerLabel = Nothing
        Me.chkDisableTransitions.Prefix = Nothing
        Me.chkDisableTransitions.Size = New System.Drawing.Size(355, 35)
        Me.chkDisableTransitions.Suffix = Nothing
        Me.chkDisableTransitions.TabIndex = 18
        Me.chkDisableTransitions.Text = "Disable transitions. Use this option on slow machines for better performance."
        Me.chkDisableTransitions.UseVisualStyleBackColor = False
        Me.chkDisableTransitions.WordWrap = False
        '
        'tcSettings
        '
        Me.tcSettings.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tcSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcSettings.Controls.Add(Me.tpApplication)
        Me.tcSettings.Controls.Add(Me.tpScan)
        Me.tcSettings.Controls.Add(Me.tpLocalisation)
        Me.tcSettings.Controls.Add(Me.tpReporting)
        Me.tcSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.tcSettings.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tcSettings.ItemSize = New System.Drawing.Size(30, 120)
        Me.tcSettings.Location = New System.Drawing.Point(-1, 28)
        Me.tcSettings.Multiline = True
        Me.tcSettings.Name = "tcSettings"
        Me.tcSettings.SelectedIndex = 0
        Me.tcSettings.Size = New System.Drawing.Size(575, 402)
        Me.tcSettings.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcSettings.TabChangeLock = False
        Me.tcSettings.TabIndex = 19
        Me.tcSettings.TextAlign = System.Drawing.StringAlignment.Near
        '
        'tpApplication
        '
        Me.tpApplication.Controls.Add(Me.tlpApplication)
        Me.tpApplication.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tpApplication.Identifier = 0
        Me.tpApplication.Location = New System.Drawing.Point(124, 4)
        Me.tpApplication.Name = "tpApplication"
        Me.tpApplication.Padding = New System.Windows.Forms.Padding(3)
        Me.tpApplication.Prefix = Nothing
        Me.tpApplication.Size = New System.Drawing.Size(447, 394)
        Me.tpApplication.Suffix = Nothing
        Me.tpApplication.TabIndex = 0
        Me.tpApplication.Text = "Application"
        Me.tpApplication.TxtIdentifier = "Application"
        Me.tpApplication.UseVisualStyleBackColor = True
        '
        'tlpApplication
        '
        Me.tlpApplication.ColumnCount = 2
        Me.tlpApplication.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpApplication.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpApplication.Controls.Add(Me.chkUpdate, 0, 7)
        Me.tlpApplication.Controls.Add(Me.lblLogs, 0, 0)
        Me.tlpApplication.Controls.Add(Me.txtOutput, 0, 1)
        Me.tlpApplication.Controls.Add(Me.btnOutput, 1, 1)
        Me.tlpApplication.Controls.Add(Me.lblMaxLogs, 0, 2)
        Me.tlpApplication.Controls.Add(Me.nudMaxLogs, 0, 3)
        Me.tlpApplication.Controls.Add(Me.chkDisableTransitions, 0, 4)
        Me.tlpApplication.Controls.Add(Me.chkDontShow, 0, 5)
        Me.tlpApplication.Controls.Add(Me.chkKeepAlive, 0, 6)
        Me.tlpApplication.Controls.Add(Me.lblTheme, 0, 9)
        Me.tlpApplication.Controls.Add(Me.cmbTheme, 0, 10)
        Me.tlpApplication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpApplication.Location = New System.Drawing.Point(3, 3)
        Me.tlpApplication.Name = "tlpApplication"
        Me.tlpApplication.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpApplication.RowCount = 11
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApplication.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpApplication.Size = New System.Drawing.Size(441, 388)
        Me.tlpApplication.TabIndex = 19
        '
        'chkUpdate
        '
        Me.chkUpdate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkUpdate.Identifier = "CheckForUpdatesOption"
        Me.chkUpdate.IsChanged = False
        Me.chkUpdate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkUpdate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.chkUpdate.Location = New System.Drawing.Point(20, 214)
        Me.chkUpdate.Margin = New System.Windows.Forms.Padding(0)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.PartnerLabel = Nothing
        Me.chkUpdate.Prefix = Nothing
        Me.tlpApplication.SetRowSpan(Me.chkUpdate, 2)
        Me.chkUpdate.Size = New System.Drawing.Size(355, 35)
        Me.chkUpdate.Suffix = Nothing
        Me.chkUpdate.TabIndex = 26
        Me.chkUpdate.Text = "Check for updates at startup."
        Me.chkUpdate.UseVisualStyleBackColor = False
        Me.chkUpdate.WordWrap = False
        '
        'lblLogs
        '
        Me.lblLogs.AutoSize = True
        Me.lblLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogs.Identifier = "LogFolder"
        Me.lblLogs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLogs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblLogs.Location = New System.Drawing.Point(23, 20)
        Me.lblLogs.Name = "lblLogs"
        Me.lblLogs.OverrideColor = True
        Me.lblLogs.Prefix = Nothing
        Me.lblLogs.Size = New System.Drawing.Size(355, 13)
        Me.lblLogs.Suffix = Nothing
        Me.lblLogs.TabIndex = 19
        Me.lblLogs.Text = "Output logging folder:"
        '
        'lblMaxLogs
        '
        Me.lblMaxLogs.AutoSize = True
        Me.lblMaxLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMaxLogs.Identifier = "MaxLogsCount"
        Me.lblMaxLogs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblMaxLogs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblMaxLogs.Location = New System.Drawing.Point(23, 61)
        Me.lblMaxLogs.Name = "lblMaxLogs"
        Me.lblMaxLogs.OverrideColor = True
        Me.lblMaxLogs.Prefix = Nothing
        Me.lblMaxLogs.Size = New System.Drawing.Size(355, 13)
        Me.lblMaxLogs.Suffix = Nothing
        Me.lblMaxLogs.TabIndex = 21
        Me.lblMaxLogs.Text = "Maximum Number of Log Files"
        '
        'nudMaxLogs
        '
        Me.nudMaxLogs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMaxLogs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMaxLogs.ForeColor = System.Drawing.Color.Black
        Me.nudMaxLogs.InError = False
        Me.nudMaxLogs.IsChanged = False
        Me.nudMaxLogs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.nudMaxLogs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.nudMaxLogs.Location = New System.Drawing.Point(23, 77)
        Me.nudMaxLogs.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.nudMaxLogs.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudMaxLogs.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudMaxLogs.Name = "nudMaxLogs"
        Me.nudMaxLogs.Size = New System.Drawing.Size(53, 22)
        Me.nudMaxLogs.TabIndex = 22
        Me.nudMaxLogs.UnitString = ""
        Me.nudMaxLogs.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'chkKeepAlive
        '
        Me.chkKeepAlive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkKeepAlive.Identifier = "KeepAliveInfo"
        Me.chkKeepAlive.IsChanged = False
        Me.chkKeepAlive.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkKeepAlive.LicenseType = Renriren.Controls.LicenseManager.LicenseType.LITE_ALL
        Me.chkKeepAlive.Location = New System.Drawing.Point(20, 179)
        Me.chkKeepAlive.Margin = New System.Windows.Forms.Padding(0)
        Me.chkKeepAlive.Name = "chkKeepAlive"
        Me.chkKeepAlive.PartnerLabel = Nothing
        Me.chkKeepAlive.Prefix = Nothing
        Me.chkKeepAlive.Size = New System.Drawing.Size(355, 35)
        Me.chkKeepAlive.Suffix = Nothing
        Me.chkKeepAlive.TabIndex = 20
        Me.chkKeepAlive.Text = "Enable keep-alive function."
        Me.chkKeepAlive.UseVisualStyleBackColor = False
        Me.chkKeepAlive.WordWrap = False
        '
        'lblTheme
        '
        Me.lblTheme.AutoSize = True
        Me.lblTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTheme.Identifier = "ColourTheme"
        Me.lblTheme.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTheme.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblTheme.Location = New System.Drawing.Point(23, 249)
        Me.lblTheme.Name = "lblTheme"
        Me.lblTheme.OverrideColor = True
        Me.lblTheme.Prefix = Nothing
        Me.lblTheme.Size = New System.Drawing.Size(355, 13)
        Me.lblTheme.Suffix = Nothing
        Me.lblTheme.TabIndex = 23
        Me.lblTheme.Text = "Colour Theme:"
        '
        'cmbTheme
        '
        Me.tlpApplication.SetColumnSpan(Me.cmbTheme, 2)
        Me.cmbTheme.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTheme.FormattingEnabled = True
        Me.cmbTheme.IsChanged = False
        Me.cmbTheme.Items.AddRange(New Object() {"Deutsch", "English", "Español", "Español Latinoamericano", "Français", "Italiano", "Nederlands", "Polski", "Português Brasileiro"})
        Me.cmbTheme.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbTheme.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.cmbTheme.Location = New System.Drawing.Point(23, 265)
        Me.cmbTheme.Name = "cmbTheme"
        Me.cmbTheme.SelectedTag = Nothing
        Me.cmbTheme.Size = New System.Drawing.Size(147, 23)
        Me.cmbTheme.TabIndex = 24
        Me.cmbTheme.TextInputIsAllowed = False
        '
        'tpScan
        '
        Me.tpScan.Controls.Add(Me.tlpScanning)
        Me.tpScan.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tpScan.Identifier = 0
        Me.tpScan.Location = New System.Drawing.Point(124, 4)
        Me.tpScan.Name = "tpScan"
        Me.tpScan.Padding = New System.Windows.Forms.Padding(3)
        Me.tpScan.Prefix = Nothing
        Me.tpScan.Size = New System.Drawing.Size(447, 394)
        Me.tpScan.Suffix = Nothing
        Me.tpScan.TabIndex = 3
        Me.tpScan.Text = "Scanning"
        Me.tpScan.TxtIdentifier = "Scanning"
        Me.tpScan.UseVisualStyleBackColor = True
        '
        'tlpScanning
        '
        Me.tlpScanning.ColumnCount = 3
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpScanning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpScanning.Controls.Add(Me.grpBehaviour, 0, 0)
        Me.tlpScanning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpScanning.Location = New System.Drawing.Point(3, 3)
        Me.tlpScanning.Name = "tlpScanning"
        Me.tlpScanning.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpScanning.RowCount = 2
        Me.tlpScanning.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpScanning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpScanning.Size = New System.Drawing.Size(441, 388)
        Me.tlpScanning.TabIndex = 22
        '
        'grpBehaviour
        '
        Me.grpBehaviour.Collapsable = False
        Me.grpBehaviour.Collapsed = False
        Me.tlpScanning.SetColumnSpan(Me.grpBehaviour, 3)
        Me.grpBehaviour.Controls.Add(Me.tlpBehaviour)
        Me.grpBehaviour.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBehaviour.ForeColor = System.Drawing.Color.Black
        Me.grpBehaviour.Identifier = "Behaviour"
        Me.grpBehaviour.ListStyle = False
        Me.grpBehaviour.Location = New System.Drawing.Point(23, 23)
        Me.grpBehaviour.Name = "grpBehaviour"
        Me.grpBehaviour.Prefix = Nothing
        Me.grpBehaviour.Size = New System.Drawing.Size(395, 153)
        Me.grpBehaviour.Suffix = Nothing
        Me.grpBehaviour.TabIndex = 20
        Me.grpBehaviour.TabStop = False
        Me.grpBehaviour.Text = "Behaviour"
        '
        'tlpBehaviour
        '
        Me.tlpBehaviour.ColumnCount = 1
        Me.tlpBehaviour.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBehaviour.Controls.Add(Me.chkScanOnStartup, 0, 0)
        Me.tlpBehaviour.Controls.Add(Me.chkAutoFirst, 0, 2)
        Me.tlpBehaviour.Controls.Add(Me.chkStopScan, 0, 1)
        Me.tlpBehaviour.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBehaviour.Location = New System.Drawing.Point(3, 18)
        Me.tlpBehaviour.Name = "tlpBehaviour"
        Me.tlpBehaviour.RowCount = 3
        Me.tlpBehaviour.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpBehaviour.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpBehaviour.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpBehaviour.Size = New System.Drawing.Size(389, 132)
        Me.tlpBehaviour.TabIndex = 20
        '
        'chkScanOnStartup
        '
        Me.chkScanOnStartup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkScanOnStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkScanOnStartup.Identifier = "StartupScanInfo"
        Me.chkScanOnStartup.IsChanged = False
        Me.chkScanOnStartup.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkScanOnStartup.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.chkScanOnStartup.Location = New System.Drawing.Point(3, 3)
        Me.chkScanOnStartup.Name = "chkScanOnStartup"
        Me.chkScanOnStartup.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkScanOnStartup.PartnerLabel = Nothing
        Me.chkScanOnStartup.Prefix = Nothing
        Me.chkScanOnStartup.Size = New System.Drawing.Size(383, 38)
        Me.chkScanOnStartup.Suffix = Nothing
        Me.chkScanOnStartup.TabIndex = 18
        Me.chkScanOnStartup.Text = "Automatically perform a scan upon application startup."
        Me.chkScanOnStartup.UseVisualStyleBackColor = False
        Me.chkScanOnStartup.WordWrap = False
        '
        'chkAutoFirst
        '
        Me.chkAutoFirst.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAutoFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAutoFirst.Identifier = "AutoFirstInfo"
        Me.chkAutoFirst.IsChanged = False
        Me.chkAutoFirst.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkAutoFirst.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.chkAutoFirst.Location = New System.Drawing.Point(3, 91)
        Me.chkAutoFirst.Name = "chkAutoFirst"
        Me.chkAutoFirst.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkAutoFirst.PartnerLabel = Nothing
        Me.chkAutoFirst.Prefix = Nothing
        Me.chkAutoFirst.Size = New System.Drawing.Size(383, 38)
        Me.chkAutoFirst.Suffix = Nothing
        Me.chkAutoFirst.TabIndex = 19
        Me.chkAutoFirst.Text = "Automatically select first detected device."
        Me.chkAutoFirst.UseVisualStyleBackColor = False
        Me.chkAutoFirst.WordWrap = False
        '
        'chkStopScan
        '
        Me.chkStopScan.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkStopScan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkStopScan.Identifier = "StopScanInfo"
        Me.chkStopScan.IsChanged = False
        Me.chkStopScan.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkStopScan.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.chkStopScan.Location = New System.Drawing.Point(3, 47)
        Me.chkStopScan.Name = "chkStopScan"
        Me.chkStopScan.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.chkStopScan.PartnerLabel = Nothing
        Me.chkStopScan.Prefix = Nothing
        Me.chkStopScan.Size = New System.Drawing.Size(383, 38)
        Me.chkStopScan.Suffix = Nothing
        Me.chkStopScan.TabIndex = 17
        Me.chkStopScan.Text = "Stop device scan after first detected device."
        Me.chkStopScan.UseVisualStyleBackColor = False
        Me.chkStopScan.WordWrap = False
        '
        'tpLocalisation
        '
        Me.tpLocalisation.Controls.Add(Me.tlpLocalisation)
        Me.tpLocalisation.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tpLocalisation.Identifier = 0
        Me.tpLocalisation.Location = New System.Drawing.Point(124, 4)
        Me.tpLocalisation.Name = "tpLocalisation"
        Me.tpLocalisation.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLocalisation.Prefix = Nothing
        Me.tpLocalisation.Size = New System.Drawing.Size(447, 394)
        Me.tpLocalisation.Suffix = Nothing
        Me.tpLocalisation.TabIndex = 1
        Me.tpLocalisation.Text = "Localisation"
        Me.tpLocalisation.TxtIdentifier = "Localisation"
        Me.tpLocalisation.UseVisualStyleBackColor = True
        '
        'tlpLocalisation
        '
        Me.tlpLocalisation.ColumnCount = 2
        Me.tlpLocalisation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLocalisation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLocalisation.Controls.Add(Me.cmbLanguage, 0, 1)
        Me.tlpLocalisation.Controls.Add(Me.lblLanguage, 0, 0)
        Me.tlpLocalisation.Controls.Add(Me.lblTemp, 0, 2)
        Me.tlpLocalisation.Controls.Add(Me.radCelsius, 0, 3)
        Me.tlpLocalisation.Controls.Add(Me.radFahrenheit, 0, 4)
        Me.tlpLocalisation.Controls.Add(Me.lblCelsius, 1, 3)
        Me.tlpLocalisation.Controls.Add(Me.lblFahrenheit, 1, 4)
        Me.tlpLocalisation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLocalisation.Location = New System.Drawing.Point(3, 3)
        Me.tlpLocalisation.Name = "tlpLocalisation"
        Me.tlpLocalisation.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpLocalisation.RowCount = 6
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLocalisation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLocalisation.Size = New System.Drawing.Size(441, 388)
        Me.tlpLocalisation.TabIndex = 20
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.tlpLocalisation.SetColumnSpan(Me.lblLanguage, 2)
        Me.lblLanguage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLanguage.Identifier = "SelectLanguage"
        Me.lblLanguage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLanguage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblLanguage.Location = New System.Drawing.Point(23, 20)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.OverrideColor = True
        Me.lblLanguage.Prefix = Nothing
        Me.lblLanguage.Size = New System.Drawing.Size(395, 13)
        Me.lblLanguage.Suffix = ":"
        Me.lblLanguage.TabIndex = 9
        Me.lblLanguage.Text = "Select language:"
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.tlpLocalisation.SetColumnSpan(Me.lblTemp, 2)
        Me.lblTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTemp.Identifier = "ShowTemperature"
        Me.lblTemp.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblTemp.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblTemp.Location = New System.Drawing.Point(23, 72)
        Me.lblTemp.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.OverrideColor = True
        Me.lblTemp.Prefix = Nothing
        Me.lblTemp.Size = New System.Drawing.Size(395, 13)
        Me.lblTemp.Suffix = ":"
        Me.lblTemp.TabIndex = 10
        Me.lblTemp.Text = "Show Temperatures in:"
        '
        'radCelsius
        '
        Me.radCelsius.AutoSize = True
        Me.radCelsius.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radCelsius.GroupName = "Group"
        Me.radCelsius.GroupNameLevel = Renriren.Controls.RadioButton.Level.Form
        Me.radCelsius.Identifier = Nothing
        Me.radCelsius.IsChanged = False
        Me.radCelsius.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.radCelsius.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.radCelsius.Location = New System.Drawing.Point(23, 88)
        Me.radCelsius.Name = "radCelsius"
        Me.radCelsius.PartnerLabel = Me.lblCelsius
        Me.radCelsius.Prefix = Nothing
        Me.radCelsius.Size = New System.Drawing.Size(15, 14)
        Me.radCelsius.Suffix = Nothing
        Me.radCelsius.TabIndex = 11
        Me.radCelsius.UseVisualStyleBackColor = True
        '
        'lblCelsius
        '
        Me.lblCelsius.AutoSize = True
        Me.lblCelsius.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCelsius.Identifier = "Celsius"
        Me.lblCelsius.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblCelsius.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblCelsius.Location = New System.Drawing.Point(44, 85)
        Me.lblCelsius.Name = "lblCelsius"
        Me.lblCelsius.OverrideColor = True
        Me.lblCelsius.Prefix = Nothing
        Me.lblCelsius.Size = New System.Drawing.Size(374, 20)
        Me.lblCelsius.Suffix = ""
        Me.lblCelsius.TabIndex = 13
        Me.lblCelsius.Text = "Celsius (°C)"
        Me.lblCelsius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'radFahrenheit
        '
        Me.radFahrenheit.AutoSize = True
        Me.radFahrenheit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radFahrenheit.GroupName = "Group"
        Me.radFahrenheit.GroupNameLevel = Renriren.Controls.RadioButton.Level.Form
        Me.radFahrenheit.Identifier = "Fahrenheit"
        Me.radFahrenheit.IsChanged = False
        Me.radFahrenheit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.radFahrenheit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.radFahrenheit.Location = New System.Drawing.Point(23, 108)
        Me.radFahrenheit.Name = "radFahrenheit"
        Me.radFahrenheit.PartnerLabel = Me.lblFahrenheit
        Me.radFahrenheit.Prefix = Nothing
        Me.radFahrenheit.Size = New System.Drawing.Size(15, 14)
        Me.radFahrenheit.Suffix = Nothing
        Me.radFahrenheit.TabIndex = 12
        Me.radFahrenheit.UseVisualStyleBackColor = True
        '
        'lblFahrenheit
        '
        Me.lblFahrenheit.AutoSize = True
        Me.lblFahrenheit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFahrenheit.Identifier = ""
        Me.lblFahrenheit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblFahrenheit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblFahrenheit.Location = New System.Drawing.Point(44, 105)
        Me.lblFahrenheit.Name = "lblFahrenheit"
        Me.lblFahrenheit.OverrideColor = True
        Me.lblFahrenheit.Prefix = Nothing
        Me.lblFahrenheit.Size = New System.Drawing.Size(374, 20)
        Me.lblFahrenheit.Suffix = ""
        Me.lblFahrenheit.TabIndex = 14
        Me.lblFahrenheit.Text = "Fahrenheit (°F)"
        Me.lblFahrenheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpReporting
        '
        Me.tpReporting.Controls.Add(Me.tlpReporting)
        Me.tpReporting.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tpReporting.Identifier = 0
        Me.tpReporting.Location = New System.Drawing.Point(124, 4)
        Me.tpReporting.Name = "tpReporting"
        Me.tpReporting.Padding = New System.Windows.Forms.Padding(3)
        Me.tpReporting.Prefix = Nothing
        Me.tpReporting.Size = New System.Drawing.Size(447, 394)
        Me.tpReporting.Suffix = Nothing
        Me.tpReporting.TabIndex = 5
        Me.tpReporting.Text = "Reports"
        Me.tpReporting.TxtIdentifier = "Reports"
        Me.tpReporting.UseVisualStyleBackColor = True
        '
        'tlpReporting
        '
        Me.tlpReporting.ColumnCount = 3
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReporting.Controls.Add(Me.txtConformity, 1, 6)
        Me.tlpReporting.Controls.Add(Me.lblConformity, 0, 6)
        Me.tlpReporting.Controls.Add(Me.txtLogo, 1, 5)
        Me.tlpReporting.Controls.Add(Me.lblLogo, 0, 5)
        Me.tlpReporting.Controls.Add(Me.lblWebsite, 0, 4)
        Me.tlpReporting.Controls.Add(Me.txtAddress, 1, 1)
        Me.tlpReporting.Controls.Add(Me.lblAddress, 0, 1)
        Me.tlpReporting.Controls.Add(Me.lblCompany, 0, 0)
        Me.tlpReporting.Controls.Add(Me.txtCompany, 1, 0)
        Me.tlpReporting.Controls.Add(Me.lblPhone, 0, 2)
        Me.tlpReporting.Controls.Add(Me.txtPhone, 1, 2)
        Me.tlpReporting.Controls.Add(Me.lblEmail, 0, 3)
        Me.tlpReporting.Controls.Add(Me.txtEmail, 1, 3)
        Me.tlpReporting.Controls.Add(Me.txtWebsite, 1, 4)
        Me.tlpReporting.Controls.Add(Me.btnLogo, 2, 5)
        Me.tlpReporting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReporting.Location = New System.Drawing.Point(3, 3)
        Me.tlpReporting.Name = "tlpReporting"
        Me.tlpReporting.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpReporting.RowCount = 7
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpReporting.Size = New System.Drawing.Size(441, 388)
        Me.tlpReporting.TabIndex = 0
        '
        'txtConformity
        '
        Me.txtConformity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtConformity, 2)
        Me.txtConformity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConformity.Identifier = Nothing
        Me.txtConformity.IsChanged = False
        Me.txtConformity.IsError = False
        Me.txtConformity.IsReadOnly = False
        Me.txtConformity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtConformity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtConformity.Location = New System.Drawing.Point(123, 250)
        Me.txtConformity.Multiline = True
        Me.txtConformity.Name = "txtConformity"
        Me.txtConformity.Prefix = Nothing
        Me.txtConformity.Size = New System.Drawing.Size(295, 115)
        Me.txtConformity.Suffix = Nothing
        Me.txtConformity.TabIndex = 14
        '
        'lblConformity
        '
        Me.lblConformity.AutoSize = True
        Me.lblConformity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConformity.Identifier = "StatementOfConformity"
        Me.lblConformity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblConformity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblConformity.Location = New System.Drawing.Point(23, 252)
        Me.lblConformity.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblConformity.Name = "lblConformity"
        Me.lblConformity.OverrideColor = True
        Me.lblConformity.Prefix = Nothing
        Me.lblConformity.Size = New System.Drawing.Size(94, 116)
        Me.lblConformity.Suffix = Nothing
        Me.lblConformity.TabIndex = 13
        Me.lblConformity.Text = "Statement of Conformity"
        Me.lblConformity.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLogo
        '
        Me.txtLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLogo.Identifier = Nothing
        Me.txtLogo.IsChanged = False
        Me.txtLogo.IsError = False
        Me.txtLogo.IsReadOnly = False
        Me.txtLogo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtLogo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtLogo.Location = New System.Drawing.Point(123, 222)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Prefix = Nothing
        Me.txtLogo.Size = New System.Drawing.Size(267, 22)
        Me.txtLogo.Suffix = Nothing
        Me.txtLogo.TabIndex = 11
        '
        'lblLogo
        '
        Me.lblLogo.AutoSize = True
        Me.lblLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLogo.Identifier = "ReportLogo"
        Me.lblLogo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblLogo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblLogo.Location = New System.Drawing.Point(23, 224)
        Me.lblLogo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.OverrideColor = True
        Me.lblLogo.Prefix = Nothing
        Me.lblLogo.Size = New System.Drawing.Size(94, 23)
        Me.lblLogo.Suffix = Nothing
        Me.lblLogo.TabIndex = 10
        Me.lblLogo.Text = "Logo"
        Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWebsite.Identifier = "ReportWebsite"
        Me.lblWebsite.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblWebsite.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblWebsite.Location = New System.Drawing.Point(23, 196)
        Me.lblWebsite.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.OverrideColor = True
        Me.lblWebsite.Prefix = Nothing
        Me.lblWebsite.Size = New System.Drawing.Size(94, 23)
        Me.lblWebsite.Suffix = Nothing
        Me.lblWebsite.TabIndex = 8
        Me.lblWebsite.Text = "Website"
        Me.lblWebsite.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtAddress, 2)
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Identifier = Nothing
        Me.txtAddress.IsChanged = False
        Me.txtAddress.IsError = False
        Me.txtAddress.IsReadOnly = False
        Me.txtAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtAddress.Location = New System.Drawing.Point(123, 51)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Prefix = Nothing
        Me.txtAddress.Size = New System.Drawing.Size(295, 81)
        Me.txtAddress.Suffix = Nothing
        Me.txtAddress.TabIndex = 3
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddress.Identifier = "ReportAddress"
        Me.lblAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblAddress.Location = New System.Drawing.Point(23, 53)
        Me.lblAddress.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.OverrideColor = True
        Me.lblAddress.Prefix = Nothing
        Me.lblAddress.Size = New System.Drawing.Size(94, 82)
        Me.lblAddress.Suffix = Nothing
        Me.lblAddress.TabIndex = 2
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCompany.Identifier = "ReportCompany"
        Me.lblCompany.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblCompany.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblCompany.Location = New System.Drawing.Point(23, 25)
        Me.lblCompany.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.OverrideColor = True
        Me.lblCompany.Prefix = Nothing
        Me.lblCompany.Size = New System.Drawing.Size(94, 23)
        Me.lblCompany.Suffix = Nothing
        Me.lblCompany.TabIndex = 0
        Me.lblCompany.Text = "Company"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCompany
        '
        Me.txtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtCompany, 2)
        Me.txtCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCompany.Identifier = Nothing
        Me.txtCompany.IsChanged = False
        Me.txtCompany.IsError = False
        Me.txtCompany.IsReadOnly = False
        Me.txtCompany.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtCompany.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtCompany.Location = New System.Drawing.Point(123, 23)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Prefix = Nothing
        Me.txtCompany.Size = New System.Drawing.Size(295, 22)
        Me.txtCompany.Suffix = Nothing
        Me.txtCompany.TabIndex = 1
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPhone.Identifier = "ReportTelephone"
        Me.lblPhone.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblPhone.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblPhone.Location = New System.Drawing.Point(23, 140)
        Me.lblPhone.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.OverrideColor = True
        Me.lblPhone.Prefix = Nothing
        Me.lblPhone.Size = New System.Drawing.Size(94, 23)
        Me.lblPhone.Suffix = Nothing
        Me.lblPhone.TabIndex = 4
        Me.lblPhone.Text = "Telephone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPhone
        '
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtPhone, 2)
        Me.txtPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhone.Identifier = Nothing
        Me.txtPhone.IsChanged = False
        Me.txtPhone.IsError = False
        Me.txtPhone.IsReadOnly = False
        Me.txtPhone.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtPhone.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtPhone.Location = New System.Drawing.Point(123, 138)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Prefix = Nothing
        Me.txtPhone.Size = New System.Drawing.Size(295, 22)
        Me.txtPhone.Suffix = Nothing
        Me.txtPhone.TabIndex = 5
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.Identifier = "ReportEmail"
        Me.lblEmail.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblEmail.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.lblEmail.Location = New System.Drawing.Point(23, 168)
        Me.lblEmail.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.OverrideColor = True
        Me.lblEmail.Prefix = Nothing
        Me.lblEmail.Size = New System.Drawing.Size(94, 23)
        Me.lblEmail.Suffix = Nothing
        Me.lblEmail.TabIndex = 6
        Me.lblEmail.Text = "Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtEmail, 2)
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Identifier = Nothing
        Me.txtEmail.IsChanged = False
        Me.txtEmail.IsError = False
        Me.txtEmail.IsReadOnly = False
        Me.txtEmail.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtEmail.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtEmail.Location = New System.Drawing.Point(123, 166)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Prefix = Nothing
        Me.txtEmail.Size = New System.Drawing.Size(295, 22)
        Me.txtEmail.Suffix = Nothing
        Me.txtEmail.TabIndex = 7
        '
        'txtWebsite
        '
        Me.txtWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpReporting.SetColumnSpan(Me.txtWebsite, 2)
        Me.txtWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWebsite.Identifier = Nothing
        Me.txtWebsite.IsChanged = False
        Me.txtWebsite.IsError = False
        Me.txtWebsite.IsReadOnly = False
        Me.txtWebsite.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtWebsite.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.txtWebsite.Location = New System.Drawing.Point(123, 194)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Prefix = Nothing
        Me.txtWebsite.Size = New System.Drawing.Size(295, 22)
        Me.txtWebsite.Suffix = Nothing
        Me.txtWebsite.TabIndex = 9
        '
        'btnLogo
        '
        Me.btnLogo.AutosizeWidthOnText = False
        Me.btnLogo.BackColor = System.Drawing.Color.Transparent
        Me.btnLogo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnLogo.Flash = False
        Me.btnLogo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnLogo.Identifier = Nothing
        Me.btnLogo.Image = Nothing
        Me.btnLogo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnLogo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Fixed
        Me.btnLogo.Location = New System.Drawing.Point(396, 222)
        Me.btnLogo.MenuStyle = False
        Me.btnLogo.MinimumAutosizeWidth = 20
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.PadAutosizeWidth = 5
        Me.btnLogo.Prefix = Nothing
        Me.btnLogo.Selected = False
        Me.btnLogo.Size = New System.Drawing.Size(22, 22)
        Me.btnLogo.Suffix = Nothing
        Me.btnLogo.TabIndex = 12
        Me.btnLogo.Text = "..."
        Me.btnLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 100
        '
        'dlgSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(577, 476)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.ForeColor = System.Drawing.Color.White
        Me.HideCloseButton = False
        Me.Identifier = "Settings"
        Me.Name = "dlgSettings"
        Me.Text = "Settings"
        Me.pnlDialog.ResumeLayout(False)
        Me.tcSettings.ResumeLayout(False)
        Me.tpApplication.ResumeLayout(False)
        Me.tlpApplication.ResumeLayout(False)
        Me.tlpApplication.PerformLayout()
        CType(Me.nudMaxLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpScan.ResumeLayout(False)
        Me.tlpScanning.ResumeLayout(False)
        Me.grpBehaviour.ResumeLayout(False)
        Me.tlpBehaviour.ResumeLayout(False)
        Me.tpLocalisation.ResumeLayout(False)
        Me.tlpLocalisation.ResumeLayout(False)
        Me.tlpLocalisation.PerformLayout()
        Me.tpReporting.ResumeLayout(False)
        Me.tlpReporting.ResumeLayout(False)
        Me.tlpReporting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbLanguage As Renriren.Controls.ComboBox
    Friend WithEvents txtOutput As Renriren.Controls.TextBox
    Friend WithEvents btnOutput As Renriren.Controls.Button
    Friend WithEvents btnOK As Renriren.Controls.Button
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkDontShow As Renriren.Controls.CheckBox
    Friend WithEvents chkDisableTransitions As Renriren.Controls.CheckBox
    Friend WithEvents tcSettings As Renriren.Controls.TabControl
    Friend WithEvents tpApplication As Renriren.Controls.TabPage
    Friend WithEvents tpLocalisation As Renriren.Controls.TabPage
    Friend WithEvents tpScan As Renriren.Controls.TabPage
    Friend WithEvents tpReporting As Renriren.Controls.TabPage
    Friend WithEvents tlpApplication As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpLocalisation As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblLanguage As Renriren.Controls.Label
    Friend WithEvents tlpScanning As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpBehaviour As Renriren.Controls.GroupBox
    Friend WithEvents chkAutoFirst As Renriren.Controls.CheckBox
    Friend WithEvents chkScanOnStartup As Renriren.Controls.CheckBox
    Friend WithEvents chkStopScan As Renriren.Controls.CheckBox
    Friend WithEvents lblLogs As Renriren.Controls.Label
    Friend WithEvents lblTemp As Renriren.Controls.Label
    Friend WithEvents radCelsius As Renriren.Controls.RadioButton
    Friend WithEvents radFahrenheit As Renriren.Controls.RadioButton
    Friend WithEvents chkKeepAlive As Renriren.Controls.CheckBox
    Friend WithEvents lblMaxLogs As Renriren.Controls.Label
    Friend WithEvents nudMaxLogs As Renriren.Controls.NumericUpDown
    Friend WithEvents lblCelsius As Renriren.Controls.Label
    Friend WithEvents lblFahrenheit As Renriren.Controls.Label
    Friend WithEvents cmbTheme As Renriren.Controls.ComboBox
    Friend WithEvents lblTheme As Renriren.Controls.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tlpReporting As Renriren.Controls.TableLayoutPanel
    Friend WithEvents txtLogo As Renriren.Controls.TextBox
    Friend WithEvents lblLogo As Renriren.Controls.Label
    Friend WithEvents lblWebsite As Renriren.Controls.Label
    Friend WithEvents txtAddress As Renriren.Controls.TextBox
    Friend WithEvents lblAddress As Renriren.Controls.Label
    Friend WithEvents lblCompany As Renriren.Controls.Label
    Friend WithEvents txtCompany As Renriren.Controls.TextBox
    Friend WithEvents lblPhone As Renriren.Controls.Label
    Friend WithEvents txtPhone As Renriren.Controls.TextBox
    Friend WithEvents lblEmail As Renriren.Controls.Label
    Friend WithEvents txtEmail As Renriren.Controls.TextBox
    Friend WithEvents txtWebsite As Renriren.Controls.TextBox
    Friend WithEvents btnLogo As Renriren.Controls.Button
    Friend WithEvents tlpBehaviour As Renriren.Controls.TableLayoutPanel
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtConformity As Renriren.Controls.TextBox
    Friend WithEvents lblConformity As Renriren.Controls.Label
    Friend WithEvents chkUpdate As Renriren.Controls.CheckBox
End Class
