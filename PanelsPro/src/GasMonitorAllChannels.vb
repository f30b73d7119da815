' Plots gas readings for sixteen channels on one time-based chart, with one series per channel.
' Init applies the colour theme and gives every series an empty point. SetMinMax sets a sliding X
' window covering the last ChartHistory seconds, and ResizeAxes fits the Y axis to the readings
' inside that window. xMin and xMax are shared between these two methods, so the window must be
' set before resizing for any reading to count.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Renriren.Device
Public Class GasMonitorAllChannels

    ''' <summary>
    ''' Start of the visible X window as an OLE Automation date in days, written by SetMinMax and
    ''' read by ResizeAxes.
    ''' </summary>
    Private Property xMin As Double
    Private Property xMax As Double

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Zero-based access to the chart's series, so callers can index this control directly.
    ''' </summary>
    Default Public ReadOnly Property Series(idx As Integer) As Series
        Get
            Return chrtGas.Series(idx)
        End Get
    End Property

    Public Sub Init()

        Dim fore As Color = ActiveColourTheme.ForeGround
        Dim border As Color = ActiveColourTheme.Border
        Dim backColour As Color = If(ActiveColourTheme.IsDark, Color.Black, Color.White)

        chrtGas.Series(0).LabelForeColor = fore

        chrtGas.ChartAreas(0).BackColor = backColour

        For Each axis As Axis In chrtGas.ChartAreas(0).Axes
            axis.LineColor = fore
            axis.TitleForeColor = fore
            axis.LabelStyle.ForeColor = fore
            axis.MajorGrid.LineColor = border
            ' Alpha 100 of 255 makes the minor grid a fainter shade of the major grid's border
            ' colour.
            axis.MinorGrid.LineColor = Color.FromArgb(100, border)
            axis.MajorTickMark.LineColor = border
        Next

        ' ResizeAxes ignores empty points, so force is what makes it set the Y axis when no
        ' readings are in range.
        Me.AddEmptyPoint()

        ResizeAxes(True)

    End Sub

    Public Sub SetMinMax()

        Dim tempDate As Date = Now
        ' The window runs from ChartHistory seconds ago to one second ahead; with 60 it spans the
        ' last minute plus 1 s, so points stamped Now fall inside.
        tempDate = tempDate.AddSeconds(0 - AppSettings.ChartHistory)
        xMin = tempDate.ToOADate()
        tempDate = Now
        tempDate = tempDate.AddSeconds(1)
        xMax = tempDate.ToOADate()

        chrtGas.ChartAreas(0).AxisX.Minimum = xMin
        chrtGas.ChartAreas(0).AxisX.Maximum = xMax

        DropPointsBefore(chrtGas.Series, xMin)

    End Sub

    Public Sub AddPoint(i As Integer, x As Double, y As Double)

        ' i is a one-based channel number: channel 1 maps to configuration entry 0 and series 0.
        ' DirectCast throws if the active device is not a GasMonitor, and disabled channels get no
        ' point.
        If DirectCast(ActiveDevice, GasMonitor).GasMonitorConfiguration.Data.ChannelData(i - 1).Enabled Then
            chrtGas.Series(i - 1).Points.AddXY(x, y)

        End If

    End Sub

    Public Sub AddEmptyPoint()

        Dim time As Double = Date.Now.ToOADate

        ' This loop needs at least 16 series; each one gets an empty point at the current time.
        For i = 0 To 15
            Dim dp As DataVisualization.Charting.DataPoint = New DataVisualization.Charting.DataPoint
            dp.IsEmpty = True
            dp.XValue = time
            chrtGas.Series(i).Points.Add(dp)
        Next

    End Sub

    ''' <summary>
    ''' highest ends as the highest reading and lowest as the lowest. Only non-empty points inside
    ''' xMin..xMax count, so SetMinMax must run first. With nothing in range the axis is left as is
    ''' unless force is set, which gives -10 to 20.
    ''' </summary>
    Public Sub ResizeAxes(Optional force As Boolean = False)

        Dim plotted As Boolean = False
        ' Starting at -5 and 10 means readings can only widen the range, never narrow it below
        ' that span.
        Dim lowest As Double = -5
        Dim highest As Double = 10

        For Each series As Series In chrtGas.Series
            For Each point As DataVisualization.Charting.DataPoint In series.Points

                If point.XValue >= xMin AndAlso point.XValue <= xMax AndAlso point.IsEmpty = False Then
                    plotted = True

                    Dim pointValue As Double = point.YValues(0)

                    If pointValue > highest Then
                        highest = pointValue
                    End If

                    If pointValue < lowest Then
                        lowest = pointValue
                    End If

                End If

            Next
        Next

        If lowest = 65535 Then
            lowest = 0
        End If

        If highest = 0 Then
            highest = 0
        End If

        ' Rounds up past the next multiple of 10: 10 gives 20, and 23 gives 30.
        Dim highestRemainder As Double = highest Mod 10
        highest += 10 - highestRemainder

        ' VB Mod keeps the sign of the dividend, so a negative value drops to a multiple of 5 and
        ' then one step further: -5 gives -10, and -7 (remainder -2) also gives -10.
        Dim lowestRemainder As Double = lowest Mod 5
        lowest -= 5 + lowestRemainder

        ' Errors from setting the limits are written to the console rather than raised.
        If plotted = True Or force = True Then
            Try
                chrtGas.ChartAreas(0).AxisY.Maximum = highest
                chrtGas.ChartAreas(0).AxisY.Minimum = lowest
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        End If
    End Sub


End Class
