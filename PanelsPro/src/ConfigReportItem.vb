''' <summary>
''' One line of a configuration report: a name and its value as text.
''' </summary>
Public Class ConfigReportItem

    ''' <summary>
    ''' How the value is shown. Every item the generators make is plain text.
    ''' </summary>
    Public Enum ItemType
        Text = 0
    End Enum

    Public ReadOnly Property Name As String
    Public ReadOnly Property Value As String
    Public ReadOnly Property Type As ItemType

    Public Sub New(name As String, value As String, type As ItemType)
        Me.Name = name
        Me.Value = value
        Me.Type = type
    End Sub

End Class
