' Draws a round indicator light filled with a gradient from the fill colour to a lighter tint,
' then outlines it. When Enabled is True the fill is LEDColour itself; when False it is LEDColour
' brightened by 0.25. Toggling Enabled repaints at once.
Imports Renriren.Controls

Public Class VortexLED
    Public Property LEDColour As Color = Color.Firebrick
    Public Sub New()
        InitializeComponent()
        Initialize()
    End Sub
    Private Sub Initialize()
        SetStyle(ControlStyles.UserPaint Or
            ControlStyles.ResizeRedraw Or
            ControlStyles.SupportsTransparentBackColor Or
            ControlStyles.AllPaintingInWmPaint Or
            ControlStyles.OptimizedDoubleBuffer, True)
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)

        Refresh()
    End Sub
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' The circle's diameter comes from Width alone, so Height is ignored; for example, a
        ' 24-wide control gets a 20x20 circle at (2,2).
        Dim rEllipse As New Rectangle(2, 2, Width - 4, Width - 4)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        Dim LEDFill As Color = If(Enabled, LEDColour, Brighten(LEDColour, 0.25))
        Dim LEDNorth As Color = Brighten(LEDFill, 0.5)


        Dim blend As New Drawing2D.ColorBlend With {
            .Colors = {LEDFill, LEDNorth},
            .Positions = {0.0F, 1.0}
        }
        'fill the ellipse with the blended fill
        Using gradient As New Drawing2D.LinearGradientBrush(rEllipse, Color.Black, Color.Black, 70)
            gradient.InterpolationColors = blend
            e.Graphics.FillEllipse(gradient, rEllipse)
        End Using

        'outline
        Dim colOutline As Color = Color.Silver
        ' With a theme present, the outline is the theme border at alpha 150; otherwise it stays
        ' silver.
        If (ActiveColourTheme IsNot Nothing) Then colOutline = Color.FromArgb(150, ActiveColourTheme.Border)
        Using pen As New Pen(colOutline)
            e.Graphics.DrawEllipse(pen, rEllipse)
        End Using
    End Sub
End Class
