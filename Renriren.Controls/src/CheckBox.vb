''' <summary>
''' A check box whose text comes from the active language. InitValue loads a value and clears
''' IsChanged; a later change of Checked sets it. A click on the PartnerLabel toggles the box, and
''' the label follows the box's Enabled state.
''' </summary>
Public Class CheckBox
    Inherits System.Windows.Forms.CheckBox
    Implements ILocalised

    Private _partner As Label
    Protected Loading As Boolean

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType

    ''' <summary>
    ''' True once the value was changed after the last InitValue.
    ''' </summary>
    Public Property IsChanged As Boolean

    ''' <summary>
    ''' False keeps the text on one line (cut short with an ellipsis when it does not fit).
    ''' </summary>
    Public Property WordWrap As Boolean
        Get
            Return Not AutoEllipsis
        End Get
        Set(value As Boolean)
            AutoEllipsis = Not value
        End Set
    End Property

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Public Property PartnerLabel As Label
        Get
            Return _partner
        End Get
        Set(value As Label)
            If _partner IsNot Nothing Then RemoveHandler _partner.Click, AddressOf Partner_Click
            _partner = value
            If _partner IsNot Nothing Then
                AddHandler _partner.Click, AddressOf Partner_Click
                _partner.Enabled = Enabled
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sets Checked from value (defaultValue when value is Nothing) and clears IsChanged.
    ''' </summary>
    Public Sub InitValue(value As Object, Optional defaultValue As Object = Nothing)
        If value Is Nothing OrElse TypeOf value Is DBNull Then value = defaultValue
        Loading = True
        Try
            Checked = value IsNot Nothing AndAlso CBool(value)
        Finally
            Loading = False
        End Try
        IsChanged = False
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        TakeDarkThemeColours(Me)
    End Sub

    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        If Not Loading AndAlso IsHandleCreated Then IsChanged = True
        MyBase.OnCheckedChanged(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        If _partner IsNot Nothing Then _partner.Enabled = Enabled
    End Sub

    Private Sub Partner_Click(sender As Object, e As EventArgs)
        If Enabled Then OnClick(EventArgs.Empty)
    End Sub

End Class
