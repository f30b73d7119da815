' Draws a push button as a pill shape: a full-width circle at the top or bottom end, a rectangle
' running to the other end, and an inner disc whose colour shows the button's state. The mouse
' handlers set Style, whose setter repaints at once, and the Exitted flag lets mouse-up tell
' whether the pointer is still over the control. Colours are read from GasMonitorScreenControl's
' shared fields on every paint.
Imports Renriren.Controls

Public Class GasMonitorButton
    Inherits Control
    Implements IButtonControl

#Region "Constructor"

    Public Sub New()
        ' Set before InitializeComponent, so any Position assigned there afterwards takes
        ' precedence.
        Position = ButtonPosition.Top
        ' This call is required by the designer.
        InitializeComponent()
        Initialize()
    End Sub

    Private Sub Initialize()

        ' UserPaint with AllPaintingInWmPaint leaves all drawing, background included, to OnPaint;
        ' ResizeRedraw is needed because every shape is computed from Width and Height.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or
                            ControlStyles.AllPaintingInWmPaint Or
                            ControlStyles.ResizeRedraw Or
                            ControlStyles.UserPaint Or
                            ControlStyles.SupportsTransparentBackColor,
                            True)

        DoubleBuffered = True

    End Sub


#End Region 'Constructor

#Region "Properties"

    Public Enum ButtonPosition
        Top
        Bottom
    End Enum

    Public Property Position As ButtonPosition
    Private Property Exitted As Boolean = False

    Property DialogResult As DialogResult Implements IButtonControl.DialogResult

    Protected Overridable Property Style As ButtonStyleType

        Get
            ' While disabled the getter reports Disabled whatever _Style holds, so the stored
            ' state shows again once Enabled returns; OnEnabledChanged repaints for that reason.
            If Enabled Then
                Return _Style
            Else
                Return ButtonStyleType.Disabled
            End If
        End Get
        Set(value As ButtonStyleType)
            _Style = value
            Refresh()
        End Set
    End Property

    Dim _Style As ButtonStyleType = ButtonStyleType.Normal


#End Region 'Properties

#Region "Methods"

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Refresh()
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Style = ButtonStyleType.Pressed
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        Cursor = Cursors.Hand
        Style = ButtonStyleType.Highlight
        Exitted = False
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        Cursor = Cursors.Default
        Style = ButtonStyleType.Normal
        Exitted = True
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)

        MyBase.OnMouseUp(e)

        ' If the pointer left during the press, OnMouseLeave has already set Normal, so the
        ' highlight is not restored.
        If Not Exitted Then
            Style = ButtonStyleType.Highlight
        End If

    End Sub

    Public Sub NotifyDefault(value As Boolean) Implements IButtonControl.NotifyDefault
    End Sub

    Public Sub PerformClick() Implements IButtonControl.PerformClick
        MyBase.OnClick(New EventArgs)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        ' r is a Width-sided square at the capped end; l starts half a circle in from that end and
        ' runs to the other. With Width 40, Height 100 and Top: r = (0,0,40,40), l = (0,20,40,80).
        Dim h As Integer = If(Position = ButtonPosition.Top, 0, Height - Width)
        Dim r As Rectangle = New Rectangle(0, h, Width, Width)

        Dim t As Integer = If(Position = ButtonPosition.Top, Width / 2, 0)
        Dim l As Rectangle = New Rectangle(0, t, Width, Height - Width / 2)

        ' r shrunk by 5 pixels per side, e.g. (5,5,30,30): the disc carrying the state colour.
        Dim q As Rectangle = New Rectangle(r.X + 5, r.Y + 5, r.Width - 10, r.Height - 10)

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorBackground)
            e.Graphics.FillRectangle(b, DisplayRectangle)
        End Using

        Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorForeground)
            e.Graphics.FillEllipse(b, r)
            e.Graphics.FillRectangle(b, l)
        End Using

        Select Case Style

            Case ButtonStyleType.Disabled
                Using b As New SolidBrush(ActiveColourTheme.Disabled)
                    e.Graphics.FillEllipse(b, q)
                End Using

            Case ButtonStyleType.Pressed
                Using b As New SolidBrush(Brighten(GasMonitorScreenControl.GasMonitorBackground, 0.75))
                    e.Graphics.FillEllipse(b, q)
                End Using

            Case ButtonStyleType.Highlight
                Using b As New SolidBrush(Brighten(GasMonitorScreenControl.GasMonitorBackground, 1.5))
                    e.Graphics.FillEllipse(b, q)
                End Using

            Case ButtonStyleType.Normal
                Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorBackground)
                    e.Graphics.FillEllipse(b, q)
                End Using
        End Select

        Using b As New SolidBrush(GasMonitorScreenControl.GasMonitorBorder)
            Using p As New Pen(b, 3)
                e.Graphics.DrawLine(p, -1, If(Position = ButtonPosition.Bottom, 6, Height - 6), Width + 2, If(Position = ButtonPosition.Bottom, 6, Height - 6))
            End Using
        End Using

    End Sub

#End Region 'Methods

#Region "Events"

    Private Sub GasMonitorButton_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        ' Sends a double-click to OnClick, so the second click of a fast pair still raises Click.
        OnClick(e)
    End Sub

#End Region 'Events

End Class
