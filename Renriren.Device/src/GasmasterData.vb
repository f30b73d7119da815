Imports System.ComponentModel
Imports System.Globalization
Imports System.Text

Partial Public Class Gasmaster

    ''' <summary> The live readings and status words of a Gasmaster (registers 100 to 159) </summary>
    Public Shadows Class OperationalData
        Inherits Device.OperationalData

        Private ReadOnly _ChannelStatus(Channels - 1) As GasmasterChannelStatus

        ''' <summary> Seconds since the panel powered up </summary>
        Public Property UpTime As UInteger
        Public Property Status As GasmasterDeviceStatus
        ''' <summary> The warning and fault words: bit n set = member n of GasmasterWarning1 and so on </summary>
        Public Property Warning1 As UInteger
        Public Property Warning2 As UInteger
        Public Property Fault1 As UInteger
        Public Property Fault2 As UInteger

        ''' <summary> Status flags of a channel; idx is 0-based, 0 to 3 </summary>
        Public Property ChannelStatus(idx As Integer) As GasmasterChannelStatus
            Get
                Return _ChannelStatus(idx)
            End Get
            Set(value As GasmasterChannelStatus)
                _ChannelStatus(idx) = value
            End Set
        End Property

        Public Sub New(dev As Device)
            MyBase.New(dev)
        End Sub

        ''' <summary>
        ''' One read of the live block: up time, status words, then Value, ChannelStatus and RawGas of
        ''' channels 1 to 4.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            If Not Read(RegLive, LiveCount) Then Return False
            Dim bytes = MBComms.ResultBytes

            UpTime = UInt32FromBytes(bytes, 0)
            Status = UInt16FromBytes(bytes, 4)
            Warning1 = UInt32FromBytes(bytes, 6)
            Warning2 = UInt32FromBytes(bytes, 10)
            Fault1 = UInt32FromBytes(bytes, 14)
            Fault2 = UInt32FromBytes(bytes, 18)

            For n As Integer = 1 To Channels
                Dim offset = (RegChannelLive - RegLive + (n - 1) * ChannelLiveStride) * 2
                Value(n) = FloatFromBytes(bytes, offset)
                ChannelStatus(n - 1) = UInt16FromBytes(bytes, offset + 4)
                RawGas(n) = Int16FromBytes(bytes, offset + 6)
            Next
            Return True
        End Function
    End Class

    ''' <summary> The event log of a Gasmaster (registers 800 to 806) </summary>
    Public Class LoggingData
        Inherits DeviceDataObject

        ''' <summary> Set while a read runs to stop it after the current event </summary>
        Public Property ReadCancelFlag As Boolean
        ''' <summary> Key of the Logs row the last complete read was stored under </summary>
        Public Property DBKey As Integer

        Private ReadOnly Events As New List(Of GasmasterEvent)

        Public Sub New(dev As Device)
            MyBase.New(dev)
        End Sub

        ''' <summary>
        ''' Reads the log from the oldest event on. Each event is reported through worker with
        ''' ProgressPercentage 0 and the GasmasterEvent as UserState; the end is reported with 100.
        ''' A complete log is stored in the user database (Logs and LogData) unless already there. Cancelling through
        ''' ReadCancelFlag stops the read without storing it and gives False.
        ''' </summary>
        Public Function ReadFromDeviceThread(worker As BackgroundWorker) As Boolean
            ReadCancelFlag = False
            Events.Clear()

            ' Event times count from power-up, so now minus the up time turns them into dates.
            If Not Read(RegLive, 2) Then Return False
            Dim baseTime As Date = Now.AddSeconds(-CDbl(UInt32FromBytes(MBComms.ResultBytes, 0)))

            Dim command As Integer = 1
            Do
                If Not Write(RegEventControl, command, ModbusComms.IntegerType.Int16) Then Return False
                If Not Read(RegEvent, 6) Then Return False
                Dim evt As New GasmasterEvent(CType(MBComms.ResultBytes.Clone(), Byte()), baseTime)
                If evt.EOL Then Exit Do
                Events.Add(evt)
                worker?.ReportProgress(0, evt)
                command = 2
            Loop While Not ReadCancelFlag
            worker?.ReportProgress(100)

            If ReadCancelFlag Then Return False
            If Events.Count = 0 OrElse DBComms Is Nothing Then Return True
            Return FlushLogs()
        End Function

        ''' <summary>
        ''' A Logs row (Type 0, like the Vortex log) and one LogData row per event (its raw bytes as
        ''' comma-separated decimals); Verify is the CRC of those strings joined.
        ''' </summary>
        Private Function FlushLogs() As Boolean
            ' A log already stored (this panel, same first event, at least as many events) is not stored again.
            If DBComms.LogsExist(Parent.Type, Parent.Serial, CalcSecs(Events.First.CorrectedTime), 0, Events.Count) Then Return True
            Dim data As New List(Of DatabaseComms.ReadWriteObject)
            AddToDBList(data, "DeviceType", CInt(Parent.Type), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "DeviceSerial", Parent.Serial, DatabaseComms.ReadWriteObject.FieldType.String)
            AddToDBList(data, "DeviceUnit", "", DatabaseComms.ReadWriteObject.FieldType.String)
            AddToDBList(data, "RetrieveTime", CalcSecs(DateTime.Now), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "[Type]", 0, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Dim key As Object = 0
            If DBComms.WriteValuesToTable("Logs", data, key, True, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False
            DBKey = CInt(key)

            Dim sb As New StringBuilder
            Dim rows As New List(Of List(Of DatabaseComms.ReadWriteObject))
            For Each evt In Events
                Dim line = String.Join(Of Byte)(",", evt.Raw)
                sb.Append(line)
                rows.Add(New List(Of DatabaseComms.ReadWriteObject) From {
                    New DatabaseComms.ReadWriteObject("LogKey", DBKey, DatabaseComms.ReadWriteObject.FieldType.Unknown),
                    New DatabaseComms.ReadWriteObject("Raw", line, DatabaseComms.ReadWriteObject.FieldType.String)})
            Next
            If DBComms.WriteMultiValuesToTable("LogData", rows) <> DatabaseComms.DatabaseResult.Success Then Return False

            data = New List(Of DatabaseComms.ReadWriteObject)
            AddToDBList(data, "Verify", GetCRC(Encoding.ASCII.GetBytes(sb.ToString)), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "FirstLog", CalcSecs(Events.First.CorrectedTime), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            Return DBComms.WriteValuesToTable("Logs", data, key, False, "ID") = DatabaseComms.DatabaseResult.Success
        End Function
    End Class

    ''' <summary>
    ''' The calibration of the four channels: input zero and gain, and the analogue output trims. It
    ''' is backed up to and restored from a .gms file: root GasmasterCal, one section per channel
    ''' (Channel_1 to Channel_4) with the keys Zero, Gain, OutputZero and OutputSpan.
    ''' </summary>
    Public Class CalData
        Inherits XmlDocument

        Protected Overrides Property Directory As String
        Protected Overrides Property Extension As String
        Protected Overrides Property FileName As String
        Protected Overrides Property Root As String
        Protected Overrides Property Permissions As Boolean

        ''' <summary> Input zero of each channel (0-based), ADC counts </summary>
        Public Zero(Channels - 1) As Short
        ''' <summary> Input gain of each channel </summary>
        Public Gain(Channels - 1) As Single
        ''' <summary> Output trim at 4 mA, DAC counts </summary>
        Public OutputZero(Channels - 1) As Short
        ''' <summary> Output trim at 20 mA, DAC counts </summary>
        Public OutputSpan(Channels - 1) As Short

        Public Gasmaster As Gasmaster

        Public Sub New(dev As Gasmaster)
            Root = "GasmasterCal"
            Extension = "gms"
            Permissions = False
            Gasmaster = dev
        End Sub

#Region "File Methods"
        ''' <summary>
        ''' Loads the values of a file written by ToFile. False, with the values unchanged, when the
        ''' file is missing or lacks any of the values.
        ''' </summary>
        Public Function FromFile(filePath As String) As Boolean
            If Not IO.File.Exists(filePath) Then Return False
            SetPath(filePath)

            Dim z(Channels - 1) As Short, g(Channels - 1) As Single, oz(Channels - 1) As Short, os(Channels - 1) As Short
            For i As Integer = 0 To Channels - 1
                Dim section = "Channel_" & (i + 1).ToString
                Dim values = {GetSetting(section, "Zero", Nothing), GetSetting(section, "Gain", Nothing),
                              GetSetting(section, "OutputZero", Nothing), GetSetting(section, "OutputSpan", Nothing)}
                If values.Contains(Nothing) Then Return False
                z(i) = Short.Parse(CStr(values(0)), CultureInfo.InvariantCulture)
                g(i) = Single.Parse(CStr(values(1)), CultureInfo.InvariantCulture)
                oz(i) = Short.Parse(CStr(values(2)), CultureInfo.InvariantCulture)
                os(i) = Short.Parse(CStr(values(3)), CultureInfo.InvariantCulture)
            Next
            Zero = z
            Gain = g
            OutputZero = oz
            OutputSpan = os
            Return True
        End Function

        Public Function ToFile(filePath As String) As Boolean
            SetPath(filePath)
            For i As Integer = 0 To Channels - 1
                Dim section = "Channel_" & (i + 1).ToString
                SaveSetting(section, "Zero", Zero(i))
                SaveSetting(section, "Gain", Gain(i))
                SaveSetting(section, "OutputZero", OutputZero(i))
                SaveSetting(section, "OutputSpan", OutputSpan(i))
            Next
            Return True
        End Function

        ''' <summary> The file is Directory\FileName.gms; a ".gms" typed in the name is not doubled </summary>
        Private Sub SetPath(filePath As String)
            Dim fi As New IO.FileInfo(filePath)
            Directory = fi.DirectoryName
            FileName = fi.Name.Replace(".gms", "")
        End Sub
#End Region

#Region "Comms"
        ''' <summary> Reads the 5 calibration registers of each channel; the first failure gives False </summary>
        Public Function ReadFromDevice() As Boolean
            For i As Integer = 0 To Channels - 1
                If Not Gasmaster.Read(RegCal + i * CalStride, 5) Then Return False
                Dim bytes = Gasmaster.MBComms.ResultBytes
                Zero(i) = Int16FromBytes(bytes, 0)
                Gain(i) = FloatFromBytes(bytes, 2)
                OutputZero(i) = Int16FromBytes(bytes, 6)
                OutputSpan(i) = Int16FromBytes(bytes, 8)
            Next
            Return True
        End Function

        ''' <summary> Writes the 5 calibration registers of each channel; the first failure gives False </summary>
        Public Function WriteToDevice() As Boolean
            For i As Integer = 0 To Channels - 1
                Dim bytes(9) As Byte
                AddInt16ToArray(bytes, 0, Zero(i))
                GMAddFloatToArray(bytes, 2, Gain(i))
                AddInt16ToArray(bytes, 6, OutputZero(i))
                AddInt16ToArray(bytes, 8, OutputSpan(i))
                If Not Gasmaster.Write(RegCal + i * CalStride, bytes) Then Return False
            Next
            Return True
        End Function
#End Region
    End Class

    ''' <summary>
    ''' A display language of a Gasmaster: the language (section 3, registers from 600) or the OEM
    ''' strings (section 4, registers from 700), chosen by Address.
    ''' </summary>
    Public Shadows Class LanguageData
        Inherits Device.LanguageData

        ''' <summary> First register of the language block: 600 (language) or 700 (OEM strings) </summary>
        Public Property Address As Integer = RegLanguage

        ''' <summary> A language not yet bound to a panel (OEM strings read from a file) </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(dev As Device, address As Integer)
            MyBase.New(dev)
            Me.Address = address
        End Sub

        ''' <summary> lang itself when it is already bound to dev at address, otherwise a bound copy </summary>
        Friend Shared Function Bind(lang As Device.LanguageData, dev As Device, address As Integer) As LanguageData
            If lang Is Nothing Then Return Nothing
            Dim own = TryCast(lang, LanguageData)
            If own IsNot Nothing AndAlso own.Parent Is dev AndAlso own.Address = address Then Return own
            Dim ret As New LanguageData(dev, address) With {.Name = lang.Name}
            For Each s In lang.Strings
                ret.AddString(s.Key, s.Value)
            Next
            Return ret
        End Function

        ''' <summary> Reads the name of the language the panel holds </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            If Not Read(Address, 9) Then Return False
            Name = StringFromBytes(MBComms.ResultBytes, 0, 16, True)
            Return True
        End Function

        ''' <summary>
        ''' Sends name and string count (which starts a new language on the panel), then each string
        ''' as its id and up to 32 characters. Stops at the first failed write.
        ''' </summary>
        Public Overrides Function WriteToDevice(Optional sections As List(Of Integer) = Nothing, Optional thread As BackgroundWorker = Nothing) As Boolean
            Dim head(17) As Byte
            AddStringToArray(head, 0, Left(Name, 16), False)
            AddInt16ToArray(head, 16, CShort(Strings.Count))
            If Not Write(Address, head) Then Return False

            For Each s In Strings.OrderBy(Function(x) x.Key)
                Dim record(33) As Byte
                AddInt16ToArray(record, 0, CShort(s.Key))
                AddStringToArray(record, 2, s.Value, False)
                If Not Write(Address + 9, record) Then Return False
            Next
            Return True
        End Function
    End Class

End Class

''' <summary>
''' The settings of one Gasmaster channel (registers 300 + (n - 1) * 50, 40 registers; see
''' Gasmaster.vb). The pages set the enum properties straight from combo positions.
''' </summary>
Public Class GasmasterChannelData
    Public Property GasName As String
    Public Property Location As String = ""
    Public Property Type As GasmasterChannelType = GasmasterChannelType.DetSource
    Public Property Range As Single = 100.0F
    Public Property Unit As GasmasterUnitType = GasmasterUnitType.LEL
    Public Property InputScaleLimit As Single = 0.3F
    Public Property InterpretLow As GasmasterChannelFaultInterpret = GasmasterChannelFaultInterpret.AsFault
    Public Property ApplyZFS As GasmasterChannelZFS = GasmasterChannelZFS.Enabled
    ''' <summary> Seconds </summary>
    Public Property ResetTime As Integer
    ''' <summary> Seconds </summary>
    Public Property StabilisationTime As Integer = 30
    Public Property Alarm1On As Single = 20.0F
    ''' <summary> The level at which alarm 1 clears again </summary>
    Public Property Alarm1Off As Single = 18.0F
    Public Property Alarm1Direction As GasmasterChannelDirection = GasmasterChannelDirection.RisingAlarm
    Public Property Alarm1RelayType As GasmasterRelayType = GasmasterRelayType.NonLatching
    Public Property Alarm1RelayEnergisation As GasmasterRelayEnergisation = GasmasterRelayEnergisation.DeEnergised
    Public Property Alarm1Silent As GasmasterAlarmSilentType = GasmasterAlarmSilentType.AlarmAnnunciated
    Public Property Alarm2On As Single = 40.0F
    Public Property Alarm2Direction As GasmasterChannelDirection = GasmasterChannelDirection.RisingAlarm
    Public Property Alarm2RelayType As GasmasterRelayType = GasmasterRelayType.Latching
    Public Property Alarm2RelayEnergisation As GasmasterRelayEnergisation = GasmasterRelayEnergisation.DeEnergised

    Public Sub New(index As Integer)
        GasName = "Channel " & index.ToString
    End Sub

    ''' <summary> The 40 registers of the channel record </summary>
    Friend Function ToBytes() As Byte()
        Dim bytes(79) As Byte
        AddStringToArray(bytes, 0, Left(GasName, 16), False)
        AddStringToArray(bytes, 16, Left(Location, 16), False)
        Dim values() As Integer = {Type, Unit, InterpretLow, ApplyZFS, ResetTime, StabilisationTime, Alarm1Direction,
            Alarm1RelayType, Alarm1RelayEnergisation, Alarm1Silent, Alarm2Direction, Alarm2RelayType, Alarm2RelayEnergisation, 0}
        For i As Integer = 0 To values.Length - 1
            AddInt16ToArray(bytes, 32 + i * 2, CShort(values(i)))
        Next
        GMAddFloatToArray(bytes, 60, Range)
        GMAddFloatToArray(bytes, 64, InputScaleLimit)
        GMAddFloatToArray(bytes, 68, Alarm1On)
        GMAddFloatToArray(bytes, 72, Alarm1Off)
        GMAddFloatToArray(bytes, 76, Alarm2On)
        Return bytes
    End Function

    Friend Sub FromBytes(bytes() As Byte)
        GasName = StringFromBytes(bytes, 0, 16, True)
        Location = StringFromBytes(bytes, 16, 16, True)
        Type = Int16FromBytes(bytes, 32)
        Unit = Int16FromBytes(bytes, 34)
        InterpretLow = Int16FromBytes(bytes, 36)
        ApplyZFS = Int16FromBytes(bytes, 38)
        ResetTime = Int16FromBytes(bytes, 40)
        StabilisationTime = Int16FromBytes(bytes, 42)
        Alarm1Direction = Int16FromBytes(bytes, 44)
        Alarm1RelayType = Int16FromBytes(bytes, 46)
        Alarm1RelayEnergisation = Int16FromBytes(bytes, 48)
        Alarm1Silent = Int16FromBytes(bytes, 50)
        Alarm2Direction = Int16FromBytes(bytes, 52)
        Alarm2RelayType = Int16FromBytes(bytes, 54)
        Alarm2RelayEnergisation = Int16FromBytes(bytes, 56)
        Range = FloatFromBytes(bytes, 60)
        InputScaleLimit = FloatFromBytes(bytes, 64)
        Alarm1On = FloatFromBytes(bytes, 68)
        Alarm1Off = FloatFromBytes(bytes, 72)
        Alarm2On = FloatFromBytes(bytes, 76)
    End Sub

    ''' <summary> The columns of a Gasmaster_Channel row (apart from DeviceKey and Index) </summary>
    Friend Sub AddToDBList(list As List(Of DatabaseComms.ReadWriteObject))
        list.Add(New DatabaseComms.ReadWriteObject("GasName", GasName, DatabaseComms.ReadWriteObject.FieldType.String))
        list.Add(New DatabaseComms.ReadWriteObject("Location", Location, DatabaseComms.ReadWriteObject.FieldType.String))
        For Each kv In Fields()
            list.Add(New DatabaseComms.ReadWriteObject(kv.Key, kv.Value, DatabaseComms.ReadWriteObject.FieldType.Unknown))
        Next
    End Sub

    Friend Sub FromRow(row As DataRow)
        GasName = CStr(row("GasName"))
        Location = CStr(row("Location"))
        SetFields(Function(name) row(name))
    End Sub

    Friend Sub WriteToXML(doc As XmlDocument, section As String)
        doc.SaveSetting(section, "GasName", GasName)
        doc.SaveSetting(section, "Location", Location)
        For Each kv In Fields()
            doc.SaveSetting(section, kv.Key, kv.Value)
        Next
    End Sub

    Friend Sub ReadFromXML(doc As XmlDocument, section As String)
        GasName = CStr(doc.GetSetting(section, "GasName", ""))
        Location = CStr(doc.GetSetting(section, "Location", ""))
        SetFields(Function(name) Double.Parse(CStr(doc.GetSetting(section, name, "0")), CultureInfo.InvariantCulture))
    End Sub

    ''' <summary> The numeric settings by name: the database columns and the XML keys </summary>
    Private Function Fields() As List(Of KeyValuePair(Of String, Object))
        Return New List(Of KeyValuePair(Of String, Object)) From {
            New KeyValuePair(Of String, Object)("Type", CInt(Type)),
            New KeyValuePair(Of String, Object)("Range", Range),
            New KeyValuePair(Of String, Object)("Unit", CInt(Unit)),
            New KeyValuePair(Of String, Object)("InputScaleLimit", InputScaleLimit),
            New KeyValuePair(Of String, Object)("InterpretLow", CInt(InterpretLow)),
            New KeyValuePair(Of String, Object)("ApplyZFS", CInt(ApplyZFS)),
            New KeyValuePair(Of String, Object)("ResetTime", ResetTime),
            New KeyValuePair(Of String, Object)("StabilisationTime", StabilisationTime),
            New KeyValuePair(Of String, Object)("Alarm1On", Alarm1On),
            New KeyValuePair(Of String, Object)("Alarm1Off", Alarm1Off),
            New KeyValuePair(Of String, Object)("Alarm1Direction", CInt(Alarm1Direction)),
            New KeyValuePair(Of String, Object)("Alarm1RelayType", CInt(Alarm1RelayType)),
            New KeyValuePair(Of String, Object)("Alarm1RelayEnergisation", CInt(Alarm1RelayEnergisation)),
            New KeyValuePair(Of String, Object)("Alarm1Silent", CInt(Alarm1Silent)),
            New KeyValuePair(Of String, Object)("Alarm2On", Alarm2On),
            New KeyValuePair(Of String, Object)("Alarm2Direction", CInt(Alarm2Direction)),
            New KeyValuePair(Of String, Object)("Alarm2RelayType", CInt(Alarm2RelayType)),
            New KeyValuePair(Of String, Object)("Alarm2RelayEnergisation", CInt(Alarm2RelayEnergisation))}
    End Function

    ''' <summary> Sets the numeric settings from value(name), name as in Fields </summary>
    Private Sub SetFields(value As Func(Of String, Object))
        Type = CInt(value("Type"))
        Range = CSng(value("Range"))
        Unit = CInt(value("Unit"))
        InputScaleLimit = CSng(value("InputScaleLimit"))
        InterpretLow = CInt(value("InterpretLow"))
        ApplyZFS = CInt(value("ApplyZFS"))
        ResetTime = CInt(value("ResetTime"))
        StabilisationTime = CInt(value("StabilisationTime"))
        Alarm1On = CSng(value("Alarm1On"))
        Alarm1Off = CSng(value("Alarm1Off"))
        Alarm1Direction = CInt(value("Alarm1Direction"))
        Alarm1RelayType = CInt(value("Alarm1RelayType"))
        Alarm1RelayEnergisation = CInt(value("Alarm1RelayEnergisation"))
        Alarm1Silent = CInt(value("Alarm1Silent"))
        Alarm2On = CSng(value("Alarm2On"))
        Alarm2Direction = CInt(value("Alarm2Direction"))
        Alarm2RelayType = CInt(value("Alarm2RelayType"))
        Alarm2RelayEnergisation = CInt(value("Alarm2RelayEnergisation"))
    End Sub
End Class

''' <summary>
''' One record of a Gasmaster event log: 12 bytes (registers 801 to 806, see Gasmaster.vb).
''' </summary>
Public Class GasmasterEvent
    Public Raw As Byte()
    Private ReadOnly BaseTime As Date

    ''' <summary> baseTime is when the panel powered up, which the event times count from </summary>
    Public Sub New(rawData() As Byte, baseTime As Date)
        Raw = rawData
        Me.BaseTime = baseTime
    End Sub

    ''' <summary> Seconds from power-up </summary>
    Private ReadOnly Property TimeInt As UInteger
        Get
            Return UInt32FromBytes(Raw, 0)
        End Get
    End Property

    ''' <summary> The record after the last event </summary>
    Public ReadOnly Property EOL As Boolean
        Get
            Return TimeInt = UInteger.MaxValue
        End Get
    End Property

    ''' <summary> The event's date on the PC's clock </summary>
    Public ReadOnly Property CorrectedTime As Date
        Get
            Return BaseTime.AddSeconds(TimeInt)
        End Get
    End Property

    Public ReadOnly Property EventID As GasmasterEventID
        Get
            Return UInt16FromBytes(Raw, 4)
        End Get
    End Property

    ''' <summary> A GasmasterEventChannel or, for PowerStatus, a GasmasterEventPower </summary>
    Public ReadOnly Property EventData As Integer
        Get
            Return UInt16FromBytes(Raw, 6)
        End Get
    End Property

    ''' <summary> The data bytes as a number: a status bit, or a date (CalcSecs) for ServiceEvent </summary>
    Public ReadOnly Property DataUInt32 As UInteger
        Get
            Return UInt32FromBytes(Raw, 8)
        End Get
    End Property

    ''' <summary> The data bytes as a level: the reading when an alarm clears, or a voltage </summary>
    Public ReadOnly Property DataFloat As Single
        Get
            Return FloatFromBytes(Raw, 8)
        End Get
    End Property
End Class
