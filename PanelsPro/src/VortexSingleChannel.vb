''' <summary>
''' Draws a fixed 34x150 channel strip and hosts three child LEDs at fixed points: two red alarm
''' lights and one orange fault light. The body is two circles joined by a filler rectangle; at
''' width 34 the circles are 33x33, the bottom one starts at y=115, and the filler covers y=17 to
''' 132. The header circle is clipped to its top half and then extended by an 8-pixel bar. The
''' header text is drawn near the top and the channel number near the bottom. Each alarm and fault
''' property maps straight onto its LED's Enabled flag, and every setter calls Refresh so the change
''' shows at once.
''' </summary>
Public Class VortexSingleChannel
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

        Size = New Size(34, 150)
        MaximumSize = Size
        MinimumSize = Size

        AlarmOneLED.LEDColour = Color.Red
        AlarmTwoLED.LEDColour = Color.Red
        FaultLED.LEDColour = Color.Orange

        AlarmOneLED.Location = New Point(5, 40)
        AlarmTwoLED.Location = New Point(5, 64)
        FaultLED.Location = New Point(5, 96)

        AlarmOneLED.Size = New Size(24, 24)
        AlarmTwoLED.Size = New Size(24, 24)
        FaultLED.Size = New Size(24, 24)

        AlarmOneLED.BackColor = Color.Transparent
        AlarmTwoLED.BackColor = Color.Transparent
        FaultLED.BackColor = Color.Transparent

        Controls.Add(AlarmOneLED)
        Controls.Add(AlarmTwoLED)
        Controls.Add(FaultLED)
    End Sub
    Public ReadOnly VortexBGColour As Color = Color.FromArgb(44, 48, 80)
    Public ReadOnly VortexHdrColour As Color = Color.FromArgb(44, 91, 169)
    Public ReadOnly VortexTxtColour As Color = Color.White

    Public Property HeaderText As String
        Get
            Return Header
        End Get
        Set(value As String)
            Header = value
            Refresh()
        End Set
    End Property
    Public Property ChannelIndex As Integer
        Get
            Return Index
        End Get
        Set(value As Integer)
            Index = value
            Refresh()
        End Set
    End Property
    Private Header As String = "CH4"
    Private Index As Integer = 1


    Public Property AlarmOneState As Boolean
        Get
            Return AlarmOneLED.Enabled
        End Get
        Set(value As Boolean)
            AlarmOneLED.Enabled = value
            Refresh()
        End Set
    End Property
    Public Property AlarmTwoState As Boolean
        Get
            Return AlarmTwoLED.Enabled
        End Get
        Set(value As Boolean)
            AlarmTwoLED.Enabled = value
            Refresh()
        End Set
    End Property
    Public Property FaultState As Boolean
        Get
            Return FaultLED.Enabled
        End Get
        Set(value As Boolean)
            FaultLED.Enabled = value
            Refresh()
        End Set
    End Property
    Dim AlarmOneLED As New VortexLED
    Dim AlarmTwoLED As New VortexLED
    Dim FaultLED As New VortexLED
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim rCircleTop As New Rectangle(0, 0, Width - 1, Width - 1)
        Dim rCircleBottom As New Rectangle(0, Height - (Width + 1), Width - 1, Width - 1)
        Dim rFiller As New Rectangle(0, CInt(Width / 2), Width, Height - (Width + 1))

        Dim HDRCircle As New Rectangle(2, 2, Width - 5, Width - 5)
        Dim rTop As New Rectangle(2, 2, Width - 5, CInt((Width - 5) / 2))
        Dim HDRFiller As New Rectangle(2, CInt(Width / 2 - 2), Width - 5, 8)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit

        ' draw background
        Using sb As New SolidBrush(VortexBGColour)
            e.Graphics.FillEllipse(sb, rCircleTop)
            e.Graphics.FillEllipse(sb, rCircleBottom)
            e.Graphics.FillRectangle(sb, rFiller)
        End Using
        ' draw header
        Using sb As New SolidBrush(VortexHdrColour)
            e.Graphics.SetClip(rTop)
            e.Graphics.FillEllipse(sb, HDRCircle)
            e.Graphics.SetClip(ClientRectangle)
            e.Graphics.FillRectangle(sb, HDRFiller)
        End Using
        ' text
        Using sb As New SolidBrush(VortexTxtColour)
            Dim hdrx As Integer = CInt(Width / 2 - e.Graphics.MeasureString(Header, Font).Width / 2)
            Dim chx As Integer = CInt(Width / 2 - e.Graphics.MeasureString(Index.ToString(), Font).Width / 2)
            e.Graphics.DrawString(Header, Font, sb, hdrx, 10)
            e.Graphics.DrawString(Index.ToString(), Font, sb, chx, Height - 20)
        End Using
    End Sub
End Class
