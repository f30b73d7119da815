''' <summary>
''' A label whose text comes from the active language (Identifier between Prefix and Suffix). With
''' OverrideColor it takes the colour theme's text colour when it is created.
''' </summary>
Public Class Label
    Inherits System.Windows.Forms.Label
    Implements ILocalised

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType

    ''' <summary>
    ''' True gives the label the theme's text colour in place of its own; False keeps its own colour.
    ''' </summary>
    Public Property OverrideColor As Boolean

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If OverrideColor AndAlso AppGlobals.ActiveColourTheme IsNot Nothing Then
            ForeColor = AppGlobals.ActiveColourTheme.ForeGround
        End If
    End Sub

End Class
