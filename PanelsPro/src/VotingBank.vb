' Groups four VotingChannel objects into one bank, addressed by slots 1 to 4. It forwards clears,
' votes and link limits to them and sums their counts. Setting Index numbers the channels
' consecutively across banks, so channel numbers only take effect once it is assigned. LinkChanged
' events from any channel are re-raised unchanged, with that channel as sender.
Imports Renriren.Device
Imports Renriren.Device.Instruments

Public Class VotingBank

    Public Event LinkChanged As EventHandler(Of VotingChannel.LinkChangedEventArgs)

    Public Property Index As Int32
        Get
            Return _Index
        End Get
        Set(value As Int32)
            _Index = value
            ' Initialise the individual channel objects with their natural indices
            For i = 1 To 4
                ' Each bank owns a block of four numbers, so bank 2 gives channels (2-1)*4+1 = 5
                ' through 8.
                chanVote(i).Init((Index - 1) * 4 + i)
            Next i
        End Set
    End Property
    Private _Index As Int32

    Friend Default ReadOnly Property chanVote(idx As Integer) As VotingChannel
        Get
            Select Case idx
                Case 1 : Return chanVote1
                Case 2 : Return chanVote2
                Case 3 : Return chanVote3
                Case 4 : Return chanVote4
            End Select
            ' Any slot outside 1 to 4 yields Nothing, so callers first reduce global numbers to a
            ' slot.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Count As Int32
        Get
            Dim ct As Int32 = 0
            For i = 1 To 4
                ct += chanVote(i).Count
            Next i
            Return ct
        End Get
    End Property

    Public Sub SetLinkLimit(index As Integer, limitReached As Boolean)
        ' Maps a global channel number to its local slot, so 7 becomes (6 Mod 4)+1 = 3.
        index = (index - 1) Mod 4 + 1
        chanVote(index).SetLinkLimit(limitReached)
    End Sub

    Public Sub Clear()
        For i = 1 To 4
            chanVote(i).Clear()
        Next
    End Sub

    Public Sub SetVote(index As Int32, alarm As VortexEnums.VortexAlarmNotify)
        ' Uses the same global-to-slot mapping as SetLinkLimit.
        index = (index - 1) Mod 4 + 1
        chanVote(index).InitVote(alarm)
    End Sub

    Private Sub chanVote_ItemClicked(sender As Object, e As VotingChannel.LinkChangedEventArgs) Handles chanVote1.LinkChanged,
        chanVote2.LinkChanged, chanVote3.LinkChanged, chanVote4.LinkChanged
        RaiseEvent LinkChanged(sender, e)
    End Sub
End Class
