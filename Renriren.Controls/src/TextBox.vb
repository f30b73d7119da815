''' <summary>
''' A text box whose text can come from the active language. InitValue loads a value and clears
''' IsChanged; a later change of the text sets it. IsError shows the error colour; IsReadOnly
''' stops editing.
''' </summary>
Public Class TextBox
    Inherits System.Windows.Forms.TextBox
    Implements ILocalised

    Private _isError As Boolean
    ''' <summary>
    ''' Empty means no colour has been saved yet; clearing IsError restores only a colour that was
    ''' saved.
    ''' </summary>
    Private _normalBack As Color = Color.Empty
    ''' <summary>
    ''' Protected, so subclasses can also set Text without marking the box changed.
    ''' </summary>
    Protected Loading As Boolean

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType
    Public Property IsChanged As Boolean

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Public Property IsError As Boolean
        Get
            Return _isError
        End Get
        Set(value As Boolean)
            ' A repeated True returns here, so the saved colour is never overwritten with
            ' MistyRose.
            If value = _isError Then Exit Property
            If value Then
                ' The current back colour is saved before the error colour replaces it.
                _normalBack = BackColor
                BackColor = Color.MistyRose
            ElseIf Not _normalBack.IsEmpty Then
                BackColor = _normalBack
            End If
            _isError = value
        End Set
    End Property

    Public Property IsReadOnly As Boolean
        Get
            Return [ReadOnly]
        End Get
        Set(value As Boolean)
            [ReadOnly] = value
        End Set
    End Property

    Public Sub InitValue(value As Object, Optional defaultValue As Object = Nothing)
        ' Nothing or DBNull fall back to defaultValue; if that is Nothing too, the text is empty.
        If value Is Nothing OrElse TypeOf value Is DBNull Then value = defaultValue
        Loading = True
        Try
            Text = If(value Is Nothing, "", value.ToString())
        Finally
            Loading = False
        End Try
        ' Cleared after the load, so the load's own change is not counted.
        IsChanged = False
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        ' Text set before the handle exists, as during designer setup, does not mark the box
        ' changed.
        If Not Loading AndAlso IsHandleCreated Then IsChanged = True
        MyBase.OnTextChanged(e)
    End Sub

End Class
