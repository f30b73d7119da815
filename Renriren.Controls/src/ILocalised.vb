''' <summary>
''' A control whose text Language sets from a string id, between a prefix and a suffix.
''' </summary>
Friend Interface ILocalised
    ReadOnly Property TextId As String
    ReadOnly Property Prefix As String
    ReadOnly Property Suffix As String
End Interface
