Imports Renriren.Device
Imports Xunit

''' <summary>
''' The library's jobs against the panel stand-in: a panel found on its port, its identity,
''' configuration and readings read, and a configuration written that reads back the same.
''' </summary>
<Collection("Serial")>
Public Class LivePanelTests

    <Fact>
    Public Sub VortexIsFoundReadAndTakesAConfiguration()
        Using panel As New SimulatedPanel("vortex 5 25")
            Dim vx = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            Assert.NotNull(vx)
            Assert.False(String.IsNullOrEmpty(vx.Identifier))
            Assert.False(String.IsNullOrEmpty(vx.Serial))

            Assert.True(vx.GetMainOutput())
            Assert.NotEqual(0S, vx.VortexOperational.RawGas(1))

            vx.VortexConfiguration.DetectorData(2).Alarm1Level = 321
            ' The list names only the Detectors section, so only that section is written. The call
            ' returns True on success.
            Assert.True(vx.Configuration.WriteToDevice(New List(Of Integer) From {Vortex.ConfigurationData.SectionID.Detectors}))

            ' A second device, built by a new factory, reads its configuration again. So 321 can
            ' only come back if the panel stored it, not from the object changed above.
            Dim again = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            Assert.Equal(321S, again.VortexConfiguration.DetectorData(2).Alarm1Level)
        End Using
    End Sub

    <Fact>
    Public Sub GasMonitorIsFoundReadAndTakesAConfiguration()
        Using panel As New SimulatedPanel("gasmonitor 12.5")
            ' The gas monitor is reached at Modbus address 0, not 5 as the Vortex is.
            Dim gm = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600)
            Assert.NotNull(gm)
            Assert.True(gm.CommsSuccess)

            Assert.True(gm.GetMainOutput())
            Assert.Equal(12.5F, gm.GasMonitorOperational(1))

            gm.GasMonitorConfiguration.Data.ChannelData(0).Name = "NH3"
            ' Unlike the Vortex case, no section list is passed here.
            Assert.True(gm.Configuration.WriteToDevice())

            Dim again = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600)
            Assert.Equal("NH3", again.GasMonitorConfiguration.Data.ChannelData(0).Name)
        End Using
    End Sub

    <Fact>
    Public Sub ScannerFindsAModbusPanelByItsIdentity()
        Using panel As New SimulatedPanel("vortex 5")
            Dim connections As New PtyConnectionFactory(panel.Port)
            Dim scanner As New PortScanner(panel.Factory(), connections) With {
                .COMPorts = New List(Of String) From {panel.Port}, .MinModbusAddress = 4, .MaxModbusAddress = 5}
            Dim found As Device = Nothing
            ' The handler may run on another thread, so the event lets the test block until a
            ' device is reported.
            Dim detected As New Threading.ManualResetEventSlim()
            AddHandler scanner.DeviceDetected, Sub(sender, e)
                                                   found = e.Device
                                                   detected.Set()
                                               End Sub
            scanner.Scan()
            ' The test does not rely on Scan blocking. It waits up to 30 s for DeviceDetected and
            ' fails if that never fires.
            Assert.True(detected.Wait(30000))
            Assert.IsType(Of Vortex)(found)
            Assert.Equal(5, found.ModbusAddress)
        End Using
    End Sub

    <Fact>
    Public Sub GasMonitorLogsAreDownloadedIntoTheUserDatabase()
        ' A fresh directory per run means the user database starts empty, so row 0 is this
        ' download's log.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "logs-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Try
            ' The path is shared state. It is set before the panel is read or the database is
            ' opened.
            UserDatabaseComms.UserDatabasePath = IO.Path.Combine(dir, "user.sqlite")
            Using panel As New SimulatedPanel("gasmonitor 12.5")
                Dim gm = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600)
                Assert.True(gm.Logging.ReadFromDevice())

                Dim db As New UserDatabaseComms()
                Assert.Equal(DatabaseComms.DatabaseResult.Success, db.GetValuesFromTable("Logs", CInt(DeviceType.GasMonitor), "DeviceType"))
                Assert.Equal(gm.Serial, db.DataTable.Rows(0).Item("DeviceSerial"))
                ' The first log row's ID is used as the LogKey to fetch that log's data rows.
                Assert.Equal(DatabaseComms.DatabaseResult.Success, db.GetValuesFromTable("LogData", db.DataTable.Rows(0).Item("ID"), "LogKey"))
            End Using
        Finally
            ' The recursive delete sits in Finally, so the database file is removed even when an
            ' assertion fails.
            IO.Directory.Delete(dir, True)
        End Try
    End Sub
End Class
