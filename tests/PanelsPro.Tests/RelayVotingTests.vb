Imports System.IO
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary> GasMonitor relay voting on the Configuration page, written with the configuration </summary>
<Collection("AppGlobals")>
Public Class RelayVotingTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder named with a fresh GUID, so its user database
    ''' file never meets another test's; Dispose deletes the folder and everything in it.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppr-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1200, 800)}

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        ' The user database path is set before any page or device is made, so whatever this test
        ' stores goes to its own folder.
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
        ' ActiveDevice is shared through AppGlobals, so it is cleared to keep the next test in the
        ' collection from starting with this test's device.
        AppGlobals.ActiveDevice = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    <Fact>
    Public Sub GasMonitorRelayVotesFromTheClassicEditorAndTheGridAreWrittenWithTheConfiguration()
        Using panel As New SimulatedPanel("gasmonitor")
            Dim outer = ShowPage(Of PanelsPro.pgConfiguration)(Host, panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600))
            Dim page = FindAll(Of ConfigPage)(outer).Single()
            ' One committed grid edit alone enables Write.
            Find(Of Windows.Forms.CheckBox)(page, "radOverview").Checked = True
            Dim grid = Find(Of DataGridView)(page, "dgvRelays")
            ' Grid rows are channels and columns are relays, both zero-based: this cell is written
            ' as relays(1).ChVote(1) = 2, the third value checked after the write.
            grid.Rows(1).Cells(1).Value = "2"
            Assert.True(FindAll(Of Renriren.Controls.Button)(outer).Single(Function(b) b.Identifier = "Write").Enabled)
            Find(Of Windows.Forms.CheckBox)(page, "radClassic").Checked = True
            Find(Of Windows.Forms.CheckBox)(page, "rad1_1").Checked = True
            Find(Of Windows.Forms.CheckBox)(page, "rad9_2").Checked = True
            Assert.True(Find(Of Windows.Forms.CheckBox)(page, "rad1_1").Checked)
            Find(Of Windows.Forms.CheckBox)(page, "radOverview").Checked = True
            ' The classic choices rad1_1 and rad9_2 show in the grid's first column as channel 1
            ' voting 1 and channel 9 voting 2, in rows 0 and 8.
            Assert.Equal({1, 2}, {CInt(grid.Rows(0).Cells(0).Value), CInt(grid.Rows(8).Cells(0).Value)})

            Assert.Equal("Completed", WriteThrough(page))
            ' A new device from the panel's factory is used, so the votes are checked against the
            ' panel and not against the page's own copy.
            Dim relays = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600).GasMonitorConfiguration.Data.SystemData.Relay
            Assert.Equal({1, 2, 2}, {CInt(relays(0).ChVote(0)), CInt(relays(0).ChVote(8)), CInt(relays(1).ChVote(1))})
        End Using
    End Sub

End Class
