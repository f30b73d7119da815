' Stand-in for the chart control's named elements, their collections, titles and option enums
' (System.Windows.Forms.DataVisualization.Charting), holding only what PanelsPro sets.
Imports System.Collections.ObjectModel

''' <summary>
''' A chart part found by name in its chart's collections; changes to it repaint the chart.
''' </summary>
Public MustInherit Class ChartNamedElement
    Public Property Name As String = ""

    ''' <summary>The chart whose collection holds this element, Nothing while loose.</summary>
    Friend Property Chart As Chart

    Friend Sub Invalidate()
        If Chart IsNot Nothing Then Chart.Invalidate()
    End Sub
End Class

''' <summary>
''' Elements of one kind in a chart, by position or by name; adding or removing repaints the chart.
''' </summary>
Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
    Inherits Collection(Of T)

    Private ReadOnly Owner As Chart

    Friend Sub New(owner As Chart)
        Me.Owner = owner
    End Sub

    ''' <summary>The element with that name; throws when there is none.</summary>
    Default Public Overloads ReadOnly Property Item(name As String) As T
        Get
            For Each el In Me
                If el.Name = name Then Return el
            Next
            Throw New ArgumentException("No chart element named '" & name & "'.", NameOf(name))
        End Get
    End Property

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        MyBase.InsertItem(index, item)
        item.Chart = Owner
        Owner.Invalidate()
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
        Me(index).Chart = Nothing
        MyBase.RemoveItem(index)
        Owner.Invalidate()
    End Sub
End Class

''' <summary>
''' Text drawn centred above the chart areas, one line per title in the order added.
''' </summary>
Public Class Title
    Inherits ChartNamedElement

    Public Property Text As String = ""
    Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8.0F)
    Public Property ForeColor As Color = Color.Black
End Class

''' <summary>How a series is drawn: only as a line through its points.</summary>
Public Enum SeriesChartType
    Line
End Enum

''' <summary>Time: the X values are OLE Automation dates and are labelled as times.</summary>
Public Enum ChartValueType
    Auto
    Time
End Enum

''' <summary>VariableCount: the number of axis intervals follows the axis length.</summary>
Public Enum IntervalAutoMode
    FixedCount
    VariableCount
End Enum

''' <summary>Number: the axis steps as plain numbers even when it holds times.</summary>
Public Enum DateTimeIntervalType
    Auto
    Number
End Enum
