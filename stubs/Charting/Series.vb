' Stand-in for the chart control's series and data points
' (System.Windows.Forms.DataVisualization.Charting.Series, DataPoint, DataPointCollection).
Imports System.Collections.ObjectModel

''' <summary>
''' One line of points drawn in the chart area named by ChartArea. A Color of Color.Empty takes
''' the chart's palette colour for the series' position; Color.Transparent hides the line.
''' </summary>
Public Class Series
    Inherits ChartNamedElement

    Private _color As Color = Color.Empty

    Public Sub New()
        Points = New DataPointCollection(Me)
    End Sub

    Public ReadOnly Property Points As DataPointCollection
    Public Property ChartArea As String = ""
    Public Property ChartType As SeriesChartType = SeriesChartType.Line
    Public Property XValueType As ChartValueType = ChartValueType.Auto
    ''' <summary>Width of the line in pixels.</summary>
    Public Property BorderWidth As Integer = 1
    Public Property BorderColor As Color = Color.Empty
    ''' <summary>The line is drawn a second time ShadowOffset pixels down and right in this colour, underneath.</summary>
    Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
    Public Property ShadowOffset As Integer
    ''' <summary>Colour of point labels (none are drawn).</summary>
    Public Property LabelForeColor As Color = Color.Black

    Public Property Color As Color
        Get
            Return _color
        End Get
        Set(value As Color)
            _color = value
            Invalidate()
        End Set
    End Property
End Class

''' <summary>
''' One point: X (an OLE Automation date on a time axis) and Y. An empty point draws nothing and
''' breaks the line.
''' </summary>
Public Class DataPoint
    Public Property XValue As Double
    Public Property YValues As Double() = {0.0}
    Public Property IsEmpty As Boolean
End Class

''' <summary>
''' The points of one series in the order added; any change repaints the chart.
''' </summary>
Public Class DataPointCollection
    Inherits Collection(Of DataPoint)

    Private ReadOnly Owner As Series

    Friend Sub New(owner As Series)
        Me.Owner = owner
    End Sub

    ''' <summary>Adds a point at (x, y) and returns its index.</summary>
    Public Function AddXY(xValue As Double, yValue As Double) As Integer
        Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
        Return Count - 1
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
        MyBase.InsertItem(index, item)
        Owner.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Owner.Invalidate()
    End Sub
End Class
