''' <summary>
''' The kinds of panel the library knows. The value is stored in the user database and written to the
''' panels, so values are never renumbered. Each value has its canonical name declared first, then the
''' other spellings the pages use as aliases. ToString of an aliased value may give any of its names
''' (Mono picks by binary search), so files name a type through DeviceTypeName.
''' </summary>
Public Enum DeviceType
    Unknown = 0
    GasMonitor = 14
    dtGasMonitor = GasMonitor
    Gasmon = GasMonitor
    Vortex = 15
    dtVortex = Vortex
    RM_100 = Vortex
    Orbit = Vortex
    VortexV2 = Vortex
    ISense = Vortex
    GasmasterII = 16
    Gasmaster = GasmasterII
    dtGasPointPanel = GasmasterII
    Gasmaster_Mk2 = GasmasterII
    GasmasterIII = 17
    GasmasterModbus = GasmasterIII
    GASMASTERTX = GasmasterIII
    dtGasPointManager = GasmasterIII
    GMX4 = 18
End Enum

''' <summary> The canonical names of the device types, as saved files name them </summary>
Public Module DeviceTypeNames
    ''' <summary> "GasMonitor", "Vortex", "GasmasterII", "GasmasterIII", "GMX4" or "Unknown" </summary>
    Public Function DeviceTypeName(type As DeviceType) As String
        Select Case type
            Case DeviceType.GasMonitor : Return "GasMonitor"
            Case DeviceType.Vortex : Return "Vortex"
            Case DeviceType.GasmasterII : Return "GasmasterII"
            Case DeviceType.GasmasterIII : Return "GasmasterIII"
            Case DeviceType.GMX4 : Return "GMX4"
            Case Else : Return "Unknown"
        End Select
    End Function
End Module

''' <summary>
''' The features a device may support, reachable as Renriren.Device.FeatureType from code that is not a
''' Device. Members and values are the same as Device.FeatureType.
''' </summary>
Public Module FeatureTypes
    Public Enum FeatureType
        Undefined = 0
        Zero = 3
        Calibration = 4
        Inhibit = 5
        SounderInhibit = 6
        Reset = 7
        Docking = 8
        OutputCal = 11
        Output = 12
        Restore = 13
        Bump = 14
        Gasmaster_AOut = 15
        FeatureGasmasterChannelWarning = 16
        FeatureGasmasterControl = 17
        Calibrate = Calibration
        SensorZero = Zero
        SensorCalibrate = Calibration
        DetectorInhibit = Inhibit
        AlarmReset = Reset
        Auto_Zero = Zero
        ProcessState = Zero
        Cal_Atm = Calibration
        ProcessValue = Calibration
    End Enum
End Module

''' <summary> Overall state of a panel </summary>
Public Enum Status
    SystemNormal = 0
    OK = SystemNormal
    SystemFault = 1
    Fault = SystemFault
    SystemInhibit = 2
End Enum

''' <summary> Kinds of notification a panel raises </summary>
Public Enum NotificationType
    FaultPresent
    AlarmPresent
    SystemFault
    BatteryFault
    DetectorFault
End Enum

''' <summary> State of the serial link, reported to the UI </summary>
Public Enum TxRxState
    Idle
    Activity
    Sent
    [Error]
End Enum

''' <summary> Configuration flags stored as bytes </summary>
Public Enum CfgBool
    Cfg_No = 0
    Cfg_Yes = 1
End Enum

''' <summary> Channel kinds of a GasMonitor gas channel </summary>
Public Class GasMonitorGasChannelData
    Public Enum ChannelType
        IsOxygen = CfgBool.Cfg_Yes
    End Enum
End Class

''' <summary>
''' One status bit of a panel. For Vortex, Bit is the flag value; for GasMonitor, the channel index.
''' </summary>
Public Class StatusData
    Public Enum StatusCategory
        Inhibit = 0
        Fault = 1
        CardFault = 2
        AnyAlarm = 3
        PanelInputs1 = 10
        PanelInputs33 = 11
        PanelRelays1 = 12
        PanelRelays33 = 13
        Gasmaster20ModemPanelAlarmAll = 14
        GasmasterWarning1 = 20
        GasmasterFailSafe = GasmasterWarning1
        GasmasterWarning2 = 21
        GasmasterFailSafeAck = GasmasterWarning2
        GasmasterFault1 = 22
        GasmasterFault = GasmasterFault1
        GasmasterFault2 = 23
        GasmasterFaultAck = GasmasterFault2
        VortexSystem = 36
        VortexSystemStatus = VortexSystem
        Detector1Status = 37
        Detector2Status = 38
        Detector3Status = 39
        Detector4Status = 40
        Detector5Status = 41
        Detector6Status = 42
        Detector7Status = 43
        Detector8Status = 44
        Detector9Status = 45
        Detector10Status = 46
        Detector11Status = 47
        Detector12Status = 48
    End Enum

    Public ReadOnly Property Bit As Integer
    Public ReadOnly Property Category As StatusCategory

    Public Sub New(bit As Integer, category As StatusCategory)
        Me.Bit = bit
        Me.Category = category
    End Sub
End Class

''' <summary> A notification raised by a device </summary>
Public Class NotificationData
    Public ReadOnly Property Device As Device
    Public ReadOnly Property Type As NotificationType
    Public ReadOnly Property Priority As Integer

    Public Sub New(dev As Device, type As NotificationType, priority As Integer)
        Me.Device = dev
        Me.Type = type
        Me.Priority = priority
    End Sub
End Class

''' <summary> The port named is not present on this machine </summary>
Public Class BadCOMPortException
    Inherits Exception
End Class

''' <summary> The baud rate is not one the panel accepts </summary>
Public Class BadBaudRateException
    Inherits Exception
End Class

''' <summary> No setup of that name is in the user database </summary>
Public Class NameNotFoundException
    Inherits Exception
    Public Sub New(name As String)
        MyBase.New(name)
    End Sub
End Class

''' <summary> The device type cannot be made by this factory </summary>
Public Class UnknownDeviceTypeException
    Inherits Exception
End Class

''' <summary> The program has not identified itself to the device library (see HandShakeObject) </summary>
Public Class HandShakeException
    Inherits Exception
End Class

''' <summary> Arguments of PortScanner.DeviceDetected </summary>
Public Class DeviceEventArgs
    Inherits EventArgs
    Public Property Device As Device
    Public Sub New(dev As Device)
        Me.Device = dev
    End Sub
End Class

''' <summary> Arguments of PortScanner.ScanComplete </summary>
Public Class DeviceListEventArgs
    Inherits EventArgs
    Public Property Devices As List(Of Device)
    Public Sub New(devices As List(Of Device))
        Me.Devices = devices
    End Sub
End Class
