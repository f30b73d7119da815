Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class LabelStyle
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property ForeColor As Color = Color.Black
        ''' <summary> A .NET format string for the labels, e.g. "HH:mm:ss" for times. </summary>
        Public Property Format As String = ""
        Public Property Angle As Integer
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Public Property LineColor As Color = Color.Black
    End Class

    ''' <summary>
    ''' An axis of a chart area. Minimum and Maximum are NaN until set: the range then comes from
    ''' the points.
    ''' </summary>
    Public Class Axis

        Friend Area As ChartArea

        Private _Minimum As Double = Double.NaN
        Public Property Minimum As Double
            Get
                Return _Minimum
            End Get
            Set(value As Double)
                _Minimum = value
                If Area IsNot Nothing Then Area.Changed()
            End Set
        End Property

        Private _Maximum As Double = Double.NaN
        Public Property Maximum As Double
            Get
                Return _Maximum
            End Get
            Set(value As Double)
                _Maximum = value
                If Area IsNot Nothing Then Area.Changed()
            End Set
        End Property

        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid With {.Enabled = False}
        Public ReadOnly Property MajorTickMark As New TickMark
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property IntervalAutoMode As IntervalAutoMode = IntervalAutoMode.FixedCount
        Public Property IntervalType As DateTimeIntervalType = DateTimeIntervalType.Auto

    End Class

    ''' <summary> A plotting area with an X and a Y axis; series name it by Name. </summary>
    Public Class ChartArea

        Friend Chart As Chart

        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis

        Public Sub New()
            AxisX.Area = Me
            AxisY.Area = Me
        End Sub

        Public ReadOnly Property Axes As Axis()
            Get
                Return {AxisX, AxisY}
            End Get
        End Property

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Redraw()
        End Sub

    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)

        Private ReadOnly Owner As Chart

        Friend Sub New(owner As Chart)
            Me.Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ChartArea)
            item.Chart = Owner
            MyBase.InsertItem(index, item)
            Owner.Redraw()
        End Sub

    End Class

    ''' <summary> A text shown above the chart areas. </summary>
    Public Class Title
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8.0F)
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class TitleCollection
        Inherits Collection(Of Title)
    End Class

End Namespace
