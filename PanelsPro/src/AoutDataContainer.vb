' Holds the channel number the user picks on the channel page, which the analog output page then
' reads. It reports the GAS report type, an empty table name, and Nothing as its read/write
' collection.
Imports Renriren.Controls
Imports Renriren.Device

Public Class AoutDataContainer
    Inherits ToolDataContainer

    Public Overrides ReadOnly Property ReportType As ReportHandler.ReportType
        Get
            Return ReportHandler.ReportType.GAS
        End Get
    End Property

    Public Overrides ReadOnly Property TableName As String
        Get
            Return ""
        End Get
    End Property

    Public Overrides Function GetReadWriteCollection() As List(Of DatabaseComms.ReadWriteObject)
        Return Nothing
    End Function

    ''' <summary>
    ''' Set to 1 through 4 by the channel page's buttons, and left at 0 until one is pressed.
    ''' </summary>
    Private _Channel As Integer

    Public Property Channel() As Integer
        Get
            Return _Channel
        End Get
        Set(ByVal Value As Integer)
            _Channel = Value
        End Set
    End Property

End Class
