''' <summary>
''' The first page of a tool wizard: tells what the tool does and starts it.
''' </summary>
Public Class ToolStart
    Inherits ToolTextPage

    ''' <summary> id is the language id of the information text </summary>
    Public Sub New(id As String)
        MyBase.New(id, "Start")
    End Sub

    Protected Overrides Sub OnAction()
        OnNextPage()
    End Sub

End Class
