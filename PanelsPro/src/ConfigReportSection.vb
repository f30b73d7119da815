''' <summary>
''' A named group of report lines, kept in the order they are added.
''' </summary>
Public Class ConfigReportSection

    Public ReadOnly Property Name As String
    Public ReadOnly Property Items As New List(Of ConfigReportItem)

    Public Sub New(name As String)
        Me.Name = name
    End Sub

    Public Sub AddItem(name As String, value As String, type As ConfigReportItem.ItemType)
        Items.Add(New ConfigReportItem(name, value, type))
    End Sub

End Class
