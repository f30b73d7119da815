''' <summary>
''' Base model entry: its tile, an Index, and an overridable VoteCount.
''' </summary>
Public Class ModelItem
    Public Property Tile As BaseTile
    Public Property Index As Integer

    Public Overridable Property VoteCount As Integer

End Class
