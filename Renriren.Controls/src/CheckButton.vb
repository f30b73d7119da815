''' <summary>
''' A button that stays pressed: each click toggles Checked, which shows as the selected look.
''' </summary>
Public Class CheckButton
    Inherits Button

    Private _checked As Boolean

    Public Event CheckedChanged As EventHandler

    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            If value = _checked Then Exit Property
            _checked = value
            Selected = value
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        Checked = Not Checked
        MyBase.OnClick(e)
    End Sub

End Class
