Imports System.IO
Imports Renriren.Controls
Imports Xunit

''' <summary>
''' The message box's "don't show again", through the library's
''' shared state (hence one collection: these tests do not run side by side).
''' </summary>
<Collection("AppGlobals")>
Public Class GlobalsTests

    Private Shared Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), "rc_" & Guid.NewGuid().ToString("N"), "Settings.xml")
    End Function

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
