' Models a gas-monitor panel as a device. It fixes the device's identity and supported features,
' replaces the Modbus connection with a GasMonitorComms object, and answers date/time,
' identification, process-state and status requests. Real devices are reached through GMComms;
' virtual devices return fixed results without any traffic. The write commands first send an
' Access command to ModbusAddress, and SetDateTime holds a comms lock between its two commands.
' Configuration and live readings are handled by the nested ConfigurationData and OperationalData
' objects created in InitData. The status and notification methods send no commands; they only
' read the 16-channel bit arrays already held in OperationalData.
Imports System.ComponentModel

Partial Public Class GasMonitor
    Inherits Panel

    ''' <summary> Shortcut to the Comms Object for a GasMonitor</summary>
    Public GMComms As GasMonitorComms

    ''' <summary>
    ''' AreYouThere sets this to True when its probe succeeds. A failed probe returns without
    ''' changing it, and so does the early return taken when GMComms is already locked.
    ''' </summary>
    Private _CommsSuccess As Boolean = False
    Public ReadOnly Property CommsSuccess() As Boolean
        Get
            Return _CommsSuccess
        End Get
    End Property

    ''' <summary>
    ''' The getter always yields 255 and the setter discards its value. Every Access command from
    ''' this class therefore goes to 255, even after ConfigurationData.WriteToDevice assigns a new
    ''' address here.
    ''' </summary>
    Public Overrides Property ModbusAddress() As Integer
        Get
            Return 255
        End Get

        Set(ByVal value As Integer)
        End Set
    End Property

    ''' <summary>
    ''' The type is fixed to GasMonitor; assignments are ignored.
    ''' </summary>
    Public Overrides Property Type() As DeviceType
        Get
            Return DeviceType.GasMonitor
        End Get
        Set(value As DeviceType)
            '' Should not be changed
        End Set
    End Property

    Public Overrides ReadOnly Property AllowDBConfigurations() As Boolean
        Get
            Return True
        End Get
    End Property

#Region "Feature support"
    ''' <summary>Queries the object to see if it supports a given feature</summary>
    ''' <param name="feature">Feature to test for</param>
    ''' <returns>True if supported, false if not</returns>
    Public Overrides Function SupportsFeature(feature As Device.FeatureType) As Boolean
        ' Only Undefined, ProcessState and ProcessValue report True. These are the feature types
        ' that SetProcessState and SetProcessValue act on; any other value falls to Case Else.
        Dim retVal = False

        Select Case feature
            Case FeatureType.Undefined,
                 FeatureType.ProcessState,
                 FeatureType.ProcessValue
                retVal = True

            Case Else
                retVal = False
        End Select

        Return retVal
    End Function
#End Region

