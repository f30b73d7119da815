Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' Reads and writes the tables of an SQLite database file (DatabasePath). Every value goes in as a
''' parameter; column names may come bracketed ("[Index]"). The rows of the last
''' GetValuesFromTable are left in DataTable.
''' </summary>
Public Class DatabaseComms

    Public Enum DatabaseResult
        Success
        NoData
        Failure
    End Enum

    ''' <summary> One column and its value for a write </summary>
    Public Class ReadWriteObject
        Public Enum FieldType
            Unknown
            NumField
            StringField
            [String]
            Int
        End Enum

        Public Property Name As String
        Public Property Value As Object
        Public Property Type As FieldType

        Public Sub New(name As String, value As Object, type As FieldType)
            Me.Name = name
            Me.Value = value
            Me.Type = type
        End Sub
    End Class

    ''' <summary> Column names SQLite reserves, quoted when a caller writes them bare in a condition </summary>
    Private Shared ReadOnly ReservedColumn As New Regex("(?<![\[\w])(Index)(?![\]\w])", RegexOptions.IgnoreCase)

    Public Property DatabasePath As String
    Public Property ConnectionFactory As IDatabaseConnectionFactory
    ''' <summary> The rows of the last GetValuesFromTable </summary>
    Public ReadOnly Property DataTable As DataTable
    ''' <summary> The message of the last failure </summary>
    Public Property LastError As String

    Public Sub New(Optional dbFactory As IDatabaseConnectionFactory = Nothing)
        ConnectionFactory = dbFactory
    End Sub

#Region "Connection"
    ''' <summary> An open connection to DatabasePath; a new file first gets the Schema </summary>
    Protected Function OpenConnection() As IDbConnection
        Dim isNew = Not File.Exists(DatabasePath) OrElse New FileInfo(DatabasePath).Length = 0
        If isNew Then
            Dim dir = Path.GetDirectoryName(Path.GetFullPath(DatabasePath))
            If Not String.IsNullOrEmpty(dir) Then Directory.CreateDirectory(dir)
        End If
        Dim conn As IDbConnection
        If ConnectionFactory IsNot Nothing Then
            conn = ConnectionFactory.GetConnection(DatabasePath)
        Else
            conn = New SqliteConnection("Data Source=" & DatabasePath & ";Version=3;")
        End If
        If conn.State <> ConnectionState.Open Then conn.Open()
        If isNew AndAlso Not String.IsNullOrEmpty(Schema) Then
            Using cmd = conn.CreateCommand()
                cmd.CommandText = Schema
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return conn
    End Function

    ''' <summary> The SQL that creates the tables of a new file </summary>
    Protected Overridable ReadOnly Property Schema As String
        Get
            Return ""
        End Get
    End Property

    Protected Shared Sub AddParameter(cmd As IDbCommand, name As String, value As Object)
        Dim p = cmd.CreateParameter()
        p.ParameterName = name
        p.Value = StorageValue(value)
        cmd.Parameters.Add(p)
    End Sub

    ''' <summary> The value as SQLite stores it: Booleans as -1/0, whole numbers as Int64, others as Double </summary>
    Private Shared Function StorageValue(value As Object) As Object
        If value Is Nothing Then Return DBNull.Value
        Select Case Type.GetTypeCode(value.GetType())
            Case TypeCode.Boolean
                Return If(CBool(value), -1L, 0L)
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                Return Convert.ToInt64(value)
            Case TypeCode.UInt64
                Return CLng(CULng(value))
            Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                Return Convert.ToDouble(value)
            Case TypeCode.String, TypeCode.Char
                Return value.ToString()
            Case Else
                If value.GetType().IsEnum Then Return Convert.ToInt64(value)
                Return value
        End Select
    End Function

    ''' <summary> A caller's column or condition with reserved bare names bracketed </summary>
    Protected Shared Function QuoteColumns(text As String) As String
        Return ReservedColumn.Replace(text, "[$1]")
    End Function
#End Region

#Region "Tables"
    ''' <summary> Fetches the rows of table where keyColumn = key into DataTable; NoData when none </summary>
    Public Function GetValuesFromTable(table As String, key As Object, keyColumn As String) As DatabaseResult
        Try
            Using conn = OpenConnection(), cmd = conn.CreateCommand()
                cmd.CommandText = "SELECT * FROM " & table & " WHERE " & QuoteColumns(keyColumn) & " = @key"
                AddParameter(cmd, "@key", key)
                Dim dt As New DataTable(table)
                Using reader = cmd.ExecuteReader()
                    dt.Load(reader)
                End Using
                _DataTable = dt
                Return If(dt.Rows.Count = 0, DatabaseResult.NoData, DatabaseResult.Success)
            End Using
        Catch ex As Exception
            LastError = ex.Message
            Return DatabaseResult.Failure
        End Try
    End Function

    ''' <summary>
    ''' Inserts a row of fields (key then receives the new row's ID), or updates the rows where
    ''' whereColumn = key. whereColumn may begin with a condition, for example "Index = 3 AND DeviceKey".
    ''' </summary>
    Public Function WriteValuesToTable(table As String, fields As List(Of ReadWriteObject), ByRef key As Object, insert As Boolean, whereColumn As String) As DatabaseResult
        Try
            Using conn = OpenConnection(), cmd = conn.CreateCommand()
                BuildWrite(cmd, table, fields, key, insert, whereColumn)
                Dim rows = cmd.ExecuteNonQuery()
                If insert Then
                    cmd.Parameters.Clear()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    key = CInt(cmd.ExecuteScalar())
                ElseIf rows = 0 Then
                    Return DatabaseResult.NoData
                End If
                Return DatabaseResult.Success
            End Using
        Catch ex As Exception
            LastError = ex.Message
            Return DatabaseResult.Failure
        End Try
    End Function

    ''' <summary> Inserts each list of fields as a row, all in one transaction </summary>
    Public Function WriteMultiValuesToTable(table As String, rows As List(Of List(Of ReadWriteObject))) As DatabaseResult
        Try
            Using conn = OpenConnection()
                Using tx = conn.BeginTransaction()
                    For Each fields In rows
                        Using cmd = conn.CreateCommand()
                            cmd.Transaction = tx
                            BuildWrite(cmd, table, fields, Nothing, True, Nothing)
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                    tx.Commit()
                End Using
            End Using
            Return DatabaseResult.Success
        Catch ex As Exception
            LastError = ex.Message
            Return DatabaseResult.Failure
        End Try
    End Function

    Private Shared Sub BuildWrite(cmd As IDbCommand, table As String, fields As List(Of ReadWriteObject), key As Object, insert As Boolean, whereColumn As String)
        Dim names As New List(Of String)
        For i As Integer = 0 To fields.Count - 1
            names.Add(QuoteColumns(fields(i).Name))
            AddParameter(cmd, "@p" & i.ToString(), fields(i).Value)
        Next
        If insert Then
            cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", names) & ") VALUES (" &
                String.Join(", ", Enumerable.Range(0, fields.Count).Select(Function(i) "@p" & i.ToString())) & ")"
        Else
            cmd.CommandText = "UPDATE " & table & " SET " &
                String.Join(", ", names.Select(Function(n, i) n & " = @p" & i.ToString())) &
                " WHERE " & QuoteColumns(whereColumn) & " = @key"
            AddParameter(cmd, "@key", key)
        End If
    End Sub

    ''' <summary>
    ''' True when a download of this device (type and serial) starting at firstLog, of logType, is
    ''' already stored with at least count entries (and, when verify is given, that check value). The start
    ''' may differ by 2 s: panels that time their log from power-up (Vortex, Gasmaster) give it to the second only.
    ''' </summary>
    Public Function LogsExist(type As DeviceType, serial As String, firstLog As Long, logType As Integer, count As Integer, Optional verify As Integer = -1) As Boolean
        Try
            Using conn = OpenConnection(), cmd = conn.CreateCommand()
                cmd.CommandText = "SELECT COUNT(*) FROM Logs WHERE DeviceType = @t AND DeviceSerial = @s AND ABS(FirstLog - @f) <= 2 AND [Type] = @lt " &
                                  "AND (SELECT COUNT(*) FROM LogData WHERE LogData.LogKey = Logs.ID) >= @c AND (@v < 0 OR Verify = @v)"
                AddParameter(cmd, "@t", CInt(type))
                AddParameter(cmd, "@s", serial)
                AddParameter(cmd, "@f", firstLog)
                AddParameter(cmd, "@lt", logType)
                AddParameter(cmd, "@c", count)
                AddParameter(cmd, "@v", verify)
                Return CLng(cmd.ExecuteScalar()) > 0
            End Using
        Catch ex As Exception
            LastError = ex.Message
            Return False
        End Try
    End Function
#End Region

End Class
