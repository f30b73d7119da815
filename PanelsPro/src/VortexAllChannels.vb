' Shows one Vortex device's detector readings on three charts sharing the same space, for gas
' values, raw ADC values and mA values computed from the device's raw reading, of which only one
' is visible at a time. Init applies the colour theme, selects the gas chart, seeds every series
' with an empty point and forces a first Y range. Callers add readings through AddPoint and
' AddRaw, while SetMinMax moves the shared time window that ResizeAxes then uses to fit each
' chart's Y range. The three check buttons all route through SetChart.
Imports Renriren.Device
Imports System.Windows.Forms.DataVisualization.Charting

Public Class VortexAllChannels
    ''' <summary>
    ''' OLE Automation dates written only by SetMinMax; until it runs both are 0, so ResizeAxes
    ''' finds no point inside the window.
    ''' </summary>
    Private Property xMin As Double
    Private Property xMax As Double

    Public Device As Vortex

    ''' <summary>
    ''' Indexes are zero-based series positions, while AddPoint and AddRaw take a detector number i
    ''' and write to series i-1.
    ''' </summary>
    Default Public ReadOnly Property Series(idx As Integer) As Series
        Get
            Return chrtGas.Series(idx)
        End Get
    End Property

    Public ReadOnly Property SeriesRaw(idx As Integer) As Series
        Get
            Return chrtRaw.Series(idx)
        End Get
    End Property

    Public ReadOnly Property SeriesmA(idx As Integer) As Series
        Get
            Return chrtmA.Series(idx)
        End Get
    End Property


    ''' <summary>
    ''' dev must be a Vortex, otherwise DirectCast throws InvalidCastException.
    ''' </summary>
    Public Sub Init(dev As Renriren.Device.Device)
        Device = DirectCast(dev, Vortex)

        Dim foreColour As Color = ActiveColourTheme.ForeGround
        Dim bordGridColour As Color = ActiveColourTheme.Border
        Dim chartBackground As Color = If(ActiveColourTheme.IsDark, Color.Black, Color.White)

        chrtGas.Series(0).LabelForeColor = foreColour
        chrtGas.ChartAreas(0).BackColor = chartBackground
        chrtRaw.Series(0).LabelForeColor = foreColour
        chrtRaw.ChartAreas(0).BackColor = chartBackground

        chrtmA.Series(0).LabelForeColor = foreColour
        chrtmA.ChartAreas(0).BackColor = chartBackground

        For Each ax As Axis In chrtGas.ChartAreas(0).Axes
            With ax
                .LineColor = foreColour
                .TitleForeColor = foreColour
                .LabelStyle.ForeColor = foreColour
                .MajorGrid.LineColor = bordGridColour
                ' Alpha 100 of 255 makes the minor grid a faded version of the major grid colour.
                .MinorGrid.LineColor = Color.FromArgb(100, bordGridColour)
                .MajorTickMark.LineColor = bordGridColour
            End With
        Next

        For Each ax As Axis In chrtRaw.ChartAreas(0).Axes
            With ax
                .LineColor = foreColour
                .TitleForeColor = foreColour
                .LabelStyle.ForeColor = foreColour
                .MajorGrid.LineColor = bordGridColour
                .MinorGrid.LineColor = Color.FromArgb(100, bordGridColour)
                .MajorTickMark.LineColor = bordGridColour
            End With
        Next

        For Each ax As Axis In chrtmA.ChartAreas(0).Axes
            With ax
                .LineColor = foreColour
                .TitleForeColor = foreColour
                .LabelStyle.ForeColor = foreColour
                .MajorGrid.LineColor = bordGridColour
                .MinorGrid.LineColor = Color.FromArgb(100, bordGridColour)
                .MajorTickMark.LineColor = bordGridColour
            End With
        Next

        ' Checking the gas button raises CheckedChanged, which reaches SetChart, so the gas chart
        ' starts as the visible one and its button is disabled.
        chkGas.Checked = True

        AddEmptyPoint()
        ' force is needed because xMin and xMax are still 0 here; the forced range works out as
        ' min -10 and max 20 from the defaults -5 and 10.
        ResizeAxes(True)
    End Sub
    Public Sub SetMinMax()
        ' The window runs from ChartHistory seconds ago to one second past now, so the newest
        ' point sits just inside the right edge.
        Dim now = Microsoft.VisualBasic.DateAndTime.Now
        now = now.AddSeconds(-AppGlobalsModule.AppSettings.ChartHistory)
        xMin = now.ToOADate
        now = Microsoft.VisualBasic.DateAndTime.Now
        now = now.AddSeconds(1)
        xMax = now.ToOADate

        chrtGas.ChartAreas(0).AxisX.Minimum = xMin
        chrtGas.ChartAreas(0).AxisX.Maximum = xMax
        chrtRaw.ChartAreas(0).AxisX.Minimum = xMin
        chrtRaw.ChartAreas(0).AxisX.Maximum = xMax
        chrtmA.ChartAreas(0).AxisX.Minimum = xMin
        chrtmA.ChartAreas(0).AxisX.Maximum = xMax

        DropPointsBefore(chrtGas.Series.Concat(chrtRaw.Series).Concat(chrtmA.Series), xMin)
    End Sub
    ''' <summary>
    ''' A detector number above NumberOfDetectors, or a disabled detector, is ignored.
    ''' </summary>
    Public Sub AddPoint(i As Integer, x As Double, y As Double)
        If i <= Device.VortexConfiguration.NumberOfDetectors AndAlso
            Device.VortexConfiguration.DetectorData(i).Enabled Then
            chrtGas.Series(i - 1).Points.AddXY(x, y)
        End If
    End Sub

    Public Sub AddRaw(i As Integer, x As Double, y As Double)
        If i <= Device.VortexConfiguration.NumberOfDetectors AndAlso
            Device.VortexConfiguration.DetectorData(i).Enabled Then
            chrtRaw.Series(i - 1).Points.AddXY(x, y)


            Dim detData As Renriren.Device.Vortex.DetectorData
            Dim mAReading As Single
            detData = Device.VortexConfiguration.DetectorData(i)
            ' The mA value comes from the device's current RawGas reading for detector i, not from
            ' the y argument.
            Dim RawData As Integer = Device.VortexOperational.RawGas(i)
            If (detData.Type = Renriren.Device.VortexEnums.VortexDetectorType.VortexPE) Then
                ' PE detectors scale 25 per 1000 raw counts; "/" is floating division, so raw 400
                ' gives 0.4 * 25 = 10.
                mAReading = CSng((RawData / 1000) * 25)
                chrtmA.Series(i - 1).Points.AddXY(x, mAReading)
            Else
                ' Other detector types scale 60 per 1000 raw counts, so raw 400 gives 24.
                mAReading = CSng((RawData / 1000) * 60)
                chrtmA.Series(i - 1).Points.AddXY(x, mAReading)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Each chart needs at least twelve series, because indexes 0 to 11 are written; ResizeAxes
    ''' skips these empty points when sizing the Y axis.
    ''' </summary>
    Public Sub AddEmptyPoint()
        Dim d As Double
        d = DateTime.Now.ToOADate

        Dim p As DataPoint


        For i = 0 To 11
            p = New DataPoint
            p.IsEmpty = True
            p.XValue = d

            chrtGas.Series(i).Points.Add(p)
            chrtRaw.Series(i).Points.Add(New DataPoint With {.IsEmpty = True, .XValue = d})
            chrtmA.Series(i).Points.Add(New DataPoint With {.IsEmpty = True, .XValue = d})
        Next

    End Sub

    Public Sub ResizeAxes(Optional ByVal force As Boolean = False)
        Dim min As Double
        Dim max As Double
        Dim BExistingData As Boolean
        Dim ch As Chart
        For c = 1 To 3
            ch = Nothing
            Select Case c
                Case 1
                    ch = chrtGas
                Case 2
                    ch = chrtRaw
                Case 3
                    ch = chrtmA
            End Select


            BExistingData = False
            ' Starting values make every range cover at least -5 to 10, even when all readings are
            ' small.
            min = -5.0R
            max = 10.0R
            For Each serie As Series In ch.Series
                For Each p As DataPoint In serie.Points
                    If p.XValue >= xMin AndAlso p.XValue <= xMax AndAlso Not p.IsEmpty Then
                        BExistingData = True
                        Dim y As Double = p.YValues(0)
                        If y > max Then
                            max = y
                        End If
                        If y < min Then
                            min = y
                        End If

                    End If
                Next
            Next

            If min = 65535 Then min = 0
            If max = 0 Then max = 0

            ' max moves up to the next multiple of 10, adding a full 10 when it is already one: 23
            ' becomes 30 and 10 becomes 20. VB Mod keeps the sign of the dividend and min is never
            ' above -5, so rem is zero or negative: -7 gives rem -2 and min -10, and -5 gives -10.
            Dim [rem] As Double = max Mod 10
            max = max + (10.0 - [rem])
            [rem] = min Mod 5
            min = min - (5 + [rem])

            ' Without force, a chart with no non-empty point in the window keeps its current Y
            ' range.
            If BExistingData Or force Then
                ' An exception from setting the axis limits is only written to the console, and
                ' the loop moves on to the next chart.
                Try
                    ch.ChartAreas(0).AxisY.Maximum = max
                    ch.ChartAreas(0).AxisY.Minimum = min
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End If
        Next

    End Sub
    Private IsSwitchingChart As Boolean = False
    ''' <summary>
    ''' All three handlers pass the clicked button to SetChart, which also handles the events its
    ''' own Checked changes raise.
    ''' </summary>
    Private Sub chkGas_Click(sender As Object, e As EventArgs) Handles chkGas.CheckedChanged
        SetChart(DirectCast(sender, Renriren.Controls.CheckButton))
    End Sub

    Private Sub chkADC_Click(sender As Object, e As EventArgs) Handles chkADC.CheckedChanged
        SetChart(DirectCast(sender, Renriren.Controls.CheckButton))
    End Sub

    Private Sub chkmA_Click(sender As Object, e As EventArgs) Handles chkmA.CheckedChanged
        SetChart(DirectCast(sender, Renriren.Controls.CheckButton))
    End Sub
    ''' <summary>
    ''' Setting Checked below raises CheckedChanged again, so IsSwitchingChart stops the nested calls from
    ''' re-running this. The chosen button is disabled so it cannot be clicked off, which leaves
    ''' exactly one chart visible.
    ''' </summary>
    Private Sub SetChart(sender As Renriren.Controls.CheckButton)

        If Not IsSwitchingChart Then
            IsSwitchingChart = True
            chkmA.Enabled = sender IsNot chkmA
            chkADC.Enabled = sender IsNot chkADC
            chkGas.Enabled = sender IsNot chkGas
            chkmA.Checked = sender Is chkmA
            chkADC.Checked = sender Is chkADC
            chkGas.Checked = sender Is chkGas
            chrtmA.Visible = sender Is chkmA
            chrtRaw.Visible = sender Is chkADC
            chrtGas.Visible = sender Is chkGas
            IsSwitchingChart = False

        End If
    End Sub

End Class
