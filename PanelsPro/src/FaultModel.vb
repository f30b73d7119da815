''' <summary>
''' ModelItem subtype with no members beyond inherited Tile, Index, VoteCount.
''' </summary>
Public Class FaultModel
    Inherits ModelItem
End Class
