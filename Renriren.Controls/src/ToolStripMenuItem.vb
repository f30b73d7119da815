''' <summary>
''' A menu entry whose text comes from the active language.
''' </summary>
Public Class ToolStripMenuItem
    Inherits System.Windows.Forms.ToolStripMenuItem
    Implements ILocalised

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType
    Public Property MenuButtonType As MenuPanel.MenuButtonType

    Public Sub New()
    End Sub

    Public Sub New(id As String, onClick As EventHandler)
        ' Until the text is set elsewhere, the item shows its identifier in square brackets; for
        ' example, id "Save" shows "[Save]".
        MyBase.New("[" & id & "]", Nothing, onClick)
        Identifier = id
    End Sub

    ''' <summary>
    ''' ILocalised gets TextId from Identifier alone, so an item made with the parameterless
    ''' constructor has no TextId until Identifier is set.
    ''' </summary>
    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

End Class
