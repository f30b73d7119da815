''' <summary>
''' Sorts the results that tool wizards store. Each ToolDataContainer names the kind of report its
''' results belong to.
''' </summary>
Public NotInheritable Class ReportHandler

    ''' <summary>
    ''' The kinds of report a tool result can go into.
    ''' </summary>
    Public Enum ReportType
        GAS
    End Enum

    Private Sub New()
    End Sub

End Class
