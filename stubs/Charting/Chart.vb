' Stand-in for the chart control (System.Windows.Forms.DataVisualization.Charting.Chart): plain
' GDI+ drawing of titles, axis boxes and line series; no 3D, legends or point labels.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' Draws its titles one under another at the top, then its chart areas stacked in the rest of the
''' control; each area shows the line series that name it (or, naming none, the first area).
''' </summary>
Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    ''' <summary>Line colours of series whose Color is Color.Empty, by the series' position.</summary>
    Private Shared ReadOnly Palette As Color() = {Color.RoyalBlue, Color.OrangeRed, Color.ForestGreen, Color.Goldenrod, Color.MediumOrchid, Color.DarkCyan, Color.Firebrick, Color.SlateGray}

    Private Initializing As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
        Series = New ChartNamedElementCollection(Of Series)(Me)
        Titles = New ChartNamedElementCollection(Of Title)(Me)
    End Sub

    Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
    Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
    Public ReadOnly Property Titles As ChartNamedElementCollection(Of Title)
    ''' <summary>When set, an error while drawing leaves the chart part-drawn instead of throwing.</summary>
    Public Property SuppressExceptions As Boolean

    ''' <summary>Nothing is drawn from BeginInit until EndInit.</summary>
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        Initializing = True
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        Initializing = False
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Initializing Then Return
        Try
            Draw(e.Graphics)
        Catch ex As Exception When SuppressExceptions
        End Try
    End Sub

    Private Sub Draw(g As Graphics)
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim r = Rectangle.Inflate(ClientRectangle, -4, -4)
        For Each t In Titles
            Dim size = g.MeasureString(t.Text, t.Font)
            Using b As New SolidBrush(t.ForeColor)
                g.DrawString(t.Text, t.Font, b, r.Left + (r.Width - size.Width) / 2, r.Top)
            End Using
            r.Y += CInt(size.Height) : r.Height -= CInt(size.Height)
        Next
        If ChartAreas.Count = 0 Then Return
        Dim h = r.Height \ ChartAreas.Count
        For i = 0 To ChartAreas.Count - 1
            DrawArea(g, ChartAreas(i), New Rectangle(r.X, r.Y + i * h, r.Width, h))
        Next
    End Sub

    Private Sub DrawArea(g As Graphics, area As ChartArea, r As Rectangle)
        Dim shown = Series.Where(Function(s) s.ChartArea = area.Name OrElse (s.ChartArea = "" AndAlso area Is ChartAreas(0))).ToList()
        Dim isTime = shown.Any(Function(s) s.XValueType = ChartValueType.Time)
        Dim pts = shown.SelectMany(Function(s) s.Points).Where(Function(p) Not p.IsEmpty)
        Dim xr = area.AxisX.GetRange(pts.Select(Function(p) p.XValue))
        Dim yr = area.AxisY.GetRange(pts.Select(Function(p) p.YValues(0)))
        Dim xStep = area.AxisX.GetInterval(xr(0), xr(1), r.Width, 70, isTime)
        Dim yStep = area.AxisY.GetInterval(yr(0), yr(1), r.Height, 50, False)
        Dim xTicks = Axis.GetTicks(xr(0), xr(1), xStep)
        Dim yTicks = Axis.GetTicks(yr(0), yr(1), yStep)
        Dim xLabels = xTicks.Select(Function(v) area.AxisX.FormatLabel(v, isTime)).ToList()
        Dim yLabels = yTicks.Select(Function(v) area.AxisY.FormatLabel(v, False)).ToList()

        ' Room for the labels: left for the Y labels and title, below for the X labels (upright or turned).
        Dim xFont = area.AxisX.LabelStyle.Font, yFont = area.AxisY.LabelStyle.Font
        Dim left = If(yLabels.Count = 0, 0, yLabels.Max(Function(l) g.MeasureString(l, yFont).Width)) + 8
        If area.AxisY.Title <> "" Then left += g.MeasureString(area.AxisY.Title, yFont).Height
        Dim turned = Math.Abs(area.AxisX.LabelStyle.Angle) >= 45
        Dim bottom = If(xLabels.Count = 0, 0, xLabels.Max(Function(l) If(turned, g.MeasureString(l, xFont).Width, g.MeasureString(l, xFont).Height))) + 8
        Dim plot As New Rectangle(r.X + CInt(left), r.Y + 6, r.Width - CInt(left) - 10, r.Height - CInt(bottom) - 6)
        If plot.Width < 2 OrElse plot.Height < 2 Then Return

        Dim px = Function(x As Double) CSng(plot.Left + (x - xr(0)) / (xr(1) - xr(0)) * plot.Width)
        Dim py = Function(y As Double) CSng(plot.Bottom - (y - yr(0)) / (yr(1) - yr(0)) * plot.Height)

        Using b As New SolidBrush(area.BackColor)
            g.FillRectangle(b, plot)
        End Using
        ' Grid lines: minor first, major over them.
        For Each grid In {area.AxisX.MinorGrid, area.AxisY.MinorGrid, area.AxisX.MajorGrid, area.AxisY.MajorGrid}
            If Not grid.Enabled Then Continue For
            Dim onX = grid Is area.AxisX.MinorGrid OrElse grid Is area.AxisX.MajorGrid
            Dim st = If(onX, xStep, yStep) / If(grid Is area.AxisX.MinorGrid OrElse grid Is area.AxisY.MinorGrid, 5, 1)
            Using pen As New Pen(grid.LineColor)
                For Each v In Axis.GetTicks(If(onX, xr(0), yr(0)), If(onX, xr(1), yr(1)), st)
                    If onX Then g.DrawLine(pen, px(v), plot.Top, px(v), plot.Bottom) Else g.DrawLine(pen, plot.Left, py(v), plot.Right, py(v))
                Next
            End Using
        Next

        ' Tick marks and labels.
        Using xTick As New Pen(area.AxisX.MajorTickMark.LineColor), yTick As New Pen(area.AxisY.MajorTickMark.LineColor),
              xBrush As New SolidBrush(area.AxisX.LabelStyle.ForeColor), yBrush As New SolidBrush(area.AxisY.LabelStyle.ForeColor)
            For i = 0 To yTicks.Count - 1
                Dim y = py(yTicks(i))
                If area.AxisY.MajorTickMark.Enabled Then g.DrawLine(yTick, plot.Left - 4, y, plot.Left, y)
                Dim size = g.MeasureString(yLabels(i), yFont)
                g.DrawString(yLabels(i), yFont, yBrush, plot.Left - 5 - size.Width, y - size.Height / 2)
            Next
            For i = 0 To xTicks.Count - 1
                Dim x = px(xTicks(i))
                If area.AxisX.MajorTickMark.Enabled Then g.DrawLine(xTick, x, plot.Bottom, x, plot.Bottom + 4)
                Dim size = g.MeasureString(xLabels(i), xFont)
                Dim state = g.Save()
                g.TranslateTransform(x, plot.Bottom + 5)
                If turned Then
                    ' Any label angle of 45 or more either way turns the label a full 90 degrees
                    ' clockwise, and smaller angles leave it upright, where the library Chart
                    ' turns labels by the Angle given.
                    g.RotateTransform(90)
                    g.DrawString(xLabels(i), xFont, xBrush, 0, -size.Height / 2)
                Else
                    g.DrawString(xLabels(i), xFont, xBrush, -size.Width / 2, 0)
                End If
                g.Restore(state)
            Next
        End Using
        If area.AxisY.Title <> "" Then
            Dim size = g.MeasureString(area.AxisY.Title, yFont)
            Dim state = g.Save()
            g.TranslateTransform(r.Left, plot.Top + (plot.Height + size.Width) / 2)
            g.RotateTransform(-90)
            Using b As New SolidBrush(area.AxisY.TitleForeColor)
                g.DrawString(area.AxisY.Title, yFont, b, 0, 0)
            End Using
            g.Restore(state)
        End If

        ' The series, clipped to the plot box; an empty point breaks the line.
        g.SetClip(plot)
        ' Every shown series is drawn as a line, whatever its chart type, where the library Chart
        ' draws each series in the style its ChartType names.
        For Each s In shown
            ' A series with no colour takes one from this fixed list by its position among all
            ' series, not from the library Chart's Palette setting.
            Dim colour = If(s.Color.IsEmpty, Palette(Series.IndexOf(s) Mod Palette.Length), s.Color)
            If colour.A = 0 OrElse s.Points.Count < 2 Then Continue For
            For Each pass In {1, 0}
                If pass = 1 AndAlso (s.ShadowOffset = 0 OrElse s.ShadowColor.A = 0) Then Continue For
                Dim d = pass * s.ShadowOffset
                Using pen As New Pen(If(pass = 1, s.ShadowColor, colour), Math.Max(1, s.BorderWidth)) With {.StartCap = LineCap.Round, .EndCap = LineCap.Round}
                    For i = 1 To s.Points.Count - 1
                        Dim a = s.Points(i - 1), b = s.Points(i)
                        If a.IsEmpty OrElse b.IsEmpty Then Continue For
                        If (a.XValue < xr(0) AndAlso b.XValue < xr(0)) OrElse (a.XValue > xr(1) AndAlso b.XValue > xr(1)) Then Continue For
                        g.DrawLine(pen, px(a.XValue) + d, py(a.YValues(0)) + d, px(b.XValue) + d, py(b.YValues(0)) + d)
                    Next
                End Using
            Next
        Next
        g.ResetClip()

        ' The axis lines, and the frame in the area's border colour.
        Using frame As New Pen(area.BorderColor), xLine As New Pen(area.AxisX.LineColor), yLine As New Pen(area.AxisY.LineColor)
            g.DrawRectangle(frame, plot)
            g.DrawLine(xLine, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            g.DrawLine(yLine, plot.Left, plot.Top, plot.Left, plot.Bottom)
        End Using
    End Sub
End Class
