''' <summary>
''' One page of a tool wizard run by a ToolContainer. Init is called each time the page is shown;
''' OnNextPage and OnCancel hand control back to the container.
''' </summary>
Public Class ToolPage
    Inherits UserControl

    Private _Container As ToolContainer

    Public Sub New()
        BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' The wizard this page belongs to (hides Component.Container).
    ''' </summary>
    Public Shadows Property Container As ToolContainer
        Get
            Return _Container
        End Get
        Set(value As ToolContainer)
            _Container = value
        End Set
    End Property

    ''' <summary>
    ''' The page's information text, from the language id the page was made with.
    ''' </summary>
    Public Property InfoText As String = ""

    ''' <summary>
    ''' Prepares the page each time it is shown.
    ''' </summary>
    Public Overridable Sub Init()
    End Sub

    ''' <summary>
    ''' Moves the wizard on to its next page.
    ''' </summary>
    Protected Sub OnNextPage()
        If _Container IsNot Nothing Then _Container.NextPage(Me)
    End Sub

    ''' <summary>
    ''' Ends the wizard run and returns to its first page.
    ''' </summary>
    Protected Sub OnCancel()
        If _Container IsNot Nothing Then _Container.Cancel(Me)
    End Sub

End Class
