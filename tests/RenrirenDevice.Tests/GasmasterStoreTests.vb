Imports System.IO
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Gasmaster setups and copies in the user database and in XML, the language list, and the cal file.
''' Each test has its own database file.
''' </summary>
<Collection("User database")>
Public Class GasmasterStoreTests
    Implements IDisposable

    ''' <summary>
    ''' A separate folder for each test instance holds the database file, the XML copy and the cal
    ''' file.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "gms-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        ' Every DeviceFactory and GasmasterDatabaseComms in the test uses this file through the
        ' shared path.
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary>
    ''' Changes a string, two enums, a Long due time and channel fields, so each kind of value must
    ''' survive storage.
    ''' </summary>
    Private Shared Sub Change(gm As Gasmaster)
        Dim cfg = gm.GasmasterConfiguration
        cfg.SystemName = "Boiler house"
        cfg.CommonRelayFaultType = GasmasterRelayType.Latching
        cfg.NextServiceDue = 86400
        cfg.ChannelData(1).GasName = "CO"
        cfg.ChannelData(1).Unit = GasmasterUnitType.PPM
        cfg.ChannelData(1).Alarm1Off = 27.5F
    End Sub

    Private Shared Sub AssertChanged(gm As Gasmaster)
        Dim cfg = gm.GasmasterConfiguration
        Assert.Equal("Boiler house", cfg.SystemName)
        Assert.Equal(GasmasterRelayType.Latching, cfg.CommonRelayFaultType)
        ' 86400L because NextServiceDue is a Long; the literal's type must match for Assert.Equal.
        Assert.Equal(86400L, cfg.NextServiceDue)
        Assert.Equal("CO", cfg.ChannelData(1).GasName)
        Assert.Equal(GasmasterUnitType.PPM, cfg.ChannelData(1).Unit)
        Assert.Equal(27.5F, cfg.ChannelData(1).Alarm1Off)
    End Sub

    <Fact>
    Public Sub SetupSavedToTheDatabaseReadsBack()
        Dim factory As New DeviceFactory()
        Dim created = factory.GetDevice(Of GasmasterIII)("Boiler house")
        ' A nonzero key shows that the new name created a stored row.
        Assert.NotEqual(0, created.DeviceKey)
        Change(created)
        Assert.True(created.Configuration.WriteToDatabase())

        Dim reopened = factory.GetDevice(Of GasmasterIII)("Boiler house")
        Assert.Equal(created.DeviceKey, reopened.DeviceKey)
        AssertChanged(reopened)
    End Sub

    <Fact>
    Public Sub CopyTakesTheTypeOfItsSourceAndXmlOfAnotherMarkIsRefused()
        Dim source = New DeviceFactory().GetDevice(Of GasmasterIII)("Source")
        Change(source)
        ' The copy is asked for as the base Gasmaster but takes its Type, GasmasterIII, from the
        ' source, and carries the source's changed values.
        Dim copy = New DeviceFactory().GetDevice(Of Gasmaster)("Copy", source)
        Assert.Equal(DeviceType.GasmasterIII, copy.Type)
        AssertChanged(copy)

        Dim file = Path.Combine(WorkDir, "gm3.xml")
        Assert.True(source.Configuration.WriteToXML(file))
        ' A GasmasterII refuses XML written by a GasmasterIII, and ReadFromXML returns False.
        Assert.False(New GasmasterII().Configuration.ReadFromXML(file))
    End Sub

    <Fact>
    Public Sub LanguageListStartsWithEnglish()
        Dim db As New GasmasterDatabaseComms(DeviceType.GasmasterII, Nothing, Nothing)
        Dim first = db.GetLanguages().First()
        Assert.Equal("English", first.Name)
        ' The ID of the first listed language fetches the same English entry.
        Assert.Equal("English", db.GetLanguage(first.ID).Name)
    End Sub

    <Fact>
    Public Sub CalFileRoundTripsAndAFileMissingAValueIsRefused()
        Dim file = Path.Combine(WorkDir, "panel.gms")
        Dim cal = New GasmasterII().GasmasterConfiguration.Cal
        cal.Zero(2) = -12
        ' 0.03125 is 1/32, exact in a Single, so it compares equal after passing through the file.
        ' -12 checks that negative shorts keep their sign.
        cal.Gain(2) = 0.03125F
        cal.OutputSpan(3) = 4020
        Assert.True(cal.ToFile(file))

        Dim loaded = New GasmasterII().GasmasterConfiguration.Cal
        Assert.True(loaded.FromFile(file))
        Assert.Equal(-12S, loaded.Zero(2))
        Assert.Equal(0.03125F, loaded.Gain(2))
        Assert.Equal(4020S, loaded.OutputSpan(3))

        Dim doc = Xml.Linq.XDocument.Load(file)
        ' Channel_4 holds the values at index 3, including the OutputSpan of 4020 written above.
        ' Only its Gain is removed.
        doc.Root.Element("Channel_4").Element("Gain").Remove()
        doc.Save(file)
        Dim incomplete = New GasmasterII().GasmasterConfiguration.Cal
        Assert.False(incomplete.FromFile(file))
        ' The refused file leaves the cal at its defaults. Even OutputSpan(3), which the file held
        ' as 4020, stays 0, so FromFile applies nothing when a value is missing.
        Assert.Equal(0S, incomplete.OutputSpan(3))
    End Sub
End Class
