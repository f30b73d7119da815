' Stand-in for the chart control's plot area and axes
' (System.Windows.Forms.DataVisualization.Charting.ChartArea, Axis, LabelStyle, Grid, TickMark).

''' <summary>
''' A plot box with an X axis below and a Y axis to the left; draws the series whose ChartArea
''' names it.
''' </summary>
Public Class ChartArea
    Inherits ChartNamedElement

    Public Sub New()
        AxisX = New Axis(Me)
        AxisY = New Axis(Me)
    End Sub

    Public ReadOnly Property AxisX As Axis
    Public ReadOnly Property AxisY As Axis
    ''' <summary>Fill of the plot box.</summary>
    Public Property BackColor As Color = Color.Empty
    ''' <summary>Frame around the plot box.</summary>
    Public Property BorderColor As Color = Color.Black

    ''' <summary>The X axis, then the Y axis.</summary>
    Public ReadOnly Property Axes As Axis()
        Get
            Return {AxisX, AxisY}
        End Get
    End Property
End Class

''' <summary>
''' One axis. While Minimum or Maximum is NaN (until set), that end follows the values plotted.
''' Labels, grid lines and tick marks are put at a round interval: about five of them, or with
''' IntervalAutoMode.VariableCount one per 50 pixels (70 along X); on a time axis the interval is
''' a round number of seconds, minutes or hours.
''' </summary>
Public Class Axis
    Private ReadOnly Area As ChartArea
    Private _minimum As Double = Double.NaN
    Private _maximum As Double = Double.NaN

    Friend Sub New(area As ChartArea)
        Me.Area = area
    End Sub

    Public Property Minimum As Double
        Get
            Return _minimum
        End Get
        Set(value As Double)
            If value.Equals(_minimum) Then Return
            _minimum = value
            Area.Invalidate()
        End Set
    End Property

    Public Property Maximum As Double
        Get
            Return _maximum
        End Get
        Set(value As Double)
            If value.Equals(_maximum) Then Return
            _maximum = value
            Area.Invalidate()
        End Set
    End Property

    ''' <summary>Text drawn along the axis, beside its labels.</summary>
    Public Property Title As String = ""
    Public Property TitleForeColor As Color = Color.Black
    Public Property LineColor As Color = Color.Black
    Public Property IntervalAutoMode As IntervalAutoMode = IntervalAutoMode.FixedCount
    Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto
    ''' <summary>Label font fitting is not done: labels use LabelStyle.Font as set.</summary>
    Public Property IsLabelAutoFit As Boolean = True
    Public Property LabelAutoFitMaxFontSize As Integer = 10
    Public ReadOnly Property LabelStyle As New LabelStyle
    Public ReadOnly Property MajorGrid As New Grid With {.Enabled = True}
    Public ReadOnly Property MinorGrid As New Grid
    Public ReadOnly Property MajorTickMark As New TickMark With {.Enabled = True}

    ''' <summary>
    ''' The drawn range: Minimum and Maximum where set, else the lowest and highest of values
    ''' (0 to 1 without any); widened by one when it would be empty or reversed.
    ''' </summary>
    Friend Function GetRange(values As IEnumerable(Of Double)) As Double()
        Dim min = Minimum, max = Maximum
        If Double.IsNaN(min) Then min = If(values.Any(), values.Min(), If(Double.IsNaN(max), 0.0, max - 1))
        If Double.IsNaN(max) Then max = If(values.Any(), values.Max(), min + 1)
        If max <= min Then max = min + 1
        Return {min, max}
    End Function

    ''' <summary>The label interval over min..max for an axis length pixels long.</summary>
    Friend Function GetInterval(min As Double, max As Double, length As Integer, pixelsPerLabel As Integer, isTime As Boolean) As Double
        Dim count = If(IntervalAutoMode = IntervalAutoMode.VariableCount, Math.Max(2, length \ pixelsPerLabel), 5)
        Dim raw = (max - min) / count
        If isTime AndAlso IntervalType <> DateTimeIntervalType.Number Then
            Dim seconds = raw * 86400
            For Each s In {1, 2, 5, 10, 15, 30, 60, 120, 300, 600, 900, 1800, 3600, 7200, 21600, 43200, 86400}
                If seconds <= s Then Return If(seconds < 1, RoundStep(raw), s / 86400.0)
            Next
        End If
        Return RoundStep(raw)
    End Function

    ''' <summary>1, 2 or 5 times a power of ten, at least raw.</summary>
    Private Shared Function RoundStep(raw As Double) As Double
        Dim p = Math.Pow(10, Math.Floor(Math.Log10(raw)))
        Dim f = raw / p
        Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * p
    End Function

    ''' <summary>The multiples of interval from min to max.</summary>
    Friend Shared Function GetTicks(min As Double, max As Double, interval As Double) As List(Of Double)
        Dim ticks As New List(Of Double)
        Dim v = Math.Ceiling(min / interval - 0.000000001) * interval
        While v <= max + interval * 0.000000001 AndAlso ticks.Count < 1000
            ticks.Add(v)
            v += interval
        End While
        Return ticks
    End Function

    ''' <summary>A label: a time of day on a time axis, else the number, both in LabelStyle.Format when set.</summary>
    Friend Function FormatLabel(value As Double, isTime As Boolean) As String
        If isTime Then
            If value < -657434 OrElse value > 2958465 Then Return ""
            Return DateTime.FromOADate(value).ToString(If(LabelStyle.Format = "", "T", LabelStyle.Format))
        End If
        Return Math.Round(value, 10).ToString(LabelStyle.Format)
    End Function
End Class

''' <summary>How the labels of an axis look; Angle turns them (90 reads downwards).</summary>
Public Class LabelStyle
    Public Property Angle As Integer
    Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8.0F)
    Public Property Format As String = ""
    Public Property ForeColor As Color = Color.Black
End Class

''' <summary>Lines across the plot box at each label (major) or at each fifth of the interval (minor).</summary>
Public Class Grid
    Public Property Enabled As Boolean
    Public Property LineColor As Color = Color.Black
End Class

''' <summary>Short strokes outside the plot box at each label.</summary>
Public Class TickMark
    Inherits Grid
End Class
