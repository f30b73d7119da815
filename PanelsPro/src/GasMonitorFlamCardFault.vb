' Draws a single orange lamp in a rounded well that runs the length of the control, placed at the
' top or bottom end by Position. The Position setter stores the value and calls Refresh, so
' OnPaint redraws at once with the new layout. The lamp's shade comes from Enabled rather than
' from a flag of its own. Every shape is computed from Width and Height on each paint, and
' ResizeRedraw repaints when they change.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Partial Public Class GasMonitorFlamCardFault
    Inherits System.Windows.Forms.Control

    Public Enum LEDPosition
        Top
        Bottom
    End Enum

#Region " Private Variables "

    Private _Position As LEDPosition = LEDPosition.Top

#End Region

#Region " Properties "

    Public Property Position() As LEDPosition
        Get
            Return _Position
        End Get
        Set(ByVal Value As LEDPosition)
            _Position = Value
            Refresh()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Standard New sub. InitializeComponent is the VS generated sub in the designer file...
    ''' </summary>
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Initialize()
    End Sub

    ''' <summary>
    ''' Set the style and double buffer
    ''' </summary>
    Private Sub Initialize()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or _
         ControlStyles.OptimizedDoubleBuffer Or _
         ControlStyles.ResizeRedraw Or _
         ControlStyles.SupportsTransparentBackColor Or _
         ControlStyles.UserPaint, True)

        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim AlarmRec As Rectangle
        Dim MaskRec As Rectangle
        Dim FaceRec As Rectangle

        ' Top layout: with Width 20 and Height 50 the well is (2,0,16,16), the face (4,2,12,12),
        ' and the mask (2,10,16,40) runs from the well's middle to the bottom edge.
        If Position = LEDPosition.Top Then
            AlarmRec = New Rectangle(2, 0, Me.Width - 4, Me.Width - 4)
            MaskRec = New Rectangle(2, Me.Width / 2, Me.Width - 4, Me.Height - (Me.Width / 2))
            FaceRec = New Rectangle(4, 2, Me.Width - 8, Me.Width - 8)
        Else
            ' Bottom mirrors it: the well (2,32,16,16) ends 2 pixels above the bottom, the face
            ' (4,34,12,12) stays concentric with it, and the mask (2,0,16,40) runs from the top
            ' edge down to the well's middle.
            AlarmRec = New Rectangle(2, Me.Height - Me.Width + 2, Me.Width - 4, Me.Width - 4)
            MaskRec = New Rectangle(2, 0, Me.Width - 4, (Me.Height - Me.Width / 2))
            FaceRec = New Rectangle(4, Me.Height - Me.Width + 4, Me.Width - 8, Me.Width - 8)
        End If

        With e.Graphics
            .SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            'Background
            Using bkback As New SolidBrush(GasMonitorScreenControl.GasMonitorGrey)
                .FillRectangle(bkback, Me.DisplayRectangle)
            End Using

            Dim rec As Rectangle = Me.DisplayRectangle
            Dim colorEnd As Color = GasMonitorScreenControl.GasMonitorBackground
            Dim colorStart As Color = Renriren.Controls.AppGlobalsModule.Brighten(GasMonitorScreenControl.GasMonitorBackground, 1.5)

            Dim cb As New ColorBlend
            cb.Colors = New Color() {colorStart, colorEnd}
            cb.Positions = New Single() {0.0F, 1.0F}

            Using b2 As New Drawing2D.LinearGradientBrush(rec, Color.Black, Color.Black, 120.0F)
                b2.InterpolationColors = cb

                .FillEllipse(b2, AlarmRec)
                .FillRectangle(b2, MaskRec)
            End Using

            Dim clr As Color = Color.Orange

            ' A disabled card has its orange passed through Brighten with 0.25, and the gradient
            ' start below is then derived from whichever shade was chosen.
            If Enabled = False Then
                clr = Renriren.Controls.AppGlobalsModule.Brighten(clr, 0.25)
            End If

            Dim clrStart2 As Color = Renriren.Controls.AppGlobalsModule.Brighten(clr, 0.5)

            Dim cb2 As New ColorBlend
            cb2.Colors = New Color() {clrStart2, clr}
            cb2.Positions = New Single() {0.0F, 1.0F}

            Using bb As New Drawing2D.LinearGradientBrush(FaceRec, Color.Black, Color.Black, 70.0F)
                bb.InterpolationColors = cb2

                .FillEllipse(bb, FaceRec)
            End Using

            Dim clr2 As Color = System.Drawing.Color.Silver
            If AppGlobalsModule.ActiveColourTheme IsNot Nothing Then clr2 = Color.FromArgb(150, AppGlobalsModule.ActiveColourTheme.Border)

            ' The outline is drawn after the face fill so that it sits on top of the face's edge.
            Using lb As New Pen(clr2)
                .DrawEllipse(lb, FaceRec)
            End Using
        End With
    End Sub

End Class
