Imports System.Windows.Forms.DataVisualization.Charting
Imports Renriren.Device

''' <summary>
''' One of these tabs will be generated for each channel and one for each external device
''' </summary>
Public Class GasMonitorSingleChannel
    Private Property xMin As Double
    Private Property xMax As Double

    ''' <summary>
    ''' Index 1 is the gas chart and 2 the raw chart; any other index returns Nothing, so callers
    ''' loop only over 1 To 2.
    ''' </summary>
    Private ReadOnly Property Chart(idx As Integer) As Chart
        Get
            Select Case idx
                Case 1
                    Return chrtGas

                Case 2
                    Return chrtRaw

                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Public Sub Init()
        ' gets the current colours to use
        Dim Primary = ActiveColourTheme.ForeGround
        Dim Secondary = ActiveColourTheme.Border
        Dim Background = If(ActiveColourTheme.IsDark, Color.Black, Color.White)

        ' apply those colours
        For i = 1 To 2
            Chart(i).Series(0).LabelForeColor = Primary
            Chart(i).ChartAreas(0).BackColor = Background

            For Each t In Chart(i).ChartAreas(0).Axes
                t.LineColor = Primary
                t.TitleForeColor = Primary
                t.LabelStyle.ForeColor = Primary
                t.MajorGrid.LineColor = Secondary
                t.MinorGrid.LineColor = Color.FromArgb(100, Secondary)
                t.MajorTickMark.LineColor = Secondary
            Next
        Next

        ' ensure the chart is empty and drawing a blank line
        AddEmptyPoint()
        ' resize the axes (so the axes are not messed up)
        ResizeAxes(True)
    End Sub

    ''' <summary>
    ''' The window runs from ChartHistory seconds ago to one second ahead, so the newest point never
    ''' sits on the right edge.
    ''' </summary>
    Public Sub SetMinMax()
        ' sets the default for the minimum
        Dim xDate As Date = Now
        xDate = xDate.AddSeconds(-AppSettings.ChartHistory)
        xMin = xDate.ToOADate()
        ' now + 1 sec so graph appears to be constantly moving
        xDate = Now
        xDate = xDate.AddSeconds(1)
        xMax = xDate.ToOADate()

        ' set the current settings ready for display
        ' set the current min/max
        chrtGas.ChartAreas(0).AxisX.Minimum = xMin
        chrtGas.ChartAreas(0).AxisX.Maximum = xMax

        ' set the current min/max
        chrtRaw.ChartAreas(0).AxisX.Minimum = xMin
        chrtRaw.ChartAreas(0).AxisX.Maximum = xMax
    End Sub

    Public Sub AddEmptyPoint()
        ' Create a new DataPoint.
        Dim xDate = DateTime.Now.ToOADate
        Dim dp As New DataPoint()
        dp.IsEmpty = True
        dp.XValue = xDate

        ' add the empty point
        chrtGas.Series(0).Points.Add(dp)
        chrtRaw.Series(0).Points.Add(New DataPoint With {.IsEmpty = True, .XValue = xDate})
    End Sub

    Public Sub SetInfo(info As GasMonitor.OperationalData.ChannelInfo)
        ' Both series share one timestamp so the two charts stay aligned in time.
        Dim xDate = DateTime.Now.ToOADate

        ' add the new value and update the chart
        chrtGas.Series(0).Points.AddXY(xDate, CDbl(info.Value))
        ' add the new point, then reset the axis so the data show correctly
        chrtRaw.Series(0).Points.AddXY(xDate, CDbl(info.ADC))

        DropPointsBefore({chrtGas.Series(0), chrtRaw.Series(0)}, DateTime.Now.AddSeconds(-AppSettings.ChartHistory).ToOADate)

        ' update the labels
        lblADC.Text = info.ADC.ToString
        lblGain.Text = info.Gain.ToString
        lblSpan.Text = info.Span.ToString
        lblValue.Text = info.Value.ToString
        lblZero.Text = info.Zero.ToString

    End Sub

    ''' <summary>
    ''' Only points inside the xMin to xMax window set the Y range, so SetMinMax must run first;
    ''' while both are still 0 no point counts.
    ''' </summary>
    Public Sub ResizeAxes(Optional force As Boolean = False)

        For i = 1 To 2
            Dim scrMin As Double
            Dim scrMax As Double

            Dim anyPointInWindow As Boolean = False

            Select Case i
                Case 1
                    ' The gas axis always spans at least -5 to 10 before rounding, so an empty
                    ' chart shows -10 to 20.
                    scrMin = -5
                    scrMax = 10
                Case 2
                    ' 65535 marks "no minimum found" and is replaced by 0 when no point was
                    ' visible.
                    scrMin = &HFFFF
                    scrMax = 0
            End Select

            ' cycle through, so we can find the minimum and maximums
            For Each series In Chart(i).Series
                For Each pt In series.Points
                    ' ignore those out of date (already displayed)
                    If Not (pt.XValue < xMin OrElse pt.XValue > xMax OrElse pt.IsEmpty) Then
                        anyPointInWindow = True
                        ' ignore when the point is part of the static 0 for the empty point
                        Dim ptVal = pt.YValues(0)
                        ' check if it's higher
                        If ptVal > scrMax Then scrMax = ptVal
                        ' check if it's lower
                        If ptVal < scrMin Then scrMin = ptVal
                    End If
                Next
            Next

            ' set the defaults if not set: don't set upper max to 0 as server CCM can be 0 to 30 max
            If scrMin = &HFFFF Then scrMin = 0
            If scrMax = 0 Then scrMax = 0

            ' set the start and end
            Select Case i
                Case 1
                    ' don't set upper max to 0 as server CCM can be 0 to 30 max
                    Dim divModMax As Double = scrMax Mod 10
                    scrMax += (10 - divModMax)
                    Dim divModMin As Double = scrMin Mod 5
                    ' A minimum of 3 gives 3 Mod 5 = 3, so 3 - 8 = -5; -5 gives -10.
                    scrMin -= (5 + divModMin)
                Case 2
                    Dim divModMax As Double = scrMax Mod 10
                    scrMax += (10 - divModMax)
                    ' A raw range of 1200 to 1234 becomes 1190 to 1240.
                    Dim divModMin As Double = scrMin Mod 10
                    scrMin -= (10 + divModMin)
            End Select
            ' Without force the axes keep their old range until a real point falls in the window.
            If anyPointInWindow Or force Then
                Try
                    Chart(i).ChartAreas(0).AxisY.Maximum = scrMax
                    Chart(i).ChartAreas(0).AxisY.Minimum = scrMin
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End If
        Next

    End Sub

End Class
