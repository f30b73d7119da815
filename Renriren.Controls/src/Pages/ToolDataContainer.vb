''' <summary>
''' The data one tool wizard gathers as its pages run. A subclass names the table its results go to
''' and gives them as columns; the ToolContainer saves them through the device's DatabaseComms when
''' the wizard reaches its last page. A container with no table or no columns only carries data
''' between the pages.
''' </summary>
Public MustInherit Class ToolDataContainer

    ''' <summary>
    ''' The kind of report these results belong to.
    ''' </summary>
    Public MustOverride ReadOnly Property ReportType As ReportHandler.ReportType

    ''' <summary>
    ''' The table the results are written to; empty for none.
    ''' </summary>
    Public MustOverride ReadOnly Property TableName As String

    ''' <summary>
    ''' The results as columns of one row of TableName; Nothing for none.
    ''' </summary>
    Public MustOverride Function GetReadWriteCollection() As List(Of DatabaseComms.ReadWriteObject)

    ''' <summary>
    ''' Inserts the results as a new row of TableName. True when written, or when there is nothing
    ''' to write.
    ''' </summary>
    Friend Function WriteToDatabase(db As DatabaseComms) As Boolean
        If String.IsNullOrEmpty(TableName) Then Return True
        Dim fields = GetReadWriteCollection()
        If fields Is Nothing OrElse fields.Count = 0 Then Return True
        If db Is Nothing Then Return False
        Dim key As Object = 0
        Return db.WriteValuesToTable(TableName, fields, key, True, "ID") = DatabaseComms.DatabaseResult.Success
    End Function

End Class
