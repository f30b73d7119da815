''' <summary>
''' A label whose text comes from the active language (Identifier between Prefix and Suffix). Unless
''' OverrideColor is set it takes the colour theme's text colour when it is created.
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
    ''' True keeps the colour set on the label; False gives it the theme's text colour.
    ''' </summary>
    Public Property OverrideColor As Boolean

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not OverrideColor AndAlso AppGlobals.ActiveColourTheme IsNot Nothing Then
            ForeColor = AppGlobals.ActiveColourTheme.ForeGround
        End If
    End Sub

End Class
