Imports System.IO
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Configurations kept in the user database and in XML copies, through the families' own
''' WriteToDatabase/ReadFromDatabase and WriteToXML/ReadFromXML. Each test has its own database file.
''' </summary>
<Collection("User database")>
Public Class ConfigurationStoreTests
    Implements IDisposable

    ''' <summary>
    ''' A separate folder for each test instance holds the database file and the XML copies, and
    ''' Dispose deletes it.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "rd-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' The shared UserDatabasePath points every DeviceFactory and UserDatabaseComms in the test at
    ''' this file. The collection keeps the other tests that set the path from running at the same
    ''' time.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary>
    ''' Fields of several kinds are changed, an unsigned period, a string, floats and a byte count,
    ''' at different indexes. A round trip that lost a type or shifted an index fails in
    ''' AssertGasMonitorChanged.
    ''' </summary>
    Private Shared Sub ChangeGasMonitor(gm As GasMonitor)
        Dim data = gm.GasMonitorConfiguration.Data
        data.SystemData.LogPeriod = 120
        data.ChannelData(3).Name = "H2S"
        data.ChannelData(3).Span = 42.5
        data.ChannelData(3).Alarms.Level(1).Threshold = 12.25
        data.SystemData.Relay(5).VoteNum = 3
    End Sub

    ''' <summary>
    ''' The expected literals are typed to match the fields (UInteger, Single, Byte) so Assert.Equal
    ''' compares like with like. 42.5 and 12.25 are exact in binary floating point, so exact
    ''' equality holds after storage.
    ''' </summary>
    Private Shared Sub AssertGasMonitorChanged(gm As GasMonitor)
        Dim data = gm.GasMonitorConfiguration.Data
        Assert.Equal(120UI, data.SystemData.LogPeriod)
        Assert.Equal("H2S", data.ChannelData(3).Name)
        Assert.Equal(42.5F, data.ChannelData(3).Span)
        Assert.Equal(12.25F, data.ChannelData(3).Alarms.Level(1).Threshold)
        Assert.Equal(CByte(3), data.SystemData.Relay(5).VoteNum)
    End Sub

    <Fact>
    Public Sub GasMonitorSetupSavedToTheDatabaseReadsBack()
        Dim factory As New DeviceFactory()
        Dim created = factory.GetDevice(Of GasMonitor)("Plant room")
        ' A nonzero DeviceKey shows that asking for a new name created and stored a row.
        Assert.NotEqual(0, created.DeviceKey)
        ChangeGasMonitor(created)
        Assert.True(created.Configuration.WriteToDatabase())

        ' Asking again for the same name returns the stored setup under the same key instead of
        ' creating another.
        Dim reopened = factory.GetDevice(Of GasMonitor)("Plant room")
        Assert.Equal(created.DeviceKey, reopened.DeviceKey)
        AssertGasMonitorChanged(reopened)
    End Sub

    <Fact>
    Public Sub GasMonitorConfigurationSavedToXmlReadsBack()
        Dim file = Path.Combine(WorkDir, "gm.ppxml")
        Dim source = New DeviceFactory().GetDevice(Of GasMonitor)("A")
        ChangeGasMonitor(source)
        Assert.True(source.Configuration.WriteToXML(file))

        ' The device is rebuilt from the file alone through PanelFactory, so every asserted value
        ' had to pass through the XML.
        AssertGasMonitorChanged(Assert.IsType(Of GasMonitor)(New PanelFactory().GetDevice(New FileInfo(file))))
    End Sub

    ''' <summary>
    ''' Touches a count, a flag, a short level, a string and a second flag on detector 2, the Vortex
    ''' counterpart of ChangeGasMonitor.
    ''' </summary>
    Private Shared Sub ChangeVortex(vx As Vortex)
        Dim cfg = vx.VortexConfiguration
        cfg.NumberOfDetectors = 6
        cfg.AlarmJumpEnabled = True
        cfg.DetectorData(2).Alarm1Level = 321
        cfg.DetectorData(2).Identity = "Boiler"
        cfg.DetectorData(2).Alarm1Rising = False
    End Sub

    Private Shared Sub AssertVortexChanged(vx As Vortex)
        Dim cfg = vx.VortexConfiguration
        Assert.Equal(6, cfg.NumberOfDetectors)
        Assert.True(cfg.AlarmJumpEnabled)
        ' 321S because Alarm1Level is a Short; an Integer literal would not compare equal through
        ' Assert.Equal.
        Assert.Equal(321S, cfg.DetectorData(2).Alarm1Level)
        Assert.Equal("Boiler", cfg.DetectorData(2).Identity)
        Assert.False(cfg.DetectorData(2).Alarm1Rising)
    End Sub

    <Fact>
    Public Sub VortexSetupSavedToTheDatabaseReadsBack()
        Dim factory As New DeviceFactory()
        Dim created = factory.GetDevice(Of Vortex)("Boiler house")
        ChangeVortex(created)
        Assert.True(created.Configuration.WriteToDatabase())

        ' The setup is reopened by name only, so the values must come from the database row that
        ' WriteToDatabase updated.
        AssertVortexChanged(factory.GetDevice(Of Vortex)("Boiler house"))
    End Sub

    <Fact>
    Public Sub VortexConfigurationSavedToXmlReadsBack()
        Dim file = Path.Combine(WorkDir, "vx.ppxml")
        Dim source = New DeviceFactory().GetDevice(Of Vortex)("B")
        ChangeVortex(source)
        Assert.True(source.Configuration.WriteToXML(file))

        ' PanelFactory picks the family from the file's root name.
        AssertVortexChanged(Assert.IsType(Of Vortex)(New PanelFactory().GetDevice(New FileInfo(file))))
    End Sub
    <Fact>
    Public Sub InsertHandsBackTheNewRowKeyAndUpdateUsesIt()
        Dim db As New UserDatabaseComms()
        Dim first As Object = 0
        Dim second As Object = 0
        ' Builds the two columns of a Logs row for a given serial. Square brackets around Type
        ' quote the column name in the SQL.
        Dim row = Function(serial As String) New List(Of DatabaseComms.ReadWriteObject) From {
            New DatabaseComms.ReadWriteObject("DeviceSerial", serial, DatabaseComms.ReadWriteObject.FieldType.String),
            New DatabaseComms.ReadWriteObject("[Type]", 0, DatabaseComms.ReadWriteObject.FieldType.Int)}
        ' With True the call inserts and writes the new ID back into first by reference. Two
        ' inserts into the same empty table give consecutive keys: if the first gets 1, the second
        ' gets 2.
        Assert.Equal(DatabaseComms.DatabaseResult.Success, db.WriteValuesToTable("Logs", row("S1"), first, True, "ID"))
        Assert.Equal(DatabaseComms.DatabaseResult.Success, db.WriteValuesToTable("Logs", row("S2"), second, True, "ID"))
        Assert.True(CInt(first) > 0)
        Assert.Equal(CInt(first) + 1, CInt(second))

        ' With False the same call updates the row whose ID is held in second. GetValuesFromTable
        ' filters on that ID, so row 0 of DataTable holds S3.
        Assert.Equal(DatabaseComms.DatabaseResult.Success, db.WriteValuesToTable("Logs", row("S3"), second, False, "ID"))
        Assert.Equal(DatabaseComms.DatabaseResult.Success, db.GetValuesFromTable("Logs", second, "ID"))
        Assert.Equal("S3", db.DataTable.Rows(0).Item("DeviceSerial"))
    End Sub

    <Fact>
    Public Sub LogsExistOnlyForTheSameDownloadWithItsEntries()
        Dim db As New UserDatabaseComms()
        Dim key As Object = 0
        ' The new Logs key comes back in key, and each LogData row below uses it as its LogKey.
        db.WriteValuesToTable("Logs", New List(Of DatabaseComms.ReadWriteObject) From {
            New DatabaseComms.ReadWriteObject("DeviceType", 14, DatabaseComms.ReadWriteObject.FieldType.NumField),
            New DatabaseComms.ReadWriteObject("DeviceSerial", "GM7", DatabaseComms.ReadWriteObject.FieldType.StringField),
            New DatabaseComms.ReadWriteObject("[Type]", 1, DatabaseComms.ReadWriteObject.FieldType.NumField),
            New DatabaseComms.ReadWriteObject("FirstLog", 1000UI, DatabaseComms.ReadWriteObject.FieldType.NumField)}, key, True, "ID")
        ' Three entries are stored against the one Logs row; their Raw values are just 1, 2 and 3.
        db.WriteMultiValuesToTable("LogData", Enumerable.Range(1, 3).Select(Function(i) New List(Of DatabaseComms.ReadWriteObject) From {
            New DatabaseComms.ReadWriteObject("LogKey", key, DatabaseComms.ReadWriteObject.FieldType.NumField),
            New DatabaseComms.ReadWriteObject("Raw", i.ToString(), DatabaseComms.ReadWriteObject.FieldType.StringField)}).ToList())

        ' A match needs the type, serial, first log and log type to agree and the entry count to
        ' equal the one stored. Asking for 4 entries when 3 exist fails, as does another first log
        ' or another device type.
        Assert.True(db.LogsExist(DeviceType.GasMonitor, "GM7", 1000, 1, 3))
        Assert.False(db.LogsExist(DeviceType.GasMonitor, "GM7", 1000, 1, 4))
        Assert.False(db.LogsExist(DeviceType.GasMonitor, "GM7", 2000, 1, 3))
        Assert.False(db.LogsExist(DeviceType.Vortex, "GM7", 1000, 1, 3))
    End Sub
End Class
