Partial Class GasMonitorRelayClassic
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GasMonitorRelayClassic))
        Me.nudRelay = New Renriren.Controls.NumericUpDown()
        Me.Label1 = New Renriren.Controls.Label()
        Me.nudNum = New Renriren.Controls.NumericUpDown()
        Me.lblReq = New Renriren.Controls.Label()
        Me.chkOn = New Renriren.Controls.CheckBox()
        Me.tlpRight = New Renriren.Controls.TableLayoutPanel()
        Me.lblCh16 = New Renriren.Controls.Label()
        Me.lblCh15 = New Renriren.Controls.Label()
        Me.lblCh14 = New Renriren.Controls.Label()
        Me.lblCh13 = New Renriren.Controls.Label()
        Me.lblCh12 = New Renriren.Controls.Label()
        Me.lblCh11 = New Renriren.Controls.Label()
        Me.lblCh10 = New Renriren.Controls.Label()
        Me.lblCh9 = New Renriren.Controls.Label()
        Me.lbl3B = New Renriren.Controls.Label()
        Me.lbl2B = New Renriren.Controls.Label()
        Me.lbl1B = New Renriren.Controls.Label()
        Me.lblNoneB = New Renriren.Controls.Label()
        Me.lblAlarmB = New Renriren.Controls.Label()
        Me.tlpChan9 = New Renriren.Controls.TableLayoutPanel()
        Me.rad9_3 = New Renriren.Controls.RadioButton()
        Me.rad9_2 = New Renriren.Controls.RadioButton()
        Me.rad9_1 = New Renriren.Controls.RadioButton()
        Me.rad9_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan10 = New Renriren.Controls.TableLayoutPanel()
        Me.rad10_3 = New Renriren.Controls.RadioButton()
        Me.rad10_2 = New Renriren.Controls.RadioButton()
        Me.rad10_1 = New Renriren.Controls.RadioButton()
        Me.rad10_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan11 = New Renriren.Controls.TableLayoutPanel()
        Me.rad11_3 = New Renriren.Controls.RadioButton()
        Me.rad11_2 = New Renriren.Controls.RadioButton()
        Me.rad11_1 = New Renriren.Controls.RadioButton()
        Me.rad11_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan12 = New Renriren.Controls.TableLayoutPanel()
        Me.rad12_3 = New Renriren.Controls.RadioButton()
        Me.rad12_2 = New Renriren.Controls.RadioButton()
        Me.rad12_1 = New Renriren.Controls.RadioButton()
        Me.rad12_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan13 = New Renriren.Controls.TableLayoutPanel()
        Me.rad13_3 = New Renriren.Controls.RadioButton()
        Me.rad13_2 = New Renriren.Controls.RadioButton()
        Me.rad13_1 = New Renriren.Controls.RadioButton()
        Me.rad13_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan14 = New Renriren.Controls.TableLayoutPanel()
        Me.rad14_3 = New Renriren.Controls.RadioButton()
        Me.rad14_2 = New Renriren.Controls.RadioButton()
        Me.rad14_1 = New Renriren.Controls.RadioButton()
        Me.rad14_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan15 = New Renriren.Controls.TableLayoutPanel()
        Me.rad15_3 = New Renriren.Controls.RadioButton()
        Me.rad15_2 = New Renriren.Controls.RadioButton()
        Me.rad15_1 = New Renriren.Controls.RadioButton()
        Me.rad15_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan16 = New Renriren.Controls.TableLayoutPanel()
        Me.rad16_3 = New Renriren.Controls.RadioButton()
        Me.rad16_2 = New Renriren.Controls.RadioButton()
        Me.rad16_1 = New Renriren.Controls.RadioButton()
        Me.rad16_0 = New Renriren.Controls.RadioButton()
        Me.tlpLeft = New Renriren.Controls.TableLayoutPanel()
        Me.lblCh8 = New Renriren.Controls.Label()
        Me.lblCh7 = New Renriren.Controls.Label()
        Me.lblCh6 = New Renriren.Controls.Label()
        Me.lblCh5 = New Renriren.Controls.Label()
        Me.lblCh4 = New Renriren.Controls.Label()
        Me.lblCh3 = New Renriren.Controls.Label()
        Me.lblCh2 = New Renriren.Controls.Label()
        Me.lblCh1 = New Renriren.Controls.Label()
        Me.lbl3A = New Renriren.Controls.Label()
        Me.lbl2A = New Renriren.Controls.Label()
        Me.lbl1A = New Renriren.Controls.Label()
        Me.lblNoneA = New Renriren.Controls.Label()
        Me.lblAlarmA = New Renriren.Controls.Label()
        Me.tlpChan1 = New Renriren.Controls.TableLayoutPanel()
        Me.rad1_3 = New Renriren.Controls.RadioButton()
        Me.rad1_2 = New Renriren.Controls.RadioButton()
        Me.rad1_1 = New Renriren.Controls.RadioButton()
        Me.rad1_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan2 = New Renriren.Controls.TableLayoutPanel()
        Me.rad2_3 = New Renriren.Controls.RadioButton()
        Me.rad2_2 = New Renriren.Controls.RadioButton()
        Me.rad2_1 = New Renriren.Controls.RadioButton()
        Me.rad2_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan3 = New Renriren.Controls.TableLayoutPanel()
        Me.rad3_3 = New Renriren.Controls.RadioButton()
        Me.rad3_2 = New Renriren.Controls.RadioButton()
        Me.rad3_1 = New Renriren.Controls.RadioButton()
        Me.rad3_0 = New Renriren.Controls.RadioButton()
        Me.tlpCHan4 = New Renriren.Controls.TableLayoutPanel()
        Me.rad4_3 = New Renriren.Controls.RadioButton()
        Me.rad4_2 = New Renriren.Controls.RadioButton()
        Me.rad4_1 = New Renriren.Controls.RadioButton()
        Me.rad4_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan5 = New Renriren.Controls.TableLayoutPanel()
        Me.rad5_3 = New Renriren.Controls.RadioButton()
        Me.rad5_2 = New Renriren.Controls.RadioButton()
        Me.rad5_1 = New Renriren.Controls.RadioButton()
        Me.rad5_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan6 = New Renriren.Controls.TableLayoutPanel()
        Me.rad6_3 = New Renriren.Controls.RadioButton()
        Me.rad6_2 = New Renriren.Controls.RadioButton()
        Me.rad6_1 = New Renriren.Controls.RadioButton()
        Me.rad6_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan7 = New Renriren.Controls.TableLayoutPanel()
        Me.rad7_3 = New Renriren.Controls.RadioButton()
        Me.rad7_2 = New Renriren.Controls.RadioButton()
        Me.rad7_1 = New Renriren.Controls.RadioButton()
        Me.rad7_0 = New Renriren.Controls.RadioButton()
        Me.tlpChan8 = New Renriren.Controls.TableLayoutPanel()
        Me.rad8_3 = New Renriren.Controls.RadioButton()
        Me.rad8_2 = New Renriren.Controls.RadioButton()
        Me.rad8_1 = New Renriren.Controls.RadioButton()
        Me.rad8_0 = New Renriren.Controls.RadioButton()
        Me.btnClear = New Renriren.Controls.Button()
        Me.btnPaste = New Renriren.Controls.Button()
        Me.btnCopy = New Renriren.Controls.Button()
        CType(Me.nudRelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpRight.SuspendLayout()
        Me.tlpChan9.SuspendLayout()
        Me.tlpChan10.SuspendLayout()
        Me.tlpChan11.SuspendLayout()
        Me.tlpChan12.SuspendLayout()
        Me.tlpChan13.SuspendLayout()
        Me.tlpChan14.SuspendLayout()
        Me.tlpChan15.SuspendLayout()
        Me.tlpChan16.SuspendLayout()
        Me.tlpLeft.SuspendLayout()
        Me.tlpChan1.SuspendLayout()
        Me.tlpChan2.SuspendLayout()
        Me.tlpChan3.SuspendLayout()
        Me.tlpCHan4.SuspendLayout()
        Me.tlpChan5.SuspendLayout()
        Me.tlpChan6.SuspendLayout()
        Me.tlpChan7.SuspendLayout()
        Me.tlpChan8.SuspendLayout()
        Me.SuspendLayout()
        '
        'nudRelay
        '
        Me.nudRelay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRelay.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.nudRelay.ForeColor = System.Drawing.Color.Black
        Me.nudRelay.InError = False
        Me.nudRelay.IsChanged = False
        Me.nudRelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudRelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.nudRelay.Location = New System.Drawing.Point(133, 17)
        Me.nudRelay.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nudRelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRelay.Name = "nudRelay"
        Me.nudRelay.Size = New System.Drawing.Size(53, 29)
        Me.nudRelay.TabIndex = 10
        Me.nudRelay.UnitString = ""
        Me.nudRelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label1.Identifier = Nothing
        Me.Label1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.Label1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.OverrideColor = True
        Me.Label1.Prefix = Nothing
        Me.Label1.Size = New System.Drawing.Size(121, 21)
        Me.Label1.Suffix = Nothing
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Selected Relay"
        '
        'nudNum
        '
        Me.nudNum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudNum.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.nudNum.ForeColor = System.Drawing.Color.Black
        Me.nudNum.InError = False
        Me.nudNum.IsChanged = False
        Me.nudNum.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.nudNum.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.nudNum.Location = New System.Drawing.Point(296, 278)
        Me.nudNum.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nudNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNum.Name = "nudNum"
        Me.nudNum.Size = New System.Drawing.Size(48, 23)
        Me.nudNum.TabIndex = 4
        Me.nudNum.UnitString = ""
        Me.nudNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblReq
        '
        Me.lblReq.AutoSize = True
        Me.lblReq.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblReq.Identifier = Nothing
        Me.lblReq.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblReq.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblReq.Location = New System.Drawing.Point(203, 272)
        Me.lblReq.Name = "lblReq"
        Me.lblReq.OverrideColor = True
        Me.lblReq.Prefix = Nothing
        Me.lblReq.Size = New System.Drawing.Size(87, 30)
        Me.lblReq.Suffix = Nothing
        Me.lblReq.TabIndex = 3
        Me.lblReq.Text = "Voting number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "required"
        Me.lblReq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOn
        '
        Me.chkOn.AutoSize = True
        Me.chkOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkOn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkOn.Identifier = Nothing
        Me.chkOn.IsChanged = False
        Me.chkOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.chkOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.chkOn.Location = New System.Drawing.Point(69, 279)
        Me.chkOn.Name = "chkOn"
        Me.chkOn.PartnerLabel = Nothing
        Me.chkOn.Prefix = Nothing
        Me.chkOn.Size = New System.Drawing.Size(94, 19)
        Me.chkOn.Suffix = Nothing
        Me.chkOn.TabIndex = 2
        Me.chkOn.Text = "Normally On"
        Me.chkOn.UseVisualStyleBackColor = False
        Me.chkOn.WordWrap = False
        '
        'tlpRight
        '
        Me.tlpRight.AutoSize = True
        Me.tlpRight.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpRight.ColumnCount = 5
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRight.Controls.Add(Me.lblCh16, 0, 8)
        Me.tlpRight.Controls.Add(Me.lblCh15, 0, 7)
        Me.tlpRight.Controls.Add(Me.lblCh14, 0, 6)
        Me.tlpRight.Controls.Add(Me.lblCh13, 0, 5)
        Me.tlpRight.Controls.Add(Me.lblCh12, 0, 4)
        Me.tlpRight.Controls.Add(Me.lblCh11, 0, 3)
        Me.tlpRight.Controls.Add(Me.lblCh10, 0, 2)
        Me.tlpRight.Controls.Add(Me.lblCh9, 0, 1)
        Me.tlpRight.Controls.Add(Me.lbl3B, 4, 0)
        Me.tlpRight.Controls.Add(Me.lbl2B, 3, 0)
        Me.tlpRight.Controls.Add(Me.lbl1B, 2, 0)
        Me.tlpRight.Controls.Add(Me.lblNoneB, 1, 0)
        Me.tlpRight.Controls.Add(Me.lblAlarmB, 0, 0)
        Me.tlpRight.Controls.Add(Me.tlpChan9, 1, 1)
        Me.tlpRight.Controls.Add(Me.tlpChan10, 1, 2)
        Me.tlpRight.Controls.Add(Me.tlpChan11, 1, 3)
        Me.tlpRight.Controls.Add(Me.tlpChan12, 1, 4)
        Me.tlpRight.Controls.Add(Me.tlpChan13, 1, 5)
        Me.tlpRight.Controls.Add(Me.tlpChan14, 1, 6)
        Me.tlpRight.Controls.Add(Me.tlpChan15, 1, 7)
        Me.tlpRight.Controls.Add(Me.tlpChan16, 1, 8)
        Me.tlpRight.Location = New System.Drawing.Point(208, 63)
        Me.tlpRight.Name = "tlpRight"
        Me.tlpRight.RowCount = 9
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.Size = New System.Drawing.Size(176, 179)
        Me.tlpRight.TabIndex = 1
        '
        'lblCh16
        '
        Me.lblCh16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh16.AutoSize = True
        Me.lblCh16.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh16.Identifier = Nothing
        Me.lblCh16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh16.Location = New System.Drawing.Point(9, 161)
        Me.lblCh16.Name = "lblCh16"
        Me.lblCh16.OverrideColor = True
        Me.lblCh16.Prefix = Nothing
        Me.lblCh16.Size = New System.Drawing.Size(37, 15)
        Me.lblCh16.Suffix = Nothing
        Me.lblCh16.TabIndex = 20
        Me.lblCh16.Text = "Ch 16"
        '
        'lblCh15
        '
        Me.lblCh15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh15.AutoSize = True
        Me.lblCh15.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh15.Identifier = Nothing
        Me.lblCh15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh15.Location = New System.Drawing.Point(9, 141)
        Me.lblCh15.Name = "lblCh15"
        Me.lblCh15.OverrideColor = True
        Me.lblCh15.Prefix = Nothing
        Me.lblCh15.Size = New System.Drawing.Size(37, 15)
        Me.lblCh15.Suffix = Nothing
        Me.lblCh15.TabIndex = 19
        Me.lblCh15.Text = "Ch 15"
        '
        'lblCh14
        '
        Me.lblCh14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh14.AutoSize = True
        Me.lblCh14.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh14.Identifier = Nothing
        Me.lblCh14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh14.Location = New System.Drawing.Point(9, 121)
        Me.lblCh14.Name = "lblCh14"
        Me.lblCh14.OverrideColor = True
        Me.lblCh14.Prefix = Nothing
        Me.lblCh14.Size = New System.Drawing.Size(37, 15)
        Me.lblCh14.Suffix = Nothing
        Me.lblCh14.TabIndex = 18
        Me.lblCh14.Text = "Ch 14"
        '
        'lblCh13
        '
        Me.lblCh13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh13.AutoSize = True
        Me.lblCh13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh13.Identifier = Nothing
        Me.lblCh13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh13.Location = New System.Drawing.Point(9, 101)
        Me.lblCh13.Name = "lblCh13"
        Me.lblCh13.OverrideColor = True
        Me.lblCh13.Prefix = Nothing
        Me.lblCh13.Size = New System.Drawing.Size(37, 15)
        Me.lblCh13.Suffix = Nothing
        Me.lblCh13.TabIndex = 17
        Me.lblCh13.Text = "Ch 13"
        '
        'lblCh12
        '
        Me.lblCh12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh12.AutoSize = True
        Me.lblCh12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh12.Identifier = Nothing
        Me.lblCh12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh12.Location = New System.Drawing.Point(9, 81)
        Me.lblCh12.Name = "lblCh12"
        Me.lblCh12.OverrideColor = True
        Me.lblCh12.Prefix = Nothing
        Me.lblCh12.Size = New System.Drawing.Size(37, 15)
        Me.lblCh12.Suffix = Nothing
        Me.lblCh12.TabIndex = 16
        Me.lblCh12.Text = "Ch 12"
        '
        'lblCh11
        '
        Me.lblCh11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh11.AutoSize = True
        Me.lblCh11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh11.Identifier = Nothing
        Me.lblCh11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh11.Location = New System.Drawing.Point(9, 61)
        Me.lblCh11.Name = "lblCh11"
        Me.lblCh11.OverrideColor = True
        Me.lblCh11.Prefix = Nothing
        Me.lblCh11.Size = New System.Drawing.Size(37, 15)
        Me.lblCh11.Suffix = Nothing
        Me.lblCh11.TabIndex = 15
        Me.lblCh11.Text = "Ch 11"
        '
        'lblCh10
        '
        Me.lblCh10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh10.AutoSize = True
        Me.lblCh10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh10.Identifier = Nothing
        Me.lblCh10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh10.Location = New System.Drawing.Point(9, 41)
        Me.lblCh10.Name = "lblCh10"
        Me.lblCh10.OverrideColor = True
        Me.lblCh10.Prefix = Nothing
        Me.lblCh10.Size = New System.Drawing.Size(37, 15)
        Me.lblCh10.Suffix = Nothing
        Me.lblCh10.TabIndex = 14
        Me.lblCh10.Text = "Ch 10"
        '
        'lblCh9
        '
        Me.lblCh9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh9.AutoSize = True
        Me.lblCh9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh9.Identifier = Nothing
        Me.lblCh9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh9.Location = New System.Drawing.Point(12, 21)
        Me.lblCh9.Name = "lblCh9"
        Me.lblCh9.OverrideColor = True
        Me.lblCh9.Prefix = Nothing
        Me.lblCh9.Size = New System.Drawing.Size(31, 15)
        Me.lblCh9.Suffix = Nothing
        Me.lblCh9.TabIndex = 5
        Me.lblCh9.Text = "Ch 9"
        '
        'lbl3B
        '
        Me.lbl3B.AutoSize = True
        Me.lbl3B.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl3B.Identifier = Nothing
        Me.lbl3B.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lbl3B.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lbl3B.Location = New System.Drawing.Point(156, 0)
        Me.lbl3B.Name = "lbl3B"
        Me.lbl3B.OverrideColor = True
        Me.lbl3B.Prefix = Nothing
        Me.lbl3B.Size = New System.Drawing.Size(17, 19)
        Me.lbl3B.Suffix = Nothing
        Me.lbl3B.TabIndex = 4
        Me.lbl3B.Text = "3"
        '
        'lbl2B
        '
        Me.lbl2B.AutoSize = True
        Me.lbl2B.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl2B.Identifier = Nothing
        Me.lbl2B.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lbl2B.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lbl2B.Location = New System.Drawing.Point(133, 0)
        Me.lbl2B.Name = "lbl2B"
        Me.lbl2B.OverrideColor = True
        Me.lbl2B.Prefix = Nothing
        Me.lbl2B.Size = New System.Drawing.Size(17, 19)
        Me.lbl2B.Suffix = Nothing
        Me.lbl2B.TabIndex = 3
        Me.lbl2B.Text = "2"
        '
        'lbl1B
        '
        Me.lbl1B.AutoSize = True
        Me.lbl1B.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl1B.Identifier = Nothing
        Me.lbl1B.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lbl1B.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lbl1B.Location = New System.Drawing.Point(110, 0)
        Me.lbl1B.Name = "lbl1B"
        Me.lbl1B.OverrideColor = True
        Me.lbl1B.Prefix = Nothing
        Me.lbl1B.Size = New System.Drawing.Size(17, 19)
        Me.lbl1B.Suffix = Nothing
        Me.lbl1B.TabIndex = 2
        Me.lbl1B.Text = "1"
        '
        'lblNoneB
        '
        Me.lblNoneB.AutoSize = True
        Me.lblNoneB.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblNoneB.Identifier = Nothing
        Me.lblNoneB.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblNoneB.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblNoneB.Location = New System.Drawing.Point(59, 0)
        Me.lblNoneB.Name = "lblNoneB"
        Me.lblNoneB.OverrideColor = True
        Me.lblNoneB.Prefix = Nothing
        Me.lblNoneB.Size = New System.Drawing.Size(45, 19)
        Me.lblNoneB.Suffix = Nothing
        Me.lblNoneB.TabIndex = 1
        Me.lblNoneB.Text = "None"
        '
        'lblAlarmB
        '
        Me.lblAlarmB.AutoSize = True
        Me.lblAlarmB.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblAlarmB.Identifier = Nothing
        Me.lblAlarmB.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmB.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblAlarmB.Location = New System.Drawing.Point(3, 0)
        Me.lblAlarmB.Name = "lblAlarmB"
        Me.lblAlarmB.OverrideColor = True
        Me.lblAlarmB.Prefix = Nothing
        Me.lblAlarmB.Size = New System.Drawing.Size(50, 19)
        Me.lblAlarmB.Suffix = Nothing
        Me.lblAlarmB.TabIndex = 0
        Me.lblAlarmB.Text = "Alarm"
        '
        'tlpChan9
        '
        Me.tlpChan9.AutoSize = True
        Me.tlpChan9.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan9, 4)
        Me.tlpChan9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan9.Controls.Add(Me.rad9_3, 3, 0)
        Me.tlpChan9.Controls.Add(Me.rad9_2, 2, 0)
        Me.tlpChan9.Controls.Add(Me.rad9_1, 1, 0)
        Me.tlpChan9.Controls.Add(Me.rad9_0, 0, 0)
        Me.tlpChan9.Location = New System.Drawing.Point(56, 19)
        Me.tlpChan9.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan9.Name = "tlpChan9"
        Me.tlpChan9.RowCount = 1
        Me.tlpChan9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChan9.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan9.TabIndex = 6
        '
        'rad9_3
        '
        Me.rad9_3.AutoSize = True
        Me.rad9_3.GroupName = "Chan1"
        Me.rad9_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad9_3.Identifier = Nothing
        Me.rad9_3.IsChanged = False
        Me.rad9_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad9_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad9_3.Location = New System.Drawing.Point(101, 3)
        Me.rad9_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad9_3.Name = "rad9_3"
        Me.rad9_3.PartnerLabel = Nothing
        Me.rad9_3.Prefix = Nothing
        Me.rad9_3.Size = New System.Drawing.Size(15, 14)
        Me.rad9_3.Suffix = Nothing
        Me.rad9_3.TabIndex = 3
        Me.rad9_3.Tag = "9.3"
        Me.rad9_3.UseVisualStyleBackColor = True
        '
        'rad9_2
        '
        Me.rad9_2.AutoSize = True
        Me.rad9_2.GroupName = "Chan1"
        Me.rad9_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad9_2.Identifier = Nothing
        Me.rad9_2.IsChanged = False
        Me.rad9_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad9_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad9_2.Location = New System.Drawing.Point(78, 3)
        Me.rad9_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad9_2.Name = "rad9_2"
        Me.rad9_2.PartnerLabel = Nothing
        Me.rad9_2.Prefix = Nothing
        Me.rad9_2.Size = New System.Drawing.Size(15, 14)
        Me.rad9_2.Suffix = Nothing
        Me.rad9_2.TabIndex = 2
        Me.rad9_2.Tag = "9.2"
        Me.rad9_2.UseVisualStyleBackColor = True
        '
        'rad9_1
        '
        Me.rad9_1.AutoSize = True
        Me.rad9_1.GroupName = "Chan1"
        Me.rad9_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad9_1.Identifier = Nothing
        Me.rad9_1.IsChanged = False
        Me.rad9_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad9_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad9_1.Location = New System.Drawing.Point(55, 3)
        Me.rad9_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad9_1.Name = "rad9_1"
        Me.rad9_1.PartnerLabel = Nothing
        Me.rad9_1.Prefix = Nothing
        Me.rad9_1.Size = New System.Drawing.Size(15, 14)
        Me.rad9_1.Suffix = Nothing
        Me.rad9_1.TabIndex = 1
        Me.rad9_1.Tag = "9.1"
        Me.rad9_1.UseVisualStyleBackColor = True
        '
        'rad9_0
        '
        Me.rad9_0.AutoSize = True
        Me.rad9_0.GroupName = "Chan1"
        Me.rad9_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad9_0.Identifier = Nothing
        Me.rad9_0.IsChanged = False
        Me.rad9_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad9_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad9_0.Location = New System.Drawing.Point(18, 3)
        Me.rad9_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad9_0.Name = "rad9_0"
        Me.rad9_0.PartnerLabel = Nothing
        Me.rad9_0.Prefix = Nothing
        Me.rad9_0.Size = New System.Drawing.Size(15, 14)
        Me.rad9_0.Suffix = Nothing
        Me.rad9_0.TabIndex = 0
        Me.rad9_0.Tag = "9.0"
        Me.rad9_0.UseVisualStyleBackColor = True
        '
        'tlpChan10
        '
        Me.tlpChan10.AutoSize = True
        Me.tlpChan10.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan10, 4)
        Me.tlpChan10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan10.Controls.Add(Me.rad10_3, 3, 0)
        Me.tlpChan10.Controls.Add(Me.rad10_2, 2, 0)
        Me.tlpChan10.Controls.Add(Me.rad10_1, 1, 0)
        Me.tlpChan10.Controls.Add(Me.rad10_0, 0, 0)
        Me.tlpChan10.Location = New System.Drawing.Point(56, 39)
        Me.tlpChan10.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan10.Name = "tlpChan10"
        Me.tlpChan10.RowCount = 1
        Me.tlpChan10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChan10.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan10.TabIndex = 7
        '
        'rad10_3
        '
        Me.rad10_3.AutoSize = True
        Me.rad10_3.GroupName = "Chan2"
        Me.rad10_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad10_3.Identifier = Nothing
        Me.rad10_3.IsChanged = False
        Me.rad10_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad10_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad10_3.Location = New System.Drawing.Point(101, 3)
        Me.rad10_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad10_3.Name = "rad10_3"
        Me.rad10_3.PartnerLabel = Nothing
        Me.rad10_3.Prefix = Nothing
        Me.rad10_3.Size = New System.Drawing.Size(15, 14)
        Me.rad10_3.Suffix = Nothing
        Me.rad10_3.TabIndex = 3
        Me.rad10_3.Tag = "10.3"
        Me.rad10_3.UseVisualStyleBackColor = True
        '
        'rad10_2
        '
        Me.rad10_2.AutoSize = True
        Me.rad10_2.GroupName = "Chan2"
        Me.rad10_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad10_2.Identifier = Nothing
        Me.rad10_2.IsChanged = False
        Me.rad10_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad10_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad10_2.Location = New System.Drawing.Point(78, 3)
        Me.rad10_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad10_2.Name = "rad10_2"
        Me.rad10_2.PartnerLabel = Nothing
        Me.rad10_2.Prefix = Nothing
        Me.rad10_2.Size = New System.Drawing.Size(15, 14)
        Me.rad10_2.Suffix = Nothing
        Me.rad10_2.TabIndex = 2
        Me.rad10_2.Tag = "10.2"
        Me.rad10_2.UseVisualStyleBackColor = True
        '
        'rad10_1
        '
        Me.rad10_1.AutoSize = True
        Me.rad10_1.GroupName = "Chan2"
        Me.rad10_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad10_1.Identifier = Nothing
        Me.rad10_1.IsChanged = False
        Me.rad10_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad10_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad10_1.Location = New System.Drawing.Point(55, 3)
        Me.rad10_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad10_1.Name = "rad10_1"
        Me.rad10_1.PartnerLabel = Nothing
        Me.rad10_1.Prefix = Nothing
        Me.rad10_1.Size = New System.Drawing.Size(15, 14)
        Me.rad10_1.Suffix = Nothing
        Me.rad10_1.TabIndex = 1
        Me.rad10_1.Tag = "10.1"
        Me.rad10_1.UseVisualStyleBackColor = True
        '
        'rad10_0
        '
        Me.rad10_0.AutoSize = True
        Me.rad10_0.GroupName = "Chan2"
        Me.rad10_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad10_0.Identifier = Nothing
        Me.rad10_0.IsChanged = False
        Me.rad10_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad10_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad10_0.Location = New System.Drawing.Point(18, 3)
        Me.rad10_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad10_0.Name = "rad10_0"
        Me.rad10_0.PartnerLabel = Nothing
        Me.rad10_0.Prefix = Nothing
        Me.rad10_0.Size = New System.Drawing.Size(15, 14)
        Me.rad10_0.Suffix = Nothing
        Me.rad10_0.TabIndex = 0
        Me.rad10_0.Tag = "10.0"
        Me.rad10_0.UseVisualStyleBackColor = True
        '
        'tlpChan11
        '
        Me.tlpChan11.AutoSize = True
        Me.tlpChan11.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan11, 4)
        Me.tlpChan11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan11.Controls.Add(Me.rad11_3, 3, 0)
        Me.tlpChan11.Controls.Add(Me.rad11_2, 2, 0)
        Me.tlpChan11.Controls.Add(Me.rad11_1, 1, 0)
        Me.tlpChan11.Controls.Add(Me.rad11_0, 0, 0)
        Me.tlpChan11.Location = New System.Drawing.Point(56, 59)
        Me.tlpChan11.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan11.Name = "tlpChan11"
        Me.tlpChan11.RowCount = 1
        Me.tlpChan11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan11.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan11.TabIndex = 8
        '
        'rad11_3
        '
        Me.rad11_3.AutoSize = True
        Me.rad11_3.GroupName = "Chan3"
        Me.rad11_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad11_3.Identifier = Nothing
        Me.rad11_3.IsChanged = False
        Me.rad11_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad11_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad11_3.Location = New System.Drawing.Point(101, 3)
        Me.rad11_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad11_3.Name = "rad11_3"
        Me.rad11_3.PartnerLabel = Nothing
        Me.rad11_3.Prefix = Nothing
        Me.rad11_3.Size = New System.Drawing.Size(15, 14)
        Me.rad11_3.Suffix = Nothing
        Me.rad11_3.TabIndex = 3
        Me.rad11_3.Tag = "11.3"
        Me.rad11_3.UseVisualStyleBackColor = True
        '
        'rad11_2
        '
        Me.rad11_2.AutoSize = True
        Me.rad11_2.GroupName = "Chan3"
        Me.rad11_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad11_2.Identifier = Nothing
        Me.rad11_2.IsChanged = False
        Me.rad11_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad11_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad11_2.Location = New System.Drawing.Point(78, 3)
        Me.rad11_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad11_2.Name = "rad11_2"
        Me.rad11_2.PartnerLabel = Nothing
        Me.rad11_2.Prefix = Nothing
        Me.rad11_2.Size = New System.Drawing.Size(15, 14)
        Me.rad11_2.Suffix = Nothing
        Me.rad11_2.TabIndex = 2
        Me.rad11_2.Tag = "11.2"
        Me.rad11_2.UseVisualStyleBackColor = True
        '
        'rad11_1
        '
        Me.rad11_1.AutoSize = True
        Me.rad11_1.GroupName = "Chan3"
        Me.rad11_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad11_1.Identifier = Nothing
        Me.rad11_1.IsChanged = False
        Me.rad11_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad11_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad11_1.Location = New System.Drawing.Point(55, 3)
        Me.rad11_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad11_1.Name = "rad11_1"
        Me.rad11_1.PartnerLabel = Nothing
        Me.rad11_1.Prefix = Nothing
        Me.rad11_1.Size = New System.Drawing.Size(15, 14)
        Me.rad11_1.Suffix = Nothing
        Me.rad11_1.TabIndex = 1
        Me.rad11_1.Tag = "11.1"
        Me.rad11_1.UseVisualStyleBackColor = True
        '
        'rad11_0
        '
        Me.rad11_0.AutoSize = True
        Me.rad11_0.GroupName = "Chan3"
        Me.rad11_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad11_0.Identifier = Nothing
        Me.rad11_0.IsChanged = False
        Me.rad11_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad11_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad11_0.Location = New System.Drawing.Point(18, 3)
        Me.rad11_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad11_0.Name = "rad11_0"
        Me.rad11_0.PartnerLabel = Nothing
        Me.rad11_0.Prefix = Nothing
        Me.rad11_0.Size = New System.Drawing.Size(15, 14)
        Me.rad11_0.Suffix = Nothing
        Me.rad11_0.TabIndex = 0
        Me.rad11_0.Tag = "11.0"
        Me.rad11_0.UseVisualStyleBackColor = True
        '
        'tlpChan12
        '
        Me.tlpChan12.AutoSize = True
        Me.tlpChan12.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan12, 4)
        Me.tlpChan12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan12.Controls.Add(Me.rad12_3, 3, 0)
        Me.tlpChan12.Controls.Add(Me.rad12_2, 2, 0)
        Me.tlpChan12.Controls.Add(Me.rad12_1, 1, 0)
        Me.tlpChan12.Controls.Add(Me.rad12_0, 0, 0)
        Me.tlpChan12.Location = New System.Drawing.Point(56, 79)
        Me.tlpChan12.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan12.Name = "tlpChan12"
        Me.tlpChan12.RowCount = 1
        Me.tlpChan12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan12.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan12.TabIndex = 9
        '
        'rad12_3
        '
        Me.rad12_3.AutoSize = True
        Me.rad12_3.GroupName = "Chan4"
        Me.rad12_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad12_3.Identifier = Nothing
        Me.rad12_3.IsChanged = False
        Me.rad12_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad12_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad12_3.Location = New System.Drawing.Point(101, 3)
        Me.rad12_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad12_3.Name = "rad12_3"
        Me.rad12_3.PartnerLabel = Nothing
        Me.rad12_3.Prefix = Nothing
        Me.rad12_3.Size = New System.Drawing.Size(15, 14)
        Me.rad12_3.Suffix = Nothing
        Me.rad12_3.TabIndex = 3
        Me.rad12_3.Tag = "12.3"
        Me.rad12_3.UseVisualStyleBackColor = True
        '
        'rad12_2
        '
        Me.rad12_2.AutoSize = True
        Me.rad12_2.GroupName = "Chan4"
        Me.rad12_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad12_2.Identifier = Nothing
        Me.rad12_2.IsChanged = False
        Me.rad12_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad12_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad12_2.Location = New System.Drawing.Point(78, 3)
        Me.rad12_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad12_2.Name = "rad12_2"
        Me.rad12_2.PartnerLabel = Nothing
        Me.rad12_2.Prefix = Nothing
        Me.rad12_2.Size = New System.Drawing.Size(15, 14)
        Me.rad12_2.Suffix = Nothing
        Me.rad12_2.TabIndex = 2
        Me.rad12_2.Tag = "12.2"
        Me.rad12_2.UseVisualStyleBackColor = True
        '
        'rad12_1
        '
        Me.rad12_1.AutoSize = True
        Me.rad12_1.GroupName = "Chan4"
        Me.rad12_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad12_1.Identifier = Nothing
        Me.rad12_1.IsChanged = False
        Me.rad12_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad12_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad12_1.Location = New System.Drawing.Point(55, 3)
        Me.rad12_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad12_1.Name = "rad12_1"
        Me.rad12_1.PartnerLabel = Nothing
        Me.rad12_1.Prefix = Nothing
        Me.rad12_1.Size = New System.Drawing.Size(15, 14)
        Me.rad12_1.Suffix = Nothing
        Me.rad12_1.TabIndex = 1
        Me.rad12_1.Tag = "12.1"
        Me.rad12_1.UseVisualStyleBackColor = True
        '
        'rad12_0
        '
        Me.rad12_0.AutoSize = True
        Me.rad12_0.GroupName = "Chan4"
        Me.rad12_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad12_0.Identifier = Nothing
        Me.rad12_0.IsChanged = False
        Me.rad12_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad12_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad12_0.Location = New System.Drawing.Point(18, 3)
        Me.rad12_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad12_0.Name = "rad12_0"
        Me.rad12_0.PartnerLabel = Nothing
        Me.rad12_0.Prefix = Nothing
        Me.rad12_0.Size = New System.Drawing.Size(15, 14)
        Me.rad12_0.Suffix = Nothing
        Me.rad12_0.TabIndex = 0
        Me.rad12_0.Tag = "12.0"
        Me.rad12_0.UseVisualStyleBackColor = True
        '
        'tlpChan13
        '
        Me.tlpChan13.AutoSize = True
        Me.tlpChan13.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan13, 4)
        Me.tlpChan13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan13.Controls.Add(Me.rad13_3, 3, 0)
        Me.tlpChan13.Controls.Add(Me.rad13_2, 2, 0)
        Me.tlpChan13.Controls.Add(Me.rad13_1, 1, 0)
        Me.tlpChan13.Controls.Add(Me.rad13_0, 0, 0)
        Me.tlpChan13.Location = New System.Drawing.Point(56, 99)
        Me.tlpChan13.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan13.Name = "tlpChan13"
        Me.tlpChan13.RowCount = 1
        Me.tlpChan13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChan13.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan13.TabIndex = 10
        '
        'rad13_3
        '
        Me.rad13_3.AutoSize = True
        Me.rad13_3.GroupName = "Chan5"
        Me.rad13_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad13_3.Identifier = Nothing
        Me.rad13_3.IsChanged = False
        Me.rad13_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad13_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad13_3.Location = New System.Drawing.Point(101, 3)
        Me.rad13_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad13_3.Name = "rad13_3"
        Me.rad13_3.PartnerLabel = Nothing
        Me.rad13_3.Prefix = Nothing
        Me.rad13_3.Size = New System.Drawing.Size(15, 14)
        Me.rad13_3.Suffix = Nothing
        Me.rad13_3.TabIndex = 3
        Me.rad13_3.Tag = "13.3"
        Me.rad13_3.UseVisualStyleBackColor = True
        '
        'rad13_2
        '
        Me.rad13_2.AutoSize = True
        Me.rad13_2.GroupName = "Chan5"
        Me.rad13_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad13_2.Identifier = Nothing
        Me.rad13_2.IsChanged = False
        Me.rad13_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad13_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad13_2.Location = New System.Drawing.Point(78, 3)
        Me.rad13_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad13_2.Name = "rad13_2"
        Me.rad13_2.PartnerLabel = Nothing
        Me.rad13_2.Prefix = Nothing
        Me.rad13_2.Size = New System.Drawing.Size(15, 14)
        Me.rad13_2.Suffix = Nothing
        Me.rad13_2.TabIndex = 2
        Me.rad13_2.Tag = "13.2"
        Me.rad13_2.UseVisualStyleBackColor = True
        '
        'rad13_1
        '
        Me.rad13_1.AutoSize = True
        Me.rad13_1.GroupName = "Chan5"
        Me.rad13_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad13_1.Identifier = Nothing
        Me.rad13_1.IsChanged = False
        Me.rad13_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad13_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad13_1.Location = New System.Drawing.Point(55, 3)
        Me.rad13_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad13_1.Name = "rad13_1"
        Me.rad13_1.PartnerLabel = Nothing
        Me.rad13_1.Prefix = Nothing
        Me.rad13_1.Size = New System.Drawing.Size(15, 14)
        Me.rad13_1.Suffix = Nothing
        Me.rad13_1.TabIndex = 1
        Me.rad13_1.Tag = "13.1"
        Me.rad13_1.UseVisualStyleBackColor = True
        '
        'rad13_0
        '
        Me.rad13_0.AutoSize = True
        Me.rad13_0.GroupName = "Chan5"
        Me.rad13_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad13_0.Identifier = Nothing
        Me.rad13_0.IsChanged = False
        Me.rad13_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad13_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad13_0.Location = New System.Drawing.Point(18, 3)
        Me.rad13_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad13_0.Name = "rad13_0"
        Me.rad13_0.PartnerLabel = Nothing
        Me.rad13_0.Prefix = Nothing
        Me.rad13_0.Size = New System.Drawing.Size(15, 14)
        Me.rad13_0.Suffix = Nothing
        Me.rad13_0.TabIndex = 0
        Me.rad13_0.Tag = "13.0"
        Me.rad13_0.UseVisualStyleBackColor = True
        '
        'tlpChan14
        '
        Me.tlpChan14.AutoSize = True
        Me.tlpChan14.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan14, 4)
        Me.tlpChan14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan14.Controls.Add(Me.rad14_3, 3, 0)
        Me.tlpChan14.Controls.Add(Me.rad14_2, 2, 0)
        Me.tlpChan14.Controls.Add(Me.rad14_1, 1, 0)
        Me.tlpChan14.Controls.Add(Me.rad14_0, 0, 0)
        Me.tlpChan14.Location = New System.Drawing.Point(56, 119)
        Me.tlpChan14.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan14.Name = "tlpChan14"
        Me.tlpChan14.RowCount = 1
        Me.tlpChan14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan14.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan14.TabIndex = 11
        '
        'rad14_3
        '
        Me.rad14_3.AutoSize = True
        Me.rad14_3.GroupName = "Chan6"
        Me.rad14_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad14_3.Identifier = Nothing
        Me.rad14_3.IsChanged = False
        Me.rad14_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad14_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad14_3.Location = New System.Drawing.Point(101, 3)
        Me.rad14_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad14_3.Name = "rad14_3"
        Me.rad14_3.PartnerLabel = Nothing
        Me.rad14_3.Prefix = Nothing
        Me.rad14_3.Size = New System.Drawing.Size(15, 14)
        Me.rad14_3.Suffix = Nothing
        Me.rad14_3.TabIndex = 3
        Me.rad14_3.Tag = "14.3"
        Me.rad14_3.UseVisualStyleBackColor = True
        '
        'rad14_2
        '
        Me.rad14_2.AutoSize = True
        Me.rad14_2.GroupName = "Chan6"
        Me.rad14_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad14_2.Identifier = Nothing
        Me.rad14_2.IsChanged = False
        Me.rad14_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad14_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad14_2.Location = New System.Drawing.Point(78, 3)
        Me.rad14_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad14_2.Name = "rad14_2"
        Me.rad14_2.PartnerLabel = Nothing
        Me.rad14_2.Prefix = Nothing
        Me.rad14_2.Size = New System.Drawing.Size(15, 14)
        Me.rad14_2.Suffix = Nothing
        Me.rad14_2.TabIndex = 2
        Me.rad14_2.Tag = "14.2"
        Me.rad14_2.UseVisualStyleBackColor = True
        '
        'rad14_1
        '
        Me.rad14_1.AutoSize = True
        Me.rad14_1.GroupName = "Chan6"
        Me.rad14_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad14_1.Identifier = Nothing
        Me.rad14_1.IsChanged = False
        Me.rad14_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad14_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad14_1.Location = New System.Drawing.Point(55, 3)
        Me.rad14_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad14_1.Name = "rad14_1"
        Me.rad14_1.PartnerLabel = Nothing
        Me.rad14_1.Prefix = Nothing
        Me.rad14_1.Size = New System.Drawing.Size(15, 14)
        Me.rad14_1.Suffix = Nothing
        Me.rad14_1.TabIndex = 1
        Me.rad14_1.Tag = "14.1"
        Me.rad14_1.UseVisualStyleBackColor = True
        '
        'rad14_0
        '
        Me.rad14_0.AutoSize = True
        Me.rad14_0.GroupName = "Chan6"
        Me.rad14_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad14_0.Identifier = Nothing
        Me.rad14_0.IsChanged = False
        Me.rad14_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad14_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad14_0.Location = New System.Drawing.Point(18, 3)
        Me.rad14_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad14_0.Name = "rad14_0"
        Me.rad14_0.PartnerLabel = Nothing
        Me.rad14_0.Prefix = Nothing
        Me.rad14_0.Size = New System.Drawing.Size(15, 14)
        Me.rad14_0.Suffix = Nothing
        Me.rad14_0.TabIndex = 0
        Me.rad14_0.Tag = "14.0"
        Me.rad14_0.UseVisualStyleBackColor = True
        '
        'tlpChan15
        '
        Me.tlpChan15.AutoSize = True
        Me.tlpChan15.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan15, 4)
        Me.tlpChan15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan15.Controls.Add(Me.rad15_3, 3, 0)
        Me.tlpChan15.Controls.Add(Me.rad15_2, 2, 0)
        Me.tlpChan15.Controls.Add(Me.rad15_1, 1, 0)
        Me.tlpChan15.Controls.Add(Me.rad15_0, 0, 0)
        Me.tlpChan15.Location = New System.Drawing.Point(56, 139)
        Me.tlpChan15.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan15.Name = "tlpChan15"
        Me.tlpChan15.RowCount = 1
        Me.tlpChan15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan15.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan15.TabIndex = 12
        '
        'rad15_3
        '
        Me.rad15_3.AutoSize = True
        Me.rad15_3.GroupName = "Chan7"
        Me.rad15_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad15_3.Identifier = Nothing
        Me.rad15_3.IsChanged = False
        Me.rad15_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad15_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad15_3.Location = New System.Drawing.Point(101, 3)
        Me.rad15_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad15_3.Name = "rad15_3"
        Me.rad15_3.PartnerLabel = Nothing
        Me.rad15_3.Prefix = Nothing
        Me.rad15_3.Size = New System.Drawing.Size(15, 14)
        Me.rad15_3.Suffix = Nothing
        Me.rad15_3.TabIndex = 3
        Me.rad15_3.Tag = "15.3"
        Me.rad15_3.UseVisualStyleBackColor = True
        '
        'rad15_2
        '
        Me.rad15_2.AutoSize = True
        Me.rad15_2.GroupName = "Chan7"
        Me.rad15_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad15_2.Identifier = Nothing
        Me.rad15_2.IsChanged = False
        Me.rad15_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad15_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad15_2.Location = New System.Drawing.Point(78, 3)
        Me.rad15_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad15_2.Name = "rad15_2"
        Me.rad15_2.PartnerLabel = Nothing
        Me.rad15_2.Prefix = Nothing
        Me.rad15_2.Size = New System.Drawing.Size(15, 14)
        Me.rad15_2.Suffix = Nothing
        Me.rad15_2.TabIndex = 2
        Me.rad15_2.Tag = "15.2"
        Me.rad15_2.UseVisualStyleBackColor = True
        '
        'rad15_1
        '
        Me.rad15_1.AutoSize = True
        Me.rad15_1.GroupName = "Chan7"
        Me.rad15_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad15_1.Identifier = Nothing
        Me.rad15_1.IsChanged = False
        Me.rad15_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad15_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad15_1.Location = New System.Drawing.Point(55, 3)
        Me.rad15_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad15_1.Name = "rad15_1"
        Me.rad15_1.PartnerLabel = Nothing
        Me.rad15_1.Prefix = Nothing
        Me.rad15_1.Size = New System.Drawing.Size(15, 14)
        Me.rad15_1.Suffix = Nothing
        Me.rad15_1.TabIndex = 1
        Me.rad15_1.Tag = "15.1"
        Me.rad15_1.UseVisualStyleBackColor = True
        '
        'rad15_0
        '
        Me.rad15_0.AutoSize = True
        Me.rad15_0.GroupName = "Chan7"
        Me.rad15_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad15_0.Identifier = Nothing
        Me.rad15_0.IsChanged = False
        Me.rad15_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad15_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad15_0.Location = New System.Drawing.Point(18, 3)
        Me.rad15_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad15_0.Name = "rad15_0"
        Me.rad15_0.PartnerLabel = Nothing
        Me.rad15_0.Prefix = Nothing
        Me.rad15_0.Size = New System.Drawing.Size(15, 14)
        Me.rad15_0.Suffix = Nothing
        Me.rad15_0.TabIndex = 0
        Me.rad15_0.Tag = "15.0"
        Me.rad15_0.UseVisualStyleBackColor = True
        '
        'tlpChan16
        '
        Me.tlpChan16.AutoSize = True
        Me.tlpChan16.ColumnCount = 4
        Me.tlpRight.SetColumnSpan(Me.tlpChan16, 4)
        Me.tlpChan16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan16.Controls.Add(Me.rad16_3, 3, 0)
        Me.tlpChan16.Controls.Add(Me.rad16_2, 2, 0)
        Me.tlpChan16.Controls.Add(Me.rad16_1, 1, 0)
        Me.tlpChan16.Controls.Add(Me.rad16_0, 0, 0)
        Me.tlpChan16.Location = New System.Drawing.Point(56, 159)
        Me.tlpChan16.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan16.Name = "tlpChan16"
        Me.tlpChan16.RowCount = 1
        Me.tlpChan16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan16.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan16.TabIndex = 13
        '
        'rad16_3
        '
        Me.rad16_3.AutoSize = True
        Me.rad16_3.GroupName = "Chan8"
        Me.rad16_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad16_3.Identifier = Nothing
        Me.rad16_3.IsChanged = False
        Me.rad16_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad16_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad16_3.Location = New System.Drawing.Point(101, 3)
        Me.rad16_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad16_3.Name = "rad16_3"
        Me.rad16_3.PartnerLabel = Nothing
        Me.rad16_3.Prefix = Nothing
        Me.rad16_3.Size = New System.Drawing.Size(15, 14)
        Me.rad16_3.Suffix = Nothing
        Me.rad16_3.TabIndex = 3
        Me.rad16_3.Tag = "16.3"
        Me.rad16_3.UseVisualStyleBackColor = True
        '
        'rad16_2
        '
        Me.rad16_2.AutoSize = True
        Me.rad16_2.GroupName = "Chan8"
        Me.rad16_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad16_2.Identifier = Nothing
        Me.rad16_2.IsChanged = False
        Me.rad16_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad16_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad16_2.Location = New System.Drawing.Point(78, 3)
        Me.rad16_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad16_2.Name = "rad16_2"
        Me.rad16_2.PartnerLabel = Nothing
        Me.rad16_2.Prefix = Nothing
        Me.rad16_2.Size = New System.Drawing.Size(15, 14)
        Me.rad16_2.Suffix = Nothing
        Me.rad16_2.TabIndex = 2
        Me.rad16_2.Tag = "16.2"
        Me.rad16_2.UseVisualStyleBackColor = True
        '
        'rad16_1
        '
        Me.rad16_1.AutoSize = True
        Me.rad16_1.GroupName = "Chan8"
        Me.rad16_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad16_1.Identifier = Nothing
        Me.rad16_1.IsChanged = False
        Me.rad16_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad16_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad16_1.Location = New System.Drawing.Point(55, 3)
        Me.rad16_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad16_1.Name = "rad16_1"
        Me.rad16_1.PartnerLabel = Nothing
        Me.rad16_1.Prefix = Nothing
        Me.rad16_1.Size = New System.Drawing.Size(15, 14)
        Me.rad16_1.Suffix = Nothing
        Me.rad16_1.TabIndex = 1
        Me.rad16_1.Tag = "16.1"
        Me.rad16_1.UseVisualStyleBackColor = True
        '
        'rad16_0
        '
        Me.rad16_0.AutoSize = True
        Me.rad16_0.GroupName = "Chan8"
        Me.rad16_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad16_0.Identifier = Nothing
        Me.rad16_0.IsChanged = False
        Me.rad16_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad16_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad16_0.Location = New System.Drawing.Point(18, 3)
        Me.rad16_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad16_0.Name = "rad16_0"
        Me.rad16_0.PartnerLabel = Nothing
        Me.rad16_0.Prefix = Nothing
        Me.rad16_0.Size = New System.Drawing.Size(15, 14)
        Me.rad16_0.Suffix = Nothing
        Me.rad16_0.TabIndex = 0
        Me.rad16_0.Tag = "16.0"
        Me.rad16_0.UseVisualStyleBackColor = True
        '
        'tlpLeft
        '
        Me.tlpLeft.AutoSize = True
        Me.tlpLeft.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpLeft.ColumnCount = 5
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLeft.Controls.Add(Me.lblCh8, 0, 8)
        Me.tlpLeft.Controls.Add(Me.lblCh7, 0, 7)
        Me.tlpLeft.Controls.Add(Me.lblCh6, 0, 6)
        Me.tlpLeft.Controls.Add(Me.lblCh5, 0, 5)
        Me.tlpLeft.Controls.Add(Me.lblCh4, 0, 4)
        Me.tlpLeft.Controls.Add(Me.lblCh3, 0, 3)
        Me.tlpLeft.Controls.Add(Me.lblCh2, 0, 2)
        Me.tlpLeft.Controls.Add(Me.lblCh1, 0, 1)
        Me.tlpLeft.Controls.Add(Me.lbl3A, 4, 0)
        Me.tlpLeft.Controls.Add(Me.lbl2A, 3, 0)
        Me.tlpLeft.Controls.Add(Me.lbl1A, 2, 0)
        Me.tlpLeft.Controls.Add(Me.lblNoneA, 1, 0)
        Me.tlpLeft.Controls.Add(Me.lblAlarmA, 0, 0)
        Me.tlpLeft.Controls.Add(Me.tlpChan1, 1, 1)
        Me.tlpLeft.Controls.Add(Me.tlpChan2, 1, 2)
        Me.tlpLeft.Controls.Add(Me.tlpChan3, 1, 3)
        Me.tlpLeft.Controls.Add(Me.tlpCHan4, 1, 4)
        Me.tlpLeft.Controls.Add(Me.tlpChan5, 1, 5)
        Me.tlpLeft.Controls.Add(Me.tlpChan6, 1, 6)
        Me.tlpLeft.Controls.Add(Me.tlpChan7, 1, 7)
        Me.tlpLeft.Controls.Add(Me.tlpChan8, 1, 8)
        Me.tlpLeft.Location = New System.Drawing.Point(13, 63)
        Me.tlpLeft.Name = "tlpLeft"
        Me.tlpLeft.RowCount = 9
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLeft.Size = New System.Drawing.Size(176, 179)
        Me.tlpLeft.TabIndex = 0
        '
        'lblCh8
        '
        Me.lblCh8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh8.AutoSize = True
        Me.lblCh8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh8.Identifier = Nothing
        Me.lblCh8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh8.Location = New System.Drawing.Point(12, 161)
        Me.lblCh8.Name = "lblCh8"
        Me.lblCh8.OverrideColor = True
        Me.lblCh8.Prefix = Nothing
        Me.lblCh8.Size = New System.Drawing.Size(31, 15)
        Me.lblCh8.Suffix = Nothing
        Me.lblCh8.TabIndex = 20
        Me.lblCh8.Text = "Ch 8"
        '
        'lblCh7
        '
        Me.lblCh7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh7.AutoSize = True
        Me.lblCh7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh7.Identifier = Nothing
        Me.lblCh7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh7.Location = New System.Drawing.Point(12, 141)
        Me.lblCh7.Name = "lblCh7"
        Me.lblCh7.OverrideColor = True
        Me.lblCh7.Prefix = Nothing
        Me.lblCh7.Size = New System.Drawing.Size(31, 15)
        Me.lblCh7.Suffix = Nothing
        Me.lblCh7.TabIndex = 19
        Me.lblCh7.Text = "Ch 7"
        '
        'lblCh6
        '
        Me.lblCh6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh6.AutoSize = True
        Me.lblCh6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh6.Identifier = Nothing
        Me.lblCh6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh6.Location = New System.Drawing.Point(12, 121)
        Me.lblCh6.Name = "lblCh6"
        Me.lblCh6.OverrideColor = True
        Me.lblCh6.Prefix = Nothing
        Me.lblCh6.Size = New System.Drawing.Size(31, 15)
        Me.lblCh6.Suffix = Nothing
        Me.lblCh6.TabIndex = 18
        Me.lblCh6.Text = "Ch 6"
        '
        'lblCh5
        '
        Me.lblCh5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh5.AutoSize = True
        Me.lblCh5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh5.Identifier = Nothing
        Me.lblCh5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh5.Location = New System.Drawing.Point(12, 101)
        Me.lblCh5.Name = "lblCh5"
        Me.lblCh5.OverrideColor = True
        Me.lblCh5.Prefix = Nothing
        Me.lblCh5.Size = New System.Drawing.Size(31, 15)
        Me.lblCh5.Suffix = Nothing
        Me.lblCh5.TabIndex = 17
        Me.lblCh5.Text = "Ch 5"
        '
        'lblCh4
        '
        Me.lblCh4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh4.AutoSize = True
        Me.lblCh4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh4.Identifier = Nothing
        Me.lblCh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh4.Location = New System.Drawing.Point(12, 81)
        Me.lblCh4.Name = "lblCh4"
        Me.lblCh4.OverrideColor = True
        Me.lblCh4.Prefix = Nothing
        Me.lblCh4.Size = New System.Drawing.Size(31, 15)
        Me.lblCh4.Suffix = Nothing
        Me.lblCh4.TabIndex = 16
        Me.lblCh4.Text = "Ch 4"
        '
        'lblCh3
        '
        Me.lblCh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh3.AutoSize = True
        Me.lblCh3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh3.Identifier = Nothing
        Me.lblCh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh3.Location = New System.Drawing.Point(12, 61)
        Me.lblCh3.Name = "lblCh3"
        Me.lblCh3.OverrideColor = True
        Me.lblCh3.Prefix = Nothing
        Me.lblCh3.Size = New System.Drawing.Size(31, 15)
        Me.lblCh3.Suffix = Nothing
        Me.lblCh3.TabIndex = 15
        Me.lblCh3.Text = "Ch 3"
        '
        'lblCh2
        '
        Me.lblCh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh2.AutoSize = True
        Me.lblCh2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh2.Identifier = Nothing
        Me.lblCh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh2.Location = New System.Drawing.Point(12, 41)
        Me.lblCh2.Name = "lblCh2"
        Me.lblCh2.OverrideColor = True
        Me.lblCh2.Prefix = Nothing
        Me.lblCh2.Size = New System.Drawing.Size(31, 15)
        Me.lblCh2.Suffix = Nothing
        Me.lblCh2.TabIndex = 14
        Me.lblCh2.Text = "Ch 2"
        '
        'lblCh1
        '
        Me.lblCh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCh1.AutoSize = True
        Me.lblCh1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCh1.Identifier = Nothing
        Me.lblCh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblCh1.Location = New System.Drawing.Point(12, 21)
        Me.lblCh1.Name = "lblCh1"
        Me.lblCh1.OverrideColor = True
        Me.lblCh1.Prefix = Nothing
        Me.lblCh1.Size = New System.Drawing.Size(31, 15)
        Me.lblCh1.Suffix = Nothing
        Me.lblCh1.TabIndex = 5
        Me.lblCh1.Text = "Ch 1"
        '
        'lbl3A
        '
        Me.lbl3A.AutoSize = True
        Me.lbl3A.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl3A.Identifier = Nothing
        Me.lbl3A.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lbl3A.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lbl3A.Location = New System.Drawing.Point(156, 0)
        Me.lbl3A.Name = "lbl3A"
        Me.lbl3A.OverrideColor = True
        Me.lbl3A.Prefix = Nothing
        Me.lbl3A.Size = New System.Drawing.Size(17, 19)
        Me.lbl3A.Suffix = Nothing
        Me.lbl3A.TabIndex = 4
        Me.lbl3A.Text = "3"
        '
        'lbl2A
        '
        Me.lbl2A.AutoSize = True
        Me.lbl2A.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl2A.Identifier = Nothing
        Me.lbl2A.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lbl2A.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lbl2A.Location = New System.Drawing.Point(133, 0)
        Me.lbl2A.Name = "lbl2A"
        Me.lbl2A.OverrideColor = True
        Me.lbl2A.Prefix = Nothing
        Me.lbl2A.Size = New System.Drawing.Size(17, 19)
        Me.lbl2A.Suffix = Nothing
        Me.lbl2A.TabIndex = 3
        Me.lbl2A.Text = "2"
        '
        'lbl1A
        '
        Me.lbl1A.AutoSize = True
        Me.lbl1A.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lbl1A.Identifier = Nothing
        Me.lbl1A.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lbl1A.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lbl1A.Location = New System.Drawing.Point(110, 0)
        Me.lbl1A.Name = "lbl1A"
        Me.lbl1A.OverrideColor = True
        Me.lbl1A.Prefix = Nothing
        Me.lbl1A.Size = New System.Drawing.Size(17, 19)
        Me.lbl1A.Suffix = Nothing
        Me.lbl1A.TabIndex = 2
        Me.lbl1A.Text = "1"
        '
        'lblNoneA
        '
        Me.lblNoneA.AutoSize = True
        Me.lblNoneA.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblNoneA.Identifier = Nothing
        Me.lblNoneA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblNoneA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblNoneA.Location = New System.Drawing.Point(59, 0)
        Me.lblNoneA.Name = "lblNoneA"
        Me.lblNoneA.OverrideColor = True
        Me.lblNoneA.Prefix = Nothing
        Me.lblNoneA.Size = New System.Drawing.Size(45, 19)
        Me.lblNoneA.Suffix = Nothing
        Me.lblNoneA.TabIndex = 1
        Me.lblNoneA.Text = "None"
        '
        'lblAlarmA
        '
        Me.lblAlarmA.AutoSize = True
        Me.lblAlarmA.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblAlarmA.Identifier = Nothing
        Me.lblAlarmA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblAlarmA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.lblAlarmA.Location = New System.Drawing.Point(3, 0)
        Me.lblAlarmA.Name = "lblAlarmA"
        Me.lblAlarmA.OverrideColor = True
        Me.lblAlarmA.Prefix = Nothing
        Me.lblAlarmA.Size = New System.Drawing.Size(50, 19)
        Me.lblAlarmA.Suffix = Nothing
        Me.lblAlarmA.TabIndex = 0
        Me.lblAlarmA.Text = "Alarm"
        '
        'tlpChan1
        '
        Me.tlpChan1.AutoSize = True
        Me.tlpChan1.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan1, 4)
        Me.tlpChan1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan1.Controls.Add(Me.rad1_3, 3, 0)
        Me.tlpChan1.Controls.Add(Me.rad1_2, 2, 0)
        Me.tlpChan1.Controls.Add(Me.rad1_1, 1, 0)
        Me.tlpChan1.Controls.Add(Me.rad1_0, 0, 0)
        Me.tlpChan1.Location = New System.Drawing.Point(56, 19)
        Me.tlpChan1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan1.Name = "tlpChan1"
        Me.tlpChan1.RowCount = 1
        Me.tlpChan1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChan1.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan1.TabIndex = 6
        '
        'rad1_3
        '
        Me.rad1_3.AutoSize = True
        Me.rad1_3.GroupName = "Chan1"
        Me.rad1_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad1_3.Identifier = Nothing
        Me.rad1_3.IsChanged = False
        Me.rad1_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad1_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad1_3.Location = New System.Drawing.Point(101, 3)
        Me.rad1_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad1_3.Name = "rad1_3"
        Me.rad1_3.PartnerLabel = Nothing
        Me.rad1_3.Prefix = Nothing
        Me.rad1_3.Size = New System.Drawing.Size(15, 14)
        Me.rad1_3.Suffix = Nothing
        Me.rad1_3.TabIndex = 3
        Me.rad1_3.Tag = "1.3"
        Me.rad1_3.UseVisualStyleBackColor = True
        '
        'rad1_2
        '
        Me.rad1_2.AutoSize = True
        Me.rad1_2.GroupName = "Chan1"
        Me.rad1_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad1_2.Identifier = Nothing
        Me.rad1_2.IsChanged = False
        Me.rad1_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad1_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad1_2.Location = New System.Drawing.Point(78, 3)
        Me.rad1_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad1_2.Name = "rad1_2"
        Me.rad1_2.PartnerLabel = Nothing
        Me.rad1_2.Prefix = Nothing
        Me.rad1_2.Size = New System.Drawing.Size(15, 14)
        Me.rad1_2.Suffix = Nothing
        Me.rad1_2.TabIndex = 2
        Me.rad1_2.Tag = "1.2"
        Me.rad1_2.UseVisualStyleBackColor = True
        '
        'rad1_1
        '
        Me.rad1_1.AutoSize = True
        Me.rad1_1.GroupName = "Chan1"
        Me.rad1_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad1_1.Identifier = Nothing
        Me.rad1_1.IsChanged = False
        Me.rad1_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad1_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad1_1.Location = New System.Drawing.Point(55, 3)
        Me.rad1_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad1_1.Name = "rad1_1"
        Me.rad1_1.PartnerLabel = Nothing
        Me.rad1_1.Prefix = Nothing
        Me.rad1_1.Size = New System.Drawing.Size(15, 14)
        Me.rad1_1.Suffix = Nothing
        Me.rad1_1.TabIndex = 1
        Me.rad1_1.Tag = "1.1"
        Me.rad1_1.UseVisualStyleBackColor = True
        '
        'rad1_0
        '
        Me.rad1_0.AutoSize = True
        Me.rad1_0.GroupName = "Chan1"
        Me.rad1_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad1_0.Identifier = Nothing
        Me.rad1_0.IsChanged = False
        Me.rad1_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad1_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad1_0.Location = New System.Drawing.Point(18, 3)
        Me.rad1_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad1_0.Name = "rad1_0"
        Me.rad1_0.PartnerLabel = Nothing
        Me.rad1_0.Prefix = Nothing
        Me.rad1_0.Size = New System.Drawing.Size(15, 14)
        Me.rad1_0.Suffix = Nothing
        Me.rad1_0.TabIndex = 0
        Me.rad1_0.Tag = "1.0"
        Me.rad1_0.UseVisualStyleBackColor = True
        '
        'tlpChan2
        '
        Me.tlpChan2.AutoSize = True
        Me.tlpChan2.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan2, 4)
        Me.tlpChan2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan2.Controls.Add(Me.rad2_3, 3, 0)
        Me.tlpChan2.Controls.Add(Me.rad2_2, 2, 0)
        Me.tlpChan2.Controls.Add(Me.rad2_1, 1, 0)
        Me.tlpChan2.Controls.Add(Me.rad2_0, 0, 0)
        Me.tlpChan2.Location = New System.Drawing.Point(56, 39)
        Me.tlpChan2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan2.Name = "tlpChan2"
        Me.tlpChan2.RowCount = 1
        Me.tlpChan2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChan2.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan2.TabIndex = 7
        '
        'rad2_3
        '
        Me.rad2_3.AutoSize = True
        Me.rad2_3.GroupName = "Chan2"
        Me.rad2_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad2_3.Identifier = Nothing
        Me.rad2_3.IsChanged = False
        Me.rad2_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad2_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad2_3.Location = New System.Drawing.Point(101, 3)
        Me.rad2_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad2_3.Name = "rad2_3"
        Me.rad2_3.PartnerLabel = Nothing
        Me.rad2_3.Prefix = Nothing
        Me.rad2_3.Size = New System.Drawing.Size(15, 14)
        Me.rad2_3.Suffix = Nothing
        Me.rad2_3.TabIndex = 3
        Me.rad2_3.Tag = "2.3"
        Me.rad2_3.UseVisualStyleBackColor = True
        '
        'rad2_2
        '
        Me.rad2_2.AutoSize = True
        Me.rad2_2.GroupName = "Chan2"
        Me.rad2_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad2_2.Identifier = Nothing
        Me.rad2_2.IsChanged = False
        Me.rad2_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad2_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad2_2.Location = New System.Drawing.Point(78, 3)
        Me.rad2_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad2_2.Name = "rad2_2"
        Me.rad2_2.PartnerLabel = Nothing
        Me.rad2_2.Prefix = Nothing
        Me.rad2_2.Size = New System.Drawing.Size(15, 14)
        Me.rad2_2.Suffix = Nothing
        Me.rad2_2.TabIndex = 2
        Me.rad2_2.Tag = "2.2"
        Me.rad2_2.UseVisualStyleBackColor = True
        '
        'rad2_1
        '
        Me.rad2_1.AutoSize = True
        Me.rad2_1.GroupName = "Chan2"
        Me.rad2_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad2_1.Identifier = Nothing
        Me.rad2_1.IsChanged = False
        Me.rad2_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad2_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad2_1.Location = New System.Drawing.Point(55, 3)
        Me.rad2_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad2_1.Name = "rad2_1"
        Me.rad2_1.PartnerLabel = Nothing
        Me.rad2_1.Prefix = Nothing
        Me.rad2_1.Size = New System.Drawing.Size(15, 14)
        Me.rad2_1.Suffix = Nothing
        Me.rad2_1.TabIndex = 1
        Me.rad2_1.Tag = "2.1"
        Me.rad2_1.UseVisualStyleBackColor = True
        '
        'rad2_0
        '
        Me.rad2_0.AutoSize = True
        Me.rad2_0.GroupName = "Chan2"
        Me.rad2_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad2_0.Identifier = Nothing
        Me.rad2_0.IsChanged = False
        Me.rad2_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad2_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad2_0.Location = New System.Drawing.Point(18, 3)
        Me.rad2_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad2_0.Name = "rad2_0"
        Me.rad2_0.PartnerLabel = Nothing
        Me.rad2_0.Prefix = Nothing
        Me.rad2_0.Size = New System.Drawing.Size(15, 14)
        Me.rad2_0.Suffix = Nothing
        Me.rad2_0.TabIndex = 0
        Me.rad2_0.Tag = "2.0"
        Me.rad2_0.UseVisualStyleBackColor = True
        '
        'tlpChan3
        '
        Me.tlpChan3.AutoSize = True
        Me.tlpChan3.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan3, 4)
        Me.tlpChan3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan3.Controls.Add(Me.rad3_3, 3, 0)
        Me.tlpChan3.Controls.Add(Me.rad3_2, 2, 0)
        Me.tlpChan3.Controls.Add(Me.rad3_1, 1, 0)
        Me.tlpChan3.Controls.Add(Me.rad3_0, 0, 0)
        Me.tlpChan3.Location = New System.Drawing.Point(56, 59)
        Me.tlpChan3.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan3.Name = "tlpChan3"
        Me.tlpChan3.RowCount = 1
        Me.tlpChan3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan3.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan3.TabIndex = 8
        '
        'rad3_3
        '
        Me.rad3_3.AutoSize = True
        Me.rad3_3.GroupName = "Chan3"
        Me.rad3_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad3_3.Identifier = Nothing
        Me.rad3_3.IsChanged = False
        Me.rad3_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad3_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad3_3.Location = New System.Drawing.Point(101, 3)
        Me.rad3_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad3_3.Name = "rad3_3"
        Me.rad3_3.PartnerLabel = Nothing
        Me.rad3_3.Prefix = Nothing
        Me.rad3_3.Size = New System.Drawing.Size(15, 14)
        Me.rad3_3.Suffix = Nothing
        Me.rad3_3.TabIndex = 3
        Me.rad3_3.Tag = "3.3"
        Me.rad3_3.UseVisualStyleBackColor = True
        '
        'rad3_2
        '
        Me.rad3_2.AutoSize = True
        Me.rad3_2.GroupName = "Chan3"
        Me.rad3_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad3_2.Identifier = Nothing
        Me.rad3_2.IsChanged = False
        Me.rad3_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad3_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad3_2.Location = New System.Drawing.Point(78, 3)
        Me.rad3_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad3_2.Name = "rad3_2"
        Me.rad3_2.PartnerLabel = Nothing
        Me.rad3_2.Prefix = Nothing
        Me.rad3_2.Size = New System.Drawing.Size(15, 14)
        Me.rad3_2.Suffix = Nothing
        Me.rad3_2.TabIndex = 2
        Me.rad3_2.Tag = "3.2"
        Me.rad3_2.UseVisualStyleBackColor = True
        '
        'rad3_1
        '
        Me.rad3_1.AutoSize = True
        Me.rad3_1.GroupName = "Chan3"
        Me.rad3_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad3_1.Identifier = Nothing
        Me.rad3_1.IsChanged = False
        Me.rad3_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad3_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad3_1.Location = New System.Drawing.Point(55, 3)
        Me.rad3_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad3_1.Name = "rad3_1"
        Me.rad3_1.PartnerLabel = Nothing
        Me.rad3_1.Prefix = Nothing
        Me.rad3_1.Size = New System.Drawing.Size(15, 14)
        Me.rad3_1.Suffix = Nothing
        Me.rad3_1.TabIndex = 1
        Me.rad3_1.Tag = "3.1"
        Me.rad3_1.UseVisualStyleBackColor = True
        '
        'rad3_0
        '
        Me.rad3_0.AutoSize = True
        Me.rad3_0.GroupName = "Chan3"
        Me.rad3_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad3_0.Identifier = Nothing
        Me.rad3_0.IsChanged = False
        Me.rad3_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad3_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad3_0.Location = New System.Drawing.Point(18, 3)
        Me.rad3_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad3_0.Name = "rad3_0"
        Me.rad3_0.PartnerLabel = Nothing
        Me.rad3_0.Prefix = Nothing
        Me.rad3_0.Size = New System.Drawing.Size(15, 14)
        Me.rad3_0.Suffix = Nothing
        Me.rad3_0.TabIndex = 0
        Me.rad3_0.Tag = "3.0"
        Me.rad3_0.UseVisualStyleBackColor = True
        '
        'tlpCHan4
        '
        Me.tlpCHan4.AutoSize = True
        Me.tlpCHan4.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpCHan4, 4)
        Me.tlpCHan4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCHan4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCHan4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCHan4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCHan4.Controls.Add(Me.rad4_3, 3, 0)
        Me.tlpCHan4.Controls.Add(Me.rad4_2, 2, 0)
        Me.tlpCHan4.Controls.Add(Me.rad4_1, 1, 0)
        Me.tlpCHan4.Controls.Add(Me.rad4_0, 0, 0)
        Me.tlpCHan4.Location = New System.Drawing.Point(56, 79)
        Me.tlpCHan4.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpCHan4.Name = "tlpCHan4"
        Me.tlpCHan4.RowCount = 1
        Me.tlpCHan4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCHan4.Size = New System.Drawing.Size(120, 20)
        Me.tlpCHan4.TabIndex = 9
        '
        'rad4_3
        '
        Me.rad4_3.AutoSize = True
        Me.rad4_3.GroupName = "Chan4"
        Me.rad4_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad4_3.Identifier = Nothing
        Me.rad4_3.IsChanged = False
        Me.rad4_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad4_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad4_3.Location = New System.Drawing.Point(101, 3)
        Me.rad4_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad4_3.Name = "rad4_3"
        Me.rad4_3.PartnerLabel = Nothing
        Me.rad4_3.Prefix = Nothing
        Me.rad4_3.Size = New System.Drawing.Size(15, 14)
        Me.rad4_3.Suffix = Nothing
        Me.rad4_3.TabIndex = 3
        Me.rad4_3.Tag = "4.3"
        Me.rad4_3.UseVisualStyleBackColor = True
        '
        'rad4_2
        '
        Me.rad4_2.AutoSize = True
        Me.rad4_2.GroupName = "Chan4"
        Me.rad4_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad4_2.Identifier = Nothing
        Me.rad4_2.IsChanged = False
        Me.rad4_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad4_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad4_2.Location = New System.Drawing.Point(78, 3)
        Me.rad4_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad4_2.Name = "rad4_2"
        Me.rad4_2.PartnerLabel = Nothing
        Me.rad4_2.Prefix = Nothing
        Me.rad4_2.Size = New System.Drawing.Size(15, 14)
        Me.rad4_2.Suffix = Nothing
        Me.rad4_2.TabIndex = 2
        Me.rad4_2.Tag = "4.2"
        Me.rad4_2.UseVisualStyleBackColor = True
        '
        'rad4_1
        '
        Me.rad4_1.AutoSize = True
        Me.rad4_1.GroupName = "Chan4"
        Me.rad4_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad4_1.Identifier = Nothing
        Me.rad4_1.IsChanged = False
        Me.rad4_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad4_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad4_1.Location = New System.Drawing.Point(55, 3)
        Me.rad4_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad4_1.Name = "rad4_1"
        Me.rad4_1.PartnerLabel = Nothing
        Me.rad4_1.Prefix = Nothing
        Me.rad4_1.Size = New System.Drawing.Size(15, 14)
        Me.rad4_1.Suffix = Nothing
        Me.rad4_1.TabIndex = 1
        Me.rad4_1.Tag = "4.1"
        Me.rad4_1.UseVisualStyleBackColor = True
        '
        'rad4_0
        '
        Me.rad4_0.AutoSize = True
        Me.rad4_0.GroupName = "Chan4"
        Me.rad4_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad4_0.Identifier = Nothing
        Me.rad4_0.IsChanged = False
        Me.rad4_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad4_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad4_0.Location = New System.Drawing.Point(18, 3)
        Me.rad4_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad4_0.Name = "rad4_0"
        Me.rad4_0.PartnerLabel = Nothing
        Me.rad4_0.Prefix = Nothing
        Me.rad4_0.Size = New System.Drawing.Size(15, 14)
        Me.rad4_0.Suffix = Nothing
        Me.rad4_0.TabIndex = 0
        Me.rad4_0.Tag = "4.0"
        Me.rad4_0.UseVisualStyleBackColor = True
        '
        'tlpChan5
        '
        Me.tlpChan5.AutoSize = True
        Me.tlpChan5.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan5, 4)
        Me.tlpChan5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan5.Controls.Add(Me.rad5_3, 3, 0)
        Me.tlpChan5.Controls.Add(Me.rad5_2, 2, 0)
        Me.tlpChan5.Controls.Add(Me.rad5_1, 1, 0)
        Me.tlpChan5.Controls.Add(Me.rad5_0, 0, 0)
        Me.tlpChan5.Location = New System.Drawing.Point(56, 99)
        Me.tlpChan5.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan5.Name = "tlpChan5"
        Me.tlpChan5.RowCount = 1
        Me.tlpChan5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpChan5.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan5.TabIndex = 10
        '
        'rad5_3
        '
        Me.rad5_3.AutoSize = True
        Me.rad5_3.GroupName = "Chan5"
        Me.rad5_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad5_3.Identifier = Nothing
        Me.rad5_3.IsChanged = False
        Me.rad5_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad5_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad5_3.Location = New System.Drawing.Point(101, 3)
        Me.rad5_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad5_3.Name = "rad5_3"
        Me.rad5_3.PartnerLabel = Nothing
        Me.rad5_3.Prefix = Nothing
        Me.rad5_3.Size = New System.Drawing.Size(15, 14)
        Me.rad5_3.Suffix = Nothing
        Me.rad5_3.TabIndex = 3
        Me.rad5_3.Tag = "5.3"
        Me.rad5_3.UseVisualStyleBackColor = True
        '
        'rad5_2
        '
        Me.rad5_2.AutoSize = True
        Me.rad5_2.GroupName = "Chan5"
        Me.rad5_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad5_2.Identifier = Nothing
        Me.rad5_2.IsChanged = False
        Me.rad5_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad5_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad5_2.Location = New System.Drawing.Point(78, 3)
        Me.rad5_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad5_2.Name = "rad5_2"
        Me.rad5_2.PartnerLabel = Nothing
        Me.rad5_2.Prefix = Nothing
        Me.rad5_2.Size = New System.Drawing.Size(15, 14)
        Me.rad5_2.Suffix = Nothing
        Me.rad5_2.TabIndex = 2
        Me.rad5_2.Tag = "5.2"
        Me.rad5_2.UseVisualStyleBackColor = True
        '
        'rad5_1
        '
        Me.rad5_1.AutoSize = True
        Me.rad5_1.GroupName = "Chan5"
        Me.rad5_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad5_1.Identifier = Nothing
        Me.rad5_1.IsChanged = False
        Me.rad5_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad5_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad5_1.Location = New System.Drawing.Point(55, 3)
        Me.rad5_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad5_1.Name = "rad5_1"
        Me.rad5_1.PartnerLabel = Nothing
        Me.rad5_1.Prefix = Nothing
        Me.rad5_1.Size = New System.Drawing.Size(15, 14)
        Me.rad5_1.Suffix = Nothing
        Me.rad5_1.TabIndex = 1
        Me.rad5_1.Tag = "5.1"
        Me.rad5_1.UseVisualStyleBackColor = True
        '
        'rad5_0
        '
        Me.rad5_0.AutoSize = True
        Me.rad5_0.GroupName = "Chan5"
        Me.rad5_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad5_0.Identifier = Nothing
        Me.rad5_0.IsChanged = False
        Me.rad5_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad5_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad5_0.Location = New System.Drawing.Point(18, 3)
        Me.rad5_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad5_0.Name = "rad5_0"
        Me.rad5_0.PartnerLabel = Nothing
        Me.rad5_0.Prefix = Nothing
        Me.rad5_0.Size = New System.Drawing.Size(15, 14)
        Me.rad5_0.Suffix = Nothing
        Me.rad5_0.TabIndex = 0
        Me.rad5_0.Tag = "5.0"
        Me.rad5_0.UseVisualStyleBackColor = True
        '
        'tlpChan6
        '
        Me.tlpChan6.AutoSize = True
        Me.tlpChan6.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan6, 4)
        Me.tlpChan6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan6.Controls.Add(Me.rad6_3, 3, 0)
        Me.tlpChan6.Controls.Add(Me.rad6_2, 2, 0)
        Me.tlpChan6.Controls.Add(Me.rad6_1, 1, 0)
        Me.tlpChan6.Controls.Add(Me.rad6_0, 0, 0)
        Me.tlpChan6.Location = New System.Drawing.Point(56, 119)
        Me.tlpChan6.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan6.Name = "tlpChan6"
        Me.tlpChan6.RowCount = 1
        Me.tlpChan6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan6.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan6.TabIndex = 11
        '
        'rad6_3
        '
        Me.rad6_3.AutoSize = True
        Me.rad6_3.GroupName = "Chan6"
        Me.rad6_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad6_3.Identifier = Nothing
        Me.rad6_3.IsChanged = False
        Me.rad6_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad6_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad6_3.Location = New System.Drawing.Point(101, 3)
        Me.rad6_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad6_3.Name = "rad6_3"
        Me.rad6_3.PartnerLabel = Nothing
        Me.rad6_3.Prefix = Nothing
        Me.rad6_3.Size = New System.Drawing.Size(15, 14)
        Me.rad6_3.Suffix = Nothing
        Me.rad6_3.TabIndex = 3
        Me.rad6_3.Tag = "6.3"
        Me.rad6_3.UseVisualStyleBackColor = True
        '
        'rad6_2
        '
        Me.rad6_2.AutoSize = True
        Me.rad6_2.GroupName = "Chan6"
        Me.rad6_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad6_2.Identifier = Nothing
        Me.rad6_2.IsChanged = False
        Me.rad6_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad6_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad6_2.Location = New System.Drawing.Point(78, 3)
        Me.rad6_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad6_2.Name = "rad6_2"
        Me.rad6_2.PartnerLabel = Nothing
        Me.rad6_2.Prefix = Nothing
        Me.rad6_2.Size = New System.Drawing.Size(15, 14)
        Me.rad6_2.Suffix = Nothing
        Me.rad6_2.TabIndex = 2
        Me.rad6_2.Tag = "6.2"
        Me.rad6_2.UseVisualStyleBackColor = True
        '
        'rad6_1
        '
        Me.rad6_1.AutoSize = True
        Me.rad6_1.GroupName = "Chan6"
        Me.rad6_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad6_1.Identifier = Nothing
        Me.rad6_1.IsChanged = False
        Me.rad6_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad6_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad6_1.Location = New System.Drawing.Point(55, 3)
        Me.rad6_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad6_1.Name = "rad6_1"
        Me.rad6_1.PartnerLabel = Nothing
        Me.rad6_1.Prefix = Nothing
        Me.rad6_1.Size = New System.Drawing.Size(15, 14)
        Me.rad6_1.Suffix = Nothing
        Me.rad6_1.TabIndex = 1
        Me.rad6_1.Tag = "6.1"
        Me.rad6_1.UseVisualStyleBackColor = True
        '
        'rad6_0
        '
        Me.rad6_0.AutoSize = True
        Me.rad6_0.GroupName = "Chan6"
        Me.rad6_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad6_0.Identifier = Nothing
        Me.rad6_0.IsChanged = False
        Me.rad6_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad6_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad6_0.Location = New System.Drawing.Point(18, 3)
        Me.rad6_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad6_0.Name = "rad6_0"
        Me.rad6_0.PartnerLabel = Nothing
        Me.rad6_0.Prefix = Nothing
        Me.rad6_0.Size = New System.Drawing.Size(15, 14)
        Me.rad6_0.Suffix = Nothing
        Me.rad6_0.TabIndex = 0
        Me.rad6_0.Tag = "6.0"
        Me.rad6_0.UseVisualStyleBackColor = True
        '
        'tlpChan7
        '
        Me.tlpChan7.AutoSize = True
        Me.tlpChan7.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan7, 4)
        Me.tlpChan7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan7.Controls.Add(Me.rad7_3, 3, 0)
        Me.tlpChan7.Controls.Add(Me.rad7_2, 2, 0)
        Me.tlpChan7.Controls.Add(Me.rad7_1, 1, 0)
        Me.tlpChan7.Controls.Add(Me.rad7_0, 0, 0)
        Me.tlpChan7.Location = New System.Drawing.Point(56, 139)
        Me.tlpChan7.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan7.Name = "tlpChan7"
        Me.tlpChan7.RowCount = 1
        Me.tlpChan7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan7.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan7.TabIndex = 12
        '
        'rad7_3
        '
        Me.rad7_3.AutoSize = True
        Me.rad7_3.GroupName = "Chan7"
        Me.rad7_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad7_3.Identifier = Nothing
        Me.rad7_3.IsChanged = False
        Me.rad7_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad7_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad7_3.Location = New System.Drawing.Point(101, 3)
        Me.rad7_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad7_3.Name = "rad7_3"
        Me.rad7_3.PartnerLabel = Nothing
        Me.rad7_3.Prefix = Nothing
        Me.rad7_3.Size = New System.Drawing.Size(15, 14)
        Me.rad7_3.Suffix = Nothing
        Me.rad7_3.TabIndex = 3
        Me.rad7_3.Tag = "7.3"
        Me.rad7_3.UseVisualStyleBackColor = True
        '
        'rad7_2
        '
        Me.rad7_2.AutoSize = True
        Me.rad7_2.GroupName = "Chan7"
        Me.rad7_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad7_2.Identifier = Nothing
        Me.rad7_2.IsChanged = False
        Me.rad7_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad7_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad7_2.Location = New System.Drawing.Point(78, 3)
        Me.rad7_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad7_2.Name = "rad7_2"
        Me.rad7_2.PartnerLabel = Nothing
        Me.rad7_2.Prefix = Nothing
        Me.rad7_2.Size = New System.Drawing.Size(15, 14)
        Me.rad7_2.Suffix = Nothing
        Me.rad7_2.TabIndex = 2
        Me.rad7_2.Tag = "7.2"
        Me.rad7_2.UseVisualStyleBackColor = True
        '
        'rad7_1
        '
        Me.rad7_1.AutoSize = True
        Me.rad7_1.GroupName = "Chan7"
        Me.rad7_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad7_1.Identifier = Nothing
        Me.rad7_1.IsChanged = False
        Me.rad7_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad7_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad7_1.Location = New System.Drawing.Point(55, 3)
        Me.rad7_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad7_1.Name = "rad7_1"
        Me.rad7_1.PartnerLabel = Nothing
        Me.rad7_1.Prefix = Nothing
        Me.rad7_1.Size = New System.Drawing.Size(15, 14)
        Me.rad7_1.Suffix = Nothing
        Me.rad7_1.TabIndex = 1
        Me.rad7_1.Tag = "7.1"
        Me.rad7_1.UseVisualStyleBackColor = True
        '
        'rad7_0
        '
        Me.rad7_0.AutoSize = True
        Me.rad7_0.GroupName = "Chan7"
        Me.rad7_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad7_0.Identifier = Nothing
        Me.rad7_0.IsChanged = False
        Me.rad7_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad7_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad7_0.Location = New System.Drawing.Point(18, 3)
        Me.rad7_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad7_0.Name = "rad7_0"
        Me.rad7_0.PartnerLabel = Nothing
        Me.rad7_0.Prefix = Nothing
        Me.rad7_0.Size = New System.Drawing.Size(15, 14)
        Me.rad7_0.Suffix = Nothing
        Me.rad7_0.TabIndex = 0
        Me.rad7_0.Tag = "7.0"
        Me.rad7_0.UseVisualStyleBackColor = True
        '
        'tlpChan8
        '
        Me.tlpChan8.AutoSize = True
        Me.tlpChan8.ColumnCount = 4
        Me.tlpLeft.SetColumnSpan(Me.tlpChan8, 4)
        Me.tlpChan8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChan8.Controls.Add(Me.rad8_3, 3, 0)
        Me.tlpChan8.Controls.Add(Me.rad8_2, 2, 0)
        Me.tlpChan8.Controls.Add(Me.rad8_1, 1, 0)
        Me.tlpChan8.Controls.Add(Me.rad8_0, 0, 0)
        Me.tlpChan8.Location = New System.Drawing.Point(56, 159)
        Me.tlpChan8.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpChan8.Name = "tlpChan8"
        Me.tlpChan8.RowCount = 1
        Me.tlpChan8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChan8.Size = New System.Drawing.Size(120, 20)
        Me.tlpChan8.TabIndex = 13
        '
        'rad8_3
        '
        Me.rad8_3.AutoSize = True
        Me.rad8_3.GroupName = "Chan8"
        Me.rad8_3.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad8_3.Identifier = Nothing
        Me.rad8_3.IsChanged = False
        Me.rad8_3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad8_3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad8_3.Location = New System.Drawing.Point(101, 3)
        Me.rad8_3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad8_3.Name = "rad8_3"
        Me.rad8_3.PartnerLabel = Nothing
        Me.rad8_3.Prefix = Nothing
        Me.rad8_3.Size = New System.Drawing.Size(15, 14)
        Me.rad8_3.Suffix = Nothing
        Me.rad8_3.TabIndex = 3
        Me.rad8_3.Tag = "8.3"
        Me.rad8_3.UseVisualStyleBackColor = True
        '
        'rad8_2
        '
        Me.rad8_2.AutoSize = True
        Me.rad8_2.GroupName = "Chan8"
        Me.rad8_2.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad8_2.Identifier = Nothing
        Me.rad8_2.IsChanged = False
        Me.rad8_2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad8_2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad8_2.Location = New System.Drawing.Point(78, 3)
        Me.rad8_2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad8_2.Name = "rad8_2"
        Me.rad8_2.PartnerLabel = Nothing
        Me.rad8_2.Prefix = Nothing
        Me.rad8_2.Size = New System.Drawing.Size(15, 14)
        Me.rad8_2.Suffix = Nothing
        Me.rad8_2.TabIndex = 2
        Me.rad8_2.Tag = "8.2"
        Me.rad8_2.UseVisualStyleBackColor = True
        '
        'rad8_1
        '
        Me.rad8_1.AutoSize = True
        Me.rad8_1.GroupName = "Chan8"
        Me.rad8_1.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad8_1.Identifier = Nothing
        Me.rad8_1.IsChanged = False
        Me.rad8_1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad8_1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad8_1.Location = New System.Drawing.Point(55, 3)
        Me.rad8_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.rad8_1.Name = "rad8_1"
        Me.rad8_1.PartnerLabel = Nothing
        Me.rad8_1.Prefix = Nothing
        Me.rad8_1.Size = New System.Drawing.Size(15, 14)
        Me.rad8_1.Suffix = Nothing
        Me.rad8_1.TabIndex = 1
        Me.rad8_1.Tag = "8.1"
        Me.rad8_1.UseVisualStyleBackColor = True
        '
        'rad8_0
        '
        Me.rad8_0.AutoSize = True
        Me.rad8_0.GroupName = "Chan8"
        Me.rad8_0.GroupNameLevel = Renriren.Controls.RadioButton.Level.GroupLevel
        Me.rad8_0.Identifier = Nothing
        Me.rad8_0.IsChanged = False
        Me.rad8_0.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.rad8_0.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.rad8_0.Location = New System.Drawing.Point(18, 3)
        Me.rad8_0.Margin = New System.Windows.Forms.Padding(18, 3, 18, 3)
        Me.rad8_0.Name = "rad8_0"
        Me.rad8_0.PartnerLabel = Nothing
        Me.rad8_0.Prefix = Nothing
        Me.rad8_0.Size = New System.Drawing.Size(15, 14)
        Me.rad8_0.Suffix = Nothing
        Me.rad8_0.TabIndex = 0
        Me.rad8_0.Tag = "8.0"
        Me.rad8_0.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.AutosizeWidthOnText = False
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnClear.Flash = False
        Me.btnClear.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnClear.Identifier = Nothing
        Me.btnClear.Image = CType(resources.GetObject("btnClear.Image"), System.Drawing.Image)
        Me.btnClear.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnClear.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.btnClear.Location = New System.Drawing.Point(260, 12)
        Me.btnClear.MenuStyle = False
        Me.btnClear.MinimumAutosizeWidth = 20
        Me.btnClear.Name = "btnClear"
        Me.btnClear.PadAutosizeWidth = 5
        Me.btnClear.Prefix = Nothing
        Me.btnClear.Selected = False
        Me.btnClear.Size = New System.Drawing.Size(40, 40)
        Me.btnClear.Suffix = Nothing
        Me.btnClear.TabIndex = 11
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnPaste.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnPaste.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.btnPaste.Location = New System.Drawing.Point(344, 12)
        Me.btnPaste.MenuStyle = False
        Me.btnPaste.MinimumAutosizeWidth = 20
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.PadAutosizeWidth = 5
        Me.btnPaste.Prefix = Nothing
        Me.btnPaste.Selected = False
        Me.btnPaste.Size = New System.Drawing.Size(40, 40)
        Me.btnPaste.Suffix = Nothing
        Me.btnPaste.TabIndex = 8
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
        Me.btnCopy.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnCopy.LicenseType = Renriren.Controls.LicenseManager.LicenseType.OEM
        Me.btnCopy.Location = New System.Drawing.Point(302, 12)
        Me.btnCopy.MenuStyle = False
        Me.btnCopy.MinimumAutosizeWidth = 20
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.PadAutosizeWidth = 5
        Me.btnCopy.Prefix = Nothing
        Me.btnCopy.Selected = False
        Me.btnCopy.Size = New System.Drawing.Size(40, 40)
        Me.btnCopy.Suffix = Nothing
        Me.btnCopy.TabIndex = 7
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GasMonitorRelayClassic
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.nudRelay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.nudNum)
        Me.Controls.Add(Me.lblReq)
        Me.Controls.Add(Me.chkOn)
        Me.Controls.Add(Me.tlpRight)
        Me.Controls.Add(Me.tlpLeft)
        Me.Name = "GasMonitorRelayClassic"
        Me.Size = New System.Drawing.Size(405, 316)
        CType(Me.nudRelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpRight.ResumeLayout(False)
        Me.tlpRight.PerformLayout()
        Me.tlpChan9.ResumeLayout(False)
        Me.tlpChan9.PerformLayout()
        Me.tlpChan10.ResumeLayout(False)
        Me.tlpChan10.PerformLayout()
        Me.tlpChan11.ResumeLayout(False)
        Me.tlpChan11.PerformLayout()
        Me.tlpChan12.ResumeLayout(False)
        Me.tlpChan12.PerformLayout()
        Me.tlpChan13.ResumeLayout(False)
        Me.tlpChan13.PerformLayout()
        Me.tlpChan14.ResumeLayout(False)
        Me.tlpChan14.PerformLayout()
        Me.tlpChan15.ResumeLayout(False)
        Me.tlpChan15.PerformLayout()
        Me.tlpChan16.ResumeLayout(False)
        Me.tlpChan16.PerformLayout()
        Me.tlpLeft.ResumeLayout(False)
        Me.tlpLeft.PerformLayout()
        Me.tlpChan1.ResumeLayout(False)
        Me.tlpChan1.PerformLayout()
        Me.tlpChan2.ResumeLayout(False)
        Me.tlpChan2.PerformLayout()
        Me.tlpChan3.ResumeLayout(False)
        Me.tlpChan3.PerformLayout()
        Me.tlpCHan4.ResumeLayout(False)
        Me.tlpCHan4.PerformLayout()
        Me.tlpChan5.ResumeLayout(False)
        Me.tlpChan5.PerformLayout()
        Me.tlpChan6.ResumeLayout(False)
        Me.tlpChan6.PerformLayout()
        Me.tlpChan7.ResumeLayout(False)
        Me.tlpChan7.PerformLayout()
        Me.tlpChan8.ResumeLayout(False)
        Me.tlpChan8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
