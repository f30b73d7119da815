''' <summary>
''' A round option box. It is a CheckBox (so it has CheckState and can be treated as one) drawn as a
''' radio button: checking it clears every other RadioButton of the same GroupName within the scope
''' GroupNameLevel names, and a click on a checked one leaves it checked.
''' </summary>
Public Class RadioButton
    Inherits CheckBox

    ''' <summary>
    ''' How far the group reaches: the same parent, the parent's parent, or the form.
    ''' </summary>
    Public Enum Level
        Base
        GroupLevel
        Form
    End Enum

    Public Property GroupName As String
    Public Property GroupNameLevel As Level = Level.Base

    Public Sub New()
        AutoCheck = False
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        If Not Checked Then Checked = True
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        If Checked Then
            Dim scope = GetScope()
            If scope IsNot Nothing Then ClearOthers(scope)
        End If
        MyBase.OnCheckedChanged(e)
    End Sub

    Private Function GetScope() As Control
        Select Case GroupNameLevel
            Case Level.Form
                Return If(CType(FindForm(), Control), TopLevelParent())
            Case Level.GroupLevel
                Return If(Parent?.Parent, Parent)
            Case Else
                Return Parent
        End Select
    End Function

    Private Function TopLevelParent() As Control
        Dim c As Control = Me
        While c.Parent IsNot Nothing
            c = c.Parent
        End While
        Return c
    End Function

    Private Sub ClearOthers(scope As Control)
        For Each c As Control In scope.Controls
            Dim r = TryCast(c, RadioButton)
            If r IsNot Nothing AndAlso r IsNot Me AndAlso r.Checked AndAlso String.Equals(If(r.GroupName, ""), If(GroupName, "")) Then
                r.Checked = False
            End If
            If GroupNameLevel <> Level.Base AndAlso c.HasChildren Then ClearOthers(c)
        Next
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(If(BackColor.A = 255, BackColor, If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Control)))
        Dim box = 13
        Dim y = (Height - box) \ 2
        ControlPaint.DrawRadioButton(e.Graphics, New Rectangle(0, y, box, box),
                                     If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
        Dim textRect = New Rectangle(box + 4, 0, Math.Max(0, Width - box - 4), Height)
        TextRenderer.DrawText(e.Graphics, Text, Font, textRect, If(Enabled, ForeColor, SystemColors.GrayText),
                              TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.WordEllipsis)
    End Sub

End Class
