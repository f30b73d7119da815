Imports System.IO
Imports PanelsPro
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' The jump between the Configuration and Voting tabs of the main window, with the warning that
''' the other tab's changes are unsaved.
''' </summary>
<Collection("AppGlobals")>
Public Class TabJumpTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID-named temp folder per instance keeps this test's user database apart from the others.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppj-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppGlobals.ActiveDevice = Nothing
        AppGlobals.MainForm = Nothing
        ' The tabs' shared unsaved-changes flags go back to clear for the tests that follow.
        PanelsPro.pgConfiguration.VotingSaved()
        pgVoting.ConfigurationSaved()
        Directory.Delete(WorkDir, True)
    End Sub

    <Fact>
    Public Sub SavingConfigurationWithVotesUnsavedOffersTheVotingTab()
        Using window As New ScanWindow()
            window.Show()
            ' The window gets a new Vortex setup named "Jump" before the Voting page is called, so
            ' the wizard has a device to work on.
            window.SetActiveDevice(New DeviceFactory().GetDevice(Of Vortex)("Jump"))
            Main.CallVotingPage()
            Dim wizard = Function() FindAll(Of pgVortexVoteWizard)(window.Shown).SingleOrDefault()
            ' The wizard is looked up again on each poll because the shown page can change while
            ' the voting data loads.
            WaitFor(Function() wizard() IsNot Nothing AndAlso wizard().Enabled)
            ' Linking detector 1 to relay key 0 on Alarm1 leaves the Voting tab with a change that
            ' has not been saved.
            Link(wizard(), 1, 0, VortexEnums.VortexAlarmNotify.Alarm1)

            Main.CallConfigurationPage()
            ' The test waits until the Configuration page is shown and its ConfigPage is enabled
            ' before looking for the Copy button.
            WaitFor(Function() TypeOf window.Shown Is PanelsPro.pgConfiguration AndAlso FindAll(Of ConfigPage)(window.Shown).Single().Enabled)
            Dim copy = FindAll(Of Renriren.Controls.Button)(window.Shown).Single(Function(b) b.Identifier = "Copy")
            ' The copy dialog named and saved to the database
            Dim said = Answering(AddressOf copy.PerformClick, Function(f)
                                                                  ' Returning False hands every other form to
                                                                  ' Answering's default path, which records the form's
                                                                  ' labels and answers Yes.
                                                                  If TypeOf f IsNot PanelsProCopyDialog Then Return False
                                                                  Find(Of Windows.Forms.TextBox)(f, "txtName").Text = "Copy"
                                                                  Dim ok = Find(Of Windows.Forms.Button)(f, "btnOK")
                                                                  f.BeginInvoke(New Action(AddressOf ok.PerformClick))
                                                                  Return True
                                                              End Function)
            ' The only recorded text is the warning about the Voting tab, and the Yes given to it
            ' must switch the window to the Voting page.
            Assert.Contains("unsaved changes in the Voting Tab", said.Single())
            WaitFor(Function() TypeOf window.Shown Is pgVoting)
            window.Close()
        End Using
    End Sub

End Class
