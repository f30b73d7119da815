''' <summary>
''' A date picker that records whether its value changed; IsReadOnly stops editing.
''' </summary>
Public Class DateTimePicker
    Inherits System.Windows.Forms.DateTimePicker

    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType
    Public Property IsChanged As Boolean

    Public Property IsReadOnly As Boolean
        Get
            Return Not Enabled
        End Get
        Set(value As Boolean)
            Enabled = Not value
        End Set
    End Property

    Protected Overrides Sub OnValueChanged(e As EventArgs)
        If IsHandleCreated Then IsChanged = True
        MyBase.OnValueChanged(e)
    End Sub

    ''' <summary>
    ''' A value stepped with the keys past MinDate or MaxDate stays at that limit (Mono's picker throws there).
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        Try
            MyBase.OnKeyDown(e)
        Catch ex As ArgumentOutOfRangeException
            Value = If(e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Add, MaxDate, MinDate)
        End Try
    End Sub

End Class
