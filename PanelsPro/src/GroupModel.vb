''' <summary>
''' ModelItem holding an Index and a RequiredVotes count, both set by the constructor.
''' </summary>
Public Class GroupModel
    Inherits ModelItem
    Public Property RequiredVotes() As Integer


    Public Sub New(idx As Integer, votes As Integer)
        Me.Index = idx
        Me.RequiredVotes = votes
    End Sub
End Class
