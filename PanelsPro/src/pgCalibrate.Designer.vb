Partial Class pgCalibrate
    Inherits Renriren.Controls.pgCalibrate

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        spltMain = New Renriren.Controls.SplitContainer()
        pnlControls = New Renriren.Controls.Panel()
        tlpLeft = New Renriren.Controls.TableLayoutPanel()
        lblSvc16 = New Renriren.Controls.Label()
        lblSvc15 = New Renriren.Controls.Label()
        lblSvc14 = New Renriren.Controls.Label()
        lblSvc13 = New Renriren.Controls.Label()
        lblSvc12 = New Renriren.Controls.Label()
        lblSvc11 = New Renriren.Controls.Label()
        lblSvc10 = New Renriren.Controls.Label()
        lblSvc9 = New Renriren.Controls.Label()
        lblSvc8 = New Renriren.Controls.Label()
        lblSvc7 = New Renriren.Controls.Label()
        lblSvc6 = New Renriren.Controls.Label()
        lblSvc5 = New Renriren.Controls.Label()
        lblSvc4 = New Renriren.Controls.Label()
        lblSvc3 = New Renriren.Controls.Label()
        lblSvc2 = New Renriren.Controls.Label()
        lblSvc1 = New Renriren.Controls.Label()
        lblSvc = New Renriren.Controls.Label()
        lblGain = New Renriren.Controls.Label()
        lblView = New Renriren.Controls.Label()
        lblChan1 = New Renriren.Controls.Label()
        lblChan2 = New Renriren.Controls.Label()
        lblChan3 = New Renriren.Controls.Label()
        lblChan4 = New Renriren.Controls.Label()
        lblChan5 = New Renriren.Controls.Label()
        lblChan6 = New Renriren.Controls.Label()
        lblChan7 = New Renriren.Controls.Label()
        lblChan8 = New Renriren.Controls.Label()
        lblChan9 = New Renriren.Controls.Label()
        lblChan10 = New Renriren.Controls.Label()
        lblChan11 = New Renriren.Controls.Label()
        lblChan12 = New Renriren.Controls.Label()
        lblChan13 = New Renriren.Controls.Label()
        lblChan14 = New Renriren.Controls.Label()
        lblChan15 = New Renriren.Controls.Label()
        lblChan16 = New Renriren.Controls.Label()
        lblValue1 = New Renriren.Controls.Label()
        lblValue3 = New Renriren.Controls.Label()
        lblValue2 = New Renriren.Controls.Label()
        lblValue5 = New Renriren.Controls.Label()
        lblValue4 = New Renriren.Controls.Label()
        lblValue7 = New Renriren.Controls.Label()
        lblValue6 = New Renriren.Controls.Label()
        lblValue9 = New Renriren.Controls.Label()
        lblValue8 = New Renriren.Controls.Label()
        lblValue11 = New Renriren.Controls.Label()
        lblValue10 = New Renriren.Controls.Label()
        lblValue13 = New Renriren.Controls.Label()
        lblValue12 = New Renriren.Controls.Label()
        lblValue15 = New Renriren.Controls.Label()
        lblValue14 = New Renriren.Controls.Label()
        lblValue16 = New Renriren.Controls.Label()
        lblHistory = New Renriren.Controls.Label()
        nudHistory = New Renriren.Controls.NumericUpDown()
        col1 = New Renriren.Controls.ColourBox()
        col2 = New Renriren.Controls.ColourBox()
        col3 = New Renriren.Controls.ColourBox()
        col4 = New Renriren.Controls.ColourBox()
        col5 = New Renriren.Controls.ColourBox()
        col6 = New Renriren.Controls.ColourBox()
        col7 = New Renriren.Controls.ColourBox()
        col8 = New Renriren.Controls.ColourBox()
        col9 = New Renriren.Controls.ColourBox()
        col10 = New Renriren.Controls.ColourBox()
        col11 = New Renriren.Controls.ColourBox()
        col12 = New Renriren.Controls.ColourBox()
        col13 = New Renriren.Controls.ColourBox()
        col14 = New Renriren.Controls.ColourBox()
        col15 = New Renriren.Controls.ColourBox()
        col16 = New Renriren.Controls.ColourBox()
        chk1 = New Renriren.Controls.CheckBox()
        chk2 = New Renriren.Controls.CheckBox()
        chk3 = New Renriren.Controls.CheckBox()
        chk4 = New Renriren.Controls.CheckBox()
        chk5 = New Renriren.Controls.CheckBox()
        chk6 = New Renriren.Controls.CheckBox()
        chk7 = New Renriren.Controls.CheckBox()
        chk8 = New Renriren.Controls.CheckBox()
        chk9 = New Renriren.Controls.CheckBox()
        chk10 = New Renriren.Controls.CheckBox()
        chk11 = New Renriren.Controls.CheckBox()
        chk12 = New Renriren.Controls.CheckBox()
        chk13 = New Renriren.Controls.CheckBox()
        chk14 = New Renriren.Controls.CheckBox()
        chk15 = New Renriren.Controls.CheckBox()
        chk16 = New Renriren.Controls.CheckBox()
        lblZero = New Renriren.Controls.Label()
        lblZero1 = New Renriren.Controls.Label()
        lblGain1 = New Renriren.Controls.Label()
        lblZero2 = New Renriren.Controls.Label()
        lblGain2 = New Renriren.Controls.Label()
        lblZero3 = New Renriren.Controls.Label()
        lblGain3 = New Renriren.Controls.Label()
        lblZero4 = New Renriren.Controls.Label()
        lblGain4 = New Renriren.Controls.Label()
        lblZero5 = New Renriren.Controls.Label()
        lblGain5 = New Renriren.Controls.Label()
        lblZero6 = New Renriren.Controls.Label()
        lblGain6 = New Renriren.Controls.Label()
        lblZero7 = New Renriren.Controls.Label()
        lblGain7 = New Renriren.Controls.Label()
        lblZero8 = New Renriren.Controls.Label()
        lblGain8 = New Renriren.Controls.Label()
        lblZero9 = New Renriren.Controls.Label()
        lblGain9 = New Renriren.Controls.Label()
        lblZero10 = New Renriren.Controls.Label()
        lblGain10 = New Renriren.Controls.Label()
        lblZero11 = New Renriren.Controls.Label()
        lblGain11 = New Renriren.Controls.Label()
        lblZero12 = New Renriren.Controls.Label()
        lblGain12 = New Renriren.Controls.Label()
        lblZero13 = New Renriren.Controls.Label()
        lblGain13 = New Renriren.Controls.Label()
        lblZero14 = New Renriren.Controls.Label()
        lblGain14 = New Renriren.Controls.Label()
        lblZero15 = New Renriren.Controls.Label()
        lblGain15 = New Renriren.Controls.Label()
        lblZero16 = New Renriren.Controls.Label()
        lblGain16 = New Renriren.Controls.Label()
        lblReading = New Renriren.Controls.Label()
        tpRestore = New Renriren.Controls.TabPage()
        tpAoutCal = New Renriren.Controls.TabPage()
        pnlHeader.SuspendLayout()
        tcTools.SuspendLayout()
        CType(spltMain, ComponentModel.ISupportInitialize).BeginInit()
        spltMain.Panel1.SuspendLayout()
        spltMain.SuspendLayout()
        pnlControls.SuspendLayout()
        tlpLeft.SuspendLayout()
        CType(nudHistory, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' pnlHeader
        ' 
        pnlHeader.Controls.Add(spltMain)
        pnlHeader.Size = New Size(869, 439)
        ' 
        ' tcTools
        ' 
        tcTools.Controls.Add(tpAoutCal)
        tcTools.Controls.Add(tpRestore)
        tcTools.Location = New Point(10, 459)
        tcTools.Controls.SetChildIndex(tpRestore, 0)
        tcTools.Controls.SetChildIndex(tpAoutCal, 0)
        tcTools.Controls.SetChildIndex(tpBump, 0)
        tcTools.Controls.SetChildIndex(tpCalibrate, 0)
        tcTools.Controls.SetChildIndex(tpZero, 0)
        ' 
        ' spltMain
        ' 
        spltMain.Dock = DockStyle.Fill
        spltMain.FixedPanel = FixedPanel.Panel1
        spltMain.Location = New Point(0, 0)
        spltMain.Name = "spltMain"
        ' 
        ' spltMain.Panel1
        ' 
        spltMain.Panel1.Controls.Add(pnlControls)
        spltMain.Panel1MinSize = 280
        spltMain.Size = New Size(867, 437)
        spltMain.SplitterDistance = 400
        spltMain.TabIndex = 0
        ' 
        ' pnlControls
        ' 
        pnlControls.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Gradient
        pnlControls.BorderBottom = False
        pnlControls.BorderLeft = False
        pnlControls.BorderRight = True
        pnlControls.BorderTop = False
        pnlControls.Controls.Add(tlpLeft)
        pnlControls.Dock = DockStyle.Fill
        pnlControls.Highlight = False
        pnlControls.Location = New Point(0, 0)
        pnlControls.Name = "pnlControls"
        pnlControls.Size = New Size(400, 437)
        pnlControls.TabIndex = 0
        ' 
        ' tlpLeft
        ' 
        tlpLeft.ColumnCount = 7
        tlpLeft.ColumnStyles.Add(New ColumnStyle())
        tlpLeft.ColumnStyles.Add(New ColumnStyle())
        tlpLeft.ColumnStyles.Add(New ColumnStyle())
        tlpLeft.ColumnStyles.Add(New ColumnStyle())
        tlpLeft.ColumnStyles.Add(New ColumnStyle())
        tlpLeft.ColumnStyles.Add(New ColumnStyle())
        tlpLeft.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpLeft.Controls.Add(lblSvc16, 6, 17)
        tlpLeft.Controls.Add(lblSvc15, 6, 16)
        tlpLeft.Controls.Add(lblSvc14, 6, 15)
        tlpLeft.Controls.Add(lblSvc13, 6, 14)
        tlpLeft.Controls.Add(lblSvc12, 6, 13)
        tlpLeft.Controls.Add(lblSvc11, 6, 12)
        tlpLeft.Controls.Add(lblSvc10, 6, 11)
        tlpLeft.Controls.Add(lblSvc9, 6, 10)
        tlpLeft.Controls.Add(lblSvc8, 6, 9)
        tlpLeft.Controls.Add(lblSvc7, 6, 8)
        tlpLeft.Controls.Add(lblSvc6, 6, 7)
        tlpLeft.Controls.Add(lblSvc5, 6, 6)
        tlpLeft.Controls.Add(lblSvc4, 6, 5)
        tlpLeft.Controls.Add(lblSvc3, 6, 4)
        tlpLeft.Controls.Add(lblSvc2, 6, 3)
        tlpLeft.Controls.Add(lblSvc1, 6, 2)
        tlpLeft.Controls.Add(lblSvc, 6, 0)
        tlpLeft.Controls.Add(lblGain, 5, 0)
        tlpLeft.Controls.Add(lblView, 0, 0)
        tlpLeft.Controls.Add(lblChan1, 2, 2)
        tlpLeft.Controls.Add(lblChan2, 2, 3)
        tlpLeft.Controls.Add(lblChan3, 2, 4)
        tlpLeft.Controls.Add(lblChan4, 2, 5)
        tlpLeft.Controls.Add(lblChan5, 2, 6)
        tlpLeft.Controls.Add(lblChan6, 2, 7)
        tlpLeft.Controls.Add(lblChan7, 2, 8)
        tlpLeft.Controls.Add(lblChan8, 2, 9)
        tlpLeft.Controls.Add(lblChan9, 2, 10)
        tlpLeft.Controls.Add(lblChan10, 2, 11)
        tlpLeft.Controls.Add(lblChan11, 2, 12)
        tlpLeft.Controls.Add(lblChan12, 2, 13)
        tlpLeft.Controls.Add(lblChan13, 2, 14)
        tlpLeft.Controls.Add(lblChan14, 2, 15)
        tlpLeft.Controls.Add(lblChan15, 2, 16)
        tlpLeft.Controls.Add(lblChan16, 2, 17)
        tlpLeft.Controls.Add(lblValue1, 3, 2)
        tlpLeft.Controls.Add(lblValue3, 3, 4)
        tlpLeft.Controls.Add(lblValue2, 3, 3)
        tlpLeft.Controls.Add(lblValue5, 3, 6)
        tlpLeft.Controls.Add(lblValue4, 3, 5)
        tlpLeft.Controls.Add(lblValue7, 3, 8)
        tlpLeft.Controls.Add(lblValue6, 3, 7)
        tlpLeft.Controls.Add(lblValue9, 3, 10)
        tlpLeft.Controls.Add(lblValue8, 3, 9)
        tlpLeft.Controls.Add(lblValue11, 3, 12)
        tlpLeft.Controls.Add(lblValue10, 3, 11)
        tlpLeft.Controls.Add(lblValue13, 3, 14)
        tlpLeft.Controls.Add(lblValue12, 3, 13)
        tlpLeft.Controls.Add(lblValue15, 3, 16)
        tlpLeft.Controls.Add(lblValue14, 3, 15)
        tlpLeft.Controls.Add(lblValue16, 3, 17)
        tlpLeft.Controls.Add(lblHistory, 0, 18)
        tlpLeft.Controls.Add(nudHistory, 3, 18)
        tlpLeft.Controls.Add(col1, 0, 2)
        tlpLeft.Controls.Add(col2, 0, 3)
        tlpLeft.Controls.Add(col3, 0, 4)
        tlpLeft.Controls.Add(col4, 0, 5)
        tlpLeft.Controls.Add(col5, 0, 6)
        tlpLeft.Controls.Add(col6, 0, 7)
        tlpLeft.Controls.Add(col7, 0, 8)
        tlpLeft.Controls.Add(col8, 0, 9)
        tlpLeft.Controls.Add(col9, 0, 10)
        tlpLeft.Controls.Add(col10, 0, 11)
        tlpLeft.Controls.Add(col11, 0, 12)
        tlpLeft.Controls.Add(col12, 0, 13)
        tlpLeft.Controls.Add(col13, 0, 14)
        tlpLeft.Controls.Add(col14, 0, 15)
        tlpLeft.Controls.Add(col15, 0, 16)
        tlpLeft.Controls.Add(col16, 0, 17)
        tlpLeft.Controls.Add(chk1, 1, 2)
        tlpLeft.Controls.Add(chk2, 1, 3)
        tlpLeft.Controls.Add(chk3, 1, 4)
        tlpLeft.Controls.Add(chk4, 1, 5)
        tlpLeft.Controls.Add(chk5, 1, 6)
        tlpLeft.Controls.Add(chk6, 1, 7)
        tlpLeft.Controls.Add(chk7, 1, 8)
        tlpLeft.Controls.Add(chk8, 1, 9)
        tlpLeft.Controls.Add(chk9, 1, 10)
        tlpLeft.Controls.Add(chk10, 1, 11)
        tlpLeft.Controls.Add(chk11, 1, 12)
        tlpLeft.Controls.Add(chk12, 1, 13)
        tlpLeft.Controls.Add(chk13, 1, 14)
        tlpLeft.Controls.Add(chk14, 1, 15)
        tlpLeft.Controls.Add(chk15, 1, 16)
        tlpLeft.Controls.Add(chk16, 1, 17)
        tlpLeft.Controls.Add(lblZero, 4, 0)
        tlpLeft.Controls.Add(lblZero1, 4, 2)
        tlpLeft.Controls.Add(lblGain1, 5, 2)
        tlpLeft.Controls.Add(lblZero2, 4, 3)
        tlpLeft.Controls.Add(lblGain2, 5, 3)
        tlpLeft.Controls.Add(lblZero3, 4, 4)
        tlpLeft.Controls.Add(lblGain3, 5, 4)
        tlpLeft.Controls.Add(lblZero4, 4, 5)
        tlpLeft.Controls.Add(lblGain4, 5, 5)
        tlpLeft.Controls.Add(lblZero5, 4, 6)
        tlpLeft.Controls.Add(lblGain5, 5, 6)
        tlpLeft.Controls.Add(lblZero6, 4, 7)
        tlpLeft.Controls.Add(lblGain6, 5, 7)
        tlpLeft.Controls.Add(lblZero7, 4, 8)
        tlpLeft.Controls.Add(lblGain7, 5, 8)
        tlpLeft.Controls.Add(lblZero8, 4, 9)
        tlpLeft.Controls.Add(lblGain8, 5, 9)
        tlpLeft.Controls.Add(lblZero9, 4, 10)
        tlpLeft.Controls.Add(lblGain9, 5, 10)
        tlpLeft.Controls.Add(lblZero10, 4, 11)
        tlpLeft.Controls.Add(lblGain10, 5, 11)
        tlpLeft.Controls.Add(lblZero11, 4, 12)
        tlpLeft.Controls.Add(lblGain11, 5, 12)
        tlpLeft.Controls.Add(lblZero12, 4, 13)
        tlpLeft.Controls.Add(lblGain12, 5, 13)
        tlpLeft.Controls.Add(lblZero13, 4, 14)
        tlpLeft.Controls.Add(lblGain13, 5, 14)
        tlpLeft.Controls.Add(lblZero14, 4, 15)
        tlpLeft.Controls.Add(lblGain14, 5, 15)
        tlpLeft.Controls.Add(lblZero15, 4, 16)
        tlpLeft.Controls.Add(lblGain15, 5, 16)
        tlpLeft.Controls.Add(lblZero16, 4, 17)
        tlpLeft.Controls.Add(lblGain16, 5, 17)
        tlpLeft.Controls.Add(lblReading, 3, 0)
        tlpLeft.Dock = DockStyle.Fill
        tlpLeft.Location = New Point(0, 0)
        tlpLeft.Name = "tlpLeft"
        tlpLeft.RowCount = 21
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle())
        tlpLeft.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpLeft.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpLeft.Size = New Size(400, 437)
        tlpLeft.TabIndex = 0
        ' 
        ' lblSvc16
        ' 
        lblSvc16.AutoSize = True
        lblSvc16.Dock = DockStyle.Fill
        lblSvc16.Identifier = Nothing
        lblSvc16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc16.Location = New Point(316, 345)
        lblSvc16.Name = "lblSvc16"
        lblSvc16.OverrideColor = True
        lblSvc16.Prefix = Nothing
        lblSvc16.Size = New Size(81, 20)
        lblSvc16.Suffix = Nothing
        lblSvc16.TabIndex = 136
        lblSvc16.Text = "[Coeff]"
        lblSvc16.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc15
        ' 
        lblSvc15.AutoSize = True
        lblSvc15.Dock = DockStyle.Fill
        lblSvc15.Identifier = Nothing
        lblSvc15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc15.Location = New Point(316, 325)
        lblSvc15.Name = "lblSvc15"
        lblSvc15.OverrideColor = True
        lblSvc15.Prefix = Nothing
        lblSvc15.Size = New Size(81, 20)
        lblSvc15.Suffix = Nothing
        lblSvc15.TabIndex = 135
        lblSvc15.Text = "[Coeff]"
        lblSvc15.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc14
        ' 
        lblSvc14.AutoSize = True
        lblSvc14.Dock = DockStyle.Fill
        lblSvc14.Identifier = Nothing
        lblSvc14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc14.Location = New Point(316, 305)
        lblSvc14.Name = "lblSvc14"
        lblSvc14.OverrideColor = True
        lblSvc14.Prefix = Nothing
        lblSvc14.Size = New Size(81, 20)
        lblSvc14.Suffix = Nothing
        lblSvc14.TabIndex = 134
        lblSvc14.Text = "[Coeff]"
        lblSvc14.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc13
        ' 
        lblSvc13.AutoSize = True
        lblSvc13.Dock = DockStyle.Fill
        lblSvc13.Identifier = Nothing
        lblSvc13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc13.Location = New Point(316, 285)
        lblSvc13.Name = "lblSvc13"
        lblSvc13.OverrideColor = True
        lblSvc13.Prefix = Nothing
        lblSvc13.Size = New Size(81, 20)
        lblSvc13.Suffix = Nothing
        lblSvc13.TabIndex = 133
        lblSvc13.Text = "[Coeff]"
        lblSvc13.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc12
        ' 
        lblSvc12.AutoSize = True
        lblSvc12.Dock = DockStyle.Fill
        lblSvc12.Identifier = Nothing
        lblSvc12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc12.Location = New Point(316, 265)
        lblSvc12.Name = "lblSvc12"
        lblSvc12.OverrideColor = True
        lblSvc12.Prefix = Nothing
        lblSvc12.Size = New Size(81, 20)
        lblSvc12.Suffix = Nothing
        lblSvc12.TabIndex = 132
        lblSvc12.Text = "[Coeff]"
        lblSvc12.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc11
        ' 
        lblSvc11.AutoSize = True
        lblSvc11.Dock = DockStyle.Fill
        lblSvc11.Identifier = Nothing
        lblSvc11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc11.Location = New Point(316, 245)
        lblSvc11.Name = "lblSvc11"
        lblSvc11.OverrideColor = True
        lblSvc11.Prefix = Nothing
        lblSvc11.Size = New Size(81, 20)
        lblSvc11.Suffix = Nothing
        lblSvc11.TabIndex = 131
        lblSvc11.Text = "[Coeff]"
        lblSvc11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc10
        ' 
        lblSvc10.AutoSize = True
        lblSvc10.Dock = DockStyle.Fill
        lblSvc10.Identifier = Nothing
        lblSvc10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc10.Location = New Point(316, 225)
        lblSvc10.Name = "lblSvc10"
        lblSvc10.OverrideColor = True
        lblSvc10.Prefix = Nothing
        lblSvc10.Size = New Size(81, 20)
        lblSvc10.Suffix = Nothing
        lblSvc10.TabIndex = 130
        lblSvc10.Text = "[Coeff]"
        lblSvc10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc9
        ' 
        lblSvc9.AutoSize = True
        lblSvc9.Dock = DockStyle.Fill
        lblSvc9.Identifier = Nothing
        lblSvc9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc9.Location = New Point(316, 205)
        lblSvc9.Name = "lblSvc9"
        lblSvc9.OverrideColor = True
        lblSvc9.Prefix = Nothing
        lblSvc9.Size = New Size(81, 20)
        lblSvc9.Suffix = Nothing
        lblSvc9.TabIndex = 129
        lblSvc9.Text = "[Coeff]"
        lblSvc9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc8
        ' 
        lblSvc8.AutoSize = True
        lblSvc8.Dock = DockStyle.Fill
        lblSvc8.Identifier = Nothing
        lblSvc8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc8.Location = New Point(316, 185)
        lblSvc8.Name = "lblSvc8"
        lblSvc8.OverrideColor = True
        lblSvc8.Prefix = Nothing
        lblSvc8.Size = New Size(81, 20)
        lblSvc8.Suffix = Nothing
        lblSvc8.TabIndex = 128
        lblSvc8.Text = "[Coeff]"
        lblSvc8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc7
        ' 
        lblSvc7.AutoSize = True
        lblSvc7.Dock = DockStyle.Fill
        lblSvc7.Identifier = Nothing
        lblSvc7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc7.Location = New Point(316, 165)
        lblSvc7.Name = "lblSvc7"
        lblSvc7.OverrideColor = True
        lblSvc7.Prefix = Nothing
        lblSvc7.Size = New Size(81, 20)
        lblSvc7.Suffix = Nothing
        lblSvc7.TabIndex = 127
        lblSvc7.Text = "[Coeff]"
        lblSvc7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc6
        ' 
        lblSvc6.AutoSize = True
        lblSvc6.Dock = DockStyle.Fill
        lblSvc6.Identifier = Nothing
        lblSvc6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc6.Location = New Point(316, 145)
        lblSvc6.Name = "lblSvc6"
        lblSvc6.OverrideColor = True
        lblSvc6.Prefix = Nothing
        lblSvc6.Size = New Size(81, 20)
        lblSvc6.Suffix = Nothing
        lblSvc6.TabIndex = 126
        lblSvc6.Text = "[Coeff]"
        lblSvc6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc5
        ' 
        lblSvc5.AutoSize = True
        lblSvc5.Dock = DockStyle.Fill
        lblSvc5.Identifier = Nothing
        lblSvc5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc5.Location = New Point(316, 125)
        lblSvc5.Name = "lblSvc5"
        lblSvc5.OverrideColor = True
        lblSvc5.Prefix = Nothing
        lblSvc5.Size = New Size(81, 20)
        lblSvc5.Suffix = Nothing
        lblSvc5.TabIndex = 125
        lblSvc5.Text = "[Coeff]"
        lblSvc5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc4
        ' 
        lblSvc4.AutoSize = True
        lblSvc4.Dock = DockStyle.Fill
        lblSvc4.Identifier = Nothing
        lblSvc4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc4.Location = New Point(316, 105)
        lblSvc4.Name = "lblSvc4"
        lblSvc4.OverrideColor = True
        lblSvc4.Prefix = Nothing
        lblSvc4.Size = New Size(81, 20)
        lblSvc4.Suffix = Nothing
        lblSvc4.TabIndex = 124
        lblSvc4.Text = "[Coeff]"
        lblSvc4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc3
        ' 
        lblSvc3.AutoSize = True
        lblSvc3.Dock = DockStyle.Fill
        lblSvc3.Identifier = Nothing
        lblSvc3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc3.Location = New Point(316, 85)
        lblSvc3.Name = "lblSvc3"
        lblSvc3.OverrideColor = True
        lblSvc3.Prefix = Nothing
        lblSvc3.Size = New Size(81, 20)
        lblSvc3.Suffix = Nothing
        lblSvc3.TabIndex = 123
        lblSvc3.Text = "[Coeff]"
        lblSvc3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc2
        ' 
        lblSvc2.AutoSize = True
        lblSvc2.Dock = DockStyle.Fill
        lblSvc2.Identifier = Nothing
        lblSvc2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc2.Location = New Point(316, 65)
        lblSvc2.Name = "lblSvc2"
        lblSvc2.OverrideColor = True
        lblSvc2.Prefix = Nothing
        lblSvc2.Size = New Size(81, 20)
        lblSvc2.Suffix = Nothing
        lblSvc2.TabIndex = 122
        lblSvc2.Text = "[Coeff]"
        lblSvc2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc1
        ' 
        lblSvc1.AutoSize = True
        lblSvc1.Dock = DockStyle.Fill
        lblSvc1.Identifier = Nothing
        lblSvc1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc1.Location = New Point(316, 45)
        lblSvc1.Name = "lblSvc1"
        lblSvc1.OverrideColor = True
        lblSvc1.Prefix = Nothing
        lblSvc1.Size = New Size(81, 20)
        lblSvc1.Suffix = Nothing
        lblSvc1.TabIndex = 121
        lblSvc1.Text = "[Coeff]"
        lblSvc1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblSvc
        ' 
        lblSvc.AutoSize = True
        lblSvc.Dock = DockStyle.Fill
        lblSvc.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Pixel)
        lblSvc.Identifier = Nothing
        lblSvc.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblSvc.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblSvc.Location = New Point(316, 0)
        lblSvc.Name = "lblSvc"
        lblSvc.OverrideColor = True
        lblSvc.Prefix = Nothing
        lblSvc.Size = New Size(81, 45)
        lblSvc.Suffix = Nothing
        lblSvc.TabIndex = 120
        lblSvc.Text = "Service Engineer Coefficient"
        lblSvc.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain
        ' 
        lblGain.AutoSize = True
        lblGain.Dock = DockStyle.Fill
        lblGain.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Pixel)
        lblGain.Identifier = Nothing
        lblGain.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain.Location = New Point(271, 0)
        lblGain.Name = "lblGain"
        lblGain.OverrideColor = True
        lblGain.Prefix = Nothing
        lblGain.Size = New Size(39, 45)
        lblGain.Suffix = Nothing
        lblGain.TabIndex = 86
        lblGain.Text = "Gain"
        lblGain.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblView
        ' 
        lblView.AutoSize = True
        tlpLeft.SetColumnSpan(lblView, 3)
        lblView.Font = New Font("Segoe UI", 14F, FontStyle.Bold, GraphicsUnit.Pixel)
        lblView.Identifier = Nothing
        lblView.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblView.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblView.Location = New Point(3, 0)
        lblView.Name = "lblView"
        lblView.OverrideColor = True
        lblView.Prefix = Nothing
        lblView.Size = New Size(62, 19)
        lblView.Suffix = Nothing
        lblView.TabIndex = 0
        lblView.Text = "Channel"
        ' 
        ' lblChan1
        ' 
        lblChan1.AutoSize = True
        lblChan1.Dock = DockStyle.Fill
        lblChan1.Identifier = Nothing
        lblChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan1.Location = New Point(69, 45)
        lblChan1.Name = "lblChan1"
        lblChan1.OverrideColor = True
        lblChan1.Prefix = Nothing
        lblChan1.Size = New Size(65, 20)
        lblChan1.Suffix = Nothing
        lblChan1.TabIndex = 19
        lblChan1.Text = "1: [Name]"
        lblChan1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan2
        ' 
        lblChan2.AutoSize = True
        lblChan2.Dock = DockStyle.Fill
        lblChan2.Identifier = Nothing
        lblChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan2.Location = New Point(69, 65)
        lblChan2.Name = "lblChan2"
        lblChan2.OverrideColor = True
        lblChan2.Prefix = Nothing
        lblChan2.Size = New Size(65, 20)
        lblChan2.Suffix = Nothing
        lblChan2.TabIndex = 21
        lblChan2.Text = "2: [Name]"
        lblChan2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan3
        ' 
        lblChan3.AutoSize = True
        lblChan3.Dock = DockStyle.Fill
        lblChan3.Identifier = Nothing
        lblChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan3.Location = New Point(69, 85)
        lblChan3.Name = "lblChan3"
        lblChan3.OverrideColor = True
        lblChan3.Prefix = Nothing
        lblChan3.Size = New Size(65, 20)
        lblChan3.Suffix = Nothing
        lblChan3.TabIndex = 20
        lblChan3.Text = "3: [Name]"
        lblChan3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan4
        ' 
        lblChan4.AutoSize = True
        lblChan4.Dock = DockStyle.Fill
        lblChan4.Identifier = Nothing
        lblChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan4.Location = New Point(69, 105)
        lblChan4.Name = "lblChan4"
        lblChan4.OverrideColor = True
        lblChan4.Prefix = Nothing
        lblChan4.Size = New Size(65, 20)
        lblChan4.Suffix = Nothing
        lblChan4.TabIndex = 23
        lblChan4.Text = "4: [Name]"
        lblChan4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan5
        ' 
        lblChan5.AutoSize = True
        lblChan5.Dock = DockStyle.Fill
        lblChan5.Identifier = Nothing
        lblChan5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan5.Location = New Point(69, 125)
        lblChan5.Name = "lblChan5"
        lblChan5.OverrideColor = True
        lblChan5.Prefix = Nothing
        lblChan5.Size = New Size(65, 20)
        lblChan5.Suffix = Nothing
        lblChan5.TabIndex = 22
        lblChan5.Text = "5: [Name]"
        lblChan5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan6
        ' 
        lblChan6.AutoSize = True
        lblChan6.Dock = DockStyle.Fill
        lblChan6.Identifier = Nothing
        lblChan6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan6.Location = New Point(69, 145)
        lblChan6.Name = "lblChan6"
        lblChan6.OverrideColor = True
        lblChan6.Prefix = Nothing
        lblChan6.Size = New Size(65, 20)
        lblChan6.Suffix = Nothing
        lblChan6.TabIndex = 25
        lblChan6.Text = "6: [Name]"
        lblChan6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan7
        ' 
        lblChan7.AutoSize = True
        lblChan7.Dock = DockStyle.Fill
        lblChan7.Identifier = Nothing
        lblChan7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan7.Location = New Point(69, 165)
        lblChan7.Name = "lblChan7"
        lblChan7.OverrideColor = True
        lblChan7.Prefix = Nothing
        lblChan7.Size = New Size(65, 20)
        lblChan7.Suffix = Nothing
        lblChan7.TabIndex = 24
        lblChan7.Text = "7: [Name]"
        lblChan7.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan8
        ' 
        lblChan8.AutoSize = True
        lblChan8.Dock = DockStyle.Fill
        lblChan8.Identifier = Nothing
        lblChan8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan8.Location = New Point(69, 185)
        lblChan8.Name = "lblChan8"
        lblChan8.OverrideColor = True
        lblChan8.Prefix = Nothing
        lblChan8.Size = New Size(65, 20)
        lblChan8.Suffix = Nothing
        lblChan8.TabIndex = 27
        lblChan8.Text = "8: [Name]"
        lblChan8.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan9
        ' 
        lblChan9.AutoSize = True
        lblChan9.Dock = DockStyle.Fill
        lblChan9.Identifier = Nothing
        lblChan9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan9.Location = New Point(69, 205)
        lblChan9.Name = "lblChan9"
        lblChan9.OverrideColor = True
        lblChan9.Prefix = Nothing
        lblChan9.Size = New Size(65, 20)
        lblChan9.Suffix = Nothing
        lblChan9.TabIndex = 26
        lblChan9.Text = "9: [Name]"
        lblChan9.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan10
        ' 
        lblChan10.AutoSize = True
        lblChan10.Dock = DockStyle.Fill
        lblChan10.Identifier = Nothing
        lblChan10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan10.Location = New Point(69, 225)
        lblChan10.Name = "lblChan10"
        lblChan10.OverrideColor = True
        lblChan10.Prefix = Nothing
        lblChan10.Size = New Size(65, 20)
        lblChan10.Suffix = Nothing
        lblChan10.TabIndex = 29
        lblChan10.Text = "10: [Name]"
        lblChan10.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan11
        ' 
        lblChan11.AutoSize = True
        lblChan11.Dock = DockStyle.Fill
        lblChan11.Identifier = Nothing
        lblChan11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan11.Location = New Point(69, 245)
        lblChan11.Name = "lblChan11"
        lblChan11.OverrideColor = True
        lblChan11.Prefix = Nothing
        lblChan11.Size = New Size(65, 20)
        lblChan11.Suffix = Nothing
        lblChan11.TabIndex = 28
        lblChan11.Text = "11: [Name]"
        lblChan11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan12
        ' 
        lblChan12.AutoSize = True
        lblChan12.Dock = DockStyle.Fill
        lblChan12.Identifier = Nothing
        lblChan12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan12.Location = New Point(69, 265)
        lblChan12.Name = "lblChan12"
        lblChan12.OverrideColor = True
        lblChan12.Prefix = Nothing
        lblChan12.Size = New Size(65, 20)
        lblChan12.Suffix = Nothing
        lblChan12.TabIndex = 31
        lblChan12.Text = "12: [Name]"
        lblChan12.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan13
        ' 
        lblChan13.AutoSize = True
        lblChan13.Dock = DockStyle.Fill
        lblChan13.Identifier = Nothing
        lblChan13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan13.Location = New Point(69, 285)
        lblChan13.Name = "lblChan13"
        lblChan13.OverrideColor = True
        lblChan13.Prefix = Nothing
        lblChan13.Size = New Size(65, 20)
        lblChan13.Suffix = Nothing
        lblChan13.TabIndex = 30
        lblChan13.Text = "13: [Name]"
        lblChan13.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan14
        ' 
        lblChan14.AutoSize = True
        lblChan14.Dock = DockStyle.Fill
        lblChan14.Identifier = Nothing
        lblChan14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan14.Location = New Point(69, 305)
        lblChan14.Name = "lblChan14"
        lblChan14.OverrideColor = True
        lblChan14.Prefix = Nothing
        lblChan14.Size = New Size(65, 20)
        lblChan14.Suffix = Nothing
        lblChan14.TabIndex = 33
        lblChan14.Text = "14: [Name]"
        lblChan14.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan15
        ' 
        lblChan15.AutoSize = True
        lblChan15.Dock = DockStyle.Fill
        lblChan15.Identifier = Nothing
        lblChan15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan15.Location = New Point(69, 325)
        lblChan15.Name = "lblChan15"
        lblChan15.OverrideColor = True
        lblChan15.Prefix = Nothing
        lblChan15.Size = New Size(65, 20)
        lblChan15.Suffix = Nothing
        lblChan15.TabIndex = 32
        lblChan15.Text = "15: [Name]"
        lblChan15.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblChan16
        ' 
        lblChan16.AutoSize = True
        lblChan16.Dock = DockStyle.Fill
        lblChan16.Identifier = Nothing
        lblChan16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblChan16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblChan16.Location = New Point(69, 345)
        lblChan16.Name = "lblChan16"
        lblChan16.OverrideColor = True
        lblChan16.Prefix = Nothing
        lblChan16.Size = New Size(65, 20)
        lblChan16.Suffix = Nothing
        lblChan16.TabIndex = 34
        lblChan16.Text = "16: [Name]"
        lblChan16.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblValue1
        ' 
        lblValue1.AutoSize = True
        lblValue1.Dock = DockStyle.Fill
        lblValue1.Identifier = Nothing
        lblValue1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue1.Location = New Point(140, 45)
        lblValue1.Name = "lblValue1"
        lblValue1.OverrideColor = True
        lblValue1.Prefix = Nothing
        lblValue1.Size = New Size(80, 20)
        lblValue1.Suffix = Nothing
        lblValue1.TabIndex = 35
        lblValue1.Text = "[Reading]"
        lblValue1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue3
        ' 
        lblValue3.AutoSize = True
        lblValue3.Dock = DockStyle.Fill
        lblValue3.Identifier = Nothing
        lblValue3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue3.Location = New Point(140, 85)
        lblValue3.Name = "lblValue3"
        lblValue3.OverrideColor = True
        lblValue3.Prefix = Nothing
        lblValue3.Size = New Size(80, 20)
        lblValue3.Suffix = Nothing
        lblValue3.TabIndex = 37
        lblValue3.Text = "[Reading]"
        lblValue3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue2
        ' 
        lblValue2.AutoSize = True
        lblValue2.Dock = DockStyle.Fill
        lblValue2.Identifier = Nothing
        lblValue2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue2.Location = New Point(140, 65)
        lblValue2.Name = "lblValue2"
        lblValue2.OverrideColor = True
        lblValue2.Prefix = Nothing
        lblValue2.Size = New Size(80, 20)
        lblValue2.Suffix = Nothing
        lblValue2.TabIndex = 36
        lblValue2.Text = "[Reading]"
        lblValue2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue5
        ' 
        lblValue5.AutoSize = True
        lblValue5.Dock = DockStyle.Fill
        lblValue5.Identifier = Nothing
        lblValue5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue5.Location = New Point(140, 125)
        lblValue5.Name = "lblValue5"
        lblValue5.OverrideColor = True
        lblValue5.Prefix = Nothing
        lblValue5.Size = New Size(80, 20)
        lblValue5.Suffix = Nothing
        lblValue5.TabIndex = 39
        lblValue5.Text = "[Reading]"
        lblValue5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue4
        ' 
        lblValue4.AutoSize = True
        lblValue4.Dock = DockStyle.Fill
        lblValue4.Identifier = Nothing
        lblValue4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue4.Location = New Point(140, 105)
        lblValue4.Name = "lblValue4"
        lblValue4.OverrideColor = True
        lblValue4.Prefix = Nothing
        lblValue4.Size = New Size(80, 20)
        lblValue4.Suffix = Nothing
        lblValue4.TabIndex = 38
        lblValue4.Text = "[Reading]"
        lblValue4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue7
        ' 
        lblValue7.AutoSize = True
        lblValue7.Dock = DockStyle.Fill
        lblValue7.Identifier = Nothing
        lblValue7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue7.Location = New Point(140, 165)
        lblValue7.Name = "lblValue7"
        lblValue7.OverrideColor = True
        lblValue7.Prefix = Nothing
        lblValue7.Size = New Size(80, 20)
        lblValue7.Suffix = Nothing
        lblValue7.TabIndex = 41
        lblValue7.Text = "[Reading]"
        lblValue7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue6
        ' 
        lblValue6.AutoSize = True
        lblValue6.Dock = DockStyle.Fill
        lblValue6.Identifier = Nothing
        lblValue6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue6.Location = New Point(140, 145)
        lblValue6.Name = "lblValue6"
        lblValue6.OverrideColor = True
        lblValue6.Prefix = Nothing
        lblValue6.Size = New Size(80, 20)
        lblValue6.Suffix = Nothing
        lblValue6.TabIndex = 40
        lblValue6.Text = "[Reading]"
        lblValue6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue9
        ' 
        lblValue9.AutoSize = True
        lblValue9.Dock = DockStyle.Fill
        lblValue9.Identifier = Nothing
        lblValue9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue9.Location = New Point(140, 205)
        lblValue9.Name = "lblValue9"
        lblValue9.OverrideColor = True
        lblValue9.Prefix = Nothing
        lblValue9.Size = New Size(80, 20)
        lblValue9.Suffix = Nothing
        lblValue9.TabIndex = 43
        lblValue9.Text = "[Reading]"
        lblValue9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue8
        ' 
        lblValue8.AutoSize = True
        lblValue8.Dock = DockStyle.Fill
        lblValue8.Identifier = Nothing
        lblValue8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue8.Location = New Point(140, 185)
        lblValue8.Name = "lblValue8"
        lblValue8.OverrideColor = True
        lblValue8.Prefix = Nothing
        lblValue8.Size = New Size(80, 20)
        lblValue8.Suffix = Nothing
        lblValue8.TabIndex = 42
        lblValue8.Text = "[Reading]"
        lblValue8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue11
        ' 
        lblValue11.AutoSize = True
        lblValue11.Dock = DockStyle.Fill
        lblValue11.Identifier = Nothing
        lblValue11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue11.Location = New Point(140, 245)
        lblValue11.Name = "lblValue11"
        lblValue11.OverrideColor = True
        lblValue11.Prefix = Nothing
        lblValue11.Size = New Size(80, 20)
        lblValue11.Suffix = Nothing
        lblValue11.TabIndex = 45
        lblValue11.Text = "[Reading]"
        lblValue11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue10
        ' 
        lblValue10.AutoSize = True
        lblValue10.Dock = DockStyle.Fill
        lblValue10.Identifier = Nothing
        lblValue10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue10.Location = New Point(140, 225)
        lblValue10.Name = "lblValue10"
        lblValue10.OverrideColor = True
        lblValue10.Prefix = Nothing
        lblValue10.Size = New Size(80, 20)
        lblValue10.Suffix = Nothing
        lblValue10.TabIndex = 44
        lblValue10.Text = "[Reading]"
        lblValue10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue13
        ' 
        lblValue13.AutoSize = True
        lblValue13.Dock = DockStyle.Fill
        lblValue13.Identifier = Nothing
        lblValue13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue13.Location = New Point(140, 285)
        lblValue13.Name = "lblValue13"
        lblValue13.OverrideColor = True
        lblValue13.Prefix = Nothing
        lblValue13.Size = New Size(80, 20)
        lblValue13.Suffix = Nothing
        lblValue13.TabIndex = 47
        lblValue13.Text = "[Reading]"
        lblValue13.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue12
        ' 
        lblValue12.AutoSize = True
        lblValue12.Dock = DockStyle.Fill
        lblValue12.Identifier = Nothing
        lblValue12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue12.Location = New Point(140, 265)
        lblValue12.Name = "lblValue12"
        lblValue12.OverrideColor = True
        lblValue12.Prefix = Nothing
        lblValue12.Size = New Size(80, 20)
        lblValue12.Suffix = Nothing
        lblValue12.TabIndex = 46
        lblValue12.Text = "[Reading]"
        lblValue12.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue15
        ' 
        lblValue15.AutoSize = True
        lblValue15.Dock = DockStyle.Fill
        lblValue15.Identifier = Nothing
        lblValue15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue15.Location = New Point(140, 325)
        lblValue15.Name = "lblValue15"
        lblValue15.OverrideColor = True
        lblValue15.Prefix = Nothing
        lblValue15.Size = New Size(80, 20)
        lblValue15.Suffix = Nothing
        lblValue15.TabIndex = 49
        lblValue15.Text = "[Reading]"
        lblValue15.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue14
        ' 
        lblValue14.AutoSize = True
        lblValue14.Dock = DockStyle.Fill
        lblValue14.Identifier = Nothing
        lblValue14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue14.Location = New Point(140, 305)
        lblValue14.Name = "lblValue14"
        lblValue14.OverrideColor = True
        lblValue14.Prefix = Nothing
        lblValue14.Size = New Size(80, 20)
        lblValue14.Suffix = Nothing
        lblValue14.TabIndex = 48
        lblValue14.Text = "[Reading]"
        lblValue14.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblValue16
        ' 
        lblValue16.AutoSize = True
        lblValue16.Dock = DockStyle.Fill
        lblValue16.Identifier = Nothing
        lblValue16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblValue16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblValue16.Location = New Point(140, 345)
        lblValue16.Name = "lblValue16"
        lblValue16.OverrideColor = True
        lblValue16.Prefix = Nothing
        lblValue16.Size = New Size(80, 20)
        lblValue16.Suffix = Nothing
        lblValue16.TabIndex = 50
        lblValue16.Text = "[Reading]"
        lblValue16.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblHistory
        ' 
        lblHistory.AutoSize = True
        tlpLeft.SetColumnSpan(lblHistory, 3)
        lblHistory.Identifier = Nothing
        lblHistory.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblHistory.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblHistory.Location = New Point(3, 365)
        lblHistory.Name = "lblHistory"
        lblHistory.OverrideColor = True
        lblHistory.Padding = New Padding(0, 12, 0, 0)
        lblHistory.Prefix = Nothing
        lblHistory.Size = New Size(108, 20)
        lblHistory.Suffix = Nothing
        lblHistory.TabIndex = 51
        lblHistory.Text = "Time History (secs)"
        lblHistory.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' nudHistory
        ' 
        nudHistory.BackColor = Color.WhiteSmoke
        nudHistory.BorderStyle = BorderStyle.FixedSingle
        nudHistory.ForeColor = Color.Black
        nudHistory.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        nudHistory.InError = False
        nudHistory.IsChanged = False
        nudHistory.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        nudHistory.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        nudHistory.Location = New Point(140, 375)
        nudHistory.Margin = New Padding(3, 10, 3, 3)
        nudHistory.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        nudHistory.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        nudHistory.Name = "nudHistory"
        nudHistory.Size = New Size(80, 23)
        nudHistory.TabIndex = 52
        nudHistory.UnitString = ""
        nudHistory.Value = New Decimal(New Integer() {15, 0, 0, 0})
        ' 
        ' col1
        ' 
        col1.BackColor = Color.Transparent
        col1.Dock = DockStyle.Fill
        col1.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col1.Index = 0
        col1.Location = New Point(3, 48)
        col1.Name = "col1"
        col1.Size = New Size(39, 14)
        col1.TabIndex = 53
        col1.Tag = "0"
        col1.Text = "ColourBox1"
        ' 
        ' col2
        ' 
        col2.BackColor = Color.Transparent
        col2.Dock = DockStyle.Fill
        col2.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col2.Index = 0
        col2.Location = New Point(3, 68)
        col2.Name = "col2"
        col2.Size = New Size(39, 14)
        col2.TabIndex = 54
        col2.Tag = "1"
        col2.Text = "ColourBox2"
        ' 
        ' col3
        ' 
        col3.BackColor = Color.Transparent
        col3.Dock = DockStyle.Fill
        col3.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col3.Index = 0
        col3.Location = New Point(3, 88)
        col3.Name = "col3"
        col3.Size = New Size(39, 14)
        col3.TabIndex = 55
        col3.Tag = "2"
        col3.Text = "ColourBox3"
        ' 
        ' col4
        ' 
        col4.BackColor = Color.Transparent
        col4.Dock = DockStyle.Fill
        col4.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col4.Index = 0
        col4.Location = New Point(3, 108)
        col4.Name = "col4"
        col4.Size = New Size(39, 14)
        col4.TabIndex = 56
        col4.Tag = "3"
        col4.Text = "ColourBox4"
        ' 
        ' col5
        ' 
        col5.BackColor = Color.Transparent
        col5.Dock = DockStyle.Fill
        col5.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col5.Index = 0
        col5.Location = New Point(3, 128)
        col5.Name = "col5"
        col5.Size = New Size(39, 14)
        col5.TabIndex = 57
        col5.Tag = "4"
        col5.Text = "ColourBox5"
        ' 
        ' col6
        ' 
        col6.BackColor = Color.Transparent
        col6.Dock = DockStyle.Fill
        col6.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col6.Index = 0
        col6.Location = New Point(3, 148)
        col6.Name = "col6"
        col6.Size = New Size(39, 14)
        col6.TabIndex = 58
        col6.Tag = "5"
        col6.Text = "ColourBox6"
        ' 
        ' col7
        ' 
        col7.BackColor = Color.Transparent
        col7.Dock = DockStyle.Fill
        col7.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col7.Index = 0
        col7.Location = New Point(3, 168)
        col7.Name = "col7"
        col7.Size = New Size(39, 14)
        col7.TabIndex = 59
        col7.Tag = "6"
        col7.Text = "ColourBox7"
        ' 
        ' col8
        ' 
        col8.BackColor = Color.Transparent
        col8.Dock = DockStyle.Fill
        col8.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col8.Index = 0
        col8.Location = New Point(3, 188)
        col8.Name = "col8"
        col8.Size = New Size(39, 14)
        col8.TabIndex = 60
        col8.Tag = "7"
        col8.Text = "ColourBox8"
        ' 
        ' col9
        ' 
        col9.BackColor = Color.Transparent
        col9.Dock = DockStyle.Fill
        col9.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col9.Index = 0
        col9.Location = New Point(3, 208)
        col9.Name = "col9"
        col9.Size = New Size(39, 14)
        col9.TabIndex = 61
        col9.Tag = "8"
        col9.Text = "ColourBox9"
        ' 
        ' col10
        ' 
        col10.BackColor = Color.Transparent
        col10.Dock = DockStyle.Fill
        col10.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col10.Index = 0
        col10.Location = New Point(3, 228)
        col10.Name = "col10"
        col10.Size = New Size(39, 14)
        col10.TabIndex = 62
        col10.Tag = "9"
        col10.Text = "ColourBox10"
        ' 
        ' col11
        ' 
        col11.BackColor = Color.Transparent
        col11.Dock = DockStyle.Fill
        col11.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col11.Index = 0
        col11.Location = New Point(3, 248)
        col11.Name = "col11"
        col11.Size = New Size(39, 14)
        col11.TabIndex = 63
        col11.Tag = "10"
        col11.Text = "ColourBox11"
        ' 
        ' col12
        ' 
        col12.BackColor = Color.Transparent
        col12.Dock = DockStyle.Fill
        col12.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col12.Index = 0
        col12.Location = New Point(3, 268)
        col12.Name = "col12"
        col12.Size = New Size(39, 14)
        col12.TabIndex = 64
        col12.Tag = "11"
        col12.Text = "ColourBox12"
        ' 
        ' col13
        ' 
        col13.BackColor = Color.Transparent
        col13.Dock = DockStyle.Fill
        col13.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col13.Index = 0
        col13.Location = New Point(3, 288)
        col13.Name = "col13"
        col13.Size = New Size(39, 14)
        col13.TabIndex = 65
        col13.Tag = "12"
        col13.Text = "ColourBox13"
        ' 
        ' col14
        ' 
        col14.BackColor = Color.Transparent
        col14.Dock = DockStyle.Fill
        col14.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col14.Index = 0
        col14.Location = New Point(3, 308)
        col14.Name = "col14"
        col14.Size = New Size(39, 14)
        col14.TabIndex = 66
        col14.Tag = "13"
        col14.Text = "ColourBox14"
        ' 
        ' col15
        ' 
        col15.BackColor = Color.Transparent
        col15.Dock = DockStyle.Fill
        col15.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col15.Index = 0
        col15.Location = New Point(3, 328)
        col15.Name = "col15"
        col15.Size = New Size(39, 14)
        col15.TabIndex = 67
        col15.Tag = "14"
        col15.Text = "ColourBox15"
        ' 
        ' col16
        ' 
        col16.BackColor = Color.Transparent
        col16.Dock = DockStyle.Fill
        col16.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        col16.Index = 0
        col16.Location = New Point(3, 348)
        col16.Name = "col16"
        col16.Size = New Size(39, 14)
        col16.TabIndex = 68
        col16.Tag = "15"
        col16.Text = "ColourBox16"
        ' 
        ' chk1
        ' 
        chk1.AutoSize = True
        chk1.Dock = DockStyle.Fill
        chk1.Identifier = Nothing
        chk1.IsChanged = False
        chk1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk1.Location = New Point(48, 48)
        chk1.Name = "chk1"
        chk1.PartnerLabel = Nothing
        chk1.Prefix = Nothing
        chk1.Size = New Size(15, 14)
        chk1.Suffix = Nothing
        chk1.TabIndex = 69
        chk1.UseVisualStyleBackColor = True
        chk1.WordWrap = False
        ' 
        ' chk2
        ' 
        chk2.AutoSize = True
        chk2.Dock = DockStyle.Fill
        chk2.Identifier = Nothing
        chk2.IsChanged = False
        chk2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk2.Location = New Point(48, 68)
        chk2.Name = "chk2"
        chk2.PartnerLabel = Nothing
        chk2.Prefix = Nothing
        chk2.Size = New Size(15, 14)
        chk2.Suffix = Nothing
        chk2.TabIndex = 70
        chk2.UseVisualStyleBackColor = True
        chk2.WordWrap = False
        ' 
        ' chk3
        ' 
        chk3.AutoSize = True
        chk3.Dock = DockStyle.Fill
        chk3.Identifier = Nothing
        chk3.IsChanged = False
        chk3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk3.Location = New Point(48, 88)
        chk3.Name = "chk3"
        chk3.PartnerLabel = Nothing
        chk3.Prefix = Nothing
        chk3.Size = New Size(15, 14)
        chk3.Suffix = Nothing
        chk3.TabIndex = 71
        chk3.UseVisualStyleBackColor = True
        chk3.WordWrap = False
        ' 
        ' chk4
        ' 
        chk4.AutoSize = True
        chk4.Dock = DockStyle.Fill
        chk4.Identifier = Nothing
        chk4.IsChanged = False
        chk4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk4.Location = New Point(48, 108)
        chk4.Name = "chk4"
        chk4.PartnerLabel = Nothing
        chk4.Prefix = Nothing
        chk4.Size = New Size(15, 14)
        chk4.Suffix = Nothing
        chk4.TabIndex = 72
        chk4.UseVisualStyleBackColor = True
        chk4.WordWrap = False
        ' 
        ' chk5
        ' 
        chk5.AutoSize = True
        chk5.Dock = DockStyle.Fill
        chk5.Identifier = Nothing
        chk5.IsChanged = False
        chk5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk5.Location = New Point(48, 128)
        chk5.Name = "chk5"
        chk5.PartnerLabel = Nothing
        chk5.Prefix = Nothing
        chk5.Size = New Size(15, 14)
        chk5.Suffix = Nothing
        chk5.TabIndex = 73
        chk5.UseVisualStyleBackColor = True
        chk5.WordWrap = False
        ' 
        ' chk6
        ' 
        chk6.AutoSize = True
        chk6.Dock = DockStyle.Fill
        chk6.Identifier = Nothing
        chk6.IsChanged = False
        chk6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk6.Location = New Point(48, 148)
        chk6.Name = "chk6"
        chk6.PartnerLabel = Nothing
        chk6.Prefix = Nothing
        chk6.Size = New Size(15, 14)
        chk6.Suffix = Nothing
        chk6.TabIndex = 74
        chk6.UseVisualStyleBackColor = True
        chk6.WordWrap = False
        ' 
        ' chk7
        ' 
        chk7.AutoSize = True
        chk7.Dock = DockStyle.Fill
        chk7.Identifier = Nothing
        chk7.IsChanged = False
        chk7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk7.Location = New Point(48, 168)
        chk7.Name = "chk7"
        chk7.PartnerLabel = Nothing
        chk7.Prefix = Nothing
        chk7.Size = New Size(15, 14)
        chk7.Suffix = Nothing
        chk7.TabIndex = 75
        chk7.UseVisualStyleBackColor = True
        chk7.WordWrap = False
        ' 
        ' chk8
        ' 
        chk8.AutoSize = True
        chk8.Dock = DockStyle.Fill
        chk8.Identifier = Nothing
        chk8.IsChanged = False
        chk8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk8.Location = New Point(48, 188)
        chk8.Name = "chk8"
        chk8.PartnerLabel = Nothing
        chk8.Prefix = Nothing
        chk8.Size = New Size(15, 14)
        chk8.Suffix = Nothing
        chk8.TabIndex = 76
        chk8.UseVisualStyleBackColor = True
        chk8.WordWrap = False
        ' 
        ' chk9
        ' 
        chk9.AutoSize = True
        chk9.Dock = DockStyle.Fill
        chk9.Identifier = Nothing
        chk9.IsChanged = False
        chk9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk9.Location = New Point(48, 208)
        chk9.Name = "chk9"
        chk9.PartnerLabel = Nothing
        chk9.Prefix = Nothing
        chk9.Size = New Size(15, 14)
        chk9.Suffix = Nothing
        chk9.TabIndex = 77
        chk9.UseVisualStyleBackColor = True
        chk9.WordWrap = False
        ' 
        ' chk10
        ' 
        chk10.AutoSize = True
        chk10.Dock = DockStyle.Fill
        chk10.Identifier = Nothing
        chk10.IsChanged = False
        chk10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk10.Location = New Point(48, 228)
        chk10.Name = "chk10"
        chk10.PartnerLabel = Nothing
        chk10.Prefix = Nothing
        chk10.Size = New Size(15, 14)
        chk10.Suffix = Nothing
        chk10.TabIndex = 78
        chk10.UseVisualStyleBackColor = True
        chk10.WordWrap = False
        ' 
        ' chk11
        ' 
        chk11.AutoSize = True
        chk11.Dock = DockStyle.Fill
        chk11.Identifier = Nothing
        chk11.IsChanged = False
        chk11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk11.Location = New Point(48, 248)
        chk11.Name = "chk11"
        chk11.PartnerLabel = Nothing
        chk11.Prefix = Nothing
        chk11.Size = New Size(15, 14)
        chk11.Suffix = Nothing
        chk11.TabIndex = 79
        chk11.UseVisualStyleBackColor = True
        chk11.WordWrap = False
        ' 
        ' chk12
        ' 
        chk12.AutoSize = True
        chk12.Dock = DockStyle.Fill
        chk12.Identifier = Nothing
        chk12.IsChanged = False
        chk12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk12.Location = New Point(48, 268)
        chk12.Name = "chk12"
        chk12.PartnerLabel = Nothing
        chk12.Prefix = Nothing
        chk12.Size = New Size(15, 14)
        chk12.Suffix = Nothing
        chk12.TabIndex = 80
        chk12.UseVisualStyleBackColor = True
        chk12.WordWrap = False
        ' 
        ' chk13
        ' 
        chk13.AutoSize = True
        chk13.Dock = DockStyle.Fill
        chk13.Identifier = Nothing
        chk13.IsChanged = False
        chk13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk13.Location = New Point(48, 288)
        chk13.Name = "chk13"
        chk13.PartnerLabel = Nothing
        chk13.Prefix = Nothing
        chk13.Size = New Size(15, 14)
        chk13.Suffix = Nothing
        chk13.TabIndex = 81
        chk13.UseVisualStyleBackColor = True
        chk13.WordWrap = False
        ' 
        ' chk14
        ' 
        chk14.AutoSize = True
        chk14.Dock = DockStyle.Fill
        chk14.Identifier = Nothing
        chk14.IsChanged = False
        chk14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk14.Location = New Point(48, 308)
        chk14.Name = "chk14"
        chk14.PartnerLabel = Nothing
        chk14.Prefix = Nothing
        chk14.Size = New Size(15, 14)
        chk14.Suffix = Nothing
        chk14.TabIndex = 82
        chk14.UseVisualStyleBackColor = True
        chk14.WordWrap = False
        ' 
        ' chk15
        ' 
        chk15.AutoSize = True
        chk15.Dock = DockStyle.Fill
        chk15.Identifier = Nothing
        chk15.IsChanged = False
        chk15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk15.Location = New Point(48, 328)
        chk15.Name = "chk15"
        chk15.PartnerLabel = Nothing
        chk15.Prefix = Nothing
        chk15.Size = New Size(15, 14)
        chk15.Suffix = Nothing
        chk15.TabIndex = 83
        chk15.UseVisualStyleBackColor = True
        chk15.WordWrap = False
        ' 
        ' chk16
        ' 
        chk16.AutoSize = True
        chk16.Dock = DockStyle.Fill
        chk16.Identifier = Nothing
        chk16.IsChanged = False
        chk16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        chk16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        chk16.Location = New Point(48, 348)
        chk16.Name = "chk16"
        chk16.PartnerLabel = Nothing
        chk16.Prefix = Nothing
        chk16.Size = New Size(15, 14)
        chk16.Suffix = Nothing
        chk16.TabIndex = 84
        chk16.UseVisualStyleBackColor = True
        chk16.WordWrap = False
        ' 
        ' lblZero
        ' 
        lblZero.AutoSize = True
        lblZero.Dock = DockStyle.Fill
        lblZero.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Pixel)
        lblZero.Identifier = Nothing
        lblZero.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero.Location = New Point(226, 0)
        lblZero.Name = "lblZero"
        lblZero.OverrideColor = True
        lblZero.Prefix = Nothing
        lblZero.Size = New Size(39, 45)
        lblZero.Suffix = Nothing
        lblZero.TabIndex = 85
        lblZero.Text = "Zero"
        lblZero.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero1
        ' 
        lblZero1.AutoSize = True
        lblZero1.Dock = DockStyle.Fill
        lblZero1.Identifier = Nothing
        lblZero1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero1.Location = New Point(226, 45)
        lblZero1.Name = "lblZero1"
        lblZero1.OverrideColor = True
        lblZero1.Prefix = Nothing
        lblZero1.Size = New Size(39, 20)
        lblZero1.Suffix = Nothing
        lblZero1.TabIndex = 87
        lblZero1.Text = "[Zero]"
        lblZero1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain1
        ' 
        lblGain1.AutoSize = True
        lblGain1.Dock = DockStyle.Fill
        lblGain1.Identifier = Nothing
        lblGain1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain1.Location = New Point(271, 45)
        lblGain1.Name = "lblGain1"
        lblGain1.OverrideColor = True
        lblGain1.Prefix = Nothing
        lblGain1.Size = New Size(39, 20)
        lblGain1.Suffix = Nothing
        lblGain1.TabIndex = 88
        lblGain1.Text = "[Gain]"
        lblGain1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero2
        ' 
        lblZero2.AutoSize = True
        lblZero2.Dock = DockStyle.Fill
        lblZero2.Identifier = Nothing
        lblZero2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero2.Location = New Point(226, 65)
        lblZero2.Name = "lblZero2"
        lblZero2.OverrideColor = True
        lblZero2.Prefix = Nothing
        lblZero2.Size = New Size(39, 20)
        lblZero2.Suffix = Nothing
        lblZero2.TabIndex = 89
        lblZero2.Text = "[Zero]"
        lblZero2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain2
        ' 
        lblGain2.AutoSize = True
        lblGain2.Dock = DockStyle.Fill
        lblGain2.Identifier = Nothing
        lblGain2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain2.Location = New Point(271, 65)
        lblGain2.Name = "lblGain2"
        lblGain2.OverrideColor = True
        lblGain2.Prefix = Nothing
        lblGain2.Size = New Size(39, 20)
        lblGain2.Suffix = Nothing
        lblGain2.TabIndex = 90
        lblGain2.Text = "[Gain]"
        lblGain2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero3
        ' 
        lblZero3.AutoSize = True
        lblZero3.Dock = DockStyle.Fill
        lblZero3.Identifier = Nothing
        lblZero3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero3.Location = New Point(226, 85)
        lblZero3.Name = "lblZero3"
        lblZero3.OverrideColor = True
        lblZero3.Prefix = Nothing
        lblZero3.Size = New Size(39, 20)
        lblZero3.Suffix = Nothing
        lblZero3.TabIndex = 91
        lblZero3.Text = "[Zero]"
        lblZero3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain3
        ' 
        lblGain3.AutoSize = True
        lblGain3.Dock = DockStyle.Fill
        lblGain3.Identifier = Nothing
        lblGain3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain3.Location = New Point(271, 85)
        lblGain3.Name = "lblGain3"
        lblGain3.OverrideColor = True
        lblGain3.Prefix = Nothing
        lblGain3.Size = New Size(39, 20)
        lblGain3.Suffix = Nothing
        lblGain3.TabIndex = 92
        lblGain3.Text = "[Gain]"
        lblGain3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero4
        ' 
        lblZero4.AutoSize = True
        lblZero4.Dock = DockStyle.Fill
        lblZero4.Identifier = Nothing
        lblZero4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero4.Location = New Point(226, 105)
        lblZero4.Name = "lblZero4"
        lblZero4.OverrideColor = True
        lblZero4.Prefix = Nothing
        lblZero4.Size = New Size(39, 20)
        lblZero4.Suffix = Nothing
        lblZero4.TabIndex = 93
        lblZero4.Text = "[Zero]"
        lblZero4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain4
        ' 
        lblGain4.AutoSize = True
        lblGain4.Dock = DockStyle.Fill
        lblGain4.Identifier = Nothing
        lblGain4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain4.Location = New Point(271, 105)
        lblGain4.Name = "lblGain4"
        lblGain4.OverrideColor = True
        lblGain4.Prefix = Nothing
        lblGain4.Size = New Size(39, 20)
        lblGain4.Suffix = Nothing
        lblGain4.TabIndex = 94
        lblGain4.Text = "[Gain]"
        lblGain4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero5
        ' 
        lblZero5.AutoSize = True
        lblZero5.Dock = DockStyle.Fill
        lblZero5.Identifier = Nothing
        lblZero5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero5.Location = New Point(226, 125)
        lblZero5.Name = "lblZero5"
        lblZero5.OverrideColor = True
        lblZero5.Prefix = Nothing
        lblZero5.Size = New Size(39, 20)
        lblZero5.Suffix = Nothing
        lblZero5.TabIndex = 95
        lblZero5.Text = "[Zero]"
        lblZero5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain5
        ' 
        lblGain5.AutoSize = True
        lblGain5.Dock = DockStyle.Fill
        lblGain5.Identifier = Nothing
        lblGain5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain5.Location = New Point(271, 125)
        lblGain5.Name = "lblGain5"
        lblGain5.OverrideColor = True
        lblGain5.Prefix = Nothing
        lblGain5.Size = New Size(39, 20)
        lblGain5.Suffix = Nothing
        lblGain5.TabIndex = 96
        lblGain5.Text = "[Gain]"
        lblGain5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero6
        ' 
        lblZero6.AutoSize = True
        lblZero6.Dock = DockStyle.Fill
        lblZero6.Identifier = Nothing
        lblZero6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero6.Location = New Point(226, 145)
        lblZero6.Name = "lblZero6"
        lblZero6.OverrideColor = True
        lblZero6.Prefix = Nothing
        lblZero6.Size = New Size(39, 20)
        lblZero6.Suffix = Nothing
        lblZero6.TabIndex = 97
        lblZero6.Text = "[Zero]"
        lblZero6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain6
        ' 
        lblGain6.AutoSize = True
        lblGain6.Dock = DockStyle.Fill
        lblGain6.Identifier = Nothing
        lblGain6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain6.Location = New Point(271, 145)
        lblGain6.Name = "lblGain6"
        lblGain6.OverrideColor = True
        lblGain6.Prefix = Nothing
        lblGain6.Size = New Size(39, 20)
        lblGain6.Suffix = Nothing
        lblGain6.TabIndex = 98
        lblGain6.Text = "[Gain]"
        lblGain6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero7
        ' 
        lblZero7.AutoSize = True
        lblZero7.Dock = DockStyle.Fill
        lblZero7.Identifier = Nothing
        lblZero7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero7.Location = New Point(226, 165)
        lblZero7.Name = "lblZero7"
        lblZero7.OverrideColor = True
        lblZero7.Prefix = Nothing
        lblZero7.Size = New Size(39, 20)
        lblZero7.Suffix = Nothing
        lblZero7.TabIndex = 99
        lblZero7.Text = "[Zero]"
        lblZero7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain7
        ' 
        lblGain7.AutoSize = True
        lblGain7.Dock = DockStyle.Fill
        lblGain7.Identifier = Nothing
        lblGain7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain7.Location = New Point(271, 165)
        lblGain7.Name = "lblGain7"
        lblGain7.OverrideColor = True
        lblGain7.Prefix = Nothing
        lblGain7.Size = New Size(39, 20)
        lblGain7.Suffix = Nothing
        lblGain7.TabIndex = 100
        lblGain7.Text = "[Gain]"
        lblGain7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero8
        ' 
        lblZero8.AutoSize = True
        lblZero8.Dock = DockStyle.Fill
        lblZero8.Identifier = Nothing
        lblZero8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero8.Location = New Point(226, 185)
        lblZero8.Name = "lblZero8"
        lblZero8.OverrideColor = True
        lblZero8.Prefix = Nothing
        lblZero8.Size = New Size(39, 20)
        lblZero8.Suffix = Nothing
        lblZero8.TabIndex = 101
        lblZero8.Text = "[Zero]"
        lblZero8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain8
        ' 
        lblGain8.AutoSize = True
        lblGain8.Dock = DockStyle.Fill
        lblGain8.Identifier = Nothing
        lblGain8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain8.Location = New Point(271, 185)
        lblGain8.Name = "lblGain8"
        lblGain8.OverrideColor = True
        lblGain8.Prefix = Nothing
        lblGain8.Size = New Size(39, 20)
        lblGain8.Suffix = Nothing
        lblGain8.TabIndex = 102
        lblGain8.Text = "[Gain]"
        lblGain8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero9
        ' 
        lblZero9.AutoSize = True
        lblZero9.Dock = DockStyle.Fill
        lblZero9.Identifier = Nothing
        lblZero9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero9.Location = New Point(226, 205)
        lblZero9.Name = "lblZero9"
        lblZero9.OverrideColor = True
        lblZero9.Prefix = Nothing
        lblZero9.Size = New Size(39, 20)
        lblZero9.Suffix = Nothing
        lblZero9.TabIndex = 103
        lblZero9.Text = "[Zero]"
        lblZero9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain9
        ' 
        lblGain9.AutoSize = True
        lblGain9.Dock = DockStyle.Fill
        lblGain9.Identifier = Nothing
        lblGain9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain9.Location = New Point(271, 205)
        lblGain9.Name = "lblGain9"
        lblGain9.OverrideColor = True
        lblGain9.Prefix = Nothing
        lblGain9.Size = New Size(39, 20)
        lblGain9.Suffix = Nothing
        lblGain9.TabIndex = 104
        lblGain9.Text = "[Gain]"
        lblGain9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero10
        ' 
        lblZero10.AutoSize = True
        lblZero10.Dock = DockStyle.Fill
        lblZero10.Identifier = Nothing
        lblZero10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero10.Location = New Point(226, 225)
        lblZero10.Name = "lblZero10"
        lblZero10.OverrideColor = True
        lblZero10.Prefix = Nothing
        lblZero10.Size = New Size(39, 20)
        lblZero10.Suffix = Nothing
        lblZero10.TabIndex = 105
        lblZero10.Text = "[Zero]"
        lblZero10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain10
        ' 
        lblGain10.AutoSize = True
        lblGain10.Dock = DockStyle.Fill
        lblGain10.Identifier = Nothing
        lblGain10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain10.Location = New Point(271, 225)
        lblGain10.Name = "lblGain10"
        lblGain10.OverrideColor = True
        lblGain10.Prefix = Nothing
        lblGain10.Size = New Size(39, 20)
        lblGain10.Suffix = Nothing
        lblGain10.TabIndex = 106
        lblGain10.Text = "[Gain]"
        lblGain10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero11
        ' 
        lblZero11.AutoSize = True
        lblZero11.Dock = DockStyle.Fill
        lblZero11.Identifier = Nothing
        lblZero11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero11.Location = New Point(226, 245)
        lblZero11.Name = "lblZero11"
        lblZero11.OverrideColor = True
        lblZero11.Prefix = Nothing
        lblZero11.Size = New Size(39, 20)
        lblZero11.Suffix = Nothing
        lblZero11.TabIndex = 107
        lblZero11.Text = "[Zero]"
        lblZero11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain11
        ' 
        lblGain11.AutoSize = True
        lblGain11.Dock = DockStyle.Fill
        lblGain11.Identifier = Nothing
        lblGain11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain11.Location = New Point(271, 245)
        lblGain11.Name = "lblGain11"
        lblGain11.OverrideColor = True
        lblGain11.Prefix = Nothing
        lblGain11.Size = New Size(39, 20)
        lblGain11.Suffix = Nothing
        lblGain11.TabIndex = 108
        lblGain11.Text = "[Gain]"
        lblGain11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero12
        ' 
        lblZero12.AutoSize = True
        lblZero12.Dock = DockStyle.Fill
        lblZero12.Identifier = Nothing
        lblZero12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero12.Location = New Point(226, 265)
        lblZero12.Name = "lblZero12"
        lblZero12.OverrideColor = True
        lblZero12.Prefix = Nothing
        lblZero12.Size = New Size(39, 20)
        lblZero12.Suffix = Nothing
        lblZero12.TabIndex = 109
        lblZero12.Text = "[Zero]"
        lblZero12.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain12
        ' 
        lblGain12.AutoSize = True
        lblGain12.Dock = DockStyle.Fill
        lblGain12.Identifier = Nothing
        lblGain12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain12.Location = New Point(271, 265)
        lblGain12.Name = "lblGain12"
        lblGain12.OverrideColor = True
        lblGain12.Prefix = Nothing
        lblGain12.Size = New Size(39, 20)
        lblGain12.Suffix = Nothing
        lblGain12.TabIndex = 110
        lblGain12.Text = "[Gain]"
        lblGain12.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero13
        ' 
        lblZero13.AutoSize = True
        lblZero13.Dock = DockStyle.Fill
        lblZero13.Identifier = Nothing
        lblZero13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero13.Location = New Point(226, 285)
        lblZero13.Name = "lblZero13"
        lblZero13.OverrideColor = True
        lblZero13.Prefix = Nothing
        lblZero13.Size = New Size(39, 20)
        lblZero13.Suffix = Nothing
        lblZero13.TabIndex = 111
        lblZero13.Text = "[Zero]"
        lblZero13.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain13
        ' 
        lblGain13.AutoSize = True
        lblGain13.Dock = DockStyle.Fill
        lblGain13.Identifier = Nothing
        lblGain13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain13.Location = New Point(271, 285)
        lblGain13.Name = "lblGain13"
        lblGain13.OverrideColor = True
        lblGain13.Prefix = Nothing
        lblGain13.Size = New Size(39, 20)
        lblGain13.Suffix = Nothing
        lblGain13.TabIndex = 112
        lblGain13.Text = "[Gain]"
        lblGain13.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero14
        ' 
        lblZero14.AutoSize = True
        lblZero14.Dock = DockStyle.Fill
        lblZero14.Identifier = Nothing
        lblZero14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero14.Location = New Point(226, 305)
        lblZero14.Name = "lblZero14"
        lblZero14.OverrideColor = True
        lblZero14.Prefix = Nothing
        lblZero14.Size = New Size(39, 20)
        lblZero14.Suffix = Nothing
        lblZero14.TabIndex = 113
        lblZero14.Text = "[Zero]"
        lblZero14.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain14
        ' 
        lblGain14.AutoSize = True
        lblGain14.Dock = DockStyle.Fill
        lblGain14.Identifier = Nothing
        lblGain14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain14.Location = New Point(271, 305)
        lblGain14.Name = "lblGain14"
        lblGain14.OverrideColor = True
        lblGain14.Prefix = Nothing
        lblGain14.Size = New Size(39, 20)
        lblGain14.Suffix = Nothing
        lblGain14.TabIndex = 114
        lblGain14.Text = "[Gain]"
        lblGain14.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero15
        ' 
        lblZero15.AutoSize = True
        lblZero15.Dock = DockStyle.Fill
        lblZero15.Identifier = Nothing
        lblZero15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero15.Location = New Point(226, 325)
        lblZero15.Name = "lblZero15"
        lblZero15.OverrideColor = True
        lblZero15.Prefix = Nothing
        lblZero15.Size = New Size(39, 20)
        lblZero15.Suffix = Nothing
        lblZero15.TabIndex = 115
        lblZero15.Text = "[Zero]"
        lblZero15.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain15
        ' 
        lblGain15.AutoSize = True
        lblGain15.Dock = DockStyle.Fill
        lblGain15.Identifier = Nothing
        lblGain15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain15.Location = New Point(271, 325)
        lblGain15.Name = "lblGain15"
        lblGain15.OverrideColor = True
        lblGain15.Prefix = Nothing
        lblGain15.Size = New Size(39, 20)
        lblGain15.Suffix = Nothing
        lblGain15.TabIndex = 116
        lblGain15.Text = "[Gain]"
        lblGain15.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblZero16
        ' 
        lblZero16.AutoSize = True
        lblZero16.Dock = DockStyle.Fill
        lblZero16.Identifier = Nothing
        lblZero16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblZero16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblZero16.Location = New Point(226, 345)
        lblZero16.Name = "lblZero16"
        lblZero16.OverrideColor = True
        lblZero16.Prefix = Nothing
        lblZero16.Size = New Size(39, 20)
        lblZero16.Suffix = Nothing
        lblZero16.TabIndex = 117
        lblZero16.Text = "[Zero]"
        lblZero16.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblGain16
        ' 
        lblGain16.AutoSize = True
        lblGain16.Dock = DockStyle.Fill
        lblGain16.Identifier = Nothing
        lblGain16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblGain16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblGain16.Location = New Point(271, 345)
        lblGain16.Name = "lblGain16"
        lblGain16.OverrideColor = True
        lblGain16.Prefix = Nothing
        lblGain16.Size = New Size(39, 20)
        lblGain16.Suffix = Nothing
        lblGain16.TabIndex = 118
        lblGain16.Text = "[Gain]"
        lblGain16.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblReading
        ' 
        lblReading.AutoSize = True
        lblReading.Dock = DockStyle.Fill
        lblReading.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Pixel)
        lblReading.Identifier = Nothing
        lblReading.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disable
        lblReading.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Serial_Number
        lblReading.Location = New Point(140, 0)
        lblReading.Name = "lblReading"
        lblReading.OverrideColor = True
        lblReading.Prefix = Nothing
        lblReading.Size = New Size(80, 45)
        lblReading.Suffix = Nothing
        lblReading.TabIndex = 119
        lblReading.Text = "Reading"
        lblReading.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' tpRestore
        ' 
        tpRestore.Identifier = 0
        tpRestore.Location = New Point(134, 4)
        tpRestore.Name = "tpRestore"
        tpRestore.Padding = New Padding(3)
        tpRestore.Prefix = Nothing
        tpRestore.Size = New Size(731, 240)
        tpRestore.Suffix = Nothing
        tpRestore.TabIndex = 8
        tpRestore.Text = "Restore"
        tpRestore.TxtIdentifier = Nothing
        tpRestore.UseVisualStyleBackColor = True
        ' 
        ' tpAoutCal
        ' 
        tpAoutCal.Identifier = 0
        tpAoutCal.Location = New Point(134, 4)
        tpAoutCal.Name = "tpAoutCal"
        tpAoutCal.Padding = New Padding(3)
        tpAoutCal.Prefix = Nothing
        tpAoutCal.Size = New Size(731, 240)
        tpAoutCal.Suffix = Nothing
        tpAoutCal.TabIndex = 9
        tpAoutCal.Text = "Analogue Output"
        tpAoutCal.TxtIdentifier = "ANALOGUEOUTPUT"
        tpAoutCal.UseVisualStyleBackColor = True
        ' 
        ' pgCalibrate
        ' 
        AutoScaleMode = AutoScaleMode.None
        Name = "pgCalibrate"
        Size = New Size(889, 717)
        pnlHeader.ResumeLayout(False)
        tcTools.ResumeLayout(False)
        spltMain.Panel1.ResumeLayout(False)
        CType(spltMain, ComponentModel.ISupportInitialize).EndInit()
        spltMain.ResumeLayout(False)
        pnlControls.ResumeLayout(False)
        tlpLeft.ResumeLayout(False)
        tlpLeft.PerformLayout()
        CType(nudHistory, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
