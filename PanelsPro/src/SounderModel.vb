''' <summary>
''' ModelItem subtype with no members beyond inherited Tile, Index, VoteCount.
''' </summary>
Public Class SounderModel
    Inherits ModelItem
End Class
