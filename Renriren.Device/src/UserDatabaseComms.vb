Imports System.IO

''' <summary>
''' The user database: setups (the Devices register of name and type to DeviceKey, and each
''' family's configuration tables) and downloaded logs, in the SQLite file UserDatabasePath. A new
''' file gets UserDatabaseSchema.
''' </summary>
Public Class UserDatabaseComms
    Inherits DatabaseComms

    ''' <summary> Where the user database lives; settable so that a test or the program can move it </summary>
    Public Shared Property UserDatabasePath As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Renriren", "UserDatabase.sqlite")

    Public Property DevFactory As IDeviceFactory

    Public Sub New(Optional dbFactory As IDatabaseConnectionFactory = Nothing)
        MyBase.New(dbFactory)
        DatabasePath = UserDatabasePath
    End Sub

    Protected Overrides ReadOnly Property Schema As String
        Get
            Return UserDatabaseSchema.Sql
        End Get
    End Property

    ''' <summary> The saved setup named name; the base knows no device types </summary>
    Public Overridable Function GetDevice(name As String, type As DeviceType) As Device
        Return Nothing
    End Function

    ''' <summary> True when a setup of that name and type is registered; id receives its DeviceKey </summary>
    Public Function ExistsInDatabase(name As String, type As DeviceType, ByRef id As Integer) As Boolean
        Try
            Using conn = OpenConnection(), cmd = conn.CreateCommand()
                cmd.CommandText = "SELECT ID FROM Devices WHERE Name = @n AND Type = @t"
                AddParameter(cmd, "@n", name)
                AddParameter(cmd, "@t", CInt(type))
                Dim result = cmd.ExecuteScalar()
                If result Is Nothing OrElse IsDBNull(result) Then Return False
                id = CInt(result)
                Return True
            End Using
        Catch ex As Exception
            LastError = ex.Message
            Return False
        End Try
    End Function

    ''' <summary> Registers a setup of that name and type and returns its new DeviceKey </summary>
    Public Function AddDevice(name As String, type As DeviceType) As Integer
        Dim fields As New List(Of ReadWriteObject) From {
            New ReadWriteObject("Name", name, ReadWriteObject.FieldType.String),
            New ReadWriteObject("Type", CInt(type), ReadWriteObject.FieldType.Int)}
        Dim key As Object = 0
        If WriteValuesToTable("Devices", fields, key, True, "ID") <> DatabaseResult.Success Then Return 0
        Return CInt(key)
    End Function

End Class
