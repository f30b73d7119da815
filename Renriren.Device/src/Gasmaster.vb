' ------------------------------------------------------------------------------------------------
' Gasmaster II/III register map (the one map the classes below and the panel stand-in serve)
'
' Modbus RTU holding registers: function 03 reads, 06 and 16 write. Registers are big-endian. A
' string is 16 bytes (8 registers) of ASCII padded with NULs, a Single is an IEEE 754 float in two
' registers and a UInt32 is two registers, high word first.
'
' Identity (read only, apart from the serial)
'     1   8   identifier: "GasmasterII" or "GasmasterIII" (where the port scanner looks)
'     9   8   software version, for example "4.10"
'    17   8   serial number; written by configuration section 0 (product)
' Live data: one read of 60 registers from 100
'   100   2   UInt32 seconds since power-up
'   102   1   panel status (GasmasterDeviceStatus flags)
'   103   2   warning word 1: bit n set = GasmasterWarning1 member n
'   105   2   warning word 2 (GasmasterWarning2)
'   107   2   fault word 1 (GasmasterFault1)
'   109   2   fault word 2 (GasmasterFault2)
'   111   1   write 1: accept/reset the alarms (FeatureGasmasterControl)
'   120 + (n - 1) * 10, channel n = 1 to 4:
'        +0   2   reading (Single) in the channel's unit
'        +2   1   channel status (GasmasterChannelStatus flags)
'        +3   1   raw input in ADC counts (Int16)
'        +4   1   inhibit: write 1 to set, 0 to clear (FeatureGasmasterChannelWarning)
'        +5   1   analogue output trim state: 0 idle, 1 trimming 4 mA, 2 trimming 20 mA, 3 failed
'        +6   2   write the measured output current (Single, mA) while trimming (Gasmaster_AOut)
' System settings: configuration section 1, 27 registers from 200
'   200   8   system name
'   208  17   SystemType, ModbusAddress, ModbusStopBits, CommonRelayLowType,
'             CommonRelayLowEnergisation, CommonRelayHighType, CommonRelayHighEnergisation,
'             CommonRelayFaultType, CommonRelayFaultEnergisation, MenuDisplayContrast,
'             ChannelDisplayContrast, SounderAVDriveType, BeaconAVDriveType, MainsFailConfig,
'             ClockAdjustment (Int16), SupervisorPassword, SelectedLanguage
'   225   2   PellSaverThreshold (Single)
' Service
'   230   2   UInt32 next service due, in seconds of the power-up count (SetServiceDue)
'   232   2   UInt32 last service (CalcSecs); writing it records a service in the event log
' Channels: configuration section 2, 40 registers at 300 + (n - 1) * 50
'        +0   8   gas name
'        +8   8   location
'       +16  14   Type, Unit, InterpretLow, ApplyZFS, ResetTime, StabilisationTime,
'                 Alarm1Direction, Alarm1RelayType, Alarm1RelayEnergisation, Alarm1Silent,
'                 Alarm2Direction, Alarm2RelayType, Alarm2RelayEnergisation, 0 (spare)
'       +30  10   Singles: Range, InputScaleLimit, Alarm1On, Alarm1Off, Alarm2On
' Calibration: 5 registers at 500 + (n - 1) * 10
'        +0   1   input zero (Int16 ADC counts)
'        +1   2   input gain (Single)
'        +3   1   output 4 mA trim (Int16 DAC counts)
'        +4   1   output 20 mA trim (Int16 DAC counts)
' Display languages: section 3 (language) at 600, section 4 (OEM strings) at 700
'        +0   8   language name
'        +8   1   number of strings; writing name and count starts a new language
'        +9  17   one string: its id, then 32 bytes of text; write each string here in turn
' Event log
'   800   1   write 1: go to the oldest event; write 2: go to the next
'   801   6   the event: UInt32 time (seconds of the power-up count), event id, event data,
'             then 4 data bytes (UInt32 or Single); a time of FFFFFFFF ends the log
' ------------------------------------------------------------------------------------------------

''' <summary>
''' A Gasmaster panel: four channels, common relays, a display language and an event log, reached
''' over Modbus with the register map above. GasmasterII and GasmasterIII differ only in Type and
''' identifier. This class itself is used for copies made by the factory, whose Type is taken from
''' the configuration they are copied from.
''' </summary>
Partial Public Class Gasmaster
    Inherits Panel

