Imports Renriren.Device
Imports Xunit

''' <summary>
''' The rules the live view rests on, from a panel's last live values: channel alarm, fault and
''' inhibit bits to status items, which state wins the overall status, and the notification list.
''' </summary>
Public Class StatusRulesTests

    Private Shared Function Items(list As List(Of StatusData)) As Tuple(Of StatusData.StatusCategory, Integer)()
        Return list.Select(Function(s) Tuple.Create(s.Category, s.Bit)).ToArray()
    End Function

    Private Shared Function Item(category As StatusData.StatusCategory, bit As Integer) As Tuple(Of StatusData.StatusCategory, Integer)
        Return Tuple.Create(category, bit)
    End Function

    Private Shared Function Kinds(list As List(Of NotificationData)) As NotificationType()
        Return list.Select(Function(n) n.Type).ToArray()
    End Function

    <Fact>
    Public Sub GasMonitorChannelBitsBecomeOneItemPerKindAndChannel()
        Dim gm As New GasMonitor()
        Dim op = gm.GasMonitorOperational
        op.InhibitStatus(0) = True
        op.FaultPresent(1) = True
        op.AlarmLevel2(1) = True
        op.CardFaultStatus(2) = True
        op.AlarmLevel1(3) = True
        op.AlarmLevel3(3) = True
        ' Any of the three alarm levels is one AnyAlarm item for the channel (bit = 0-based channel).
        Assert.Equal({Item(StatusData.StatusCategory.Inhibit, 0), Item(StatusData.StatusCategory.Fault, 1), Item(StatusData.StatusCategory.AnyAlarm, 1),
                      Item(StatusData.StatusCategory.CardFault, 2), Item(StatusData.StatusCategory.AnyAlarm, 3)}, Items(gm.GetStatusData()))

        gm.IsVirtual = True
        Assert.Empty(gm.GetStatusData())
        Assert.Empty(gm.GetNotifications())
    End Sub

    <Fact>
    Public Sub OverallStatusTakesFaultOverInhibitAsEachFamilyOrdersThem()
        ' GasMonitor: the lowest channel with a fault or an inhibit decides.
        Dim gm As New GasMonitor()
        Assert.Equal(Status.SystemNormal, gm.GetOverallStatus())
        gm.GasMonitorOperational.InhibitStatus(1) = True
        gm.GasMonitorOperational.CardFaultStatus(5) = True
        Assert.Equal(Status.SystemInhibit, gm.GetOverallStatus())
        gm.GasMonitorOperational.FaultPresent(0) = True
        Assert.Equal(Status.SystemFault, gm.GetOverallStatus())

        ' Gasmaster: any fault (a channel's, a fault word's or power failure) beats any inhibit.
        Dim gs As New GasmasterII()
        gs.GasmasterOperational.ChannelStatus(0) = GasmasterChannelStatus.Warning Or GasmasterChannelStatus.Alarm1
        Assert.Equal(Status.SystemInhibit, gs.GetOverallStatus())
        gs.GasmasterOperational.ChannelStatus(3) = GasmasterChannelStatus.Fault
        Assert.Equal(Status.SystemFault, gs.GetOverallStatus())
        gs.GasmasterOperational.ChannelStatus(3) = 0
        gs.GasmasterOperational.Status = GasmasterDeviceStatus.PowerFailure
        Assert.Equal(Status.SystemFault, gs.GetOverallStatus())
        gs.IsVirtual = True
        Assert.Equal(Status.SystemNormal, gs.GetOverallStatus())

        ' Vortex: only system status values of 8 and above are a fault.
        Dim vx As New Vortex()
        vx.VortexOperational.SystemStatus = CType(7, VortexEnums.VortexSystemStatus)
        Assert.Equal(Status.OK, vx.GetOverallStatus())
        vx.VortexOperational.SystemStatus = CType(8, VortexEnums.VortexSystemStatus)
        Assert.Equal(Status.Fault, vx.GetOverallStatus())
    End Sub

    <Fact>
    Public Sub NotificationListHoldsEachKindOnceHoweverManyChannels()
        Dim gm As New GasMonitor()
        Assert.Empty(gm.GetNotifications())
        For i = 0 To 15
            gm.GasMonitorOperational.FaultPresent(i) = True
            gm.GasMonitorOperational.AlarmLevel3(i) = True
        Next
        Assert.Equal({NotificationType.FaultPresent, NotificationType.AlarmPresent}, Kinds(gm.GetNotifications()))

        Dim gs As New GasmasterII()
        gs.GasmasterOperational.ChannelStatus(1) = GasmasterChannelStatus.Alarm2
        gs.GasmasterOperational.ChannelStatus(2) = GasmasterChannelStatus.Alarm1
        Assert.Equal({NotificationType.AlarmPresent}, Kinds(gs.GetNotifications()))
        gs.GasmasterOperational.Fault2 = 1
        Assert.Equal({NotificationType.FaultPresent, NotificationType.AlarmPresent}, Kinds(gs.GetNotifications()))

        Dim vx As New Vortex()
        vx.VortexOperational.SystemStatus = CType(16, VortexEnums.VortexSystemStatus)
        vx.VortexOperational.BatteryStatus = VortexEnums.VortexBatteryStatus.MainSupplyOKBatteryLow
        vx.VortexOperational.Status(2) = 1
        vx.VortexOperational.Status(7) = 4
        Assert.Equal({NotificationType.SystemFault, NotificationType.BatteryFault, NotificationType.DetectorFault}, Kinds(vx.GetNotifications()))
        ' A failed supply with a good battery is not a battery notification.
        vx.VortexOperational.BatteryStatus = VortexEnums.VortexBatteryStatus.MainSupplyFailBatteryGood
        Assert.DoesNotContain(NotificationType.BatteryFault, Kinds(vx.GetNotifications()))
    End Sub

End Class
