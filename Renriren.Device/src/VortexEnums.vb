''' <summary>
''' Enum types for Vortex panel values and three functions that turn detector, unit and range values
''' into display text. Several enums give one value more than one name to match other naming
''' schemes. Status enums are single-bit masks to test with And. Most plain enums number from 0 in
''' declaration order unless a value is given.
''' </summary>
Public Module VortexEnums
    ''' <summary>
    ''' Only the gas and fire QCM channels get fixed text. Others fall back to ToString, and for a
    ''' value with aliases .NET does not guarantee which name it returns.
    ''' </summary>
    Function VortexDetectorTypeString(ByVal val As VortexDetectorType) As String
        Select Case val
            Case VortexDetectorType.QCM : Return "Gas"
            Case VortexDetectorType.FireChannelOfQCM : Return "Fire"
            Case Else : Return val.ToString()
        End Select
    End Function

    ''' <summary>
    ''' Fire and None have no fixed text, so they go through ToString and may appear under their
    ''' alias names NotPresent or pcNone.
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
    ''' Ranges up to 5 have fixed text; larger ones are formatted with the invariant culture, so the
    ''' decimal separator is always a point.
    ''' </summary>
    Function VortexRangeTypeString(ByVal val As VortexRangeType) As String

        Select Case val
            Case VortexRangeType.Max1 : Return "0 - 1.0"
            Case VortexRangeType.Max2 : Return "0 - 2.0"
            Case VortexRangeType.Max2Pt5 : Return "0 - 2.5"
            Case VortexRangeType.Max5 : Return "0 - 5.0"
            ' Builds the text from the range's full scale, so Max250 gives "0 - 250.0".
            Case Else : Return "0 - " + Vortex.RangeToSingle(val).ToString("0.0", Globalization.CultureInfo.InvariantCulture)
        End Select
    End Function

    ''' <summary>
    ''' Values 0 to 5 in order. The aliases do not follow that order: RechargeableFaultCriticalLow
    ''' is 3 (battery disconnected), and RechargeableFaultLow is 4.
    ''' </summary>
    Enum VortexBatteryStatus
        OK
        MainSupplyOKBatteryLow
        MainSupplyFailBatteryGood
        MainSupplyOKBatteryDisconnected
        MainSupplyFailBatteryLow
        NoCommsToPowerCard
        Normal = OK
        BatteryLow = MainSupplyOKBatteryLow
        RechargeableFault = MainSupplyFailBatteryGood
        RechargeableFaultLow = MainSupplyFailBatteryLow
        RechargeableFaultCriticalLow = MainSupplyOKBatteryDisconnected
        CommsFault = NoCommsToPowerCard
    End Enum
    ''' <summary>
    ''' Sixteen one-bit masks, the low ten unused. 3072 means both I2C buses are OK. Without the
    ''' Flags attribute, ToString of such a combination gives the number.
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
    ''' Bits 0 to 9 carry faults and bits 10 to 15 are unused; 12 means a system fault plus a
    ''' battery fault.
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
    ''' CommsFail is 0 and Pass is 1, with the failures numbered on from 2. The later members are
    ''' aliases for the same values.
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
        mA1_Hi = FailAbove1mA
        mA5_Hi = FailAbove5mA
        mA0_Lo = FailBelow0mA
        mA3_Lo = FailBelow3mA
        mA7_2_Lo = FailBelow7Pt2mA
        mA10_Lo = FailBelow10mA
        Zero_GainHigh = FailFactorAbove220
        Zero_UnstableHigh = FailFactorAbove141
        Zero_GainLow = FailFactorBelow180
        Zero_UnstableLow = FailFactorBelow115
    End Enum

    'Proper values matching v15 firmware manual
    Enum VortexUnitType
        ''' <summary>
        ''' LEL 0, VOL 1, PPM 2, Fire 3, None 4; NotPresent shares 3 with Fire.
        ''' </summary>
        LEL
        VOL
        PPM
        Fire
        None
        pcLEL = LEL
        pcVol = VOL
        pcPPM = PPM
        pcNone = None
        NotPresent = Fire
    End Enum
#If DEBUG Then
    ''' <summary>
    ''' Range codes run from 9 for Max1 to 25 for Max10000, and each prim member is an alias. The
    ''' same enum is declared under both branches of the DEBUG condition, so a change must be made
    ''' to both.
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
        primTo1Point000LEL = Max1
        primTo2Point000LEL = Max2
        primTo2Point500LEL = Max2Pt5
        primTo5Point000LEL = Max5
        primTo10Point00LEL = Max10
        primTo20Point00LEL = Max20
        primTo25Point00LEL = Max25
        primTo50Point00LEL = Max50
        primTo100Point0LEL = Max100
        primTo200Point0LEL = Max200
        primTo250Point0LEL = Max250
        primTo500Point0LEL = Max500
        primTo1000LEL = Max1000
        primTo2000LEL = Max2000
        primTo2500LEL = Max2500
        primTo5000LEL = Max5000
        primTo10000LEL = Max10000
    End Enum
