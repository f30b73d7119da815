''' <summary>
''' Texts of the pages and dialogs in this folder, from the active language.
''' </summary>
Friend Module PageText

    ''' <summary>
    ''' The active language's string for id; the id itself while no language is loaded.
    ''' </summary>
    Friend Function LoadText(id As String) As String
        If String.IsNullOrEmpty(id) Then Return ""
        If AppGlobals.ActiveLanguage Is Nothing Then Return id
        Return AppGlobals.ActiveLanguage.LoadString(id)
    End Function

End Module
