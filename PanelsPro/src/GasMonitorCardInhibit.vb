' Paints a fixed "Inhibit" card entirely in OnPaint: a grey backdrop, a tall capsule made of a
' small top ellipse, a wide bottom ellipse and a joining rectangle, the caption in the lower part,
' and an orange lamp inside the top ellipse. Most shape sizes come from Width, while Height sets
' where the bottom ellipse, the caption and the end of the joining rectangle fall, so the control
' is laid out to be taller than wide. The disabled state and ActiveColourTheme change only the
' lamp's fill and outline.
Option Explicit On
Option Strict On

Imports System.Drawing.Drawing2D
Imports Renriren.Controls

Public Class GasMonitorCardInhibit

    Inherits Control

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Initialize()
    End Sub
    Private Sub Initialize()
        ' ResizeRedraw matters here because every rectangle in OnPaint is recomputed from the
        ' current size; without it a resize would leave the old geometry on screen.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
        Me.DoubleBuffered = True
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' For Width 60 and Height 120, Rectu is (20,2,20,20), Rectl is (2,90,56,29), Rectc is
        ' (20,11,20,60) and RectMustard is (22,4,16,16), so the lamp sits 2 pixels inside the top
        ' ellipse.
        Dim Rectu As New Rectangle(CInt(Me.Width / 3), 2, CInt(Me.Width / 3), CInt(Me.Width / 3))
        Dim Rectl As New Rectangle(2, CInt(Me.Height - Me.Width / 2), Me.Width - 4, CInt(Me.Width / 2 - 1))
        Dim Rectc As New Rectangle(CInt(Me.Width / 3), CInt(Me.Width / 6) + 1, CInt(Me.Width / 3), CInt(Me.Height / 2))
        Dim RectMustard As New Rectangle(CInt(Me.Width / 3) + 2, 4, CInt(Me.Width / 3) - 4, CInt(Me.Width / 3) - 4)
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
        ' The brush spans the whole DisplayRectangle, so the three body shapes share one 70-degree
        ' gradient rather than each getting its own, and the two black colours are replaced by
        ' InterpolationColors.
        Using Br As New LinearGradientBrush(BackRect, Color.Black, Color.Black, 70)
            Br.InterpolationColors = BorderBlend
            e.Graphics.FillEllipse(Br, Rectu)
            e.Graphics.FillEllipse(Br, Rectl)
            e.Graphics.FillRectangle(Br, Rectc)

           
        End Using

        Using textBrush As New SolidBrush(GasMonitorScreenControl.GasMonitorGrey)
            Dim textSize As SizeF = e.Graphics.MeasureString("Inhibit", Me.Font)
            ' Centres the caption horizontally, shifted 2 pixels right, on the line three quarters
            ' of the way down the control.
            Dim P As New Point(CInt(Me.Width / 2 - textSize.Width / 2 + 2), CInt(3 * (Me.Height / 4) - textSize.Height / 2 + 1))
            e.Graphics.DrawString("Inhibit", Me.Font, textBrush, P)
        End Using

        Dim MustardColor As Color = Color.Orange
        If Me.Enabled = False Then
            MustardColor = Brighten(MustardColor, 0.25)
        End If

        Dim InnerColor2 As Color = Brighten(MustardColor, 0.5)
        Dim BlendMustard As New ColorBlend
        BlendMustard.Colors = {InnerColor2, MustardColor}
        BlendMustard.Positions = {0.0F, 1.0F}
        ' Unlike the body brush, this one is bounded to RectMustard, so the full lamp gradient
        ' runs across the lamp alone.
        Using Br As New LinearGradientBrush(RectMustard, Color.Black, Color.Black, 70)
            Br.InterpolationColors = BlendMustard
            e.Graphics.FillEllipse(Br, RectMustard)

        End Using

        Dim SilverBorderColor As Color = Color.Silver
        If ActiveColourTheme IsNot Nothing Then
            ' Keeps the theme border's RGB but sets alpha to 150, so the lamp outline is partly
            ' see-through.
            SilverBorderColor = System.Drawing.Color.FromArgb(150, ActiveColourTheme.Border)
        End If
        Using P As New Pen(SilverBorderColor)
            e.Graphics.DrawEllipse(P, RectMustard)
        End Using
    End Sub
End Class
