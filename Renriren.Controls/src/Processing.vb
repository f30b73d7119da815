Imports System.Drawing.Drawing2D

''' <summary>
''' A busy indicator: an arc that turns while the control is visible, drawn as a gradient from
''' GradientColorA to GradientColorB, with a second counter-turning arc when Dual is set.
''' DontDraw stops it.
''' </summary>
Public Class Processing
    Inherits Control

    ''' <summary>
    ''' Ticks every 50 ms, and each tick turns the arc 12 degrees, so one full turn takes 30 ticks
    ''' (1.5 s).
    ''' </summary>
    Private WithEvents tmrSpin As New System.Windows.Forms.Timer With {.Interval = 50}
    ''' <summary>
    ''' Start angle in degrees; the Mod in the tick keeps it in steps of 12 from 0 to 348.
    ''' </summary>
    Private _angle As Single

    Public Property DontDraw As Boolean
    Public Property Dual As Boolean
    Public Property GradientColorA As Color = Color.SteelBlue
    Public Property GradientColorB As Color = Color.White
    Public Property GradientColorDualA As Color = Color.SteelBlue
    Public Property GradientColorDualB As Color = Color.White
    Public Property Thickness As Integer = 4

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)
        ' The timer runs only while the control is visible, so a hidden indicator asks for no
        ' repaints.
        tmrSpin.Enabled = Visible
    End Sub

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' Applies the visibility rule again once the handle exists, so the timer matches Visible
        ' from then on.
        tmrSpin.Enabled = Visible
    End Sub

    Private Sub tmrSpin_Tick(sender As Object, e As EventArgs) Handles tmrSpin.Tick
        ' The timer keeps ticking, but the angle stays put and nothing is repainted.
        If DontDraw Then Exit Sub
        ' Example: 348 + 12 = 360, and 360 Mod 360 wraps it to 0.
        _angle = (_angle + 12) Mod 360
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If DontDraw Then Exit Sub
        ' The ring fits the smaller side less one pen width on each side; a 40x30 control with
        ' Thickness 4 gives 30 - 8 = 22.
        Dim size = Math.Min(Width, Height) - Thickness * 2
        ' If the square is no wider than the pen, nothing is drawn.
        If size <= Thickness Then Exit Sub
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' Centres the square; for 40x30 and size 22 it sits at (9, 4).
        Dim r As New Rectangle((Width - size) \ 2, (Height - size) \ 2, size, size)
        DrawArc(e.Graphics, r, _angle, GradientColorA, GradientColorB)
        If Dual Then
            ' The inner ring is inset by two pen widths per side, so 22 shrinks to 22 - 16 = 6,
            ' which is still more than 4 and is drawn.
            Dim inner = Rectangle.Inflate(r, -Thickness * 2, -Thickness * 2)
            ' Using 360 minus the angle makes the inner arc turn the other way.
            If inner.Width > Thickness Then DrawArc(e.Graphics, inner, 360 - _angle, GradientColorDualA, GradientColorDualB)
        End If
    End Sub

    Private Sub DrawArc(g As Graphics, r As Rectangle, start As Single, a As Color, b As Color)
        ' The gradient's angle equals the arc's start, so the colours turn with the arc.
        Using br As New LinearGradientBrush(r, a, b, start)
            Using p As New Pen(br, Thickness)
                ' A 270-degree sweep leaves a quarter-circle gap, which shows the turning.
                g.DrawArc(p, r, start, 270)
            End Using
        End Using
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The timer is disposed only on the managed path, before the base control is disposed.
        If disposing Then tmrSpin.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
