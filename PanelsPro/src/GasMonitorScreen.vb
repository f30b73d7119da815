' Paints a fixed framed screen: the background, two foreground strips near the left and right
' edges, a black panel with a green face inset 5 pixels further, and a 3-pixel outline. Each fill
' covers the ones before, so the order of steps decides what shows.
Imports System.ComponentModel

Public Class GasMonitorScreen
    Inherits Control

#Region "Declarations"

    Dim ScreenBorder As Color = Color.Black
    Dim ScreenColour As Color = Color.ForestGreen

#End Region 'Declarations

#Region "Constructors"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Initialize()
    End Sub

    Private Sub Initialize()

        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or
                            ControlStyles.AllPaintingInWmPaint Or
                            ControlStyles.ResizeRedraw Or
                            ControlStyles.UserPaint Or
                            ControlStyles.SupportsTransparentBackColor,
                            True)

        DoubleBuffered = True

    End Sub

#End Region 'Constructors

    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorBackground)
            e.Graphics.FillRectangle(b, DisplayRectangle)
        End Using

        Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorForeground)
            ' The strips span the full height, but the black panel hides all except their top and
            ' bottom 10 pixels.
            e.Graphics.FillRectangle(b, 20, 0, 40, Height)
            e.Graphics.FillRectangle(b, Width - 60, 0, 40, Height)
        End Using

        Using b As New SolidBrush(ScreenBorder)
            ' With Width 200 and Height 100: panel (10,10,180,80), face (15,15,170,70), outline
            ' (5,5,190,90).
            e.Graphics.FillRectangle(b, 10, 10, Width - 20, Height - 20)
        End Using

        Using b As New SolidBrush(ScreenColour)
            e.Graphics.FillRectangle(b, 15, 15, Width - 30, Height - 30)
        End Using

        Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorBorder)
            Using p As New Pen(b, 3)
                e.Graphics.DrawRectangle(p, 5, 5, Width - 10, Height - 10)
            End Using
        End Using

    End Sub


End Class
