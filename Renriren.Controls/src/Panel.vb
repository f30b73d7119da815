Imports System.Drawing.Drawing2D

''' <summary>
''' A panel that paints its background in one of the theme styles and can draw a border line on any
''' of its four sides. Highlight paints it in the theme's primary colour.
''' </summary>
Public Class Panel
    Inherits System.Windows.Forms.Panel

    ''' <summary>
    ''' Only some values get their own painting below: ThemePanel, Plain, Standard and Solid all
    ''' clear to the theme background, the two gradient styles share one gradient, and None,
    ''' BackColor and Transparent fall through to the base class's painting.
    ''' </summary>
    Public Enum PanelBackgroundStyle
        None
        BackColor
        Solid
        Plain
        Standard
        Transparent
        ThemePanel
        SimpleGradient
        Gradient
        InfoColors
        MainMenu
    End Enum

    ''' <summary>
    ''' The default BackColor style paints through the base class. The four side flags choose which
    ''' border lines are drawn, and _highlight overrides whatever style is set.
    ''' </summary>
    Private _style As PanelBackgroundStyle = PanelBackgroundStyle.BackColor
    Private _top, _bottom, _left, _right, _highlight As Boolean

    Public Sub New()
        ' ResizeRedraw repaints the whole panel on a resize, so the right and bottom border lines
        ' are drawn again at their new edges and are not left at the old ones.
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property BackgroundStyle As PanelBackgroundStyle
        Get
            Return _style
        End Get
        Set(value As PanelBackgroundStyle)
            _style = value
            ' Each setter invalidates so the change shows at the next paint.
            Invalidate()
        End Set
    End Property

    Public Property BorderTop As Boolean
        Get
            Return _top
        End Get
        Set(value As Boolean)
            _top = value
            Invalidate()
        End Set
    End Property

    Public Property BorderBottom As Boolean
        Get
            Return _bottom
        End Get
        Set(value As Boolean)
            _bottom = value
            Invalidate()
        End Set
    End Property

    Public Property BorderLeft As Boolean
        Get
            Return _left
        End Get
        Set(value As Boolean)
            _left = value
            Invalidate()
        End Set
    End Property

    Public Property BorderRight As Boolean
        Get
            Return _right
        End Get
        Set(value As Boolean)
            _right = value
            Invalidate()
        End Set
    End Property

    Public Property Highlight As Boolean
        Get
            Return _highlight
        End Get
        Set(value As Boolean)
            _highlight = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        Dim theme = AppGlobals.ActiveColourTheme
        Dim area = ClientRectangle
        ' With no theme, or with a zero-sized area, the base painting is used. This also keeps the
        ' gradient brush from being built on an empty rectangle, which LinearGradientBrush
        ' rejects.
        If theme Is Nothing OrElse area.Width <= 0 OrElse area.Height <= 0 Then
            MyBase.OnPaintBackground(e)
        ElseIf _highlight Then
            ' Highlight takes precedence over every background style.
            e.Graphics.Clear(theme.Primary)
        Else
            Select Case _style
                Case PanelBackgroundStyle.ThemePanel, PanelBackgroundStyle.Plain, PanelBackgroundStyle.Standard, PanelBackgroundStyle.Solid
                    e.Graphics.Clear(theme.BackGround)
                Case PanelBackgroundStyle.SimpleGradient, PanelBackgroundStyle.Gradient
                    ' The vertical gradient (90 degrees) runs from the theme background at the top
                    ' to Brighten of it at the bottom, with factor 1.4 on dark themes and 0.92 on
                    ' light ones.
                    Using b As New LinearGradientBrush(area, theme.BackGround, theme.BackGround.Brighten(If(theme.IsDark, 1.4F, 0.92F)), 90.0F)
                        e.Graphics.FillRectangle(b, area)
                    End Using
                Case PanelBackgroundStyle.InfoColors
                    e.Graphics.Clear(SystemColors.Info)
                Case PanelBackgroundStyle.MainMenu
                    e.Graphics.Clear(theme.Primary)
                Case Else
                    MyBase.OnPaintBackground(e)
            End Select
        End If
        ' Borders are drawn even without a theme, using SystemColors.ControlDark.
        Dim theBorder = If(theme Is Nothing, SystemColors.ControlDark, theme.Border)
        Using p As New Pen(theBorder)
            ' Edges sit at Width - 1 and Height - 1, the last pixel inside; a 100-wide panel draws
            ' its right line at x = 99.
            If _top Then e.Graphics.DrawLine(p, 0, 0, Width - 1, 0)
            If _bottom Then e.Graphics.DrawLine(p, 0, Height - 1, Width - 1, Height - 1)
            If _left Then e.Graphics.DrawLine(p, 0, 0, 0, Height - 1)
            If _right Then e.Graphics.DrawLine(p, Width - 1, 0, Width - 1, Height - 1)
        End Using
    End Sub

End Class
