Imports System.IO
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' Connection keeps its file under the literal folder "C:\ProgramData\Renriren\IQProduction", which
''' on this system is a name relative to the working folder. Every test therefore runs in a fresh
''' temporary working folder, and the file is recreated there before each test.
''' </summary>
<Collection("Connection file")>
Public Class ConnectionTests
    Implements IDisposable

    ''' <summary>
    ''' Captured when the instance is built, before the constructor changes folders, so Dispose can
    ''' put the process back where it started.
    ''' </summary>
    Private ReadOnly OldDir As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' A GUID in "N" form gives each test instance its own folder, so no test sees a file left by
    ''' another.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "cc-" & Guid.NewGuid().ToString("N"))
    Private Const SettingsFile As String = "C:\ProgramData\Renriren\IQProduction\Settings.XAML"

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        Directory.SetCurrentDirectory(WorkDir)
        ' Must follow SetCurrentDirectory, because the file is created relative to the working
        ' folder; xUnit builds a new instance for each test, so every test starts from a freshly
        ' created file.
        ConfigurableConnection.Connection.CreateConnectionFile()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The working folder is restored before the delete, so the process is not left inside a
        ' removed folder.
        Directory.SetCurrentDirectory(OldDir)
        Directory.Delete(WorkDir, True)
    End Sub

    Private Shared Function AllStrings() As String()
        ' The order fixes the indexes the tests rely on: 0 common, 1 XGard, 2 Harmony, 3 Gasmaster
        ' III, 4 EFACS.
        Return {ConfigurableConnection.Connection.GetCommonString(),
                ConfigurableConnection.Connection.GetXgardString(),
                ConfigurableConnection.Connection.GetHarmonyString(),
                ConfigurableConnection.Connection.GetGasmasterIIIString(),
                ConfigurableConnection.Connection.GetEFACSString()}
    End Function

    <Fact>
    Public Sub NewFileHoldsTheFiveDefaultEntries()
        Dim s = AllStrings()
        Assert.Equal("Data Source='dbserver.example\Production';Initial Catalog='CommonSeviceRepair';User ID='temp';Password='';", s(0))
        Assert.Contains("Initial Catalog='XGardIQ'", s(1))
        Assert.Contains("Initial Catalog='HarmonyData'", s(2))
        Assert.Contains("Initial Catalog='Gasmaster'", s(3))
        Assert.Contains("Initial Catalog='EFACS_spoof LIVE'", s(4))
    End Sub

    <Fact>
    Public Sub SavedEntryIsReadBackAndTheOthersStay()
        Dim before = AllStrings()
        ConfigurableConnection.Connection.SaveHarmonyString("localhost", "Harmony2", "sa", "pw")
        Dim after = AllStrings()
        Assert.Equal("Data Source='localhost';Initial Catalog='Harmony2';User ID='sa';Password='pw';", after(2))
        ' Every index except 2, the Harmony entry, must be untouched by the save.
        For Each i In {0, 1, 3, 4}
            Assert.Equal(before(i), after(i))
        Next
    End Sub

    <Fact>
    Public Sub ResetBringsTheDefaultsBack()
        ' Read from the file the constructor just created, so these are the values Reset must
        ' restore.
        Dim defaults = AllStrings()
        ConfigurableConnection.Connection.SaveCommonString("a", "b", "c", "d")
        ConfigurableConnection.Connection.SaveEFACSString("a", "b", "c", "d")
        ConfigurableConnection.Connection.Reset()
        Assert.Equal(defaults, AllStrings())
    End Sub

    <Fact>
    Public Sub SaveOfNothingThrowsAndLeavesTheFileUnchanged()
        Dim before = File.ReadAllText(SettingsFile)
        ' A Nothing user ID must raise ArgumentNullException, and the file text must then match
        ' the earlier read exactly, so nothing was written before the check failed.
        Assert.Throws(Of ArgumentNullException)(Sub() ConfigurableConnection.Connection.SaveXGardString("server", "db", Nothing, "pw"))
        Assert.Equal(before, File.ReadAllText(SettingsFile))
    End Sub

End Class
