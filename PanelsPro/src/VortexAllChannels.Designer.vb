<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VortexAllChannels
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series24 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series32 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series33 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series34 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series35 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series36 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.chrtRaw = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnlOption = New Renriren.Controls.Panel()
        Me.chkADC = New Renriren.Controls.CheckButton()
        Me.chkGas = New Renriren.Controls.CheckButton()
        Me.chkmA = New Renriren.Controls.CheckButton()
        Me.chrtmA = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOption.SuspendLayout()
        CType(Me.chrtmA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chrtGas
        '
        Me.chrtGas.BackColor = System.Drawing.Color.Transparent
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
        Me.chrtGas.ChartAreas.Add(ChartArea2)
        Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGas.Location = New System.Drawing.Point(0, 44)
        Me.chrtGas.Name = "chrtGas"
        Series13.BorderColor = System.Drawing.Color.Red
        Series13.BorderWidth = 3
        Series13.ChartArea = "carGas"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Name = "Series1"
        Series13.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series13.ShadowOffset = 2
        Series13.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series14.BorderWidth = 3
        Series14.ChartArea = "carGas"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Name = "Series2"
        Series14.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series14.ShadowOffset = 2
        Series14.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series15.BorderWidth = 3
        Series15.ChartArea = "carGas"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Name = "Series3"
        Series15.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series15.ShadowOffset = 2
        Series15.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series16.BorderWidth = 3
        Series16.ChartArea = "carGas"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16.Name = "Series4"
        Series16.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series16.ShadowOffset = 2
        Series16.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series17.BorderWidth = 3
        Series17.ChartArea = "carGas"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series17.Name = "Series5"
        Series17.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series17.ShadowOffset = 2
        Series17.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series18.BorderWidth = 3
        Series18.ChartArea = "carGas"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series18.Name = "Series6"
        Series18.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series18.ShadowOffset = 2
        Series18.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series19.BorderWidth = 3
        Series19.ChartArea = "carGas"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series19.Name = "Series7"
        Series19.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series19.ShadowOffset = 2
        Series19.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series20.BorderWidth = 3
        Series20.ChartArea = "carGas"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series20.Name = "Series8"
        Series20.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series20.ShadowOffset = 2
        Series20.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series21.BorderWidth = 3
        Series21.ChartArea = "carGas"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series21.Name = "Series9"
        Series21.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series21.ShadowOffset = 2
        Series21.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series22.BorderWidth = 3
        Series22.ChartArea = "carGas"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series22.Name = "Series10"
        Series22.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series22.ShadowOffset = 2
        Series22.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series23.BorderWidth = 3
        Series23.ChartArea = "carGas"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series23.Name = "Series11"
        Series23.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series23.ShadowOffset = 2
        Series23.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series24.BorderWidth = 3
        Series24.ChartArea = "carGas"
        Series24.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series24.Name = "Series12"
        Series24.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series24.ShadowOffset = 2
        Series24.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtGas.Series.Add(Series13)
        Me.chrtGas.Series.Add(Series14)
        Me.chrtGas.Series.Add(Series15)
        Me.chrtGas.Series.Add(Series16)
        Me.chrtGas.Series.Add(Series17)
        Me.chrtGas.Series.Add(Series18)
        Me.chrtGas.Series.Add(Series19)
        Me.chrtGas.Series.Add(Series20)
        Me.chrtGas.Series.Add(Series21)
        Me.chrtGas.Series.Add(Series22)
        Me.chrtGas.Series.Add(Series23)
        Me.chrtGas.Series.Add(Series24)
        Me.chrtGas.Size = New System.Drawing.Size(684, 457)
        Me.chrtGas.SuppressExceptions = True
        Me.chrtGas.TabIndex = 4
        Title2.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title2.Name = "lblGasTitle"
        Title2.Text = "Gas Reading"
        Me.chrtGas.Titles.Add(Title2)
        '
        'chrtRaw
        '
        Me.chrtRaw.BackColor = System.Drawing.Color.Transparent
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea3.AxisX.LabelStyle.Angle = 90
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea3.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisX.MinorGrid.Enabled = True
        ChartArea3.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisY.MinorGrid.Enabled = True
        ChartArea3.BorderColor = System.Drawing.Color.Transparent
        ChartArea3.Name = "carGas"
        Me.chrtRaw.ChartAreas.Add(ChartArea3)
        Me.chrtRaw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtRaw.Location = New System.Drawing.Point(0, 44)
        Me.chrtRaw.Name = "chrtRaw"
        Series25.BorderColor = System.Drawing.Color.Red
        Series25.BorderWidth = 3
        Series25.ChartArea = "carGas"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series25.Name = "Series1"
        Series25.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series25.ShadowOffset = 2
        Series25.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series26.BorderWidth = 3
        Series26.ChartArea = "carGas"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series26.Name = "Series2"
        Series26.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series26.ShadowOffset = 2
        Series26.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series27.BorderWidth = 3
        Series27.ChartArea = "carGas"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series27.Name = "Series3"
        Series27.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series27.ShadowOffset = 2
        Series27.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series28.BorderWidth = 3
        Series28.ChartArea = "carGas"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series28.Name = "Series4"
        Series28.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series28.ShadowOffset = 2
        Series28.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series29.BorderWidth = 3
        Series29.ChartArea = "carGas"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series29.Name = "Series5"
        Series29.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series29.ShadowOffset = 2
        Series29.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series30.BorderWidth = 3
        Series30.ChartArea = "carGas"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series30.Name = "Series6"
        Series30.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series30.ShadowOffset = 2
        Series30.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series31.BorderWidth = 3
        Series31.ChartArea = "carGas"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series31.Name = "Series7"
        Series31.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series31.ShadowOffset = 2
        Series31.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series32.BorderWidth = 3
        Series32.ChartArea = "carGas"
        Series32.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series32.Name = "Series8"
        Series32.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series32.ShadowOffset = 2
        Series32.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series33.BorderWidth = 3
        Series33.ChartArea = "carGas"
        Series33.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series33.Name = "Series9"
        Series33.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series33.ShadowOffset = 2
        Series33.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series34.BorderWidth = 3
        Series34.ChartArea = "carGas"
        Series34.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series34.Name = "Series10"
        Series34.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series34.ShadowOffset = 2
        Series34.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series35.BorderWidth = 3
        Series35.ChartArea = "carGas"
        Series35.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series35.Name = "Series11"
        Series35.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series35.ShadowOffset = 2
        Series35.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series36.BorderWidth = 3
        Series36.ChartArea = "carGas"
        Series36.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series36.Name = "Series12"
        Series36.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series36.ShadowOffset = 2
        Series36.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtRaw.Series.Add(Series25)
        Me.chrtRaw.Series.Add(Series26)
        Me.chrtRaw.Series.Add(Series27)
        Me.chrtRaw.Series.Add(Series28)
        Me.chrtRaw.Series.Add(Series29)
        Me.chrtRaw.Series.Add(Series30)
        Me.chrtRaw.Series.Add(Series31)
        Me.chrtRaw.Series.Add(Series32)
        Me.chrtRaw.Series.Add(Series33)
        Me.chrtRaw.Series.Add(Series34)
        Me.chrtRaw.Series.Add(Series35)
        Me.chrtRaw.Series.Add(Series36)
        Me.chrtRaw.Size = New System.Drawing.Size(684, 457)
        Me.chrtRaw.SuppressExceptions = True
        Me.chrtRaw.TabIndex = 5
        Title3.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title3.Name = "lblGasTitle"
        Title3.Text = "Raw Reading"
        Me.chrtRaw.Titles.Add(Title3)
        '
        'pnlOption
        '
        Me.pnlOption.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Solid
        Me.pnlOption.BorderBottom = False
        Me.pnlOption.BorderLeft = False
        Me.pnlOption.BorderRight = False
        Me.pnlOption.BorderTop = False
        Me.pnlOption.Controls.Add(Me.chkmA)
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
        Me.chkADC.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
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
        Me.chkGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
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
        'chkmA
        '
        Me.chkmA.AutosizeWidthOnText = False
        Me.chkmA.BackColor = System.Drawing.Color.Transparent
        Me.chkmA.Checked = False
        Me.chkmA.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkmA.Flash = False
        Me.chkmA.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkmA.Identifier = Nothing
        Me.chkmA.Image = Nothing
        Me.chkmA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.chkmA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkmA.Location = New System.Drawing.Point(236, 3)
        Me.chkmA.MenuStyle = False
        Me.chkmA.MinimumAutosizeWidth = 20
        Me.chkmA.Name = "chkmA"
        Me.chkmA.PadAutosizeWidth = 5
        Me.chkmA.Prefix = Nothing
        Me.chkmA.Selected = False
        Me.chkmA.Size = New System.Drawing.Size(108, 34)
        Me.chkmA.Suffix = Nothing
        Me.chkmA.TabIndex = 2
        Me.chkmA.Text = "mA Readings"
        Me.chkmA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chrtmA
        '
        Me.chrtmA.BackColor = System.Drawing.Color.Transparent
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
        Me.chrtmA.ChartAreas.Add(ChartArea1)
        Me.chrtmA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtmA.Location = New System.Drawing.Point(0, 44)
        Me.chrtmA.Name = "chrtmA"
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
        Series5.BorderWidth = 3
        Series5.ChartArea = "carGas"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Name = "Series5"
        Series5.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series5.ShadowOffset = 2
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series6.BorderWidth = 3
        Series6.ChartArea = "carGas"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "Series6"
        Series6.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series6.ShadowOffset = 2
        Series6.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series7.BorderWidth = 3
        Series7.ChartArea = "carGas"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Name = "Series7"
        Series7.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series7.ShadowOffset = 2
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series8.BorderWidth = 3
        Series8.ChartArea = "carGas"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Name = "Series8"
        Series8.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series8.ShadowOffset = 2
        Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series9.BorderWidth = 3
        Series9.ChartArea = "carGas"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Name = "Series9"
        Series9.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series9.ShadowOffset = 2
        Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series10.BorderWidth = 3
        Series10.ChartArea = "carGas"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Name = "Series10"
        Series10.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series10.ShadowOffset = 2
        Series10.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series11.BorderWidth = 3
        Series11.ChartArea = "carGas"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Name = "Series11"
        Series11.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series11.ShadowOffset = 2
        Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series12.BorderWidth = 3
        Series12.ChartArea = "carGas"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Name = "Series12"
        Series12.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series12.ShadowOffset = 2
        Series12.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtmA.Series.Add(Series1)
        Me.chrtmA.Series.Add(Series2)
        Me.chrtmA.Series.Add(Series3)
        Me.chrtmA.Series.Add(Series4)
        Me.chrtmA.Series.Add(Series5)
        Me.chrtmA.Series.Add(Series6)
        Me.chrtmA.Series.Add(Series7)
        Me.chrtmA.Series.Add(Series8)
        Me.chrtmA.Series.Add(Series9)
        Me.chrtmA.Series.Add(Series10)
        Me.chrtmA.Series.Add(Series11)
        Me.chrtmA.Series.Add(Series12)
        Me.chrtmA.Size = New System.Drawing.Size(684, 457)
        Me.chrtmA.SuppressExceptions = True
        Me.chrtmA.TabIndex = 7
        Title1.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title1.Name = "lblGasTitle"
        Title1.Text = "mA Reading"
        Me.chrtmA.Titles.Add(Title1)
        '
        'VortexAllChannels
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chrtmA)
        Me.Controls.Add(Me.chrtRaw)
        Me.Controls.Add(Me.chrtGas)
        Me.Controls.Add(Me.pnlOption)
        Me.Name = "VortexAllChannels"
        Me.Size = New System.Drawing.Size(684, 501)
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOption.ResumeLayout(False)
        CType(Me.chrtmA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents chrtGas As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chrtRaw As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pnlOption As Renriren.Controls.Panel
    Friend WithEvents chkADC As Renriren.Controls.CheckButton
    Friend WithEvents chkGas As Renriren.Controls.CheckButton
    Friend WithEvents chkmA As Renriren.Controls.CheckButton
    Friend WithEvents chrtmA As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
