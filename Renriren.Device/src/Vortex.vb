' Drives a multi-channel detector panel over Modbus registers, or from a database when the device
' is virtual. Vortex answers the device-level requests, and nested classes each own one area.
' ConfigurationData moves detector, relay and vote settings between the panel, the database, an
' XML file and a text report. OperationalData holds live channel readings, LoggingData copies the
' event log into the database, and CalData moves zero levels and scale factors between a file and
' the panel. Panel writes share one handshake: select a record, write 1 to an update register,
' write the data, write 2, then poll status registers until their sum is 0. Each read's result is
' decoded from MBComms.ResultBytes before the next call is made.
Imports System.ComponentModel
Imports System.Text
Imports System.Xml

''' <summary>
''' Class to represent a Vortex
''' </summary>
''' <remarks></remarks>
Public Class Vortex
    Inherits Renriren.Device.Panel

    ''' <summary>
    ''' Amount of sleep required between modbus comms in mS
    ''' </summary>
    ''' <remarks></remarks>
    Public Const MessageSleepTime As Integer = 25

    ''' <summary>
    ''' Sleep the thread after comms
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub MessageSleep()
        ' Called by this class's Read and Write overrides and by the group and system vote
        ' retrieval loops, so each of those Modbus messages waits MessageSleepTime (25 ms) before
        ' it goes out. The delay blocks the calling thread.
        Threading.Thread.Sleep(MessageSleepTime)
    End Sub


