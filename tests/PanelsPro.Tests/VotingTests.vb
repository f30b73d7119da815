' Tests Vortex voting through the Voting page with panels on a simulated port and with named
' setups from DeviceFactory, and also checks VoteModel's rules directly with no page. Each UI test
' opens a page in the shown Host form through ShowPage, which sets the device, runs Init and waits
' until its config pages are enabled. Then it acts as a user through the VoteWizardDriver helpers.
' Answering wraps any action that opens modal dialogs: it answers Yes and returns the texts the
' dialogs showed. Dispose clears the active device and both tabs' shared unsaved-changes flags,
' because later tests in the same collection see those shared values.
Imports System.IO
Imports System.Reflection
Imports PanelsPro
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.VortexEnums
Imports Renriren.Device.VortexEnums.VortexAlarmNotify
Imports PanelsPro.VoteModel.ValidationResult
Imports Xunit
Imports WF = System.Windows.Forms

''' <summary> Vortex voting on the Voting page (stand-in and virtual setups) and the rules of a vote set </summary>
<Collection("AppGlobals")>
Public Class VotingTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder for the user
    ''' database and saved files; Dispose deletes it.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppv-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1200, 800)}

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        ' Setups saved during the test, such as the "Copy" written by WriteCopyToDatabase, go into
        ' a fresh database under WorkDir and are read back from there by name.
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The host is disposed first, taking its docked pages with it, before the shared state
        ' they used is cleared.
        Host.Dispose()
        AppGlobals.ActiveDevice = Nothing
        ' The tabs' shared unsaved-changes flags go back to clear for the tests that follow.
        PanelsPro.pgConfiguration.VotingSaved()
        pgVoting.ConfigurationSaved()
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary>
    ''' Exposes the page's protected Write and Load handlers so tests can press them directly.
    ''' Wizard throws if the active config page is not the vote wizard.
    ''' </summary>
    Private Class VotingPage
        Inherits pgVoting
        Public ReadOnly Property Wizard As pgVortexVoteWizard
            Get
                Return DirectCast(ActiveConfigPage, pgVortexVoteWizard)
            End Get
        End Property
        Public Sub Write()
            btnWriteToSetup_Click(Me, EventArgs.Empty)
        End Sub
        Public Sub Load()
            btnLoad_Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' ShowPage waits at most 180 seconds and returns the page even if some config page is still
    ''' disabled then.
    ''' </summary>
    Private Function Open(dev As Vortex) As VotingPage
        Return ShowPage(Of VotingPage)(Host, dev)
    End Function

    <Fact>
    Public Sub DetectorAlarmLinkedToARelayTripsItInSimulationIsWrittenAndReadBack()
        Using panel As New SimulatedPanel("vortex 5")
            Dim page = Open(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600))
            Dim canvas = Link(page.Wizard, 1, 2, Alarm1)
            Click(page.Wizard, "btnSimulate")
            Dim detector = FindAll(Of SimulateTile)(canvas).Single(Function(t) t.ModelItem.Index = 1)
            ' Alarm2 is ticked first and must trip nothing, because the link fires only on Alarm1.
            ' Ticking Alarm1 next then trips relay 2 alone.
            For Each state In {"chkAlarm2", "chkAlarm1"}
                DirectCast(detector.Controls.Find(state, True).Single(), CheckButton).Checked = True
                Assert.Equal(If(state = "chkAlarm1", {2}, New Integer() {}), FindAll(Of RelayTile)(canvas).Where(Function(r) r.IsTriggered).Select(Function(r) r.Index))
            Next

            ' The stand-in's relays are disabled: the write asks first.
            Dim said = Answering(AddressOf page.Write)
            ' Answering clicks Yes on the disabled-relay question, so the write goes on. The last
            ' text is the final line of the progress dialog's list.
            Assert.Contains("A disabled relay has been specified.", said.First())
            Assert.Equal("Completed", said.Last())
            ' A fresh device on the same port reads the arrays from the panel itself, so this
            ' proves the link reached the panel and not only the model.
            Dim again = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            Assert.True(again.VortexConfiguration.ReadArrayData())
            Dim read = Assert.Single(New VoteModel(again).Links)
            Assert.Equal({1, 2, Alarm1}, {read.Source.Index, read.Target.Index, read.Type})

            ' The page reads the panel again; the link's trigger, then its detector, changed alone each enable Write.
            WaitFor(Function() page.Wizard.Enabled)
            ' Configure enters edit mode. In the tree, node 3 holds the relays, while Link uses
            ' node 1 for detectors; each child is matched by its ModelItem index.
            Click(page.Wizard, "btnConfigure")
            Dim tree = Find(Of TreeView)(page.Wizard, "tvwView")
            tree.SelectedNode = tree.Nodes(3).Nodes.Cast(Of TreeNode)().Single(Function(n) DirectCast(n.Tag, ModelItem).Index = 2)
            Dim tile = FindAll(Of LinkTile)(canvas).Single()
            ' A left click on the only link tile selects it, so the trigger and identifier boxes
            ' then edit that link.
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tile, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            Dim writeEnabled = Function() FindAll(Of Renriren.Controls.Button)(page).Single(Function(b) b.Identifier = "Write").Enabled
            Dim trigger = Find(Of Renriren.Controls.ComboBox)(page.Wizard, "cmbTrigger")
            Dim identifier = Find(Of Renriren.Controls.ComboBox)(page.Wizard, "cmbIdentifier")
            ' Alarm2 differs from the Alarm1 on the panel, so Write is enabled. Setting Alarm1
            ' back disables it again, so Write follows the difference from the panel and not just
            ' any edit.
            trigger.SelectedIndex = Alarm2
            Assert.True(writeEnabled())
            trigger.SelectedIndex = Alarm1
            Assert.False(writeEnabled())
            ' The drop-down fills the identifier list. Its first item is skipped; the items after
            ' it are detectors 1 to 12.
            GetType(WF.ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(identifier, {EventArgs.Empty})
            Assert.Equal(Enumerable.Range(1, 12), identifier.Items.Cast(Of Renriren.Controls.ComboBox.ComboBoxItem)().Skip(1).Select(Function(i) DirectCast(i.Tag, ModelItem).Index))
            ' Changing only the detector, 1 to 4, enables Write. The trigger is then set to
            ' Alarm2, so the panel should read back {4, 2, Alarm2}.
            identifier.SelectedTag = canvas.WorkingModel.Detectors(4)
            Assert.True(writeEnabled())
            trigger.SelectedIndex = Alarm2
            Assert.Equal("Completed", Answering(AddressOf page.Write).Last())
            Assert.True(again.VortexConfiguration.ReadArrayData())
            read = Assert.Single(New VoteModel(again).Links)
            Assert.Equal({4, 2, Alarm2}, {read.Source.Index, read.Target.Index, read.Type})
        End Using
    End Sub

    <Fact>
    Public Sub RequiredVotesChangedAloneEnableWriteAndReachThePanel()
        Using panel As New SimulatedPanel("vortex 5")
            Dim page = Open(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600))
            Click(page.Wizard, "btnConfigure")
            Dim tree = Find(Of TreeView)(page.Wizard, "tvwView")
            ' The first child of the relay node is Relays(0), whose RequiredVotes is checked after
            ' the write.
            tree.SelectedNode = tree.Nodes(3).Nodes(0)
            Find(Of WF.NumericUpDown)(page.Wizard, "nudVotes").Value = 2
            Assert.True(FindAll(Of Renriren.Controls.Button)(page).Single(Function(b) b.Identifier = "Write").Enabled)
            Assert.Equal("Completed", Answering(AddressOf page.Write).Last())
            Dim again = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            Assert.True(again.VortexConfiguration.ReadArrayData())
            Assert.Equal(2, New VoteModel(again).Relays(0).RequiredVotes)
        End Using
    End Sub

    <Fact>
    Public Sub VotesSavedAsCopiesLoadAgainPrintAsTextAndAConfigurationFileIsRefused()
        ' These devices come from DeviceFactory by name with no port, so the test needs no panel.
        Dim source = New DeviceFactory().GetDevice(Of Vortex)("Source")
        Dim voteFile = Path.Combine(WorkDir, "votes.ppxml"), configFile = Path.Combine(WorkDir, "config.ppxml")
        Dim wizard = Open(source).Wizard
        Link(wizard, 3, 4, Alarm2)
        ' And, not AndAlso, so the database copy is written even when the XML write fails;
        ' Answering deals with any dialog either write raises.
        Answering(Sub() Assert.True(wizard.WriteCopyToXML(voteFile) And wizard.WriteCopyToDatabase("Copy")))
        ' A whole configuration file is written here only so that Load can be shown to refuse it.
        Assert.True(source.Configuration.WriteToXML(configFile))
        Assert.Single(New VoteModel(New DeviceFactory().GetDevice(Of Vortex)("Copy")).Links, Function(l) l.Source.Index = 3 AndAlso l.Target.Index = 4)

        Dim page = Open(New DeviceFactory().GetDevice(Of Vortex)("Target"))
        Dim canvas = Find(Of VortexVoteCanvas)(page.Wizard, "voteCanvas")
        ' The private OpenFile is called on dlgOpenSetup when it appears. Its Boolean result is
        ' what the special handler returns to Answering.
        Dim openFile = GetType(dlgOpenSetup).GetMethod("OpenFile", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The configuration file comes first: it loads no links and gives exactly one message. The
        ' vote file then loads its single link.
        For Each file In {configFile, voteFile}
            Dim said = Answering(AddressOf page.Load, Function(f) TypeOf f Is dlgOpenSetup AndAlso CBool(openFile.Invoke(f, {file})))
            Assert.Equal(If(file = configFile, 0, 1), canvas.WorkingModel.Links.Count)
            If file = configFile Then Assert.Contains("configuration data, not vote data", said.Single())
        Next

        Dim text As String = Nothing
        ' PrintConfig shows a form with a single text box. The handler copies its text and closes
        ' the form itself.
        Answering(AddressOf page.Wizard.PrintConfig, Function(f)
                                                          text = FindAll(Of WF.TextBox)(f).Single().Text
                                                          f.Close()
                                                          Return True
                                                      End Function)
        ' The pattern accepts either line ending and any run of whitespace between columns.
        Assert.Matches("Detector Vote 3\r?\nVote Type 1\s+2\r?\nVote Block 1\s+4", text)
    End Sub

    <Fact>
    Public Sub ClassicModeShowsARelaysVotersAndTakesANewOne()
        Dim wizard = Open(New DeviceFactory().GetDevice(Of Vortex)("Classic")).Wizard
        Dim canvas = Link(wizard, 1, 2, Alarm1)
        ' Classic opens on relay 1, which has no voters.
        Click(wizard, "btnClassic")
        ' Ticking this bank-1 button picks the relay whose voters are shown. Channel 1's Alarm1 is
        ' then ticked because detector 1 votes into that relay with Alarm1.
        FindAll(Of RelayBank)(wizard).Single(Function(b) b.Index = 1).Controls.Find("chkRelay3", True).Cast(Of CheckButton)().Single().Checked = True

        Dim firstAlarm = Function(ch As Integer) FindAll(Of VotingChannel)(wizard).Single(Function(c) c.Index = ch).Controls.Find("chkAlarm1", True).Cast(Of WF.CheckBox)().Single()
        Assert.True(firstAlarm(1).Checked)
        ' Clicking channel 2's Alarm1 adds a link from detector 2 to the shown relay, whose index
        ' is 2.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(firstAlarm(2), {EventArgs.Empty})
        Assert.Single(canvas.WorkingModel.Links, Function(l) l.Source.Index = 2 AndAlso l.Target.Index = 2 AndAlso l.Type = Alarm1)
    End Sub

    ''' <summary> A new setup's votes, detectors and relays enabled, the first fault vote to faultTo </summary>
    Private Shared Function NewModel(Optional faultTo As VortexVoteBlock = VortexVoteBlock.NullBlock) As VoteModel
        ' The loop runs to 32 for the relays, but only the first 12 passes enable a detector.
        ' faultTo becomes the target of the first fault vote.
        Dim setup = New DeviceFactory().GetDevice(Of Vortex)("Rules")
        For i = 1 To 32
            If i <= 12 Then setup.VortexConfiguration.DetectorData(i).Enabled = True
            setup.VortexConfiguration.RelayData(i).Enabled = True
        Next
        setup.VortexConfiguration.FaultVotes.VoteBlock(0) = faultTo
        Return New VoteModel(setup)
    End Function

    <Fact>
    Public Sub GroupPassesItsVoteOnOnceItHasItsRequiredVotesAndTheSystemFaultTripsItsRelay()
        ' System faults vote into Bank1Relay2, which is Relays(1) below.
        Dim m = NewModel(VortexVoteBlock.Bank1Relay2)
        Dim grp = m.GetNextEmptyGroup()
        grp.RequiredVotes = 2
        m.Links.Add(New LinkModel(grp, m.Relays(0), GroupVote))
        Dim counts As New List(Of Integer)
        For d = 1 To 3
            m.Links.Add(New LinkModel(m.Detectors(d), grp, Alarm1))
            m.TriggerVote(m.Detectors(d), Alarm1)
            counts.Add(m.Relays(0).VoteCount)
        Next
        ' Detector 1 gives the group one vote of the two it needs, so the relay count stays 0.
        ' Detector 2 completes the group, which passes one vote on. Detector 3 adds nothing,
        ' because the group passes its vote only once.
        Assert.Equal({0, 1, 1}, counts)

        m.TriggerVote(m.Fault, System_Fault)
        Assert.True(m.Relays(1).Triggered)
    End Sub

    <Fact>
    Public Sub ValidationFindsTooFewVotersDuplicatesLoopsAndTooManyLinks()
        Dim m = NewModel()
        ' A fresh model with no links passes.
        Assert.Empty(m.Validate())
        m.Relays(0).RequiredVotes = 2
        For n = 1 To 2
            m.Links.Add(New LinkModel(m.Detectors(1), m.Relays(0), Alarm1))
            ' One link against two required votes gives InsufficientRelayLinks. A second identical
            ' link reports only DuplicateDetectorVote.
            Assert.Equal({If(n = 1, InsufficientRelayLinks, DuplicateDetectorVote)}, m.Validate().Distinct().ToArray())
        Next

        ' A group voting into two groups that both vote into a fourth makes no loop.
        m.Links.Clear()
        Dim top = m.GetNextEmptyGroup()
        m.Links.Add(New LinkModel(m.Detectors(2), top, Alarm1))
        Dim left = m.GetNextEmptyGroup()
        m.Links.Add(New LinkModel(top, left, GroupVote))
        Dim right = m.GetNextEmptyGroup()
        m.Links.Add(New LinkModel(top, right, GroupVote))
        Dim bottom = m.GetNextEmptyGroup()
        m.Links.Add(New LinkModel(left, bottom, GroupVote))
        m.Links.Add(New LinkModel(right, bottom, GroupVote))
        Assert.Empty(m.Validate())

        m.Links.Clear()
        ' g1 and g2 vote into each other, which gives RecursiveGroups. g2 needs two votes but only
        ' g1 feeds it, which gives InsufficientGroupLinks. Detector 3 linked to nine relays gives
        ' DetectorLinksExceeded.
        Dim g1 = m.GetNextEmptyGroup()
        m.Links.Add(New LinkModel(m.Detectors(2), g1, Alarm1))
        Dim g2 = m.GetNextEmptyGroup()
        g2.RequiredVotes = 2
        m.Links.Add(New LinkModel(g1, g2, GroupVote))
        m.Links.Add(New LinkModel(g2, g1, GroupVote))
        For r = 1 To 9
            m.Links.Add(New LinkModel(m.Detectors(3), m.Relays(r), Alarm2))
        Next
        ' The results are made distinct and sorted by enum value, so the expected array is in that
        ' order.
        Assert.Equal({DetectorLinksExceeded, InsufficientGroupLinks, RecursiveGroups},
                m.Validate().Distinct().OrderBy(Function(v) v).ToArray())
    End Sub

End Class
