Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' A chart control: its titles on top, then its chart areas one below the other. Each area
    ''' draws a grid with labelled axes and its series as lines (points for the Point type); an
    ''' empty point breaks a line. An axis without Minimum or Maximum takes the range of its points.
    ''' Any change to the areas, series or points repaints the chart, from any thread.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary> Colours of the series that set none, in order. </summary>
        Private Shared ReadOnly Palette As Color() = {Color.RoyalBlue, Color.Firebrick, Color.ForestGreen, Color.DarkOrange,
                                                      Color.Purple, Color.Teal, Color.Goldenrod, Color.HotPink}
        Private Const XIntervals As Integer = 4
        Private Const YIntervals As Integer = 5

        Private Initialising As Boolean

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Titles As New TitleCollection
        Public Property SuppressExceptions As Boolean

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                     ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initialising = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initialising = False
            Redraw()
        End Sub

        Friend Sub Redraw()
            If Initialising OrElse Not IsHandleCreated Then Exit Sub
            If InvokeRequired Then
                BeginInvoke(New MethodInvoker(AddressOf Invalidate))
            Else
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim top As Integer = 0
            For Each t In Titles
                Dim h = CInt(Math.Ceiling(g.MeasureString(t.Text, t.Font).Height))
                Using b As New SolidBrush(t.ForeColor), f As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(t.Text, t.Font, b, New RectangleF(0, top, Width, h), f)
                End Using
                top += h
            Next
            If ChartAreas.Count = 0 Then Exit Sub
            Dim areaHeight = (Height - top) \ ChartAreas.Count
            For i = 0 To ChartAreas.Count - 1
                DrawArea(g, ChartAreas(i), New Rectangle(0, top + i * areaHeight, Width, areaHeight), i = 0)
            Next
        End Sub

        ''' <summary> Draws one area with the series that name it (the first area also takes those naming none). </summary>
        Private Sub DrawArea(g As Graphics, area As ChartArea, r As Rectangle, first As Boolean)
            Dim shown = Series.Where(Function(s) s.ChartArea = area.Name OrElse (first AndAlso s.ChartArea = "")).ToList()
            Dim points = shown.SelectMany(Function(s) s.Points).Where(Function(p) Not p.IsEmpty).ToList()
            Dim isTime = shown.Any(Function(s) s.XValueType = ChartValueType.Time OrElse s.XValueType = ChartValueType.DateTime)

            Dim xMin = area.AxisX.Minimum, xMax = area.AxisX.Maximum
            If Double.IsNaN(xMin) Then xMin = If(points.Count > 0, points.Min(Function(p) p.XValue), 0)
            If Double.IsNaN(xMax) Then xMax = If(points.Count > 0, points.Max(Function(p) p.XValue), xMin + 1)
            If xMax <= xMin Then xMax = xMin + 1
            Dim yMin = area.AxisY.Minimum, yMax = area.AxisY.Maximum
            If Double.IsNaN(yMin) Then yMin = If(points.Count > 0, Math.Min(0, points.Min(Function(p) p.YValues(0))), 0)
            If Double.IsNaN(yMax) Then yMax = If(points.Count > 0, points.Max(Function(p) p.YValues(0)), yMin + 1)
            If yMax < yMin Then
                Dim t = yMax : yMax = yMin : yMin = t
            End If
            If yMax = yMin Then yMax = yMin + 1

            Dim yLabels = Enumerable.Range(0, YIntervals + 1).Select(Function(k) AxisLabel(yMin + k * (yMax - yMin) / YIntervals, area.AxisY, False)).ToList()
            Dim yFont = area.AxisY.LabelStyle.Font, xFont = area.AxisX.LabelStyle.Font
            Dim labelWidth = CInt(yLabels.Max(Function(s) g.MeasureString(s, yFont).Width)) + 6
            Dim titleHeight = If(area.AxisY.Title = "", 0, CInt(g.MeasureString(area.AxisY.Title, yFont).Height))
            Dim plot = Rectangle.FromLTRB(r.Left + labelWidth, r.Top + 8 + titleHeight, r.Right - 12, r.Bottom - CInt(g.MeasureString("0", xFont).Height) - 8)
            If plot.Width < 10 OrElse plot.Height < 10 Then Exit Sub

            Dim px = Function(x As Double) CSng(plot.Left + (x - xMin) / (xMax - xMin) * plot.Width)
            Dim py = Function(y As Double) CSng(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height)

            If Not area.BackColor.IsEmpty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If
            If area.AxisY.Title <> "" Then
                Using b As New SolidBrush(area.AxisY.TitleForeColor)
                    g.DrawString(area.AxisY.Title, yFont, b, r.Left + 2, r.Top + 4)
                End Using
            End If

            ' Grid and labels: the minor grid halves each major interval.
            Using major As New Pen(area.AxisY.MajorGrid.LineColor), minor As New Pen(area.AxisY.MinorGrid.LineColor),
                  b As New SolidBrush(area.AxisY.LabelStyle.ForeColor), f As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                For k = 0 To YIntervals
                    Dim y = plot.Bottom - CSng(k * plot.Height / YIntervals)
                    If area.AxisY.MajorGrid.Enabled Then g.DrawLine(major, plot.Left, y, plot.Right, y)
                    If area.AxisY.MinorGrid.Enabled AndAlso k < YIntervals Then g.DrawLine(minor, plot.Left, y - CSng(plot.Height / YIntervals / 2), plot.Right, y - CSng(plot.Height / YIntervals / 2))
                    g.DrawString(yLabels(k), yFont, b, New RectangleF(r.Left, y - 10, labelWidth - 4, 20), f)
                Next
            End Using
            Using major As New Pen(area.AxisX.MajorGrid.LineColor), minor As New Pen(area.AxisX.MinorGrid.LineColor),
                  b As New SolidBrush(area.AxisX.LabelStyle.ForeColor), f As New StringFormat With {.Alignment = StringAlignment.Center}
                For k = 0 To XIntervals
                    Dim x = plot.Left + CSng(k * plot.Width / XIntervals)
                    If area.AxisX.MajorGrid.Enabled Then g.DrawLine(major, x, plot.Top, x, plot.Bottom)
                    If area.AxisX.MinorGrid.Enabled AndAlso k < XIntervals Then g.DrawLine(minor, x + CSng(plot.Width / XIntervals / 2), plot.Top, x + CSng(plot.Width / XIntervals / 2), plot.Bottom)
                    g.DrawString(AxisLabel(xMin + k * (xMax - xMin) / XIntervals, area.AxisX, isTime), xFont, b, New RectangleF(x - 60, plot.Bottom + 4, 120, 20), f)
                Next
            End Using
            Using p As New Pen(area.AxisX.LineColor)
                g.DrawLine(p, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using
            Using p As New Pen(area.AxisY.LineColor)
                g.DrawLine(p, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using
            If Not area.BorderColor.IsEmpty AndAlso area.BorderColor.A > 0 Then
                Using p As New Pen(area.BorderColor)
                    g.DrawRectangle(p, plot)
                End Using
            End If

            ' The series, clipped to the plot: each run of points between empty ones is one line.
            Dim oldClip = g.Clip
            g.SetClip(plot)
            For i = 0 To shown.Count - 1
                Dim s = shown(i)
                Dim colour = If(s.Color.IsEmpty, Palette(Series.IndexOf(s) Mod Palette.Length), s.Color)
                If colour.A = 0 Then Continue For
                Using p As New Pen(colour, Math.Max(1, s.BorderWidth)), b As New SolidBrush(colour)
                    Dim run As New List(Of PointF)
                    For Each pt In s.Points
                        If pt.IsEmpty Then
                            DrawRun(g, p, b, run, s.ChartType)
                            run.Clear()
                        Else
                            run.Add(New PointF(px(pt.XValue), py(pt.YValues(0))))
                        End If
                    Next
                    DrawRun(g, p, b, run, s.ChartType)
                End Using
            Next
            g.Clip = oldClip
        End Sub

        Private Shared Sub DrawRun(g As Graphics, p As Pen, b As Brush, run As List(Of PointF), type As SeriesChartType)
            If run.Count = 0 Then Exit Sub
            If type = SeriesChartType.Point OrElse run.Count = 1 Then
                For Each pt In run
                    g.FillEllipse(b, pt.X - 2, pt.Y - 2, 4, 4)
                Next
            Else
                g.DrawLines(p, run.ToArray())
            End If
        End Sub

        ''' <summary>
        ''' The label of value v: a time (OLE Automation date) in the axis format, by default
        ''' hours to seconds, or a number in the axis format.
        ''' </summary>
        Private Shared Function AxisLabel(v As Double, axis As Axis, isTime As Boolean) As String
            Try
                If isTime Then Return DateTime.FromOADate(v).ToString(If(axis.LabelStyle.Format = "", "HH:mm:ss", axis.LabelStyle.Format))
                Return v.ToString(If(axis.LabelStyle.Format = "", "0.##", axis.LabelStyle.Format))
            Catch ex As ArgumentException
                Return v.ToString("0.##")
            Catch ex As FormatException
                Return v.ToString("0.##")
            End Try
        End Function

    End Class

End Namespace
