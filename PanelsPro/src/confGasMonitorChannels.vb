Imports Renriren.Device
Imports Renriren.Detection

Partial Public Class confGasMonitorChannels
    Inherits Renriren.Controls.ConfigSection
    ''' <summary>
    ''' Upper bound 15 gives 16 channels, 0 to 15.
    ''' </summary>
    Dim Channels(15) As GasMonitor.ChData

    ''' <summary>
    ''' Init fills Channels from the device's current channel data for all 16 channels and hands the
    ''' array to pnlClassic; when Device is Nothing it returns right after the base Init, leaving
    ''' Channels as it was and the panel not initialised.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        If Device Is Nothing Then Exit Sub
        Dim GSM = DirectCast(Device, GasMonitor).GasMonitorConfiguration
        For i = 0 To 15
            Dim ChD As GasMonitor.ChData
            ChD = GSM.Data.ChannelData(i)
            ' Copies each field into a new object, so panel edits leave the device data alone
            ' until ToDataStructure. IsChanged compares this copy against the device.
            Channels(i) = New GasMonitor.ChData
            Channels(i).Dummy = ChD.Dummy
            Channels(i).FaultRelaySense = ChD.FaultRelaySense
            Channels(i).Flag = ChD.Flag
            Channels(i).FullScale = ChD.FullScale
            Channels(i).IsOxygen = ChD.IsOxygen
            Channels(i).Name = ChD.Name
            Channels(i).Span = ChD.Span
            Channels(i).Unit = ChD.Unit
            Channels(i).ZeroValue = ChD.ZeroValue
            ' Alarm levels 0 to 2 are copied here; IsChanged and ToDataStructure walk the same
            ' range, so the three loops must stay in step.
            For a = 0 To 2
                Channels(i).Alarms.Level(a).Threshold = ChD.Alarms.Level(a).Threshold
                Channels(i).Alarms.Level(a).RelayPolarity = ChD.Alarms.Level(a).RelayPolarity
                Channels(i).Alarms.Level(a).IsRising = ChD.Alarms.Level(a).IsRising
                Channels(i).Alarms.Level(a).IsLatching = ChD.Alarms.Level(a).IsLatching
            Next
        Next
        ' pnlClassic receives the Channels array itself, so its edits land in these copies and
        ' show up in IsChanged.
        pnlClassic.Init(Me, Channels)
    End Sub

    ''' <summary>
    ''' Init does not call PostInit, so callers invoke it separately after Init; it passes Nothing
    ''' to the panel's own PostInit.
    ''' </summary>
    Public Sub PostInit()
        pnlClassic.PostInit(Nothing)
    End Sub

    ''' <summary>
    ''' The getter returns True as soon as it finds the first field that differs, in any channel,
    ''' between the copy and the device.
    ''' </summary>
    Public Overrides Property IsChanged() As Boolean
        Get
            ' ForceChanged is checked before Device, so a forced change reports True even when
            ' there is no device.
            If ForceChanged Then Return True
            If Device Is Nothing Then Return False
            Dim GSM = DirectCast(Device, GasMonitor).GasMonitorConfiguration
            For i = 0 To 15
                Dim ChD As GasMonitor.ChData
                ChD = GSM.Data.ChannelData(i)
                ' Returns False when the copy has not been filled by Init.
                If Channels(i) Is Nothing Then Return False
                If Not Channels(i).Dummy = ChD.Dummy Then Return True
                If Not Channels(i).FaultRelaySense = ChD.FaultRelaySense Then Return True
                If Not Channels(i).Flag = ChD.Flag Then Return True
                If Not Channels(i).FullScale = ChD.FullScale Then Return True
                If Not Channels(i).IsOxygen = ChD.IsOxygen Then Return True
                If Not Channels(i).Name = ChD.Name Then Return True
                If Not Channels(i).Span = ChD.Span Then Return True
                If Not Channels(i).Unit = ChD.Unit Then Return True
                If Not Channels(i).ZeroValue = ChD.ZeroValue Then Return True
                For a = 0 To 2
                    If Not Channels(i).Alarms.Level(a).Threshold = ChD.Alarms.Level(a).Threshold Then Return True
                    If Not Channels(i).Alarms.Level(a).RelayPolarity = ChD.Alarms.Level(a).RelayPolarity Then Return True
                    If Not Channels(i).Alarms.Level(a).IsRising = ChD.Alarms.Level(a).IsRising Then Return True
                    If Not Channels(i).Alarms.Level(a).IsLatching = ChD.Alarms.Level(a).IsLatching Then Return True
                Next
            Next
            Return False
        End Get
        Set(value As Boolean)
            ' The setter only passes the value to the base, and the getter never reads it back, so
            ' setting False does not hide a difference found by the comparison.
            MyBase.IsChanged = value
        End Set
    End Property

    ''' <summary>
    ''' DirectCast throws for any device that is not a GasMonitor.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        Dim GSM = DirectCast(dev, GasMonitor).GasMonitorConfiguration
        ' Channels then refers to dev's own array rather than a copy, so panel edits go straight
        ' into dev's data.
        Channels = GSM.Data.ChannelData
        pnlClassic.Init(Me, Channels)
    End Sub

    ''' <summary>
    ''' Channels(i) is read without a Nothing check, so Init or LoadConfig must have filled Channels
    ''' first; Dummy and Flag are not copied into the device here.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        Dim GSM = DirectCast(Device, GasMonitor)
        For i = 0 To 15
            Dim ChD As GasMonitor.ChData
            ChD = GSM.GasMonitorConfiguration.Data.ChannelData(i)
            'save channel data
            ChD.IsOxygen = Channels(i).IsOxygen
            ChD.Name = Channels(i).Name
            ChD.Unit = Channels(i).Unit
            ' FullScale must be stored before the Span line, which reads it from ChD.
            ChD.FullScale = Channels(i).FullScale
            ' Span is always derived from full scale, never copied: for example, 100 / 820 gives
            ' about 0.122.
            ChD.Span = ChD.FullScale / 820.0F
            ' The derived Span is written back into Channels so the copy matches the device and
            ' IsChanged sees no difference on this field afterwards.
            Channels(i).Span = ChD.Span
            ' ZeroValue is fixed at 20.9 when IsOxygen is 1 and 0 otherwise, whatever the panel
            ' held.
            ChD.ZeroValue = If(ChD.IsOxygen = CfgBool.Cfg_Yes, 20.9F, 0.0F)
            ' ZeroValue is written back into Channels for the same reason as Span.
            Channels(i).ZeroValue = ChD.ZeroValue
            ChD.FaultRelaySense = Channels(i).FaultRelaySense
            ' The alarm levels are copied field by field within range 0 to 2, matching the loops
            ' in Init and IsChanged.
            For a = 0 To 2
                ChD.Alarms.Level(a).IsLatching = Channels(i).Alarms.Level(a).IsLatching
                ChD.Alarms.Level(a).IsRising = Channels(i).Alarms.Level(a).IsRising
                ChD.Alarms.Level(a).RelayPolarity = Channels(i).Alarms.Level(a).RelayPolarity
                ChD.Alarms.Level(a).Threshold = Channels(i).Alarms.Level(a).Threshold
            Next
        Next
    End Sub
End Class
