' Draws a vertical capsule holding two round lamps, the upper driven by Alarm1 and the lower by
' Alarm2. Each setter stores its flag and calls Refresh, so the control repaints at once and
' OnPaint reads the flags back to pick each lamp's red shade. Every shape is computed from Width
' and Height on each paint, and the ResizeRedraw style set at construction repaints when they
' change.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Partial Public Class GasMonitorFlamCardAlarm
    Inherits System.Windows.Forms.Control

#Region " Private Variables "

    Private _Alarm1 As Boolean = False
    Private _Alarm2 As Boolean = False

#End Region

#Region " Properties "

    Public Property Alarm1() As Boolean
        Get
            Return _Alarm1
        End Get
        Set(ByVal Value As Boolean)
            _Alarm1 = Value
            Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Declared without a type, so it is Object; the setter runs the value through CBool, so
    ''' anything CBool accepts (such as 1 or "True") is stored, and a value it cannot convert throws
    ''' InvalidCastException before the flag or display changes.
    ''' </summary>
    Public Property Alarm2
        Get
            Return _Alarm2
        End Get
        Set(ByVal Value)
            _Alarm2 = CBool(Value)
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
        ' UserPaint with AllPaintingInWmPaint skips the separate background erase, which is why
        ' OnPaint starts by filling the whole area itself.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or _
         ControlStyles.OptimizedDoubleBuffer Or _
         ControlStyles.ResizeRedraw Or _
         ControlStyles.SupportsTransparentBackColor Or _
         ControlStyles.UserPaint, True)

        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Wells are squares of side Width-4; with Width 20 and Height 60 they are (2,0,16,16) and
        ' (2,38,16,16), and MaskRec (2,10,16,38) bridges the upper well's middle to just past the
        ' lower's, joining them into one capsule. The / operator yields Double, which the
        ' Rectangle argument rounds to Integer, so a Width of 21 gives 10.
        Dim AlarmRec1 As New Rectangle(2, 0, Me.Width - 4, Me.Width - 4)
        Dim AlarmRec2 As New Rectangle(2, Me.Height - Me.Width - 2, Me.Width - 4, Me.Width - 4)
        Dim MaskRec As New Rectangle(2, Me.Width / 2, Me.Width - 4, Me.Height - Me.Width - 2)

        ' Faces are inset 2 pixels on every side of their wells and share their centres, leaving a
        ' ring of capsule gradient around each lamp.
        Dim FaceRec1 As New Rectangle(4, 2, Me.Width - 8, Me.Width - 8)
        Dim FaceRec2 As New Rectangle(4, Me.Height - Me.Width, Me.Width - 8, Me.Width - 8)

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

            ' The brush spans the whole DisplayRectangle rather than each shape, so wells and mask
            ' read as one continuous gradient; the black end colours are replaced by
            ' InterpolationColors.
            Using b2 As New Drawing2D.LinearGradientBrush(rec, Color.Black, Color.Black, 120.0F)
                b2.InterpolationColors = cb

                .FillEllipse(b2, AlarmRec1)
                .FillEllipse(b2, AlarmRec2)
                .FillRectangle(b2, MaskRec)
            End Using

            Dim clr As Color = Color.Red

            If Alarm1 = False Then
                clr = Renriren.Controls.AppGlobalsModule.Brighten(clr, 0.25)
            End If

            Dim clrStart As Color = Renriren.Controls.AppGlobalsModule.Brighten(clr, 0.5)

            Dim cb2 As New ColorBlend
            cb2.Colors = New Color() {clrStart, clr}
            cb2.Positions = New Single() {0.0F, 1.0F}

            Using bb As New Drawing2D.LinearGradientBrush(FaceRec1, Color.Black, Color.Black, 70.0F)
                bb.InterpolationColors = cb2

                .FillEllipse(bb, FaceRec1)
            End Using

            Dim clr2 As Color = System.Drawing.Color.Silver
            ' The outline falls back to Silver when no theme is active; otherwise it is the
            ' theme's Border colour at alpha 150.
            If AppGlobalsModule.ActiveColourTheme IsNot Nothing Then clr2 = Color.FromArgb(150, AppGlobalsModule.ActiveColourTheme.Border)

            Dim clrA As Color = Color.Red

            If Not Alarm2 Then
                clrA = Renriren.Controls.AppGlobalsModule.Brighten(clrA, 0.25)
            End If

            Dim clrStart2 As Color = Renriren.Controls.AppGlobalsModule.Brighten(clrA, 0.5)

            Dim cb2A As New ColorBlend
            cb2A.Colors = New Color() {clrStart2, clrA}
            cb2A.Positions = New Single() {0.0F, 1.0F}

            Using bb As New Drawing2D.LinearGradientBrush(FaceRec2, Color.Black, Color.Black, 70.0F)
                bb.InterpolationColors = cb2A

                .FillEllipse(bb, FaceRec2)
            End Using

            Using lb As New Pen(clr2)
                .DrawEllipse(lb, FaceRec1)
                .DrawEllipse(lb, FaceRec2)
            End Using
        End With
    End Sub

End Class
