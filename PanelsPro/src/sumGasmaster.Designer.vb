<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sumGasmaster
    Inherits Renriren.Controls.Page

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
        Me.components = New System.ComponentModel.Container()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.tlpData = New System.Windows.Forms.TableLayoutPanel()
        Me.lblServDue = New Renriren.Controls.Label()
        Me.lblGasmaster = New Renriren.Controls.Label()
        Me.lblSerial = New Renriren.Controls.Label()
        Me.lblVersion = New Renriren.Controls.Label()
        Me.lblDeviceSerial = New Renriren.Controls.Label()
        Me.lblDeviceVersion = New Renriren.Controls.Label()
        Me.lblServDueValue = New Renriren.Controls.Label()
        Me.btnService = New Renriren.Controls.Button()
        Me.pnlReadings = New Renriren.Controls.Panel()
        Me.tlpReadings = New Renriren.Controls.TableLayoutPanel()
        Me.lblInhibit = New Renriren.Controls.Label()
        Me.chkInhibit4 = New Renriren.Controls.CheckButton()
        Me.chkInhibit3 = New Renriren.Controls.CheckButton()
        Me.chkInhibit2 = New Renriren.Controls.CheckButton()
        Me.chkInhibit1 = New Renriren.Controls.CheckButton()
        Me.lblCh1 = New Renriren.Controls.Label()
        Me.lblCh2 = New Renriren.Controls.Label()
        Me.lblCh3 = New Renriren.Controls.Label()
        Me.lblCh4 = New Renriren.Controls.Label()
        Me.lblIdentity = New Renriren.Controls.Label()
        Me.lblIdent1 = New Renriren.Controls.Label()
        Me.lblIdent2 = New Renriren.Controls.Label()
        Me.lblIdent3 = New Renriren.Controls.Label()
        Me.lblIdent4 = New Renriren.Controls.Label()
        Me.lblReading = New Renriren.Controls.Label()
        Me.lblReading1 = New Renriren.Controls.Label()
        Me.lblReading2 = New Renriren.Controls.Label()
        Me.lblReading3 = New Renriren.Controls.Label()
        Me.lblReading4 = New Renriren.Controls.Label()
        Me.lblAlarms = New Renriren.Controls.Label()
        Me.tlpAlarms1 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C1 = New Renriren.Controls.PictureBox()
        Me.imgA2C1 = New Renriren.Controls.PictureBox()
        Me.imgFC1 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms2 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C2 = New Renriren.Controls.PictureBox()
        Me.imgA2C2 = New Renriren.Controls.PictureBox()
        Me.imgFC2 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms3 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C3 = New Renriren.Controls.PictureBox()
        Me.imgA2C3 = New Renriren.Controls.PictureBox()
        Me.imgFC3 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms4 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C4 = New Renriren.Controls.PictureBox()
        Me.imgA2C4 = New Renriren.Controls.PictureBox()
        Me.imgFC4 = New Renriren.Controls.PictureBox()
        Me.tlpControls = New Renriren.Controls.TableLayoutPanel()
        Me.ledPowerHealthy = New PanelsPro.VortexLED()
        Me.lblPowerState = New Renriren.Controls.Label()
        Me.lblDeviceState = New Renriren.Controls.Label()
        Me.btnAccept = New Renriren.Controls.Button()
        Me.lblControls = New Renriren.Controls.Label()
        Me.lblAccept = New Renriren.Controls.Label()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.tlpPage.SuspendLayout()
        Me.tlpData.SuspendLayout()
        Me.pnlReadings.SuspendLayout()
        Me.tlpReadings.SuspendLayout()
        Me.tlpAlarms1.SuspendLayout()
        CType(Me.imgA1C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms2.SuspendLayout()
        CType(Me.imgA1C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms3.SuspendLayout()
        CType(Me.imgA1C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms4.SuspendLayout()
        CType(Me.imgA1C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 4
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.tlpData, 1, 1)
        Me.tlpPage.Controls.Add(Me.pnlReadings, 1, 2)
        Me.tlpPage.Controls.Add(Me.tlpControls, 2, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Size = New System.Drawing.Size(1136, 600)
        Me.tlpPage.TabIndex = 3
        '
        'tlpData
        '
        Me.tlpData.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tlpData.AutoSize = True
        Me.tlpData.ColumnCount = 3
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpData.Controls.Add(Me.lblServDue, 1, 3)
        Me.tlpData.Controls.Add(Me.lblGasmaster, 1, 0)
        Me.tlpData.Controls.Add(Me.lblSerial, 1, 1)
        Me.tlpData.Controls.Add(Me.lblVersion, 1, 2)
        Me.tlpData.Controls.Add(Me.lblDeviceSerial, 2, 1)
        Me.tlpData.Controls.Add(Me.lblDeviceVersion, 2, 2)
        Me.tlpData.Controls.Add(Me.lblServDueValue, 2, 3)
        Me.tlpData.Controls.Add(Me.btnService, 0, 3)
        Me.tlpData.Location = New System.Drawing.Point(294, 175)
        Me.tlpData.Name = "tlpData"
        Me.tlpData.RowCount = 4
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.Size = New System.Drawing.Size(238, 100)
        Me.tlpData.TabIndex = 6
        '
        'lblServDue
        '
        Me.lblServDue.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblServDue.AutoSize = True
        Me.lblServDue.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblServDue.Identifier = Nothing
        Me.lblServDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblServDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblServDue.Location = New System.Drawing.Point(29, 76)
        Me.lblServDue.Name = "lblServDue"
        Me.lblServDue.OverrideColor = True
        Me.lblServDue.Prefix = Nothing
        Me.lblServDue.Size = New System.Drawing.Size(92, 21)
        Me.lblServDue.Suffix = Nothing
        Me.lblServDue.TabIndex = 5
        Me.lblServDue.Text = "Service Due"
        '
        'lblGasmaster
        '
        Me.lblGasmaster.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblGasmaster.AutoSize = True
        Me.tlpData.SetColumnSpan(Me.lblGasmaster, 2)
        Me.lblGasmaster.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblGasmaster.Identifier = Nothing
        Me.lblGasmaster.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblGasmaster.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblGasmaster.Location = New System.Drawing.Point(55, 0)
        Me.lblGasmaster.Name = "lblGasmaster"
        Me.lblGasmaster.OverrideColor = True
        Me.lblGasmaster.Prefix = Nothing
        Me.lblGasmaster.Size = New System.Drawing.Size(153, 32)
        Me.lblGasmaster.Suffix = Nothing
        Me.lblGasmaster.TabIndex = 0
        Me.lblGasmaster.Text = "[Gasmaster]"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblSerial.Location = New System.Drawing.Point(72, 32)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.OverrideColor = True
        Me.lblSerial.Prefix = Nothing
        Me.lblSerial.Size = New System.Drawing.Size(49, 21)
        Me.lblSerial.Suffix = Nothing
        Me.lblSerial.TabIndex = 1
        Me.lblSerial.Text = "Serial"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblVersion.Identifier = Nothing
        Me.lblVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblVersion.Location = New System.Drawing.Point(58, 53)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.OverrideColor = True
        Me.lblVersion.Prefix = Nothing
        Me.lblVersion.Size = New System.Drawing.Size(63, 21)
        Me.lblVersion.Suffix = Nothing
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "Version"
        '
        'lblDeviceSerial
        '
        Me.lblDeviceSerial.AutoSize = True
        Me.lblDeviceSerial.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDeviceSerial.Identifier = Nothing
        Me.lblDeviceSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblDeviceSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblDeviceSerial.Location = New System.Drawing.Point(127, 32)
        Me.lblDeviceSerial.Name = "lblDeviceSerial"
        Me.lblDeviceSerial.OverrideColor = True
        Me.lblDeviceSerial.Prefix = Nothing
        Me.lblDeviceSerial.Size = New System.Drawing.Size(65, 21)
        Me.lblDeviceSerial.Suffix = Nothing
        Me.lblDeviceSerial.TabIndex = 3
        Me.lblDeviceSerial.Text = "[Serial]"
        '
        'lblDeviceVersion
        '
        Me.lblDeviceVersion.AutoSize = True
        Me.lblDeviceVersion.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDeviceVersion.Identifier = Nothing
        Me.lblDeviceVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblDeviceVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblDeviceVersion.Location = New System.Drawing.Point(127, 53)
        Me.lblDeviceVersion.Name = "lblDeviceVersion"
        Me.lblDeviceVersion.OverrideColor = True
        Me.lblDeviceVersion.Prefix = Nothing
        Me.lblDeviceVersion.Size = New System.Drawing.Size(80, 21)
        Me.lblDeviceVersion.Suffix = Nothing
        Me.lblDeviceVersion.TabIndex = 4
        Me.lblDeviceVersion.Text = "[Version]"
        '
        'lblServDueValue
        '
        Me.lblServDueValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServDueValue.AutoSize = True
        Me.lblServDueValue.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblServDueValue.Identifier = Nothing
        Me.lblServDueValue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblServDueValue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblServDueValue.Location = New System.Drawing.Point(127, 76)
        Me.lblServDueValue.Name = "lblServDueValue"
        Me.lblServDueValue.OverrideColor = True
        Me.lblServDueValue.Prefix = Nothing
        Me.lblServDueValue.Size = New System.Drawing.Size(108, 21)
        Me.lblServDueValue.Suffix = Nothing
        Me.lblServDueValue.TabIndex = 6
        Me.lblServDueValue.Text = "[ServiceDue]"
        '
        'btnService
        '
        Me.btnService.AutosizeWidthOnText = False
        Me.btnService.BackColor = System.Drawing.Color.Transparent
        Me.btnService.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnService.Flash = False
        Me.btnService.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnService.Identifier = Nothing
        Me.btnService.Image = Nothing
        Me.btnService.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        Me.btnService.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Maintenance
        Me.btnService.Location = New System.Drawing.Point(3, 77)
        Me.btnService.MenuStyle = False
        Me.btnService.MinimumAutosizeWidth = 20
        Me.btnService.Name = "btnService"
        Me.btnService.PadAutosizeWidth = 5
        Me.btnService.Prefix = Nothing
        Me.btnService.Selected = False
        Me.btnService.Size = New System.Drawing.Size(20, 20)
        Me.btnService.Suffix = Nothing
        Me.btnService.TabIndex = 7
        Me.btnService.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlReadings
        '
        Me.pnlReadings.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlReadings.AutoSize = True
        Me.pnlReadings.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.MainMenu
        Me.pnlReadings.BorderBottom = True
        Me.pnlReadings.BorderLeft = True
        Me.pnlReadings.BorderRight = True
        Me.pnlReadings.BorderTop = True
        Me.pnlReadings.Controls.Add(Me.tlpReadings)
        Me.pnlReadings.Highlight = False
        Me.pnlReadings.Location = New System.Drawing.Point(294, 281)
        Me.pnlReadings.Name = "pnlReadings"
        Me.pnlReadings.Size = New System.Drawing.Size(396, 143)
        Me.pnlReadings.TabIndex = 8
        '
        'tlpReadings
        '
        Me.tlpReadings.AutoSize = True
        Me.tlpReadings.ColumnCount = 5
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpReadings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReadings.Controls.Add(Me.lblInhibit, 4, 0)
        Me.tlpReadings.Controls.Add(Me.chkInhibit4, 4, 4)
        Me.tlpReadings.Controls.Add(Me.chkInhibit3, 4, 3)
        Me.tlpReadings.Controls.Add(Me.chkInhibit2, 4, 2)
        Me.tlpReadings.Controls.Add(Me.chkInhibit1, 4, 1)
        Me.tlpReadings.Controls.Add(Me.lblCh1, 0, 1)
        Me.tlpReadings.Controls.Add(Me.lblCh2, 0, 2)
        Me.tlpReadings.Controls.Add(Me.lblCh3, 0, 3)
        Me.tlpReadings.Controls.Add(Me.lblCh4, 0, 4)
        Me.tlpReadings.Controls.Add(Me.lblIdentity, 1, 0)
        Me.tlpReadings.Controls.Add(Me.lblIdent1, 1, 1)
        Me.tlpReadings.Controls.Add(Me.lblIdent2, 1, 2)
        Me.tlpReadings.Controls.Add(Me.lblIdent3, 1, 3)
        Me.tlpReadings.Controls.Add(Me.lblIdent4, 1, 4)
        Me.tlpReadings.Controls.Add(Me.lblReading, 2, 0)
        Me.tlpReadings.Controls.Add(Me.lblReading1, 2, 1)
        Me.tlpReadings.Controls.Add(Me.lblReading2, 2, 2)
        Me.tlpReadings.Controls.Add(Me.lblReading3, 2, 3)
        Me.tlpReadings.Controls.Add(Me.lblReading4, 2, 4)
        Me.tlpReadings.Controls.Add(Me.lblAlarms, 3, 0)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms1, 3, 1)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms2, 3, 2)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms3, 3, 3)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms4, 3, 4)
        Me.tlpReadings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReadings.Location = New System.Drawing.Point(0, 0)
        Me.tlpReadings.Name = "tlpReadings"
        Me.tlpReadings.Padding = New System.Windows.Forms.Padding(10)
        Me.tlpReadings.RowCount = 13
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReadings.Size = New System.Drawing.Size(396, 143)
        Me.tlpReadings.TabIndex = 0
        '
        'lblInhibit
        '
        Me.lblInhibit.AutoSize = True
        Me.lblInhibit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInhibit.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblInhibit.Identifier = Nothing
        Me.lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblInhibit.Location = New System.Drawing.Point(332, 10)
        Me.lblInhibit.Name = "lblInhibit"
        Me.lblInhibit.OverrideColor = True
        Me.lblInhibit.Prefix = Nothing
        Me.lblInhibit.Size = New System.Drawing.Size(51, 19)
        Me.lblInhibit.Suffix = Nothing
        Me.lblInhibit.TabIndex = 54
        Me.lblInhibit.Text = "Inhibit"
        Me.lblInhibit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInhibit4
        '
        Me.chkInhibit4.AutosizeWidthOnText = False
        Me.chkInhibit4.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit4.Checked = False
        Me.chkInhibit4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit4.Flash = False
        Me.chkInhibit4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit4.Identifier = Nothing
        Me.chkInhibit4.Image = Nothing
        Me.chkInhibit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkInhibit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.chkInhibit4.Location = New System.Drawing.Point(344, 107)
        Me.chkInhibit4.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit4.MenuStyle = False
        Me.chkInhibit4.MinimumAutosizeWidth = 20
        Me.chkInhibit4.Name = "chkInhibit4"
        Me.chkInhibit4.PadAutosizeWidth = 5
        Me.chkInhibit4.Prefix = Nothing
        Me.chkInhibit4.Selected = False
        Me.chkInhibit4.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit4.Suffix = Nothing
        Me.chkInhibit4.TabIndex = 59
        Me.chkInhibit4.Tag = "3"
        Me.chkInhibit4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit3
        '
        Me.chkInhibit3.AutosizeWidthOnText = False
        Me.chkInhibit3.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit3.Checked = False
        Me.chkInhibit3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit3.Flash = False
        Me.chkInhibit3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit3.Identifier = Nothing
        Me.chkInhibit3.Image = Nothing
        Me.chkInhibit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkInhibit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.chkInhibit3.Location = New System.Drawing.Point(344, 81)
        Me.chkInhibit3.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit3.MenuStyle = False
        Me.chkInhibit3.MinimumAutosizeWidth = 20
        Me.chkInhibit3.Name = "chkInhibit3"
        Me.chkInhibit3.PadAutosizeWidth = 5
        Me.chkInhibit3.Prefix = Nothing
        Me.chkInhibit3.Selected = False
        Me.chkInhibit3.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit3.Suffix = Nothing
        Me.chkInhibit3.TabIndex = 58
        Me.chkInhibit3.Tag = "2"
        Me.chkInhibit3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit2
        '
        Me.chkInhibit2.AutosizeWidthOnText = False
        Me.chkInhibit2.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit2.Checked = False
        Me.chkInhibit2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit2.Flash = False
        Me.chkInhibit2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit2.Identifier = Nothing
        Me.chkInhibit2.Image = Nothing
        Me.chkInhibit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkInhibit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.chkInhibit2.Location = New System.Drawing.Point(344, 55)
        Me.chkInhibit2.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit2.MenuStyle = False
        Me.chkInhibit2.MinimumAutosizeWidth = 20
        Me.chkInhibit2.Name = "chkInhibit2"
        Me.chkInhibit2.PadAutosizeWidth = 5
        Me.chkInhibit2.Prefix = Nothing
        Me.chkInhibit2.Selected = False
        Me.chkInhibit2.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit2.Suffix = Nothing
        Me.chkInhibit2.TabIndex = 57
        Me.chkInhibit2.Tag = "1"
        Me.chkInhibit2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit1
        '
        Me.chkInhibit1.AutosizeWidthOnText = False
        Me.chkInhibit1.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit1.Checked = False
        Me.chkInhibit1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit1.Flash = False
        Me.chkInhibit1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit1.Identifier = Nothing
        Me.chkInhibit1.Image = Nothing
        Me.chkInhibit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkInhibit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.chkInhibit1.Location = New System.Drawing.Point(344, 29)
        Me.chkInhibit1.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit1.MenuStyle = False
        Me.chkInhibit1.MinimumAutosizeWidth = 20
        Me.chkInhibit1.Name = "chkInhibit1"
        Me.chkInhibit1.PadAutosizeWidth = 5
        Me.chkInhibit1.Prefix = Nothing
        Me.chkInhibit1.Selected = False
        Me.chkInhibit1.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit1.Suffix = Nothing
        Me.chkInhibit1.TabIndex = 56
        Me.chkInhibit1.Tag = "0"
        Me.chkInhibit1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh1
        '
        Me.lblCh1.AutoSize = True
        Me.lblCh1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh1.Identifier = Nothing
        Me.lblCh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblCh1.Location = New System.Drawing.Point(13, 29)
        Me.lblCh1.Name = "lblCh1"
        Me.lblCh1.OverrideColor = True
        Me.lblCh1.Prefix = Nothing
        Me.lblCh1.Size = New System.Drawing.Size(13, 26)
        Me.lblCh1.Suffix = Nothing
        Me.lblCh1.TabIndex = 0
        Me.lblCh1.Text = "1"
        Me.lblCh1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh2
        '
        Me.lblCh2.AutoSize = True
        Me.lblCh2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh2.Identifier = Nothing
        Me.lblCh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblCh2.Location = New System.Drawing.Point(13, 55)
        Me.lblCh2.Name = "lblCh2"
        Me.lblCh2.OverrideColor = True
        Me.lblCh2.Prefix = Nothing
        Me.lblCh2.Size = New System.Drawing.Size(13, 26)
        Me.lblCh2.Suffix = Nothing
        Me.lblCh2.TabIndex = 1
        Me.lblCh2.Text = "2"
        Me.lblCh2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh3
        '
        Me.lblCh3.AutoSize = True
        Me.lblCh3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh3.Identifier = Nothing
        Me.lblCh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblCh3.Location = New System.Drawing.Point(13, 81)
        Me.lblCh3.Name = "lblCh3"
        Me.lblCh3.OverrideColor = True
        Me.lblCh3.Prefix = Nothing
        Me.lblCh3.Size = New System.Drawing.Size(13, 26)
        Me.lblCh3.Suffix = Nothing
        Me.lblCh3.TabIndex = 2
        Me.lblCh3.Text = "3"
        Me.lblCh3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh4
        '
        Me.lblCh4.AutoSize = True
        Me.lblCh4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh4.Identifier = Nothing
        Me.lblCh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblCh4.Location = New System.Drawing.Point(13, 107)
        Me.lblCh4.Name = "lblCh4"
        Me.lblCh4.OverrideColor = True
        Me.lblCh4.Prefix = Nothing
        Me.lblCh4.Size = New System.Drawing.Size(13, 26)
        Me.lblCh4.Suffix = Nothing
        Me.lblCh4.TabIndex = 3
        Me.lblCh4.Text = "4"
        Me.lblCh4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIdentity
        '
        Me.lblIdentity.AutoSize = True
        Me.lblIdentity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdentity.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblIdentity.Identifier = Nothing
        Me.lblIdentity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblIdentity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblIdentity.Location = New System.Drawing.Point(32, 10)
        Me.lblIdentity.Name = "lblIdentity"
        Me.lblIdentity.OverrideColor = True
        Me.lblIdentity.Prefix = Nothing
        Me.lblIdentity.Size = New System.Drawing.Size(94, 19)
        Me.lblIdentity.Suffix = Nothing
        Me.lblIdentity.TabIndex = 12
        Me.lblIdentity.Text = "Identity"
        Me.lblIdentity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent1
        '
        Me.lblIdent1.AutoSize = True
        Me.lblIdent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent1.Identifier = Nothing
        Me.lblIdent1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblIdent1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblIdent1.Location = New System.Drawing.Point(32, 29)
        Me.lblIdent1.Name = "lblIdent1"
        Me.lblIdent1.OverrideColor = True
        Me.lblIdent1.Prefix = Nothing
        Me.lblIdent1.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent1.Suffix = Nothing
        Me.lblIdent1.TabIndex = 13
        Me.lblIdent1.Text = "[Identity]"
        Me.lblIdent1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent2
        '
        Me.lblIdent2.AutoSize = True
        Me.lblIdent2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent2.Identifier = Nothing
        Me.lblIdent2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblIdent2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblIdent2.Location = New System.Drawing.Point(32, 55)
        Me.lblIdent2.Name = "lblIdent2"
        Me.lblIdent2.OverrideColor = True
        Me.lblIdent2.Prefix = Nothing
        Me.lblIdent2.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent2.Suffix = Nothing
        Me.lblIdent2.TabIndex = 14
        Me.lblIdent2.Text = "[Identity]"
        Me.lblIdent2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent3
        '
        Me.lblIdent3.AutoSize = True
        Me.lblIdent3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent3.Identifier = Nothing
        Me.lblIdent3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblIdent3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblIdent3.Location = New System.Drawing.Point(32, 81)
        Me.lblIdent3.Name = "lblIdent3"
        Me.lblIdent3.OverrideColor = True
        Me.lblIdent3.Prefix = Nothing
        Me.lblIdent3.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent3.Suffix = Nothing
        Me.lblIdent3.TabIndex = 15
        Me.lblIdent3.Text = "[Identity]"
        Me.lblIdent3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent4
        '
        Me.lblIdent4.AutoSize = True
        Me.lblIdent4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent4.Identifier = Nothing
        Me.lblIdent4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblIdent4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblIdent4.Location = New System.Drawing.Point(32, 107)
        Me.lblIdent4.Name = "lblIdent4"
        Me.lblIdent4.OverrideColor = True
        Me.lblIdent4.Prefix = Nothing
        Me.lblIdent4.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent4.Suffix = Nothing
        Me.lblIdent4.TabIndex = 16
        Me.lblIdent4.Text = "[Identity]"
        Me.lblIdent4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading
        '
        Me.lblReading.AutoSize = True
        Me.lblReading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblReading.Identifier = Nothing
        Me.lblReading.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblReading.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblReading.Location = New System.Drawing.Point(132, 10)
        Me.lblReading.Name = "lblReading"
        Me.lblReading.OverrideColor = True
        Me.lblReading.Prefix = Nothing
        Me.lblReading.Size = New System.Drawing.Size(94, 19)
        Me.lblReading.Suffix = Nothing
        Me.lblReading.TabIndex = 25
        Me.lblReading.Text = "Reading"
        Me.lblReading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading1
        '
        Me.lblReading1.AutoSize = True
        Me.lblReading1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading1.Identifier = Nothing
        Me.lblReading1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblReading1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblReading1.Location = New System.Drawing.Point(132, 29)
        Me.lblReading1.Name = "lblReading1"
        Me.lblReading1.OverrideColor = True
        Me.lblReading1.Prefix = Nothing
        Me.lblReading1.Size = New System.Drawing.Size(94, 26)
        Me.lblReading1.Suffix = Nothing
        Me.lblReading1.TabIndex = 26
        Me.lblReading1.Text = "[Reading]"
        Me.lblReading1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading2
        '
        Me.lblReading2.AutoSize = True
        Me.lblReading2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading2.Identifier = Nothing
        Me.lblReading2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblReading2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblReading2.Location = New System.Drawing.Point(132, 55)
        Me.lblReading2.Name = "lblReading2"
        Me.lblReading2.OverrideColor = True
        Me.lblReading2.Prefix = Nothing
        Me.lblReading2.Size = New System.Drawing.Size(94, 26)
        Me.lblReading2.Suffix = Nothing
        Me.lblReading2.TabIndex = 27
        Me.lblReading2.Text = "[Reading]"
        Me.lblReading2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading3
        '
        Me.lblReading3.AutoSize = True
        Me.lblReading3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading3.Identifier = Nothing
        Me.lblReading3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblReading3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblReading3.Location = New System.Drawing.Point(132, 81)
        Me.lblReading3.Name = "lblReading3"
        Me.lblReading3.OverrideColor = True
        Me.lblReading3.Prefix = Nothing
        Me.lblReading3.Size = New System.Drawing.Size(94, 26)
        Me.lblReading3.Suffix = Nothing
        Me.lblReading3.TabIndex = 28
        Me.lblReading3.Text = "[Reading]"
        Me.lblReading3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading4
        '
        Me.lblReading4.AutoSize = True
        Me.lblReading4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading4.Identifier = Nothing
        Me.lblReading4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblReading4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblReading4.Location = New System.Drawing.Point(132, 107)
        Me.lblReading4.Name = "lblReading4"
        Me.lblReading4.OverrideColor = True
        Me.lblReading4.Prefix = Nothing
        Me.lblReading4.Size = New System.Drawing.Size(94, 26)
        Me.lblReading4.Suffix = Nothing
        Me.lblReading4.TabIndex = 29
        Me.lblReading4.Text = "[Reading]"
        Me.lblReading4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlarms
        '
        Me.lblAlarms.AutoSize = True
        Me.lblAlarms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarms.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlarms.Identifier = Nothing
        Me.lblAlarms.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarms.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblAlarms.Location = New System.Drawing.Point(232, 10)
        Me.lblAlarms.Name = "lblAlarms"
        Me.lblAlarms.OverrideColor = True
        Me.lblAlarms.Prefix = Nothing
        Me.lblAlarms.Size = New System.Drawing.Size(94, 19)
        Me.lblAlarms.Suffix = Nothing
        Me.lblAlarms.TabIndex = 38
        Me.lblAlarms.Text = "Alarms"
        Me.lblAlarms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tlpAlarms1
        '
        Me.tlpAlarms1.AutoSize = True
        Me.tlpAlarms1.ColumnCount = 4
        Me.tlpAlarms1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms1.Controls.Add(Me.imgA1C1, 0, 0)
        Me.tlpAlarms1.Controls.Add(Me.imgA2C1, 1, 0)
        Me.tlpAlarms1.Controls.Add(Me.imgFC1, 3, 0)
        Me.tlpAlarms1.Location = New System.Drawing.Point(229, 29)
        Me.tlpAlarms1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms1.Name = "tlpAlarms1"
        Me.tlpAlarms1.RowCount = 1
        Me.tlpAlarms1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms1.Size = New System.Drawing.Size(76, 26)
        Me.tlpAlarms1.TabIndex = 9
        '
        'imgA1C1
        '
        Me.imgA1C1.Image = Nothing
        Me.imgA1C1.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C1.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C1.Name = "imgA1C1"
        Me.imgA1C1.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C1.TabIndex = 39
        Me.imgA1C1.TabStop = False
        '
        'imgA2C1
        '
        Me.imgA2C1.Image = Nothing
        Me.imgA2C1.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C1.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C1.Name = "imgA2C1"
        Me.imgA2C1.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C1.TabIndex = 40
        Me.imgA2C1.TabStop = False
        '
        'imgFC1
        '
        Me.imgFC1.Image = Nothing
        Me.imgFC1.Location = New System.Drawing.Point(52, 1)
        Me.imgFC1.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC1.Name = "imgFC1"
        Me.imgFC1.Size = New System.Drawing.Size(23, 24)
        Me.imgFC1.TabIndex = 42
        Me.imgFC1.TabStop = False
        '
        'tlpAlarms2
        '
        Me.tlpAlarms2.AutoSize = True
        Me.tlpAlarms2.ColumnCount = 4
        Me.tlpAlarms2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms2.Controls.Add(Me.imgA1C2, 0, 0)
        Me.tlpAlarms2.Controls.Add(Me.imgA2C2, 1, 0)
        Me.tlpAlarms2.Controls.Add(Me.imgFC2, 3, 0)
        Me.tlpAlarms2.Location = New System.Drawing.Point(229, 55)
        Me.tlpAlarms2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms2.Name = "tlpAlarms2"
        Me.tlpAlarms2.RowCount = 1
        Me.tlpAlarms2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms2.Size = New System.Drawing.Size(76, 26)
        Me.tlpAlarms2.TabIndex = 43
        '
        'imgA1C2
        '
        Me.imgA1C2.Image = Nothing
        Me.imgA1C2.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C2.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C2.Name = "imgA1C2"
        Me.imgA1C2.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C2.TabIndex = 39
        Me.imgA1C2.TabStop = False
        '
        'imgA2C2
        '
        Me.imgA2C2.Image = Nothing
        Me.imgA2C2.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C2.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C2.Name = "imgA2C2"
        Me.imgA2C2.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C2.TabIndex = 40
        Me.imgA2C2.TabStop = False
        '
        'imgFC2
        '
        Me.imgFC2.Image = Nothing
        Me.imgFC2.Location = New System.Drawing.Point(52, 1)
        Me.imgFC2.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC2.Name = "imgFC2"
        Me.imgFC2.Size = New System.Drawing.Size(23, 24)
        Me.imgFC2.TabIndex = 42
        Me.imgFC2.TabStop = False
        '
        'tlpAlarms3
        '
        Me.tlpAlarms3.AutoSize = True
        Me.tlpAlarms3.ColumnCount = 4
        Me.tlpAlarms3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms3.Controls.Add(Me.imgA1C3, 0, 0)
        Me.tlpAlarms3.Controls.Add(Me.imgA2C3, 1, 0)
        Me.tlpAlarms3.Controls.Add(Me.imgFC3, 3, 0)
        Me.tlpAlarms3.Location = New System.Drawing.Point(229, 81)
        Me.tlpAlarms3.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms3.Name = "tlpAlarms3"
        Me.tlpAlarms3.RowCount = 1
        Me.tlpAlarms3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlarms3.Size = New System.Drawing.Size(76, 26)
        Me.tlpAlarms3.TabIndex = 44
        '
        'imgA1C3
        '
        Me.imgA1C3.Image = Nothing
        Me.imgA1C3.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C3.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C3.Name = "imgA1C3"
        Me.imgA1C3.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C3.TabIndex = 39
        Me.imgA1C3.TabStop = False
        '
        'imgA2C3
        '
        Me.imgA2C3.Image = Nothing
        Me.imgA2C3.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C3.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C3.Name = "imgA2C3"
        Me.imgA2C3.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C3.TabIndex = 40
        Me.imgA2C3.TabStop = False
        '
        'imgFC3
        '
        Me.imgFC3.Image = Nothing
        Me.imgFC3.Location = New System.Drawing.Point(52, 1)
        Me.imgFC3.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC3.Name = "imgFC3"
        Me.imgFC3.Size = New System.Drawing.Size(23, 24)
        Me.imgFC3.TabIndex = 42
        Me.imgFC3.TabStop = False
        '
        'tlpAlarms4
        '
        Me.tlpAlarms4.AutoSize = True
        Me.tlpAlarms4.ColumnCount = 4
        Me.tlpAlarms4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms4.Controls.Add(Me.imgA1C4, 0, 0)
        Me.tlpAlarms4.Controls.Add(Me.imgA2C4, 1, 0)
        Me.tlpAlarms4.Controls.Add(Me.imgFC4, 3, 0)
        Me.tlpAlarms4.Location = New System.Drawing.Point(229, 107)
        Me.tlpAlarms4.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms4.Name = "tlpAlarms4"
        Me.tlpAlarms4.RowCount = 1
        Me.tlpAlarms4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms4.Size = New System.Drawing.Size(76, 26)
        Me.tlpAlarms4.TabIndex = 45
        '
        'imgA1C4
        '
        Me.imgA1C4.Image = Nothing
        Me.imgA1C4.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C4.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C4.Name = "imgA1C4"
        Me.imgA1C4.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C4.TabIndex = 39
        Me.imgA1C4.TabStop = False
        '
        'imgA2C4
        '
        Me.imgA2C4.Image = Nothing
        Me.imgA2C4.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C4.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C4.Name = "imgA2C4"
        Me.imgA2C4.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C4.TabIndex = 40
        Me.imgA2C4.TabStop = False
        '
        'imgFC4
        '
        Me.imgFC4.Image = Nothing
        Me.imgFC4.Location = New System.Drawing.Point(52, 1)
        Me.imgFC4.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC4.Name = "imgFC4"
        Me.imgFC4.Size = New System.Drawing.Size(23, 24)
        Me.imgFC4.TabIndex = 42
        Me.imgFC4.TabStop = False
        '
        'tlpControls
        '
        Me.tlpControls.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tlpControls.AutoSize = True
        Me.tlpControls.ColumnCount = 2
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls.Controls.Add(Me.ledPowerHealthy, 0, 1)
        Me.tlpControls.Controls.Add(Me.lblPowerState, 1, 1)
        Me.tlpControls.Controls.Add(Me.lblDeviceState, 0, 0)
        Me.tlpControls.Controls.Add(Me.btnAccept, 0, 6)
        Me.tlpControls.Controls.Add(Me.lblControls, 0, 3)
        Me.tlpControls.Controls.Add(Me.lblAccept, 1, 6)
        Me.tlpControls.Location = New System.Drawing.Point(696, 300)
        Me.tlpControls.Name = "tlpControls"
        Me.tlpControls.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.tlpControls.RowCount = 7
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.Size = New System.Drawing.Size(146, 124)
        Me.tlpControls.TabIndex = 7
        '
        'ledPowerHealthy
        '
        Me.ledPowerHealthy.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ledPowerHealthy.LEDColour = System.Drawing.Color.Chartreuse
        Me.ledPowerHealthy.Location = New System.Drawing.Point(28, 20)
        Me.ledPowerHealthy.Margin = New System.Windows.Forms.Padding(1)
        Me.ledPowerHealthy.Name = "ledPowerHealthy"
        Me.ledPowerHealthy.Size = New System.Drawing.Size(24, 24)
        Me.ledPowerHealthy.TabIndex = 40
        Me.ledPowerHealthy.TabStop = False
        '
        'lblPowerState
        '
        Me.lblPowerState.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPowerState.AutoSize = True
        Me.lblPowerState.Identifier = Nothing
        Me.lblPowerState.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblPowerState.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblPowerState.Location = New System.Drawing.Point(63, 25)
        Me.lblPowerState.Name = "lblPowerState"
        Me.lblPowerState.OverrideColor = True
        Me.lblPowerState.Prefix = Nothing
        Me.lblPowerState.Size = New System.Drawing.Size(76, 13)
        Me.lblPowerState.Suffix = Nothing
        Me.lblPowerState.TabIndex = 8
        Me.lblPowerState.Text = "Power Healthy"
        '
        'lblDeviceState
        '
        Me.lblDeviceState.AutoSize = True
        Me.tlpControls.SetColumnSpan(Me.lblDeviceState, 2)
        Me.lblDeviceState.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDeviceState.Identifier = Nothing
        Me.lblDeviceState.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblDeviceState.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblDeviceState.Location = New System.Drawing.Point(23, 0)
        Me.lblDeviceState.Name = "lblDeviceState"
        Me.lblDeviceState.OverrideColor = True
        Me.lblDeviceState.Prefix = Nothing
        Me.lblDeviceState.Size = New System.Drawing.Size(92, 19)
        Me.lblDeviceState.Suffix = Nothing
        Me.lblDeviceState.TabIndex = 7
        Me.lblDeviceState.Text = "Device State"
        '
        'btnAccept
        '
        Me.btnAccept.AutosizeWidthOnText = False
        Me.btnAccept.BackColor = System.Drawing.Color.Transparent
        Me.btnAccept.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAccept.Flash = False
        Me.btnAccept.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAccept.Identifier = Nothing
        Me.btnAccept.Image = Nothing
        Me.btnAccept.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnAccept.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.btnAccept.Location = New System.Drawing.Point(23, 87)
        Me.btnAccept.MenuStyle = False
        Me.btnAccept.MinimumAutosizeWidth = 20
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.PadAutosizeWidth = 5
        Me.btnAccept.Prefix = Nothing
        Me.btnAccept.Selected = False
        Me.btnAccept.Size = New System.Drawing.Size(34, 34)
        Me.btnAccept.Suffix = Nothing
        Me.btnAccept.TabIndex = 2
        Me.btnAccept.Tag = "14"
        Me.btnAccept.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblControls
        '
        Me.lblControls.AutoSize = True
        Me.tlpControls.SetColumnSpan(Me.lblControls, 2)
        Me.lblControls.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblControls.Identifier = Nothing
        Me.lblControls.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblControls.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblControls.Location = New System.Drawing.Point(23, 45)
        Me.lblControls.Name = "lblControls"
        Me.lblControls.OverrideColor = True
        Me.lblControls.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.lblControls.Prefix = Nothing
        Me.lblControls.Size = New System.Drawing.Size(65, 39)
        Me.lblControls.Suffix = Nothing
        Me.lblControls.TabIndex = 3
        Me.lblControls.Text = "Controls"
        '
        'lblAccept
        '
        Me.lblAccept.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAccept.AutoSize = True
        Me.lblAccept.Identifier = Nothing
        Me.lblAccept.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAccept.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standard
        Me.lblAccept.Location = New System.Drawing.Point(63, 97)
        Me.lblAccept.Name = "lblAccept"
        Me.lblAccept.OverrideColor = True
        Me.lblAccept.Prefix = Nothing
        Me.lblAccept.Size = New System.Drawing.Size(80, 13)
        Me.lblAccept.Suffix = Nothing
        Me.lblAccept.TabIndex = 6
        Me.lblAccept.Text = "Accept / Reset"
        '
        'bgwRefresh
        '
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 2500
        '
        'tmrFlash
        '
        Me.tmrFlash.Interval = 500
        '
        'sumGasmaster
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "sumGasmaster"
        Me.Size = New System.Drawing.Size(1136, 600)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpData.ResumeLayout(False)
        Me.tlpData.PerformLayout()
        Me.pnlReadings.ResumeLayout(False)
        Me.pnlReadings.PerformLayout()
        Me.tlpReadings.ResumeLayout(False)
        Me.tlpReadings.PerformLayout()
        Me.tlpAlarms1.ResumeLayout(False)
        CType(Me.imgA1C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms2.ResumeLayout(False)
        CType(Me.imgA1C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms3.ResumeLayout(False)
        CType(Me.imgA1C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms4.ResumeLayout(False)
        CType(Me.imgA1C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpControls.ResumeLayout(False)
        Me.tlpControls.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents bgwRefresh As System.ComponentModel.BackgroundWorker
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents tlpData As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpControls As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnAccept As Renriren.Controls.Button
    Friend WithEvents lblControls As Renriren.Controls.Label
    Friend WithEvents pnlReadings As Renriren.Controls.Panel
    Friend WithEvents tlpReadings As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAlarms As Renriren.Controls.Label
    Friend WithEvents lblReading As Renriren.Controls.Label
    Friend WithEvents lblCh1 As Renriren.Controls.Label
    Friend WithEvents lblCh2 As Renriren.Controls.Label
    Friend WithEvents lblCh3 As Renriren.Controls.Label
    Friend WithEvents lblCh4 As Renriren.Controls.Label
    Friend WithEvents lblIdentity As Renriren.Controls.Label
    Friend WithEvents lblIdent1 As Renriren.Controls.Label
    Friend WithEvents lblIdent2 As Renriren.Controls.Label
    Friend WithEvents lblIdent3 As Renriren.Controls.Label
    Friend WithEvents lblIdent4 As Renriren.Controls.Label
    Friend WithEvents lblReading1 As Renriren.Controls.Label
    Friend WithEvents lblReading2 As Renriren.Controls.Label
    Friend WithEvents lblReading3 As Renriren.Controls.Label
    Friend WithEvents lblReading4 As Renriren.Controls.Label
    Friend WithEvents lblInhibit As Renriren.Controls.Label
    Friend WithEvents tlpAlarms2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpAlarms1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpAlarms3 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpAlarms4 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkInhibit4 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit3 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit2 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit1 As Renriren.Controls.CheckButton
    Friend WithEvents lblGasmaster As Renriren.Controls.Label
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents lblVersion As Renriren.Controls.Label
    Friend WithEvents lblDeviceSerial As Renriren.Controls.Label
    Friend WithEvents lblDeviceVersion As Renriren.Controls.Label
    Friend WithEvents imgA1C2 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C2 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC2 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C1 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C1 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC1 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C3 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C3 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC3 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C4 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C4 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC4 As Renriren.Controls.PictureBox
    Friend WithEvents lblAccept As Renriren.Controls.Label
    Friend WithEvents ledPowerHealthy As VortexLED
    Friend WithEvents lblPowerState As Renriren.Controls.Label
    Friend WithEvents lblDeviceState As Renriren.Controls.Label
    Friend WithEvents lblServDue As Renriren.Controls.Label
    Friend WithEvents lblServDueValue As Renriren.Controls.Label
    Friend WithEvents btnService As Renriren.Controls.Button
End Class
