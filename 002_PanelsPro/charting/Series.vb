Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary> The look of a series (and of a point): line colour and width. </summary>
    Public Class DataPointCustomProperties

        Friend Chart As Chart

        Private _Color As Color = Color.Empty
        Public Property Color As Color
            Get
                Return _Color
            End Get
            Set(value As Color)
                _Color = value
                Changed()
            End Set
        End Property

        Public Property BorderColor As Color = Color.Empty
        Public Property LabelForeColor As Color = Color.Black

        Private _BorderWidth As Integer = 1
        Public Property BorderWidth As Integer
            Get
                Return _BorderWidth
            End Get
            Set(value As Integer)
                _BorderWidth = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Redraw()
        End Sub

    End Class

    ''' <summary> One point: an X value and its Y values. An empty point is not drawn. </summary>
    Public Class DataPoint
        Inherits DataPointCustomProperties

        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property IsEmpty As Boolean

    End Class

    ''' <summary> The points of a series, in the order added; any change redraws the chart. </summary>
    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly Owner As Series

        Friend Sub New(owner As Series)
            Me.Owner = owner
        End Sub

        ''' <summary> Adds a point at x with the value y and gives its index. </summary>
        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = {yValue}})
            Return Count - 1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Changed()
        End Sub

    End Class

    ''' <summary> A named list of points drawn in the chart area named by ChartArea. </summary>
    Public Class Series
        Inherits DataPointCustomProperties

        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public Property ShadowColor As Color = Color.Empty
        Public Property ShadowOffset As Integer
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Private ReadOnly Owner As Chart

        Friend Sub New(owner As Chart)
            Me.Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = Owner
            MyBase.InsertItem(index, item)
            Owner.Redraw()
        End Sub

    End Class

End Namespace