#Region "Supplimentary Access"
    ''' <summary>
    ''' Typed views of the base-class data slots. The DirectCasts hold because InitData stores the
    ''' GasMonitor nested types there; any other object in these slots would make them throw
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property GasMonitorLogging() As LoggingData
        Get
            Return DirectCast(Logging, LoggingData)
        End Get
    End Property

    Public ReadOnly Property GasMonitorOperational() As OperationalData
        Get
            Return DirectCast(Operational, OperationalData)
        End Get
    End Property

    Public ReadOnly Property GasMonitorConfiguration() As ConfigurationData
        Get
            Return DirectCast(Configuration, ConfigurationData)
        End Get
    End Property

#End Region

    Public Sub New()
        ' Chains to the factory constructor with Nothing, so a new DeviceFactory is used.
        MyClass.New(Nothing)
        Me.Identifier = "Gasmonitor+"
    End Sub

    Public Sub New(ByVal factory As IDeviceFactory)
        MyBase.New()
        Me.Identifier = "Gasmonitor+"

        ' A missing factory is replaced by a default DeviceFactory, so the base always has one.
        If factory Is Nothing Then
            MyBase.Factory = New DeviceFactory
        Else
            MyBase.Factory = factory
        End If
    End Sub

    ''' <summary>
    ''' The base setup runs first. On a real device, MBComms is then cleared and GMComms is built
    ''' from BaudRate, COMPort and the same modbusFactory, so all device traffic goes through
    ''' GMComms. For a virtual device GMComms is not created here.
    ''' </summary>
    Protected Overrides Sub InitComms(Optional ByVal modbusFactory As IConnectionFactory = Nothing, Optional ByVal dbFactory As IDatabaseConnectionFactory = Nothing)
        MyBase.InitComms(modbusFactory, dbFactory)
        If IsVirtual = False Then
            MBComms = Nothing
            GMComms = New GasMonitorComms(BaudRate, COMPort, modbusFactory)
        End If
    End Sub

    ''' <summary> Constructs the supporting data objects </summary>
    ''' <param name="dev">Parent</param>
    Protected Overrides Sub InitData(dev As Device)
        ' Each data object is given dev as its parent. Their GMComms shortcuts cast that parent to
        ' GasMonitor, so dev must be a GasMonitor.
        Configuration = New ConfigurationData(dev)
        Operational = New OperationalData(dev)
        MyBase.Logging = New LoggingData(dev)
    End Sub

    ''' <summary>
    ''' A probe that costs roughly 0.25 to 1.25 seconds. A virtual device skips every step and
    ''' succeeds at once.
    ''' </summary>
    Public Overrides Function AreYouThere() As Boolean
        Dim waitTime As Integer = 0
        If IsVirtual = False Then

            ' An existing lock means another locked exchange owns the bus, so the device is taken
            ' as present and no command is sent.
            If GMComms.IsLocked = True Then
                Return True
            Else
                System.Threading.Thread.Sleep(250)

                ' Access must succeed before the Echo polling starts; if it fails, the probe fails
                ' with no retry.
                If GMComms.Command(IMessage.Command.Access, ModbusAddress) = False Then
                    Return False
                Else
                    ' wait for the lock to clear
                    Do
                        ' waitTime is 1, 2, 3 and 4 before the four Echo attempts; each is
                        ' preceded by a 250 ms sleep. When it reaches 5 the probe gives up. Four
                        ' failed echoes therefore return False after about one second plus the
                        ' initial 250 ms.
                        waitTime += 1
                        If waitTime >= 5 Then Return False
                        System.Threading.Thread.Sleep(250)
                    Loop While GMComms.Command(IMessage.Command.Echo, 0) = False
                End If
            End If
        End If
        _CommsSuccess = True
        Return True
    End Function

    ''' <summary>
    ''' Reads the device clock with TimeGet. The reply carries hours, minutes, seconds, day and
    ''' month as single bytes, followed by the year as a UInt16 at offset 5. Three different fixed
    ''' dates distinguish the failure outcomes: an unparsable date, a failed command and a virtual
    ''' device.
    ''' </summary>
    Public Overrides Function GetDateTime() As Date
        Dim retDate As Date = Now()
        If IsVirtual = False Then
            If GMComms.Command(IMessage.Command.TimeGet, Nothing, 1) Then
                Dim data() As Byte = GMComms.ResultData
                Dim hours As Byte = data(0)
                Dim minutes As Byte = data(1)
                Dim seconds As Byte = data(2)
                Dim days As Byte = data(3)
                Dim months As Byte = data(4)
                Dim years As Integer = UInt16FromBytes(data, 5)

                Try
                    ' The Date constructor throws on out-of-range fields. A month byte of 0 or 13,
                    ' or hour 24, lands in the Catch.
                    retDate = New Date(years, months, days, hours, minutes, seconds)
                Catch ex As Exception
                    retDate = #1/1/1970#
                End Try
            Else
                retDate = #1/1/1990#
            End If

        Else
            retDate = #1/1/2010#
        End If

        Return retDate

    End Function

    ''' <summary>
    ''' The default parameter value doubles as "use the current time", so exactly that date can
    ''' never be written to the device. The payload uses the same seven-byte layout that GetDateTime
    ''' parses.
    ''' </summary>
    Public Overloads Overrides Function SetDateTime(Optional ByVal dt As DateTime = #1/1/1970#) As Boolean
        If IsVirtual Then
            Return True
        Else
            Dim setSuccess As Boolean = False
            ' The upper bound is 6, giving seven bytes: five single-byte fields, then the two-byte
            ' year at offsets 5 and 6.
            Dim arr(-1 + 7) As Byte

            If dt = #1/1/1970# Then dt = Now
            GMAddByteToArray(arr, 0, CByte(dt.Hour))
            GMAddByteToArray(arr, 1, CByte(dt.Minute))
            GMAddByteToArray(arr, 2, CByte(dt.Second))
            GMAddByteToArray(arr, 3, CByte(dt.Day))
            GMAddByteToArray(arr, 4, CByte(dt.Month))
            AddUInt16ToArray(arr, 5, CUShort(dt.Year), True)

            ' If Access fails, no lock has been taken yet, so returning here leaves nothing to
            ' release.
            If GMComms.Command(IMessage.Command.Access, ModbusAddress) = False Then
                Return False
            Else
                ' The TimeSet lock is held across the TimeSet command and the SpecialTimeData
                ' payload. It is released at the end on both success and failure.
                GMComms.SetLock(GasMonMaster.Lock.TimeSet)
                If GMComms.Command(IMessage.Command.TimeSet, Nothing, 1) = False Then
                    setSuccess = False
                Else
                    setSuccess = GMComms.Command(IMessage.Command.SpecialTimeData, arr, 1)
                End If
                GMComms.SetLock(GasMonMaster.Lock.None)
                Return setSuccess
            End If
        End If
    End Function

    ''' <summary>
    ''' A real device must answer AreYouThere before the full configuration read. That read also
    ''' sets Serial, Manufacturer and Version on success.
    ''' </summary>
    Public Overrides Function GetIDData() As Boolean
        Dim success As Boolean = False
        If IsVirtual Then
            success = MyBase.GetIDData()
        Else
            If Not AreYouThere() Then Return False
            success = GasMonitorConfiguration.ReadFromDevice()
        End If
        Return success
    End Function

    ''' <summary>
    ''' Refreshes OperationalData, whose bit arrays feed GetOverallStatus, GetNotifications and
    ''' GetStatusData.
    ''' </summary>
    Public Overrides Function GetMainOutput() As Boolean
        If IsVirtual Then
            Return True
        Else
            Return GasMonitorOperational.ReadFromDevice()
        End If
    End Function

    ''' <summary>
    ''' Only ProcessState is acted on: it sends ChannelZero for the given channel after Access. The
    ''' outcome is the device's FunctionSuccess flag from the response, not just delivery of the
    ''' command; any other type returns False.
    ''' </summary>
    Public Overrides Function SetProcessState(ByVal type As FeatureType, ByVal state As UShort, ByVal channel As UShort) As Boolean
        Dim success = False
        Select Case type
            Case FeatureType.ProcessState
                If GMComms.Command(IMessage.Command.Access, ModbusAddress) = False Then
                    Return False
                ElseIf GMComms.Command(IMessage.Command.ChannelZero, channel) = False Then
                    Return False
                Else
                    success = GMComms.Response.FunctionSuccess()

                End If
            Case Else
                ' no other process states are currently supported
        End Select
        Return success
    End Function

    ''' <summary>
    ''' Builds a text payload: the channel's GMIntegerToString bytes, then a space and the value
    ''' formatted with "F". For example, 12.5 becomes " 12.50" under a culture with two decimal
    ''' digits and a point separator. Because ToString uses the current culture, the separator can
    ''' be a comma.
    ''' </summary>
    Public Overrides Function SetProcessValue(ByVal type As FeatureType, ByVal val As Object, ByVal channel As UShort) As Boolean
        Dim retVal = False

        Select Case type
            Case FeatureType.ProcessValue
                If GMComms.Command(IMessage.Command.Access, ModbusAddress) = False Then
                    Return False
                Else
                    ' Both parts must fit within these 16 bytes. The array is then cut back to
                    ' exactly the bytes used.
                    Dim cmdData(15) As Byte     ' buffer must be a minimum of 16 bytes long
                    Dim ch As Byte() = GMIntegerToString(channel)
                    Dim valueText As String = " " & CSng(val).ToString("F")
                    ch.CopyTo(cmdData, 0)
                    GMAddStringToArray(cmdData, ch.Length, valueText)

                    cmdData = CropArray(cmdData, 0, ch.Length + valueText.Length)
                    ' A failed ChannelCal command falls through to retVal, which is still False.
                    If GMComms.Command(IMessage.Command.ChannelCal, cmdData, 1) Then
                        Return GMComms.Response.FunctionSuccess()
                    End If
                End If

        End Select
        Return retVal
    End Function

    ''' <summary>
    ''' Channels are scanned from 0 upward, and the scan stops at the first channel with a fault or
    ''' an inhibit. On one channel a fault outranks an inhibit, but across channels the lower
    ''' channel wins. With channel 2 inhibited and channel 5 faulted, the result is SystemInhibit.
    ''' Alarms never change the result, and a virtual device is always SystemNormal.
    ''' </summary>
    Public Overrides Function GetOverallStatus() As Status
        Dim overallStatus As Status = Status.SystemNormal
        If IsVirtual = False Then
            For i As Integer = 0 To 15
                If (GasMonitorOperational.CardFaultStatus(i) = True) Or (GasMonitorOperational.FaultPresent(i) = True) Then
                    overallStatus = Status.SystemFault
                    Exit For
                ElseIf GasMonitorOperational.InhibitStatus(i) = True Then
                    overallStatus = Status.SystemInhibit
                    Exit For
                End If
            Next i
        End If
        Return overallStatus
    End Function

    ''' <summary>
    ''' Yields at most two entries: one FaultPresent if any channel has a fault or card fault, and
    ''' one AlarmPresent if any channel has any alarm level set. Each scan stops at its first hit,
    ''' so the entries do not say which channel.
    ''' </summary>
    Public Overrides Function GetNotifications() As List(Of NotificationData)
        Dim notes As New List(Of NotificationData)
        If IsVirtual = False Then
            For i As Integer = 0 To 15
                If GasMonitorOperational.FaultPresent(i) = True Or GasMonitorOperational.CardFaultStatus(i) = True Then
                    notes.Add(New NotificationData(Me, NotificationType.FaultPresent, 3))
                    Exit For
                End If
            Next i

            For i As Integer = 0 To 15
                If GasMonitorOperational.AlarmLevel1(i) = True Or GasMonitorOperational.AlarmLevel2(i) = True Or GasMonitorOperational.AlarmLevel3(i) = True Then
                    notes.Add(New NotificationData(Me, NotificationType.AlarmPresent, 3))
                    Exit For
                End If
            Next i
        End If
        Return notes
    End Function

    ''' <summary>
    ''' Produces one entry per set condition per channel, so one channel can add up to four entries.
    ''' The three alarm levels collapse into AnyAlarm. For example, channel 4 inhibited and in
    ''' level-2 alarm gives (4, Inhibit) and (4, AnyAlarm).
    ''' </summary>
    Public Overrides Function GetStatusData() As List(Of StatusData)
        Dim data As New List(Of StatusData)
        If IsVirtual = False Then
            For i As Integer = 0 To 15
                If GasMonitorOperational.InhibitStatus(i) = True Then
                    data.Add(New StatusData(i, StatusData.StatusCategory.Inhibit))
                End If
                If GasMonitorOperational.FaultPresent(i) = True Then
                    data.Add(New StatusData(i, StatusData.StatusCategory.Fault))
                End If
                If GasMonitorOperational.CardFaultStatus(i) = True Then
                    data.Add(New StatusData(i, StatusData.StatusCategory.CardFault))
                End If
                If GasMonitorOperational.AlarmLevel1(i) = True Or GasMonitorOperational.AlarmLevel2(i) = True Or GasMonitorOperational.AlarmLevel3(i) = True Then
                    data.Add(New StatusData(i, StatusData.StatusCategory.AnyAlarm))
                End If

            Next i
        End If

        Return data
    End Function

End Class
