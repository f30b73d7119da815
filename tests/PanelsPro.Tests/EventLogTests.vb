Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Event Logging (PanelsPro.pgLogging hosting the panel family's logging page) against the panel
''' stand-ins: Read and Clear as their buttons run them, what is shown and what the user database keeps.
''' </summary>
<Collection("AppGlobals")>
Public Class EventLogTests
    Implements IDisposable

    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppl-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1000, 700)}
    Private Logging As PanelsPro.pgLogging

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
        AppGlobals.ActiveDevice = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary> Shows the Event Logging page for dev and gives the family's page it hosts </summary>
    Private Function Open(dev As Device) As Control
        ' The page's workers report back through this thread's message loop, pumped by Click.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        AppGlobals.ActiveDevice = dev
        AppGlobals.MainForm = Nothing
        Logging = New PanelsPro.pgLogging With {.Dock = DockStyle.Fill}
        Host.Controls.Add(Logging)
        Host.Show()
        Logging.Init()
        Return Logging.Controls.Find("pnlDevicePage", True)(0).Controls(0)
    End Function

    ''' <summary> Clicks a button of the family's page and waits until the page is idle again </summary>
    Private Shared Sub Click(page As Control, name As String)
        DirectCast(page.Controls.Find(name, True)(0), System.Windows.Forms.Button).PerformClick()
        Dim read = page.Controls.Find("btnRead", True)(0)
        Dim until = Date.Now.AddSeconds(60)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (read.Enabled AndAlso page.Controls.Find("lblState", True)(0).Text = "Idle") OrElse Date.Now > until
        Assert.True(read.Enabled, "the page stayed busy")
    End Sub

    Private Function Listed() As String()
        Return Logging.GetListView().Items.Select(Function(i) String.Join("|", i.SubItems)).ToArray()
    End Function

    Private Shared Function StoredLogs(type As DeviceType) As Integer
        Dim db As New UserDatabaseComms()
        Return If(db.GetValuesFromTable("Logs", CInt(type), "DeviceType") = DatabaseComms.DatabaseResult.Success, db.DataTable.Rows.Count, 0)
    End Function

    <Fact>
    Public Sub GasMonitorSectionIsChartedAndStoredOnceAndClearingDropsIt()
        Using panel As New SimulatedPanel("gasmonitor 12.5")
            Dim gm = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600)
            Dim page = Open(gm)
            Dim sections = DirectCast(page.Controls.Find("lvwSections", True)(0), ListViewEx)

            Dim chart = GetType(Renriren.Controls.pgLogging).GetField("chtLog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Logging)
            Dim drawn = Function() DirectCast(chart.GetType().GetProperty("Section").GetValue(chart), Renriren.Controls.pgLogging.LogSection)

            Click(page, "btnRead")
            Dim first = DirectCast(Assert.Single(sections.Items).Tag, PanelsPro.pgGasMonitorLogging.GasMonLogSection)
            ' The first section is drawn at once, channel 1 at the panel's level.
            Assert.Equal(12.5, CDbl(drawn().Series.Single(Function(s) s.Index = 1).Points.Last().Value), 0)
            Assert.Equal(1, StoredLogs(DeviceType.GasMonitor))

            ' The same log read again is not stored twice.
            Click(page, "btnRead")
            Assert.Equal(1, StoredLogs(DeviceType.GasMonitor))

            ' Cleared, the panel logs afresh (now every second): the section read before is gone.
            gm.GasMonitorConfiguration.Data.SystemData.LogPeriod = 1
            Assert.True(gm.Configuration.WriteToDevice())
            Click(page, "btnClear")
            Click(page, "btnRead")
            Dim after = DirectCast(Assert.Single(sections.Items).Tag, PanelsPro.pgGasMonitorLogging.GasMonLogSection)
            Assert.True(after.StartTime > first.StartTime)
            Assert.NotNull(drawn())
            Assert.Equal(2, StoredLogs(DeviceType.GasMonitor))
            ' Read again after a few more points (fewer than its header entries), the section is stored again.
            Threading.Thread.Sleep(2500)
            Click(page, "btnRead")
            Assert.Equal(3, StoredLogs(DeviceType.GasMonitor))
        End Using
    End Sub

    <Fact>
    Public Sub VortexEventsAreListedWithTheirTextsStoredAndCleared()
        Dim started = Date.Now
        Using panel As New SimulatedPanel("vortex 5 25 0 -50")
            Dim vx = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            Dim found = Date.Now
            ' Detector 1 is in alarm, detector 3 under range; inhibiting detector 1 clears its alarm.
            Assert.True(vx.SetProcessState(FeatureType.Inhibit, 1, 1))
            Dim page = Open(vx)

            Click(page, "btnRead")
            Dim detectorEvents = Listed().Select(Function(s) s.Split("|"c)).Where(Function(c) c(2).StartsWith("Detector")).Select(Function(c) c(1) & ", " & c(2))
            Assert.Equal({"Alarm 1 Set, Detector 1", "Fault Set, Detector 3", "Alarm 1 Cleared, Detector 1", "Inhibit Set, Detector 1"}, detectorEvents)
            Assert.Equal(1, StoredLogs(DeviceType.Vortex))
            ' Read again (its times, counted from power-up, may come out a second apart): not stored twice.
            Click(page, "btnRead")
            Assert.Equal(1, StoredLogs(DeviceType.Vortex))

            Click(page, "btnClear")
            Click(page, "btnRead")
            Assert.DoesNotContain(Listed(), Function(s) s.Contains("Detector"))
            ' The log begun by the Clear (same power-up separator, fewer events) is stored, and once only.
            Assert.Equal(2, StoredLogs(DeviceType.Vortex))
            Click(page, "btnRead")
            Assert.Equal(2, StoredLogs(DeviceType.Vortex))
            ' Both logs' first entry is the panel's power-up.
            Dim db As New UserDatabaseComms()
            db.GetValuesFromTable("Logs", CInt(DeviceType.Vortex), "DeviceType")
            For Each r As Data.DataRow In db.DataTable.Rows
                Assert.InRange(Renriren.Device.AppGlobals.CalcDate(CUInt(r("FirstLog"))), started.AddSeconds(-2), found.AddSeconds(2))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub GasmasterEventsAreListedWithTheirTextsAndStored()
        Using panel As New SimulatedPanel("gasmaster2 1 25 0 -50")
            Dim page = Open(panel.Factory().GetDevice(Of GasmasterII)(panel.Port, 1, 9600))

            Click(page, "btnRead")
            Dim events = Listed()
            Assert.Contains(events, Function(s) s.Contains("|Alarm 1 Entered|Channel 1|"))
            Assert.Contains(events, Function(s) s.Contains("|Fault Set|Channel 3|Channel 3 Underrange"))
            Assert.Equal(1, StoredLogs(DeviceType.GasmasterII))
        End Using
    End Sub

    <Fact>
    Public Sub AbortedVortexReadStoresNothing()
        Using panel As New SimulatedPanel("vortex 5 25")
            Dim log = DirectCast(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).Logging, Vortex.LoggingData)
            ' The worker is not running, so each event reaches this handler during the read, as the abort
            ' button sets the flag while the page's read runs.
            Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True}
            Dim seen = 0
            AddHandler worker.ProgressChanged, Sub(s, e)
                                                   seen += 1
                                                   log.AbortRead = True
                                               End Sub
            log.CurrentThread = worker
            log.ReadFromDevice()

            Assert.Equal(1, seen)
            Assert.Equal(0, StoredLogs(DeviceType.Vortex))
        End Using
    End Sub

End Class
