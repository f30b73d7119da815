<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorSingleChannel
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.chrtRaw = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnlInfo = New Renriren.Controls.Panel()
        Me.tlpInfo = New Renriren.Controls.TableLayoutPanel()
        Me.lblSpan = New Renriren.Controls.Label()
        Me.lblSpanHdr = New Renriren.Controls.Label()
        Me.lblGain = New Renriren.Controls.Label()
        Me.lblGainHdr = New Renriren.Controls.Label()
        Me.lblZero = New Renriren.Controls.Label()
        Me.lblZeroHdr = New Renriren.Controls.Label()
        Me.lblADC = New Renriren.Controls.Label()
        Me.lblADCHdr = New Renriren.Controls.Label()
        Me.lblValue = New Renriren.Controls.Label()
        Me.lblValueHdr = New Renriren.Controls.Label()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPage.SuspendLayout()
        CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInfo.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'chrtGas
        '
        Me.chrtGas.BackColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisX.LabelStyle.Angle = 90
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        ChartArea1.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisY.Title = "%LEL"
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "carGas"
        Me.chrtGas.ChartAreas.Add(ChartArea1)
        Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGas.Location = New System.Drawing.Point(3, 3)
        Me.chrtGas.Name = "chrtGas"
        Series1.BorderWidth = 3
        Series1.ChartArea = "carGas"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Reading"
        Series1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series1.ShadowOffset = 2
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtGas.Series.Add(Series1)
        Me.chrtGas.Size = New System.Drawing.Size(299, 288)
        Me.chrtGas.TabIndex = 73
        Me.chrtGas.Text = "crtData"
        Title1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Title1.Name = "lblGasTitle"
        Title1.Text = "Gas Reading"
        Me.chrtGas.Titles.Add(Title1)
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.chrtRaw, 1, 0)
        Me.tlpPage.Controls.Add(Me.chrtGas, 0, 0)
        Me.tlpPage.Controls.Add(Me.pnlInfo, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 2
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(610, 400)
        Me.tlpPage.TabIndex = 74
        '
        'chrtRaw
        '
        Me.chrtRaw.BackColor = System.Drawing.Color.Transparent
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea2.AxisX.LabelStyle.Angle = 90
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        ChartArea2.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.BorderColor = System.Drawing.Color.Transparent
        ChartArea2.Name = "carRaw"
        Me.chrtRaw.ChartAreas.Add(ChartArea2)
        Me.chrtRaw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtRaw.Location = New System.Drawing.Point(308, 3)
        Me.chrtRaw.Name = "chrtRaw"
        Series2.BorderWidth = 3
        Series2.ChartArea = "carRaw"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Reading"
        Series2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series2.ShadowOffset = 2
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtRaw.Series.Add(Series2)
        Me.chrtRaw.Size = New System.Drawing.Size(299, 288)
        Me.chrtRaw.TabIndex = 75
        Me.chrtRaw.Text = "crtData"
        Title2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Title2.Name = "lblRawTitle"
        Title2.Text = "Raw Reading"
        Me.chrtRaw.Titles.Add(Title2)
        '
        'pnlInfo
        '
        Me.pnlInfo.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.SimpleGradient
        Me.pnlInfo.BorderBottom = True
        Me.pnlInfo.BorderLeft = True
        Me.pnlInfo.BorderRight = True
        Me.pnlInfo.BorderTop = True
        Me.pnlInfo.Controls.Add(Me.tlpInfo)
        Me.pnlInfo.Highlight = False
        Me.pnlInfo.Location = New System.Drawing.Point(3, 297)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(200, 100)
        Me.pnlInfo.TabIndex = 76
        '
        'tlpInfo
        '
        Me.tlpInfo.ColumnCount = 2
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpInfo.Controls.Add(Me.lblSpan, 1, 4)
        Me.tlpInfo.Controls.Add(Me.lblSpanHdr, 0, 4)
        Me.tlpInfo.Controls.Add(Me.lblGain, 1, 3)
        Me.tlpInfo.Controls.Add(Me.lblGainHdr, 0, 3)
        Me.tlpInfo.Controls.Add(Me.lblZero, 1, 2)
        Me.tlpInfo.Controls.Add(Me.lblZeroHdr, 0, 2)
        Me.tlpInfo.Controls.Add(Me.lblADC, 1, 1)
        Me.tlpInfo.Controls.Add(Me.lblADCHdr, 0, 1)
        Me.tlpInfo.Controls.Add(Me.lblValue, 1, 0)
        Me.tlpInfo.Controls.Add(Me.lblValueHdr, 0, 0)
        Me.tlpInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpInfo.Location = New System.Drawing.Point(0, 0)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.tlpInfo.RowCount = 5
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpInfo.Size = New System.Drawing.Size(200, 100)
        Me.tlpInfo.TabIndex = 0
        '
        'lblSpan
        '
        Me.lblSpan.AutoSize = True
        Me.lblSpan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSpan.Identifier = Nothing
        Me.lblSpan.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblSpan.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblSpan.Location = New System.Drawing.Point(55, 80)
        Me.lblSpan.Name = "lblSpan"
        Me.lblSpan.OverrideColor = True
        Me.lblSpan.Prefix = Nothing
        Me.lblSpan.Size = New System.Drawing.Size(142, 20)
        Me.lblSpan.Suffix = Nothing
        Me.lblSpan.TabIndex = 9
        Me.lblSpan.Text = "[Span]"
        Me.lblSpan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSpanHdr
        '
        Me.lblSpanHdr.AutoSize = True
        Me.lblSpanHdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSpanHdr.Identifier = Nothing
        Me.lblSpanHdr.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblSpanHdr.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblSpanHdr.Location = New System.Drawing.Point(13, 80)
        Me.lblSpanHdr.Name = "lblSpanHdr"
        Me.lblSpanHdr.OverrideColor = True
        Me.lblSpanHdr.Prefix = Nothing
        Me.lblSpanHdr.Size = New System.Drawing.Size(36, 20)
        Me.lblSpanHdr.Suffix = Nothing
        Me.lblSpanHdr.TabIndex = 8
        Me.lblSpanHdr.Text = "Span"
        Me.lblSpanHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGain
        '
        Me.lblGain.AutoSize = True
        Me.lblGain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGain.Identifier = Nothing
        Me.lblGain.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGain.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblGain.Location = New System.Drawing.Point(55, 60)
        Me.lblGain.Name = "lblGain"
        Me.lblGain.OverrideColor = True
        Me.lblGain.Prefix = Nothing
        Me.lblGain.Size = New System.Drawing.Size(142, 20)
        Me.lblGain.Suffix = Nothing
        Me.lblGain.TabIndex = 7
        Me.lblGain.Text = "[Gain]"
        Me.lblGain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGainHdr
        '
        Me.lblGainHdr.AutoSize = True
        Me.lblGainHdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGainHdr.Identifier = Nothing
        Me.lblGainHdr.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGainHdr.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblGainHdr.Location = New System.Drawing.Point(13, 60)
        Me.lblGainHdr.Name = "lblGainHdr"
        Me.lblGainHdr.OverrideColor = True
        Me.lblGainHdr.Prefix = Nothing
        Me.lblGainHdr.Size = New System.Drawing.Size(36, 20)
        Me.lblGainHdr.Suffix = Nothing
        Me.lblGainHdr.TabIndex = 6
        Me.lblGainHdr.Text = "Gain"
        Me.lblGainHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZero
        '
        Me.lblZero.AutoSize = True
        Me.lblZero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZero.Identifier = Nothing
        Me.lblZero.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblZero.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblZero.Location = New System.Drawing.Point(55, 40)
        Me.lblZero.Name = "lblZero"
        Me.lblZero.OverrideColor = True
        Me.lblZero.Prefix = Nothing
        Me.lblZero.Size = New System.Drawing.Size(142, 20)
        Me.lblZero.Suffix = Nothing
        Me.lblZero.TabIndex = 5
        Me.lblZero.Text = "[Zero]"
        Me.lblZero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZeroHdr
        '
        Me.lblZeroHdr.AutoSize = True
        Me.lblZeroHdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZeroHdr.Identifier = Nothing
        Me.lblZeroHdr.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblZeroHdr.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblZeroHdr.Location = New System.Drawing.Point(13, 40)
        Me.lblZeroHdr.Name = "lblZeroHdr"
        Me.lblZeroHdr.OverrideColor = True
        Me.lblZeroHdr.Prefix = Nothing
        Me.lblZeroHdr.Size = New System.Drawing.Size(36, 20)
        Me.lblZeroHdr.Suffix = Nothing
        Me.lblZeroHdr.TabIndex = 4
        Me.lblZeroHdr.Text = "Zero"
        Me.lblZeroHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADC
        '
        Me.lblADC.AutoSize = True
        Me.lblADC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADC.Identifier = Nothing
        Me.lblADC.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADC.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblADC.Location = New System.Drawing.Point(55, 20)
        Me.lblADC.Name = "lblADC"
        Me.lblADC.OverrideColor = True
        Me.lblADC.Prefix = Nothing
        Me.lblADC.Size = New System.Drawing.Size(142, 20)
        Me.lblADC.Suffix = Nothing
        Me.lblADC.TabIndex = 3
        Me.lblADC.Text = "[ADC]"
        Me.lblADC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblADCHdr
        '
        Me.lblADCHdr.AutoSize = True
        Me.lblADCHdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblADCHdr.Identifier = Nothing
        Me.lblADCHdr.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblADCHdr.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblADCHdr.Location = New System.Drawing.Point(13, 20)
        Me.lblADCHdr.Name = "lblADCHdr"
        Me.lblADCHdr.OverrideColor = True
        Me.lblADCHdr.Prefix = Nothing
        Me.lblADCHdr.Size = New System.Drawing.Size(36, 20)
        Me.lblADCHdr.Suffix = Nothing
        Me.lblADCHdr.TabIndex = 2
        Me.lblADCHdr.Text = "ADC"
        Me.lblADCHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValue.Identifier = Nothing
        Me.lblValue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblValue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblValue.Location = New System.Drawing.Point(55, 0)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.OverrideColor = True
        Me.lblValue.Prefix = Nothing
        Me.lblValue.Size = New System.Drawing.Size(142, 20)
        Me.lblValue.Suffix = Nothing
        Me.lblValue.TabIndex = 1
        Me.lblValue.Text = "[Value]"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValueHdr
        '
        Me.lblValueHdr.AutoSize = True
        Me.lblValueHdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblValueHdr.Identifier = Nothing
        Me.lblValueHdr.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblValueHdr.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblValueHdr.Location = New System.Drawing.Point(13, 0)
        Me.lblValueHdr.Name = "lblValueHdr"
        Me.lblValueHdr.OverrideColor = True
        Me.lblValueHdr.Prefix = Nothing
        Me.lblValueHdr.Size = New System.Drawing.Size(36, 20)
        Me.lblValueHdr.Suffix = Nothing
        Me.lblValueHdr.TabIndex = 0
        Me.lblValueHdr.Text = "Value"
        Me.lblValueHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GasMonitorSingleChannel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "GasMonitorSingleChannel"
        Me.Size = New System.Drawing.Size(610, 400)
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPage.ResumeLayout(False)
        CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInfo.ResumeLayout(False)
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents chrtGas As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Protected Friend WithEvents chrtRaw As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pnlInfo As Renriren.Controls.Panel
    Friend WithEvents tlpInfo As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblSpan As Renriren.Controls.Label
    Friend WithEvents lblSpanHdr As Renriren.Controls.Label
    Friend WithEvents lblGain As Renriren.Controls.Label
    Friend WithEvents lblGainHdr As Renriren.Controls.Label
    Friend WithEvents lblZero As Renriren.Controls.Label
    Friend WithEvents lblZeroHdr As Renriren.Controls.Label
    Friend WithEvents lblADC As Renriren.Controls.Label
    Friend WithEvents lblADCHdr As Renriren.Controls.Label
    Friend WithEvents lblValue As Renriren.Controls.Label
    Friend WithEvents lblValueHdr As Renriren.Controls.Label
End Class
