' Displays every Gasmaster channel as a time series on two charts: one for gas readings and one
' for raw values, with check buttons choosing which chart is visible. Init must run first, because
' it stores the device that AddPoint and AddRaw consult, themes both charts, seeds each series
' with an empty point and forces a Y-axis fit. After that, callers add samples per channel, call
' SetMinMax to slide the shared time window and prune points older than it, and call ResizeAxes to
' refit the Y range to what is visible. X values are OLE Automation dates throughout.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Renriren.Controls
Imports Renriren.Device

Public Class GasmasterAllChannels
    Inherits UserControl


    Private Property xMin As Double
    Private Property xMax As Double
    Public Device As Gasmaster
    ''' <summary>
    ''' Re-entry guard for SetChart, whose own Checked assignments raise CheckedChanged again;
    ''' nested calls return at once.
    ''' </summary>
    Private IsInit As Boolean = False

    ''' <summary>
    ''' Zero-based index into the gas chart's series, so channel 1 is Series(0).
    ''' </summary>
    Default Public ReadOnly Property Series(idx As Integer) As System.Windows.Forms.DataVisualization.Charting.Series
        Get
            Return chrtGas.Series(idx)
        End Get
    End Property
    Public ReadOnly Property SeriesRaw(idx As Integer) As System.Windows.Forms.DataVisualization.Charting.Series
        Get
            Return chrtRaw.Series(idx)
        End Get
    End Property

    Public Sub Init(ByVal dev As Renriren.Device.Device)
        Device = dev

        Dim foreColour As Color = ActiveColourTheme.ForeGround
        Dim gridColour As Color = ActiveColourTheme.Border
        Dim chartBgColour = If(ActiveColourTheme.IsDark, Color.Black, Color.White)

        chrtGas.Titles(0).ForeColor = foreColour
        chrtGas.Series(0).LabelForeColor = foreColour
        chrtGas.ChartAreas(0).BackColor = chartBgColour

        chrtRaw.Titles(0).ForeColor = foreColour
        chrtRaw.Series(0).LabelForeColor = foreColour
        chrtRaw.ChartAreas(0).BackColor = chartBgColour

        For Each chartAxis In chrtGas.ChartAreas(0).Axes
            With chartAxis
                .LineColor = foreColour
                .TitleForeColor = foreColour
                .LabelStyle.ForeColor = foreColour
                .MajorGrid.LineColor = gridColour
                .MinorGrid.LineColor = Color.FromArgb(100, gridColour)
                .MajorTickMark.LineColor = gridColour
            End With
        Next

        For Each chartAxis In chrtRaw.ChartAreas(0).Axes
            With chartAxis
                .LineColor = foreColour
                .TitleForeColor = foreColour
                .LabelStyle.ForeColor = foreColour
                .MajorGrid.LineColor = gridColour
                .MinorGrid.LineColor = Color.FromArgb(100, gridColour)
                .MajorTickMark.LineColor = gridColour
            End With
        Next

        ' If this changes the value, CheckedChanged runs SetChart, which shows the gas chart and
        ' hides the raw one.
        chkGas.Checked = True

        AddEmptyPoint()

        ResizeAxes(True)
    End Sub

    ''' <summary>
    ''' The window runs from ChartHistory seconds ago to one second ahead; with ChartHistory = 300
    ''' it spans the last five minutes plus one second.
    ''' </summary>
    Public Sub SetMinMax()
        Dim x = Now
        x = x.AddSeconds(-AppSettings.ChartHistory)
        xMin = x.ToOADate
        x = Now
        x = x.AddSeconds(1)
        xMax = x.ToOADate
        chrtGas.ChartAreas(0).AxisX.Minimum = xMin
        chrtGas.ChartAreas(0).AxisX.Maximum = xMax
        chrtRaw.ChartAreas(0).AxisX.Minimum = xMin
        chrtRaw.ChartAreas(0).AxisX.Maximum = xMax

        ' Points from both charts are passed together with the new lower bound.
        DropPointsBefore(chrtGas.Series.Concat(chrtRaw.Series), xMin)
    End Sub

    ''' <summary>
    ''' i is a one-based channel number. On an RGD_4X4 system only channel 1 is plotted, and
    ''' channels configured as Disabled are never plotted.
    ''' </summary>
    Public Sub AddPoint(ByVal i As Integer, ByVal x As Double, ByVal y As Double)
        If Not (Device.GasmasterConfiguration.SystemType = GasmasterEnums.GasmasterSystemType.RGD_4X4 And i > 1) Then
            If Device.GasmasterConfiguration.ChannelData(i - 1).Type <> GasmasterEnums.GasmasterChannelType.Disabled Then
                chrtGas.Series(i - 1).Points.AddXY(x, y)
            End If
        End If
    End Sub

    Public Sub AddRaw(ByVal i As Integer, ByVal x As Double, ByVal y As Double)
        If Not (Device.GasmasterConfiguration.SystemType = GasmasterEnums.GasmasterSystemType.RGD_4X4 And i > 1) Then
            If Device.GasmasterConfiguration.ChannelData(i - 1).Type <> GasmasterEnums.GasmasterChannelType.Disabled Then
                chrtRaw.Series(i - 1).Points.AddXY(x, y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives each of the Gasmaster.Channels series in both charts a gap marker at the current time,
    ''' so each chart needs at least that many series.
    ''' </summary>
    Public Sub AddEmptyPoint()
        Dim CurrentTime As Double
        CurrentTime = DateTime.Now.ToOADate
        For i As Integer = 0 To Gasmaster.Channels - 1
            Dim p As New DataPoint
            p.IsEmpty = True
            p.XValue = CurrentTime
            chrtGas.Series(i).Points.Add(p)
            chrtRaw.Series(i).Points.Add(New DataPoint With {.IsEmpty = True, .XValue = CurrentTime})
        Next
    End Sub

    ''' <summary>
    ''' Each chart's Y range starts at -5..10 and only widens for non-empty points inside the
    ''' current X window, so the axis never shrinks below that span.
    ''' </summary>
    Public Sub ResizeAxes(Optional ByVal force As Boolean = False)
        For j = 1 To 2
            Dim targetChart As Chart = Nothing
            Select Case j
                Case 1
                    targetChart = chrtGas
                Case 2
                    targetChart = chrtRaw
            End Select
            Dim dirty As Boolean = False
            Dim ymin As Double = -5
            Dim ymax As Double = 10

            For Each sr In targetChart.Series
                For Each p In sr.Points
                    If (p.XValue >= xMin) AndAlso (p.XValue <= xMax) AndAlso (Not p.IsEmpty) Then
                        dirty = True
                        Dim v As Double = p.YValues(0)
                        If v > ymax Then
                            ymax = v
                        End If
                        If v < ymin Then
                            ymin = v
                        End If
                    End If
                Next
            Next

            If ymin = 65535 Then ymin = 0
            If ymax = 0 Then ymax = 0

            'Round to nearest 10
            Dim Remainder = ymax Mod 10
            ' Always adds headroom: ymax 23 has remainder 3 and becomes 30, and ymax 10 becomes
            ' 20.
            ymax += 10 - Remainder

            'Round to nearest 5
            Dim rMod = ymin Mod 5
            ' VB Mod keeps the sign, so for ymin -7 rMod is -2 and ymin becomes -10; for ymin -5
            ' it becomes -10.
            ymin -= 5 + rMod

            ' Unless forced, the previous range is kept when no visible data exists, and any
            ' exception from setting the range is only written to the console.
            If dirty Or force Then
                Try
                    targetChart.ChartAreas(0).AxisY.Maximum = ymax
                    targetChart.ChartAreas(0).AxisY.Minimum = ymin
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End If
        Next
    End Sub

    Private Sub chkGas_Click(sender As Object, e As EventArgs) Handles chkGas.CheckedChanged
        SetChart(sender)
    End Sub

    Private Sub chkADC_Click(sender As Object, e As EventArgs) Handles chkADC.CheckedChanged
        SetChart(sender)
    End Sub

    Private Sub chkmA_Click(sender As Object, e As EventArgs)
        SetChart(sender)
    End Sub

    ''' <summary>
    ''' Makes the check buttons behave like radio buttons: the sender becomes the only checked
    ''' button, is disabled so it cannot be unchecked, and its chart is the only one shown.
    ''' </summary>
    Private Sub SetChart(sender As CheckButton)
        If (IsInit) Then
            Return
        End If
        IsInit = True

        chkADC.Enabled = (Not sender Is chkADC)
        chkGas.Enabled = (Not sender Is chkGas)

        chkADC.Checked = (sender Is chkADC)
        chkGas.Checked = (sender Is chkGas)

        chrtRaw.Visible = (sender Is chkADC)
        chrtGas.Visible = (sender Is chkGas)

        IsInit = False
    End Sub

End Class
