' Paints a horizontal pill-shaped section: a grey backdrop, then a circle at each end joined by a
' rectangle, all filled with one 20-degree gradient taken across the whole control. The circles
' are sized from Height and the rectangle stretches with Width, so the control is laid out to be
' wider than tall.
Option Explicit On
Option Strict On
Imports System.Drawing.Drawing2D
Imports Renriren.Controls

Public Class GasMonitorGasCardFaultSection
    Inherits Renriren.Controls.Panel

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
        Dim Rect1 As New Rectangle(2, 2, Me.Height - 4, Me.Height - 4)
        Dim Rect2 As New Rectangle(Me.Width - Me.Height, 2, Me.Height - 4, Me.Height - 4)
        ' For Width 100 and Height 20, Rect1 is (2,2,16,16) centred at x 10, Rect2 is (80,2,16,16)
        ' centred at x 88, and Rect3 runs from x 8 to 88, closing the gap between the two circles.
        Dim Rect3 As New Rectangle(CInt(Me.Height / 2 - 2), 2, Me.Width - Me.Height, Me.Height - 4)
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        'draw background
        Using BackBrush As New SolidBrush(GasMonitorScreenControl.GasMonitorGrey)
            e.Graphics.FillRectangle(BackBrush, MyBase.DisplayRectangle)
        End Using


        Using B As New SolidBrush(GasMonitorScreenControl.GasMonitorBackground)
        End Using


        Dim BackRect As Rectangle = MyBase.DisplayRectangle
        Dim MidColor As Color = GasMonitorScreenControl.GasMonitorBackground
        Dim InnerColor As Color = Brighten(GasMonitorScreenControl.GasMonitorBackground, 1.5)
        Dim BorderBlend As New ColorBlend()
        BorderBlend.Colors = {InnerColor, MidColor}
        BorderBlend.Positions = {0.0F, 1.0F}
        Using Br As New LinearGradientBrush(BackRect, Color.Black, Color.Black, 20)
            Br.InterpolationColors = BorderBlend
            e.Graphics.FillEllipse(Br, Rect1)
            e.Graphics.FillEllipse(Br, Rect2)
            e.Graphics.FillRectangle(Br, Rect3)

        End Using

    End Sub
End Class
