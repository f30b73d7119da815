''' <summary>
''' The last page of a tool wizard: reports the outcome; Finish returns to the first page.
''' </summary>
Public Class ToolPageComplete
    Inherits ToolTextPage

    ''' <summary> id is the language id of the information text </summary>
    Public Sub New(id As String)
        MyBase.New(id, "Finish")
    End Sub

    Protected Overrides Sub OnAction()
        OnCancel()
    End Sub

End Class
