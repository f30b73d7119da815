''' <summary>
''' The display languages a panel can be given, kept in the user database: GasmasterLanguage (ID,
''' Name, DeviceType: 0 for every panel type) and GasmasterLanguageString (the strings of a language
''' by id). The schema seeds English, with no strings of its own: the panel's built-in texts.
''' </summary>
Public Class GasDatabaseComms
    Inherits UserDatabaseComms

    ''' <summary> The panel type whose languages are listed, besides those for every type </summary>
    Protected Property LanguageType As DeviceType = DeviceType.Unknown

    Public Sub New(Optional dbFactory As IDatabaseConnectionFactory = Nothing)
        MyBase.New(dbFactory)
    End Sub

    ''' <summary>
    ''' The languages for LanguageType, in ID order (English first). The position in this list is
    ''' what the configuration's SelectedLanguage keeps. Empty, with LastError set, when the database
    ''' cannot be read.
    ''' </summary>
    Public Function GetLanguages() As IEnumerable(Of LanguageInfo)
        Dim ret As New List(Of LanguageInfo)
        Try
            Using conn = OpenConnection(), cmd = conn.CreateCommand()
                cmd.CommandText = "SELECT ID, Name FROM GasmasterLanguage WHERE DeviceType = 0 OR DeviceType = @t ORDER BY ID"
                AddParameter(cmd, "@t", CInt(LanguageType))
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        ret.Add(New LanguageInfo(CInt(reader("ID")), CStr(reader("Name"))))
                    End While
                End Using
            End Using
        Catch ex As Exception
            LastError = ex.Message
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' The language with this ID and its strings, ready to be given to a panel; Nothing when absent
    ''' (or, with LastError set, when the database cannot be read).
    ''' </summary>
    Public Function GetLanguage(id As Object) As Device.LanguageData
        Try
            Using conn = OpenConnection(), cmd = conn.CreateCommand()
                cmd.CommandText = "SELECT Name FROM GasmasterLanguage WHERE ID = @id"
                AddParameter(cmd, "@id", CInt(id))
                Dim name = cmd.ExecuteScalar()
                If name Is Nothing OrElse IsDBNull(name) Then Return Nothing
                Dim lang As New Gasmaster.LanguageData() With {.Name = CStr(name)}

                cmd.CommandText = "SELECT StringID, [Text] FROM GasmasterLanguageString WHERE LanguageID = @id ORDER BY StringID"
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        lang.AddString(CInt(reader("StringID")), If(IsDBNull(reader("Text")), "", CStr(reader("Text"))))
                    End While
                End Using
                Return lang
            End Using
        Catch ex As Exception
            LastError = ex.Message
            Return Nothing
        End Try
    End Function

End Class

''' <summary> The language database seen from one Gasmaster type </summary>
Public Class GasmasterDatabaseComms
    Inherits GasDatabaseComms

    ''' <summary> path Nothing is the user database (UserDatabasePath) </summary>
    Public Sub New(type As DeviceType, dbFactory As IDatabaseConnectionFactory, path As String)
        MyBase.New(dbFactory)
        LanguageType = type
        If path IsNot Nothing Then DatabasePath = path
    End Sub

End Class

''' <summary> The Gasmaster tables of the user database, added to the schema of a new file </summary>
Partial Friend Module UserDatabaseSchema

    Private Sub AddSchemaGasmaster(statements As List(Of String))
        statements.Add("CREATE TABLE IF NOT EXISTS Gasmaster_Configuration (ID INTEGER PRIMARY KEY, ConfiguredSerial TEXT, SystemName TEXT, SystemType INTEGER, ModbusAddress INTEGER, ModbusStopBits INTEGER, CommonRelayLowType INTEGER, CommonRelayLowEnergisation INTEGER, CommonRelayHighType INTEGER, CommonRelayHighEnergisation INTEGER, CommonRelayFaultType INTEGER, CommonRelayFaultEnergisation INTEGER, MenuDisplayContrast INTEGER, ChannelDisplayContrast INTEGER, SounderAVDriveType INTEGER, BeaconAVDriveType INTEGER, MainsFailConfig INTEGER, PellSaverThreshold REAL, ClockAdjustment INTEGER, SupervisorPassword INTEGER, SelectedLanguage INTEGER, LanguageName TEXT, NextServiceDue INTEGER);")
        statements.Add("CREATE TABLE IF NOT EXISTS Gasmaster_Channel (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceKey INTEGER, [Index] INTEGER, GasName TEXT, Location TEXT, [Type] INTEGER, Range REAL, [Unit] INTEGER, InputScaleLimit REAL, InterpretLow INTEGER, ApplyZFS INTEGER, ResetTime INTEGER, StabilisationTime INTEGER, Alarm1On REAL, Alarm1Off REAL, Alarm1Direction INTEGER, Alarm1RelayType INTEGER, Alarm1RelayEnergisation INTEGER, Alarm1Silent INTEGER, Alarm2On REAL, Alarm2Direction INTEGER, Alarm2RelayType INTEGER, Alarm2RelayEnergisation INTEGER);")
        statements.Add("CREATE TABLE IF NOT EXISTS GasmasterLanguage (ID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT NOT NULL, DeviceType INTEGER NOT NULL DEFAULT 0);")
        statements.Add("CREATE TABLE IF NOT EXISTS GasmasterLanguageString (ID INTEGER PRIMARY KEY AUTOINCREMENT, LanguageID INTEGER NOT NULL, StringID INTEGER NOT NULL, [Text] TEXT);")
        statements.Add("INSERT OR IGNORE INTO GasmasterLanguage (ID, Name, DeviceType) VALUES (1, 'English', 0);")
    End Sub

End Module
