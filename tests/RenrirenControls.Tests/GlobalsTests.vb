Imports System.IO
Imports Renriren.Controls
Imports Xunit

''' <summary>
''' Settings, Language, GetOrCreate and the message box's "don't show again", through the library's
''' shared state (hence one collection: these tests do not run side by side).
''' </summary>
<Collection("AppGlobals")>
Public Class GlobalsTests

    Private Shared Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), "rc_" & Guid.NewGuid().ToString("N"), "Settings.xml")
    End Function

    <Fact>
    Public Sub SettingsSavedAreReadBack()
        Dim file = TempFile()
        Dim s As New Settings(file)
        s.ScanOnStartup = True
        s.MaxModbusAddress = 12
        s.CompanyAddress = "1 High St" & Convert.ToChar(10) & "Town"
        s.COMPorts.Add("/dev/ttyUSB1")
        s.BaudRates.AddRange({"GasMonitor", "Vortex"})
        s.SaveSettings()

        Dim back As New Settings(file)
        Assert.True(back.ScanOnStartup)
        Assert.Equal(12, back.MaxModbusAddress)
        Assert.Equal("1 High St" & Convert.ToChar(10) & "Town", back.CompanyAddress)
        Assert.Equal({"/dev/ttyUSB1"}, back.COMPorts)
        Assert.Equal({"GasMonitor", "Vortex"}, back.BaudRates)
        Assert.False(back.DarkTheme)
    End Sub

    <Fact>
    Public Sub LanguageGivesTheTextOrTheIdWhenMissing()
        Dim lang As New Language("English")
        Assert.Equal("Scan cancelled", lang.LoadString("ScanCancelled"))
        Assert.Equal("NoSuchString", lang.LoadString("NoSuchString"))
        Assert.Contains("English", Language.GetLanguages())
    End Sub

    <Fact>
    Public Sub GetOrCreateMakesTheValueOnce()
        Dim pages As New Dictionary(Of String, Page)
        Dim first = pages.GetOrCreate(Of Page)("a")
        Assert.Same(first, pages.GetOrCreate(Of Page)("a"))
        Assert.Same(first, pages("a"))

        Dim lists As New Dictionary(Of Integer, List(Of String))
        lists.GetOrCreate(1).Add("x")
        Assert.Equal({"x"}, lists.GetOrCreate(1))
    End Sub

    <Fact>
    Public Sub DontShowAgainAnswerIsReturnedWithoutTheBoxUntilReset()
        Dim file = TempFile()
        Dim saved = AppGlobals.AppSettings
        Try
            AppGlobals.AppSettings = New Settings(file)
            ' The answer the user gave with "don't show again" ticked.
            AppGlobals.AppSettings.SetDontShow("TimeCheck", DialogResult.No.ToString())

            AppGlobals.AppSettings = New Settings(file)
            Assert.Equal(DialogResult.No, AppGlobals.RenrirenMessageBox("Set the clock?", "DEFAULT", MessageBoxButtons.YesNo, Nothing, True, "TimeCheck"))

            AppGlobals.AppSettings.ResetDontShow()
            Assert.Null(New Settings(file).GetDontShow("TimeCheck"))
        Finally
            AppGlobals.AppSettings = saved
        End Try
    End Sub

End Class