#Region "Registers"
    Friend Const RegIdentifier As Integer = 1
    Friend Const RegSerial As Integer = 17
    Friend Const RegLive As Integer = 100
    Friend Const LiveCount As Integer = 60
    Friend Const RegControl As Integer = 111
    Friend Const RegChannelLive As Integer = 120
    Friend Const ChannelLiveStride As Integer = 10
    Friend Const RegSystem As Integer = 200
    Friend Const SystemCount As Integer = 27
    Friend Const RegServiceDue As Integer = 230
    Friend Const RegLastService As Integer = 232
    Friend Const RegChannel As Integer = 300
    Friend Const ChannelStride As Integer = 50
    Friend Const ChannelCount As Integer = 40
    Friend Const RegCal As Integer = 500
    Friend Const CalStride As Integer = 10
    Friend Const RegLanguage As Integer = 600
    Friend Const RegOEM As Integer = 700
    Friend Const RegEventControl As Integer = 800
    Friend Const RegEvent As Integer = 801
    ''' <summary> Number of channels of every Gasmaster </summary>
    Public Const Channels As Integer = 4
#End Region

#Region "Device overrides"
    Private _Type As DeviceType = DeviceType.Gasmaster

    ''' <summary> Settable here, so that a copy takes the type of its source; fixed in II and III </summary>
    Public Overrides Property Type As DeviceType
        Get
            Return _Type
        End Get
        Set(value As DeviceType)
            _Type = value
        End Set
    End Property

    Public Overrides ReadOnly Property AllowDBConfigurations As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The output trim, the cal backup/restore and the operating commands are supported; a
    ''' Gasmaster has no zero or calibrate tool here.
    ''' </summary>
    Public Overrides Function SupportsFeature(feature As FeatureType) As Boolean
        Select Case feature
            Case FeatureType.OutputCal, FeatureType.Output,
                 FeatureType.Restore, FeatureType.Gasmaster_AOut, FeatureType.FeatureGasmasterChannelWarning,
                 FeatureType.FeatureGasmasterControl
                Return True
            Case Else
                Return False
        End Select
    End Function
#End Region

