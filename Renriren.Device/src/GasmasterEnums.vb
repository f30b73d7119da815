''' <summary>
''' The enums of the Gasmaster II/III panels. A module, so that a file importing
''' Renriren.Device.GasmasterEnums can use them bare. Where a combo box lists the values, the value is
''' the item's position, so the order of those enums must not change. The status words are bit
''' numbers (0 to 31) in the panel's warning and fault words; see the register map in Gasmaster.vb.
''' </summary>
Public Module GasmasterEnums

    ''' <summary> Bits of the first warning word (registers 103-104) </summary>
    Public Enum GasmasterWarning1
        Global_Inhibit_Activated = 0
        Supervisor_Mode = 1
        Service_Calibration_Due = 2
        Testing_AV_Alarm = 3
        Common_Alarm_Low_Relay_Forced = 4
        Common_Alarm_High_Relay_Pumped = 5
        Common_Fault_Relay_Forced = 6
        Channel_1_Inhibited = 7
        Channel_1_Input_Simulated = 8
        Channel_1_Output_Forced = 9
        Channel_1_Alarm_Low_Relay_Forced = 10
        Channel_1_Alarm_High_Relay_Force = 11
        Channel_2_Inhibited = 12
        Channel_2_Input_Simulated = 13
        Channel_2_Output_Forced = 14
        Channel_2_Alarm_Low_Relay_Forced = 15
        Channel_2_Alarm_High_Relay_Pumped = 16
        Channel_3_Inhibited = 17
        Channel_3_Input_Simulated = 18
        Channel_3_Output_Forced = 19
        Channel_3_Alarm_Low_Relay_Forced = 20
        Channel_3_Alarm_High_Relay_Pumped = 21
        Detector_1_Initiated_Inhibit = 22
        Detector_1_Input_Low = 23
        Detector_1_Stabilising = 24
        Detector_2_Initiated_Inhibit = 25
        Detector_2_Input_Low = 26
        Detector_2_Stabilising = 27
        Detector_3_Initiated_Inhibit = 28
        Detector_3_Input_Low = 29
        Detector_3_Stabilising = 30
        Detector_4_Stabilising = 31
    End Enum

    ''' <summary> Bits of the second warning word (registers 105-106): mostly channel 4 </summary>
    Public Enum GasmasterWarning2
        Channel_4_Inhibited = 0
        Channel_4_Input_Simulated = 1
        Channel_4_Output_Forced = 2
        Channel_4_Alarm_Low_Relay_Forced = 3
        Channel_4_Alarm_High_Relay_Forced = 4
        Detector_4_Initiated_Inhibit = 5
        Detector_4_Input_Low = 6
        Channel_1_Pellistor_Saver = 7
        Channel_2_Pellistor_Saver = 8
        Channel_3_Pellistor_Saver = 9
        Channel_4_Pellistor_Saver = 10
    End Enum

    ''' <summary> Bits of the first fault word (registers 107-108) </summary>
    Public Enum GasmasterFault1
        Main_Supply_Fail = 0
        Battery_Low = 1
        Battery_Flat_Shutting_Down = 2
        Relay_Power_Supply_Fail = 3
        NVM_Hardware_Fail = 4
        NVM_Invalid_At_Powerup = 5
        Measurement_Failure_ADC_Zero = 6
        Measurement_Failure_ADC_Span = 7
        Common_Alarm_Low_Relay_Open = 8
        Common_Alarm_High_Relay_Open = 9
        Common_Fault_Relay_Open = 10
        Channel_1_Overrange = 11
        Channel_1_Underrange = 12
        Channel_1_ESU_Fan_Slow = 13
        Channel_1_ESU_Stalled = 14
        Channel_1_Alarm_Low_Relay_Open = 15
        Channel_1_Alarm_High_Relay_Open = 16
        Channel_2_Overrange = 17
        Channel_2_ESU_Fan_Slow = 18
        Channel_2_ESU_Fan_Stalled = 19
        Channel_2_Alarm_Low_Relay_Open = 20
        Channel_2_Alarm_High_Relay_Open = 21
        Channel_3_Overrange = 22
        Channel_3_ESU_Fan_Slow = 23
        Channel_3_ESU_Fan_Stalled = 24
        Channel_3_Alarm_Low_Relay_Open = 25
        Channel_3_Alarm_High_Relay_Open = 26
        Channel_4_Overrange = 27
        Channel_4_ESU_Fan_Slow = 28
        Channel_4_ESU_Stalled = 29
        Channel_4_Alarm_Low_Relay_Open = 30
        Channel_4_Alarm_High_Relay_Open = 31
    End Enum

    ''' <summary> Bits of the second fault word (registers 109-110) </summary>
    Public Enum GasmasterFault2
        Channel_2_Underrange = 0
        Channel_3_Underrange = 1
        Channel_4_Underrange = 2
    End Enum

    ''' <summary> The kind of an event log record </summary>
    Public Enum GasmasterEventID
        PowerStatus = 1
        PowerLevel = 2
        Alarm1Entered = 3
        Alarm1Cleared = 4
        Alarm2Entered = 5
        Alarm2Cleared = 6
        WarningSet = 7
        WarningCleared = 8
        FaultSet = 9
        FaultCleared = 10
        AcceptReset = 11
        DetectorOnline = 12
        ConfigChanged = 13
        NVMRepaired = 14
        PellistorOff = 15
        PellistorInRewarm = 16
        ServiceEvent = 17
    End Enum

    ''' <summary> EventData of channel events; AreaA is the system settings, AreaB the channel settings </summary>
    Public Enum GasmasterEventChannel
        Channel1 = 1
        Channel2 = 2
        Channel3 = 3
        Channel4 = 4
        AreaA = 5
        AreaB = 6
        Language = 7
    End Enum

    ''' <summary> EventData of PowerStatus events </summary>
    Public Enum GasmasterEventPower
        MainsOK = 0
        MainsFail = 1
        MainsFailAck = 2
        BatteryLow = 3
        BatteryCutOff = 4
    End Enum

    ''' <summary> Status flags of one channel; Warning is set while the channel is inhibited </summary>
    <Flags>
    Public Enum GasmasterChannelStatus
        Alarm1 = 1
        Alarm2 = 2
        Fault = 4
        Warning = 8
    End Enum

    ''' <summary> Status flags of the panel </summary>
    <Flags>
    Public Enum GasmasterDeviceStatus
        PowerFailure = 1
    End Enum

    Public Enum GasmasterChannelType
        Disabled = 0
        DetSource = 1
        DetSink = 2
        FireSource = 3
        FireSink = 4
        ConventionalFire = 5
        ESUSink = 6
        Pellistor = 7
    End Enum

    Public Enum GasmasterUnitType
        None = 0
        LEL = 1
        PPM = 2
        PPB = 3
        Vol = 4
        Fire = 5
    End Enum

    Public Enum GasmasterChannelFaultInterpret
        AsFault = 0
        AsWarning = 1
        AsInhibit = 2
    End Enum

    ''' <summary> Zero suppression of a channel </summary>
    Public Enum GasmasterChannelZFS
        Disabled = 0
        Enabled = 1
    End Enum

    Public Enum GasmasterChannelDirection
        RisingAlarm = 0
        FallingAlarm = 1
    End Enum

    Public Enum GasmasterRelayType
        NonLatching = 0
        Latching = 1
        LatchingAcceptable = 2
    End Enum

    Public Enum GasmasterRelayEnergisation
        DeEnergised = 0
        Energised = 1
    End Enum

    Public Enum GasmasterAlarmSilentType
        AlarmAnnunciated = 0
        AlarmSilenced = 1
    End Enum

    ''' <summary>
    ''' The other names are the one-channel systems the pages test for: each shows channel 1 only.
    ''' </summary>
    Public Enum GasmasterSystemType
        FourChannel = 0
        OneChannel = 1
        GSQ4 = OneChannel
        Master = OneChannel
        RGD_4X4 = OneChannel
        Small = OneChannel
    End Enum

    Public Enum GasmasterStopBits
        Two = 0
        One = 1
    End Enum

    Public Enum GasmasterMainsFailType
        Warning = 0
        Fault = 1
    End Enum

End Module

''' <summary>
''' The analogue output page asks whether a channel is fitted with this name; a channel whose type is
''' GasmasterChannelType.Disabled is not fitted.
''' </summary>
Public Enum GasmasterChannelTypes
    NotFitted = GasmasterChannelType.Disabled
End Enum
