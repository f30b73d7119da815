<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasmasterAllChannels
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
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrtRaw = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnlOption = New Renriren.Controls.Panel()
        Me.chkADC = New Renriren.Controls.CheckButton()
        Me.chkGas = New Renriren.Controls.CheckButton()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'chrtGas
        '
        Me.chrtGas.BackColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisX.LabelStyle.Angle = 90
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisX.MinorGrid.Enabled = True
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisY.MinorGrid.Enabled = True
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "carGas"
        Me.chrtGas.ChartAreas.Add(ChartArea1)
        Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGas.Location = New System.Drawing.Point(0, 44)
        Me.chrtGas.Name = "chrtGas"
        Series1.BorderColor = System.Drawing.Color.Red
        Series1.BorderWidth = 3
        Series1.ChartArea = "carGas"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Name = "Series1"
        Series1.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series1.ShadowOffset = 2
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series2.BorderWidth = 3
        Series2.ChartArea = "carGas"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Name = "Series2"
        Series2.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series2.ShadowOffset = 2
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series3.BorderWidth = 3
        Series3.ChartArea = "carGas"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Name = "Series3"
        Series3.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series3.ShadowOffset = 2
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series4.BorderWidth = 3
        Series4.ChartArea = "carGas"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Name = "Series4"
        Series4.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series4.ShadowOffset = 2
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtGas.Series.Add(Series1)
        Me.chrtGas.Series.Add(Series2)
        Me.chrtGas.Series.Add(Series3)
        Me.chrtGas.Series.Add(Series4)
        Me.chrtGas.Size = New System.Drawing.Size(684, 457)
        Me.chrtGas.SuppressExceptions = True
        Me.chrtGas.TabIndex = 4
        Title1.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title1.Name = "lblGasTitle"
        Title1.Text = "Gas Reading"
        Me.chrtGas.Titles.Add(Title1)
        '
        'chrtRaw
        '
        Me.chrtRaw.BackColor = System.Drawing.Color.Transparent
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea2.AxisX.LabelStyle.Angle = 90
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea2.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisX.MinorGrid.Enabled = True
        ChartArea2.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea2.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisY.MinorGrid.Enabled = True
        ChartArea2.BorderColor = System.Drawing.Color.Transparent
        ChartArea2.Name = "carGas"
        Me.chrtRaw.ChartAreas.Add(ChartArea2)
        Me.chrtRaw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtRaw.Location = New System.Drawing.Point(0, 44)
        Me.chrtRaw.Name = "chrtRaw"
        Series5.BorderColor = System.Drawing.Color.Red
        Series5.BorderWidth = 3
        Series5.ChartArea = "carGas"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Name = "Series1"
        Series5.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series5.ShadowOffset = 2
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series6.BorderWidth = 3
        Series6.ChartArea = "carGas"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "Series2"
        Series6.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series6.ShadowOffset = 2
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series7.BorderWidth = 3
        Series7.ChartArea = "carGas"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Name = "Series3"
        Series7.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series7.ShadowOffset = 2
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series8.BorderWidth = 3
        Series8.ChartArea = "carGas"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Name = "Series4"
        Series8.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series8.ShadowOffset = 2
        Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtRaw.Series.Add(Series5)
        Me.chrtRaw.Series.Add(Series6)
        Me.chrtRaw.Series.Add(Series7)
        Me.chrtRaw.Series.Add(Series8)
        Me.chrtRaw.Size = New System.Drawing.Size(684, 457)
        Me.chrtRaw.SuppressExceptions = True
        Me.chrtRaw.TabIndex = 5
        Title2.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title2.Name = "lblGasTitle"
        Title2.Text = "Raw Reading"
        Me.chrtRaw.Titles.Add(Title2)
        '
        'pnlOption
        '
        Me.pnlOption.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlOption.BorderBottom = False
        Me.pnlOption.BorderLeft = False
        Me.pnlOption.BorderRight = False
        Me.pnlOption.BorderTop = False
        Me.pnlOption.Controls.Add(Me.chkADC)
        Me.pnlOption.Controls.Add(Me.chkGas)
        Me.pnlOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOption.Highlight = False
        Me.pnlOption.Location = New System.Drawing.Point(0, 0)
        Me.pnlOption.Name = "pnlOption"
        Me.pnlOption.Size = New System.Drawing.Size(684, 44)
        Me.pnlOption.TabIndex = 6
        '
        'chkADC
        '
        Me.chkADC.AutosizeWidthOnText = False
        Me.chkADC.BackColor = System.Drawing.Color.Transparent
        Me.chkADC.Checked = False
        Me.chkADC.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkADC.Flash = False
        Me.chkADC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkADC.Identifier = Nothing
        Me.chkADC.Image = Nothing
        Me.chkADC.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ShowNoLicense
        Me.chkADC.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkADC.Location = New System.Drawing.Point(122, 3)
        Me.chkADC.MenuStyle = False
        Me.chkADC.MinimumAutosizeWidth = 20
        Me.chkADC.Name = "chkADC"
        Me.chkADC.PadAutosizeWidth = 5
        Me.chkADC.Prefix = Nothing
        Me.chkADC.Selected = False
        Me.chkADC.Size = New System.Drawing.Size(108, 34)
        Me.chkADC.Suffix = Nothing
        Me.chkADC.TabIndex = 1
        Me.chkADC.Text = "ADC Readings"
        Me.chkADC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGas
        '
        Me.chkGas.AutosizeWidthOnText = False
        Me.chkGas.BackColor = System.Drawing.Color.Transparent
        Me.chkGas.Checked = True
        Me.chkGas.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkGas.Flash = False
        Me.chkGas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkGas.Identifier = Nothing
        Me.chkGas.Image = Nothing
        Me.chkGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ShowNoLicense
        Me.chkGas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkGas.Location = New System.Drawing.Point(8, 3)
        Me.chkGas.MenuStyle = False
        Me.chkGas.MinimumAutosizeWidth = 20
        Me.chkGas.Name = "chkGas"
        Me.chkGas.PadAutosizeWidth = 5
        Me.chkGas.Prefix = Nothing
        Me.chkGas.Selected = True
        Me.chkGas.Size = New System.Drawing.Size(108, 34)
        Me.chkGas.Suffix = Nothing
        Me.chkGas.TabIndex = 0
        Me.chkGas.Text = "Gas Readings"
        Me.chkGas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GasmasterAllChannels
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chrtRaw)
        Me.Controls.Add(Me.chrtGas)
        Me.Controls.Add(Me.pnlOption)
        Me.Name = "GasmasterAllChannels"
        Me.Size = New System.Drawing.Size(684, 501)
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOption.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chrtGas As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrtRaw As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pnlOption As Renriren.Controls.Panel
    Friend WithEvents chkADC As Renriren.Controls.CheckButton
    Friend WithEvents chkGas As Renriren.Controls.CheckButton
End Class
