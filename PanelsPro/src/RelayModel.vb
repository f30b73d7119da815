''' <summary>
''' ModelItem that reports Triggered once its votes reach RequiredVotes.
''' </summary>
Public Class RelayModel
    Inherits ModelItem
    Public Property RequiredVotes As Integer

    Public Sub New(idx As Integer, votes As Integer)
        Me.Index = idx
        Me.RequiredVotes = votes
    End Sub

    Public ReadOnly Property Triggered As Boolean
        Get
            ' Example: VoteCount 2 and RequiredVotes 2 give True; VoteCount 1 gives False.
            Return VoteCount >= RequiredVotes
        End Get
    End Property
End Class
