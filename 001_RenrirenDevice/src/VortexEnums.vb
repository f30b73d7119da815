Public Module VortexEnums
    ''' <summary>
    ''' QCM channels show as "Gas" and the QCM fire channel as "Fire". Every other type falls back
    ''' to its enum member name.
    ''' </summary>
    Function VortexDetectorTypeString(ByVal val As VortexDetectorType) As String
        Select Case val
            Case VortexDetectorType.QCM : Return "Gas"
            Case VortexDetectorType.FireChannelOfQCM : Return "Fire"
            Case Else : Return val.ToString()
        End Select
    End Function

    ''' <summary>
    ''' Fire and None have no unit text, so they show their member names.
    ''' </summary>
    Function VortexUnitTypeString(ByVal val As VortexUnitType) As String
        Select Case val
            Case VortexUnitType.LEL : Return "%LEL"
            Case VortexUnitType.VOL : Return "Vol"
            Case VortexUnitType.PPM : Return "ppm"
            Case Else : Return val.ToString()
        End Select
    End Function

    ''' <summary>
    ''' Max2Pt5 needs its own case because the default branch would give "0 - 2Pt5.0". Max1, Max2
    ''' and Max5 would come out the same either way.
    ''' </summary>
    Function VortexRangeTypeString(ByVal val As VortexRangeType) As String

        Select Case val
            Case VortexRangeType.Max1 : Return "0 - 1.0"
            Case VortexRangeType.Max2 : Return "0 - 2.0"
            Case VortexRangeType.Max2Pt5 : Return "0 - 2.5"
            Case VortexRangeType.Max5 : Return "0 - 5.0"
            ' Builds the text from the member name by dropping its first three characters, so
            ' Max250 gives "0 - 250.0". Renaming a member changes the text shown.
            Case Else : Return "0 - " + val.ToString().Substring(3) + ".0"
        End Select
    End Function

    Enum VortexBatteryStatus
        OK
        MainSupplyOKBatteryLow
        MainSupplyFailBatteryGood
        MainSupplyOKBatteryDisconnected
        MainSupplyFailBatteryLow
        NoCommsToPowerCard
    End Enum
    ''' <summary>
    ''' Bit flags; only the top six bits carry meaning. Without a Flags attribute, ToString on a
    ''' combined value returns the number rather than member names.
    ''' </summary>
    Enum VortexProdTestStatus
        Unused_0 = 1
        Unused_1 = 2
        Unused_2 = 4
        Unused_3 = 8
        Unused_4 = 16
        Unused_5 = 32
        Unused_6 = 64
        Unused_7 = 128
        Unused_8 = 256
        Unused_9 = 512
        IntI2CBusOK = 1024
        ExtI2CBusOK = 2048
        FRAMOK = 4096
        ExtFaultInputGrounded = 8192
        LTSwitchOperated = 16384
        ARSwitchOperated = 32768
    End Enum
    ''' <summary>
    ''' Bit flags; only the low ten bits carry meaning.
    ''' </summary>
    Enum VortexSystemStatus
        SigmaSystemInChannelTest = 1
        SigmaSystemInJumpHold = 2
        SigmaSystemSystemFault = 4
        BatteryFault = 8
        FRAMIntergrityFault = 16
        InternalI2CBusFault = 32
        DisplayAccessFault = 64
        PowerMonitorAccessFault = 128
        ExternalI2CBusFault = 256
        RelayBoardFault = 512
        Unused_10 = 1024
        Unused_11 = 2048
        Unused_12 = 4096
        Unused_13 = 8192
        Unused_14 = 16384
        Unused_15 = 32768
    End Enum
    ''' <summary>
    ''' Values are implicit, from CommsFail = 0 upward, so inserting or reordering members shifts
    ''' every later value.
    ''' </summary>
    Enum VortexCalResult
        CommsFail
        Pass
        FailBelow3mA
        FailAbove5mA
        FailBelow0mA
        FailAbove1mA
        FailBelow7Pt2mA
        FailBelow10mA
        FailFactorBelow180
        FailFactorAbove220
        FailFactorBelow115
        FailFactorAbove141
        InRange = Pass
    End Enum

    'Proper values matching v15 firmware manual
    Enum VortexUnitType
        ''' <summary>
        ''' Implicit values LEL = 0 to None = 4, so member order fixes the numbers.
        ''' </summary>
        LEL
        VOL
        PPM
        Fire
        None
    End Enum
#If DEBUG Then
    ''' <summary>
    ''' The DEBUG and release definitions must stay identical, so change both. Values start at 9,
    ''' not 0.
    ''' </summary>
    Enum VortexRangeType
        Max1 = 9
        Max2 = 10
        Max2Pt5 = 11
        Max5 = 12
        Max10 = 13
        Max20 = 14
        Max25 = 15
        Max50 = 16
        Max100 = 17
        Max200 = 18
        Max250 = 19
        Max500 = 20
        Max1000 = 21
        Max2000 = 22
        Max2500 = 23
        Max5000 = 24
        Max10000 = 25
    End Enum
#Else
	Enum VortexRangeType
		Max1 = 9
		Max2 = 10
		Max2Pt5 = 11
		Max5 = 12
		Max10 = 13
        Max20 = 14
		Max25 = 15
		Max50 = 16
		Max100 = 17
        Max200 = 18
		Max250 = 19
		Max500 = 20
		Max1000 = 21
		Max2000 = 22
		Max2500 = 23
		Max5000 = 24
		Max10000 = 25
	End Enum
#End If

    Enum VortexDetectorType
        Unconfigured = 0
        SCMCommonGround = 1
        SCMCommonSupply = 2
        SCMPellistor = 3
        SCMFireWithBarrier = 4
        SCMFireWithoutBarrier = 5
        QCM = 6
        DigitalLoopController = 7
        FireChannelOfQCM = 8
    End Enum

    ''' <summary>
    ''' Bit flags; only the low ten bits carry meaning.
    ''' </summary>
    Enum VortexDetectorStatus
        Alarm1 = 1
        Alarm2 = 2
        Alarm3 = 4
        Inhibit = 8
        LowInfo = 16
        HighInfo = 32
        LowEndFault = 64
        HighEndFault = 128
        I2CFault = 256
        ControllerInhibit = 512
        Unused_10 = 1024
        Unused_11 = 2048
        Unused_12 = 4096
        Unused_13 = 8192
        Unused_14 = 16384
        Unused_15 = 32768
    End Enum

    ''' <summary>
    ''' None to LoInfo run 0 to 7. SystemSounder restarts at 100, so SystemFault is 101 and
    ''' GroupVote is 102.
    ''' </summary>
    Enum VortexAlarmNotify
        None
        Alarm1
        Alarm2
        Alarm3
        Inhibit
        Fault
        HiInfo
        LoInfo
        SystemSounder = 100
        SystemFault
        GroupVote
    End Enum

    Enum VortexFaultType
        Fault
        Inhibit
        Info
    End Enum

    Enum VortexAlarmDirection
        Falling
        Rising
    End Enum

    Enum VortexRelayType
        None
        NonLatching
        LatchingAcceptable
        NonLatchingAcceptable
        Latching
        Pulsed
        ResetPulse
    End Enum

    Enum VortexRelayEnergisation
        NormallyEnergised
        NormallyDeEnergised
    End Enum

    ''' <summary>
    ''' The value of Bank n Relay m is (n - 1) * 8 + (m - 1), covering 0 to 31; for example,
    ''' Bank2Relay3 = 10. GroupBlock and NullBlock sit outside that range and still fit in a byte.
    ''' </summary>
    Enum VortexVoteBlock
        Bank1Relay1 'also EV1
        Bank1Relay2 'also EV2
        Bank1Relay3 'also EV3
        Bank1Relay4
        Bank1Relay5 'also SRL input 1
        Bank1Relay6 'also SRL input 2
        Bank1Relay7 'also SRL input 3
        Bank1Relay8 'also SRL input 4
        Bank2Relay1
        Bank2Relay2
        Bank2Relay3
        Bank2Relay4
        Bank2Relay5
        Bank2Relay6
        Bank2Relay7
        Bank2Relay8
        Bank3Relay1
        Bank3Relay2
        Bank3Relay3
        Bank3Relay4
        Bank3Relay5
        Bank3Relay6
        Bank3Relay7
        Bank3Relay8
        Bank4Relay1
        Bank4Relay2
        Bank4Relay3
        Bank4Relay4
        Bank4Relay5
        Bank4Relay6
        Bank4Relay7
        Bank4Relay8
        GroupBlock = 128
        NullBlock = 255
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so ServiceEvent = 13. EOL (&amp;HFF) is separate from that sequence.
    ''' </summary>
    Enum VortexEventType
        AlarmState = 1
        FireDetectorOnline
        AcceptResetAction
        ChannelTestAction
        PeakHoldButton
        InhibitChannelAction
        SecurityLevelChange
        Fault
        RelayOutputDrive
        CommsAction
        FRAMUpdate
        PowerSupplyEvent
        ServiceEvent
        EOL = &HFF
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so RelayBoardFault = 11.
    ''' </summary>
    Enum VortexEventFault
        UnderRange = 1
        OverRange
        DetectorI2CAccess
        NoDetectors
        BatteryFault
        FRAMDataFault
        InternalI2CFault
        DisplayFault
        PowerMonitorFault
        ExternalI2CFault
        RelayBoardFault
    End Enum

    ''' <summary>
    ''' Numbering starts at 0, so AdjustLevel3 = 7.
    ''' </summary>
    Enum VortexEventChannelAction
        TestEnter
        TestExit
        Zero
        CurScale
        PHScale
        AdjustLevel1
        AdjustLevel2
        AdjustLevel3
    End Enum

End Module
