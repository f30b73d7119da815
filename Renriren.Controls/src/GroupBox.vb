''' <summary>
''' A group box whose caption comes from the active language. ListStyle draws it as a caption over a
''' line instead of a frame. When Collapsable, a click on the caption folds it to the caption
''' (Collapsed) and back.
''' </summary>
Public Class GroupBox
    Inherits System.Windows.Forms.GroupBox
    Implements ILocalised

    Private _listStyle As Boolean
    Private _collapsed As Boolean
    Private _fullHeight As Integer

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property Collapsable As Boolean

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Public Property ListStyle As Boolean
        Get
            Return _listStyle
        End Get
        Set(value As Boolean)
            _listStyle = value
            Invalidate()
        End Set
    End Property

    Public Property Collapsed As Boolean
        Get
            Return _collapsed
        End Get
        Set(value As Boolean)
            If value = _collapsed Then Exit Property
            _collapsed = value
            If value Then
                _fullHeight = Height
                Height = CaptionHeight() + 2
            ElseIf _fullHeight > 0 Then
                Height = _fullHeight
            End If
        End Set
    End Property

    Private Function CaptionHeight() As Integer
        Return TextRenderer.MeasureText("Ag", Font).Height
    End Function

    ''' <summary>
    ''' An auto-sized box holding a Fill-docked child is as tall as the child wants plus the frame.
    ''' (Mono measures such a child by its present bounds, so each layout would grow the box.)
    ''' </summary>
    Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
        Dim fill = Controls.Cast(Of Control)().FirstOrDefault(Function(c) c.Dock = DockStyle.Fill)
        If fill Is Nothing OrElse Not AutoSize Then Return MyBase.GetPreferredSize(proposedSize)
        Return New Size(Width, fill.GetPreferredSize(New Size(fill.Width, 0)).Height + Height - fill.Height)
    End Function

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        TakeDarkThemeColours(Me)
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If Collapsable AndAlso e.Y <= CaptionHeight() Then Collapsed = Not Collapsed
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If Not _listStyle Then
            MyBase.OnPaint(e)
            Exit Sub
        End If
        Dim h = CaptionHeight()
        TextRenderer.DrawText(e.Graphics, Text, Font, New Point(0, 0), ForeColor)
        Dim c = If(AppGlobals.ActiveColourTheme IsNot Nothing, AppGlobals.ActiveColourTheme.Border, SystemColors.ControlDark)
        Using p As New Pen(c)
            e.Graphics.DrawLine(p, 0, h, Width - 1, h)
        End Using
    End Sub

End Class
