' Paints an LED bar from ForeColor: a rectangle filled with a vertical gradient that is ForeColor
' in the middle and a Brighten(…, 0.5) shade at the top and bottom, then outlined in silver or the
' theme border colour at alpha 150. When the control is disabled, ForeColor is first passed
' through Brighten with 0.25 before both shades are derived.
Imports Renriren.Controls
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class GasMonitorGasCardLED

    Inherits Control

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Initialize()
    End Sub
    Private Sub Initialize()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        Me.DoubleBuffered = True
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim SilverBorderColor As Color = Color.Silver
        If ActiveColourTheme IsNot Nothing Then
            SilverBorderColor = System.Drawing.Color.FromArgb(150, ActiveColourTheme.Border)
        End If

        Dim Col As Color = Me.ForeColor
        If Me.Enabled = False Then
            Col = Brighten(Col, 0.25)
        End If
        Dim Cols As Color = Brighten(Col, 0.5)
        Dim Blend As New ColorBlend()
        Blend.Colors = {Cols, Col, Cols}
        Blend.Positions = {0.0F, 0.5F, 1.0F}

        ' One pixel smaller than the control because DrawRectangle covers Width+1 by Height+1
        ' pixels; this keeps the outline's right and bottom edges visible.
        Dim R As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
        Using Br As New LinearGradientBrush(R, Color.Black, Color.Black, 90)
            Br.InterpolationColors = Blend
            e.Graphics.FillRectangle(Br, R)
        End Using

        Using P As New Pen(SilverBorderColor)
            e.Graphics.DrawRectangle(P, R)
        End Using
    End Sub
End Class
