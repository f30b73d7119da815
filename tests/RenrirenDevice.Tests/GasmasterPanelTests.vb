Imports System.ComponentModel
Imports System.IO
Imports Renriren.Device
Imports Xunit

''' <summary>
''' The Gasmaster jobs against the panel stand-in (PanelSim gasmaster2/gasmaster3 on a pty made by
''' socat): identity, configuration by section, readings and alarm status, operating commands, the
''' event log, the service date, the output trim and the cal backup. Needs the LD_PRELOAD shim.
''' </summary>
<Collection("Serial")>
Public Class GasmasterPanelTests
    Implements IDisposable

    ''' <summary>
    ''' Holds this test's log database and the cal backup file; Dispose deletes it.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "gms-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary> The panel at address 1 found as T; its log database is a file of this test's own </summary>
    Private Function Open(Of T As {Gasmaster, New})(panel As SimulatedPanel) As T
        ' Finds the device at address 1 at 9600 baud. GetDevice gives Nothing when the panel does
        ' not answer as T; no database is attached then, and the caller gets Nothing.
        Dim dev = panel.Factory().GetDevice(Of T)(panel.Port, 1, 9600)
        ' The instance DatabasePath sends the logs to this test's folder without setting the
        ' shared UserDatabasePath.
        If dev IsNot Nothing Then dev.DBComms = New UserDatabaseComms() With {.DatabasePath = Path.Combine(WorkDir, "user.sqlite")}
        Return dev
    End Function

    <Fact>
    Public Sub PanelIsFoundOnlyAsItsOwnMark()
        Using panel As New SimulatedPanel("gasmaster3 1")
            Dim gm = Open(Of GasmasterIII)(panel)
            Assert.NotNull(gm)
            Assert.Equal("GasmasterIII", gm.Identifier)
            Assert.Equal("GM3-0001", gm.Serial)
            Assert.Equal(4.1, gm.VersionValue)
            Assert.True(gm.AreYouThere())
            ' The same port opened as GasmasterII gives Nothing, so the factory checks the mark
            ' rather than taking any Gasmaster.
            Assert.Null(Open(Of GasmasterII)(panel))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationWrittenBySectionReadsBack()
        Using panel As New SimulatedPanel("gasmaster2 1")
            Dim gm = Open(Of GasmasterII)(panel)
            Dim cfg = gm.GasmasterConfiguration
            cfg.ConfiguredSerial = "GM2-4711"
            cfg.SystemName = "Boiler house"
            cfg.PellSaverThreshold = 85.5F
            cfg.ChannelData(2).GasName = "Methane"
            cfg.ChannelData(2).Alarm2On = 55.25F
            cfg.ChannelData(3).Type = GasmasterChannelType.Disabled
            ' Only the listed sections are written. Every value reading back on the reopened
            ' device shows that the fields changed above lie within sections 0 to 2.
            Assert.True(cfg.WriteToDevice(New List(Of Integer) From {0, 1, 2}))
            gm.Language = New Gasmaster.LanguageData() With {.Name = "Deutsch"}
            gm.Language.AddString(3, "Gasalarm")
            ' The language is written by its own call, apart from the configuration sections.
            Assert.True(gm.Language.WriteToDevice(Nothing, Nothing))

            ' A second Open reads everything afresh from the panel, so the assertions check what
            ' the panel holds, not the objects changed above.
            Dim again = Open(Of GasmasterII)(panel)
            Assert.Equal("GM2-4711", again.Serial)
            Assert.Equal("Boiler house", again.GasmasterConfiguration.SystemName)
            Assert.Equal(85.5F, again.GasmasterConfiguration.PellSaverThreshold)
            Assert.Equal("Methane", again.GasmasterConfiguration.ChannelData(2).GasName)
            Assert.Equal(55.25F, again.GasmasterConfiguration.ChannelData(2).Alarm2On)
            Assert.Equal(GasmasterChannelType.Disabled, again.GasmasterConfiguration.ChannelData(3).Type)
            Assert.Equal("Deutsch", again.Language.Name)
        End Using
    End Sub

    <Fact>
    Public Sub LevelAboveTheConfiguredThresholdRaisesTheAlarm()
        Using panel As New SimulatedPanel("gasmaster2 1 25 5")
            Dim gm = Open(Of GasmasterII)(panel)
            ' GetMainOutput has to run before Operational and GasmasterOperational hold readings
            ' and statuses.
            Assert.True(gm.GetMainOutput())
            Assert.Equal(25.0F, gm.Operational.Value(1))
            Assert.Equal(GasmasterChannelStatus.Alarm1, gm.GasmasterOperational.ChannelStatus(0))
            ' CType(0, ...) is the status with no flag set: the second channel starts out of
            ' alarm.
            Assert.Equal(CType(0, GasmasterChannelStatus), gm.GasmasterOperational.ChannelStatus(1))

            ' Channel 2 reads 5: an alarm 1 level of 4 puts it in alarm as well.
            gm.GasmasterConfiguration.ChannelData(1).Alarm1On = 4
            gm.GasmasterConfiguration.ChannelData(1).Alarm1Off = 3
            ' Writing section 2 alone is enough for the new alarm levels to take effect, so the
            ' channel alarm settings live in that section.
            Assert.True(gm.Configuration.WriteToDevice(New List(Of Integer) From {2}))
            ' Bit 1 of the all-alarm category is the same channel as ChannelStatus(1).
            Assert.Contains(gm.GetStatusData(), Function(s) s.Category = StatusData.StatusCategory.Gasmaster20ModemPanelAlarmAll AndAlso s.Bit = 1)
            Assert.Equal(GasmasterChannelStatus.Alarm1, gm.GasmasterOperational.ChannelStatus(1))
        End Using
    End Sub

    <Fact>
    Public Sub EventLogRecordsTheAlarmTheInhibitAndTheAccept()
        Using panel As New SimulatedPanel("gasmaster2 1 25")
            Dim gm = Open(Of GasmasterII)(panel)
            ' A warning is set on a channel and then a control command is sent. The panel reports
            ' that channel as Warning and the overall status as SystemInhibit.
            Assert.True(gm.SetProcessState(FeatureType.FeatureGasmasterChannelWarning, 1, 1))
            Assert.True(gm.SetProcessState(FeatureType.FeatureGasmasterControl, 1))
            Assert.True(gm.GetMainOutput())
            Assert.Equal(GasmasterChannelStatus.Warning, gm.GasmasterOperational.ChannelStatus(0))
            Assert.Equal(Status.SystemInhibit, gm.GetOverallStatus())

            Dim events As New List(Of GasmasterEvent)
            ' The handler keeps only reports with ProgressPercentage 0 and casts their UserState
            ' to GasmasterEvent. The list is read once ReadFromDeviceThread returns.
            Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True}
            AddHandler worker.ProgressChanged, Sub(s, e) If e.ProgressPercentage = 0 Then events.Add(DirectCast(e.UserState, GasmasterEvent))
            Assert.True(DirectCast(gm.Logging, Gasmaster.LoggingData).ReadFromDeviceThread(worker))

            Assert.Equal(GasmasterEventID.PowerStatus, events(0).EventID)
            ' The events list opens with the power status checked above. After DetectorOnline
            ' entries are dropped, Skip(1) removes that power status, leaving the order alarm
            ' entered, alarm cleared, warning set, accept.
            Dim later = events.Where(Function(e) e.EventID <> GasmasterEventID.DetectorOnline).Skip(1).Select(Function(e) e.EventID).ToArray()
            Assert.Equal(New GasmasterEventID() {GasmasterEventID.Alarm1Entered, GasmasterEventID.Alarm1Cleared, GasmasterEventID.WarningSet, GasmasterEventID.AcceptReset}, later)
            Dim warning = events.First(Function(e) e.EventID = GasmasterEventID.WarningSet)
            ' In a WarningSet event, EventData carries the channel and DataUInt32 the warning
            ' flag. DataFloat on the alarm event carries the reading of 25 that raised it.
            Assert.Equal(CInt(GasmasterEventChannel.Channel1), warning.EventData)
            Assert.Equal(CUInt(GasmasterWarning1.Channel_1_Inhibited), warning.DataUInt32)
            Assert.Equal(25.0F, events.First(Function(e) e.EventID = GasmasterEventID.Alarm1Entered).DataFloat)
        End Using
    End Sub

    <Fact>
    Public Sub ServiceDateSetInThePastMakesTheServiceDue()
        Using panel As New SimulatedPanel("gasmaster2 1")
            Dim gm = Open(Of GasmasterII)(panel)
            Assert.True(gm.GetMainOutput())
            Assert.Equal(0UI, gm.GasmasterOperational.Warning1)

            ' The due point is set 60 below the panel's current UpTime, so it has already passed
            ' when SetServiceDue writes it.
            gm.GasmasterConfiguration.NextServiceDue = gm.GasmasterOperational.UpTime - 60
            Assert.True(gm.GasmasterConfiguration.SetServiceDue(True))
            Assert.True(gm.GetMainOutput())
            ' Warning1 is a bit field. 0 before meant no warning; now exactly the bit at the
            ' Service_Calibration_Due position is set.
            Assert.Equal(1UI << GasmasterWarning1.Service_Calibration_Due, gm.GasmasterOperational.Warning1)
            ' A fresh Open reads the due value back from the panel, showing SetServiceDue stored
            ' it.
            Assert.Equal(gm.GasmasterConfiguration.NextServiceDue, Open(Of GasmasterII)(panel).GasmasterConfiguration.NextServiceDue)
        End Using
    End Sub

    <Fact>
    Public Sub OutputTrimMovesFrom4To20MilliampsAndFailsFarFromTheTarget()
        Using panel As New SimulatedPanel("gasmaster2 1")
            Dim gm = Open(Of GasmasterII)(panel)
            Dim cal = gm.GasmasterConfiguration.Cal
            Assert.True(cal.ReadFromDevice())
            ' The starting trim values are kept so the change made by the trim can be checked
            ' against them.
            Dim zero = cal.OutputZero(1), span = cal.OutputSpan(1)

            ' State 1 starts the trim. A reading of 4.2 at the 4 mA step leaves state 2, waiting
            ' for the 20 mA reading; 19.9 then ends it with state 0. The zero drops by 40 and the
            ' span rises by 20.
            Assert.True(gm.SetProcessState(FeatureType.Gasmaster_AOut, 1, 2))
            Assert.True(gm.SetProcessValue(FeatureType.Gasmaster_AOut, 4.2F, 2))
            Assert.Equal(2US, gm.GetProcessState(FeatureType.Gasmaster_AOut, 2))
            Assert.True(gm.SetProcessValue(FeatureType.Gasmaster_AOut, 19.9F, 2))
            Assert.Equal(0US, gm.GetProcessState(FeatureType.Gasmaster_AOut, 2))
            Assert.True(cal.ReadFromDevice())
            Assert.Equal(CShort(zero - 40), cal.OutputZero(1))
            Assert.Equal(CShort(span + 20), cal.OutputSpan(1))

            Assert.True(gm.SetProcessState(FeatureType.Gasmaster_AOut, 1, 2))
            ' A first reading of 6.0, 2 mA off the 4 mA target, ends in state 3 instead of moving
            ' on to state 2.
            Assert.True(gm.SetProcessValue(FeatureType.Gasmaster_AOut, 6.0F, 2))
            Assert.Equal(3US, gm.GetProcessState(FeatureType.Gasmaster_AOut, 2))
        End Using
    End Sub

    <Fact>
    Public Sub CalBackupRestoresThePanel()
        Using panel As New SimulatedPanel("gasmaster3 1")
            Dim gm = Open(Of GasmasterIII)(panel)
            Dim cal = gm.GasmasterConfiguration.Cal
            Dim file = Path.Combine(WorkDir, "backup.gms")
            Assert.True(cal.ReadFromDevice())
            Dim gain = cal.Gain(3)
            ' The backup is taken right after reading the panel, so the file holds the panel's own
            ' zero and gain.
            Assert.True(cal.ToFile(file))

            cal.Zero(0) = 1234
            cal.Gain(3) = 2.5F
            Assert.True(cal.WriteToDevice())
            Assert.True(cal.FromFile(file))
            ' FromFile only loads the values into cal; this second WriteToDevice is what puts the
            ' backup back on the panel.
            Assert.True(cal.WriteToDevice())

            Dim again = Open(Of GasmasterIII)(panel).GasmasterConfiguration.Cal
            Assert.True(again.ReadFromDevice())
            ' 800 is the zero held in the backup, so the 1234 written in between is gone. The gain
            ' matches the value read before the change.
            Assert.Equal(800S, again.Zero(0))
            Assert.Equal(gain, again.Gain(3))
        End Using
    End Sub
End Class