#Region "Type stuff"
    ''' <summary>
    ''' Maps a range enum to its full-scale value, e.g. Max2Pt5 gives 2.5 and Max10000 gives 10000.
    ''' A value not listed leaves ret at 0, so LevelToSingle then returns 0 and SingleToLevel
    ''' divides by zero. DetectorData.RangeValue repeats this same table.
    ''' </summary>
    Public Shared Function RangeToSingle(ByVal range As VortexEnums.VortexRangeType) As Single
        Dim ret As Single = 0
        Select Case range
            Case VortexEnums.VortexRangeType.Max1
                ret = 1.0F
            Case VortexEnums.VortexRangeType.Max2
                ret = 2.0F
            Case VortexEnums.VortexRangeType.Max2Pt5
                ret = 2.5F
            Case VortexEnums.VortexRangeType.Max5
                ret = 5.0F
            Case VortexEnums.VortexRangeType.Max10
                ret = 10.0F
            Case VortexEnums.VortexRangeType.Max20
                ret = 20.0F
            Case VortexEnums.VortexRangeType.Max25
                ret = 25.0F
            Case VortexEnums.VortexRangeType.Max50
                ret = 50.0F
            Case VortexEnums.VortexRangeType.Max100
                ret = 100.0F
            Case VortexEnums.VortexRangeType.Max200
                ret = 200.0F
            Case VortexEnums.VortexRangeType.Max250
                ret = 250.0F
            Case VortexEnums.VortexRangeType.Max500
                ret = 500.0F
            Case VortexEnums.VortexRangeType.Max1000
                ret = 1000.0F
            Case VortexEnums.VortexRangeType.Max2000
                ret = 2000.0F
            Case VortexEnums.VortexRangeType.Max2500
                ret = 2500.0F
            Case VortexEnums.VortexRangeType.Max5000
                ret = 5000.0F
            Case VortexEnums.VortexRangeType.Max10000
                ret = 10000.0F
        End Select
        Return ret
    End Function
    ''' <summary>
    ''' Gives the decimal places to show for a range: 3 for full scales up to 5, 2 for 10 to 50, 1
    ''' for 100 to 500 and 0 from 1000 up. For example, Max250 shows one place and Max2000 none.
    ''' Unlisted values return 0.
    ''' </summary>
    Public Shared Function RangeToDP(ByVal range As VortexEnums.VortexRangeType) As Integer
        Dim ret As Integer = 0
        Select Case range
            Case VortexEnums.VortexRangeType.Max1
                ret = 3
            Case VortexEnums.VortexRangeType.Max2
                ret = 3
            Case VortexEnums.VortexRangeType.Max2Pt5
                ret = 3
            Case VortexEnums.VortexRangeType.Max5
                ret = 3
            Case VortexEnums.VortexRangeType.Max10
                ret = 2
            Case VortexEnums.VortexRangeType.Max20
                ret = 2
            Case VortexEnums.VortexRangeType.Max25
                ret = 2
            Case VortexEnums.VortexRangeType.Max50
                ret = 2
            Case VortexEnums.VortexRangeType.Max100
                ret = 1
            Case VortexEnums.VortexRangeType.Max200
                ret = 1
            Case VortexEnums.VortexRangeType.Max250
                ret = 1
            Case VortexEnums.VortexRangeType.Max500
                ret = 1
            Case VortexEnums.VortexRangeType.Max1000
                ret = 0
            Case VortexEnums.VortexRangeType.Max2000
                ret = 0
            Case VortexEnums.VortexRangeType.Max2500
                ret = 0
            Case VortexEnums.VortexRangeType.Max5000
                ret = 0
            Case VortexEnums.VortexRangeType.Max10000
                ret = 0
        End Select
        Return ret
    End Function
    ''' <summary>
    ''' Converts a stored level, counted in thousandths of full scale, to engineering units: on
    ''' Max100 a level of 200 gives 100 / 1000 * 200 = 20.0. Negative levels give negative values.
    ''' </summary>
    Public Shared Function LevelToSingle(ByVal level As Short, ByVal range As VortexEnums.VortexRangeType) As Single
        Dim ret As Single
        ret = (RangeToSingle(range) / 1000) * level
        Return ret
    End Function
    ''' <summary>
    ''' Inverse of LevelToSingle: 20.0 on Max100 gives 20 / 100 * 1000 = 200. The Single result is
    ''' rounded when it is stored in the Short, so it must lie within the Short range; on Max100
    ''' that allows values up to about 3276.7.
    ''' </summary>
    Public Shared Function SingleToLevel(ByVal level As Single, ByVal range As VortexEnums.VortexRangeType) As Short
        Dim ret As Short
        ret = (level / RangeToSingle(range)) * 1000
        Return ret
    End Function
#End Region

#Region "Device overrides"
    ''' <summary>
    ''' Always reports DeviceType.Vortex. The setter is empty, so assigning a type has no effect.
    ''' </summary>
    Public Overrides Property Type As DeviceType
        Get
            Return DeviceType.Vortex
        End Get
        Set(value As DeviceType)
        End Set
    End Property

    Public Overrides ReadOnly Property AllowDBConfigurations As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Adds Zero and Calibration, which the channel overloads of SetProcessState and
    ''' SetProcessValue below carry out. Every other feature is answered by the base class.
    ''' </summary>
    Public Overrides Function SupportsFeature(ByVal feature As FeatureType) As Boolean
        Dim ret As Boolean
        Select Case feature
            Case FeatureType.Zero, FeatureType.Calibration
                ret = True
            Case Else
                ret = MyBase.SupportsFeature(feature)
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Filled in by InitData. Its ReadFromDevice sets the parent's Identifier, Version and Serial.
    ''' </summary>
    Public Property Identification As Vortex.IdentificationData

    ''' <summary>
    ''' Typed view of the base Configuration object created in InitData. The cast fails if
    ''' Configuration holds any other type, and the property returns Nothing before InitData has
    ''' run.
    ''' </summary>
    Public ReadOnly Property VortexConfiguration As Vortex.ConfigurationData
        Get
            Return CType(Me.Configuration, Vortex.ConfigurationData)
        End Get
    End Property

    ''' <summary>
    ''' Typed view of the base Operational object, also created in InitData. Callers such as
    ''' ZeroLevelOK and GetNotifications read its cached values, so it only reflects the last
    ''' ReadFromDevice or ReadFromDatabase.
    ''' </summary>
    Public ReadOnly Property VortexOperational As Vortex.OperationalData
        Get
            Return CType(Me.Operational, Vortex.OperationalData)
        End Get
    End Property

    ''' <summary>
    ''' Delegates to the factory constructor with Nothing, which then builds a default
    ''' DeviceFactory.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' A supplied factory is used as it is; Nothing falls back to a new DeviceFactory.
    ''' </summary>
    Public Sub New(ByVal devFactory As IDeviceFactory)
        If devFactory Is Nothing Then
            Factory = New DeviceFactory()
        Else
            Factory = devFactory
        End If
    End Sub

    ''' <summary>
    ''' Creates the four data objects, all bound to dev. ConfigurationData also builds its CalData,
    ''' which needs dev to be a Vortex.
    ''' </summary>
    Protected Overrides Sub InitData(ByVal dev As Device)
        Me.Configuration = New Vortex.ConfigurationData(dev)
        Identification = New Vortex.IdentificationData(dev)
        Me.Operational = New Vortex.OperationalData(dev)
        Logging = New Vortex.LoggingData(dev)
    End Sub

    ''' <summary>
    ''' Waits MessageSleepTime before passing the read to the base class, so back-to-back reads are
    ''' spaced out. Callers then decode MBComms.ResultBytes.
    ''' </summary>
    Public Overrides Function Read(ByVal Address As Integer, ByVal Count As Integer) As Boolean
        MessageSleep()
        Return MyBase.Read(Address, Count)
    End Function

    ''' <summary>
    ''' Same spacing as Read, applied to block writes. The value-and-type Write overload used
    ''' elsewhere in this file is not overridden in this class.
    ''' </summary>
    Public Overrides Function Write(ByVal Address As Integer, ByVal bytes() As Byte) As Boolean
        MessageSleep()
        Return MyBase.Write(Address, bytes)
    End Function

    ''' <summary>
    ''' For a real panel, reads identification first and then the non-array configuration, returning
    ''' False at the first failure. A virtual device defers to the base class and always reports
    ''' True here, whatever the base returns.
    ''' </summary>
    Public Overrides Function GetIDData() As Boolean
        If IsVirtual Then
            MyBase.GetIDData()
        Else
            If Not Identification.ReadFromDevice() Then Return False
            If Not VortexConfiguration.ReadNonArrayData() Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Confirms the connected panel is the one already identified. Registers 1–8 must hold the
    ''' stored Identifier and registers 33–40 the stored Serial, each 8 registers decoded as a
    ''' 16-byte string. Any failed read or mismatch gives False; a virtual device always answers
    ''' True.
    ''' </summary>
    Public Overrides Function AreYouThere() As Boolean
        If IsVirtual Then Return True

        If Not Read(1, 8) Then Return False
        If Identifier <> StringFromBytes(MBComms.ResultBytes, 0, 16, True) Then Return False

        If Not Read(33, 8) Then Return False
        If Serial <> StringFromBytes(MBComms.ResultBytes, 0, 16, True) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Refreshes live readings from the database when virtual, otherwise from the panel, and
    ''' returns that call's result.
    ''' </summary>
    Public Overrides Function GetMainOutput() As Boolean
        Dim ret As Boolean = False
        If IsVirtual Then
            ret = Me.Operational.ReadFromDatabase()
        Else
            ret = Me.Operational.ReadFromDevice()
        End If
        Return ret
    End Function

    ''' <summary>
    ''' This override and the three that follow only pass through to the base class.
    ''' </summary>
    Public Overrides Function GetProcessState(ByVal feature As FeatureType) As UShort
        Return MyBase.GetProcessState(feature)
    End Function

    Public Overrides Function GetProcessState(ByVal feature As FeatureType, ByVal channel As UShort) As UShort
        Return MyBase.GetProcessState(feature, channel)
    End Function

    Public Overrides Function GetProcessValue(ByVal feature As FeatureType) As Object
        Return MyBase.GetProcessValue(feature)
    End Function

    Public Overrides Function GetProcessValue(ByVal feature As FeatureType, ByVal channel As UShort) As Object
        Return MyBase.GetProcessValue(feature, channel)
    End Function

    ''' <summary>
    ''' Inhibit and SounderInhibit write the negated state to registers 17 and 18, so state 1
    ''' becomes -1, the same value ToBytes writes for a True flag. Reset writes the state unchanged
    ''' to register 9. Any other feature returns False without writing.
    ''' </summary>
    Public Overrides Function SetProcessState(ByVal feature As FeatureType, ByVal state As UShort) As Boolean
        Dim ret As Boolean
        Select Case feature
            Case FeatureType.Inhibit
                ret = Write(17, state * -1, ModbusComms.IntegerType.Int16)
            Case FeatureType.SounderInhibit
                ret = Write(18, state * -1, ModbusComms.IntegerType.Int16)
            Case FeatureType.Reset
                ret = Write(9, state, ModbusComms.IntegerType.Int16)
            Case Else
                ret = False
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Checks whether the channel's last raw reading can be taken as its zero, using the cached
    ''' RawGas, so operational data must be read first. DetectorData(channel) must also exist.
    ''' CommsFail is only the starting value, and every branch below replaces it.
    ''' </summary>
    Public Function ZeroLevelOK(ByVal channel As Integer) As VortexEnums.VortexCalResult
        Dim ret As VortexEnums.VortexCalResult = VortexEnums.VortexCalResult.CommsFail
        Dim det As Vortex.DetectorData = VortexConfiguration.DetectorData(channel)
        Dim rawGas As Integer = VortexOperational.RawGas(channel)

        If det.Type = VortexEnums.VortexDetectorType.QCM Then
            ' QCM channels scale the raw value by 25 / 1000 and pass from 3 to 5 inclusive. Raw
            ' 160 gives 4.0 (Pass), raw 100 gives 2.5 (FailBelow3mA) and raw 240 gives 6.0
            ' (FailAbove5mA).
            Dim current As Single = CSng(rawGas / 1000 * 25)
            If current < 3 Then
                ret = VortexEnums.VortexCalResult.FailBelow3mA
            ElseIf current > 5 Then
                ret = VortexEnums.VortexCalResult.FailAbove5mA
            Else
                ret = VortexEnums.VortexCalResult.Pass
            End If
        Else
            ' Other channel types scale the raw value by 60 / 1000.
            Dim fireCurrent As Single = CSng(rawGas / 1000 * 60)
            If fireCurrent >= 0.0 And fireCurrent <= 1.0 Then
                ret = VortexEnums.VortexCalResult.InRange
            End If
            ' Raw 10 gives 0.6 (Pass), raw -5 gives -0.3 (FailBelow0mA) and raw 20 gives 1.2
            ' (FailAbove1mA).
            Select Case fireCurrent
                Case Is < 0
                    ret = VortexEnums.VortexCalResult.FailBelow0mA
                Case Is > 1
                    ret = VortexEnums.VortexCalResult.FailAbove1mA
                Case Else
                    ret = VortexEnums.VortexCalResult.Pass
            End Select
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Checks whether applying level as the calibration value would give an acceptable scale
    ''' factor, using the cached RawGas and the detector's ZeroLevel and Range. SetProcessValue
    ''' computes the factor it writes in exactly the same way, so a Pass here means the written
    ''' factor lies in the accepted band.
    ''' </summary>
    Public Function CalLevelOK(ByVal channel As Integer, ByVal level As Single) As VortexEnums.VortexCalResult
        Dim ret As VortexEnums.VortexCalResult = VortexEnums.VortexCalResult.CommsFail
        Dim det As Vortex.DetectorData = VortexConfiguration.DetectorData(channel)
        Dim rawGas As Integer = VortexOperational.RawGas(channel)

        If det.Type = VortexEnums.VortexDetectorType.QCM Then
            ' QCM channels need a scaled reading of at least 7.2 (raw 640 gives 16.0). Example:
            ' raw 640, zero 160, Max100 and level 75 give 200 * 75 / (480 * 100 * 0.0015625) = 200
            ' * 75 / 75 = 200, which passes. Level 50 gives 133, which is FailFactorBelow180.
            If CSng(rawGas / 1000 * 25) >= 7.2 Then
                Dim factor As Integer = CInt(200.0 * level / ((rawGas - det.ZeroLevel) * det.RangeValue * 0.0015625))
                If factor < 180 Then
                    ret = VortexEnums.VortexCalResult.FailFactorBelow180
                ElseIf factor > 220 Then
                    ret = VortexEnums.VortexCalResult.FailFactorAbove220
                Else
                    ret = VortexEnums.VortexCalResult.Pass
                End If
            Else
                ret = VortexEnums.VortexCalResult.FailBelow7Pt2mA
            End If
        ElseIf CSng(rawGas / 1000 * 60) >= 10.0 Then
            ' Factor is 128 * level / (raw - zero) and must lie from 115 to 141. For example, raw
            ' 300, zero 20 and level 280 give 128, a Pass. CInt rounds to nearest, with halves
            ' going to even.
            Dim factor As Integer = CInt(128.0 * level / (rawGas - det.ZeroLevel))
            If factor < 115 Then
                ret = VortexEnums.VortexCalResult.FailFactorBelow115
            ElseIf factor > 141 Then
                ret = VortexEnums.VortexCalResult.FailFactorAbove141
            Else
                ret = VortexEnums.VortexCalResult.Pass
            End If
        Else
            ret = VortexEnums.VortexCalResult.FailBelow10mA
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Sums the second byte of the one-register results at 15, 101 and 102, and the panel counts as
    ''' ready only when the sum is 0. A failed read returns 1, so WaitForStatus treats it like a
    ''' busy panel and tries again.
    ''' </summary>
    Private Function CheckStatusRegister() As Integer
        Dim ret As Integer
        If Not Read(15, 1) Then Return 1
        ret = MBComms.ResultBytes(1)

        If Not Read(101, 1) Then Return 1
        ret += MBComms.ResultBytes(1)

        If Not Read(102, 1) Then Return 1
        ret += MBComms.ResultBytes(1)

        Return ret
    End Function

    ''' <summary>
    ''' Polls CheckStatusRegister up to 300 times and sleeps 200 ms after every poll, including the
    ''' successful one. It therefore gives up after roughly a minute plus comms time and returns
    ''' False.
    ''' </summary>
    Private Function WaitForStatus() As Boolean
        Dim ret As Boolean = False
        Dim ctr As Integer = 300

        While ctr > 0
            If CheckStatusRegister() = 0 Then
                ret = True
                ctr = 0
            Else
                ctr -= 1
            End If
            Threading.Thread.Sleep(200)
        End While

        Return ret
    End Function

    ''' <summary>
    ''' Zero takes the channel's current raw reading as its new zero, but only when ZeroLevelOK
    ''' passes; a failed check falls through to False. Inhibit writes the negated state to the
    ''' channel's inhibit register. Any other feature returns False.
    ''' </summary>
    Public Overrides Function SetProcessState(ByVal feature As FeatureType, ByVal state As UShort, ByVal channel As UShort) As Boolean
        Select Case feature
            Case FeatureType.Zero
                If ZeroLevelOK(channel) = VortexEnums.VortexCalResult.Pass Then
                    Dim ret As Boolean = True
                    ' Detector blocks are 20 registers apart from 110, and the zero level sits at
                    ' offset 2, matching bytes 4–5 of DetectorData.ToBytes. Channel 3 gives 112 +
                    ' 40 = 152.
                    Dim dataAddress As Integer = 112 + ((channel - 1) * 20)
                    Dim rawGas As Integer = VortexOperational.RawGas(channel)

                    ' Handshake: select the channel at 100, write 1 to 102 to open the update,
                    ' write the value, then write 2 to 102 to finish. A failed step marks ret
                    ' False, but the later steps are still sent.
                    If Not Write(100, channel, ModbusComms.IntegerType.Int16) Then ret = False
                    If Not Write(102, 1, ModbusComms.IntegerType.Int16) Then ret = False
                    If Not Write(dataAddress, rawGas, ModbusComms.IntegerType.Int16) Then ret = False
                    If Not Write(102, 2, ModbusComms.IntegerType.Int16) Then ret = False
                    ' WaitForStatus only runs when every write succeeded.
                    If ret Then ret = WaitForStatus()

                    ' The cached ZeroLevel is updated whether or not the panel accepted the write.
                    ' A negative raw value makes CUShort throw.
                    VortexConfiguration.DetectorData(channel).ZeroLevel = CUShort(rawGas)
                    Return ret
                End If
            Case FeatureType.Inhibit
                ' Per-channel operational blocks are 10 registers apart from 3000, and offset 4 is
                ' the inhibit word that OperationalData reads into Inhibit. Channel 2 gives 3014.
                Dim dataAddress As Integer = 3004 + ((channel - 1) * 10)
                Return Write(dataAddress, state * -1, ModbusComms.IntegerType.Int16)
        End Select
        Return False
    End Function

    Public Overrides Function SetProcessValue(ByVal feature As FeatureType, ByVal val As Object) As Boolean
        Return MyBase.SetProcessValue(feature, val)
    End Function

    ''' <summary>
    ''' Calibration re-checks the level with CalLevelOK and writes nothing unless it passes. Other
    ''' features go to the base class.
    ''' </summary>
    Public Overrides Function SetProcessValue(ByVal feature As FeatureType, ByVal val As Object, ByVal channel As UShort) As Boolean
        Select Case feature
            Case FeatureType.Calibration
                If CalLevelOK(channel, CSng(val)) <> VortexEnums.VortexCalResult.Pass Then Return False

                ' Offset 3 of the detector's 20-register block holds the scale factor, matching
                ' bytes 6–7 of DetectorData.ToBytes. Channel 1 gives 113.
                Dim dataAddress As Integer = 113 + ((channel - 1) * 20)
                Dim factor As Integer = 0
                Dim rawGas As Integer = VortexOperational.RawGas(channel)
                Dim det As Vortex.DetectorData = VortexConfiguration.DetectorData(channel)

                ' Uses the same formulas and inputs as CalLevelOK, so the value written is the one
                ' that check accepted.
                If det.Type = VortexEnums.VortexDetectorType.QCM Then
                    factor = CInt(200.0 * val / ((rawGas - det.ZeroLevel) * det.RangeValue * 0.0015625))
                Else
                    factor = CInt(128.0 * CSng(val) / (rawGas - det.ZeroLevel))
                End If

                Dim ret As Boolean = True
                ' Same select, open, write and close handshake as zeroing, followed by a status
                ' wait if every write succeeded.
                If Not Write(100, channel, ModbusComms.IntegerType.Int16) Then ret = False
                If Not Write(102, 1, ModbusComms.IntegerType.Int16) Then ret = False
                If Not Write(dataAddress, factor, ModbusComms.IntegerType.Int16) Then ret = False
                If Not Write(102, 2, ModbusComms.IntegerType.Int16) Then ret = False
                If ret Then ret = WaitForStatus()

                ' The cached ScaleFactor follows the computed factor even if the panel write
                ' failed.
                VortexConfiguration.DetectorData(channel).ScaleFactor = CUShort(factor)
                Return ret
            Case Else
                Return MyBase.SetProcessValue(feature, val, channel)
        End Select
    End Function

    Public Overrides Function SetDateTime(Optional ByVal dt As DateTime = #1/1/1970#) As Boolean
        Return MyBase.SetDateTime(dt)
    End Function

    ''' <summary>
    ''' Returns the computer's clock; no register is read from the panel.
    ''' </summary>
    Public Overrides Function GetDateTime() As DateTime
        Return DateTime.Now
    End Function

    ''' <summary>
    ''' Judges from the cached SystemStatus only: any numeric value of 8 or more is Fault, so 8 or
    ''' 12 give Fault and 4 gives OK. No read is made, so the result is only as fresh as the last
    ''' operational read.
    ''' </summary>
    Public Overrides Function GetOverallStatus() As Status
        Dim ret As Status = Status.OK
        If CInt(VortexOperational.SystemStatus) >= 8 Then
            ret = Status.Fault
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Reads fresh operational data and turns each set flag into a StatusData entry. A virtual
    ''' device or a failed read gives an empty list, which looks the same as a panel with no flags
    ''' set.
    ''' </summary>
    Public Overrides Function GetStatusData() As List(Of StatusData)
        Dim ret As New List(Of StatusData)

        If IsVirtual Then Return ret
        If Not Me.Operational.ReadFromDevice() Then Return ret

        Dim sysStatus As VortexEnums.VortexSystemStatus = VortexOperational.SystemStatus
        ' Each system flag tested here adds at most one entry, in this fixed order, under the
        ' VortexSystem category.
        If (sysStatus And VortexEnums.VortexSystemStatus.BatteryFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.BatteryFault, StatusData.StatusCategory.VortexSystem))
        End If
        If (sysStatus And VortexEnums.VortexSystemStatus.FRAMIntergrityFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.FRAMIntergrityFault, StatusData.StatusCategory.VortexSystem))
        End If
        If (sysStatus And VortexEnums.VortexSystemStatus.InternalI2CBusFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.InternalI2CBusFault, StatusData.StatusCategory.VortexSystem))
        End If
        If (sysStatus And VortexEnums.VortexSystemStatus.DisplayAccessFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.DisplayAccessFault, StatusData.StatusCategory.VortexSystem))
        End If
        If (sysStatus And VortexEnums.VortexSystemStatus.PowerMonitorAccessFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.PowerMonitorAccessFault, StatusData.StatusCategory.VortexSystem))
        End If
        If (sysStatus And VortexEnums.VortexSystemStatus.ExternalI2CBusFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.ExternalI2CBusFault, StatusData.StatusCategory.VortexSystem))
        End If
        If (sysStatus And VortexEnums.VortexSystemStatus.RelayBoardFault) <> 0 Then
            ret.Add(New StatusData(VortexEnums.VortexSystemStatus.RelayBoardFault, StatusData.StatusCategory.VortexSystem))
        End If

        ' All 12 channels are checked, whatever NumberOfDetectors says. Each channel's entries use
        ' the category VortexSystem plus the channel number, so channel 1 maps to VortexSystem +
        ' 1.
        For idx As Integer = 1 To 12
            Dim chStatus As Short = VortexOperational.Status(idx)
            If (chStatus And VortexEnums.VortexDetectorStatus.Alarm1) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.Alarm1, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.Alarm2) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.Alarm2, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.Alarm3) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.Alarm3, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.Inhibit) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.Inhibit, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.LowInfo) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.LowInfo, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.HighInfo) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.HighInfo, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.LowEndFault) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.LowEndFault, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.HighEndFault) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.HighEndFault, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.I2CFault) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.I2CFault, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
            If (chStatus And VortexEnums.VortexDetectorStatus.ControllerInhibit) <> 0 Then
                ret.Add(New StatusData(VortexEnums.VortexDetectorStatus.ControllerInhibit, CType(StatusData.StatusCategory.VortexSystem + idx, StatusData.StatusCategory)))
            End If
        Next

        Return ret
    End Function

    Public Overrides Function AcknowledgeNotification(ByVal t As NotificationType, ByVal bPositive As Boolean) As Boolean
        Return MyBase.AcknowledgeNotification(t, bPositive)
    End Function

    ''' <summary>
    ''' Built from the cached operational values without any read. It adds at most three
    ''' notifications: a system fault when SystemStatus is 8 or more, a battery fault for the three
    ''' listed battery states, and a single detector fault however many channels qualify.
    ''' </summary>
    Public Overrides Function GetNotifications() As List(Of NotificationData)
        Dim ret As New List(Of NotificationData)

        If CInt(VortexOperational.SystemStatus) >= 8 Then
            ret.Add(New NotificationData(Me, NotificationType.SystemFault, 3))
        End If

        If VortexOperational.BatteryStatus = VortexEnums.VortexBatteryStatus.MainSupplyOKBatteryLow Or VortexOperational.BatteryStatus = VortexEnums.VortexBatteryStatus.MainSupplyFailBatteryLow Or VortexOperational.BatteryStatus = VortexEnums.VortexBatteryStatus.MainSupplyOKBatteryDisconnected Then
            ret.Add(New NotificationData(Me, NotificationType.BatteryFault, 2))
        End If

        For idx As Integer = 1 To 12
            ' The three tests amount to Status And 7, so a channel whose status has any of its
            ' three lowest bits set counts. For example, 5 counts and 8 does not.
            If ((VortexOperational.Status(idx) And 1) Or (VortexOperational.Status(idx) And 2) Or (VortexOperational.Status(idx) And 4)) <> 0 Then
                ret.Add(New NotificationData(Me, NotificationType.DetectorFault, 3))
                ' Exit For keeps it to one detector notification.
                Exit For
            End If
        Next

        Return ret
    End Function

    ''' <summary>
    ''' Identifier is assigned after the base initialisation, so this fixed value is the one left in
    ''' place.
    ''' </summary>
    Public Overrides Sub InitVirtual(ByVal _filename As String, Optional ByVal dbFactory As IDatabaseConnectionFactory = Nothing)
        MyBase.InitVirtual(_filename, dbFactory)
        Identifier = "Vortex"
    End Sub
#End Region


#Region "Minor structures"
    ''' <summary>
    ''' Order needs to reflect priority of vote calc
    ''' </summary>
    ''' <remarks></remarks>
    Public Class DetectorVoteData
        Public Device As Vortex
        ''' <summary>
        ''' Number of entries the panel reports. The default and DataRow constructors use 8, and
        ''' Retrieve replaces it with the panel's count.
        ''' </summary>
        Public Count As Integer = 8
        ''' <summary>
        ''' AlarmNotify(k) and VoteBlock(k) form pairs at the same index. The XML and database code
        ''' and ReadArrayData index entries 0 to 7, so both lists need at least eight entries.
        ''' </summary>
        Public AlarmNotify As New List(Of VortexEnums.VortexAlarmNotify)
        Public VoteBlock As New List(Of VortexEnums.VortexVoteBlock)

        ''' <summary>
        ''' Starts with eight empty pairs (None, NullBlock), the shape that the XML and database
        ''' code fills in place.
        ''' </summary>
        Public Sub New(ByVal dev As Device)
            Device = CType(dev, Vortex)

            For i As Integer = 1 To 8
                AlarmNotify.Add(VortexEnums.VortexAlarmNotify.None)
                VoteBlock.Add(VortexEnums.VortexVoteBlock.NullBlock)
            Next
        End Sub

        ''' <summary>
        ''' Reads the record from the panel. The lists start empty, so they hold only what Retrieve
        ''' manages to read.
        ''' </summary>
        Public Sub New(ByVal dev As Device, ByVal address As Integer)
            Device = CType(dev, Vortex)
            Retrieve(address)
        End Sub

        ''' <summary>
        ''' Loads eight pairs from columns VoteType1–VoteType8 and VoteBlock1–VoteBlock8 of a
        ''' Vortex_DetectorVote row.
        ''' </summary>
        Public Sub New(ByVal dev As Device, ByVal row As DataRow)
            Device = CType(dev, Vortex)

            Me.AlarmNotify.Clear()
            Me.VoteBlock.Clear()

            Me.Count = 8
            For i As Integer = 1 To 8
                AlarmNotify.Add(CType(CInt(row("VoteType" & i.ToString)), VortexEnums.VortexAlarmNotify))
                VoteBlock.Add(CType(CInt(row("VoteBlock" & i.ToString)), VortexEnums.VortexVoteBlock))
            Next
        End Sub
        ''' <summary>
        ''' Reads the entry count from address, then for each entry i writes i to address + 1 and
        ''' reads two registers at address + 2: the notify type, then the vote block. For detector
        ''' 3, ReadArrayData passes 5020, so entries are selected at 5021 and read from 5022–5023. A
        ''' failed step stops the loop and keeps the entries read so far. A failed count read leaves
        ''' both lists empty and Count unchanged.
        ''' </summary>
        Public Sub Retrieve(ByVal address As Integer)
            AlarmNotify.Clear()
            VoteBlock.Clear()

            If Device.Read(address, 1) Then
                Count = Int16FromBytes(Device.MBComms.ResultBytes, 0)
                For i As Integer = 1 To Count
                    If Not Device.Write(address + 1, i, ModbusComms.IntegerType.Int16) Then Exit For
                    If Not Device.Read(address + 2, 2) Then Exit For
                    AlarmNotify.Add(CType(Int16FromBytes(Device.MBComms.ResultBytes, 0), VortexEnums.VortexAlarmNotify))
                    VoteBlock.Add(CType(Int16FromBytes(Device.MBComms.ResultBytes, 2), VortexEnums.VortexVoteBlock))
                Next
            End If
        End Sub
        ''' <summary>
        ''' Counts entries whose notify type is not None; with eight entries of which two are set,
        ''' it returns 2.
        ''' </summary>
        Public ReadOnly Property AssignedCount As Integer
            Get
                Dim ctr As Integer = 0
                For Each notify As VortexEnums.VortexAlarmNotify In Me.AlarmNotify
                    If notify <> VortexEnums.VortexAlarmNotify.None Then
                        ctr += 1
                    End If
                Next
                Return ctr
            End Get
        End Property
        ''' <summary>
        ''' True once the assigned entries reach Count, e.g. 8 of 8.
        ''' </summary>
        Public ReadOnly Property MaxReached As Boolean
            Get
                Return AssignedCount >= Me.Count
            End Get
        End Property
    End Class
    Public Class GroupVoteData
        Public Device As Vortex
        ''' <summary>
        ''' Defaults to 1 until Retrieve, a DataRow or the XML reader sets it.
        ''' </summary>
        Public VotesRequired As Integer = 1
        Public Count As Integer
        ''' <summary>
        ''' Holds eight NullBlock entries after the basic constructor. Retrieve clears it and adds
        ''' only the entries it reads.
        ''' </summary>
        Public VoteBlock As New List(Of VortexEnums.VortexVoteBlock)
        Public Identity As String = ""

        Public Sub New(ByVal dev As Device)
            Device = CType(dev, Vortex)
            For i As Integer = 1 To 8
                VoteBlock.Add(VortexEnums.VortexVoteBlock.NullBlock)
            Next
        End Sub

        ''' <summary>
        ''' Runs the basic constructor first; Retrieve then clears the preset entries and reads them
        ''' from the panel.
        ''' </summary>
        Public Sub New(ByVal dev As Device, ByVal address As Integer)
            Me.New(dev)
            Retrieve(address)
        End Sub

        ''' <summary>
        ''' Fills VotesRequired, Identity and the eight preset VoteBlock slots in place from a
        ''' Vortex_GroupVote row.
        ''' </summary>
        Public Sub New(ByVal dev As Device, ByVal row As DataRow)
            Me.New(dev)
            Me.VotesRequired = CType(row.Item("VotesRequired"), Integer)
            Me.Identity = CType(row.Item("Identity"), String)

            Count = 8
            For i As Integer = 1 To 8
                VoteBlock(i - 1) = CType(CInt(row("VoteBlock" & i.ToString)), VortexEnums.VortexVoteBlock)
            Next
        End Sub
        ''' <summary>
        ''' Reads 8 registers at address: VotesRequired from bytes 0–1, Count from bytes 2–3 and an
        ''' 8-byte Identity from byte 8. Each entry i is then selected by writing i to address + 2
        ''' and read as one register at address + 3. Group GroupBlock + 2 lives at 7020, so its
        ''' entries are selected at 7022 and read from 7023.
        ''' </summary>
        Public Sub Retrieve(ByVal address As Integer)
            VoteBlock.Clear()

            If Device.Read(address, 8) Then
                VotesRequired = UInt16FromBytes(Device.MBComms.ResultBytes, 0)
                Identity = StringFromBytes(Device.MBComms.ResultBytes, 8, 8, True)
                Count = UInt16FromBytes(Device.MBComms.ResultBytes, 2)
                For i As Integer = 1 To Count
                    MessageSleep()
                    If Not Device.Write(address + 2, i, ModbusComms.IntegerType.Int16) Then Exit For
                    If Not Device.Read(address + 3, 1) Then Exit For
                    VoteBlock.Add(CType(Int16FromBytes(Device.MBComms.ResultBytes, 0), VortexEnums.VortexVoteBlock))
                Next
            End If
        End Sub
    End Class
    Public Class SystemVoteData
        Public Device As Vortex
        Public Count As Integer
        Public VoteBlock As New List(Of VortexEnums.VortexVoteBlock)

        ''' <summary>
        ''' Starts with eight NullBlock entries, so the XML and database code can overwrite slots
        ''' 0–7.
        ''' </summary>
        Public Sub New(ByVal dev As Device)
            Device = CType(dev, Vortex)
            For i As Integer = 1 To 8
                VoteBlock.Add(VortexEnums.VortexVoteBlock.NullBlock)
            Next
        End Sub
        Public Sub New(ByVal dev As Device, ByVal address As Integer)
            Device = CType(dev, Vortex)
            Retrieve(address)
        End Sub
        ''' <summary>
        ''' Takes VoteBlock1–VoteBlock8 from a Vortex_SystemVote row. ReadFromDatabase decides which
        ''' row is the fault set by its Type column.
        ''' </summary>
        Public Sub New(ByVal dev As Device, ByVal row As DataRow)
            Device = CType(dev, Vortex)

            Me.VoteBlock.Clear()

            Me.Count = 8
            For i As Integer = 1 To 8
                VoteBlock.Add(CType(CInt(row("VoteBlock" & i.ToString)), VortexEnums.VortexVoteBlock))
            Next
        End Sub

        ''' <summary>
        ''' Same pattern as DetectorVoteData.Retrieve, but with one register per entry: count at
        ''' address, select at address + 1, read at address + 2. ReadArrayData uses 6910 for fault
        ''' votes and 6913 for sounder votes.
        ''' </summary>
        Public Sub Retrieve(ByVal address As Integer)
            VoteBlock.Clear()

            If Device.Read(address, 1) Then
                Count = Int16FromBytes(Device.MBComms.ResultBytes, 0)
                For i As Integer = 1 To Count
                    MessageSleep()
                    If not Device.Write(address + 1, i, ModbusComms.IntegerType.Int16) Then Exit For
                    If not Device.Read(address + 2, 1) Then Exit For
                    VoteBlock.Add(CType(Int16FromBytes(Device.MBComms.ResultBytes, 0), VortexEnums.VortexVoteBlock))
                Next
            End If
        End Sub
    End Class

    Public Class DetectorData
        Inherits DeviceDataObject

#Region "Accessors"
        Public Property Index As Integer
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' Defaults describe a new channel: QCM type, with alarms at levels 200, 400 and 600 on
        ''' Max100, which are 20, 40 and 60 in engineering units.
        ''' </summary>
        Public Property Type As VortexEnums.VortexDetectorType = VortexEnums.VortexDetectorType.QCM
        Public Property ZeroLevel As UInt16 = 0
        Public Property ScaleFactor As UInt16 = 1
        Public Property Alarm1Level As Short = 200
        ''' <summary>
        ''' Engineering-unit view of Alarm1Level. FireChannelOfQCM uses a fixed 60 / 1000 scale, so
        ''' level 200 reads as 12.0 and 12.0 stores back as 200. Every other type scales by Range
        ''' through LevelToSingle and SingleToLevel.
        ''' </summary>
        Public Property Alarm1LevelF As Single
            Get
                Dim ret As Single = 0
                If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                    ret = 0.06 * Alarm1Level
                Else
                    ret = LevelToSingle(Alarm1Level, Range)
                End If
                Return ret
            End Get
            Set(value As Single)
                If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                    ' CShort rounds to nearest; values above about 1966.02 overflow the Short.
                    Alarm1Level = CShort(value / 60 * 1000)
                Else
                    Alarm1Level = SingleToLevel(value, Range)
                End If
            End Set
        End Property
        Public Property Alarm1Rising As Boolean = True
        Public Property Alarm2Level As Short = 400
        ''' <summary>
        ''' Same conversion as Alarm1LevelF, applied to alarm 2.
        ''' </summary>
        Public Property Alarm2LevelF As Single
            Get
                Dim ret As Single = 0
                If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                    ret = 0.06 * Alarm2Level
                Else
                    ret = LevelToSingle(Alarm2Level, Range)
                End If
                Return ret
            End Get
            Set(value As Single)
                If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                    Alarm2Level = CShort(value / 60 * 1000)
                Else
                    Alarm2Level = SingleToLevel(value, Range)
                End If
            End Set
        End Property
        Public Property Alarm2Rising As Boolean = True
        Public Property Alarm3Level As Short = 600
        ''' <summary>
        ''' Same conversion as Alarm1LevelF, applied to alarm 3.
        ''' </summary>
        Public Property Alarm3LevelF As Single
            Get
                Dim ret As Single = 0
                If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                    ret = 0.06 * Alarm3Level
                Else
                    ret = LevelToSingle(Alarm3Level, Range)
                End If
                Return ret
            End Get
            Set(value As Single)
                If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                    Alarm3Level = CShort(value / 60 * 1000)
                Else
                    Alarm3Level = SingleToLevel(value, Range)
                End If
            End Set
        End Property
        Public Property Alarm3Rising As Boolean = True

        Public Property InterpretHigh As VortexEnums.VortexFaultType = VortexEnums.VortexFaultType.Fault
        Public Property InterpretLow As VortexEnums.VortexFaultType = VortexEnums.VortexFaultType.Fault
        Public Property Unit As VortexEnums.VortexUnitType = VortexEnums.VortexUnitType.LEL
        Public Property Range As VortexEnums.VortexRangeType = VortexEnums.VortexRangeType.Max100
        ''' <summary>
        ''' Shifts the Range enum value down by 9 to give a list position. RangeIndex 0 is enum
        ''' value 9, and setting 3 stores value 12. A range whose value is below 9 gives a negative
        ''' index.
        ''' </summary>
        Public Property RangeIndex As Integer
            Get
                Return Range - 9
            End Get
            Set(value As Integer)
                Range = CType(value + 9, VortexEnums.VortexRangeType)
            End Set
        End Property
        ''' <summary>
        ''' Full-scale value of Range, using the same table as RangeToSingle. CalLevelOK uses it in
        ''' its QCM divisor, so an unlisted range gives 0 there.
        ''' </summary>
        Public ReadOnly Property RangeValue() As Single
            Get
                Dim ret As Single = 0
                Select Case Range
                    Case VortexEnums.VortexRangeType.Max1
                        ret = 1.0F
                    Case VortexEnums.VortexRangeType.Max10
                        ret = 10.0F
                    Case VortexEnums.VortexRangeType.Max100
                        ret = 100.0F
                    Case VortexEnums.VortexRangeType.Max1000
                        ret = 1000.0F
                    Case VortexEnums.VortexRangeType.Max10000
                        ret = 10000.0F
                    Case VortexEnums.VortexRangeType.Max2
                        ret = 2.0F
                    Case VortexEnums.VortexRangeType.Max20
                        ret = 20.0F
                    Case VortexEnums.VortexRangeType.Max200
                        ret = 200.0F
                    Case VortexEnums.VortexRangeType.Max2000
                        ret = 2000.0F
                    Case VortexEnums.VortexRangeType.Max25
                        ret = 25.0F
                    Case VortexEnums.VortexRangeType.Max250
                        ret = 250.0F
                    Case VortexEnums.VortexRangeType.Max2500
                        ret = 2500.0F
                    Case VortexEnums.VortexRangeType.Max2Pt5
                        ret = 2.5F
                    Case VortexEnums.VortexRangeType.Max5
                        ret = 5.0F
                    Case VortexEnums.VortexRangeType.Max50
                        ret = 50.0F
                    Case VortexEnums.VortexRangeType.Max500
                        ret = 500.0F
                    Case VortexEnums.VortexRangeType.Max5000
                        ret = 5000.0F
                End Select
                
                Return ret
            End Get
        End Property


        Public Property ResetTime As UInt16 = 0
        Public Property StabilisationTime As UInt16 = 0
        Public Property Identity As String = "Detector"
        Public Property ZeroSuppression As Boolean = True


#End Region

#Region "Constructors"
        ''' <summary>
        ''' Leaves every field at its default. WriteToDatabase, ReadFromXML and the text report use
        ''' this constructor to fill gaps.
        ''' </summary>
        Public Sub New(dev As Device, ByVal idx As Integer)
            MyBase.new(dev)
            Me.Index = idx

        End Sub
        ''' <summary>
        ''' Decodes a 21-register block read at 110 + (idx - 1) * 20.
        ''' </summary>
        Public Sub New(dev As Device, ByVal idx As Integer, ByVal bytes() As Byte)
            MyBase.new(dev)

            Me.Index = idx
            Me.FromBytes(bytes)
        End Sub
        ''' <summary>
        ''' Decodes a Vortex_Detector row.
        ''' </summary>
        Public Sub New(dev As Device, idx As Integer, ByVal row As DataRow)
            MyBase.new(dev)

            Me.Index = idx
            Me.FromRow(row)
        End Sub
#End Region

#Region "Byte Work"
        ''' <summary>
        ''' Set the object from the byte array
        ''' </summary>
        ''' <param name="bytes"></param>
        ''' <remarks></remarks>
        Private Sub FromBytes(ByVal bytes() As Byte)
            ' Enabled and the three Rising flags are True only for -1, the value ToBytes writes,
            ' so a word of 1 reads as False. ZeroSuppression accepts any non-zero word.
            Me.Enabled = (Int16FromBytes(bytes, 0) = -1)
            Me.Type = CType(Int16FromBytes(bytes, 2), VortexEnums.VortexDetectorType)
            ' Converting the Int16 to UInt16 throws for a negative word, so zero levels and scale
            ' factors must be 0 to 32767 on the panel.
            Me.ZeroLevel = CType(Int16FromBytes(bytes, 4), UInt16)
            Me.ScaleFactor = CType(Int16FromBytes(bytes, 6), UInt16)

            Me.Alarm1Level = Int16FromBytes(bytes, 8)
            Me.Alarm1Rising = (Int16FromBytes(bytes, 10) = -1)

            Me.Alarm2Level = Int16FromBytes(bytes, 12)
            Me.Alarm2Rising = (Int16FromBytes(bytes, 14) = -1)

            Me.Alarm3Level = Int16FromBytes(bytes, 16)
            Me.Alarm3Rising = (Int16FromBytes(bytes, 18) = -1)

            Me.InterpretHigh = CType(Int16FromBytes(bytes, 20), VortexEnums.VortexFaultType)
            Me.InterpretLow = CType(Int16FromBytes(bytes, 22), VortexEnums.VortexFaultType)
            Me.Unit = CType(Int16FromBytes(bytes, 24), VortexEnums.VortexUnitType)
            Me.Range = CType(Int16FromBytes(bytes, 26), VortexEnums.VortexRangeType)
            Me.ResetTime = UInt16FromBytes(bytes, 28)
            Me.StabilisationTime = UInt16FromBytes(bytes, 30)
            Me.Identity = StringFromBytes(bytes, 32, 8, True)
            Me.ZeroSuppression = (Int16FromBytes(bytes, 40) <> 0)

        End Sub
        ''' <summary>
        ''' Set the object from the database row, not a relay , so no vote info
        ''' </summary>
        ''' <param name="row"></param>
        ''' <remarks></remarks>
        Private Sub FromRow(ByVal row As DataRow)
            ' Column values are converted directly, so a DBNull in any column throws.
            Me.Enabled = CType(row.Item("Enabled"), Boolean)
            Me.Type = CType(row.Item("Type"), VortexEnums.VortexDetectorType)
            Me.ZeroLevel = CType(row.Item("ZeroLevel"), UInt16)
            Me.ScaleFactor = CType(row.Item("ScaleFactor"), UInt16)

            Me.Alarm1Level = CType(row.Item("Alarm1Level"), Short)
            Me.Alarm1Rising = CType(row.Item("Alarm1Rising"), Boolean)

            Me.Alarm2Level = CType(row.Item("Alarm2Level"), Short)
            Me.Alarm2Rising = CType(row.Item("Alarm2Rising"), Boolean)

            Me.Alarm3Level = CType(row.Item("Alarm3Level"), Short)
            Me.Alarm3Rising = CType(row.Item("Alarm3Rising"), Boolean)

            Me.InterpretHigh = CType(row.Item("InterpretHigh"), VortexEnums.VortexFaultType)
            Me.InterpretLow = CType(row.Item("InterpretLow"), VortexEnums.VortexFaultType)
            Me.Unit = CType(row.Item("Unit"), VortexEnums.VortexUnitType)
            Me.Range = CType(row.Item("Range"), VortexEnums.VortexRangeType)
            Me.ResetTime = CType(row.Item("ResetTime"), UInt16)
            Me.StabilisationTime = CType(row.Item("StabilisationTime"), UInt16)
            Me.Identity = CType(row.Item("Identity"), String)
            Me.ZeroSuppression = CType(row.Item("ZeroSuppression"), Boolean)

        End Sub


        ''' <summary>
        ''' Return thie record as a byte array
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ToBytes() As Byte()
            ' 42 bytes, the 21 registers written back to 110 + (idx - 1) * 20. Booleans pack as
            ' CShort(True) = -1 or as 0, which FromBytes reads back as the same flags.
            Dim ret(41) As Byte

            AddInt16ToArray(ret, 0, CShort(Enabled))
            AddInt16ToArray(ret, 2, CShort(Type))
            ' CShort of a UInt16 above 32767 overflows, the same range limit that FromBytes
            ' imposes.
            AddInt16ToArray(ret, 4, CShort(ZeroLevel))
            AddInt16ToArray(ret, 6, CShort(ScaleFactor))
            AddInt16ToArray(ret, 8, Alarm1Level)
            AddInt16ToArray(ret, 10, CShort(Alarm1Rising))
            AddInt16ToArray(ret, 12, Alarm2Level)
            AddInt16ToArray(ret, 14, CShort(Alarm2Rising))
            AddInt16ToArray(ret, 16, Alarm3Level)
            AddInt16ToArray(ret, 18, CShort(Alarm3Rising))
            AddInt16ToArray(ret, 20, CShort(InterpretHigh))
            AddInt16ToArray(ret, 22, CShort(InterpretLow))

            ' A FireChannelOfQCM channel always carries the Fire unit word, whatever Unit holds.
            If Type = VortexEnums.VortexDetectorType.FireChannelOfQCM Then
                AddInt16ToArray(ret, 24, CShort(VortexEnums.VortexUnitType.Fire))
            Else
                AddInt16ToArray(ret, 24, CShort(Unit))
            End If

            AddInt16ToArray(ret, 26, CShort(Range))
            AddUInt16ToArray(ret, 28, ResetTime, False)
            AddUInt16ToArray(ret, 30, StabilisationTime, False)
            AddStringToArray(ret, 32, Identity, False)
            AddInt16ToArray(ret, 40, CShort(ZeroSuppression))

            Return ret
        End Function
#End Region


    End Class
    Public Class IdentityData
        Public Device As Vortex
        Public Count As Integer
        ''' <summary>
        ''' One string per entry, in the order the panel numbers them from 1. HardwareRevision
        ''' entries 0, 1 and 3 appear in the text report, and the configuration writer sends back
        ''' entries 0–10.
        ''' </summary>
        Public Revision As New List(Of String)

        Public Sub New(ByVal dev As Device)
            Device = CType(dev, Vortex)
        End Sub
        Public Sub New(ByVal dev As Device, ByVal address As Integer)
            Device = CType(dev, Vortex)
            Retrieve(address)
        End Sub

        ''' <summary>
        ''' Reads the entry count at address, then for each entry writes its number to address + 1
        ''' and reads 8 registers (a 16-byte string) at address + 2. With address 35 that is a
        ''' select at 36 and a read from 37–44. The list is cleared first, and a failed step ends it
        ''' early.
        ''' </summary>
        Public Sub Retrieve(ByVal address As Integer)
            Revision.Clear()

            If Device.Read(address, 1) Then
                Count = Int16FromBytes(Device.MBComms.ResultBytes, 0)
                For i As Integer = 1 To Count
                    If Not Device.Write(address + 1, i, ModbusComms.IntegerType.Int16) Then Exit For
                    If not Device.Read(address + 2, 8) Then Exit For
                    Revision.Add(StringFromBytes(Device.MBComms.ResultBytes,0, 16, True))
                Next
            End If
        End Sub

    End Class

    Public Class RelayData
        Inherits DeviceDataObject

#Region "Accessors"
        Public Property Index As Integer
        Public Property Enabled As Boolean = False
        Public Property Type As VortexEnums.VortexRelayType = VortexEnums.VortexRelayType.None
        ''' <summary>
        ''' Stored as Integer but packed as Int16 by ToBytes, so both delays must fit -32768 to
        ''' 32767.
        ''' </summary>
        Public Property OnDelay As Integer = 0
        Public Property OffDelay As Integer = 0
        Public Property Energisation As VortexEnums.VortexRelayEnergisation = VortexEnums.VortexRelayEnergisation.NormallyEnergised
        Public Property Identity As String = ""
#End Region

#Region "Constructors"
        Public Sub New(dev As Device, ByVal idx As Integer)
            MyBase.new(dev)
            Me.Index = idx

        End Sub
        Public Sub New(dev As Device, ByVal idx As Integer, ByVal bytes() As Byte)
            MyBase.new(dev)

            Me.Index = idx
            Me.FromBytes(bytes)
        End Sub
        Public Sub New(dev As Device, idx As Integer, ByVal row As DataRow)
            MyBase.new(dev)

            Me.Index = idx
            Me.FromRow(row)
        End Sub
#End Region

#Region "Byte Work"
        ''' <summary>
        ''' Set the object from the byte array
        ''' </summary>
        ''' <param name="bytes"></param>
        ''' <remarks></remarks>
        Private Sub FromBytes(ByVal bytes() As Byte)
            ' Enabled accepts any non-zero word.
            Me.Enabled = (Int16FromBytes(bytes, 0) <> 0)
            Me.Type = CType(Int16FromBytes(bytes, 2), VortexEnums.VortexRelayType)
            Me.OnDelay = Int16FromBytes(bytes, 4)
            Me.OffDelay = Int16FromBytes(bytes, 6)
            ' A non-zero word maps to energisation enum value 0, and a zero word maps to value 1.
            Me.Energisation = CType(If(Int16FromBytes(bytes, 8) <> 0, 0, 1), VortexEnums.VortexRelayEnergisation)
            Me.Identity = StringFromBytes(bytes, 10, 8, True)
        End Sub
        ''' <summary>
        ''' Set the object from the database row
        ''' </summary>
        ''' <param name="row"></param>
        ''' <remarks></remarks>
        Private Sub FromRow(ByVal row As DataRow)
            Me.Enabled = CType(row.Item("Enabled"), Boolean)
            Me.Type = CType(row.Item("Type"), VortexEnums.VortexRelayType)
            Me.OnDelay = CType(row.Item("OnDelay"), Integer)
            Me.OffDelay = CType(row.Item("OffDelay"), Integer)
            Me.Energisation = CType(row.Item("Energisation"), VortexEnums.VortexRelayEnergisation)
            Me.Identity = CType(row.Item("Identity"), String)
        End Sub


        ''' <summary>
        ''' Return thie record as a byte array
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ToBytes() As Byte()
            ' 18 bytes, the 9 registers that ReadNonArrayData reads at 10000 + (i - 1) * 8.
            Dim ret(17) As Byte

            AddInt16ToArray(ret, 0, CShort(Enabled))
            AddInt16ToArray(ret, 2, CShort(Type))
            AddInt16ToArray(ret, 4, CShort(OnDelay))
            AddInt16ToArray(ret, 6, CShort(OffDelay))
            ' NormallyDeEnergised is sent as 0 and every other setting as -1.
            AddInt16ToArray(ret, 8, CShort(If(Energisation = VortexEnums.VortexRelayEnergisation.NormallyDeEnergised, 0, -1)))
            AddStringToArray(ret, 10, Identity, False)

            Return ret
        End Function
#End Region


    End Class
#End Region

#Region "Cal Object"
    Public Class CalData
        Inherits XmlDocument

#Region "Accessors"
        ''' <summary>
        ''' Live detector settings of the owning panel. CalData keeps no values of its own, so its
        ''' properties read and write the DetectorData objects directly.
        ''' </summary>
        Private ReadOnly Property VortexConfig As ConfigurationData
            Get
                Return Me.Vortex.VortexConfiguration
            End Get
        End Property

        Protected Overrides Property FileName As String
        Protected Overrides Property Root As String
        Protected Overrides Property Directory As String
        Protected Overrides Property Extension As String
        Protected Overrides Property Permissions As Boolean

        ''' <summary>
        ''' ZeroLevel of detector idx (1–12) as a Short, or -1 when that detector has not been
        ''' loaded. A stored value above 32767 overflows the Short, and setting a negative value
        ''' fails the conversion to UInt16. The setter ignores missing detectors.
        ''' </summary>
        Default Public Property ZeroLevel(ByVal idx As Integer) As Short
            Get
                If VortexConfig.DetectorData(idx) IsNot Nothing Then
                    Return VortexConfig.DetectorData(idx).ZeroLevel
                Else
                    Return (-1)
                End If
            End Get
            Set(value As Short)
                If VortexConfig.DetectorData(idx) IsNot Nothing Then
                    VortexConfig.DetectorData(idx).ZeroLevel = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Same pattern as ZeroLevel, applied to ScaleFactor.
        ''' </summary>
        Public Property ScaleFactor(ByVal idx As Integer) As Short
            Get
                If VortexConfig.DetectorData(idx) IsNot Nothing Then
                    Return VortexConfig.DetectorData(idx).ScaleFactor
                Else
                    Return (-1)
                End If
            End Get
            Set(value As Short)
                If VortexConfig.DetectorData(idx) IsNot Nothing Then
                    VortexConfig.DetectorData(idx).ScaleFactor = value
                End If
            End Set
        End Property

#End Region

#Region "Constructors"

        Public Vortex As Vortex

        ''' <summary>
        ''' Sets the root name, file extension and permission flag used by the base document, and
        ''' ties the object to its panel.
        ''' </summary>
        Public Sub New(ByVal dev As Vortex)
            Root = "VortexCal"
            Extension = "vxc"
            Permissions = False
            Me.Vortex = dev
        End Sub
#End Region

#Region "File Methods"
        ''' <summary>
        ''' Takes the directory and the name from filePath, with Replace stripping every ".vxc" in
        ''' the name, not only the extension. It then reads ZeroLevel/ValueN and ScaleFactor/ValueN
        ''' for N = 1 to 12, defaulting to 0. The setters skip detectors that are not loaded, and
        ''' the method always returns True.
        ''' </summary>
        Public Function FromFile(filePath As String) As Boolean
            Dim fi As New System.IO.FileInfo(filePath)
            Directory = fi.DirectoryName
            FileName = fi.Name.Replace(".vxc","")

            For i As Integer = 1 To 12

                Me.ZeroLevel(i) = CShort(MyBase.GetSetting("ZeroLevel", "Value" & i.ToString, CStr(0)))
                Me.ScaleFactor(i) = CShort(MyBase.GetSetting("ScaleFactor", "Value" & i.ToString, CStr(0)))
            Next
            Return True
        End Function

        ''' <summary>
        ''' Writes the same keys that FromFile reads, so a file written here loads back into the
        ''' same slots. A detector that is not loaded is saved as -1.
        ''' </summary>
        Public Function ToFile(filePath As String) As Boolean

            Dim fi As New System.IO.FileInfo(filePath)
            Directory = fi.DirectoryName
            FileName = fi.Name.Replace(".vxc","")
            
            For i As Integer = 1 To 12
                MyBase.SaveSetting("ZeroLevel", "Value" & i.ToString, Me.ZeroLevel(i).ToString)
                MyBase.SaveSetting("ScaleFactor", "Value" & i.ToString, Me.ScaleFactor(i).ToString)
            Next

            Return True
        End Function

#End Region

#Region "Comms"
        ''' <summary>
        ''' Same check as the panel class's own CheckStatusRegister: it reads 15, 101 and 102
        ''' through the owning panel.
        ''' </summary>
        Private Function CheckStatusRegister() As Integer
            Dim ret As Integer
            If Not Vortex.Read(15,1) Then Return 1
            ret = Vortex.MBComms.ResultBytes(1)

            If not Vortex.Read(101,1) Then Return 1
            ret += Vortex.MBComms.ResultBytes(1)

            If not Vortex.Read(102,1) Then Return 1
            ret += Vortex.MBComms.ResultBytes(1)

            Return ret
        End Function

        ''' <summary>
        ''' Unlike the panel class's loop, this one waits 300 ms between polls and always polls at
        ''' least once, so it gives up after about 90 seconds.
        ''' </summary>
        Private Function WaitForStatus() As Boolean
            Dim ret As Boolean = False
            Dim ctr As Integer = 300

            Do
                If CheckStatusRegister() = 0 Then
                    ret = True
                    ctr = 0
                Else
                    ctr -= 1
                End If
                Threading.Thread.Sleep(300)
            Loop While ctr > 0

            Return ret

        End Function

        ''' <summary>
        ''' For each loaded detector, runs the select, open, write and close handshake, writing zero
        ''' level and scale factor together as two registers at 112 + (i - 1) * 20 (detector 2 uses
        ''' 132–133). Once ret is False, the remaining detectors are skipped and False is returned.
        ''' </summary>
        Public Function WriteToDevice() As Boolean
            ' One 4-byte buffer is reused; each detector overwrites both words before the buffer
            ' is sent.
            Dim bytes(3) As Byte
            Dim dataAddress As Integer
            Dim ret As Boolean = True

            For i As Integer = 1 To 12
                If ret AndAlso Me.VortexConfig.DetectorData(i) IsNot Nothing Then

                    If not Vortex.Write(100, i, ModbusComms.IntegerType.Int16) Then ret = false
                    If not Vortex.Write(102, 1, ModbusComms.IntegerType.Int16) then ret = false

                    dataAddress = 112 + ((i - 1) * 20)

                    AddInt16ToArray(bytes,0, Me.ZeroLevel(i))
                    AddInt16ToArray(bytes,2, Me.ScaleFactor(i))
                    If not Vortex.Write(dataAddress, bytes) Then ret = false
                    If not Vortex.Write(102, 2, ModbusComms.IntegerType.Int16) then ret = False
                    If ret Then ret = WaitForStatus()
                End If
            Next
            Return ret
        End Function
        ''' <summary>
        ''' For each loaded detector, reads the two registers at 112 + (i - 1) * 20 into the cached
        ''' settings. The first failed read returns False, leaving earlier detectors already
        ''' updated.
        ''' </summary>
        Public Function ReadFromDevice() As Boolean
            Dim dataAddress As Integer
            Dim bytes() As Byte

            For i As Integer = 1 To 12
                If Me.VortexConfig.DetectorData(i) IsNot Nothing Then
                    dataAddress = 112 + ((i - 1) * 20)

                    If not Vortex.Read(dataAddress, 2) Then Return False

                    bytes = Vortex.MBComms.ResultBytes

                    Me.ZeroLevel(i) = Int16FromBytes(bytes, 0)
                    Me.ScaleFactor(i) = Int16FromBytes(bytes, 2)

                End If
            Next
            Return True
        End Function
#End Region
    End Class
#End Region

#Region "Configuration classes"

    ''' <summary>
    ''' Storage for Vortex configuration data
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ConfigurationData
        Inherits Device.ConfigurationData

#Region "Constants, enums"
        ''' <summary>
        ''' Section numbers accepted in WriteToDevice's sections list. Prod selects the serial and
        ''' revision records, System the name and system words, and Detectors and Relays their
        ''' records.
        ''' </summary>
        Public Enum SectionID
            Prod = 0
            System = 1
            Detectors = 2
            Relays = 3
            Time = 4
        End Enum
#End Region

#Region "Field Data"
        ''' <summary>
        ''' Set by ReadFromXML from File/Section; otherwise it stays "Device".
        ''' </summary>
        Private _FileType As String = "Device"
#End Region

#Region "Accessors"

        Public ReadOnly Property FileType As String
            Get
                Return _FileType
            End Get
        End Property

        ''' <summary>
        ''' Modbus address as last read from the panel, which is 0 until ReadNonArrayData runs.
        ''' WriteToDevice compares it with ModbusAddress.
        ''' </summary>
        Private Property AddressAsRead As Integer = 0

        Public Property ConfiguredSerial As String = ""
        Public Property SystemName As String = ""
        Public Property HardwareRevision As IdentityData
        Public Property ModbusAddress As Integer = 1
        ''' <summary>
        ''' Defaults match the array sizes of 12 detectors and 32 relays. Loops driven by these
        ''' counts index the fixed arrays, so values above 12 and 32 would run past them.
        ''' </summary>
        Public Property NumberOfDetectors As Integer = 12
        Public Property NumberOfRelays As Integer = 32

        ''' <summary>
        ''' Integer result of a Double division, rounded to nearest with halves going to even. 12
        ''' detectors give 3, 10 give 2 (2.5 rounds down to 2) and 11 give 3 (2.75).
        ''' </summary>
        Public ReadOnly Property NumberOfInputModules As Integer
            Get
                Return NumberOfDetectors / 4
            End Get
        End Property

        ''' <summary>
        ''' Same rounding: 32 relays give 4, 20 give 2 and 28 give 4 (3.5 rounds up to 4).
        ''' </summary>
        Public ReadOnly Property NumberOfOutputModules As Integer
            Get
                Return NumberOfRelays / 8
            End Get
        End Property


        Public Property AlarmJumpEnabled As Boolean = False
        Public Property DisableButtons As Boolean = False
        Public Property PersonalityModuleConfigured As Boolean = True
        Public Property SounderDisabled As Boolean = False
        Public Property PowerMonitorModuleConfigured As Boolean = True

        Public Property FaultVotes As Vortex.SystemVoteData
        Public Property SounderVotes As Vortex.SystemVoteData

        ''' <summary>
        ''' 1-based, so detector 1 is slot 0. Slots stay Nothing until something loads or creates
        ''' them, and callers check for that.
        ''' </summary>
        Default Public ReadOnly Property DetectorData(ByVal idx As Integer) As Vortex.DetectorData
            Get
                Return _DetectorData(idx - 1)
            End Get
        End Property
        Public ReadOnly Property DetectorVotes(ByVal idx As Integer) As Vortex.DetectorVoteData
            Get
                Return _DetectorVotes(idx - 1)
            End Get
        End Property

        Public ReadOnly Property RelayData(ByVal idx As Integer) As Vortex.RelayData
            Get
                Return _RelayData(idx - 1)
            End Get
        End Property

        ''' <summary>
        ''' 1-based; each relay starts at 1 from the constructor.
        ''' </summary>
        Public Property RelayVoteCount(ByVal idx As Integer) As Integer
            Get
                Return _RelayVoteCount(idx - 1)
            End Get
            Set(value As Integer)
                _RelayVoteCount(idx - 1) = value
            End Set
        End Property

        ''' <summary>
        ''' 1-based over 127 slots; slot k holds the group whose block value is GroupBlock + k - 1.
        ''' </summary>
        Public ReadOnly Property GroupVotes(ByVal idx As Integer) As Vortex.GroupVoteData
            Get
                Return _GroupVotes(idx - 1)
            End Get
        End Property
        ''' <summary>
        ''' Calibration file view tied to the same panel's detector records.
        ''' </summary>
        Public Property Cal As CalData

#End Region

#Region "Field Variables"
        Private _DetectorData(11) As Vortex.DetectorData
        Private _DetectorVotes(11) As Vortex.DetectorVoteData
        Private _RelayData(31) As Vortex.RelayData
        Private _RelayVoteCount(31) As Integer

        ''' <summary>
        ''' 127 group slots, indexed by block value minus GroupBlock.
        ''' </summary>
        Private _GroupVotes(126) As Vortex.GroupVoteData

#End Region

#Region "Constructor"
        ''' <summary>
        ''' Sets up only the relay vote counts, the empty hardware revision list and Cal. Detector,
        ''' relay and vote slots stay Nothing until they are read or created.
        ''' </summary>
        Public Sub New(ByVal dev As Device)
            MyBase.new(dev)
            Dim i As Integer

            For i = 0 To 31
                _RelayVoteCount(i) = 1
            Next

            Me.HardwareRevision = New IdentityData(dev)
            Cal = New CalData(CType(dev, Vortex))

        End Sub


#End Region

#Region "Comms Methods"
        ''' <summary>
        ''' Pull the key data from the device
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function ReadFromDevice() As Boolean
            ' Reads the fixed system block and records first, then the vote tables; the second
            ' step needs the NumberOfDetectors that the first step reads.
            If Not ReadNonArrayData() Then Return False
            If Not ReadArrayData() Then Return False

            Return True
        End Function
        ''' <summary>
        ''' Reads 34 registers from 33, giving 68 bytes: serial at 0–15, system name at 16–31 and
        ''' nine words from byte 52 on. It then reads the hardware revisions, one 21-register block
        ''' per detector and one 9-register block per relay, each looped over the counts just read.
        ''' It returns False at the first failure.
        ''' </summary>
        Public Function ReadNonArrayData() As Boolean
            Dim bytes() As Byte

            If Not Me.Read(33,34) Then Return False

            bytes = MBComms.ResultBytes

            Me.ConfiguredSerial = StringFromBytes(bytes, 0, 16, True)
            Me.SystemName = StringFromBytes(bytes, 16, 16, True)
            ' Bytes 32–51 are not decoded here.
            Me.ModbusAddress = Int16FromBytes(bytes, 52)
            Me.NumberOfDetectors = Int16FromBytes(bytes, 54)
            Me.NumberOfRelays = Int16FromBytes(bytes, 56)
            Me.AlarmJumpEnabled = (Int16FromBytes(bytes, 58) <> 0)
            Me.DisableButtons = (Int16FromBytes(bytes, 60) <> 0)
            Me.PersonalityModuleConfigured = (Int16FromBytes(bytes, 62) <> 0)
            Me.SounderDisabled = (Int16FromBytes(bytes, 64) <> 0)
            Me.PowerMonitorModuleConfigured = (Int16FromBytes(bytes, 66) <> 0)

            ' Replaced rather than refilled, so the revision list holds exactly what the panel
            ' reports.
            HardwareRevision = New IdentityData(Me.Parent, 35)

            For i As Integer = 1 to NumberOfDetectors
                Dim dataAddress As Integer
                ' Detector 4 starts at 110 + 60 = 170.
                dataAddress = 110 + ((i - 1) * 20)
                If Not Me.Read(dataAddress,21 ) Then Return False
                bytes = MBComms.ResultBytes
                Me._DetectorData(i - 1) = New Vortex.DetectorData(Parent, i, bytes)
            Next


            For i As Integer = 1 to Me.NumberOfRelays
                Dim dataAddress As Integer
                ' Relay 3 starts at 10000 + 16 = 10016.
                dataAddress = 10000 + ((i - 1) * 8)
                If Not Me.Read(dataAddress,9 ) Then Return False
                bytes = MBComms.ResultBytes
                Me._RelayData(i - 1) = New Vortex.RelayData(Parent, i, bytes)
            Next

            AddressAsRead = ModbusAddress    ' Record this so we can detect an address change in the Write function
            Return True
        End Function
        ''' <summary>
        ''' Rebuilds every vote table. All detector and group slots are reset to defaults and relay
        ''' vote counts to 1 before the panel is read, so anything not read keeps those defaults.
        ''' </summary>
        Public Function ReadArrayData() As Boolean

            For i As Integer = 1 To 12
                Me._DetectorVotes(i - 1) = New DetectorVoteData(Parent)
            Next
            For i As Integer = 1 To 32
                Me._RelayVoteCount(i - 1) = 1
            Next

            For i As Integer = 1 To 127
                Me._GroupVotes(i - 1) = New GroupVoteData(Parent)
            Next


            Me.FaultVotes = Nothing
            Me.SounderVotes = Nothing

            Dim groupInitList As New Dictionary(Of VortexEnums.VortexVoteBlock, Boolean)

            ' Fault and sounder vote sets are read from 6910 and 6913. Their first eight entries
            ' are scanned below, so each set must return at least eight.
            Me.FaultVotes = New SystemVoteData(Parent, 6910)
            Me.SounderVotes = New SystemVoteData(Parent, 6913)

            ' Get all the detector votes, and make a list of the groupblocks
            For i As Integer = 1 To Me.NumberOfDetectors
                Dim UseAddress As Integer
                ' Detector 2's vote record starts at 5010.
                UseAddress = 5000 + ((i - 1) * 10)
                Me._DetectorVotes(i - 1) = New DetectorVoteData(Parent, UseAddress)
            Next
            For i As Integer = 1 To 8
                Dim faultBlock As VortexEnums.VortexVoteBlock = FaultVotes.VoteBlock(i - 1)
                Dim sounderBlock As VortexEnums.VortexVoteBlock = SounderVotes.VoteBlock(i - 1)

                ' Values from GroupBlock up to, but not including, NullBlock name a group. The
                ' dictionary records each named group once, with False meaning it has not been
                ' read yet.
                If (faultBlock >= VortexEnums.VortexVoteBlock.GroupBlock And faultBlock < VortexEnums.VortexVoteBlock.NullBlock) AndAlso Not groupInitList.ContainsKey(faultBlock) Then
                    groupInitList.Add(faultBlock, False)
                End If

                If (sounderBlock >= VortexEnums.VortexVoteBlock.GroupBlock And sounderBlock < VortexEnums.VortexVoteBlock.NullBlock) AndAlso Not groupInitList.ContainsKey(sounderBlock) Then
                    groupInitList.Add(sounderBlock, False)
                End If

                For j As Integer = 1 To Me.NumberOfDetectors
                    Dim detectorBlock As VortexEnums.VortexVoteBlock = DetectorVotes(j).VoteBlock.Item(i - 1)

                    If (detectorBlock >= VortexEnums.VortexVoteBlock.GroupBlock And detectorBlock < VortexEnums.VortexVoteBlock.NullBlock) AndAlso Not groupInitList.ContainsKey(detectorBlock) Then
                        groupInitList.Add(detectorBlock, False)
                    End If
                Next
            Next

            ' Loads referenced groups breadth-first. Each pass reads every group still marked
            ' False, collects the new groups those reference, marks all current keys True and adds
            ' the new ones as False. A group already in the dictionary is never read again, so
            ' cycles between groups still end the loop. Example: a detector naming GroupBlock + 2
            ' loads 7020, and if that group names GroupBlock + 5, the next pass loads 7050.
            Do
                ' Retrieve all the dictionary values
                Dim addValues As New List(Of VortexEnums.VortexVoteBlock)
                For Each key As VortexEnums.VortexVoteBlock In groupInitList.Keys
                    If groupInitList(key) = False Then
                        ' Group blocks are 10 registers apart from 7000.
                        Dim groupAddress As Integer = 7000 + ((key - VortexEnums.VortexVoteBlock.GroupBlock) * 10)
                        Me._GroupVotes(key - VortexEnums.VortexVoteBlock.GroupBlock) = New GroupVoteData(Parent, groupAddress)

                        For i As Integer = 0 To 7
                            ' Each loaded group must return at least eight entries for this scan.
                            Dim nVoteBlock As VortexEnums.VortexVoteBlock = Me._GroupVotes(key - VortexEnums.VortexVoteBlock.GroupBlock).VoteBlock.Item(i)
                            If (nVoteBlock >= VortexEnums.VortexVoteBlock.GroupBlock And nVoteBlock < VortexEnums.VortexVoteBlock.NullBlock) AndAlso (Not groupInitList.ContainsKey(nVoteBlock) AndAlso Not addValues.Contains(nVoteBlock)) Then
                                addValues.Add(nVoteBlock)
                            End If
                        Next
                    End If
                Next
                ' Every key known at the start of the pass is marked read, including the ones just
                ' loaded. Newly found keys are added afterwards as unread.
                For i As Integer = 0 To groupInitList.Keys.Count - 1
                    Dim key As VortexEnums.VortexVoteBlock = groupInitList.Keys(i)
                    groupInitList(key) = True
                Next

                For Each key As VortexEnums.VortexVoteBlock In addValues
                    groupInitList.Add(key, False)
                Next

            Loop While groupInitList.ContainsValue(False)

            ' Retrieve all the relay vote requirements
            For i As Integer = 1 To Me.NumberOfRelays
                ' Relay vote counts are one register each, 5 apart from 9000, so relay 2 reads
                ' 9005.
                Dim UseAddress As Integer = 9000 + ((i - 1) * 5)
                If not Me.Read(UseAddress, 1) Then Return False
                Me._RelayVoteCount(i - 1) = UInt16FromBytes(MBComms.ResultBytes, 0)
            Next

            Return True
        End Function
        ''' <summary>
        ''' Stricter readiness check used around configuration writes. It sums the second byte of
        ''' registers 15, 31, 32, 101, 102, 9991 and 8992. A failed read gives 1 and an exception
        ''' gives -1; anything other than 0 counts as not ready.
        ''' </summary>
        Private Function CheckStatusRegister() As Integer
            Dim ret As Integer

            Try
                If not Me.Read(15,1) Then Return 1
                ret = MBComms.ResultBytes(1)

                If not Me.Read(31,1) Then Return 1
                ret += MBComms.ResultBytes(1)

                If not Me.Read(32,1) Then Return 1
                ret += MBComms.ResultBytes(1)

                If not Me.Read(101,1) Then Return 1
                ret += MBComms.ResultBytes(1)

                If not Me.Read(102,1) Then Return 1
                ret += MBComms.ResultBytes(1)

                If not Me.Read(9991,1) Then Return 1
                ret += MBComms.ResultBytes(1)

                If not Me.Read(8992,1) Then Return 1
                ret += MBComms.ResultBytes(1)

            Catch ex As Exception
                Return -1
            End Try

            Return ret

        End Function

        ''' <summary>
        ''' Makes 300 polls 200 ms apart and always polls at least once, so it gives up after about
        ''' a minute.
        ''' </summary>
        Private Function WaitForStatus() As Boolean
            Dim ret As Boolean = False
            Dim ctr As Integer = 300

            Do
                If CheckStatusRegister() = 0 Then
                    ret = True
                    ctr = 0
                Else
                    ctr -= 1
                End If
                Threading.Thread.Sleep(200)
            Loop While ctr > 0

            Return ret

        End Function
        ''' <summary>
        ''' Writes the chosen sections, or all of them when sections is Nothing. A panel that is not
        ''' ready stops it before anything is sent. System and Prod share one update, bracketed by
        ''' writing 1 and then 2 to register 32. Detectors and relays each get their own select,
        ''' open, write and close handshake and status wait, and the first failure returns False.
        ''' </summary>
        Public Overrides Function WriteToDevice(Optional ByVal sections As List(Of Integer) = Nothing, Optional ByVal thread As BackgroundWorker = Nothing) As Boolean
            Dim bytes() As Byte
            ' Prod controls the serial number and revision records; System controls the name and
            ' the configuration words.
            Dim flagwriteSystem As Boolean = sections Is Nothing OrElse sections.Contains(ConfigurationData.SectionID.System)
            Dim flagWriteConfig As Boolean = sections Is Nothing OrElse sections.Contains(ConfigurationData.SectionID.Prod)
            Dim ret As Boolean = True

            ' Check that it is actually possible to do anything with the comms first !
            If CheckStatusRegister() <> 0 Then Return False

            If flagwriteSystem Or flagWriteConfig Then
                OnProgress("System update")
                If not Me.Write(32, 1, ModbusComms.IntegerType.Int16) Then ret = False
            End If

            If flagWriteConfig Then

                ReDim bytes(15)
                AddStringToArray(bytes, 0, Me.ConfiguredSerial, False)
                OnProgress("Write serial number")
                If not Me.Write(33, bytes) Then ret = False

                ' Sends revision entries 1 to 11 as 18-byte records: the entry number, then a
                ' 16-byte string. HardwareRevision must already hold at least 11 entries, for
                ' example from ReadNonArrayData.
                For i As Integer = 1 To 11
                    ReDim bytes(17)
                    AddInt16ToArray(bytes, 0, CShort(i))
                    AddStringToArray(bytes, 2, Me.HardwareRevision.Revision.Item(i - 1), False)
                    If not Me.Write(36, bytes) Then ret = False
                Next
            End If

            If flagwriteSystem Then
                ReDim bytes(15)
                AddStringToArray(bytes, 0, Me.SystemName, False)
                OnProgress("Write system name")
                If not Me.Write(34, bytes) Then ret = False

                ReDim bytes(15)
                ' Eight words, from ModbusAddress to PowerMonitorModuleConfigured, in the order
                ' ReadNonArrayData decodes them from byte 52. Booleans go as -1 or 0.
                AddInt16ToArray(bytes, 0, CShort(Me.ModbusAddress))
                AddInt16ToArray(bytes, 2, CShort(Me.NumberOfDetectors))
                AddInt16ToArray(bytes, 4, CShort(Me.NumberOfRelays))
                AddInt16ToArray(bytes, 6, CShort(Me.AlarmJumpEnabled))
                AddInt16ToArray(bytes, 8, CShort(Me.DisableButtons))
                AddInt16ToArray(bytes, 10, CShort(Me.PersonalityModuleConfigured))
                AddInt16ToArray(bytes, 12, CShort(Me.SounderDisabled))
                AddInt16ToArray(bytes, 14, CShort(Me.PowerMonitorModuleConfigured))

                OnProgress("Writing config data")
                If not Me.Write(38, bytes) Then ret = False
            End If

            If flagwriteSystem Or flagWriteConfig Then
                If not Me.Write(32, 2, ModbusComms.IntegerType.Int16) Then ret = False
                ' When the address has changed, the method returns True straight after the
                ' end-of-update write. It skips WaitForStatus and the detector and relay sections,
                ' and the progress text asks for a restart. AddressAsRead stays 0 until
                ' ReadNonArrayData runs, so a configuration never read from the panel takes this
                ' path whenever ModbusAddress is not 0.
                If Me.ModbusAddress <> Me.AddressAsRead Then
                    OnProgress("MODBUS|The MODBUS address has changed. Please close the software and restart")
                    Return True
                End If
            End If
            ' Detector and relay records are only sent once the system update has been confirmed
            ' as ready.
            If ret Then ret = WaitForStatus()
            If not ret Then Return False

            If sections Is Nothing OrElse sections.Contains(ConfigurationData.SectionID.Detectors) Then
                OnProgress("Detector update")
                ' Every loaded detector slot is written, whatever NumberOfDetectors is.
                For i As Integer = 1 To 12
                    If (Me._DetectorData(i - 1) IsNot Nothing) Then
                        OnProgress("Detector #" & i.ToString)
                        If not Me.Write(100, i, ModbusComms.IntegerType.Int16) Then ret = False
                        If not Me.Write(102, 1, ModbusComms.IntegerType.Int16) then ret = false
                        ' Same block address that ReadNonArrayData reads. The 42 bytes from
                        ' ToBytes fill all 21 registers.
                        Dim dataAddress As Integer = 110 + ((i - 1) * 20)

                        bytes = Me._DetectorData(i - 1).ToBytes()

                        If not Me.Write(dataAddress, bytes) Then ret = False
                        If not Me.Write(102, 2, ModbusComms.IntegerType.Int16) then ret = False
                        If ret Then ret = WaitForStatus()

                        If Not ret Then Return False
                    End If
                Next
            End If


            If sections Is Nothing OrElse sections.Contains(ConfigurationData.SectionID.Relays) Then
                OnProgress("Relay update")

                For i As Integer = 1 To 32
                    If (Me._RelayData(i - 1) IsNot Nothing) Then
                        OnProgress("Relay #" & i.ToString)
                        ' Relays are selected at 9990 and opened and closed through 9992.
                        If not Me.Write(9990, i, ModbusComms.IntegerType.Int16) Then ret = False
                        If not Me.Write(9992, 1, ModbusComms.IntegerType.Int16) then ret = False
                        Dim dataAddress As Integer = 10000 + ((i - 1) * 8)

                        bytes = Me._RelayData(i - 1).ToBytes()

                        If not Me.Write(dataAddress, bytes) Then ret = False
                        If not Me.Write(9992, 2, ModbusComms.IntegerType.Int16) then ret = False

                        If ret Then ret = WaitForStatus()
                        If Not ret Then Return False
                    End If
                Next
            End If

            ' Reaching here means every write and status wait succeeded.
            Return True

        End Function
#End Region

#Region "Database Methods"
        ''' <summary>
        ''' Loads the configuration stored under the parent's DeviceKey. ModbusAddress, serial and
        ''' system name are not in this table and keep their current values. The detector, relay and
        ''' detector vote tables must hold at least 12, 32 and 12 rows, and each row lands in the
        ''' slot given by its Index column.
        ''' </summary>
        Public Overrides Function ReadFromDatabase() As Boolean
            If (Me.Parent Is Nothing) Then
                Throw New NullReferenceException("Parent Device not initialised")
            End If
            If (Me.DBComms Is Nothing) Then
                Throw New NullReferenceException("Database Comms not initialised")
            End If

            Dim data As DataTable = Nothing

            If Me.DBComms.GetValuesFromTable("Vortex_Configuration", CType(Parent.DeviceKey, String), "ID") <> DatabaseComms.DatabaseResult.Success Then Return False
            data = DBComms.DataTable

            Me.NumberOfDetectors = CType(data.Rows(0).Item("NumberOfDetectors"), Integer)
            Me.NumberOfRelays = CType(data.Rows(0).Item("NumberOfRelays"), Integer)
            ' Booleans are stored as -1 or 0, so any non-zero value reads as True.
            Me.AlarmJumpEnabled = (data.Rows(0).Item("AlarmJumpEnabled") <> 0)
            Me.DisableButtons = (data.Rows(0).Item("DisableButtons") <> 0)
            Me.PersonalityModuleConfigured = (data.Rows(0).Item("PersonalityModuleConfigured") <> 0)
            Me.SounderDisabled = (data.Rows(0).Item("SounderDisabled") <> 0)
            Me.PowerMonitorModuleConfigured = (data.Rows(0).Item("PowerMonitorModuleConfigured") <> 0)

            If DBComms.GetValuesFromTable("Vortex_Detector", CType(Parent.DeviceKey, String), "DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            data = Me.DBComms.DataTable

            For idx As Integer = 0 To 11
                Dim index As Integer = CType(data.Rows(idx).Item("Index"), Integer)
                _DetectorData(index - 1) = New DetectorData(Parent, index, data.Rows(idx))
            Next

            If DBComms.GetValuesFromTable("Vortex_Relay", CType(Parent.DeviceKey, String), "DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            data = Me.DBComms.DataTable

            For idx As Integer = 0 To 31
                Dim index As Integer = CType(data.Rows(idx).Item("Index"), Integer)
                _RelayData(index - 1) = New RelayData(Parent, index, data.Rows(idx))
                _RelayVoteCount(index - 1) = CType(data.Rows(idx).Item("VotesRequired"), Integer)
            Next
            ' Pick up the system requirements
            If DBComms.GetValuesFromTable("Vortex_SystemVote", CType(Parent.DeviceKey, String), "DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            data = Me.DBComms.DataTable
            ' Of the two system vote rows, row 0 is the fault set when its Type is 0; otherwise
            ' row 1 is. The other row becomes the sounder set.
            If data.Rows(0).Item("Type") = 0 Then
                Me.FaultVotes = New SystemVoteData(Parent, data.Rows(0))
                Me.SounderVotes = New SystemVoteData(Parent, data.Rows(1))
            Else
                Me.FaultVotes = New SystemVoteData(Parent, data.Rows(1))
                Me.SounderVotes = New SystemVoteData(Parent, data.Rows(0))
            End If


            ' Pick up the Detector Vote data
            If DBComms.GetValuesFromTable("Vortex_DetectorVote", CType(Parent.DeviceKey, String), "DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            data = Me.DBComms.DataTable

            For idx As Integer = 0 To 11
                Dim index As Integer = CType(data.Rows(idx).Item("Index"), Integer)
                _DetectorVotes(index - 1) = New DetectorVoteData(Parent, data.Rows(idx))

            Next

            If DBComms.GetValuesFromTable("Vortex_GroupVote", CType(Parent.DeviceKey, String), "DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            data = Me.DBComms.DataTable

            ' Group votes may have any number of rows, because WriteToDatabase only updates used
            ' groups. Slots without a row keep whatever they already held.
            For Each row As DataRow In data.Rows
                Dim index As Integer = CType(row.Item("Index"), Integer)
                _GroupVotes(index - 1) = New GroupVoteData(Parent, row)
            Next

            Return True
        End Function
        ''' <summary>
        ''' Saves everything under the parent's DeviceKey. With insert True, it adds the key columns
        ''' and creates new rows; otherwise it updates rows matched by a where prefix ending in
        ''' DeviceKey, such as "Index = 3 AND DeviceKey". Missing records are created with defaults
        ''' first, and the first failing write returns False.
        ''' </summary>
        Public Overrides Function WriteToDatabase(Optional ByVal insert As Boolean = False) As Boolean
            Dim data As New List(Of DatabaseComms.ReadWriteObject)
            If insert Then Me.AddToDBList(data, "[ID]", Me.Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Me.AddToDBList(data, "NumberOfDetectors", Me.NumberOfDetectors, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Me.AddToDBList(data, "NumberOfRelays", Me.NumberOfRelays, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            ' Booleans are stored as -1 or 0, the form that ReadFromDatabase reads back.
            Me.AddToDBList(data, "AlarmJumpEnabled", If(Me.AlarmJumpEnabled, -1, 0), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Me.AddToDBList(data, "DisableButtons", If(Me.DisableButtons, -1, 0), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Me.AddToDBList(data, "PersonalityModuleConfigured", If(Me.PersonalityModuleConfigured, -1, 0), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Me.AddToDBList(data, "SounderDisabled", If(Me.SounderDisabled, -1, 0), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Me.AddToDBList(data, "PowerMonitorModuleConfigured", If(Me.PowerMonitorModuleConfigured, -1, 0), DatabaseComms.ReadWriteObject.FieldType.Unknown)

            If DBComms.WriteValuesToTable("Vortex_Configuration", data, Parent.DeviceKey, insert, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False

            For id As Integer = 1 To 12
                ' Make sure there is a detector entry
                If Me.DetectorData(id) Is Nothing Then _DetectorData(id - 1) = New DetectorData(Parent, id)

                data = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    Me.AddToDBList(data, "DeviceKey", Me.Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    Me.AddToDBList(data, "[Index]", id, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                End If
                Me.AddToDBList(data, "[Enabled]", CInt(Me.DetectorData(id).Enabled), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "[Type]", CInt(Me.DetectorData(id).Type), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "ZeroLevel", Me.DetectorData(id).ZeroLevel, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "ScaleFactor", Me.DetectorData(id).ScaleFactor, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Alarm1Level", Me.DetectorData(id).Alarm1Level, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Alarm1Rising", CInt(Me.DetectorData(id).Alarm1Rising), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Alarm2Level", Me.DetectorData(id).Alarm2Level, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Alarm2Rising", CInt(Me.DetectorData(id).Alarm2Rising), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Alarm3Level", Me.DetectorData(id).Alarm3Level, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Alarm3Rising", CInt(Me.DetectorData(id).Alarm3Rising), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "InterpretHigh", CInt(Me.DetectorData(id).InterpretHigh), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "InterpretLow", CInt(Me.DetectorData(id).InterpretLow), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Unit", CInt(Me.DetectorData(id).Unit), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Range", CInt(Me.DetectorData(id).Range), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "ResetTime", Me.DetectorData(id).ResetTime, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "StabilisationTime", Me.DetectorData(id).StabilisationTime, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "[Identity]", Me.DetectorData(id).Identity, DatabaseComms.ReadWriteObject.FieldType.String)
                Me.AddToDBList(data, "ZeroSuppression", CInt(Me.DetectorData(id).ZeroSuppression), DatabaseComms.ReadWriteObject.FieldType.Unknown)

                Dim whereStart As String = "Index = " & id.ToString & " AND DeviceKey"
                ' On insert, the key argument is "0" and the DeviceKey travels as a column. On
                ' update, the DeviceKey is the value that the where prefix matches.
                If DBComms.WriteValuesToTable("Vortex_Detector", data, CStr(If(insert, 0, Parent.DeviceKey)), insert, whereStart) <> DatabaseComms.DatabaseResult.Success Then Return False
            Next

            For id As Integer = 1 To 32
                ' Make sure there is a relay entry
                If Me.RelayData(id) Is Nothing Then _RelayData(id - 1) = New RelayData(Parent, id)

                data = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    Me.AddToDBList(data, "DeviceKey", Me.Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    Me.AddToDBList(data, "[Index]", id, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                End If
                Me.AddToDBList(data, "[Enabled]", CInt(Me.RelayData(id).Enabled), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "[Type]", CInt(Me.RelayData(id).Type), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "OnDelay", Me.RelayData(id).OnDelay, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "OffDelay", Me.RelayData(id).OffDelay, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "Energisation", CInt(Me.RelayData(id).Energisation), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "[Identity]", Me.RelayData(id).Identity, DatabaseComms.ReadWriteObject.FieldType.String)
                Me.AddToDBList(data, "VotesRequired", Me.RelayVoteCount(id), DatabaseComms.ReadWriteObject.FieldType.Unknown)

                Dim whereStart As String = "Index = " & id.ToString & " AND DeviceKey"
                If DBComms.WriteValuesToTable("Vortex_Relay", data, CStr(If(insert, 0, Parent.DeviceKey)), insert, whereStart) <> DatabaseComms.DatabaseResult.Success Then Return False
            Next

            If FaultVotes Is Nothing Then
                FaultVotes = New SystemVoteData(Parent)
            End If
            If SounderVotes Is Nothing Then
                SounderVotes = New SystemVoteData(Parent)
            End If


            ' Row Type 0 is the fault set and Type 1 the sounder set, the pairing that
            ' ReadFromDatabase relies on.
            For id As Integer = 0 To 1


                Dim v As SystemVoteData = If(id = 0, FaultVotes, SounderVotes)

                data = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    Me.AddToDBList(data, "DeviceKey", Me.Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    Me.AddToDBList(data, "[Type]", id, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                End If

                For nKey As Integer = 1 To 8
                    Me.AddToDBList(data, "VoteBlock" & nKey.ToString, CInt(v.VoteBlock.Item(nKey - 1)), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Next

                Dim whereStart As String = "Type = " & id.ToString & " AND DeviceKey"

                If DBComms.WriteValuesToTable("Vortex_SystemVote", data, CStr(If(insert, 0, Parent.DeviceKey)), insert, whereStart) <> DatabaseComms.DatabaseResult.Success Then Return False
            Next

            For id As Integer = 0 To 11
                ' Make sure there is a detector vote entry
                If _DetectorVotes(id) Is Nothing Then _DetectorVotes(id) = New DetectorVoteData(Parent)

                data = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    Me.AddToDBList(data, "DeviceKey", Me.Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    Me.AddToDBList(data, "[Index]", id + 1, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                End If
                For i As Integer = 1 To 8
                    Me.AddToDBList(data, "VoteType" & i.ToString, CInt(_DetectorVotes(id).AlarmNotify.Item(i - 1)), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    Me.AddToDBList(data, "VoteBlock" & i.ToString, CInt(_DetectorVotes(id).VoteBlock.Item(i - 1)), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Next

                Dim whereStart As String = "Index = " & (id + 1).ToString & " AND DeviceKey"
                If DBComms.WriteValuesToTable("Vortex_DetectorVote", data, CStr(If(insert, 0, Parent.DeviceKey)), insert, whereStart) <> DatabaseComms.DatabaseResult.Success Then Return False
            Next

            For idx As Integer = 0 To 126

                If _GroupVotes(idx) Is Nothing Then _GroupVotes(idx) = New GroupVoteData(Parent)
                Dim used As Boolean = False
                data = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    Me.AddToDBList(data, "DeviceKey", Me.Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    Me.AddToDBList(data, "[Index]", idx + 1, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                End If

                For ctr As Integer = 1 to 8
                    Dim block As VortexEnums.VortexVoteBlock = _GroupVotes(idx).VoteBlock(ctr - 1)
                    If block <> VortexEnums.VortexVoteBlock.NullBlock Then used = True

                    Me.AddToDBList(data, "VoteBlock" & ctr.ToString, CInt(block), DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Next


                Me.AddToDBList(data, "VotesRequired", _GroupVotes(idx).VotesRequired, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                Me.AddToDBList(data, "[Identity]", _GroupVotes(idx).Identity, DatabaseComms.ReadWriteObject.FieldType.String)

                Dim whereStart As String = "Index = " & (idx + 1).ToString & " AND DeviceKey"
                ' An insert writes all 127 group rows. An update only writes groups with at least
                ' one block other than NullBlock.
                If insert Or used Then
                    If DBComms.WriteValuesToTable("Vortex_GroupVote", data, CStr(If(insert, 0, Parent.DeviceKey)), insert, whereStart) <> DatabaseComms.DatabaseResult.Success Then Return False
                End If
            Next
            Return True
        End Function
#End Region

#Region "File Methods"

        ''' <summary>
        ''' Loads every section that WriteToXML writes. Missing keys default to "0", which converts
        ''' to False or 0. Saved Booleans are -1 or 0, and -1 converts back to True. ModbusAddress,
        ''' serial and system name are not read from the file. Missing records are created first,
        ''' and vote lists are overwritten in their existing slots 0–7.
        ''' </summary>
        Public Overrides Function ReadFromXML(ByVal path As String) As Boolean
            Dim doc As ConfigXmlDocument

            doc = New ConfigXmlDocument(path, DeviceTypeName(Parent.Type), False)

            ' Files written by WriteToXML hold "Config" here; a file without this key reports
            ' UnknownXML.
            _FileType = CType(doc.GetSetting("File", "Section", "UnknownXML"), String)

            Me.NumberOfDetectors = CType(doc.GetSetting("System", "NumberOfDetectors", CType(0, String)), Integer)
            Me.NumberOfRelays = CType(doc.GetSetting("System", "NumberOfRelays", CType(0, String)), Integer)
            Me.AlarmJumpEnabled = CType(doc.GetSetting("System", "AlarmJumpEnabled", CType(0, String)), Boolean)
            Me.DisableButtons = CType(doc.GetSetting("System", "DisableButtons", CType(0, String)), Boolean)
            Me.PersonalityModuleConfigured = CType(doc.GetSetting("System", "PersonalityModuleConfigured", CType(0, String)), Boolean)
            Me.SounderDisabled = CType(doc.GetSetting("System", "SounderDisabled", CType(0, String)), Boolean)
            Me.PowerMonitorModuleConfigured = CType(doc.GetSetting("System", "PowerMonitorModuleConfigured", CType(0, String)), Boolean)


            For i As Integer = 1 To 12
                Dim section As String = "Detector_" & i.ToString
                If Me.DetectorData(i) Is Nothing Then _DetectorData(i - 1) = New DetectorData(Parent, i)
                Me.DetectorData(i).Enabled = CType(doc.GetSetting(section, "Enabled", CType(0, String)), Boolean)
                Me.DetectorData(i).Type = CType(doc.GetSetting(section, "Type", CType(0, String)), VortexEnums.VortexDetectorType)
                Me.DetectorData(i).ZeroLevel = CType(doc.GetSetting(section, "ZeroLevel", CType(0, String)), UInt16)
                Me.DetectorData(i).ScaleFactor = CType(doc.GetSetting(section, "ScaleFactor", CType(0, String)), UInt16)
                Me.DetectorData(i).Alarm1Level = CType(doc.GetSetting(section, "Alarm1Level", CType(0, String)), Short)
                Me.DetectorData(i).Alarm1Rising = CType(doc.GetSetting(section, "Alarm1Rising", CType(0, String)), Boolean)
                Me.DetectorData(i).Alarm2Level = CType(doc.GetSetting(section, "Alarm2Level", CType(0, String)), Short)
                Me.DetectorData(i).Alarm2Rising = CType(doc.GetSetting(section, "Alarm2Rising", CType(0, String)), Boolean)
                Me.DetectorData(i).Alarm3Level = CType(doc.GetSetting(section, "Alarm3Level", CType(0, String)), Short)
                Me.DetectorData(i).Alarm3Rising = CType(doc.GetSetting(section, "Alarm3Rising", CType(0, String)), Boolean)
                Me.DetectorData(i).InterpretHigh = CType(doc.GetSetting(section, "InterpretHigh", CType(0, String)), VortexEnums.VortexFaultType)
                Me.DetectorData(i).InterpretLow = CType(doc.GetSetting(section, "InterpretLow", CType(0, String)), VortexEnums.VortexFaultType)
                Me.DetectorData(i).Unit = CType(doc.GetSetting(section, "Unit", CType(0, String)), VortexEnums.VortexUnitType)
                Me.DetectorData(i).Range = CType(doc.GetSetting(section, "Range", CType(0, String)), VortexEnums.VortexRangeType)
                Me.DetectorData(i).ResetTime = CType(doc.GetSetting(section, "ResetTime", CType(0, String)), UInt16)
                Me.DetectorData(i).StabilisationTime = CType(doc.GetSetting(section, "StabilisationTime", CType(0, String)), UInt16)
                Me.DetectorData(i).Identity = CType(doc.GetSetting(section, "Identity", ""), String)
                Me.DetectorData(i).ZeroSuppression = CType(doc.GetSetting(section, "ZeroSuppression", CType(0, String)), Boolean)

            Next

            For i As Integer = 1 To 32
                Dim section As String = "Relay_" & i.ToString
                If Me.RelayData(i) Is Nothing Then _RelayData(i - 1) = New RelayData(Parent, i)
                Me.RelayData(i).Enabled = CType(doc.GetSetting(section, "Enabled", CType(0, String)), Boolean)
                Me.RelayData(i).Type = CType(doc.GetSetting(section, "Type", CType(0, String)), VortexEnums.VortexRelayType)
                Me.RelayData(i).OnDelay = CType(doc.GetSetting(section, "OnDelay", CType(0, String)), Int32)
                Me.RelayData(i).OffDelay = CType(doc.GetSetting(section, "OffDelay", CType(0, String)), Int32)
                Me.RelayData(i).Energisation = CType(doc.GetSetting(section, "Energisation", CType(0, String)), VortexEnums.VortexRelayEnergisation)
                Me.RelayData(i).Identity = CType(doc.GetSetting(section, "Identity", ""), String)
                Me.RelayVoteCount(i) = CType(doc.GetSetting(section, "VotesRequired", CType(0, String)), Integer)

            Next

            If FaultVotes Is Nothing Then
                FaultVotes = New Vortex.SystemVoteData(Parent)
            End If
            If SounderVotes Is Nothing Then
                SounderVotes = New Vortex.SystemVoteData(Parent)
            End If

            For id As Integer = 0 To 1

                Dim section As String = If(id = 0, "FaultVote", "SounderVote")

                Dim v As SystemVoteData = If(id = 0, FaultVotes, SounderVotes)

                For nKey As Integer = 1 To 8
                    ' Assigning by index needs eight existing entries, which the default
                    ' constructor provides.
                    v.VoteBlock.Item(nKey - 1) = CType(doc.GetSetting(section, "VoteBlock" & nKey.ToString, CType(0, String)), VortexEnums.VortexVoteBlock)
                Next
            Next

            For i As Integer = 0 To 11


                Dim Section As String = "DetectorVote" & (i + 1).ToString
                If _DetectorVotes(i) Is Nothing Then _DetectorVotes(i) = New DetectorVoteData(Parent)

                For ctr As Integer = 1 To 8
                    _DetectorVotes(i).AlarmNotify.Item(ctr - 1) = CType(doc.GetSetting(Section, "VoteType" & ctr.ToString, CType(0, String)), VortexEnums.VortexAlarmNotify)
                    _DetectorVotes(i).VoteBlock.Item(ctr - 1) = CType(doc.GetSetting(Section, "VoteBlock" & ctr.ToString, CType(0, String)), VortexEnums.VortexVoteBlock)
                Next
            Next

            For i As Integer = 0 To 126

                Dim Section As String = "GroupVote" & (i + 1).ToString
                If _GroupVotes(i) Is Nothing Then _GroupVotes(i) = New GroupVoteData(Parent)

                For ctr As Integer = 1 To 8

                    _GroupVotes(i).VoteBlock.Item(ctr - 1) = CType(doc.GetSetting(Section, "VoteBlock" & ctr.ToString, CType(0, String)), VortexEnums.VortexVoteBlock)

                Next

                _GroupVotes(i).VotesRequired = CType(doc.GetSetting(Section, "VotesRequired", CType(0, String)), Integer)
                _GroupVotes(i).Identity = CType(doc.GetSetting(Section, "Identity", ""), String)
            Next

            Return True
        End Function

        ''' <summary>
        ''' Document being built. WriteToXML sets it, and the CreateElement helpers below use it, so
        ''' they cannot run before WriteToXML has set it.
        ''' </summary>
        Private doc As System.Xml.XmlDocument

        Private Function CreateXmlDeclaration() As XmlDeclaration
            Return doc.CreateXmlDeclaration("1.0", "us-ascii", "yes")
        End Function
        Private Function CreateElement(name As String) As XmlElement
            Return doc.CreateElement(name)
        End Function
        Private Function CreateElement(name As String, value As String) As XmlElement
            Dim elmt As XmlElement = doc.CreateElement(name)
            Dim newValue As XmlText = doc.CreateTextNode(value)
            elmt.AppendChild(newValue)
            Return elmt
        End Function
        Private Function CreateElement(name As String, value As Integer) As XmlElement
            Dim elmt As XmlElement = doc.CreateElement(name)
            Dim newValue As XmlText = doc.CreateTextNode(value.ToString)
            elmt.AppendChild(newValue)
            Return elmt
        End Function
        ''' <summary>
        ''' Booleans are written as CInt(value): -1 for True and 0 for False.
        ''' </summary>
        Private Function CreateElement(name As String, value As Boolean) As XmlElement
            Dim elmt As XmlElement = doc.CreateElement(name)
            Dim newValue As XmlText = doc.CreateTextNode(CStr(CInt(value)))
            elmt.AppendChild(newValue)
            Return elmt
        End Function

        ''' <summary>
        ''' Builds the whole file in memory: a root named after the device type, File/Section =
        ''' Config, a System block, then Detector_1–12, Relay_1–32, FaultVote, SounderVote,
        ''' DetectorVote1–12 and GroupVote1–127. Missing records are created with defaults. Element
        ''' names match the keys that ReadFromXML asks for, and the text replaces any existing file
        ''' at path.
        ''' </summary>
        Public Overrides Function WriteToXML(ByVal path As String) As Boolean
            Dim rootNode As XmlElement
            Dim fileNode As XmlElement
            Dim fileSectionNode As XmlElement
            Dim sysNode As XmlElement

            doc = New System.Xml.XmlDocument()
            doc.PreserveWhitespace = True
            doc.AppendChild(CreateXmlDeclaration())
            rootNode = CreateElement(DeviceTypeName(Parent.Type))
            doc.AppendChild(rootNode)

            fileNode = CreateElement("File")
            rootNode.AppendChild(fileNode)
            fileSectionNode = CreateElement("Section", "Config")
            fileNode.AppendChild(fileSectionNode)

            sysNode = CreateElement("System")
            rootNode.AppendChild(sysNode)
            sysNode.AppendChild(CreateElement("NumberOfDetectors", Me.NumberOfDetectors))
            sysNode.AppendChild(CreateElement("NumberOfRelays", Me.NumberOfRelays))
            sysNode.AppendChild(CreateElement("AlarmJumpEnabled", If(Me.AlarmJumpEnabled, -1, 0)))
            sysNode.AppendChild(CreateElement("DisableButtons", If(Me.DisableButtons, -1, 0)))
            sysNode.AppendChild(CreateElement("PersonalityModuleConfigured", If(Me.PersonalityModuleConfigured, -1, 0)))
            sysNode.AppendChild(CreateElement("SounderDisabled", If(Me.SounderDisabled, -1, 0)))
            sysNode.AppendChild(CreateElement("PowerMonitorModuleConfigured", If(Me.PowerMonitorModuleConfigured, -1, 0)))

            Dim ctr As Integer

            ' Save the detectors
            For ctr = 1 To 12
                Dim DetNode As XmlElement = CreateElement("Detector_" & ctr.ToString)
                rootNode.AppendChild(DetNode)

                ' Ensure the detector exists
                if Me.DetectorData(ctr) Is Nothing Then _DetectorData(ctr - 1) = New DetectorData(Parent, ctr)

                DetNode.AppendChild(CreateElement("Enabled", Me.DetectorData(ctr).Enabled))
                DetNode.AppendChild(CreateElement("Type", CInt(Me.DetectorData(ctr).Type)))
                DetNode.AppendChild(CreateElement("ZeroLevel", CInt(Me.DetectorData(ctr).ZeroLevel)))
                DetNode.AppendChild(CreateElement("ScaleFactor", CInt(Me.DetectorData(ctr).ScaleFactor)))
                DetNode.AppendChild(CreateElement("Alarm1Level", CInt(Me.DetectorData(ctr).Alarm1Level)))
                DetNode.AppendChild(CreateElement("Alarm1Rising", Me.DetectorData(ctr).Alarm1Rising))
                DetNode.AppendChild(CreateElement("Alarm2Level", CInt(Me.DetectorData(ctr).Alarm2Level)))
                DetNode.AppendChild(CreateElement("Alarm2Rising", Me.DetectorData(ctr).Alarm2Rising))
                DetNode.AppendChild(CreateElement("Alarm3Level", CInt(Me.DetectorData(ctr).Alarm3Level)))
                DetNode.AppendChild(CreateElement("Alarm3Rising", Me.DetectorData(ctr).Alarm3Rising))
                DetNode.AppendChild(CreateElement("InterpretHigh", CInt(Me.DetectorData(ctr).InterpretHigh)))
                DetNode.AppendChild(CreateElement("InterpretLow", CInt(Me.DetectorData(ctr).InterpretLow)))
                DetNode.AppendChild(CreateElement("Unit", CInt(Me.DetectorData(ctr).Unit)))
                DetNode.AppendChild(CreateElement("Range", CInt(Me.DetectorData(ctr).Range)))
                DetNode.AppendChild(CreateElement("ResetTime", CInt(Me.DetectorData(ctr).ResetTime)))
                DetNode.AppendChild(CreateElement("StabilisationTime", CInt(Me.DetectorData(ctr).StabilisationTime)))
                DetNode.AppendChild(CreateElement("Identity", Me.DetectorData(ctr).Identity))
                DetNode.AppendChild(CreateElement("ZeroSuppression", Me.DetectorData(ctr).ZeroSuppression))
            Next


            For ctr = 1 To 32
                Dim RelNode As XmlElement = CreateElement("Relay_" & ctr.ToString)
                rootNode.AppendChild(RelNode)

                ' Ensure the Relay exists
                if Me.RelayData(ctr) Is Nothing Then _RelayData(ctr - 1) = New RelayData(Parent, ctr)

                RelNode.AppendChild(CreateElement("Enabled", Me.RelayData(ctr).Enabled))
                RelNode.AppendChild(CreateElement("Type", CInt(Me.RelayData(ctr).Type)))
                RelNode.AppendChild(CreateElement("OnDelay", Me.RelayData(ctr).OnDelay))
                RelNode.AppendChild(CreateElement("OffDelay", Me.RelayData(ctr).OffDelay))
                RelNode.AppendChild(CreateElement("Energisation", CInt(Me.RelayData(ctr).Energisation)))
                RelNode.AppendChild(CreateElement("Identity", Me.RelayData(ctr).Identity))
                RelNode.AppendChild(CreateElement("VotesRequired", Me.RelayVoteCount(ctr)))
            Next

            If FaultVotes Is Nothing Then
                FaultVotes = New Vortex.SystemVoteData(Parent)
            End If
            If SounderVotes Is Nothing Then
                SounderVotes = New Vortex.SystemVoteData(Parent)
            End If

            For id As Integer = 0 To 1

                Dim voteNode As XmlElement = CreateElement(If(id = 0, "FaultVote", "SounderVote"))
                rootNode.AppendChild(voteNode)

                Dim v As SystemVoteData = If(id = 0, FaultVotes, SounderVotes)

                For nKey As Integer = 1 To 8
                    voteNode.AppendChild(CreateElement("VoteBlock" & nKey.ToString, CInt(v.VoteBlock.Item(nKey - 1))))
                Next
            Next

            ' Save the Detector Votes
            For i As Integer = 0 To 11
                Dim DetNode As XmlElement = CreateElement("DetectorVote" & (i + 1).ToString)
                rootNode.AppendChild(DetNode)

                ' Ensure the Detector Votes exists
                if _DetectorVotes(i) Is Nothing Then _DetectorVotes(i) = New DetectorVoteData(Parent)

                For k As Integer = 1 To 8
                    DetNode.AppendChild(CreateElement("VoteType" & k.ToString, CInt(_DetectorVotes(i).AlarmNotify.Item(k - 1))))
                    DetNode.AppendChild(CreateElement("VoteBlock" & k.ToString, CInt(_DetectorVotes(i).VoteBlock.Item(k - 1))))
                Next
            Next

            ' Save the Group Votes
            For i As Integer = 0 To 126
                Dim GrpNode As XmlElement = CreateElement("GroupVote" & (i + 1).ToString)
                rootNode.AppendChild(GrpNode)

                ' Ensure the Group Votes exists
                if _GroupVotes(i) Is Nothing Then _GroupVotes(i) = New GroupVoteData(Parent)

                For k As Integer = 1 To 8
                    GrpNode.AppendChild(CreateElement("VoteBlock" & k.ToString, CInt(_GroupVotes(i).VoteBlock.Item(k - 1))))
                Next

                GrpNode.AppendChild(CreateElement("VotesRequired", _GroupVotes(i).VotesRequired))
                GrpNode.AppendChild(CreateElement("Identity", _GroupVotes(i).Identity))
            Next

            ' The XmlWriter indents with three spaces into a StringBuilder. Disposing it flushes
            ' the text before the file is written.
            Dim s As New StringBuilder()
            Dim xmlSettings As New XmlWriterSettings()
            xmlSettings.Indent = True
            xmlSettings.IndentChars = (New [String](" "c, 3))
            xmlSettings.CloseOutput = True

            Dim xw As XmlWriter = XmlWriter.Create(s, xmlSettings)
            doc.WriteTo(xw)
            xw.Dispose()

            IO.File.WriteAllText(path, s.ToString())
            Return True
        End Function

#End Region

#Region "Text Methods"
        ''' <summary>
        ''' Report text being built. WriteToText replaces it on each call, and the WriteElement
        ''' helpers append to it.
        ''' </summary>
        Private page As StringBuilder

        Private Sub WriteLine()
            page.AppendLine("")
        End Sub
        Private Sub WriteElement(ByVal name As String)
            page.AppendLine(name)
        End Sub
        ''' <summary>
        ''' Pads text1 to 24 characters so the values line up: "Serial Number" (13 characters) gets
        ''' 11 spaces. A label of 24 or more characters still gets one space.
        ''' </summary>
        Private Sub WriteElement(ByVal text1 As String, ByVal text2 As String)
            Dim space As Integer
            space = 24 - text1.Length
            If space < 1 Then space = 1
            Dim spaces As New string(CChar(" "), space)
            page.AppendLine(String.Format("{0}{1}{2}", text1, spaces, text2))
        End Sub
        ''' <summary>
        ''' Same layout for the other value types; a Boolean prints as True or False.
        ''' </summary>
        Private Sub WriteElement(ByVal text1 As String, ByVal val2 As Boolean)
            Dim space As Integer
            space = 24 - text1.Length
            If space < 1 Then space = 1
            Dim spaces As New string(CChar(" "), space)
            page.AppendLine(String.Format("{0}{1}{2}", text1, spaces, val2))
        End Sub
        Private Sub WriteElement(ByVal text1 As String, ByVal val2 As UInt16)
            Dim space As Integer
            space = 24 - text1.Length
            If space < 1 Then space = 1
            Dim spaces As New string(CChar(" "), space)
            page.AppendLine(String.Format("{0}{1}{2}", text1, spaces, val2))
        End Sub
        Private Sub WriteElement(ByVal text1 As String, ByVal val2 As Int16)
            Dim space As Integer
            space = 24 - text1.Length
            If space < 1 Then space = 1
            Dim spaces As New string(CChar(" "), space)
            page.AppendLine(String.Format("{0}{1}{2}", text1, spaces, val2))
        End Sub
        Private Sub WriteElement(ByVal text1 As String, ByVal val2 As Integer)
            Dim space As Integer
            space = 24 - text1.Length
            If space < 1 Then space = 1
            Dim spaces As New string(CChar(" "), space)
            page.AppendLine(String.Format("{0}{1}{2}", text1, spaces, val2))
        End Sub

        ''' <summary>
        ''' Revision(0) is shown always, Revision(1) when PersonalityModuleConfigured is set and
        ''' Revision(3) when PowerMonitorModuleConfigured is set; a missing entry (a virtual setup
        ''' has none) shows empty. Detectors and relays are listed up to NumberOfDetectors and
        ''' NumberOfRelays, and default records are created where none exist.
        ''' </summary>
        Public Overrides Function WriteToText() As String
            page = New StringBuilder
            Dim revisionText = Function(i As Integer) If(i < HardwareRevision.Revision.Count, HardwareRevision.Revision(i), "")

            ' Continuation lines leave the label empty, so their text lines up under the values.
            Me.WriteElement("Configuration Report", "Generated at " & String.Format("{0:HH:mm:ss on dd MMM yyyy}", DateTime.Now))
            Me.WriteElement("", "For " & SystemName)

            Me.WriteLine()

            Me.WriteElement("System Configuration")
            Me.WriteElement("Serial Number",ConfiguredSerial)
            Me.WriteElement("Modbus Address",CStr(ModbusAddress))
            Me.WriteElement("Modules fitted", "Node Controller: " & revisionText(0))
            ' Module counts come from NumberOfInputModules and NumberOfOutputModules and carry
            ' their rounding.
            Me.WriteElement("", CStr(NumberOfInputModules) & " Quad Channel Modules")
            Me.WriteElement("", CStr(NumberOfOutputModules) & " Relay Modules")
            If PersonalityModuleConfigured Then
                Me.WriteElement("", "Display Module: " & revisionText(1))
            End If
            If PowerMonitorModuleConfigured Then
                Me.WriteElement("", "Power Monitoring Module: " & revisionText(3))
            End If
            Me.WriteElement("Internal Sounder", CStr(IIf(SounderDisabled, "Disabled", "Enabled")))
            Me.WriteElement("Local Buttons", CStr(IIf(DisableButtons, "Disabled", "Enabled")))
            Me.WriteElement("Alarm Jump", CStr(IIf(AlarmJumpEnabled, "Enabled", "Disabled")))
            Me.WriteLine()

            Me.WriteLine()


            For i As Integer = 1 To NumberOfDetectors
                ' Ensure the record exists
                if Me.DetectorData(i) Is Nothing Then _DetectorData(i - 1) = New DetectorData(Parent, i)

                Me.WriteElement("Detector configuration for Channel " & CStr(i))
                Me.WriteElement("Enabled",DetectorData(i).Enabled)
                If DetectorData(i).Enabled Then
                    Me.WriteElement("Name",DetectorData(i).Identity)
                    Me.WriteElement("Type", VortexEnums.VortexDetectorTypeString(DetectorData(i).Type))
                    Me.WriteElement("Range", VortexEnums.VortexRangeTypeString(DetectorData(i).Range))
                    Me.WriteElement("Unit", VortexEnums.VortexUnitTypeString(DetectorData(i).Unit))
                    Me.WriteElement("Zero Level",DetectorData(i).ZeroLevel)
                    Me.WriteElement("Zero Suppression",DetectorData(i).ZeroSuppression)
                    Me.WriteElement("Interpret Low",DetectorData(i).InterpretLow.ToString)
                    Me.WriteElement("Interpret High",DetectorData(i).InterpretHigh.ToString)
                    Me.WriteElement("Reset Time",DetectorData(i).ResetTime)
                    Me.WriteElement("Stabilisation Time",DetectorData(i).StabilisationTime)

                    ' Alarm levels print as the stored raw levels, not in engineering units.
                    Me.WriteElement("Alarm1 Level",DetectorData(i).Alarm1Level)
                    Me.WriteElement("Alarm1 Direction",CStr(IIf(DetectorData(i).Alarm1Rising, "Rising", "Falling")))

                    Me.WriteElement("Alarm2 Level",DetectorData(i).Alarm2Level)
                    Me.WriteElement("Alarm2 Direction",CStr(IIf(DetectorData(i).Alarm2Rising, "Rising", "Falling")))

                    Me.WriteElement("Alarm3 Level",DetectorData(i).Alarm3Level)
                    Me.WriteElement("Alarm3 Direction",CStr(IIf(DetectorData(i).Alarm3Rising, "Rising", "Falling")))

                    Me.WriteElement("Scale Factor",DetectorData(i).ScaleFactor)

                End If
                Me.WriteLine()
            Next i

            Me.WriteLine()

            For i As Integer = 1 To NumberOfRelays
                if Me.RelayData(i) Is Nothing Then _RelayData(i - 1) = New RelayData(Parent, i)
                Me.WriteElement("Relay configuration for Relay " & CStr(i))
                Me.WriteElement("Enabled",Me.RelayData(i).Enabled)
                If Me.RelayData(i).Enabled Then
                    Me.WriteElement("Name",Me.RelayData(i).Identity)
                    Me.WriteElement("Type",Me.RelayData(i).Type.ToString)
                    Me.WriteElement("OnDelay",Me.RelayData(i).OnDelay)
                    Me.WriteElement("OffDelay",Me.RelayData(i).OffDelay)
                    Me.WriteElement("Energisation",Me.RelayData(i).Energisation.ToString)
                    Me.WriteElement("VotesRequired",Me.RelayVoteCount(i))
                End If
                Me.WriteLine()
            Next i

            Return page.ToString
        End Function
#End Region

        Public Function ResetToDefaults() As Boolean
            Return False
        End Function

    End Class

    Public Class IdentificationData
        Inherits DeviceDataObject


#Region "Summary"
        ''' <summary>
        ''' Filled by ReadFromDevice from the revision list at register 2.
        ''' </summary>
        Public Property SoftwareIdentity As IdentityData
        Public Property BatteryRequiredLink As Boolean
        Public Property TimeSincePowerUp As UInt32
#End Region


        Public Sub New(par As Device)
            MyBase.new(par)
            Me.SoftwareIdentity = new IdentityData(par)
        End Sub

        Public Overrides Function ReadFromDatabase() As Boolean
            Return MyBase.ReadFromDatabase()
        End Function

        Public Overrides Function WriteToDatabase(Optional insert As Boolean = False) As Boolean
            Return MyBase.WriteToDatabase(insert)
        End Function

        ''' <summary>
        ''' Reads the identifier from 1–8, the software revisions at 2 and the serial from 33–40
        ''' into the parent. The manufacturer is a fixed string. Version is the first software
        ''' revision, so the panel must report at least one. A failed read returns False, with
        ''' earlier parent fields already set.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            If Not Me.Read(1, 8) Then Return False

            Me.Parent.Identifier = StringFromBytes(MBComms.ResultBytes, 0, 16, True)
            Me.Parent.Manufacturer = "Renriren"    ' There is no way to get MFN so we'll just force it
            ' Let's cheat and use the V_RL_HDW value as the version
            Me.SoftwareIdentity = New IdentityData(Parent, 2)
            Parent.Version = SoftwareIdentity.Revision(0)

            If Not Me.Read(33, 8) Then Return False
            Me.Parent.Serial = StringFromBytes(MBComms.ResultBytes, 0, 16, True)
            Return True
        End Function

        Public Overrides Function WriteToDevice(Optional sections As List(Of Integer) = Nothing, Optional thread As BackgroundWorker = Nothing) As Boolean
            Return MyBase.WriteToDevice(sections, thread)
        End Function
    End Class

    Public Class LoggingData
        Inherits DeviceDataObject

#Region "Accessors"
        ''' <summary>
        ''' Key of the Logs row that CreateNewLogEntry and FlushLogs pass to the database.
        ''' </summary>
        Public Property DBKey As Integer
        Public Event LogUpdated As EventHandler(Of LogUpdatedEventArgs)
        ''' <summary>
        ''' When set, it receives ReportProgress(0, event) for each event as the event is read.
        ''' </summary>
        Public Property CurrentThread As BackgroundWorker = Nothing
#End Region

#Region "Field Variables"

        ''' <summary>
        ''' Events from the last ReadFromDevice, in panel order; the list is cleared at the start of
        ''' each read.
        ''' </summary>
        Public Events As New List(Of VortexEvent)
        ''' <summary>
        ''' Checked after each record, so setting it from another thread ends ReadFromDevice early.
        ''' It is reset to False at the start of every read.
        ''' </summary>
        Public AbortRead As Boolean = False

#End Region

#Region "Constructor"
        Public Sub New(dev As Device)
            MyBase.new(dev)
        End Sub
#End Region


#Region "Comms Methods"
        ''' <summary>
        ''' Registers 7–8 give the seconds since power-up as a UInt32, and BaseTime is now minus
        ''' that. The first record is requested by writing 1 to 14000, later ones by writing 1 to
        ''' 14001, and each is read as 4 registers at 14002. A record whose time is all 0xFF ends
        ''' the log and, after at least one record, triggers FlushLogs. Setting AbortRead stops the
        ''' loop without flushing, so the events read so far stay only in Events.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            Dim ret As Boolean = False
            Dim reachedEOL As Boolean = False
            Dim newLog As Boolean = True
            Dim bytes() As Byte
            Events.Clear()

            AbortRead = False

            ' retrieve logs since last download
            If Not Me.Read(7, 2) Then Return False

            ' We need to know how long ago the last power up was
            Dim timeSincePowerUp As UInt32 = UInt32FromBytes(MBComms.ResultBytes, 0)
            ' Power-up time on the computer's clock; 3600 seconds since power-up puts it one hour
            ' before now.
            Dim BaseTime As Date = Date.Now.AddSeconds( timeSincePowerUp * - 1)

            Do
                ' Writing 1 to 14000 starts again at the first record, and writing 1 to 14001
                ' steps to the next one.
                If Not Me.Write(If(newLog, 14000, 14001), 1, ModbusComms.IntegerType.Int16) Then Return False

                If not me.Read(14002, 4) then return false

                bytes = MBComms.ResultBytes

                ' If we are reading a new log then modify this one to add in the 4 bytes required for the basetime for reconstruction
                If newLog Then
                    ' Once patched, the first record is built on CalcDate(0), so its Time is the
                    ' power-up time. Later records are built on BaseTime and add their own
                    ' seconds.
                    AddUInt32ToArray(bytes, 0, CalcSecs(BaseTime), False)
                End If

                Dim evt As New VortexEvent(bytes, If(newLog, CalcDate(0), BaseTime))
                reachedEOL = evt.EOL

                If Not reachedEOL Then
                    Events.Add(evt)
                    CurrentThread?.ReportProgress(0, evt)
                    newLog = False
                Else
                    ' An empty log counts as success; otherwise the result is whatever FlushLogs
                    ' returns.
                    ret = Events.Count = 0 OrElse FlushLogs()
                End If

            Loop While Not (reachedEOL Or AbortRead)

            Return ret
        End Function
#End Region

#Region "Database Methods"
        ''' <summary>
        ''' Stores Events as a new log. Each event becomes one LogData row holding its GetDBString
        ''' text. The Logs row then gets Verify, the CRC of all those strings joined, and FirstLog,
        ''' the first event's time in CalcSecs form. A log that is already stored returns False
        ''' without writing anything.
        ''' </summary>
        Private Function FlushLogs() As Boolean
            Dim ret As Boolean = False

            ' A log already stored (this panel, same events and check value) is not stored again. Its first
            ' event, the power-up separator, is the same after a Clear, so the check value tells the logs apart;
            ' a power-up given to the second may shift all times of a log read again by up to 2 s.
            For shift As Integer = -2 To 2
                ' Rebuilds each event with its times moved by shift seconds and takes the CRC of
                ' the joined database strings, the same form that Verify is computed from.
                Dim crc = GetCRC(ASCIIEncoding.ASCII.GetBytes(String.Concat(Events.Select(Function(e, i) New VortexEvent(e.Raw, If(i = 0, CalcDate(0), Events.First.Time).AddSeconds(shift)).GetDBString()))))
                If DBComms.LogsExist(DeviceType.Vortex, Me.Parent.Serial, CalcSecs(Events.First.Time) + shift, 0, Events.Count, crc) Then Return ret
            Next

            Dim sb As New StringBuilder
            Dim dbLines As New List(Of String)

            For Each nevt As VortexEvent In Events
                dbLines.Add(nevt.GetDBString)
            Next

            ' Don't do collision avoidance, it only happens once every 50 days
            CreateNewLogEntry()

            Dim writeObj As New List(Of List(Of DatabaseComms.ReadWriteObject))
            For Each ndbline As String In dbLines
                Dim nWriteObj As New List(Of DatabaseComms.ReadWriteObject)
                ' Every row is keyed to the DBKey of the Logs entry.
                nWriteObj.Add(New DatabaseComms.ReadWriteObject("LogKey", DBKey, DatabaseComms.ReadWriteObject.FieldType.Unknown))
                nWriteObj.Add(New DatabaseComms.ReadWriteObject("Raw", ndbline, DatabaseComms.ReadWriteObject.FieldType.String))
                sb.Append(ndbline)
                writeObj.Add(nWriteObj)
            Next


            ' All rows go in one WriteMultiValuesToTable call; a failure returns before the Logs
            ' row is updated.
            If DBComms.WriteMultiValuesToTable("LogData", writeObj) <> DatabaseComms.DatabaseResult.Success Then Return False

            ' Update the log entry
            Dim blob As Byte() = ASCIIEncoding.ASCII.GetBytes(sb.ToString)
            Dim data As New List(Of DatabaseComms.ReadWriteObject)
            data.Add(New DatabaseComms.ReadWriteObject("Verify", GetCRC(blob), DatabaseComms.ReadWriteObject.FieldType.Unknown))
            data.Add(New DatabaseComms.ReadWriteObject("FirstLog", CalcSecs(Events.First.Time), DatabaseComms.ReadWriteObject.FieldType.Unknown))

            ret = (DBComms.WriteValuesToTable("Logs", data, DBKey, False, "ID") = DatabaseComms.DatabaseResult.Success)

            Return ret
        End Function
        ''' <summary>
        ''' Inserts the Logs row for this panel: device type, serial, an empty unit, the retrieval
        ''' time in CalcSecs form and Type 0.
        ''' </summary>
        Private Function CreateNewLogEntry() As Boolean
            Dim ret As Boolean = False

            Dim data As New List(Of DatabaseComms.ReadWriteObject)
            data.Add(New DatabaseComms.ReadWriteObject("DeviceType", CInt(DeviceType.Vortex), DatabaseComms.ReadWriteObject.FieldType.Unknown))
            data.Add(New DatabaseComms.ReadWriteObject("DeviceSerial", Me.Parent.Serial, DatabaseComms.ReadWriteObject.FieldType.String))
            data.Add(New DatabaseComms.ReadWriteObject("DeviceUnit", "", DatabaseComms.ReadWriteObject.FieldType.String))
            data.Add(New DatabaseComms.ReadWriteObject("RetrieveTime", CalcSecs(DateTime.Now), DatabaseComms.ReadWriteObject.FieldType.Unknown))
            data.Add(New DatabaseComms.ReadWriteObject("[Type]", 0, DatabaseComms.ReadWriteObject.FieldType.Unknown))

            DBComms.WriteValuesToTable("Logs", data, DBKey, True, "ID")

            Return ret
        End Function
#End Region

        ''' <summary>
        ''' Sends a date with the log clear command: month in byte 0, day in byte 1 and year modulo
        ''' 100 in byte 3, with byte 2 left at 0. When dt equals its default value, the current time
        ''' is used instead. It writes 1 to 14012, the 4 bytes to 14013 and 2 to 14012, then waits
        ''' half a second; any failed write returns False.
        ''' </summary>
        Public Function Clear(Optional ByVal dt As DateTime = #1/1/1970#) As Boolean
            If DateTime.Compare(dt, #1/1/1970#) = 0 Then dt = Now

            Dim bytes(3) As Byte

            AddByteToArray(bytes, 1, CByte(dt.Day))
            AddByteToArray(bytes, 0, CByte(dt.Month))
            AddByteToArray(bytes, 3, CByte(dt.Year Mod 100))

            If Not Me.Write(14012, 1, ModbusComms.IntegerType.Int16) then return false
            If not Me.Write(14013, bytes) Then Return False
            If Not Me.Write(14012, 2, ModbusComms.IntegerType.Int16) Then Return False
            Threading.Thread.Sleep(500)

            Return True

        End Function
        Public Class LogUpdatedEventArgs
            Inherits EventArgs

            Public LogEvent As VortexEvent

            Public Sub New(evt As VortexEvent) 
                LogEvent = evt
            End Sub
        End Class

        ''' <summary>
        ''' One 8-byte log record. Bytes 0–3 are seconds after BaseTime, byte 4 is the event type,
        ''' and bytes 5–7 depend on the type.
        ''' </summary>
        Public Class VortexEvent
            Public Raw As Byte()
            Private BaseTime As Date

            Private ReadOnly Property TimeInt As UInt32
                Get
                    Return UInt32FromBytes(Raw, 0)
                End Get
            End Property

            ''' <summary>
            ''' A time word with all bits set marks the end of the log.
            ''' </summary>
            Public ReadOnly Property EOL As Boolean
                Get
                    Return (TimeInt = UInt32.MaxValue)
                End Get
            End Property

            Public ReadOnly Property Time As DateTime
                Get
                    Return BaseTime.AddSeconds(TimeInt)
                End Get
            End Property
            Public ReadOnly Property ID As VortexEnums.VortexEventType
                Get
                    Return CType(Raw(4), VortexEnums.VortexEventType)
                End Get
            End Property

            ''' <summary>
            ''' AlarmState shows the alarm number from byte 6 and Set or Cleared from byte 7. Fault,
            ''' InhibitChannelAction and RelayOutputDrive use byte 6 for set or cleared. Types not
            ''' listed give an empty string.
            ''' </summary>
            Public ReadOnly Property EventString As String
                Get
                    Dim ret As String = ""
                    Select Case ID
                        Case VortexEnums.VortexEventType.AlarmState
                            ret = "Alarm " & Raw(6).ToString & " "
                            If Raw(7) = 0 Then
                                ret &= "Cleared"
                            Else
                                ret &= "Set"
                            End If
                        Case VortexEnums.VortexEventType.ChannelTestAction
                            ret = "Channel Test"
                        Case VortexEnums.VortexEventType.CommsAction
                            ret = "Comms Action"
                        Case VortexEnums.VortexEventType.Fault
                            If Raw(6) = 0 Then
                                ret = "Fault Cleared"
                            Else
                                ret = "Fault Set"
                            End If
                        Case VortexEnums.VortexEventType.FireDetectorOnline
                            ret = "Fire Detector Online"
                        Case VortexEnums.VortexEventType.FRAMUpdate
                            ret = "Configuration Updated"
                        Case VortexEnums.VortexEventType.InhibitChannelAction
                            If Raw(6) = 0 Then
                                ret = "Inhibit Cleared"
                            Else
                                ret = "Inhibit Set"
                            End If
                        Case VortexEnums.VortexEventType.AcceptResetAction
                            ret = "Accept / Reset"
                        Case VortexEnums.VortexEventType.PeakHoldButton
                            ret = "Peak Hold"
                        Case VortexEnums.VortexEventType.PowerSupplyEvent
                            ret = "Power Supply"
                        Case VortexEnums.VortexEventType.RelayOutputDrive
                            If Raw(6) = 0 Then
                                ret = "Relay Not Driven"
                            Else
                                ret = "Relay Driven"
                            End If
                        Case VortexEnums.VortexEventType.SecurityLevelChange
                            ret = "Security Level Changed"
                    End Select

                    Return ret
                End Get
            End Property

            ''' <summary>
            ''' For the listed types, byte 5 names the detector or relay. For Fault, byte 7 names a
            ''' detector only when it is 1 to 12.
            ''' </summary>
            Public ReadOnly Property ChannelString As String
                Get
                    Dim ret As String = ""
                    Select Case ID
                        Case VortexEnums.VortexEventType.AlarmState, VortexEnums.VortexEventType.FireDetectorOnline, VortexEnums.VortexEventType.ChannelTestAction, VortexEnums.VortexEventType.InhibitChannelAction
                            ret = "Detector " & Raw(5).ToString
                        Case VortexEnums.VortexEventType.RelayOutputDrive
                            ret = "Relay " & Raw(5).ToString
                        Case VortexEnums.VortexEventType.Fault
                            If Raw(7) >= 1 And Raw(7) <= 12 Then
                                ' Just like all detector channels, only this time the detection uses byte 8
                                ret = "Detector " & Raw(7).ToString
                            End If
                    End Select

                    Return ret
                End Get
            End Property

            ''' <summary>
            ''' Fault and PowerSupplyEvent decode byte 5, and ChannelTestAction decodes byte 6.
            ''' ServiceEvent builds a date from year 2000 + byte 7, month byte 6 and day byte 5, and
            ''' an impossible date shows as Unknown.
            ''' </summary>
            Public ReadOnly Property DataString As  String
                Get
                    Dim ret As String = ""
                    Select Case ID
                        Case VortexEnums.VortexEventType.Fault
                            ret = CType(Raw(5), VortexEnums.VortexEventFault).ToString
                        Case VortexEnums.VortexEventType.ChannelTestAction
                            ret = CType(Raw(6), VortexEnums.VortexEventChannelAction).ToString
                        Case VortexEnums.VortexEventType.PowerSupplyEvent
                            ret = CType(Raw(5), VortexEnums.VortexBatteryStatus).ToString
                        Case VortexEnums.VortexEventType.ServiceEvent
                            Dim servicedate As String = "Unknown"
                            Try
                                servicedate = New DateTime(2000 + Raw(7), Raw(6), Raw(5)).ToString("dd/MMM/yyyy")
                            Catch ex As Exception
                            End Try

                            ret = "Last Service: " & servicedate

                    End Select

                    Return ret
                End Get
            End Property

            ''' <summary>
            ''' Raw holds the caller's array itself, so the first record's time bytes patched in
            ''' ReadFromDevice are what Time reads.
            ''' </summary>
            Public Sub New(ByVal rawData() As Byte, ByVal startTime As DateTime) 
                Me.Raw = rawData
                Me.BaseTime = startTime
            End Sub

            ''' <summary>
            ''' Get the raw data in the veq bytearray
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Function GetDBString() As String 
                ' Produces 8 comma-separated decimal bytes. The first four are the event's
                ' absolute time from CalcSecs with each pair of bytes swapped, so a buffer of
                ' 10,20,30,40 becomes 20,10,40,30. Raw bytes 4–7 follow. FlushLogs stores this
                ' text and hashes it.
                Dim ret(7) As Byte
                Dim bytes(3) As Byte
                AddUInt32ToArray(bytes, 0, CalcSecs(Time), False)

                ' first the 4 time bytes in endian order
                For i As Integer = 0 To 3
                    ret(i) = bytes( If(i Mod 2 = 0, i + 1, i - 1))
                Next

                For i As Integer = 4 To 7
                    ret(i) = Raw(i)
                Next

                Return String.Join(",", ret)

            End Function
        End Class
    End Class

    Public Class OperationalData
        Inherits Device.OperationalData

#Region "Accessors"
        Public Property ProdTestStatus As VortexEnums.VortexProdTestStatus
        Public Property SystemStatus As VortexEnums.VortexSystemStatus
        Public Property BatteryStatus As VortexEnums.VortexBatteryStatus
        Public Property SounderInhibit As Boolean
        Public Property FaultInhibit As Boolean
        Public Property LastServiceDate As Date
        ''' <summary>
        ''' Channels 1–8 use the base class storage and channels 9–12 the local four-slot arrays, so
        ''' channel 9 is _Value(0) and channel 12 is _Value(3). The same split applies to RawGas and
        ''' MaxValue.
        ''' </summary>
        Default Public Overloads Property Value(ByVal idx As Integer) As Short
            Get
                If idx <= 8 Then
                    Return CType(MyBase.Value(idx), Short)
                Else
                    Return CType(_Value(idx - 9), Short)
                End If
            End Get
            Set(value As Short)
                If idx <= 8 Then
                    MyBase.Value(idx) = value
                Else
                    _Value(idx - 9) = value
                End If
            End Set
        End Property
        Public Overloads Property RawGas(ByVal idx As Integer) As Short
            Get
                If idx <= 8 Then
                    Return MyBase.RawGas(idx)
                Else
                    Return _RawGas(idx - 9)
                End If
            End Get
            Set(value As Short)
                If idx <= 8 Then
                    MyBase.RawGas(idx) = value
                Else
                    _RawGas(idx - 9) = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Status and Inhibit are held locally for all 12 channels, 1-based.
        ''' </summary>
        Public Property Status(ByVal idx As Integer) As Short
            Get
                Return _Status(idx - 1)
            End Get
            Set(value As Short)
                _Status(idx - 1) = value
            End Set
        End Property
        Public Overloads Property MaxValue(ByVal idx As Integer) As Short
            Get
                If idx <= 8 Then
                    Return CType(MyBase.MaxValue(idx), Short)
                Else
                    Return _MaxValue(idx - 9)
                End If
            End Get
            Set(value As Short)
                If idx <= 8 Then
                    MyBase.MaxValue(idx) = value
                Else
                    _MaxValue(idx - 9) = value
                End If
            End Set
        End Property
        Public Property Inhibit(ByVal idx As Integer) As Short
            Get
                ' Inhibit is stored as a Boolean, so any non-zero value written becomes True and
                ' reads back as -1.
                Return CType(_Inhibit(idx - 1), Short)
            End Get
            Set(value As Short)
                _Inhibit(idx - 1) = value
            End Set
        End Property
#End Region

#Region "Field Variables"
        ' Gas values
        Private _Value(3) As Single
        Private _RawGas(3) As Short
        Private _Status(11) As Short
        Private _MaxValue(3) As Short
        Private _Inhibit(11) As Boolean
#End Region

#Region "Constructor"
        Public Sub New(par As Device)
            MyBase.new(par)

        End Sub

#End Region

#Region "Comms Methods"
        ''' <summary>
        ''' Reads the system words from 11–13, the inhibit flags from 17–18, the service date from
        ''' 14013 and five words per channel. The first failed read returns False, with earlier
        ''' values already updated.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            If Not Me.Read(11, 3) Then Return False

            Dim bytes() As Byte = Me.MBComms.ResultBytes

            Me.ProdTestStatus = CType(Int16FromBytes(bytes, 0), VortexEnums.VortexProdTestStatus)
            Me.SystemStatus = CType(Int16FromBytes(bytes, 2), VortexEnums.VortexSystemStatus)
            Me.BatteryStatus = CType(Int16FromBytes(bytes, 4), VortexEnums.VortexBatteryStatus)

            If not Me.Read(17, 2) Then Return False

            bytes = Me.MBComms.ResultBytes

            Me.FaultInhibit = (Int16FromBytes(bytes, 0) <> 0)
            Me.SounderInhibit = (Int16FromBytes(bytes, 2) <> 0)

            ' Get service date after inhibits to force new device start
            If Not Me.Read(14013, 2) Then Return False

            bytes = Me.MBComms.ResultBytes

            Try
                ' Bytes 0, 1 and 2 give the day, the month and the year after 2000. An impossible
                ' date falls back to a fixed placeholder date.
                Me.LastServiceDate = New Date(2000 + bytes(2), bytes(1), bytes(0))
            Catch ex As Exception
                Me.LastServiceDate = #1/1/1900#
            End Try

            ' Now go round each channel and grab the remaining data
            For idx As Integer = 1 To 12
                ' Channel blocks are 10 registers apart from 3000 and hold value, status,
                ' MaxValue, raw reading and inhibit in that order. Channel 4 reads 3030–3034.
                Dim dataAddress As Integer = 3000 + ((idx - 1) * 10)

                If not Me.Read(dataAddress, 5) Then Return False

                bytes = Me.MBComms.ResultBytes

                    
                ' Value goes through the default property, so channels 9 onward land in the local
                ' arrays.
                Me.Value(idx) = Int16FromBytes(bytes, 0)
                Me.Status(idx) = Int16FromBytes(bytes, 2)
                Me.MaxValue(idx) = Int16FromBytes(bytes, 4)
                Me.RawGas(idx) = Int16FromBytes(bytes, 6)
                Me.Inhibit(idx) = Int16FromBytes(bytes, 8)
            Next
            Return True
        End Function
#End Region

    End Class
#End Region

End Class
