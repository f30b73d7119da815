' Paints a name card that shows its Text property: a grey backdrop, then a body shaped as a
' rectangle with a rounded bottom, filled with one 20-degree gradient taken across the whole
' control, and the text centred in grey on top. All drawing happens in OnPaint and is recomputed
' from the current size on each paint.
Option Explicit On
Option Strict On
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Renriren.Controls

Public Class GasMonitorCardName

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
        Dim Rect1 As New Rectangle(2, CInt(Me.Height - Me.Width / 2), Me.Width - 4, CInt(Me.Width / 2 - 1))
        ' Rect2 ends at Height - Width/4, which is the vertical centre of Rect1, so the rectangle
        ' covers the ellipse's top half and only its rounded lower half shows; for Width 60 and
        ' Height 100, Rect1 spans y 70 to 99 and Rect2 ends at 85.
        Dim Rect2 As New Rectangle(2, 0, Me.Width - 4, CInt(Me.Height - Me.Width / 4))
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        'draw background
        Using BackBrush As New SolidBrush(GasMonitorScreenControl.GasMonitorGrey)
            e.Graphics.FillRectangle(BackBrush, MyBase.DisplayRectangle)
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
            e.Graphics.FillRectangle(Br, Rect2)
        End Using

        'Label text
        Using textBrush As New SolidBrush(GasMonitorScreenControl.GasMonitorGrey)
            Dim textSize As SizeF = e.Graphics.MeasureString(Text, Me.Font)
            ' Centres the text on both axes by subtracting half its measured size from the
            ' control's midpoint.
            Dim P As New Point(CInt(Me.Width / 2 - textSize.Width / 2), CInt(Me.Height / 2 - textSize.Height / 2))
            e.Graphics.DrawString(Text, Me.Font, textBrush, P)
        End Using
    End Sub
End Class
