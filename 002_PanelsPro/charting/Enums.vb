Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary> How a series is drawn. The values are the framework's. </summary>
    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Spline = 4
        FastLine = 6
    End Enum

    ''' <summary> What the X or Y values of a series stand for. The values are the framework's. </summary>
    Public Enum ChartValueType
        Auto = 0
        [Double] = 1
        DateTime = 8
        Time = 10
    End Enum

    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum

    Public Enum DateTimeIntervalType
        Auto = 0
        Number = 1
    End Enum

End Namespace
