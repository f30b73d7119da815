Imports System.IO
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary> GasMonitor relay voting on the Configuration page, written with the configuration </summary>
<Collection("AppGlobals")>
Public Class RelayVotingTests
    Implements IDisposable

    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppr-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1200, 800)}

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
        AppGlobals.ActiveDevice = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    <Fact>
    Public Sub GasMonitorRelayVotesFromTheClassicEditorAndTheGridAreWrittenWithTheConfiguration()
        Using panel As New SimulatedPanel("gasmonitor")
            Dim page = FindAll(Of ConfigPage)(ShowPage(Of PanelsPro.pgConfiguration)(Host, panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600))).Single()
            Find(Of Windows.Forms.CheckBox)(page, "rad1_1").Checked = True
            Find(Of Windows.Forms.CheckBox)(page, "rad9_2").Checked = True
            Assert.True(Find(Of Windows.Forms.CheckBox)(page, "rad1_1").Checked)
            Find(Of Windows.Forms.CheckBox)(page, "radOverview").Checked = True
            Dim grid = Find(Of DataGridView)(page, "dgvRelays")
            Assert.Equal({1, 2}, {CInt(grid.Rows(0).Cells(0).Value), CInt(grid.Rows(8).Cells(0).Value)})
            grid.Rows(1).Cells(1).Value = "2"

            Assert.Equal("Completed", WriteThrough(page))
            Dim relays = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600).GasMonitorConfiguration.Data.SystemData.Relay
            Assert.Equal({1, 2, 2}, {CInt(relays(0).ChVote(0)), CInt(relays(0).ChVote(8)), CInt(relays(1).ChVote(1))})
        End Using
    End Sub

End Class
