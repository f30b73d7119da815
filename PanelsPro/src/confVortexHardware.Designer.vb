<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confVortexHardware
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
        Me.grpModules = New Renriren.Controls.GroupBox()
        Me.tlpHardware = New Renriren.Controls.TableLayoutPanel()
        Me.txtPowerModule = New Renriren.Controls.TextBox()
        Me.txtBusModule = New Renriren.Controls.TextBox()
        Me.txtDisplayModule = New Renriren.Controls.TextBox()
        Me.lblNodeController = New Renriren.Controls.Label()
        Me.lblPowerModule = New Renriren.Controls.Label()
        Me.lblBusModule = New Renriren.Controls.Label()
        Me.lblDisplayModule = New Renriren.Controls.Label()
        Me.txtNodeController = New Renriren.Controls.TextBox()
        Me.grpChannel = New Renriren.Controls.GroupBox()
        Me.TableLayoutPanel2 = New Renriren.Controls.TableLayoutPanel()
        Me.txtChannel3 = New Renriren.Controls.TextBox()
        Me.txtChannel2 = New Renriren.Controls.TextBox()
        Me.lblChannel1 = New Renriren.Controls.Label()
        Me.lblChannel3 = New Renriren.Controls.Label()
        Me.lblChannel2 = New Renriren.Controls.Label()
        Me.txtChannel1 = New Renriren.Controls.TextBox()
        Me.grpRelay = New Renriren.Controls.GroupBox()
        Me.TableLayoutPanel4 = New Renriren.Controls.TableLayoutPanel()
        Me.txtRelay4 = New Renriren.Controls.TextBox()
        Me.txtRelay3 = New Renriren.Controls.TextBox()
        Me.txtRelay2 = New Renriren.Controls.TextBox()
        Me.lblRelay1 = New Renriren.Controls.Label()
        Me.lblRelay4 = New Renriren.Controls.Label()
        Me.lblRelay3 = New Renriren.Controls.Label()
        Me.lblRelay2 = New Renriren.Controls.Label()
        Me.txtRelay1 = New Renriren.Controls.TextBox()
        Me.tlpConfig3 = New Renriren.Controls.TableLayoutPanel()
        Me.tlpConfig2 = New Renriren.Controls.TableLayoutPanel()
        Me.tlpConfig1 = New Renriren.Controls.TableLayoutPanel()
        Me.grpModules.SuspendLayout()
        Me.tlpHardware.SuspendLayout()
        Me.grpChannel.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.grpRelay.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tlpConfig3.SuspendLayout()
        Me.tlpConfig2.SuspendLayout()
        Me.tlpConfig1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpModules
        '
        Me.grpModules.Collapsable = False
        Me.grpModules.Collapsed = False
        Me.grpModules.Controls.Add(Me.tlpHardware)
        Me.grpModules.Identifier = ""
        Me.grpModules.ListStyle = True
        Me.grpModules.Location = New System.Drawing.Point(13, 3)
        Me.grpModules.Name = "grpModules"
        Me.grpModules.Prefix = Nothing
        Me.grpModules.Size = New System.Drawing.Size(250, 150)
        Me.grpModules.Suffix = Nothing
        Me.grpModules.TabIndex = 2
        Me.grpModules.TabStop = False
        Me.grpModules.Text = "Control Modules"
        '
        'tlpHardware
        '
        Me.tlpHardware.AutoSize = True
        Me.tlpHardware.ColumnCount = 2
        Me.tlpHardware.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpHardware.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpHardware.Controls.Add(Me.txtPowerModule, 1, 3)
        Me.tlpHardware.Controls.Add(Me.txtBusModule, 1, 2)
        Me.tlpHardware.Controls.Add(Me.txtDisplayModule, 1, 1)
        Me.tlpHardware.Controls.Add(Me.lblNodeController, 0, 0)
        Me.tlpHardware.Controls.Add(Me.lblPowerModule, 0, 3)
        Me.tlpHardware.Controls.Add(Me.lblBusModule, 0, 2)
        Me.tlpHardware.Controls.Add(Me.lblDisplayModule, 0, 1)
        Me.tlpHardware.Controls.Add(Me.txtNodeController, 1, 0)
        Me.tlpHardware.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHardware.Location = New System.Drawing.Point(3, 19)
        Me.tlpHardware.Name = "tlpHardware"
        Me.tlpHardware.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpHardware.RowCount = 4
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpHardware.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpHardware.Size = New System.Drawing.Size(244, 128)
        Me.tlpHardware.TabIndex = 1
        '
        'txtPowerModule
        '
        Me.txtPowerModule.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPowerModule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerModule.Identifier = Nothing
        Me.txtPowerModule.IsChanged = False
        Me.txtPowerModule.IsError = False
        Me.txtPowerModule.IsReadOnly = False
        Me.txtPowerModule.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtPowerModule.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtPowerModule.Location = New System.Drawing.Point(123, 101)
        Me.txtPowerModule.Name = "txtPowerModule"
        Me.txtPowerModule.Prefix = Nothing
        Me.txtPowerModule.Size = New System.Drawing.Size(118, 23)
        Me.txtPowerModule.Suffix = Nothing
        Me.txtPowerModule.TabIndex = 7
        '
        'txtBusModule
        '
        Me.txtBusModule.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBusModule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusModule.Identifier = Nothing
        Me.txtBusModule.IsChanged = False
        Me.txtBusModule.IsError = False
        Me.txtBusModule.IsReadOnly = False
        Me.txtBusModule.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtBusModule.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtBusModule.Location = New System.Drawing.Point(123, 71)
        Me.txtBusModule.Name = "txtBusModule"
        Me.txtBusModule.Prefix = Nothing
        Me.txtBusModule.Size = New System.Drawing.Size(118, 23)
        Me.txtBusModule.Suffix = Nothing
        Me.txtBusModule.TabIndex = 6
        '
        'txtDisplayModule
        '
        Me.txtDisplayModule.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDisplayModule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDisplayModule.Identifier = Nothing
        Me.txtDisplayModule.IsChanged = False
        Me.txtDisplayModule.IsError = False
        Me.txtDisplayModule.IsReadOnly = False
        Me.txtDisplayModule.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtDisplayModule.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtDisplayModule.Location = New System.Drawing.Point(123, 42)
        Me.txtDisplayModule.Name = "txtDisplayModule"
        Me.txtDisplayModule.Prefix = Nothing
        Me.txtDisplayModule.Size = New System.Drawing.Size(118, 23)
        Me.txtDisplayModule.Suffix = Nothing
        Me.txtDisplayModule.TabIndex = 5
        '
        'lblNodeController
        '
        Me.lblNodeController.AutoSize = True
        Me.lblNodeController.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNodeController.Identifier = Nothing
        Me.lblNodeController.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblNodeController.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblNodeController.Location = New System.Drawing.Point(23, 10)
        Me.lblNodeController.Name = "lblNodeController"
        Me.lblNodeController.OverrideColor = True
        Me.lblNodeController.Prefix = Nothing
        Me.lblNodeController.Size = New System.Drawing.Size(94, 29)
        Me.lblNodeController.Suffix = Nothing
        Me.lblNodeController.TabIndex = 0
        Me.lblNodeController.Text = "Node Controller"
        Me.lblNodeController.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPowerModule
        '
        Me.lblPowerModule.AutoSize = True
        Me.lblPowerModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPowerModule.Identifier = Nothing
        Me.lblPowerModule.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblPowerModule.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblPowerModule.Location = New System.Drawing.Point(23, 97)
        Me.lblPowerModule.Name = "lblPowerModule"
        Me.lblPowerModule.OverrideColor = True
        Me.lblPowerModule.Prefix = Nothing
        Me.lblPowerModule.Size = New System.Drawing.Size(94, 31)
        Me.lblPowerModule.Suffix = Nothing
        Me.lblPowerModule.TabIndex = 3
        Me.lblPowerModule.Text = "Power Module"
        Me.lblPowerModule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBusModule
        '
        Me.lblBusModule.AutoSize = True
        Me.lblBusModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBusModule.Identifier = Nothing
        Me.lblBusModule.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblBusModule.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblBusModule.Location = New System.Drawing.Point(23, 68)
        Me.lblBusModule.Name = "lblBusModule"
        Me.lblBusModule.OverrideColor = True
        Me.lblBusModule.Prefix = Nothing
        Me.lblBusModule.Size = New System.Drawing.Size(94, 29)
        Me.lblBusModule.Suffix = Nothing
        Me.lblBusModule.TabIndex = 2
        Me.lblBusModule.Text = "Bus Module"
        Me.lblBusModule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDisplayModule
        '
        Me.lblDisplayModule.AutoSize = True
        Me.lblDisplayModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisplayModule.Identifier = Nothing
        Me.lblDisplayModule.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblDisplayModule.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDisplayModule.Location = New System.Drawing.Point(23, 39)
        Me.lblDisplayModule.Name = "lblDisplayModule"
        Me.lblDisplayModule.OverrideColor = True
        Me.lblDisplayModule.Prefix = Nothing
        Me.lblDisplayModule.Size = New System.Drawing.Size(94, 29)
        Me.lblDisplayModule.Suffix = Nothing
        Me.lblDisplayModule.TabIndex = 1
        Me.lblDisplayModule.Text = "Display Module"
        Me.lblDisplayModule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNodeController
        '
        Me.txtNodeController.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNodeController.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNodeController.Identifier = Nothing
        Me.txtNodeController.IsChanged = False
        Me.txtNodeController.IsError = False
        Me.txtNodeController.IsReadOnly = False
        Me.txtNodeController.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtNodeController.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtNodeController.Location = New System.Drawing.Point(123, 13)
        Me.txtNodeController.Name = "txtNodeController"
        Me.txtNodeController.Prefix = Nothing
        Me.txtNodeController.Size = New System.Drawing.Size(118, 23)
        Me.txtNodeController.Suffix = Nothing
        Me.txtNodeController.TabIndex = 4
        '
        'grpChannel
        '
        Me.grpChannel.Collapsable = False
        Me.grpChannel.Collapsed = False
        Me.grpChannel.Controls.Add(Me.TableLayoutPanel2)
        Me.grpChannel.Identifier = ""
        Me.grpChannel.ListStyle = True
        Me.grpChannel.Location = New System.Drawing.Point(13, 3)
        Me.grpChannel.Name = "grpChannel"
        Me.grpChannel.Prefix = Nothing
        Me.grpChannel.Size = New System.Drawing.Size(250, 150)
        Me.grpChannel.Suffix = Nothing
        Me.grpChannel.TabIndex = 2
        Me.grpChannel.TabStop = False
        Me.grpChannel.Text = "Channel Modules"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.txtChannel3, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtChannel2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblChannel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblChannel3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblChannel2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtChannel1, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(244, 128)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'txtChannel3
        '
        Me.txtChannel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChannel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChannel3.Identifier = Nothing
        Me.txtChannel3.IsChanged = False
        Me.txtChannel3.IsError = False
        Me.txtChannel3.IsReadOnly = False
        Me.txtChannel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtChannel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtChannel3.Location = New System.Drawing.Point(63, 71)
        Me.txtChannel3.Name = "txtChannel3"
        Me.txtChannel3.Prefix = Nothing
        Me.txtChannel3.Size = New System.Drawing.Size(178, 23)
        Me.txtChannel3.Suffix = Nothing
        Me.txtChannel3.TabIndex = 6
        '
        'txtChannel2
        '
        Me.txtChannel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChannel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChannel2.Identifier = Nothing
        Me.txtChannel2.IsChanged = False
        Me.txtChannel2.IsError = False
        Me.txtChannel2.IsReadOnly = False
        Me.txtChannel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtChannel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtChannel2.Location = New System.Drawing.Point(63, 42)
        Me.txtChannel2.Name = "txtChannel2"
        Me.txtChannel2.Prefix = Nothing
        Me.txtChannel2.Size = New System.Drawing.Size(178, 23)
        Me.txtChannel2.Suffix = Nothing
        Me.txtChannel2.TabIndex = 5
        '
        'lblChannel1
        '
        Me.lblChannel1.AutoSize = True
        Me.lblChannel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel1.Identifier = Nothing
        Me.lblChannel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel1.Location = New System.Drawing.Point(23, 10)
        Me.lblChannel1.Name = "lblChannel1"
        Me.lblChannel1.OverrideColor = True
        Me.lblChannel1.Prefix = Nothing
        Me.lblChannel1.Size = New System.Drawing.Size(34, 29)
        Me.lblChannel1.Suffix = Nothing
        Me.lblChannel1.TabIndex = 0
        Me.lblChannel1.Text = "1"
        Me.lblChannel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChannel3
        '
        Me.lblChannel3.AutoSize = True
        Me.lblChannel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel3.Identifier = Nothing
        Me.lblChannel3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel3.Location = New System.Drawing.Point(23, 68)
        Me.lblChannel3.Name = "lblChannel3"
        Me.lblChannel3.OverrideColor = True
        Me.lblChannel3.Prefix = Nothing
        Me.lblChannel3.Size = New System.Drawing.Size(34, 29)
        Me.lblChannel3.Suffix = Nothing
        Me.lblChannel3.TabIndex = 2
        Me.lblChannel3.Text = "3"
        Me.lblChannel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblChannel2
        '
        Me.lblChannel2.AutoSize = True
        Me.lblChannel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChannel2.Identifier = Nothing
        Me.lblChannel2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblChannel2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblChannel2.Location = New System.Drawing.Point(23, 39)
        Me.lblChannel2.Name = "lblChannel2"
        Me.lblChannel2.OverrideColor = True
        Me.lblChannel2.Prefix = Nothing
        Me.lblChannel2.Size = New System.Drawing.Size(34, 29)
        Me.lblChannel2.Suffix = Nothing
        Me.lblChannel2.TabIndex = 1
        Me.lblChannel2.Text = "2"
        Me.lblChannel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChannel1
        '
        Me.txtChannel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChannel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChannel1.Identifier = Nothing
        Me.txtChannel1.IsChanged = False
        Me.txtChannel1.IsError = False
        Me.txtChannel1.IsReadOnly = False
        Me.txtChannel1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtChannel1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtChannel1.Location = New System.Drawing.Point(63, 13)
        Me.txtChannel1.Name = "txtChannel1"
        Me.txtChannel1.Prefix = Nothing
        Me.txtChannel1.Size = New System.Drawing.Size(178, 23)
        Me.txtChannel1.Suffix = Nothing
        Me.txtChannel1.TabIndex = 4
        '
        'grpRelay
        '
        Me.grpRelay.Collapsable = False
        Me.grpRelay.Collapsed = False
        Me.grpRelay.Controls.Add(Me.TableLayoutPanel4)
        Me.grpRelay.Identifier = ""
        Me.grpRelay.ListStyle = True
        Me.grpRelay.Location = New System.Drawing.Point(13, 3)
        Me.grpRelay.Name = "grpRelay"
        Me.grpRelay.Prefix = Nothing
        Me.grpRelay.Size = New System.Drawing.Size(250, 150)
        Me.grpRelay.Suffix = Nothing
        Me.grpRelay.TabIndex = 2
        Me.grpRelay.TabStop = False
        Me.grpRelay.Text = "Relay Modules"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.txtRelay4, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.txtRelay3, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtRelay2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRelay1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRelay4, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRelay3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRelay2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtRelay1, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 19)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(244, 128)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'txtRelay4
        '
        Me.txtRelay4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRelay4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelay4.Identifier = Nothing
        Me.txtRelay4.IsChanged = False
        Me.txtRelay4.IsError = False
        Me.txtRelay4.IsReadOnly = False
        Me.txtRelay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtRelay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtRelay4.Location = New System.Drawing.Point(63, 101)
        Me.txtRelay4.Name = "txtRelay4"
        Me.txtRelay4.Prefix = Nothing
        Me.txtRelay4.Size = New System.Drawing.Size(178, 23)
        Me.txtRelay4.Suffix = Nothing
        Me.txtRelay4.TabIndex = 7
        '
        'txtRelay3
        '
        Me.txtRelay3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRelay3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelay3.Identifier = Nothing
        Me.txtRelay3.IsChanged = False
        Me.txtRelay3.IsError = False
        Me.txtRelay3.IsReadOnly = False
        Me.txtRelay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtRelay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtRelay3.Location = New System.Drawing.Point(63, 71)
        Me.txtRelay3.Name = "txtRelay3"
        Me.txtRelay3.Prefix = Nothing
        Me.txtRelay3.Size = New System.Drawing.Size(178, 23)
        Me.txtRelay3.Suffix = Nothing
        Me.txtRelay3.TabIndex = 6
        '
        'txtRelay2
        '
        Me.txtRelay2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRelay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelay2.Identifier = Nothing
        Me.txtRelay2.IsChanged = False
        Me.txtRelay2.IsError = False
        Me.txtRelay2.IsReadOnly = False
        Me.txtRelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtRelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtRelay2.Location = New System.Drawing.Point(63, 42)
        Me.txtRelay2.Name = "txtRelay2"
        Me.txtRelay2.Prefix = Nothing
        Me.txtRelay2.Size = New System.Drawing.Size(178, 23)
        Me.txtRelay2.Suffix = Nothing
        Me.txtRelay2.TabIndex = 5
        '
        'lblRelay1
        '
        Me.lblRelay1.AutoSize = True
        Me.lblRelay1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRelay1.Identifier = Nothing
        Me.lblRelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay1.Location = New System.Drawing.Point(23, 10)
        Me.lblRelay1.Name = "lblRelay1"
        Me.lblRelay1.OverrideColor = True
        Me.lblRelay1.Prefix = Nothing
        Me.lblRelay1.Size = New System.Drawing.Size(34, 29)
        Me.lblRelay1.Suffix = Nothing
        Me.lblRelay1.TabIndex = 0
        Me.lblRelay1.Text = "1"
        Me.lblRelay1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRelay4
        '
        Me.lblRelay4.AutoSize = True
        Me.lblRelay4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRelay4.Identifier = Nothing
        Me.lblRelay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRelay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay4.Location = New System.Drawing.Point(23, 97)
        Me.lblRelay4.Name = "lblRelay4"
        Me.lblRelay4.OverrideColor = True
        Me.lblRelay4.Prefix = Nothing
        Me.lblRelay4.Size = New System.Drawing.Size(34, 31)
        Me.lblRelay4.Suffix = Nothing
        Me.lblRelay4.TabIndex = 3
        Me.lblRelay4.Text = "4"
        Me.lblRelay4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRelay3
        '
        Me.lblRelay3.AutoSize = True
        Me.lblRelay3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRelay3.Identifier = Nothing
        Me.lblRelay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRelay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay3.Location = New System.Drawing.Point(23, 68)
        Me.lblRelay3.Name = "lblRelay3"
        Me.lblRelay3.OverrideColor = True
        Me.lblRelay3.Prefix = Nothing
        Me.lblRelay3.Size = New System.Drawing.Size(34, 29)
        Me.lblRelay3.Suffix = Nothing
        Me.lblRelay3.TabIndex = 2
        Me.lblRelay3.Text = "3"
        Me.lblRelay3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRelay2
        '
        Me.lblRelay2.AutoSize = True
        Me.lblRelay2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRelay2.Identifier = Nothing
        Me.lblRelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblRelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelay2.Location = New System.Drawing.Point(23, 39)
        Me.lblRelay2.Name = "lblRelay2"
        Me.lblRelay2.OverrideColor = True
        Me.lblRelay2.Prefix = Nothing
        Me.lblRelay2.Size = New System.Drawing.Size(34, 29)
        Me.lblRelay2.Suffix = Nothing
        Me.lblRelay2.TabIndex = 1
        Me.lblRelay2.Text = "2"
        Me.lblRelay2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRelay1
        '
        Me.txtRelay1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRelay1.Identifier = Nothing
        Me.txtRelay1.IsChanged = False
        Me.txtRelay1.IsError = False
        Me.txtRelay1.IsReadOnly = False
        Me.txtRelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.txtRelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Enable
        Me.txtRelay1.Location = New System.Drawing.Point(63, 13)
        Me.txtRelay1.Name = "txtRelay1"
        Me.txtRelay1.Prefix = Nothing
        Me.txtRelay1.Size = New System.Drawing.Size(178, 23)
        Me.txtRelay1.Suffix = Nothing
        Me.txtRelay1.TabIndex = 4
        '
        'tlpConfig3
        '
        Me.tlpConfig3.AutoSize = True
        Me.tlpConfig3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig3.ColumnCount = 1
        Me.tlpConfig3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig3.Controls.Add(Me.grpRelay, 0, 0)
        Me.tlpConfig3.Location = New System.Drawing.Point(704, 10)
        Me.tlpConfig3.Name = "tlpConfig3"
        Me.tlpConfig3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpConfig3.RowCount = 1
        Me.tlpConfig3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig3.Size = New System.Drawing.Size(266, 156)
        Me.tlpConfig3.TabIndex = 3
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 1
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig2.Controls.Add(Me.grpChannel, 0, 0)
        Me.tlpConfig2.Location = New System.Drawing.Point(432, 10)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpConfig2.RowCount = 1
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(266, 156)
        Me.tlpConfig2.TabIndex = 2
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 1
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig1.Controls.Add(Me.grpModules, 0, 0)
        Me.tlpConfig1.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpConfig1.RowCount = 1
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig1.Size = New System.Drawing.Size(266, 156)
        Me.tlpConfig1.TabIndex = 1
        '
        'confVortexHardware
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpConfig1)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Controls.Add(Me.tlpConfig3)
        Me.Identifier = "System"
        Me.Name = "confVortexHardware"
        Me.Size = New System.Drawing.Size(1095, 192)
        Me.grpModules.ResumeLayout(False)
        Me.grpModules.PerformLayout()
        Me.tlpHardware.ResumeLayout(False)
        Me.tlpHardware.PerformLayout()
        Me.grpChannel.ResumeLayout(False)
        Me.grpChannel.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.grpRelay.ResumeLayout(False)
        Me.grpRelay.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.tlpConfig3.ResumeLayout(False)
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpModules As Renriren.Controls.GroupBox
    Friend WithEvents tlpHardware As Renriren.Controls.TableLayoutPanel
    Friend WithEvents txtPowerModule As Renriren.Controls.TextBox
    Friend WithEvents txtBusModule As Renriren.Controls.TextBox
    Friend WithEvents txtDisplayModule As Renriren.Controls.TextBox
    Friend WithEvents lblNodeController As Renriren.Controls.Label
    Friend WithEvents lblPowerModule As Renriren.Controls.Label
    Friend WithEvents lblBusModule As Renriren.Controls.Label
    Friend WithEvents lblDisplayModule As Renriren.Controls.Label
    Friend WithEvents txtNodeController As Renriren.Controls.TextBox
    Friend WithEvents grpChannel As Renriren.Controls.GroupBox
    Friend WithEvents TableLayoutPanel2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents txtChannel3 As Renriren.Controls.TextBox
    Friend WithEvents txtChannel2 As Renriren.Controls.TextBox
    Friend WithEvents lblChannel1 As Renriren.Controls.Label
    Friend WithEvents lblChannel3 As Renriren.Controls.Label
    Friend WithEvents lblChannel2 As Renriren.Controls.Label
    Friend WithEvents txtChannel1 As Renriren.Controls.TextBox
    Friend WithEvents grpRelay As Renriren.Controls.GroupBox
    Friend WithEvents TableLayoutPanel4 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents txtRelay4 As Renriren.Controls.TextBox
    Friend WithEvents txtRelay3 As Renriren.Controls.TextBox
    Friend WithEvents txtRelay2 As Renriren.Controls.TextBox
    Friend WithEvents lblRelay1 As Renriren.Controls.Label
    Friend WithEvents lblRelay4 As Renriren.Controls.Label
    Friend WithEvents lblRelay3 As Renriren.Controls.Label
    Friend WithEvents lblRelay2 As Renriren.Controls.Label
    Friend WithEvents txtRelay1 As Renriren.Controls.TextBox
    Friend WithEvents tlpConfig1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpConfig3 As Renriren.Controls.TableLayoutPanel
End Class
