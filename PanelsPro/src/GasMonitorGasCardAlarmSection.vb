' Paints a rounded backing shape: two flattened ellipses at the top and bottom ends joined by a
' rectangle, all filled with one gradient over a grey background. It draws no lamps or text of its
' own. Its geometry follows Width and Height on every paint.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Partial Public Class GasMonitorGasCardAlarmSection
    Inherits Renriren.Controls.Panel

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

#Region " Control Drawing "

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The ends are ellipses of height Width/2; with Width 40 and Height 120 they are
        ' (2,0,36,20) and (2,100,36,19), and MaskRec (2,10,36,100) covers y 10 to 110, from the
        ' top ellipse's middle to about the bottom one's, which closes the outline.
        Dim AlarmRec As New Rectangle(2, 0, Me.Width - 4, Me.Width / 2)
        Dim FaultRec As New Rectangle(2, Me.Height - Me.Width / 2, Me.Width - 4, Me.Width / 2 - 1)
        Dim MaskRec As New Rectangle(2, Me.Width / 4, Me.Width - 4, Me.Height - (Me.Width / 2))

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

            Using bAlarm As New Drawing2D.LinearGradientBrush(rec, Color.Black, Color.Black, 120.0F)
                bAlarm.InterpolationColors = cb

                .FillEllipse(bAlarm, AlarmRec)
                .FillEllipse(bAlarm, FaultRec)
                .FillRectangle(bAlarm, MaskRec)
            End Using
        End With

    End Sub

#End Region

End Class
