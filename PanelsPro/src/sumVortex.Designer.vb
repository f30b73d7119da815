Partial Class sumVortex
    Inherits Renriren.Controls.Page

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.tlpData = New System.Windows.Forms.TableLayoutPanel()
        Me.lblGasPro = New Renriren.Controls.Label()
        Me.lblSerial = New Renriren.Controls.Label()
        Me.lblVersion = New Renriren.Controls.Label()
        Me.lblDeviceSerial = New Renriren.Controls.Label()
        Me.lblDeviceVersion = New Renriren.Controls.Label()
        Me.pnlReadings = New Renriren.Controls.Panel()
        Me.tlpReadings = New Renriren.Controls.TableLayoutPanel()
        Me.chkInhibit11 = New Renriren.Controls.CheckButton()
        Me.chkInhibit10 = New Renriren.Controls.CheckButton()
        Me.chkInhibit9 = New Renriren.Controls.CheckButton()
        Me.chkInhibit8 = New Renriren.Controls.CheckButton()
        Me.chkInhibit7 = New Renriren.Controls.CheckButton()
        Me.chkInhibit6 = New Renriren.Controls.CheckButton()
        Me.chkInhibit5 = New Renriren.Controls.CheckButton()
        Me.chkInhibit4 = New Renriren.Controls.CheckButton()
        Me.chkInhibit3 = New Renriren.Controls.CheckButton()
        Me.chkInhibit2 = New Renriren.Controls.CheckButton()
        Me.chkInhibit1 = New Renriren.Controls.CheckButton()
        Me.lblInhibit = New Renriren.Controls.Label()
        Me.tlpAlarms2 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C2 = New Renriren.Controls.PictureBox()
        Me.imgA2C2 = New Renriren.Controls.PictureBox()
        Me.imgA3C2 = New Renriren.Controls.PictureBox()
        Me.imgFC2 = New Renriren.Controls.PictureBox()
        Me.lblAlarms = New Renriren.Controls.Label()
        Me.lblReading = New Renriren.Controls.Label()
        Me.lblCh1 = New Renriren.Controls.Label()
        Me.tlpAlarms1 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C1 = New Renriren.Controls.PictureBox()
        Me.imgA2C1 = New Renriren.Controls.PictureBox()
        Me.imgA3C1 = New Renriren.Controls.PictureBox()
        Me.imgFC1 = New Renriren.Controls.PictureBox()
        Me.lblCh2 = New Renriren.Controls.Label()
        Me.lblCh3 = New Renriren.Controls.Label()
        Me.lblCh4 = New Renriren.Controls.Label()
        Me.lblCh5 = New Renriren.Controls.Label()
        Me.lblCh6 = New Renriren.Controls.Label()
        Me.lblCh7 = New Renriren.Controls.Label()
        Me.lblCh8 = New Renriren.Controls.Label()
        Me.lblCh9 = New Renriren.Controls.Label()
        Me.lblCh10 = New Renriren.Controls.Label()
        Me.lblCh11 = New Renriren.Controls.Label()
        Me.lblCh12 = New Renriren.Controls.Label()
        Me.lblIdentity = New Renriren.Controls.Label()
        Me.lblIdent1 = New Renriren.Controls.Label()
        Me.lblIdent2 = New Renriren.Controls.Label()
        Me.lblIdent3 = New Renriren.Controls.Label()
        Me.lblIdent4 = New Renriren.Controls.Label()
        Me.lblIdent5 = New Renriren.Controls.Label()
        Me.lblIdent6 = New Renriren.Controls.Label()
        Me.lblIdent7 = New Renriren.Controls.Label()
        Me.lblIdent8 = New Renriren.Controls.Label()
        Me.lblIdent9 = New Renriren.Controls.Label()
        Me.lblIdent10 = New Renriren.Controls.Label()
        Me.lblIdent11 = New Renriren.Controls.Label()
        Me.lblIdent12 = New Renriren.Controls.Label()
        Me.lblReading1 = New Renriren.Controls.Label()
        Me.lblReading2 = New Renriren.Controls.Label()
        Me.lblReading3 = New Renriren.Controls.Label()
        Me.lblReading4 = New Renriren.Controls.Label()
        Me.lblReading5 = New Renriren.Controls.Label()
        Me.lblReading6 = New Renriren.Controls.Label()
        Me.lblReading7 = New Renriren.Controls.Label()
        Me.lblReading8 = New Renriren.Controls.Label()
        Me.lblReading9 = New Renriren.Controls.Label()
        Me.lblReading10 = New Renriren.Controls.Label()
        Me.lblReading11 = New Renriren.Controls.Label()
        Me.lblReading12 = New Renriren.Controls.Label()
        Me.tlpAlarms3 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C3 = New Renriren.Controls.PictureBox()
        Me.imgA2C3 = New Renriren.Controls.PictureBox()
        Me.imgA3C3 = New Renriren.Controls.PictureBox()
        Me.imgFC3 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms4 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C4 = New Renriren.Controls.PictureBox()
        Me.imgA2C4 = New Renriren.Controls.PictureBox()
        Me.imgA3C4 = New Renriren.Controls.PictureBox()
        Me.imgFC4 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms5 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C5 = New Renriren.Controls.PictureBox()
        Me.imgA2C5 = New Renriren.Controls.PictureBox()
        Me.imgA3C5 = New Renriren.Controls.PictureBox()
        Me.imgFC5 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms6 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C6 = New Renriren.Controls.PictureBox()
        Me.imgA2C6 = New Renriren.Controls.PictureBox()
        Me.imgA3C6 = New Renriren.Controls.PictureBox()
        Me.imgFC6 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms7 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C7 = New Renriren.Controls.PictureBox()
        Me.imgA2C7 = New Renriren.Controls.PictureBox()
        Me.imgA3C7 = New Renriren.Controls.PictureBox()
        Me.imgFC7 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms8 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C8 = New Renriren.Controls.PictureBox()
        Me.imgA2C8 = New Renriren.Controls.PictureBox()
        Me.imgA3C8 = New Renriren.Controls.PictureBox()
        Me.imgFC8 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms9 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C9 = New Renriren.Controls.PictureBox()
        Me.imgA2C9 = New Renriren.Controls.PictureBox()
        Me.imgA3C9 = New Renriren.Controls.PictureBox()
        Me.imgFC9 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms10 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C10 = New Renriren.Controls.PictureBox()
        Me.imgA2C10 = New Renriren.Controls.PictureBox()
        Me.imgA3C10 = New Renriren.Controls.PictureBox()
        Me.imgFC10 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms11 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C11 = New Renriren.Controls.PictureBox()
        Me.imgA2C11 = New Renriren.Controls.PictureBox()
        Me.imgA3C11 = New Renriren.Controls.PictureBox()
        Me.imgFC11 = New Renriren.Controls.PictureBox()
        Me.tlpAlarms12 = New Renriren.Controls.TableLayoutPanel()
        Me.imgA1C12 = New Renriren.Controls.PictureBox()
        Me.imgA2C12 = New Renriren.Controls.PictureBox()
        Me.imgA3C12 = New Renriren.Controls.PictureBox()
        Me.imgFC12 = New Renriren.Controls.PictureBox()
        Me.chkInhibit12 = New Renriren.Controls.CheckButton()
        Me.tlpControls = New Renriren.Controls.TableLayoutPanel()
        Me.ledPowerHealthy = New VortexLED()
        Me.lblPowerState = New Renriren.Controls.Label()
        Me.lblDeviceState = New Renriren.Controls.Label()
        Me.chkSounderInhibit = New Renriren.Controls.CheckButton()
        Me.chkFaultInhibit = New Renriren.Controls.CheckButton()
        Me.btnAccept = New Renriren.Controls.Button()
        Me.lblControls = New Renriren.Controls.Label()
        Me.lblSounderInhibit = New Renriren.Controls.Label()
        Me.lblFaultInhibit = New Renriren.Controls.Label()
        Me.lblAccept = New Renriren.Controls.Label()
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        Me.lblLastService = New Renriren.Controls.Label()
        Me.lblLastServiceValue = New Renriren.Controls.Label()
        Me.btnService = New Renriren.Controls.Button()
        Me.tlpPage.SuspendLayout()
        Me.tlpData.SuspendLayout()
        Me.pnlReadings.SuspendLayout()
        Me.tlpReadings.SuspendLayout()
        Me.tlpAlarms2.SuspendLayout()
        CType(Me.imgA1C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms1.SuspendLayout()
        CType(Me.imgA1C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms3.SuspendLayout()
        CType(Me.imgA1C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms4.SuspendLayout()
        CType(Me.imgA1C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms5.SuspendLayout()
        CType(Me.imgA1C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms6.SuspendLayout()
        CType(Me.imgA1C6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms7.SuspendLayout()
        CType(Me.imgA1C7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms8.SuspendLayout()
        CType(Me.imgA1C8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms9.SuspendLayout()
        CType(Me.imgA1C9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms10.SuspendLayout()
        CType(Me.imgA1C10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms11.SuspendLayout()
        CType(Me.imgA1C11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAlarms12.SuspendLayout()
        CType(Me.imgA1C12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA2C12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgA3C12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFC12, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlpData.Controls.Add(Me.lblGasPro, 1, 0)
        Me.tlpData.Controls.Add(Me.lblSerial, 1, 1)
        Me.tlpData.Controls.Add(Me.lblVersion, 1, 2)
        Me.tlpData.Controls.Add(Me.lblDeviceSerial, 2, 1)
        Me.tlpData.Controls.Add(Me.lblDeviceVersion, 2, 2)
        Me.tlpData.Controls.Add(Me.lblLastServiceValue, 2, 3)
        Me.tlpData.Controls.Add(Me.lblLastService, 1, 3)
        Me.tlpData.Controls.Add(Me.btnService, 0, 3)
        Me.tlpData.Location = New System.Drawing.Point(291, 71)
        Me.tlpData.Name = "tlpData"
        Me.tlpData.RowCount = 4
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.Size = New System.Drawing.Size(237, 100)
        Me.tlpData.TabIndex = 6
        '
        'lblGasPro
        '
        Me.lblGasPro.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblGasPro.AutoSize = True
        Me.tlpData.SetColumnSpan(Me.lblGasPro, 2)
        Me.lblGasPro.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblGasPro.Identifier = Nothing
        Me.lblGasPro.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblGasPro.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblGasPro.Location = New System.Drawing.Point(87, 0)
        Me.lblGasPro.Name = "lblGasPro"
        Me.lblGasPro.OverrideColor = True
        Me.lblGasPro.Prefix = Nothing
        Me.lblGasPro.Size = New System.Drawing.Size(89, 32)
        Me.lblGasPro.Suffix = Nothing
        Me.lblGasPro.TabIndex = 0
        Me.lblGasPro.Text = "Vortex"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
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
        Me.lblVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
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
        Me.lblDeviceSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblDeviceSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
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
        Me.lblDeviceVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblDeviceVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblDeviceVersion.Location = New System.Drawing.Point(127, 53)
        Me.lblDeviceVersion.Name = "lblDeviceVersion"
        Me.lblDeviceVersion.OverrideColor = True
        Me.lblDeviceVersion.Prefix = Nothing
        Me.lblDeviceVersion.Size = New System.Drawing.Size(80, 21)
        Me.lblDeviceVersion.Suffix = Nothing
        Me.lblDeviceVersion.TabIndex = 4
        Me.lblDeviceVersion.Text = "[Version]"
        '
        'pnlReadings
        '
        Me.pnlReadings.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlReadings.AutoSize = True
        Me.pnlReadings.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Standard
        Me.pnlReadings.BorderBottom = True
        Me.pnlReadings.BorderLeft = True
        Me.pnlReadings.BorderRight = True
        Me.pnlReadings.BorderTop = True
        Me.pnlReadings.Controls.Add(Me.tlpReadings)
        Me.pnlReadings.Highlight = False
        Me.pnlReadings.Location = New System.Drawing.Point(291, 177)
        Me.pnlReadings.Name = "pnlReadings"
        Me.pnlReadings.Size = New System.Drawing.Size(402, 351)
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
        Me.tlpReadings.Controls.Add(Me.chkInhibit11, 4, 11)
        Me.tlpReadings.Controls.Add(Me.chkInhibit10, 4, 10)
        Me.tlpReadings.Controls.Add(Me.chkInhibit9, 4, 9)
        Me.tlpReadings.Controls.Add(Me.chkInhibit8, 4, 8)
        Me.tlpReadings.Controls.Add(Me.chkInhibit7, 4, 7)
        Me.tlpReadings.Controls.Add(Me.chkInhibit6, 4, 6)
        Me.tlpReadings.Controls.Add(Me.chkInhibit5, 4, 5)
        Me.tlpReadings.Controls.Add(Me.chkInhibit4, 4, 4)
        Me.tlpReadings.Controls.Add(Me.chkInhibit3, 4, 3)
        Me.tlpReadings.Controls.Add(Me.chkInhibit2, 4, 2)
        Me.tlpReadings.Controls.Add(Me.chkInhibit1, 4, 1)
        Me.tlpReadings.Controls.Add(Me.lblInhibit, 4, 0)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms2, 3, 2)
        Me.tlpReadings.Controls.Add(Me.lblAlarms, 3, 0)
        Me.tlpReadings.Controls.Add(Me.lblReading, 2, 0)
        Me.tlpReadings.Controls.Add(Me.lblCh1, 0, 1)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms1, 3, 1)
        Me.tlpReadings.Controls.Add(Me.lblCh2, 0, 2)
        Me.tlpReadings.Controls.Add(Me.lblCh3, 0, 3)
        Me.tlpReadings.Controls.Add(Me.lblCh4, 0, 4)
        Me.tlpReadings.Controls.Add(Me.lblCh5, 0, 5)
        Me.tlpReadings.Controls.Add(Me.lblCh6, 0, 6)
        Me.tlpReadings.Controls.Add(Me.lblCh7, 0, 7)
        Me.tlpReadings.Controls.Add(Me.lblCh8, 0, 8)
        Me.tlpReadings.Controls.Add(Me.lblCh9, 0, 9)
        Me.tlpReadings.Controls.Add(Me.lblCh10, 0, 10)
        Me.tlpReadings.Controls.Add(Me.lblCh11, 0, 11)
        Me.tlpReadings.Controls.Add(Me.lblCh12, 0, 12)
        Me.tlpReadings.Controls.Add(Me.lblIdentity, 1, 0)
        Me.tlpReadings.Controls.Add(Me.lblIdent1, 1, 1)
        Me.tlpReadings.Controls.Add(Me.lblIdent2, 1, 2)
        Me.tlpReadings.Controls.Add(Me.lblIdent3, 1, 3)
        Me.tlpReadings.Controls.Add(Me.lblIdent4, 1, 4)
        Me.tlpReadings.Controls.Add(Me.lblIdent5, 1, 5)
        Me.tlpReadings.Controls.Add(Me.lblIdent6, 1, 6)
        Me.tlpReadings.Controls.Add(Me.lblIdent7, 1, 7)
        Me.tlpReadings.Controls.Add(Me.lblIdent8, 1, 8)
        Me.tlpReadings.Controls.Add(Me.lblIdent9, 1, 9)
        Me.tlpReadings.Controls.Add(Me.lblIdent10, 1, 10)
        Me.tlpReadings.Controls.Add(Me.lblIdent11, 1, 11)
        Me.tlpReadings.Controls.Add(Me.lblIdent12, 1, 12)
        Me.tlpReadings.Controls.Add(Me.lblReading1, 2, 1)
        Me.tlpReadings.Controls.Add(Me.lblReading2, 2, 2)
        Me.tlpReadings.Controls.Add(Me.lblReading3, 2, 3)
        Me.tlpReadings.Controls.Add(Me.lblReading4, 2, 4)
        Me.tlpReadings.Controls.Add(Me.lblReading5, 2, 5)
        Me.tlpReadings.Controls.Add(Me.lblReading6, 2, 6)
        Me.tlpReadings.Controls.Add(Me.lblReading7, 2, 7)
        Me.tlpReadings.Controls.Add(Me.lblReading8, 2, 8)
        Me.tlpReadings.Controls.Add(Me.lblReading9, 2, 9)
        Me.tlpReadings.Controls.Add(Me.lblReading10, 2, 10)
        Me.tlpReadings.Controls.Add(Me.lblReading11, 2, 11)
        Me.tlpReadings.Controls.Add(Me.lblReading12, 2, 12)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms3, 3, 3)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms4, 3, 4)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms5, 3, 5)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms6, 3, 6)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms7, 3, 7)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms8, 3, 8)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms9, 3, 9)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms10, 3, 10)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms11, 3, 11)
        Me.tlpReadings.Controls.Add(Me.tlpAlarms12, 3, 12)
        Me.tlpReadings.Controls.Add(Me.chkInhibit12, 4, 12)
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
        Me.tlpReadings.Size = New System.Drawing.Size(402, 351)
        Me.tlpReadings.TabIndex = 0
        '
        'chkInhibit11
        '
        Me.chkInhibit11.AutosizeWidthOnText = False
        Me.chkInhibit11.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit11.Checked = False
        Me.chkInhibit11.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit11.Flash = False
        Me.chkInhibit11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit11.Identifier = Nothing
        Me.chkInhibit11.Image = Nothing
        Me.chkInhibit11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit11.Location = New System.Drawing.Point(350, 289)
        Me.chkInhibit11.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit11.MenuStyle = False
        Me.chkInhibit11.MinimumAutosizeWidth = 20
        Me.chkInhibit11.Name = "chkInhibit11"
        Me.chkInhibit11.PadAutosizeWidth = 5
        Me.chkInhibit11.Prefix = Nothing
        Me.chkInhibit11.Selected = False
        Me.chkInhibit11.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit11.Suffix = Nothing
        Me.chkInhibit11.TabIndex = 66
        Me.chkInhibit11.Tag = "10"
        Me.chkInhibit11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit10
        '
        Me.chkInhibit10.AutosizeWidthOnText = False
        Me.chkInhibit10.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit10.Checked = False
        Me.chkInhibit10.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit10.Flash = False
        Me.chkInhibit10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit10.Identifier = Nothing
        Me.chkInhibit10.Image = Nothing
        Me.chkInhibit10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit10.Location = New System.Drawing.Point(350, 263)
        Me.chkInhibit10.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit10.MenuStyle = False
        Me.chkInhibit10.MinimumAutosizeWidth = 20
        Me.chkInhibit10.Name = "chkInhibit10"
        Me.chkInhibit10.PadAutosizeWidth = 5
        Me.chkInhibit10.Prefix = Nothing
        Me.chkInhibit10.Selected = False
        Me.chkInhibit10.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit10.Suffix = Nothing
        Me.chkInhibit10.TabIndex = 65
        Me.chkInhibit10.Tag = "9"
        Me.chkInhibit10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit9
        '
        Me.chkInhibit9.AutosizeWidthOnText = False
        Me.chkInhibit9.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit9.Checked = False
        Me.chkInhibit9.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit9.Flash = False
        Me.chkInhibit9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit9.Identifier = Nothing
        Me.chkInhibit9.Image = Nothing
        Me.chkInhibit9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit9.Location = New System.Drawing.Point(350, 237)
        Me.chkInhibit9.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit9.MenuStyle = False
        Me.chkInhibit9.MinimumAutosizeWidth = 20
        Me.chkInhibit9.Name = "chkInhibit9"
        Me.chkInhibit9.PadAutosizeWidth = 5
        Me.chkInhibit9.Prefix = Nothing
        Me.chkInhibit9.Selected = False
        Me.chkInhibit9.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit9.Suffix = Nothing
        Me.chkInhibit9.TabIndex = 64
        Me.chkInhibit9.Tag = "8"
        Me.chkInhibit9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit8
        '
        Me.chkInhibit8.AutosizeWidthOnText = False
        Me.chkInhibit8.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit8.Checked = False
        Me.chkInhibit8.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit8.Flash = False
        Me.chkInhibit8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit8.Identifier = Nothing
        Me.chkInhibit8.Image = Nothing
        Me.chkInhibit8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit8.Location = New System.Drawing.Point(350, 211)
        Me.chkInhibit8.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit8.MenuStyle = False
        Me.chkInhibit8.MinimumAutosizeWidth = 20
        Me.chkInhibit8.Name = "chkInhibit8"
        Me.chkInhibit8.PadAutosizeWidth = 5
        Me.chkInhibit8.Prefix = Nothing
        Me.chkInhibit8.Selected = False
        Me.chkInhibit8.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit8.Suffix = Nothing
        Me.chkInhibit8.TabIndex = 63
        Me.chkInhibit8.Tag = "7"
        Me.chkInhibit8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit7
        '
        Me.chkInhibit7.AutosizeWidthOnText = False
        Me.chkInhibit7.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit7.Checked = False
        Me.chkInhibit7.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit7.Flash = False
        Me.chkInhibit7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit7.Identifier = Nothing
        Me.chkInhibit7.Image = Nothing
        Me.chkInhibit7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit7.Location = New System.Drawing.Point(350, 185)
        Me.chkInhibit7.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit7.MenuStyle = False
        Me.chkInhibit7.MinimumAutosizeWidth = 20
        Me.chkInhibit7.Name = "chkInhibit7"
        Me.chkInhibit7.PadAutosizeWidth = 5
        Me.chkInhibit7.Prefix = Nothing
        Me.chkInhibit7.Selected = False
        Me.chkInhibit7.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit7.Suffix = Nothing
        Me.chkInhibit7.TabIndex = 62
        Me.chkInhibit7.Tag = "6"
        Me.chkInhibit7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit6
        '
        Me.chkInhibit6.AutosizeWidthOnText = False
        Me.chkInhibit6.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit6.Checked = False
        Me.chkInhibit6.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit6.Flash = False
        Me.chkInhibit6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit6.Identifier = Nothing
        Me.chkInhibit6.Image = Nothing
        Me.chkInhibit6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit6.Location = New System.Drawing.Point(350, 159)
        Me.chkInhibit6.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit6.MenuStyle = False
        Me.chkInhibit6.MinimumAutosizeWidth = 20
        Me.chkInhibit6.Name = "chkInhibit6"
        Me.chkInhibit6.PadAutosizeWidth = 5
        Me.chkInhibit6.Prefix = Nothing
        Me.chkInhibit6.Selected = False
        Me.chkInhibit6.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit6.Suffix = Nothing
        Me.chkInhibit6.TabIndex = 61
        Me.chkInhibit6.Tag = "5"
        Me.chkInhibit6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit5
        '
        Me.chkInhibit5.AutosizeWidthOnText = False
        Me.chkInhibit5.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit5.Checked = False
        Me.chkInhibit5.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit5.Flash = False
        Me.chkInhibit5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit5.Identifier = Nothing
        Me.chkInhibit5.Image = Nothing
        Me.chkInhibit5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit5.Location = New System.Drawing.Point(350, 133)
        Me.chkInhibit5.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit5.MenuStyle = False
        Me.chkInhibit5.MinimumAutosizeWidth = 20
        Me.chkInhibit5.Name = "chkInhibit5"
        Me.chkInhibit5.PadAutosizeWidth = 5
        Me.chkInhibit5.Prefix = Nothing
        Me.chkInhibit5.Selected = False
        Me.chkInhibit5.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit5.Suffix = Nothing
        Me.chkInhibit5.TabIndex = 60
        Me.chkInhibit5.Tag = "4"
        Me.chkInhibit5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.chkInhibit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit4.Location = New System.Drawing.Point(350, 107)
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
        Me.chkInhibit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit3.Location = New System.Drawing.Point(350, 81)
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
        Me.chkInhibit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit2.Location = New System.Drawing.Point(350, 55)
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
        Me.chkInhibit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit1.Location = New System.Drawing.Point(350, 29)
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
        'lblInhibit
        '
        Me.lblInhibit.AutoSize = True
        Me.lblInhibit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInhibit.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblInhibit.Identifier = Nothing
        Me.lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblInhibit.Location = New System.Drawing.Point(338, 10)
        Me.lblInhibit.Name = "lblInhibit"
        Me.lblInhibit.OverrideColor = True
        Me.lblInhibit.Prefix = Nothing
        Me.lblInhibit.Size = New System.Drawing.Size(51, 19)
        Me.lblInhibit.Suffix = Nothing
        Me.lblInhibit.TabIndex = 54
        Me.lblInhibit.Text = "Inhibit"
        Me.lblInhibit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.tlpAlarms2.Controls.Add(Me.imgA3C2, 2, 0)
        Me.tlpAlarms2.Controls.Add(Me.imgFC2, 3, 0)
        Me.tlpAlarms2.Location = New System.Drawing.Point(235, 55)
        Me.tlpAlarms2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms2.Name = "tlpAlarms2"
        Me.tlpAlarms2.RowCount = 1
        Me.tlpAlarms2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms2.Size = New System.Drawing.Size(100, 26)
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
        'imgA3C2
        '
        Me.imgA3C2.Image = Nothing
        Me.imgA3C2.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C2.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C2.Name = "imgA3C2"
        Me.imgA3C2.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C2.TabIndex = 41
        Me.imgA3C2.TabStop = False
        '
        'imgFC2
        '
        Me.imgFC2.Image = Nothing
        Me.imgFC2.Location = New System.Drawing.Point(77, 1)
        Me.imgFC2.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC2.Name = "imgFC2"
        Me.imgFC2.Size = New System.Drawing.Size(23, 24)
        Me.imgFC2.TabIndex = 42
        Me.imgFC2.TabStop = False
        '
        'lblAlarms
        '
        Me.lblAlarms.AutoSize = True
        Me.lblAlarms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarms.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlarms.Identifier = Nothing
        Me.lblAlarms.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblAlarms.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblAlarms.Location = New System.Drawing.Point(238, 10)
        Me.lblAlarms.Name = "lblAlarms"
        Me.lblAlarms.OverrideColor = True
        Me.lblAlarms.Prefix = Nothing
        Me.lblAlarms.Size = New System.Drawing.Size(94, 19)
        Me.lblAlarms.Suffix = Nothing
        Me.lblAlarms.TabIndex = 38
        Me.lblAlarms.Text = "Alarms"
        Me.lblAlarms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading
        '
        Me.lblReading.AutoSize = True
        Me.lblReading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblReading.Identifier = Nothing
        Me.lblReading.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading.Location = New System.Drawing.Point(138, 10)
        Me.lblReading.Name = "lblReading"
        Me.lblReading.OverrideColor = True
        Me.lblReading.Prefix = Nothing
        Me.lblReading.Size = New System.Drawing.Size(94, 19)
        Me.lblReading.Suffix = Nothing
        Me.lblReading.TabIndex = 25
        Me.lblReading.Text = "Reading"
        Me.lblReading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCh1
        '
        Me.lblCh1.AutoSize = True
        Me.lblCh1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh1.Identifier = Nothing
        Me.lblCh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh1.Location = New System.Drawing.Point(13, 29)
        Me.lblCh1.Name = "lblCh1"
        Me.lblCh1.OverrideColor = True
        Me.lblCh1.Prefix = Nothing
        Me.lblCh1.Size = New System.Drawing.Size(19, 26)
        Me.lblCh1.Suffix = Nothing
        Me.lblCh1.TabIndex = 0
        Me.lblCh1.Text = "1"
        Me.lblCh1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpAlarms1.Controls.Add(Me.imgA3C1, 2, 0)
        Me.tlpAlarms1.Controls.Add(Me.imgFC1, 3, 0)
        Me.tlpAlarms1.Location = New System.Drawing.Point(235, 29)
        Me.tlpAlarms1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms1.Name = "tlpAlarms1"
        Me.tlpAlarms1.RowCount = 1
        Me.tlpAlarms1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms1.Size = New System.Drawing.Size(100, 26)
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
        'imgA3C1
        '
        Me.imgA3C1.Image = Nothing
        Me.imgA3C1.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C1.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C1.Name = "imgA3C1"
        Me.imgA3C1.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C1.TabIndex = 41
        Me.imgA3C1.TabStop = False
        '
        'imgFC1
        '
        Me.imgFC1.Image = Nothing
        Me.imgFC1.Location = New System.Drawing.Point(77, 1)
        Me.imgFC1.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC1.Name = "imgFC1"
        Me.imgFC1.Size = New System.Drawing.Size(23, 24)
        Me.imgFC1.TabIndex = 42
        Me.imgFC1.TabStop = False
        '
        'lblCh2
        '
        Me.lblCh2.AutoSize = True
        Me.lblCh2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh2.Identifier = Nothing
        Me.lblCh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh2.Location = New System.Drawing.Point(13, 55)
        Me.lblCh2.Name = "lblCh2"
        Me.lblCh2.OverrideColor = True
        Me.lblCh2.Prefix = Nothing
        Me.lblCh2.Size = New System.Drawing.Size(19, 26)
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
        Me.lblCh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh3.Location = New System.Drawing.Point(13, 81)
        Me.lblCh3.Name = "lblCh3"
        Me.lblCh3.OverrideColor = True
        Me.lblCh3.Prefix = Nothing
        Me.lblCh3.Size = New System.Drawing.Size(19, 26)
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
        Me.lblCh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh4.Location = New System.Drawing.Point(13, 107)
        Me.lblCh4.Name = "lblCh4"
        Me.lblCh4.OverrideColor = True
        Me.lblCh4.Prefix = Nothing
        Me.lblCh4.Size = New System.Drawing.Size(19, 26)
        Me.lblCh4.Suffix = Nothing
        Me.lblCh4.TabIndex = 3
        Me.lblCh4.Text = "4"
        Me.lblCh4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh5
        '
        Me.lblCh5.AutoSize = True
        Me.lblCh5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh5.Identifier = Nothing
        Me.lblCh5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh5.Location = New System.Drawing.Point(13, 133)
        Me.lblCh5.Name = "lblCh5"
        Me.lblCh5.OverrideColor = True
        Me.lblCh5.Prefix = Nothing
        Me.lblCh5.Size = New System.Drawing.Size(19, 26)
        Me.lblCh5.Suffix = Nothing
        Me.lblCh5.TabIndex = 4
        Me.lblCh5.Text = "5"
        Me.lblCh5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh6
        '
        Me.lblCh6.AutoSize = True
        Me.lblCh6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh6.Identifier = Nothing
        Me.lblCh6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh6.Location = New System.Drawing.Point(13, 159)
        Me.lblCh6.Name = "lblCh6"
        Me.lblCh6.OverrideColor = True
        Me.lblCh6.Prefix = Nothing
        Me.lblCh6.Size = New System.Drawing.Size(19, 26)
        Me.lblCh6.Suffix = Nothing
        Me.lblCh6.TabIndex = 5
        Me.lblCh6.Text = "6"
        Me.lblCh6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh7
        '
        Me.lblCh7.AutoSize = True
        Me.lblCh7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh7.Identifier = Nothing
        Me.lblCh7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh7.Location = New System.Drawing.Point(13, 185)
        Me.lblCh7.Name = "lblCh7"
        Me.lblCh7.OverrideColor = True
        Me.lblCh7.Prefix = Nothing
        Me.lblCh7.Size = New System.Drawing.Size(19, 26)
        Me.lblCh7.Suffix = Nothing
        Me.lblCh7.TabIndex = 6
        Me.lblCh7.Text = "7"
        Me.lblCh7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh8
        '
        Me.lblCh8.AutoSize = True
        Me.lblCh8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh8.Identifier = Nothing
        Me.lblCh8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh8.Location = New System.Drawing.Point(13, 211)
        Me.lblCh8.Name = "lblCh8"
        Me.lblCh8.OverrideColor = True
        Me.lblCh8.Prefix = Nothing
        Me.lblCh8.Size = New System.Drawing.Size(19, 26)
        Me.lblCh8.Suffix = Nothing
        Me.lblCh8.TabIndex = 7
        Me.lblCh8.Text = "8"
        Me.lblCh8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh9
        '
        Me.lblCh9.AutoSize = True
        Me.lblCh9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh9.Identifier = Nothing
        Me.lblCh9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh9.Location = New System.Drawing.Point(13, 237)
        Me.lblCh9.Name = "lblCh9"
        Me.lblCh9.OverrideColor = True
        Me.lblCh9.Prefix = Nothing
        Me.lblCh9.Size = New System.Drawing.Size(19, 26)
        Me.lblCh9.Suffix = Nothing
        Me.lblCh9.TabIndex = 8
        Me.lblCh9.Text = "9"
        Me.lblCh9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh10
        '
        Me.lblCh10.AutoSize = True
        Me.lblCh10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh10.Identifier = Nothing
        Me.lblCh10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh10.Location = New System.Drawing.Point(13, 263)
        Me.lblCh10.Name = "lblCh10"
        Me.lblCh10.OverrideColor = True
        Me.lblCh10.Prefix = Nothing
        Me.lblCh10.Size = New System.Drawing.Size(19, 26)
        Me.lblCh10.Suffix = Nothing
        Me.lblCh10.TabIndex = 9
        Me.lblCh10.Text = "10"
        Me.lblCh10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh11
        '
        Me.lblCh11.AutoSize = True
        Me.lblCh11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh11.Identifier = Nothing
        Me.lblCh11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh11.Location = New System.Drawing.Point(13, 289)
        Me.lblCh11.Name = "lblCh11"
        Me.lblCh11.OverrideColor = True
        Me.lblCh11.Prefix = Nothing
        Me.lblCh11.Size = New System.Drawing.Size(19, 26)
        Me.lblCh11.Suffix = Nothing
        Me.lblCh11.TabIndex = 10
        Me.lblCh11.Text = "11"
        Me.lblCh11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCh12
        '
        Me.lblCh12.AutoSize = True
        Me.lblCh12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCh12.Identifier = Nothing
        Me.lblCh12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblCh12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblCh12.Location = New System.Drawing.Point(13, 315)
        Me.lblCh12.Name = "lblCh12"
        Me.lblCh12.OverrideColor = True
        Me.lblCh12.Prefix = Nothing
        Me.lblCh12.Size = New System.Drawing.Size(19, 26)
        Me.lblCh12.Suffix = Nothing
        Me.lblCh12.TabIndex = 11
        Me.lblCh12.Text = "12"
        Me.lblCh12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIdentity
        '
        Me.lblIdentity.AutoSize = True
        Me.lblIdentity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdentity.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblIdentity.Identifier = Nothing
        Me.lblIdentity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdentity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdentity.Location = New System.Drawing.Point(38, 10)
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
        Me.lblIdent1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent1.Location = New System.Drawing.Point(38, 29)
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
        Me.lblIdent2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent2.Location = New System.Drawing.Point(38, 55)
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
        Me.lblIdent3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent3.Location = New System.Drawing.Point(38, 81)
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
        Me.lblIdent4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent4.Location = New System.Drawing.Point(38, 107)
        Me.lblIdent4.Name = "lblIdent4"
        Me.lblIdent4.OverrideColor = True
        Me.lblIdent4.Prefix = Nothing
        Me.lblIdent4.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent4.Suffix = Nothing
        Me.lblIdent4.TabIndex = 16
        Me.lblIdent4.Text = "[Identity]"
        Me.lblIdent4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent5
        '
        Me.lblIdent5.AutoSize = True
        Me.lblIdent5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent5.Identifier = Nothing
        Me.lblIdent5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent5.Location = New System.Drawing.Point(38, 133)
        Me.lblIdent5.Name = "lblIdent5"
        Me.lblIdent5.OverrideColor = True
        Me.lblIdent5.Prefix = Nothing
        Me.lblIdent5.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent5.Suffix = Nothing
        Me.lblIdent5.TabIndex = 17
        Me.lblIdent5.Text = "[Identity]"
        Me.lblIdent5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent6
        '
        Me.lblIdent6.AutoSize = True
        Me.lblIdent6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent6.Identifier = Nothing
        Me.lblIdent6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent6.Location = New System.Drawing.Point(38, 159)
        Me.lblIdent6.Name = "lblIdent6"
        Me.lblIdent6.OverrideColor = True
        Me.lblIdent6.Prefix = Nothing
        Me.lblIdent6.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent6.Suffix = Nothing
        Me.lblIdent6.TabIndex = 18
        Me.lblIdent6.Text = "[Identity]"
        Me.lblIdent6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent7
        '
        Me.lblIdent7.AutoSize = True
        Me.lblIdent7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent7.Identifier = Nothing
        Me.lblIdent7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent7.Location = New System.Drawing.Point(38, 185)
        Me.lblIdent7.Name = "lblIdent7"
        Me.lblIdent7.OverrideColor = True
        Me.lblIdent7.Prefix = Nothing
        Me.lblIdent7.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent7.Suffix = Nothing
        Me.lblIdent7.TabIndex = 19
        Me.lblIdent7.Text = "[Identity]"
        Me.lblIdent7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent8
        '
        Me.lblIdent8.AutoSize = True
        Me.lblIdent8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent8.Identifier = Nothing
        Me.lblIdent8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent8.Location = New System.Drawing.Point(38, 211)
        Me.lblIdent8.Name = "lblIdent8"
        Me.lblIdent8.OverrideColor = True
        Me.lblIdent8.Prefix = Nothing
        Me.lblIdent8.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent8.Suffix = Nothing
        Me.lblIdent8.TabIndex = 20
        Me.lblIdent8.Text = "[Identity]"
        Me.lblIdent8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent9
        '
        Me.lblIdent9.AutoSize = True
        Me.lblIdent9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent9.Identifier = Nothing
        Me.lblIdent9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent9.Location = New System.Drawing.Point(38, 237)
        Me.lblIdent9.Name = "lblIdent9"
        Me.lblIdent9.OverrideColor = True
        Me.lblIdent9.Prefix = Nothing
        Me.lblIdent9.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent9.Suffix = Nothing
        Me.lblIdent9.TabIndex = 21
        Me.lblIdent9.Text = "[Identity]"
        Me.lblIdent9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent10
        '
        Me.lblIdent10.AutoSize = True
        Me.lblIdent10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent10.Identifier = Nothing
        Me.lblIdent10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent10.Location = New System.Drawing.Point(38, 263)
        Me.lblIdent10.Name = "lblIdent10"
        Me.lblIdent10.OverrideColor = True
        Me.lblIdent10.Prefix = Nothing
        Me.lblIdent10.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent10.Suffix = Nothing
        Me.lblIdent10.TabIndex = 22
        Me.lblIdent10.Text = "[Identity]"
        Me.lblIdent10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent11
        '
        Me.lblIdent11.AutoSize = True
        Me.lblIdent11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent11.Identifier = Nothing
        Me.lblIdent11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent11.Location = New System.Drawing.Point(38, 289)
        Me.lblIdent11.Name = "lblIdent11"
        Me.lblIdent11.OverrideColor = True
        Me.lblIdent11.Prefix = Nothing
        Me.lblIdent11.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent11.Suffix = Nothing
        Me.lblIdent11.TabIndex = 23
        Me.lblIdent11.Text = "[Identity]"
        Me.lblIdent11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdent12
        '
        Me.lblIdent12.AutoSize = True
        Me.lblIdent12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdent12.Identifier = Nothing
        Me.lblIdent12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblIdent12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblIdent12.Location = New System.Drawing.Point(38, 315)
        Me.lblIdent12.Name = "lblIdent12"
        Me.lblIdent12.OverrideColor = True
        Me.lblIdent12.Prefix = Nothing
        Me.lblIdent12.Size = New System.Drawing.Size(94, 26)
        Me.lblIdent12.Suffix = Nothing
        Me.lblIdent12.TabIndex = 24
        Me.lblIdent12.Text = "[Identity]"
        Me.lblIdent12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading1
        '
        Me.lblReading1.AutoSize = True
        Me.lblReading1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading1.Identifier = Nothing
        Me.lblReading1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading1.Location = New System.Drawing.Point(138, 29)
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
        Me.lblReading2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading2.Location = New System.Drawing.Point(138, 55)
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
        Me.lblReading3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading3.Location = New System.Drawing.Point(138, 81)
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
        Me.lblReading4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading4.Location = New System.Drawing.Point(138, 107)
        Me.lblReading4.Name = "lblReading4"
        Me.lblReading4.OverrideColor = True
        Me.lblReading4.Prefix = Nothing
        Me.lblReading4.Size = New System.Drawing.Size(94, 26)
        Me.lblReading4.Suffix = Nothing
        Me.lblReading4.TabIndex = 29
        Me.lblReading4.Text = "[Reading]"
        Me.lblReading4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading5
        '
        Me.lblReading5.AutoSize = True
        Me.lblReading5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading5.Identifier = Nothing
        Me.lblReading5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading5.Location = New System.Drawing.Point(138, 133)
        Me.lblReading5.Name = "lblReading5"
        Me.lblReading5.OverrideColor = True
        Me.lblReading5.Prefix = Nothing
        Me.lblReading5.Size = New System.Drawing.Size(94, 26)
        Me.lblReading5.Suffix = Nothing
        Me.lblReading5.TabIndex = 30
        Me.lblReading5.Text = "[Reading]"
        Me.lblReading5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading6
        '
        Me.lblReading6.AutoSize = True
        Me.lblReading6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading6.Identifier = Nothing
        Me.lblReading6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading6.Location = New System.Drawing.Point(138, 159)
        Me.lblReading6.Name = "lblReading6"
        Me.lblReading6.OverrideColor = True
        Me.lblReading6.Prefix = Nothing
        Me.lblReading6.Size = New System.Drawing.Size(94, 26)
        Me.lblReading6.Suffix = Nothing
        Me.lblReading6.TabIndex = 31
        Me.lblReading6.Text = "[Reading]"
        Me.lblReading6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading7
        '
        Me.lblReading7.AutoSize = True
        Me.lblReading7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading7.Identifier = Nothing
        Me.lblReading7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading7.Location = New System.Drawing.Point(138, 185)
        Me.lblReading7.Name = "lblReading7"
        Me.lblReading7.OverrideColor = True
        Me.lblReading7.Prefix = Nothing
        Me.lblReading7.Size = New System.Drawing.Size(94, 26)
        Me.lblReading7.Suffix = Nothing
        Me.lblReading7.TabIndex = 32
        Me.lblReading7.Text = "[Reading]"
        Me.lblReading7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading8
        '
        Me.lblReading8.AutoSize = True
        Me.lblReading8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading8.Identifier = Nothing
        Me.lblReading8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading8.Location = New System.Drawing.Point(138, 211)
        Me.lblReading8.Name = "lblReading8"
        Me.lblReading8.OverrideColor = True
        Me.lblReading8.Prefix = Nothing
        Me.lblReading8.Size = New System.Drawing.Size(94, 26)
        Me.lblReading8.Suffix = Nothing
        Me.lblReading8.TabIndex = 33
        Me.lblReading8.Text = "[Reading]"
        Me.lblReading8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading9
        '
        Me.lblReading9.AutoSize = True
        Me.lblReading9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading9.Identifier = Nothing
        Me.lblReading9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading9.Location = New System.Drawing.Point(138, 237)
        Me.lblReading9.Name = "lblReading9"
        Me.lblReading9.OverrideColor = True
        Me.lblReading9.Prefix = Nothing
        Me.lblReading9.Size = New System.Drawing.Size(94, 26)
        Me.lblReading9.Suffix = Nothing
        Me.lblReading9.TabIndex = 34
        Me.lblReading9.Text = "[Reading]"
        Me.lblReading9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading10
        '
        Me.lblReading10.AutoSize = True
        Me.lblReading10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading10.Identifier = Nothing
        Me.lblReading10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading10.Location = New System.Drawing.Point(138, 263)
        Me.lblReading10.Name = "lblReading10"
        Me.lblReading10.OverrideColor = True
        Me.lblReading10.Prefix = Nothing
        Me.lblReading10.Size = New System.Drawing.Size(94, 26)
        Me.lblReading10.Suffix = Nothing
        Me.lblReading10.TabIndex = 35
        Me.lblReading10.Text = "[Reading]"
        Me.lblReading10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading11
        '
        Me.lblReading11.AutoSize = True
        Me.lblReading11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading11.Identifier = Nothing
        Me.lblReading11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading11.Location = New System.Drawing.Point(138, 289)
        Me.lblReading11.Name = "lblReading11"
        Me.lblReading11.OverrideColor = True
        Me.lblReading11.Prefix = Nothing
        Me.lblReading11.Size = New System.Drawing.Size(94, 26)
        Me.lblReading11.Suffix = Nothing
        Me.lblReading11.TabIndex = 36
        Me.lblReading11.Text = "[Reading]"
        Me.lblReading11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReading12
        '
        Me.lblReading12.AutoSize = True
        Me.lblReading12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReading12.Identifier = Nothing
        Me.lblReading12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblReading12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblReading12.Location = New System.Drawing.Point(138, 315)
        Me.lblReading12.Name = "lblReading12"
        Me.lblReading12.OverrideColor = True
        Me.lblReading12.Prefix = Nothing
        Me.lblReading12.Size = New System.Drawing.Size(94, 26)
        Me.lblReading12.Suffix = Nothing
        Me.lblReading12.TabIndex = 37
        Me.lblReading12.Text = "[Reading]"
        Me.lblReading12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.tlpAlarms3.Controls.Add(Me.imgA3C3, 2, 0)
        Me.tlpAlarms3.Controls.Add(Me.imgFC3, 3, 0)
        Me.tlpAlarms3.Location = New System.Drawing.Point(235, 81)
        Me.tlpAlarms3.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms3.Name = "tlpAlarms3"
        Me.tlpAlarms3.RowCount = 1
        Me.tlpAlarms3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlarms3.Size = New System.Drawing.Size(100, 26)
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
        'imgA3C3
        '
        Me.imgA3C3.Image = Nothing
        Me.imgA3C3.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C3.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C3.Name = "imgA3C3"
        Me.imgA3C3.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C3.TabIndex = 41
        Me.imgA3C3.TabStop = False
        '
        'imgFC3
        '
        Me.imgFC3.Image = Nothing
        Me.imgFC3.Location = New System.Drawing.Point(77, 1)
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
        Me.tlpAlarms4.Controls.Add(Me.imgA3C4, 2, 0)
        Me.tlpAlarms4.Controls.Add(Me.imgFC4, 3, 0)
        Me.tlpAlarms4.Location = New System.Drawing.Point(235, 107)
        Me.tlpAlarms4.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms4.Name = "tlpAlarms4"
        Me.tlpAlarms4.RowCount = 1
        Me.tlpAlarms4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms4.Size = New System.Drawing.Size(100, 26)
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
        'imgA3C4
        '
        Me.imgA3C4.Image = Nothing
        Me.imgA3C4.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C4.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C4.Name = "imgA3C4"
        Me.imgA3C4.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C4.TabIndex = 41
        Me.imgA3C4.TabStop = False
        '
        'imgFC4
        '
        Me.imgFC4.Image = Nothing
        Me.imgFC4.Location = New System.Drawing.Point(77, 1)
        Me.imgFC4.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC4.Name = "imgFC4"
        Me.imgFC4.Size = New System.Drawing.Size(23, 24)
        Me.imgFC4.TabIndex = 42
        Me.imgFC4.TabStop = False
        '
        'tlpAlarms5
        '
        Me.tlpAlarms5.AutoSize = True
        Me.tlpAlarms5.ColumnCount = 4
        Me.tlpAlarms5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms5.Controls.Add(Me.imgA1C5, 0, 0)
        Me.tlpAlarms5.Controls.Add(Me.imgA2C5, 1, 0)
        Me.tlpAlarms5.Controls.Add(Me.imgA3C5, 2, 0)
        Me.tlpAlarms5.Controls.Add(Me.imgFC5, 3, 0)
        Me.tlpAlarms5.Location = New System.Drawing.Point(235, 133)
        Me.tlpAlarms5.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms5.Name = "tlpAlarms5"
        Me.tlpAlarms5.RowCount = 1
        Me.tlpAlarms5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms5.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms5.TabIndex = 46
        '
        'imgA1C5
        '
        Me.imgA1C5.Image = Nothing
        Me.imgA1C5.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C5.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C5.Name = "imgA1C5"
        Me.imgA1C5.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C5.TabIndex = 39
        Me.imgA1C5.TabStop = False
        '
        'imgA2C5
        '
        Me.imgA2C5.Image = Nothing
        Me.imgA2C5.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C5.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C5.Name = "imgA2C5"
        Me.imgA2C5.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C5.TabIndex = 40
        Me.imgA2C5.TabStop = False
        '
        'imgA3C5
        '
        Me.imgA3C5.Image = Nothing
        Me.imgA3C5.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C5.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C5.Name = "imgA3C5"
        Me.imgA3C5.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C5.TabIndex = 41
        Me.imgA3C5.TabStop = False
        '
        'imgFC5
        '
        Me.imgFC5.Image = Nothing
        Me.imgFC5.Location = New System.Drawing.Point(77, 1)
        Me.imgFC5.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC5.Name = "imgFC5"
        Me.imgFC5.Size = New System.Drawing.Size(23, 24)
        Me.imgFC5.TabIndex = 42
        Me.imgFC5.TabStop = False
        '
        'tlpAlarms6
        '
        Me.tlpAlarms6.AutoSize = True
        Me.tlpAlarms6.ColumnCount = 4
        Me.tlpAlarms6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms6.Controls.Add(Me.imgA1C6, 0, 0)
        Me.tlpAlarms6.Controls.Add(Me.imgA2C6, 1, 0)
        Me.tlpAlarms6.Controls.Add(Me.imgA3C6, 2, 0)
        Me.tlpAlarms6.Controls.Add(Me.imgFC6, 3, 0)
        Me.tlpAlarms6.Location = New System.Drawing.Point(235, 159)
        Me.tlpAlarms6.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms6.Name = "tlpAlarms6"
        Me.tlpAlarms6.RowCount = 1
        Me.tlpAlarms6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms6.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms6.TabIndex = 47
        '
        'imgA1C6
        '
        Me.imgA1C6.Image = Nothing
        Me.imgA1C6.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C6.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C6.Name = "imgA1C6"
        Me.imgA1C6.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C6.TabIndex = 39
        Me.imgA1C6.TabStop = False
        '
        'imgA2C6
        '
        Me.imgA2C6.Image = Nothing
        Me.imgA2C6.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C6.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C6.Name = "imgA2C6"
        Me.imgA2C6.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C6.TabIndex = 40
        Me.imgA2C6.TabStop = False
        '
        'imgA3C6
        '
        Me.imgA3C6.Image = Nothing
        Me.imgA3C6.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C6.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C6.Name = "imgA3C6"
        Me.imgA3C6.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C6.TabIndex = 41
        Me.imgA3C6.TabStop = False
        '
        'imgFC6
        '
        Me.imgFC6.Image = Nothing
        Me.imgFC6.Location = New System.Drawing.Point(77, 1)
        Me.imgFC6.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC6.Name = "imgFC6"
        Me.imgFC6.Size = New System.Drawing.Size(23, 24)
        Me.imgFC6.TabIndex = 42
        Me.imgFC6.TabStop = False
        '
        'tlpAlarms7
        '
        Me.tlpAlarms7.AutoSize = True
        Me.tlpAlarms7.ColumnCount = 4
        Me.tlpAlarms7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms7.Controls.Add(Me.imgA1C7, 0, 0)
        Me.tlpAlarms7.Controls.Add(Me.imgA2C7, 1, 0)
        Me.tlpAlarms7.Controls.Add(Me.imgA3C7, 2, 0)
        Me.tlpAlarms7.Controls.Add(Me.imgFC7, 3, 0)
        Me.tlpAlarms7.Location = New System.Drawing.Point(235, 185)
        Me.tlpAlarms7.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms7.Name = "tlpAlarms7"
        Me.tlpAlarms7.RowCount = 1
        Me.tlpAlarms7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms7.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms7.TabIndex = 48
        '
        'imgA1C7
        '
        Me.imgA1C7.Image = Nothing
        Me.imgA1C7.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C7.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C7.Name = "imgA1C7"
        Me.imgA1C7.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C7.TabIndex = 39
        Me.imgA1C7.TabStop = False
        '
        'imgA2C7
        '
        Me.imgA2C7.Image = Nothing
        Me.imgA2C7.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C7.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C7.Name = "imgA2C7"
        Me.imgA2C7.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C7.TabIndex = 40
        Me.imgA2C7.TabStop = False
        '
        'imgA3C7
        '
        Me.imgA3C7.Image = Nothing
        Me.imgA3C7.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C7.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C7.Name = "imgA3C7"
        Me.imgA3C7.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C7.TabIndex = 41
        Me.imgA3C7.TabStop = False
        '
        'imgFC7
        '
        Me.imgFC7.Image = Nothing
        Me.imgFC7.Location = New System.Drawing.Point(77, 1)
        Me.imgFC7.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC7.Name = "imgFC7"
        Me.imgFC7.Size = New System.Drawing.Size(23, 24)
        Me.imgFC7.TabIndex = 42
        Me.imgFC7.TabStop = False
        '
        'tlpAlarms8
        '
        Me.tlpAlarms8.AutoSize = True
        Me.tlpAlarms8.ColumnCount = 4
        Me.tlpAlarms8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms8.Controls.Add(Me.imgA1C8, 0, 0)
        Me.tlpAlarms8.Controls.Add(Me.imgA2C8, 1, 0)
        Me.tlpAlarms8.Controls.Add(Me.imgA3C8, 2, 0)
        Me.tlpAlarms8.Controls.Add(Me.imgFC8, 3, 0)
        Me.tlpAlarms8.Location = New System.Drawing.Point(235, 211)
        Me.tlpAlarms8.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms8.Name = "tlpAlarms8"
        Me.tlpAlarms8.RowCount = 1
        Me.tlpAlarms8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms8.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms8.TabIndex = 49
        '
        'imgA1C8
        '
        Me.imgA1C8.Image = Nothing
        Me.imgA1C8.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C8.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C8.Name = "imgA1C8"
        Me.imgA1C8.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C8.TabIndex = 39
        Me.imgA1C8.TabStop = False
        '
        'imgA2C8
        '
        Me.imgA2C8.Image = Nothing
        Me.imgA2C8.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C8.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C8.Name = "imgA2C8"
        Me.imgA2C8.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C8.TabIndex = 40
        Me.imgA2C8.TabStop = False
        '
        'imgA3C8
        '
        Me.imgA3C8.Image = Nothing
        Me.imgA3C8.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C8.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C8.Name = "imgA3C8"
        Me.imgA3C8.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C8.TabIndex = 41
        Me.imgA3C8.TabStop = False
        '
        'imgFC8
        '
        Me.imgFC8.Image = Nothing
        Me.imgFC8.Location = New System.Drawing.Point(77, 1)
        Me.imgFC8.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC8.Name = "imgFC8"
        Me.imgFC8.Size = New System.Drawing.Size(23, 24)
        Me.imgFC8.TabIndex = 42
        Me.imgFC8.TabStop = False
        '
        'tlpAlarms9
        '
        Me.tlpAlarms9.AutoSize = True
        Me.tlpAlarms9.ColumnCount = 4
        Me.tlpAlarms9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms9.Controls.Add(Me.imgA1C9, 0, 0)
        Me.tlpAlarms9.Controls.Add(Me.imgA2C9, 1, 0)
        Me.tlpAlarms9.Controls.Add(Me.imgA3C9, 2, 0)
        Me.tlpAlarms9.Controls.Add(Me.imgFC9, 3, 0)
        Me.tlpAlarms9.Location = New System.Drawing.Point(235, 237)
        Me.tlpAlarms9.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms9.Name = "tlpAlarms9"
        Me.tlpAlarms9.RowCount = 1
        Me.tlpAlarms9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms9.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms9.TabIndex = 50
        '
        'imgA1C9
        '
        Me.imgA1C9.Image = Nothing
        Me.imgA1C9.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C9.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C9.Name = "imgA1C9"
        Me.imgA1C9.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C9.TabIndex = 39
        Me.imgA1C9.TabStop = False
        '
        'imgA2C9
        '
        Me.imgA2C9.Image = Nothing
        Me.imgA2C9.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C9.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C9.Name = "imgA2C9"
        Me.imgA2C9.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C9.TabIndex = 40
        Me.imgA2C9.TabStop = False
        '
        'imgA3C9
        '
        Me.imgA3C9.Image = Nothing
        Me.imgA3C9.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C9.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C9.Name = "imgA3C9"
        Me.imgA3C9.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C9.TabIndex = 41
        Me.imgA3C9.TabStop = False
        '
        'imgFC9
        '
        Me.imgFC9.Image = Nothing
        Me.imgFC9.Location = New System.Drawing.Point(77, 1)
        Me.imgFC9.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC9.Name = "imgFC9"
        Me.imgFC9.Size = New System.Drawing.Size(23, 24)
        Me.imgFC9.TabIndex = 42
        Me.imgFC9.TabStop = False
        '
        'tlpAlarms10
        '
        Me.tlpAlarms10.AutoSize = True
        Me.tlpAlarms10.ColumnCount = 4
        Me.tlpAlarms10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms10.Controls.Add(Me.imgA1C10, 0, 0)
        Me.tlpAlarms10.Controls.Add(Me.imgA2C10, 1, 0)
        Me.tlpAlarms10.Controls.Add(Me.imgA3C10, 2, 0)
        Me.tlpAlarms10.Controls.Add(Me.imgFC10, 3, 0)
        Me.tlpAlarms10.Location = New System.Drawing.Point(235, 263)
        Me.tlpAlarms10.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms10.Name = "tlpAlarms10"
        Me.tlpAlarms10.RowCount = 1
        Me.tlpAlarms10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms10.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms10.TabIndex = 51
        '
        'imgA1C10
        '
        Me.imgA1C10.Image = Nothing
        Me.imgA1C10.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C10.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C10.Name = "imgA1C10"
        Me.imgA1C10.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C10.TabIndex = 39
        Me.imgA1C10.TabStop = False
        '
        'imgA2C10
        '
        Me.imgA2C10.Image = Nothing
        Me.imgA2C10.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C10.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C10.Name = "imgA2C10"
        Me.imgA2C10.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C10.TabIndex = 40
        Me.imgA2C10.TabStop = False
        '
        'imgA3C10
        '
        Me.imgA3C10.Image = Nothing
        Me.imgA3C10.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C10.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C10.Name = "imgA3C10"
        Me.imgA3C10.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C10.TabIndex = 41
        Me.imgA3C10.TabStop = False
        '
        'imgFC10
        '
        Me.imgFC10.Image = Nothing
        Me.imgFC10.Location = New System.Drawing.Point(77, 1)
        Me.imgFC10.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC10.Name = "imgFC10"
        Me.imgFC10.Size = New System.Drawing.Size(23, 24)
        Me.imgFC10.TabIndex = 42
        Me.imgFC10.TabStop = False
        '
        'tlpAlarms11
        '
        Me.tlpAlarms11.AutoSize = True
        Me.tlpAlarms11.ColumnCount = 4
        Me.tlpAlarms11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms11.Controls.Add(Me.imgA1C11, 0, 0)
        Me.tlpAlarms11.Controls.Add(Me.imgA2C11, 1, 0)
        Me.tlpAlarms11.Controls.Add(Me.imgA3C11, 2, 0)
        Me.tlpAlarms11.Controls.Add(Me.imgFC11, 3, 0)
        Me.tlpAlarms11.Location = New System.Drawing.Point(235, 289)
        Me.tlpAlarms11.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms11.Name = "tlpAlarms11"
        Me.tlpAlarms11.RowCount = 1
        Me.tlpAlarms11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAlarms11.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms11.TabIndex = 52
        '
        'imgA1C11
        '
        Me.imgA1C11.Image = Nothing
        Me.imgA1C11.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C11.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C11.Name = "imgA1C11"
        Me.imgA1C11.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C11.TabIndex = 39
        Me.imgA1C11.TabStop = False
        '
        'imgA2C11
        '
        Me.imgA2C11.Image = Nothing
        Me.imgA2C11.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C11.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C11.Name = "imgA2C11"
        Me.imgA2C11.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C11.TabIndex = 40
        Me.imgA2C11.TabStop = False
        '
        'imgA3C11
        '
        Me.imgA3C11.Image = Nothing
        Me.imgA3C11.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C11.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C11.Name = "imgA3C11"
        Me.imgA3C11.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C11.TabIndex = 41
        Me.imgA3C11.TabStop = False
        '
        'imgFC11
        '
        Me.imgFC11.Image = Nothing
        Me.imgFC11.Location = New System.Drawing.Point(77, 1)
        Me.imgFC11.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC11.Name = "imgFC11"
        Me.imgFC11.Size = New System.Drawing.Size(23, 24)
        Me.imgFC11.TabIndex = 42
        Me.imgFC11.TabStop = False
        '
        'tlpAlarms12
        '
        Me.tlpAlarms12.AutoSize = True
        Me.tlpAlarms12.ColumnCount = 4
        Me.tlpAlarms12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarms12.Controls.Add(Me.imgA1C12, 0, 0)
        Me.tlpAlarms12.Controls.Add(Me.imgA2C12, 1, 0)
        Me.tlpAlarms12.Controls.Add(Me.imgA3C12, 2, 0)
        Me.tlpAlarms12.Controls.Add(Me.imgFC12, 3, 0)
        Me.tlpAlarms12.Location = New System.Drawing.Point(235, 315)
        Me.tlpAlarms12.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpAlarms12.Name = "tlpAlarms12"
        Me.tlpAlarms12.RowCount = 1
        Me.tlpAlarms12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarms12.Size = New System.Drawing.Size(100, 26)
        Me.tlpAlarms12.TabIndex = 53
        '
        'imgA1C12
        '
        Me.imgA1C12.Image = Nothing
        Me.imgA1C12.Location = New System.Drawing.Point(1, 1)
        Me.imgA1C12.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA1C12.Name = "imgA1C12"
        Me.imgA1C12.Size = New System.Drawing.Size(24, 24)
        Me.imgA1C12.TabIndex = 39
        Me.imgA1C12.TabStop = False
        '
        'imgA2C12
        '
        Me.imgA2C12.Image = Nothing
        Me.imgA2C12.Location = New System.Drawing.Point(27, 1)
        Me.imgA2C12.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA2C12.Name = "imgA2C12"
        Me.imgA2C12.Size = New System.Drawing.Size(23, 24)
        Me.imgA2C12.TabIndex = 40
        Me.imgA2C12.TabStop = False
        '
        'imgA3C12
        '
        Me.imgA3C12.Image = Nothing
        Me.imgA3C12.Location = New System.Drawing.Point(52, 1)
        Me.imgA3C12.Margin = New System.Windows.Forms.Padding(1)
        Me.imgA3C12.Name = "imgA3C12"
        Me.imgA3C12.Size = New System.Drawing.Size(23, 24)
        Me.imgA3C12.TabIndex = 41
        Me.imgA3C12.TabStop = False
        '
        'imgFC12
        '
        Me.imgFC12.Image = Nothing
        Me.imgFC12.Location = New System.Drawing.Point(77, 1)
        Me.imgFC12.Margin = New System.Windows.Forms.Padding(1)
        Me.imgFC12.Name = "imgFC12"
        Me.imgFC12.Size = New System.Drawing.Size(23, 24)
        Me.imgFC12.TabIndex = 42
        Me.imgFC12.TabStop = False
        '
        'chkInhibit12
        '
        Me.chkInhibit12.AutosizeWidthOnText = False
        Me.chkInhibit12.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit12.Checked = False
        Me.chkInhibit12.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit12.Flash = False
        Me.chkInhibit12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit12.Identifier = Nothing
        Me.chkInhibit12.Image = Nothing
        Me.chkInhibit12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkInhibit12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkInhibit12.Location = New System.Drawing.Point(350, 315)
        Me.chkInhibit12.Margin = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.chkInhibit12.MenuStyle = False
        Me.chkInhibit12.MinimumAutosizeWidth = 20
        Me.chkInhibit12.Name = "chkInhibit12"
        Me.chkInhibit12.PadAutosizeWidth = 5
        Me.chkInhibit12.Prefix = Nothing
        Me.chkInhibit12.Selected = False
        Me.chkInhibit12.Size = New System.Drawing.Size(26, 26)
        Me.chkInhibit12.Suffix = Nothing
        Me.chkInhibit12.TabIndex = 55
        Me.chkInhibit12.Tag = "11"
        Me.chkInhibit12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpControls.Controls.Add(Me.chkSounderInhibit, 0, 4)
        Me.tlpControls.Controls.Add(Me.chkFaultInhibit, 0, 5)
        Me.tlpControls.Controls.Add(Me.btnAccept, 0, 6)
        Me.tlpControls.Controls.Add(Me.lblControls, 0, 3)
        Me.tlpControls.Controls.Add(Me.lblSounderInhibit, 1, 4)
        Me.tlpControls.Controls.Add(Me.lblFaultInhibit, 1, 5)
        Me.tlpControls.Controls.Add(Me.lblAccept, 1, 6)
        Me.tlpControls.Location = New System.Drawing.Point(699, 324)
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
        Me.tlpControls.Size = New System.Drawing.Size(146, 204)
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
        Me.lblPowerState.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblPowerState.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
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
        Me.lblDeviceState.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblDeviceState.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblDeviceState.Location = New System.Drawing.Point(23, 0)
        Me.lblDeviceState.Name = "lblDeviceState"
        Me.lblDeviceState.OverrideColor = True
        Me.lblDeviceState.Prefix = Nothing
        Me.lblDeviceState.Size = New System.Drawing.Size(92, 19)
        Me.lblDeviceState.Suffix = Nothing
        Me.lblDeviceState.TabIndex = 7
        Me.lblDeviceState.Text = "Device State"
        '
        'chkSounderInhibit
        '
        Me.chkSounderInhibit.AutosizeWidthOnText = False
        Me.chkSounderInhibit.BackColor = System.Drawing.Color.Transparent
        Me.chkSounderInhibit.Checked = False
        Me.chkSounderInhibit.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkSounderInhibit.Flash = False
        Me.chkSounderInhibit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkSounderInhibit.Identifier = Nothing
        Me.chkSounderInhibit.Image = Nothing
        Me.chkSounderInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkSounderInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkSounderInhibit.Location = New System.Drawing.Point(23, 87)
        Me.chkSounderInhibit.MenuStyle = False
        Me.chkSounderInhibit.MinimumAutosizeWidth = 20
        Me.chkSounderInhibit.Name = "chkSounderInhibit"
        Me.chkSounderInhibit.PadAutosizeWidth = 5
        Me.chkSounderInhibit.Prefix = Nothing
        Me.chkSounderInhibit.Selected = False
        Me.chkSounderInhibit.Size = New System.Drawing.Size(34, 34)
        Me.chkSounderInhibit.Suffix = Nothing
        Me.chkSounderInhibit.TabIndex = 0
        Me.chkSounderInhibit.Tag = "12"
        Me.chkSounderInhibit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkFaultInhibit
        '
        Me.chkFaultInhibit.AutosizeWidthOnText = False
        Me.chkFaultInhibit.BackColor = System.Drawing.Color.Transparent
        Me.chkFaultInhibit.Checked = False
        Me.chkFaultInhibit.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkFaultInhibit.Flash = False
        Me.chkFaultInhibit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFaultInhibit.Identifier = Nothing
        Me.chkFaultInhibit.Image = Nothing
        Me.chkFaultInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.chkFaultInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.chkFaultInhibit.Location = New System.Drawing.Point(23, 127)
        Me.chkFaultInhibit.MenuStyle = False
        Me.chkFaultInhibit.MinimumAutosizeWidth = 20
        Me.chkFaultInhibit.Name = "chkFaultInhibit"
        Me.chkFaultInhibit.PadAutosizeWidth = 5
        Me.chkFaultInhibit.Prefix = Nothing
        Me.chkFaultInhibit.Selected = False
        Me.chkFaultInhibit.Size = New System.Drawing.Size(34, 34)
        Me.chkFaultInhibit.Suffix = Nothing
        Me.chkFaultInhibit.TabIndex = 1
        Me.chkFaultInhibit.Tag = "13"
        Me.chkFaultInhibit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnAccept.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.btnAccept.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.btnAccept.Location = New System.Drawing.Point(23, 167)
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
        Me.lblControls.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblControls.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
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
        'lblSounderInhibit
        '
        Me.lblSounderInhibit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSounderInhibit.AutoSize = True
        Me.lblSounderInhibit.Identifier = Nothing
        Me.lblSounderInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblSounderInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblSounderInhibit.Location = New System.Drawing.Point(63, 97)
        Me.lblSounderInhibit.Name = "lblSounderInhibit"
        Me.lblSounderInhibit.OverrideColor = True
        Me.lblSounderInhibit.Prefix = Nothing
        Me.lblSounderInhibit.Size = New System.Drawing.Size(78, 13)
        Me.lblSounderInhibit.Suffix = Nothing
        Me.lblSounderInhibit.TabIndex = 4
        Me.lblSounderInhibit.Text = "Sounder Inhibit"
        '
        'lblFaultInhibit
        '
        Me.lblFaultInhibit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFaultInhibit.AutoSize = True
        Me.lblFaultInhibit.Identifier = Nothing
        Me.lblFaultInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblFaultInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblFaultInhibit.Location = New System.Drawing.Point(63, 137)
        Me.lblFaultInhibit.Name = "lblFaultInhibit"
        Me.lblFaultInhibit.OverrideColor = True
        Me.lblFaultInhibit.Prefix = Nothing
        Me.lblFaultInhibit.Size = New System.Drawing.Size(61, 13)
        Me.lblFaultInhibit.Suffix = Nothing
        Me.lblFaultInhibit.TabIndex = 5
        Me.lblFaultInhibit.Text = "Fault Inhibit"
        '
        'lblAccept
        '
        Me.lblAccept.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAccept.AutoSize = True
        Me.lblAccept.Identifier = Nothing
        Me.lblAccept.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblAccept.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblAccept.Location = New System.Drawing.Point(63, 177)
        Me.lblAccept.Name = "lblAccept"
        Me.lblAccept.OverrideColor = True
        Me.lblAccept.Prefix = Nothing
        Me.lblAccept.Size = New System.Drawing.Size(80, 13)
        Me.lblAccept.Suffix = Nothing
        Me.lblAccept.TabIndex = 6
        Me.lblAccept.Text = "Accept / Reset"
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 2500
        '
        'tmrFlash
        '
        Me.tmrFlash.Interval = 500
        '
        'lblLastService
        '
        Me.lblLastService.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblLastService.AutoSize = True
        Me.lblLastService.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLastService.Identifier = Nothing
        Me.lblLastService.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblLastService.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblLastService.Location = New System.Drawing.Point(29, 76)
        Me.lblLastService.Name = "lblLastService"
        Me.lblLastService.OverrideColor = True
        Me.lblLastService.Prefix = Nothing
        Me.lblLastService.Size = New System.Drawing.Size(92, 21)
        Me.lblLastService.Suffix = Nothing
        Me.lblLastService.TabIndex = 6
        Me.lblLastService.Text = "Last Service"
        '
        'lblLastServiceValue
        '
        Me.lblLastServiceValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastServiceValue.AutoSize = True
        Me.lblLastServiceValue.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLastServiceValue.Identifier = Nothing
        Me.lblLastServiceValue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblLastServiceValue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblLastServiceValue.Location = New System.Drawing.Point(127, 76)
        Me.lblLastServiceValue.Name = "lblLastServiceValue"
        Me.lblLastServiceValue.OverrideColor = True
        Me.lblLastServiceValue.Prefix = Nothing
        Me.lblLastServiceValue.Size = New System.Drawing.Size(107, 21)
        Me.lblLastServiceValue.Suffix = Nothing
        Me.lblLastServiceValue.TabIndex = 7
        Me.lblLastServiceValue.Text = "[LastService]"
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
        Me.btnService.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnService.LicenseType = Renriren.Controls.LicenseManager.LicenseType.DetectDevice
        Me.btnService.Location = New System.Drawing.Point(3, 77)
        Me.btnService.MenuStyle = False
        Me.btnService.MinimumAutosizeWidth = 20
        Me.btnService.Name = "btnService"
        Me.btnService.PadAutosizeWidth = 5
        Me.btnService.Prefix = Nothing
        Me.btnService.Selected = False
        Me.btnService.Size = New System.Drawing.Size(20, 20)
        Me.btnService.Suffix = Nothing
        Me.btnService.TabIndex = 8
        Me.btnService.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sumVortex
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "sumVortex"
        Me.Size = New System.Drawing.Size(1136, 600)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpData.ResumeLayout(False)
        Me.tlpData.PerformLayout()
        Me.pnlReadings.ResumeLayout(False)
        Me.pnlReadings.PerformLayout()
        Me.tlpReadings.ResumeLayout(False)
        Me.tlpReadings.PerformLayout()
        Me.tlpAlarms2.ResumeLayout(False)
        CType(Me.imgA1C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms1.ResumeLayout(False)
        CType(Me.imgA1C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms3.ResumeLayout(False)
        CType(Me.imgA1C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms4.ResumeLayout(False)
        CType(Me.imgA1C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms5.ResumeLayout(False)
        CType(Me.imgA1C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms6.ResumeLayout(False)
        CType(Me.imgA1C6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms7.ResumeLayout(False)
        CType(Me.imgA1C7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms8.ResumeLayout(False)
        CType(Me.imgA1C8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms9.ResumeLayout(False)
        CType(Me.imgA1C9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms10.ResumeLayout(False)
        CType(Me.imgA1C10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms11.ResumeLayout(False)
        CType(Me.imgA1C11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpAlarms12.ResumeLayout(False)
        CType(Me.imgA1C12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA2C12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgA3C12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFC12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpControls.ResumeLayout(False)
        Me.tlpControls.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
