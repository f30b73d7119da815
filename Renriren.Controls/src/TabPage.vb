''' <summary>
''' A tab page. Identifier is a number (for example a ToolType); the caption's language id is
''' TxtIdentifier.
''' </summary>
Public Class TabPage
    Inherits System.Windows.Forms.TabPage
    Implements ILocalised

    Public Property Identifier As Integer
    Public Property TxtIdentifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix

    Public Sub New()
        If AppGlobals.ActiveColourTheme IsNot Nothing Then BackColor = AppGlobals.ActiveColourTheme.BackGround
    End Sub

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return TxtIdentifier
        End Get
    End Property

End Class
