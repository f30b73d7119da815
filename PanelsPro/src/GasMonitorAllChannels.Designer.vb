<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorAllChannels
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
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series24 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series32 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chrtGas
        '
        Me.chrtGas.BackColor = System.Drawing.Color.Transparent
        ChartArea9.AxisX.IsLabelAutoFit = False
        ChartArea9.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea9.AxisX.LabelStyle.Angle = 90
        ChartArea9.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea9.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea9.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea9.AxisX.MinorGrid.Enabled = True
        ChartArea9.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea9.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea9.AxisY.IsLabelAutoFit = False
        ChartArea9.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ChartArea9.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea9.AxisY.MinorGrid.Enabled = True
        ChartArea9.BorderColor = System.Drawing.Color.Transparent
        ChartArea9.Name = "carGas"
        Me.chrtGas.ChartAreas.Add(ChartArea9)
        Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chrtGas.Location = New System.Drawing.Point(0, 0)
        Me.chrtGas.Name = "chrtGas"
        Series17.BorderColor = System.Drawing.Color.Red
        Series17.BorderWidth = 3
        Series17.ChartArea = "carGas"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series17.Name = "Series1"
        Series17.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series17.ShadowOffset = 2
        Series17.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series18.BorderWidth = 3
        Series18.ChartArea = "carGas"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series18.Name = "Series2"
        Series18.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series18.ShadowOffset = 2
        Series18.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series19.BorderWidth = 3
        Series19.ChartArea = "carGas"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series19.Name = "Series3"
        Series19.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series19.ShadowOffset = 2
        Series19.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series20.BorderWidth = 3
        Series20.ChartArea = "carGas"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series20.Name = "Series4"
        Series20.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series20.ShadowOffset = 2
        Series20.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series21.BorderWidth = 3
        Series21.ChartArea = "carGas"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series21.Name = "Series5"
        Series21.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series21.ShadowOffset = 2
        Series21.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series22.BorderWidth = 3
        Series22.ChartArea = "carGas"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series22.Name = "Series6"
        Series22.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series22.ShadowOffset = 2
        Series22.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series23.BorderWidth = 3
        Series23.ChartArea = "carGas"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series23.Name = "Series7"
        Series23.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series23.ShadowOffset = 2
        Series23.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series24.BorderWidth = 3
        Series24.ChartArea = "carGas"
        Series24.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series24.Name = "Series8"
        Series24.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series24.ShadowOffset = 2
        Series24.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series25.BorderWidth = 3
        Series25.ChartArea = "carGas"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series25.Name = "Series9"
        Series25.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series25.ShadowOffset = 2
        Series25.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series26.BorderWidth = 3
        Series26.ChartArea = "carGas"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series26.Name = "Series10"
        Series26.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series26.ShadowOffset = 2
        Series26.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series27.BorderWidth = 3
        Series27.ChartArea = "carGas"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series27.Name = "Series11"
        Series27.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series27.ShadowOffset = 2
        Series27.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series28.BorderWidth = 3
        Series28.ChartArea = "carGas"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series28.Name = "Series12"
        Series28.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series28.ShadowOffset = 2
        Series28.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series29.BorderWidth = 3
        Series29.ChartArea = "carGas"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series29.Name = "Series13"
        Series29.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series29.ShadowOffset = 2
        Series29.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series30.BorderWidth = 3
        Series30.ChartArea = "carGas"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series30.Name = "Series14"
        Series30.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series30.ShadowOffset = 2
        Series30.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series31.BorderWidth = 3
        Series31.ChartArea = "carGas"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series31.Name = "Series15"
        Series31.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series31.ShadowOffset = 2
        Series31.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Series32.BorderWidth = 3
        Series32.ChartArea = "carGas"
        Series32.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series32.Name = "Series16"
        Series32.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series32.ShadowOffset = 2
        Series32.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.chrtGas.Series.Add(Series17)
        Me.chrtGas.Series.Add(Series18)
        Me.chrtGas.Series.Add(Series19)
        Me.chrtGas.Series.Add(Series20)
        Me.chrtGas.Series.Add(Series21)
        Me.chrtGas.Series.Add(Series22)
        Me.chrtGas.Series.Add(Series23)
        Me.chrtGas.Series.Add(Series24)
        Me.chrtGas.Series.Add(Series25)
        Me.chrtGas.Series.Add(Series26)
        Me.chrtGas.Series.Add(Series27)
        Me.chrtGas.Series.Add(Series28)
        Me.chrtGas.Series.Add(Series29)
        Me.chrtGas.Series.Add(Series30)
        Me.chrtGas.Series.Add(Series31)
        Me.chrtGas.Series.Add(Series32)
        Me.chrtGas.Size = New System.Drawing.Size(684, 501)
        Me.chrtGas.SuppressExceptions = True
        Me.chrtGas.TabIndex = 4
        Title3.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Title3.Name = "lblGasTitle"
        Title3.Text = "Gas Reading"
        Me.chrtGas.Titles.Add(Title3)
        '
        'GasMonitorAllChannels
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chrtGas)
        Me.Name = "GasMonitorAllChannels"
        Me.Size = New System.Drawing.Size(684, 501)
        CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chrtGas As DataVisualization.Charting.Chart
End Class
