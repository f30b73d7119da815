Imports System.ComponentModel

''' <summary>
''' The base of every panel. A device is live (talking through MBComms on COMPort at BaudRate and
''' ModbusAddress) or virtual (a setup kept in the user database under DeviceKey). Its data lives in
''' Configuration, Operational, Logging and Language, which the subclass creates in InitData.
''' </summary>
Public MustInherit Class Device

#Region "Nested types"
    ''' <summary>
    ''' The features a device may support. Members and values match the module-level FeatureType.
    ''' The other spellings of an operation follow its canonical name as aliases.
    ''' </summary>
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

    ''' <summary> The configuration of a device; each family subclasses it </summary>
    Public Class ConfigurationData
        Inherits DeviceDataObject

        ''' <summary> Outcome of the last WriteToDevice, as the family's own result code </summary>
        Public Property SaveResult As Integer

        Public Sub New(dev As Device)
            MyBase.New(dev)
        End Sub

        ''' <summary> Reads the configuration from a file written by WriteToXML </summary>
        Public Overridable Function ReadFromXML(path As String) As Boolean
            Return False
        End Function
    End Class

    ''' <summary>
    ''' The live readings of a device. Value, RawGas and MaxValue hold channels 1 to 8 (1-based); a
    ''' family with more channels keeps the rest itself.
    ''' </summary>
    Public Class OperationalData
        Inherits DeviceDataObject

        Private ReadOnly _Value(7) As Single
        Private ReadOnly _RawGas(7) As Short
        Private ReadOnly _MaxValue(7) As Single

        Public Sub New(dev As Device)
            MyBase.New(dev)
        End Sub

        Default Public Overridable Property Value(idx As Integer) As Single
            Get
                Return _Value(idx - 1)
            End Get
            Set(value As Single)
                _Value(idx - 1) = value
            End Set
        End Property

        Public Property RawGas(idx As Integer) As Short
            Get
                Return _RawGas(idx - 1)
            End Get
            Set(value As Short)
                _RawGas(idx - 1) = value
            End Set
        End Property

        Public Property MaxValue(idx As Integer) As Single
            Get
                Return _MaxValue(idx - 1)
            End Get
            Set(value As Single)
                _MaxValue(idx - 1) = value
            End Set
        End Property
    End Class

    ''' <summary> A language of a panel's display: a name and its strings by id </summary>
    Public Class LanguageData
        Inherits DeviceDataObject

        Public Property Name As String = ""
        Public ReadOnly Property Strings As New Dictionary(Of Integer, String)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Public Sub New(dev As Device)
            MyBase.New(dev)
        End Sub

        Public Sub AddString(id As Integer, text As String)
            Strings(id) = text
        End Sub
    End Class
#End Region

#Region "Properties"
    Public Overridable Property Type As DeviceType = DeviceType.Unknown
    Public Overridable Property ModbusAddress As Integer

    ''' <summary> True where the family can keep setups in the user database </summary>
    Public Overridable ReadOnly Property AllowDBConfigurations As Boolean
        Get
            Return False
        End Get
    End Property

    Public Property Identifier As String = ""
    Public Property Serial As String = ""
    Public Property Manufacturer As String = ""
    Public Property Version As String = ""

    ''' <summary> The leading number of Version ("4.2 beta" gives 4.2), 0 when there is none </summary>
    Public ReadOnly Property VersionValue As Double
        Get
            Dim m = System.Text.RegularExpressions.Regex.Match(If(Version, ""), "\d+(\.\d+)?")
            If Not m.Success Then Return 0
            Return Double.Parse(m.Value, Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property

    ''' <summary> Key of this device's setup in the user database </summary>
    Public Property DeviceKey As Integer
    Public Property Factory As IDeviceFactory
    Public Property IsVirtual As Boolean
    Public Property MBComms As ModbusComms
    Public Property BaudRate As Integer = 9600
    ''' <summary> Name of the serial port, for example COM3 or /dev/ttyUSB0 </summary>
    Public Property COMPort As String
    Public Property DBComms As DatabaseComms
    Public Property Configuration As ConfigurationData
    Public Property Operational As OperationalData
    Public Property Logging As DeviceDataObject
    Public Overridable Property Language As LanguageData
#End Region

    Protected Sub New()
        InitData(Me)
    End Sub

#Region "Initialisation"
    ''' <summary> Creates the comms of a live device (MBComms) and the database comms of any device </summary>
    Protected Overridable Sub InitComms(Optional modbusFactory As IConnectionFactory = Nothing, Optional dbFactory As IDatabaseConnectionFactory = Nothing)
        If Not IsVirtual Then
            MBComms = New ModbusComms(BaudRate, COMPort, ModbusAddress, modbusFactory)
        End If
        DBComms = New UserDatabaseComms(dbFactory)
    End Sub

    ''' <summary> Creates Configuration, Operational, Logging (and Language) for dev, which is Me </summary>
    Protected MustOverride Sub InitData(dev As Device)

    ''' <summary> Makes this a live device on the given port, rate and address, ready to talk </summary>
    Friend Sub InitLive(port As String, address As Integer, rate As Integer, Optional connFactory As IConnectionFactory = Nothing, Optional dbFactory As IDatabaseConnectionFactory = Nothing)
        IsVirtual = False
        COMPort = port
        BaudRate = rate
        ModbusAddress = address
        InitComms(connFactory, dbFactory)
    End Sub

    ''' <summary>
    ''' Makes this a virtual device: the setup named name in the user database. DeviceKey is the
    ''' setup's key there, or 0 while it is not yet saved.
    ''' </summary>
    Public Overridable Sub InitVirtual(filename As String, Optional dbFactory As IDatabaseConnectionFactory = Nothing)
        IsVirtual = True
        Serial = filename
        InitComms(Nothing, dbFactory)
        Dim id As Integer = 0
        Dim udb = TryCast(DBComms, UserDatabaseComms)
        If udb IsNot Nothing AndAlso udb.ExistsInDatabase(filename, Type, id) Then DeviceKey = id
    End Sub
#End Region

#Region "Features and process"
    Public Overridable Function SupportsFeature(feature As FeatureType) As Boolean
        Return False
    End Function

    ''' <summary> True while the device answers </summary>
    Public Overridable Function AreYouThere() As Boolean
        Return IsVirtual
    End Function

    ''' <summary> Reads identity and configuration; a virtual device reads its setup from the database </summary>
    Public Overridable Function GetIDData() As Boolean
        If IsVirtual Then
            If DeviceKey = 0 OrElse Configuration Is Nothing Then Return False
            Return Configuration.ReadFromDatabase()
        End If
        Return AreYouThere()
    End Function

    ''' <summary> Reads the live readings into Operational </summary>
    Public Overridable Function GetMainOutput() As Boolean
        If Operational Is Nothing Then Return False
        Return Operational.ReadFromDevice()
    End Function

    Public Overridable Function GetDateTime() As Date
        Return Now
    End Function

    Public Overridable Function SetDateTime(Optional dt As DateTime = #1/1/1970#) As Boolean
        Return IsVirtual
    End Function

    Public Overridable Function GetProcessState(feature As FeatureType) As UShort
        Return 0
    End Function

    Public Overridable Function GetProcessState(feature As FeatureType, channel As UShort) As UShort
        Return 0
    End Function

    Public Overridable Function GetProcessValue(feature As FeatureType) As Object
        Return Nothing
    End Function

    Public Overridable Function GetProcessValue(feature As FeatureType, channel As UShort) As Object
        Return Nothing
    End Function

    Public Overridable Function SetProcessState(feature As FeatureType, state As UShort) As Boolean
        Return False
    End Function

    Public Overridable Function SetProcessState(feature As FeatureType, state As UShort, channel As UShort) As Boolean
        Return False
    End Function

    Public Overridable Function SetProcessValue(feature As FeatureType, val As Object) As Boolean
        Return False
    End Function

    Public Overridable Function SetProcessValue(feature As FeatureType, val As Object, channel As UShort) As Boolean
        Return False
    End Function

    Public Overridable Function GetOverallStatus() As Status
        Return Status.SystemNormal
    End Function

    Public Overridable Function GetNotifications() As List(Of NotificationData)
        Return New List(Of NotificationData)
    End Function

    Public Overridable Function GetStatusData() As List(Of StatusData)
        Return New List(Of StatusData)
    End Function

    Public Overridable Function AcknowledgeNotification(t As NotificationType, bPositive As Boolean) As Boolean
        Return False
    End Function
#End Region

#Region "Modbus access"
    ''' <summary> Reads count registers from address; the data is left in MBComms.ResultBytes </summary>
    Public Overridable Function Read(address As Integer, count As Integer) As Boolean
        If IsVirtual OrElse MBComms Is Nothing Then Return False
        Return MBComms.ReadRegisters(address, count)
    End Function

    ''' <summary> Writes bytes (two per register, big-endian) from address in one block </summary>
    Public Overridable Function Write(address As Integer, bytes() As Byte) As Boolean
        If IsVirtual OrElse MBComms Is Nothing Then Return False
        Return MBComms.WriteRegisters(address, bytes)
    End Function

    ''' <summary> Writes one register, through the Overridable Write(address, bytes) </summary>
    Public Function Write(address As Integer, value As Integer, Optional type As ModbusComms.IntegerType = ModbusComms.IntegerType.Int16) As Boolean
        Return Write(address, ModbusComms.ValueToBytes(value, type))
    End Function
#End Region

End Class

''' <summary> A control panel: the devices PanelsPro finds on a port or keeps as setups </summary>
Public MustInherit Class Panel
    Inherits Device
End Class