#Region "Supplementary access"
    Public ReadOnly Property GasmasterConfiguration As Gasmaster.ConfigurationData
        Get
            Return DirectCast(Configuration, Gasmaster.ConfigurationData)
        End Get
    End Property

    Public ReadOnly Property GasmasterOperational As Gasmaster.OperationalData
        Get
            Return DirectCast(Operational, Gasmaster.OperationalData)
        End Get
    End Property

    Private _OEMLanguage As Gasmaster.LanguageData

    ''' <summary>
    ''' The OEM strings shown on the panel (section 4). A language assigned here is kept as a copy
    ''' bound to this panel, so its WriteToDevice reaches it.
    ''' </summary>
    Public Property OEMLanguage As Device.LanguageData
        Get
            Return _OEMLanguage
        End Get
        Set(value As Device.LanguageData)
            _OEMLanguage = Gasmaster.LanguageData.Bind(value, Me, RegOEM)
        End Set
    End Property

    ''' <summary>
    ''' The display language (section 3). As with OEMLanguage, the language assigned (for example one
    ''' read from the language database) is kept as a copy bound to this panel.
    ''' </summary>
    Public Overrides Property Language As Device.LanguageData
        Get
            Return MyBase.Language
        End Get
        Set(value As Device.LanguageData)
            MyBase.Language = Gasmaster.LanguageData.Bind(value, Me, RegLanguage)
        End Set
    End Property
#End Region

#Region "Constructors"
    Public Sub New()
        Me.New(Nothing)
    End Sub

    ''' <summary> A Nothing factory falls back to a new DeviceFactory </summary>
    Public Sub New(devFactory As IDeviceFactory)
        Factory = If(devFactory, New DeviceFactory())
        Identifier = DeviceTypeName(Type)
    End Sub

    ''' <summary> Runs from the base constructor, before this class's field initialisers </summary>
    Protected Overrides Sub InitData(dev As Device)
        Configuration = New Gasmaster.ConfigurationData(dev)
        Operational = New Gasmaster.OperationalData(dev)
        Logging = New Gasmaster.LoggingData(dev)
        Language = New Gasmaster.LanguageData(dev, RegLanguage) With {.Name = "English"}
        _OEMLanguage = New Gasmaster.LanguageData(dev, RegOEM)
    End Sub
#End Region

#Region "Identity"
    ''' <summary>
    ''' True when the panel at this address gives this class's identifier and, once the panel has
    ''' been identified, the same serial.
    ''' </summary>
    Public Overrides Function AreYouThere() As Boolean
        If IsVirtual Then Return True
        If Not Read(RegIdentifier, 24) Then Return False
        Dim bytes = MBComms.ResultBytes
        If StringFromBytes(bytes, 0, 16, True) <> Identifier Then Return False
        If Serial <> "" AndAlso StringFromBytes(bytes, 32, 16, True) <> Serial Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Reads identifier, version and serial, then the whole configuration (the summary and tool
    ''' pages use the channel settings). The panel must give this class's identifier. A virtual
    ''' device reads its setup from the database.
    ''' </summary>
    Public Overrides Function GetIDData() As Boolean
        If IsVirtual Then Return MyBase.GetIDData()

        If Not Read(RegIdentifier, 24) Then Return False
        Dim bytes = MBComms.ResultBytes
        If StringFromBytes(bytes, 0, 16, True) <> Identifier Then Return False
        Version = StringFromBytes(bytes, 16, 16, True)
        Serial = StringFromBytes(bytes, 32, 16, True)
        Manufacturer = "Renriren"

        Return GasmasterConfiguration.ReadFromDevice()
    End Function
#End Region

#Region "Process states and values"
    ''' <summary> The first live register of channel (1 to 4), or -1 for any other channel </summary>
    Private Shared Function ChannelLive(channel As UShort) As Integer
        If channel < 1 OrElse channel > Channels Then Return -1
        Return RegChannelLive + (channel - 1) * ChannelLiveStride
    End Function

    ''' <summary>
    ''' Gasmaster_AOut gives the channel's output trim state (0 idle, 1 trimming 4 mA, 2 trimming
    ''' 20 mA, 3 failed). A failed read gives 3, so the trim page reports the failure.
    ''' </summary>
    Public Overrides Function GetProcessState(feature As FeatureType, channel As UShort) As UShort
        Select Case feature
            Case FeatureType.Gasmaster_AOut
                Dim reg = ChannelLive(channel)
                If reg < 0 OrElse Not Read(reg + 5, 1) Then Return 3
                Return UInt16FromBytes(MBComms.ResultBytes, 0)
            Case Else
                Return MyBase.GetProcessState(feature, channel)
        End Select
    End Function

    ''' <summary> FeatureGasmasterControl (or Reset) with 1 accepts and resets the alarms </summary>
    Public Overrides Function SetProcessState(feature As FeatureType, state As UShort) As Boolean
        Select Case feature
            Case FeatureType.FeatureGasmasterControl, FeatureType.Reset
                Return Write(RegControl, state, ModbusComms.IntegerType.Int16)
            Case Else
                Return MyBase.SetProcessState(feature, state)
        End Select
    End Function

    ''' <summary>
    ''' FeatureGasmasterChannelWarning (or Inhibit) sets (1) or clears (0) the inhibit of channel 1
    ''' to 4; Gasmaster_AOut sets its output trim state.
    ''' </summary>
    Public Overrides Function SetProcessState(feature As FeatureType, state As UShort, channel As UShort) As Boolean
        Dim reg = ChannelLive(channel)
        If reg < 0 Then Return False
        Select Case feature
            Case FeatureType.FeatureGasmasterChannelWarning, FeatureType.Inhibit
                Return Write(reg + 4, If(state <> 0, 1, 0), ModbusComms.IntegerType.Int16)
            Case FeatureType.Gasmaster_AOut
                Return Write(reg + 5, state, ModbusComms.IntegerType.Int16)
            Case Else
                Return MyBase.SetProcessState(feature, state, channel)
        End Select
    End Function

    ''' <summary>
    ''' Gasmaster_AOut sends the output current (mA) measured while trimming; the panel then moves
    ''' its trim state on (4 mA to 20 mA to idle) or to failed.
    ''' </summary>
    Public Overrides Function SetProcessValue(feature As FeatureType, val As Object, channel As UShort) As Boolean
        Dim reg = ChannelLive(channel)
        If reg < 0 Then Return False
        Select Case feature
            Case FeatureType.Gasmaster_AOut
                Dim bytes(3) As Byte
                GMAddFloatToArray(bytes, 0, CSng(val))
                Return Write(reg + 6, bytes)
            Case Else
                Return MyBase.SetProcessValue(feature, val, channel)
        End Select
    End Function
#End Region

#Region "Status"
    ''' <summary>
    ''' From the last live read: any fault bit, channel fault or power failure is a fault; otherwise
    ''' an inhibited channel makes the panel inhibited.
    ''' </summary>
    Public Overrides Function GetOverallStatus() As Status
        Dim op = GasmasterOperational
        If IsVirtual Then Return Status.SystemNormal
        If op.Fault1 <> 0 OrElse op.Fault2 <> 0 OrElse (op.Status And GasmasterDeviceStatus.PowerFailure) <> 0 Then Return Status.SystemFault
        For i As Integer = 0 To Channels - 1
            If (op.ChannelStatus(i) And GasmasterChannelStatus.Fault) <> 0 Then Return Status.SystemFault
        Next
        For i As Integer = 0 To Channels - 1
            If (op.ChannelStatus(i) And GasmasterChannelStatus.Warning) <> 0 Then Return Status.SystemInhibit
        Next
        Return Status.SystemNormal
    End Function

    ''' <summary> From the last live read: at most one fault and one alarm notification </summary>
    Public Overrides Function GetNotifications() As List(Of NotificationData)
        Dim notes As New List(Of NotificationData)
        If IsVirtual Then Return notes
        Dim op = GasmasterOperational
        Dim fault = op.Fault1 <> 0 OrElse op.Fault2 <> 0
        Dim alarm = False
        For i As Integer = 0 To Channels - 1
            If (op.ChannelStatus(i) And GasmasterChannelStatus.Fault) <> 0 Then fault = True
            If (op.ChannelStatus(i) And (GasmasterChannelStatus.Alarm1 Or GasmasterChannelStatus.Alarm2)) <> 0 Then alarm = True
        Next
        If fault Then notes.Add(New NotificationData(Me, NotificationType.FaultPresent, 3))
        If alarm Then notes.Add(New NotificationData(Me, NotificationType.AlarmPresent, 3))
        Return notes
    End Function

    ''' <summary>
    ''' Reads fresh live values, then lists every set bit of the warning and fault words (bit number
    ''' and word) and each channel alarm (bits 0 to 3 Alarm 1 of channels 1 to 4, 4 to 7 Alarm 2). A
    ''' virtual device or a failed read gives an empty list.
    ''' </summary>
    Public Overrides Function GetStatusData() As List(Of StatusData)
        Dim ret As New List(Of StatusData)
        If IsVirtual OrElse Not Operational.ReadFromDevice() Then Return ret
        Dim op = GasmasterOperational

        AddBits(ret, op.Warning1, StatusData.StatusCategory.GasmasterWarning1)
        AddBits(ret, op.Warning2, StatusData.StatusCategory.GasmasterWarning2)
        AddBits(ret, op.Fault1, StatusData.StatusCategory.GasmasterFault1)
        AddBits(ret, op.Fault2, StatusData.StatusCategory.GasmasterFault2)

        For i As Integer = 0 To Channels - 1
            If (op.ChannelStatus(i) And GasmasterChannelStatus.Alarm1) <> 0 Then ret.Add(New StatusData(i, StatusData.StatusCategory.Gasmaster20ModemPanelAlarmAll))
        Next
        For i As Integer = 0 To Channels - 1
            If (op.ChannelStatus(i) And GasmasterChannelStatus.Alarm2) <> 0 Then ret.Add(New StatusData(i + 4, StatusData.StatusCategory.Gasmaster20ModemPanelAlarmAll))
        Next
        Return ret
    End Function

    Private Shared Sub AddBits(list As List(Of StatusData), word As UInteger, category As StatusData.StatusCategory)
        For bit As Integer = 0 To 31
            If (word And (1UI << bit)) <> 0 Then list.Add(New StatusData(bit, category))
        Next
    End Sub
#End Region

End Class

''' <summary> A Gasmaster II panel </summary>
Public Class GasmasterII
    Inherits Gasmaster

    Public Overrides Property Type As DeviceType
        Get
            Return DeviceType.GasmasterII
        End Get
        Set(value As DeviceType)
        End Set
    End Property

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(devFactory As IDeviceFactory)
        MyBase.New(devFactory)
    End Sub
End Class

''' <summary> A Gasmaster III panel </summary>
Public Class GasmasterIII
    Inherits Gasmaster

    Public Overrides Property Type As DeviceType
        Get
            Return DeviceType.GasmasterIII
        End Get
        Set(value As DeviceType)
        End Set
    End Property

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(devFactory As IDeviceFactory)
        MyBase.New(devFactory)
    End Sub
End Class
