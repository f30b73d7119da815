''' <summary>
''' Contracts for channel cards exposing a name, index, inhibit and enabled flags, plus Init and
''' UpdateValues routines.
''' </summary>
Public Interface IGasMonitorCardControl

    Property ChannelName() As String
    Property Index() As Integer
    Property Inhibit() As Boolean
    Property ChannelEnabled() As Boolean

    Sub Init()
    Sub UpdateValues()

End Interface

''' <summary>
''' Separate contract exposing only a readable and writable required vote count.
''' </summary>
Public Interface IVoteReceiver
    Property RequiredVotes As Integer
End Interface