#Else
	''' <summary>
	''' Must stay identical to the DEBUG copy above, or the two builds disagree on range codes.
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
		primTo1Point000LEL = Max1
		primTo2Point000LEL = Max2
		primTo2Point500LEL = Max2Pt5
		primTo5Point000LEL = Max5
		primTo10Point00LEL = Max10
		primTo20Point00LEL = Max20
		primTo25Point00LEL = Max25
		primTo50Point00LEL = Max50
		primTo100Point0LEL = Max100
		primTo200Point0LEL = Max200
		primTo250Point0LEL = Max250
		primTo500Point0LEL = Max500
		primTo1000LEL = Max1000
		primTo2000LEL = Max2000
		primTo2500LEL = Max2500
		primTo5000LEL = Max5000
		primTo10000LEL = Max10000
	End Enum
#End If

    ''' <summary>
    ''' Codes 0 to 8; Gas, dtGas, CombustibleGas and VortexPE all equal QCM (6), and Fire equals 8.
    ''' </summary>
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
        Gas = QCM
        dtGas = QCM
        CombustibleGas = QCM
        VortexPE = QCM
        Fire = FireChannelOfQCM
    End Enum

    ''' <summary>
    ''' Single-bit masks; 9 means Alarm1 together with Inhibit.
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

    Enum VortexAlarmNotify
        None
        Alarm1
        Alarm2
        Alarm3
        Inhibit
        Fault
        HiInfo
        LoInfo
        ''' <summary>
        ''' The next two members continue from here, so SystemFault is 101 and GroupVote is 102; the
        ''' detector codes stay at 0 to 7.
        ''' </summary>
        SystemSounder = 100
        SystemFault
        GroupVote
        Undefined = None
        NULL = None
        A1 = Alarm1
        A2 = Alarm2
        A3 = Alarm3
        InfoHigh = HiInfo
        InfoLow = LoInfo
        INFOHI = HiInfo
        INFOLO = LoInfo
        Detector_Alarm1 = Alarm1
        Detector_Alarm2 = Alarm2
        Detector_Alarm3 = Alarm3
        Detector_Inhibit = Inhibit
        Detector_Fault = Fault
        Detector_HiInfo = HiInfo
        Detector_LoInfo = LoInfo
        System_Sounder = SystemSounder
        System_Fault = SystemFault
        Audible = SystemSounder
        GroupFault = GroupVote
        Relay_FromGroup = GroupVote
        ''' <summary> Link and tile kinds of the vote editor, never sent to a panel </summary>
        Reset = 103
        VOTE_OUTPUT = 200
        VOTE_INPUT = 201
        VOTE_INHIBIT = 202
        ALARM_OFF = 203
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
    ''' Relays take bank-major numbers from 0, eight per bank, so Bank3Relay2 is 2 * 8 + 1 = 17 and
    ''' Bank4Relay8 is 31. GroupBlock (also Group0) is 128, Group126 is 254 and NullBlock is 255.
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
        Group0 = GroupBlock
        Group126 = 254
    End Enum

    ''' <summary>
    ''' Numbering starts at 1 and runs on implicitly, so ServiceEvent is 13, and EOL is 255.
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
        Alarm = AlarmState
        Button = PeakHoldButton
        DeviceReset = AcceptResetAction
        StatusToggle = InhibitChannelAction
        Startup = PowerSupplyEvent
        Warmup = FireDetectorOnline
        ''' <summary> Entries of the log view that no panel event maps to </summary>
        GroupSeperator = 0
        ''' <summary>
        ''' Together with GroupSeperator these take 0 and 32 to 35, apart from the event codes 1 to
        ''' 13 and 255.
        ''' </summary>
        Info = 32
        AlarmLimitDidNotLatch = 33
        OutOfRange = 34
        ZeroFail = 35
    End Enum

    Enum VortexEventFault
        ''' <summary>
        ''' Numbered from 1, so RelayBoardFault is 11.
        ''' </summary>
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

    Enum VortexEventChannelAction
        ''' <summary>
        ''' Numbered from 0, so AdjustLevel3 is 7.
        ''' </summary>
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
