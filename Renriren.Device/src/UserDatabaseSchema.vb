''' <summary>
''' The tables of the user database, applied to a new file. Columns are those the families read and
''' write; ID is the row key that an insert returns.
''' </summary>
Partial Friend Module UserDatabaseSchema

    ''' <summary>
    ''' Each column comes out with a leading ", " so the result can follow an earlier column
    ''' directly. For example, Columns("VoteBlock", 1, 8, "INTEGER") gives ", VoteBlock1 INTEGER"
    ''' through ", VoteBlock8 INTEGER". If first equals last + 1, the result is empty, and a smaller
    ''' last throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Function Columns(prefix As String, first As Integer, last As Integer, type As String) As String
        ' The count is last − first + 1, so both first and last are included.
        Return String.Join("", Enumerable.Range(first, last - first + 1).Select(Function(i) ", " & prefix & i.ToString() & " " & type))
    End Function

    ''' <summary>
    ''' Adds four columns for each of alarms 1 to 3, twelve in all, each led by ", " so they append
    ''' after ZeroValue in GasMonitor_Channel.
    ''' </summary>
    Private Function AlarmColumns() As String
        Return String.Join("", Enumerable.Range(1, 3).Select(Function(i) String.Format(
            ", Alarm{0}Rising INTEGER, Alarm{0}Latching INTEGER, Alarm{0}Relay INTEGER, Alarm{0}Threshold REAL", i)))
    End Function

    ''' <summary> Lets another family's file add its own tables (Gasmaster*.vb) </summary>
    Partial Private Sub AddSchemaGasmaster(statements As List(Of String))
    End Sub

    ''' <summary>
    ''' With IF NOT EXISTS, SQLite leaves an existing table as it is. Columns added here later
    ''' therefore never reach a file that already has that table.
    ''' </summary>
    Public ReadOnly Property Sql As String
        Get
            ' Brackets quote column names such as Index that clash with SQL keywords.
            ' Vortex_Configuration has no AUTOINCREMENT because its row takes the DeviceKey from
            ' Devices as ID.
            Dim statements As New List(Of String) From {
                "CREATE TABLE IF NOT EXISTS Devices (ID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT NOT NULL, Type INTEGER NOT NULL);",
                "CREATE TABLE IF NOT EXISTS GasMonitor_System (ID INTEGER PRIMARY KEY, LogPeriod INTEGER, [Password] TEXT, DefaultRelayPolarity TEXT);",
                "CREATE TABLE IF NOT EXISTS GasMonitor_Relay (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceID INTEGER, [Index] INTEGER, ChVote TEXT, VoteNum INTEGER, RelaySense INTEGER);",
                "CREATE TABLE IF NOT EXISTS GasMonitor_Channel (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceID INTEGER, [Index] INTEGER, [Flag] INTEGER, FaultRelaySense INTEGER, FullScale REAL, [Type] INTEGER, [Name] TEXT, Span REAL, [Unit] TEXT, ZeroValue REAL" & AlarmColumns() & ");",
                "CREATE TABLE IF NOT EXISTS Vortex_Configuration (ID INTEGER PRIMARY KEY, NumberOfDetectors INTEGER, NumberOfRelays INTEGER, AlarmJumpEnabled INTEGER, DisableButtons INTEGER, PersonalityModuleConfigured INTEGER, SounderDisabled INTEGER, PowerMonitorModuleConfigured INTEGER);",
                "CREATE TABLE IF NOT EXISTS Vortex_Detector (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceKey INTEGER, [Index] INTEGER, [Enabled] INTEGER, [Type] INTEGER, ZeroLevel INTEGER, ScaleFactor INTEGER, Alarm1Level INTEGER, Alarm1Rising INTEGER, Alarm2Level INTEGER, Alarm2Rising INTEGER, Alarm3Level INTEGER, Alarm3Rising INTEGER, InterpretHigh INTEGER, InterpretLow INTEGER, Unit INTEGER, Range INTEGER, ResetTime INTEGER, StabilisationTime INTEGER, [Identity] TEXT, ZeroSuppression INTEGER);",
                "CREATE TABLE IF NOT EXISTS Vortex_Relay (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceKey INTEGER, [Index] INTEGER, [Enabled] INTEGER, [Type] INTEGER, OnDelay INTEGER, OffDelay INTEGER, Energisation INTEGER, [Identity] TEXT, VotesRequired INTEGER);",
                "CREATE TABLE IF NOT EXISTS Vortex_SystemVote (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceKey INTEGER, [Type] INTEGER" & Columns("VoteBlock", 1, 8, "INTEGER") & ");",
                "CREATE TABLE IF NOT EXISTS Vortex_DetectorVote (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceKey INTEGER, [Index] INTEGER" & Columns("VoteType", 1, 8, "INTEGER") & Columns("VoteBlock", 1, 8, "INTEGER") & ");",
                "CREATE TABLE IF NOT EXISTS Vortex_GroupVote (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceKey INTEGER, [Index] INTEGER" & Columns("VoteBlock", 1, 8, "INTEGER") & ", VotesRequired INTEGER, [Identity] TEXT);",
                "CREATE TABLE IF NOT EXISTS Logs (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceType INTEGER, DeviceSerial TEXT, DeviceUnit TEXT, RetrieveTime INTEGER, [Type] INTEGER, Verify INTEGER, FirstLog INTEGER);",
                "CREATE TABLE IF NOT EXISTS LogData (ID INTEGER PRIMARY KEY AUTOINCREMENT, LogKey INTEGER, Raw TEXT);"}
            ' This must run before the join so that added statements are included. When no other
            ' part gives this method a body, VB drops the call and the list stays as built.
            AddSchemaGasmaster(statements)
            ' Each statement already ends in ";", so joining them with line feeds gives one
            ' script.
            Return String.Join(vbLf, statements)
        End Get
    End Property

End Module
