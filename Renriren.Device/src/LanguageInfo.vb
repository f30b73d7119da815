''' <summary> One entry of the language list (GasDatabaseComms.GetLanguages): its database ID and name </summary>
Public Class LanguageInfo
    Public Property ID As Integer
    Public Property Name As String

    Public Sub New(id As Integer, name As String)
        Me.ID = id
        Me.Name = name
    End Sub
End Class
