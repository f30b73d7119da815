' Defines fixed-size byte layouts for a gas monitor's alarms, channels, relays, system settings,
' log records and calibration. Each layout has a parsing constructor and a ToBytes that writes the
' same offsets back. ConfigurationData owns one GMData and one CalData and moves them between the
' device, the database and XML files. ReadFromDevice splits a single ConfigGet reply into
' configuration then calibration bytes and checks each with an XOR checksum seeded with &HAA.
' WriteToDevice sends the selected sections under a ConfigSet lock, and the database and XML
' routines map the same fields to named columns or settings one relay and channel at a time.
Imports System.Threading
Imports System.ComponentModel

Partial Public Class GasMonitor
    ''' <summary> Class to represent the GasMonitor Alarms </summary>
    Public Class AlarmData
        ''' <summary> Array of AlarmTypes </summary>
        Public Level() As AlarmType

        ''' <summary>
        ''' Default thresholds step by 10 per level: 10, 20 and 30 for levels 0, 1 and 2.
        ''' </summary>
        Public Sub New()
            ReDim Level(2)
            For i As Integer = 0 To 2
                Level(i) = New AlarmType
                Level(i).Threshold = (i + 1) * 10
            Next
        End Sub

        Public Sub New(ByVal bytes() As Byte)
            ReDim Level(2)
            For i As Integer = 0 To 2
                ' Level i is parsed from its own seven-byte slice at offset 7*i, so bytes must
                ' hold at least 21 bytes.
                Level(i) = New AlarmType(CropArray(bytes, AlarmType.Size * i, AlarmType.Size))
            Next
        End Sub

        ''' <summary>
        ''' Assigning to the function name inside the method makes that array the return value. Each
        ''' level's seven bytes are copied back to offset 7*i, matching the parsing constructor.
        ''' </summary>
        Public Function ToBytes() As Byte()
            ReDim ToBytes(Size - 1)
            For i As Integer = 0 To 2
                Level(i).ToBytes().CopyTo(ToBytes, i * AlarmType.Size)
            Next
        End Function


        ''' <summary> Returns the size of this objecct in Bytes </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' Three levels of seven bytes each: 21.
                Return AlarmType.Size * 3
            End Get
        End Property

    End Class

    ''' <summary> Class representing a Alarm</summary>
    Public Class AlarmType

        ''' <summary> Returns the size of this objecct in Bytes </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' Three flag bytes (rising, latching, relay polarity) followed by a four-byte
                ' Threshold float at offset 3.
                Return 7
            End Get
        End Property


        Public IsRising As Byte
        Public IsLatching As Byte
        Public RelayPolarity As Byte
        Public Threshold As Single


        Public Sub New()
            IsRising = 1
            IsLatching = 1
            RelayPolarity = 1
            Threshold = 0.0
        End Sub

        ''' <summary>
        ''' The defaults are overwritten at once by the first seven bytes of the slice, so a slice
        ''' shorter than seven bytes throws IndexOutOfRangeException.
        ''' </summary>
        Public Sub New(ByVal bytes() As Byte)
            IsRising = 1
            IsLatching = 1
            RelayPolarity = 1
            Threshold = 0.0

            IsRising = bytes(0)
            IsLatching = bytes(1)
            RelayPolarity = bytes(2)
            Threshold = FloatFromBytes(bytes, 3)
        End Sub

        ''' <summary>
        ''' Writes the same offsets the constructor reads: flags at 0 to 2, threshold at 3 to 6.
        ''' </summary>
        Public Function ToBytes() As Byte()
            ReDim ToBytes(Size - 1)
            GMAddByteToArray(ToBytes, 0, IsRising)
            GMAddByteToArray(ToBytes, 1, IsLatching)
            GMAddByteToArray(ToBytes, 2, RelayPolarity)
            GMAddFloatToArray(ToBytes, 3, Threshold)
        End Function



    End Class

    ''' <summary> Class to save the calibation data for the GasMon </summary>
    Public Class CalData
        Inherits XmlDocument

        ''' <summary>
        ''' Storage settings for the base settings file. Extension, Permissions and Root are fixed
        ''' in the constructors, and Directory and FileName are set from the path in FromFile and
        ''' ToFile.
        ''' </summary>
        Protected Overrides Property Directory() As String
        Protected Overrides Property Extension() As String
        Protected Overrides Property FileName() As String
        Protected Overrides Property Permissions() As Boolean
        Protected Overrides Property Root() As String

        ''' <summary> Array of Zeroes for all 16 channels </summary>
        Public Zero() As Int16

        ''' <summary> Array of Gains for all 16 channels </summary>
        Public Gain() As Single

        ''' <summary> Checksum of all calibration data </summary>
        Public Checksum As Byte


        Public Sub New()
            ReDim Zero(15)
            ReDim Gain(15)

            Extension = "gmc"
            Permissions = False
            Root = "GasMonitorCal"
            For i As Integer = 0 To 15
                Me.Zero(i) = 0
                Me.Gain(i) = 0
            Next i
            Checksum = 0
        End Sub

        ''' <summary>
        ''' Parses 16 records of six bytes each: an Int16 zero, then a float gain, with the checksum
        ''' in the 97th byte. Channel 3, for example, has its zero at bytes 18 and 19 and its gain
        ''' at 20 to 23.
        ''' </summary>
        Public Sub New(ByVal bytes() As Byte)
            ReDim Zero(16 - 1)
            ReDim Gain(16 - 1)

            Extension = "gmc"
            Permissions = False
            Root = "GasMonitorCal"
            For i As Integer = 0 To 15
                Zero(i) = Int16FromBytes(bytes, (2 + 4) * i)
                Gain(i) = FloatFromBytes(bytes, 2 + (2 + 4) * i)
            Next

            ' Last only points at the checksum when the slice is exactly Size bytes long.
            Checksum = bytes.Last
        End Sub

        Public Function ToBytes() As Byte()
            ' A VB array bound is an upper index, so this gives 97 elements (0 to 96). The final
            ' one holds the checksum.
            Dim bytes(16 * (2 + 4)) As Byte
            For i As Integer = 0 To 15
                GMAddInt16ToArray(bytes, i * (2 + 4), Zero(i))
                GMAddFloatToArray(bytes, 2 + i * (2 + 4), Gain(i))
            Next
            ' Writes the stored Checksum field as it is, without recomputing it. CalcChecksum
            ' skips this byte, so calling ToBytes from it does not loop on its own result.
            bytes(bytes.Length - 1) = Checksum
            Return bytes
        End Function

        ''' <summary>
        ''' Points the base document at the file's folder and bare name, then loads every channel's
        ''' zero and gain. Replace removes each ".gmc" occurrence anywhere in the name, not just a
        ''' trailing one. The return value says whether the stored checksum matches one recomputed
        ''' from the loaded values; the fields are loaded either way.
        ''' </summary>
        Public Function FromFile(ByVal filePath As String) As Boolean
            Dim file As New IO.FileInfo(filePath)
            Directory = file.DirectoryName
            FileName = file.Name().Replace(".gmc", "")

            '' Load the array with the values stored
            Dim vals(2 * 2 - 1) As Byte
            For i = 0 To 15
                ' Each gain is stored as the four bytes of its float, written as comma-separated
                ' numbers. A part that is not a number from 0 to 255 makes CByte throw.
                vals = CStr(GetSetting("Gain", "Value" & i.ToString(), "0,0,0,0")).Split(","c).Select(Function(x) CByte(x)).ToArray()
                Me.Zero(i) = GetSetting("Zero", "Value" & i.ToString(), 0)
                Me.Gain(i) = FloatFromBytes(vals, 0)
            Next

            Me.Checksum = GetSetting("Check", "Value", 0)

            ' The computed sum depends only on Zero and Gain, so an unedited file written by
            ' ToFile returns True.
            Return Me.Checksum = CalcChecksum()

        End Function

        ''' <summary>
        ''' Mirrors FromFile's layout: a Zero setting, a Gain setting holding the float's four
        ''' bytes, and a Check value. It always returns True.
        ''' </summary>
        Public Function ToFile(ByVal filePath As String) As Boolean
            Dim file As New IO.FileInfo(filePath)
            Directory = file.DirectoryName
            FileName = file.Name().Replace(".gmc", "")

            ' Four bytes, reused for each channel. GMAddFloatToArray rewrites the whole buffer
            ' each pass, so no bytes carry over between channels.
            Dim buf(-1 + 2 * 2) As Byte
            For i = 0 To 15
                GMAddFloatToArray(buf, 0, Me.Gain(i))
                SaveSetting("Zero", "Value" & i.ToString(), Me.Zero(i).ToString())
                SaveSetting("Gain", "Value" & i.ToString(), String.Join(Of Byte)(",", buf))
            Next

            ' Saves a freshly computed sum rather than the Checksum field, so the file is
            ' self-consistent even when Checksum is stale.
            SaveSetting("Check", "Value", CalcChecksum())

            Return True
        End Function

        ''' <summary> Calculates the simple checksum of the calidation data</summary>
        Private Function CalcChecksum() As Byte
            ' XORs bytes 0 to 95 into a seed of &HAA, excluding the trailing checksum byte. For
            ' example, with byte 0 equal to &H01 and the rest zero, the result is &HAB.
            Dim sum As Byte = &HAA
            Dim bytes As Byte() = ToBytes()
            For i As Integer = 0 To Size - 2
                sum = sum Xor bytes(i)
            Next
            Return sum
        End Function

        ''' <summary> Returns the size of this object in Bytes </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' 16 channels of six bytes each, plus one checksum byte: 97.
                Return 16 * (2 + 4) + 1
            End Get
        End Property

    End Class

    ''' <summary> Class reprsenting a Channel configuration </summary>
    Public Class ChData
        ''' <summary> Flag indicating if this channel is enabled or disabled </summary>
        Public Flag As Byte
        ''' <summary> Is this channel enabled for communicaiton </summary>
        Public ReadOnly Property Enabled() As Boolean
            Get
                Return Flag <> ChFlag.Disabled
            End Get
        End Property

        ''' <summary> Returns the byte length of this object </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' 49 bytes. Flag is at 0, Name at 1 to 5, Unit at 6 to 9, FaultRelaySense at 10,
                ' ZeroValue at 11, Span at 15, FullScale at 19, Alarms at 23 to 43, IsOxygen at 44
                ' and Dummy at 45 to 48.
                Return 11 + 4 + 4 + 4 + AlarmData.Size + 1 + 4
            End Get
        End Property

        ''' <summary> The name of this channel </summary>
        Public Name As String
        ''' <summary> The units of this channel </summary>
        Public Unit As String
        ''' <summary> Configuration of the FaultRelay for this channel </summary>
        Public FaultRelaySense As Byte   ''NO or NC
        ''' <summary> Base value of the channel (sets the minimum reading) </summary>
        Public ZeroValue As Single
        ''' <summary> How many units above the zero value is the span</summary>
        Public Span As Single
        ''' <summary> the top of the reading for this channel </summary>
        Public FullScale As Single
        ''' <summary> Alarm settings for this channel </summary>
        Public Alarms As AlarmData
        ''' <summary> Is this channel measuring Oyxgen or something else </summary>
        Public IsOxygen As Byte
        Public Dummy As Single

        Public Sub New()
            With Me
                Flag = &H0
                Name = "CH4"
                Unit = "LEL"
                FaultRelaySense = 1
                ZeroValue = 0.0
                Span = 100.0
                FullScale = 100.0
                Alarms = New AlarmData
                IsOxygen = 0
                Dummy = 0.0
            End With
        End Sub

        ''' <summary>
        ''' The defaults are set first and then overwritten field by field from a slice that must be
        ''' at least 49 bytes long.
        ''' </summary>
        Public Sub New(ByVal bytes() As Byte)
            With Me
                .Flag = 0
                .Name = "CH4"
                .Unit = "LEL"
                .FaultRelaySense = 1
                .ZeroValue = 0.0
                .Span = 100.0
                .FullScale = 100.0
                .Alarms = New AlarmData
                .IsOxygen = 0
                .Dummy = 0.0

                ' Alarm data starts after the three floats at offset 23 and runs for 21 bytes.
                Dim almData() As Byte = CropArray(bytes, 11 + 4 + 4 + 4, AlarmData.Size)
                .Flag = bytes(0)
                .Name = StringFromBytes(bytes, 1, 5)
                .Unit = StringFromBytes(bytes, 6, 4)
                .FaultRelaySense = bytes(11 - 1)
                .ZeroValue = FloatFromBytes(bytes, 11)
                .Span = FloatFromBytes(bytes, 11 + 4)
                .FullScale = FloatFromBytes(bytes, 11 + 4 + 4)
                .Alarms = New AlarmData(almData)
                .IsOxygen = bytes(11 + 4 + 4 + 4 + AlarmData.Size)
                .Dummy = FloatFromBytes(bytes, 11 + 4 + 4 + 4 + AlarmData.Size + 1)
            End With
            ' The device pads short names and units with NUL characters; text after the first NUL
            ' is dropped. For example, "CO" followed by three NULs becomes "CO".
            If Name.Contains(vbNullChar) Then Name = Name.Split(vbNullChar)(0)
            If Unit.Contains(vbNullChar) Then Unit = Unit.Split(vbNullChar)(0)
        End Sub

        ''' <summary>
        ''' Writes the same offsets the constructor reads. Name has five bytes and Unit four, and
        ''' Unit is written after Name.
        ''' </summary>
        Public Function ToBytes() As Byte()
            ReDim ToBytes(Size - 1)
            Dim almBytes() As Byte = Me.Alarms.ToBytes
            GMAddByteToArray(ToBytes, 0, Flag)
            GMAddStringToArray(ToBytes, 1, Name)
            GMAddStringToArray(ToBytes, 6, Unit)
            GMAddByteToArray(ToBytes, 11 - 1, FaultRelaySense)
            GMAddFloatToArray(ToBytes, 11, ZeroValue)
            GMAddFloatToArray(ToBytes, 11 + 4, Span)
            GMAddFloatToArray(ToBytes, 11 + 4 + 4, FullScale)
            almBytes.CopyTo(ToBytes, 11 + 4 + 4 + 4)
            GMAddByteToArray(ToBytes, 11 + 4 + 4 + 4 + AlarmData.Size, IsOxygen)
            GMAddFloatToArray(ToBytes, 11 + 4 + 4 + 4 + AlarmData.Size + 1, Dummy)
        End Function

    End Class

    ''' <summary> Class repsenting the GasMon data </summary>
    Public Class GMData
        ''' <summary> Array of ChData objects (i.e. configuration for all channels) </summary>
        Public ChannelData() As ChData
        ''' <summary> System configuration</summary>
        Public SystemData As SysData
        ''' <summary> Checksun of all config data </summary>
        Public Checksum As Byte

        ''' <summary> Get the byte length of this object </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' 312 system bytes, plus 16 channels of 49 bytes, plus one checksum byte: 1097. In
                ' the byte order, the channels come first.
                Return SysData.Size + (ChData.Size * 16) + 1
            End Get
        End Property

        Public Sub New()
            ReDim ChannelData(15)
            For i As Integer = 0 To 15
                ChannelData(i) = New ChData()
            Next
            SystemData = New SysData
            Checksum = 0
        End Sub

        ''' <summary>
        ''' The 16 channel blocks occupy bytes 0 to 783 and the system block 784 to 1095. The
        ''' checksum is taken from the final byte, so bytes must be exactly Size long for that to be
        ''' the checksum.
        ''' </summary>
        Public Sub New(ByVal bytes() As Byte)
            Dim idx As Integer = 0

            ReDim ChannelData(15)
            For i As Integer = 0 To 15
                ChannelData(i) = New ChData(CropArray(bytes, idx, ChData.Size))
                idx += ChData.Size
            Next
            SystemData = New SysData(CropArray(bytes, idx, SysData.Size))
            Checksum = bytes.Last
        End Sub

        ''' <summary>
        ''' Serializes in the same order the constructor parses. It also recomputes Checksum and
        ''' stores it in the field as well as in the last byte, so every call refreshes
        ''' Data.Checksum.
        ''' </summary>
        Public Function ToBytes() As Byte()
            Dim idx As Integer = 0
            Dim bytes(Size - 1) As Byte

            For i As Integer = 0 To 15
                ChannelData(i).ToBytes.CopyTo(bytes, idx)
                idx += ChData.Size
            Next i

            SystemData.ToBytes.CopyTo(bytes, idx)
            idx += SysData.Size

            ' Same sum as CalData: &HAA XORed with every byte except the last.
            Checksum = &HAA
            For i As Integer = 0 To Size - 2
                Checksum = Checksum Xor bytes(i)
            Next
            ' idx has reached 1096, the final index.
            GMAddByteToArray(bytes, idx, Checksum)
            Return bytes
        End Function

    End Class

    ''' <summary> Class representing one single log item </summary>
    Public Class LogData
        ''' <summary> Raw bytes as sent by the GasMon </summary>
        Public RawBytes() As Byte
        ''' <summary> Type of log this represents </summary>
        Public Type As LogType
        ''' <summary> Array of data from Modbus Registers, the length depends on the type</summary>
        Public Data() As Byte
        ''' <summary> Seconds since 01/01/1989 00:00:00 when began logging </summary>
        Public Time As UInteger

        ''' <summary> Time in a datetime format</summary>
        Public ReadOnly Property DateTime() As Date
            Get
                ' Time counts seconds from the fixed base date in this expression. For example,
                ' 3600 is one hour after it.
                Return #1/1/1989#.AddSeconds(Time)
            End Get
        End Property

        ''' <summary>
        ''' LogPoints and EndSequence are aliases that share the values of ChannelData and
        ''' SectionEnd, so a Select on either name matches the same packets.
        ''' </summary>
        Public Enum LogType
            Empty = &H0
            SectionEnd = &HFF
            EOL = &HF6
            ChannelData = &H10
            LogPoints = ChannelData
            EndSequence = SectionEnd
        End Enum

        ''' <summary> Gets the byte length of this object </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' One type byte followed by 16 data bytes: 17.
                Return 1 + 16
            End Get
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Data is bytes 1 to 16. Time is read from bytes 1 to 4, so it shares its bytes with the
        ''' start of Data.
        ''' </summary>
        Public Sub New(ByVal bytes() As Byte)
            RawBytes = bytes
            Type = CType(bytes(0), LogType)
            Data = CropArray(RawBytes, 1, 16)
            Time = UInt32FromBytes(bytes, 1)
        End Sub

    End Class

    ''' <summary> Class representing 1 on the 16 relay settings from the GasMon Sys Config data </summary>
    Public Class RelayData
        ''' <summary> Byte array of votes for this specific relay </summary>
        Public ChVote() As Byte
        ''' <summary> Number of votes required on this relay to trip </summary>
        Public VoteNum As Byte
        Public RelaySense As Byte

        ''' <summary> Returns the byte length of this object </summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' 16 channel vote bytes, then VoteNum at 16 and RelaySense at 17: 18.
                Return 18
            End Get
        End Property
        Public Sub New()
            ReDim ChVote(15)
            VoteNum = 1
            RelaySense = 1
            For i As Integer = 0 To 15
                ChVote(i) = 0
            Next
        End Sub

        ''' <summary>
        ''' The slice must hold at least 18 bytes; votes come from 0 to 15.
        ''' </summary>
        Public Sub New(bytes() As Byte)
            ReDim ChVote(15)
            VoteNum = 1
            RelaySense = 1
            For i As Integer = 0 To 15
                ChVote(i) = bytes(i)
            Next
            VoteNum = bytes(16)
            RelaySense = bytes(17)
        End Sub

        Public Function ToBytes() As Byte()
            ReDim ToBytes(Size - 1)
            For i As Integer = 0 To 15
                GMAddByteToArray(ToBytes, i, ChVote(i))
            Next
            GMAddByteToArray(ToBytes, 16, VoteNum)
            GMAddByteToArray(ToBytes, 17, RelaySense)
        End Function
    End Class

    ''' <summary> Class representing the system settings on the GasMon </summary>
    Public Class SysData
        ''' <summary> Default name for a GasMonitor Device </summary>
        Public Name As String = "GasMon01"
        ''' <summary> Sets the echoing of commands in in TIF Mode </summary>
        Public TifEcho As Byte = &H0
        ''' <summary> Number of seconds between readings </summary>
        Public LogPeriod As UInt32 = &H3C
        ''' <summary> 4 byte array representing the password used to access the GasMon features </summary>
        Public Password() As Byte
        ''' <summary> The Modbus address of thse GasMon </summary>
        Public Address As Byte
        Public CardType As Byte
        ''' <summary> Array of Relay setting for all relays</summary>
        Public Relay(15) As RelayData
        ''' <summary> Array of default Relay Polarity settings - one per channel </summary>
        Public DefaultRelayPolarity() As Byte
        ''' <summary> Get the byte length of this object</summary>
        Public Shared ReadOnly Property Size() As Integer
            Get
                ' A 20-byte header, then 16 relays of 18 bytes, then four polarity bytes: 312. The
                ' header holds Name (9 bytes), TifEcho (1), LogPeriod (4), Password (4), Address
                ' (1) and CardType (1).
                Return 20 + (RelayData.Size * 16) + 4
            End Get
        End Property

        ''' <summary>
        ''' Defaults to Name "GasMon01", LogPeriod 60, 16 default relays, password bytes 1, 2, 4 and
        ''' 8 (powers of two), and zero polarities.
        ''' </summary>
        Public Sub New()
            ReDim Password(4 - 1)
            ReDim DefaultRelayPolarity(4 - 1)
            With Me
                For i As Integer = 0 To 15
                    .Relay(i) = New RelayData()
                Next
                For i As Integer = 0 To 3
                    .Password(i) = Math.Pow(2, i)
                    .DefaultRelayPolarity(i) = 0
                Next
            End With

        End Sub

        ''' <summary>
        ''' Parses the 312-byte layout described at Size; bytes must be at least that long.
        ''' </summary>
        Public Sub New(ByVal bytes() As Byte)
            ReDim Password(4 - 1)
            ReDim DefaultRelayPolarity(4 - 1)
            With Me
                .Name = StringFromBytes(bytes, 0, 9, True)
                .TifEcho = bytes(9)
                .LogPeriod = UInt32FromBytes(bytes, 10)

                For i As Integer = 0 To 4 - 1
                    .Password(i) = bytes(14 + i)
                Next i

                .Address = bytes(18)
                .CardType = bytes(18 + 1)

                For i As Integer = 0 To 15
                    ' Relays are stored in reverse. The block at offset 20 becomes Relay(15), and
                    ' the block at 290 to 307 becomes Relay(0).
                    .Relay(15 - i) = New RelayData(CropArray(bytes, 20 + (i * RelayData.Size), RelayData.Size))
                Next i

                For i As Integer = 0 To 3
                    ' The polarity bytes start at 20 + 16 × 18 = 308, right after the last relay
                    ' block.
                    .DefaultRelayPolarity(i) = bytes(308 + i)
                Next i
            End With
        End Sub

        ''' <summary>
        ''' Writes the same offsets the constructor reads, including the reversed relay order, so
        ''' parsing then re-serializing gives the same bytes.
        ''' </summary>
        Public Function ToBytes() As Byte()
            ReDim ToBytes(Size - 1)
            GMAddStringToArray(ToBytes, 0, Name)
            GMAddByteToArray(ToBytes, 9, TifEcho)
            GMAddUInt32ToArray(ToBytes, 10, LogPeriod)
            For i As Integer = 0 To 4 - 1
                GMAddByteToArray(ToBytes, 14 + i, Password(i))
            Next
            GMAddByteToArray(ToBytes, 18, Address)
            GMAddByteToArray(ToBytes, 19, CardType)
            For i As Integer = 0 To 15
                ' 19 + 1 is the relay area's start at offset 20. Relay(15) goes first, matching
                ' the reversed parse.
                Relay(15 - i).ToBytes.CopyTo(ToBytes, 19 + 1 + (RelayData.Size * i))
            Next i
            For i As Integer = 0 To 3
                GMAddByteToArray(ToBytes, 308 + i, DefaultRelayPolarity(i))
            Next i
        End Function

    End Class

    ''' <summary>
    ''' Device configuration for a gas monitor. Data holds the system and channel settings; Cal
    ''' holds per-channel zero and gain.
    ''' </summary>
    Public Class ConfigurationData
        Inherits Device.ConfigurationData

        ''' <summary> GasMonitor Config Data Object</summary>
        Public Data As GasMonitor.GMData
        Public Cal As GasMonitor.CalData
        ''' <summary>
        ''' New address that WriteToDevice sends when the CommsAddress section is selected.
        ''' </summary>
        Public CommsAddress As Integer

        ''' <summary> Shortut link to the GasMonitorComms Object </summary>
        Private ReadOnly Property GMComms() As GasMonitorComms
            Get
                ' Casts Parent to GasMonitor, so the parent must be one and must have GMComms set
                ' up by InitComms.
                Return DirectCast(Parent, GasMonitor).GMComms
            End Get
        End Property

        Public Sub New(ByVal dev As Device)
            MyBase.New(dev)
            Me.Data = New GMData
            Me.Cal = New CalData
        End Sub

        ''' <summary>
        ''' Section numbers that callers put in the list passed to WriteToDevice.
        ''' </summary>
        Public Enum SectionID
            Configuration
            Calibration
            CommsAddress
            DateTime
        End Enum

        ''' <summary>
        ''' One ConfigGet reply carries the configuration (1097 bytes) followed by the calibration
        ''' (97 bytes). Each part is parsed first and then checked against its own &amp;HAA-seeded
        ''' XOR. Because Data and Cal are replaced before the check, a failed check still leaves the
        ''' rejected values in them. Serial, Manufacturer and Version are only set once both checks
        ''' pass.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            Dim cfgBytes() As Byte = Nothing
            Dim calBytes() As Byte = Nothing
            Parent.Identifier = "Gasmonitor+"
            If GMComms.Command(IMessage.Command.ConfigGet, Nothing, 1) = False Then
                Return False
            Else
                Dim rawdata As Byte() = GMComms.ResultData()
                cfgBytes = CropArray(rawdata, 0, GMData.Size)
                calBytes = CropArray(rawdata, GMData.Size, CalData.Size)

                ''Checksum tests
                Me.Data = New GMData(cfgBytes)
                Dim checksum As Byte = &HAA
                ' XORs every byte except the final checksum byte, the same rule GMData.ToBytes
                ' uses when writing.
                For i As Integer = 0 To cfgBytes.Count() - 2
                    checksum = (checksum) Xor (cfgBytes(i))
                Next

                If Me.Data.Checksum <> checksum Then
                    Return False ' checksum failure
                End If

                ' calibration
                Me.Cal = New CalData(calBytes)
                Dim calsum As Byte = &HAA
                For i As Integer = 0 To calBytes.Count() - 2
                    calsum = (calsum) Xor (calBytes(i))
                Next

                If Me.Cal.Checksum <> calsum Then
                    Return False ' checksum failure
                Else
                    ' The system name doubles as the device serial.
                    Parent.Serial = Me.Data.SystemData.Name
                    Parent.Manufacturer = "Renriren"
                    Parent.Version = " "
                End If

            End If
            Return True
        End Function

        ''' <summary>
        ''' SaveResult is advanced before each stage, so after a False return it names the stage
        ''' that failed. Configuration is written when sections is Nothing or contains it;
        ''' Calibration and CommsAddress only when listed. For example, passing only Calibration
        ''' skips the configuration write and the address change.
        ''' </summary>
        Public Overrides Function WriteToDevice(Optional ByVal sections As List(Of Integer) = Nothing, Optional ByVal thread As BackgroundWorker = Nothing) As Boolean
            Dim args() As Byte = Nothing
            Dim success As Boolean = False
            SaveResult = ResultCode.AccessFailure
            If GMComms.Command(IMessage.Command.Access, Parent.ModbusAddress) = False Then
                Return False
            Else
                GMComms.SetLock(GasMonMaster.Lock.ConfigSet)

                If IsNothing(sections) OrElse sections.Contains(SectionID.Configuration) Then
                    SaveResult = ResultCode.ConfigurationPrepFailure
                    ' ConfigSet prepares the device, then the full configuration block follows as
                    ' SpecialConfigData. ToBytes also refreshes Data.Checksum.
                    If GMComms.Command(IMessage.Command.ConfigSet, Nothing, 3) = True Then
                        GMComms.SleepTime = 0
                        SaveResult = ResultCode.ConfigurationWriteFailure
                        success = GMComms.Command(IMessage.Command.SpecialConfigData, Me.Data.ToBytes(), 1)
                    End If
                    ' SleepTime goes back to 500 whether or not ConfigSet succeeded.
                    GMComms.SleepTime = 500
                    If success = False Then
                        ' The lock is released before an early return, so a failed stage never
                        ' leaves it held.
                        GMComms.SetLock(GasMonMaster.Lock.None)
                        Return False
                    End If
                End If

                If sections IsNot Nothing AndAlso sections.Contains(SectionID.Calibration) Then
                    SaveResult = ResultCode.CalibrationPrepFailure
                    ' Resetting success stops an earlier successful configuration write from
                    ' masking a calibration failure.
                    success = False
                    System.Threading.Thread.Sleep(250)
                    ' 250 ms pauses surround SetCal, and SleepTime is lowered to 50 for the
                    ' calibration payload.
                    If GMComms.Command(IMessage.Command.SetCal, Nothing, 1) = True Then
                        System.Threading.Thread.Sleep(250)
                        GMComms.SleepTime = 50
                        SaveResult = ResultCode.CalibrationWriteFailure
                        success = GMComms.Command(IMessage.Command.SpecialCalData, Me.Cal.ToBytes(), 1)
                    End If

                    GMComms.SleepTime = 500
                    If success = False Then
                        GMComms.SetLock(GasMonMaster.Lock.None)
                        Return False
                    End If
                End If

                ' The lock is released before the address change, so AddressSet is sent without
                ' it.
                GMComms.SetLock(GasMonMaster.Lock.None)

                If sections IsNot Nothing AndAlso sections.Contains(SectionID.CommsAddress) Then
                    ReDim args(1 - 1)
                    ' One byte carries the new address. CByte throws OverflowException for any
                    ' value outside 0 to 255.
                    AddByteToArray(args, 0, CByte(CommsAddress))
                    SaveResult = ResultCode.AddressWriteFailure
                    If GMComms.Command(IMessage.Command.AddressSet, args, 1) = False Then
                        Return False
                    Else
                        ' The new address is recorded in Data and pushed to the parent after the
                        ' device accepts it.
                        Data.SystemData.Address = CommsAddress
                        Parent.ModbusAddress = CommsAddress
                    End If
                End If
                SaveResult = ResultCode.Success
            End If
            Return True
        End Function

        ''' <summary>
        ''' Loads from three tables keyed by the device key. The system row is found by ID; the
        ''' relay and channel rows by DeviceID. Parent and DBComms must already exist, otherwise
        ''' NullReferenceException is thrown before any query. The read stops with False at the
        ''' first query that does not succeed, leaving the fields read so far in place.
        ''' </summary>
        Public Overrides Function ReadFromDatabase() As Boolean
            If Parent Is Nothing Then
                Throw New NullReferenceException("Parent Device not initialised")
            ElseIf DBComms Is Nothing Then
                Throw New NullReferenceException("Database Comms not initialised")
            End If

            Dim tab As DataTable = Nothing

            If DBComms.GetValuesFromTable("GasMonitor_System", Parent.DeviceKey, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False
            tab = DBComms.DataTable()

            ' Address, card type and echo are not stored in the database, so they are reset to 0.
            Data.SystemData.Address = 0
            Data.SystemData.CardType = 0
            Data.SystemData.TifEcho = 0

            Data.SystemData.LogPeriod = tab.Rows(0).Item("LogPeriod")
            For i As Integer = 0 To 3
                ' Password and polarity are stored as digits joined with no separator and read
                ' back one character each. Defaults 1, 2, 4 and 8 round-trip as "1248", but a byte
                ' of 10 or more would be written as two characters.
                Data.SystemData.Password(i) = CInt(tab.Rows(0).Item("Password")(i).ToString())
                Data.SystemData.DefaultRelayPolarity(i) = CInt(tab.Rows(0).Item("DefaultRelayPolarity")(i).ToString())
            Next i

            If DBComms.GetValuesFromTable("GasMonitor_Relay", Parent.DeviceKey, "DeviceID") <> DatabaseComms.DatabaseResult.Success Then Return False
            tab = DBComms.DataTable()

            Dim colIndex As Integer
            For i As Integer = 0 To 15
                ' Exactly 16 rows are read, and fewer throws. The Index column, not the row order,
                ' picks the relay slot.
                colIndex = CInt(tab.Rows(i).Item("Index"))
                For j As Integer = 0 To 15
                    ' ChVote is read as a digit string, one character per channel, like Password.
                    Data.SystemData.Relay(colIndex).ChVote(j) = CInt(tab.Rows(i).Item("ChVote")(j).ToString())
                Next j
                Data.SystemData.Relay(colIndex).VoteNum = tab.Rows(i).Item("VoteNum")
                Data.SystemData.Relay(colIndex).RelaySense = tab.Rows(i).Item("RelaySense")
            Next i

            If DBComms.GetValuesFromTable("GasMonitor_Channel", Parent.DeviceKey, "DeviceID") <> DatabaseComms.DatabaseResult.Success Then Return False
            tab = DBComms.DataTable()
            For i As Integer = 0 To 15
                ' As with relays, Index places each row in the right channel slot.
                colIndex = CInt(tab.Rows(i).Item("Index"))

                Data.ChannelData(colIndex).Flag = tab.Rows(i).Item("Flag")
                Data.ChannelData(colIndex).FaultRelaySense = tab.Rows(i).Item("FaultRelaySense")
                Data.ChannelData(colIndex).FullScale = tab.Rows(i).Item("FullScale")
                ' The Type column holds IsOxygen.
                Data.ChannelData(colIndex).IsOxygen = tab.Rows(i).Item("Type")
                Data.ChannelData(colIndex).Name = tab.Rows(i).Item("Name")
                Data.ChannelData(colIndex).Span = tab.Rows(i).Item("Span")
                Data.ChannelData(colIndex).Unit = tab.Rows(i).Item("Unit")
                Data.ChannelData(colIndex).ZeroValue = tab.Rows(i).Item("ZeroValue")

                Dim almPrefix As String
                For almIndex As Integer = 0 To 2
                    ' Columns are named Alarm1 to Alarm3 followed by the field, e.g.
                    ' Alarm2Threshold for level index 1.
                    almPrefix = "Alarm" & (almIndex + 1).ToString()
                    Data.ChannelData(colIndex).Alarms.Level(almIndex).IsLatching = tab.Rows(i).Item(almPrefix & "Latching")
                    Data.ChannelData(colIndex).Alarms.Level(almIndex).IsRising = tab.Rows(i).Item(almPrefix & "Rising")
                    Data.ChannelData(colIndex).Alarms.Level(almIndex).RelayPolarity = tab.Rows(i).Item(almPrefix & "Relay")
                    Data.ChannelData(colIndex).Alarms.Level(almIndex).Threshold = tab.Rows(i).Item(almPrefix & "Threshold")
                Next almIndex
            Next i

            Return True

        End Function

        ''' <summary>
        ''' With insert, the key columns are added to the field list and 0 is passed as the record
        ''' key; otherwise DeviceKey selects the rows to update. It stops with False on the first
        ''' failed write, so tables written before that keep their new values.
        ''' </summary>
        Public Overrides Function WriteToDatabase(Optional ByVal insert As Boolean = False) As Boolean
            Dim fldList As New List(Of DatabaseComms.ReadWriteObject)
            If insert Then AddToDBList(fldList, "ID", Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.NumField)
            AddToDBList(fldList, "LogPeriod", Data.SystemData.LogPeriod, DatabaseComms.ReadWriteObject.FieldType.NumField)
            ' Bytes are joined with no separator, which is the digit-per-character form that
            ' ReadFromDatabase expects.
            AddToDBList(fldList, "[Password]", String.Join(Of Byte)("", Data.SystemData.Password), DatabaseComms.ReadWriteObject.FieldType.StringField)
            AddToDBList(fldList, "DefaultRelayPolarity", String.Join(Of Byte)("", Data.SystemData.DefaultRelayPolarity), DatabaseComms.ReadWriteObject.FieldType.StringField)
            If DBComms.WriteValuesToTable("GasMonitor_System", fldList, If(insert, 0, Parent.DeviceKey), insert, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False

            For i As Integer = 0 To 15
                fldList = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    AddToDBList(fldList, "DeviceID", Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.NumField)
                    AddToDBList(fldList, "[Index]", i, DatabaseComms.ReadWriteObject.FieldType.NumField)
                End If
                AddToDBList(fldList, "ChVote", String.Join(Of Byte)("", Data.SystemData.Relay(i).ChVote), DatabaseComms.ReadWriteObject.FieldType.StringField)
                AddToDBList(fldList, "VoteNum", Data.SystemData.Relay(i).VoteNum, DatabaseComms.ReadWriteObject.FieldType.NumField)
                AddToDBList(fldList, "RelaySense", Data.SystemData.Relay(i).RelaySense, DatabaseComms.ReadWriteObject.FieldType.NumField)
                ' For updates, the row is matched on its Index as well as the device. This text is
                ' passed where the system table passes just "ID".
                Dim where As String = "Index = " & i.ToString() & " AND DeviceID"
                If DBComms.WriteValuesToTable("GasMonitor_Relay", fldList, If(insert, 0, Parent.DeviceKey), insert, where) <> DatabaseComms.DatabaseResult.Success Then Return False
            Next i

            For i As Integer = 0 To 15
                fldList = New List(Of DatabaseComms.ReadWriteObject)
                If insert Then
                    AddToDBList(fldList, "DeviceID", Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.NumField)
                    AddToDBList(fldList, "[Index]", i, DatabaseComms.ReadWriteObject.FieldType.NumField)
                End If
                AddToDBList(fldList, "[Flag]", Data.ChannelData(i).Flag, DatabaseComms.ReadWriteObject.FieldType.NumField)
                AddToDBList(fldList, "FaultRelaySense", Data.ChannelData(i).FaultRelaySense, DatabaseComms.ReadWriteObject.FieldType.NumField)
                AddToDBList(fldList, "FullScale", Data.ChannelData(i).FullScale, DatabaseComms.ReadWriteObject.FieldType.NumField)
                AddToDBList(fldList, "[Type]", Data.ChannelData(i).IsOxygen, DatabaseComms.ReadWriteObject.FieldType.NumField)
                AddToDBList(fldList, "[Name]", Data.ChannelData(i).Name, DatabaseComms.ReadWriteObject.FieldType.StringField)
                AddToDBList(fldList, "Span", Data.ChannelData(i).Span, DatabaseComms.ReadWriteObject.FieldType.NumField)
                AddToDBList(fldList, "[Unit]", Data.ChannelData(i).Unit, DatabaseComms.ReadWriteObject.FieldType.StringField)
                AddToDBList(fldList, "ZeroValue", Data.ChannelData(i).ZeroValue, DatabaseComms.ReadWriteObject.FieldType.NumField)

                For j As Integer = 0 To 2
                    Dim almPrefix As String = "Alarm" & (j + 1).ToString()
                    AddToDBList(fldList, almPrefix & "Rising", Data.ChannelData(i).Alarms.Level(j).IsRising, DatabaseComms.ReadWriteObject.FieldType.NumField)
                    AddToDBList(fldList, almPrefix & "Latching", Data.ChannelData(i).Alarms.Level(j).IsLatching, DatabaseComms.ReadWriteObject.FieldType.NumField)
                    AddToDBList(fldList, almPrefix & "Relay", Data.ChannelData(i).Alarms.Level(j).RelayPolarity, DatabaseComms.ReadWriteObject.FieldType.NumField)
                    AddToDBList(fldList, almPrefix & "Threshold", Data.ChannelData(i).Alarms.Level(j).Threshold, DatabaseComms.ReadWriteObject.FieldType.NumField)
                Next j
                Dim where As String = "[Index] = " & i.ToString() & " AND DeviceID"
                If DBComms.WriteValuesToTable("GasMonitor_Channel", fldList, If(insert, 0, Parent.DeviceKey), insert, where) <> DatabaseComms.DatabaseResult.Success Then Return False
            Next i

            Return True
        End Function

        Public Overrides Function ReadFromXML(ByVal path As String) As Boolean
            ' Settings live in sections named System, Relay_1 to Relay_16 and Channel_1 to
            ' Channel_16, all 1-based. A missing setting falls back to 0 or an empty string, and
            ' the method always returns True.
            Dim doc As New ConfigXmlDocument(path, DeviceTypeName(Parent.Type), False)
            Dim section As String

            Data.SystemData.Address = doc.GetSetting("System", "Address", 0)
            Data.SystemData.CardType = doc.GetSetting("System", "CardType", 0)
            Data.SystemData.TifEcho = doc.GetSetting("System", "Echo", 0)
            Data.SystemData.LogPeriod = doc.GetSetting("System", "LogPeriod", 0)
            For i As Integer = 0 To 4 - 1
                Data.SystemData.Password(i) = doc.GetSetting("System", "Password" & (i + 1).ToString(), 0)
                Data.SystemData.DefaultRelayPolarity(i) = doc.GetSetting("System", "DefaultRelayPolarity" & (i + 1).ToString(), 0)
            Next i

            ' Relays are read in natural order here, unlike the reversed binary layout.
            For relay As Integer = 0 To Data.SystemData.Relay.Length - 1
                section = "Relay_" & (relay + 1).ToString()
                For i As Integer = 0 To 15
                    Data.SystemData.Relay(relay).ChVote(i) = doc.GetSetting(section, "ChVote" & (i + 1).ToString(), 0)
                Next i
                Data.SystemData.Relay(relay).VoteNum = doc.GetSetting(section, "VoteNum", 0)
                Data.SystemData.Relay(relay).RelaySense = doc.GetSetting(section, "RelaySense", 0)

            Next relay

            For channel As Integer = 0 To Data.ChannelData.Length - 1
                section = "Channel_" & (channel + 1).ToString()
                Data.ChannelData(channel).Flag = doc.GetSetting(section, "Flag", 0)
                Data.ChannelData(channel).FaultRelaySense = doc.GetSetting(section, "FaultRelaySense", 0)
                Data.ChannelData(channel).FullScale = doc.GetSetting(section, "FullScale", 0)
                Data.ChannelData(channel).IsOxygen = doc.GetSetting(section, "Type", 0)
                Data.ChannelData(channel).Name = doc.GetSetting(section, "Name", "")
                Data.ChannelData(channel).Span = doc.GetSetting(section, "Span", 0)
                Data.ChannelData(channel).Unit = doc.GetSetting(section, "Unit", "")
                Data.ChannelData(channel).ZeroValue = doc.GetSetting(section, "ZeroValue", 0)

                For i As Integer = 0 To 2
                    Dim almPrefix As String = "Alarm" & (i + 1).ToString()
                    ' Alarm keys use an Is prefix (e.g. Alarm1IsLatching), unlike the database
                    ' column names.
                    Data.ChannelData(channel).Alarms.Level(i).IsLatching = doc.GetSetting(section, almPrefix & "IsLatching", 0)
                    Data.ChannelData(channel).Alarms.Level(i).IsRising = doc.GetSetting(section, almPrefix & "IsRising", 0)
                    Data.ChannelData(channel).Alarms.Level(i).RelayPolarity = doc.GetSetting(section, almPrefix & "RelayPolarity", 0)
                    Data.ChannelData(channel).Alarms.Level(i).Threshold = doc.GetSetting(section, almPrefix & "Threshold", 0)
                Next i
            Next channel

            Return True

        End Function

        Public Overrides Function WriteToXML(ByVal path As String) As Boolean
            ' Writes exactly the keys ReadFromXML reads, so a file saved here loads back into the
            ' same fields; it always returns True.
            Dim doc As New ConfigXmlDocument(path, DeviceTypeName(Parent.Type), False)
            Dim section As String

            doc.SaveSetting("System", "Address", Data.SystemData.Address)
            doc.SaveSetting("System", "CardType", Data.SystemData.CardType)
            doc.SaveSetting("System", "Echo", Data.SystemData.TifEcho)
            doc.SaveSetting("System", "LogPeriod", Data.SystemData.LogPeriod)
            For i As Integer = 0 To 4 - 1
                doc.SaveSetting("System", "Password" & (i + 1).ToString(), Data.SystemData.Password(i))
                doc.SaveSetting("System", "DefaultRelayPolarity" & (i + 1).ToString(), Data.SystemData.DefaultRelayPolarity(i))
            Next i

            For relay As Integer = 0 To Data.SystemData.Relay.Length - 1
                section = "Relay_" & (relay + 1).ToString()
                For i As Integer = 0 To 15
                    doc.SaveSetting(section, "ChVote" & (i + 1).ToString(), Data.SystemData.Relay(relay).ChVote(i))
                Next i
                doc.SaveSetting(section, "VoteNum", Data.SystemData.Relay(relay).VoteNum)
                doc.SaveSetting(section, "RelaySense", Data.SystemData.Relay(relay).RelaySense)
            Next relay

            For channel As Integer = 0 To Data.ChannelData.Length - 1
                section = "Channel_" & (channel + 1).ToString()
                doc.SaveSetting(section, "Flag", Data.ChannelData(channel).Flag)
                doc.SaveSetting(section, "FaultRelaySense", Data.ChannelData(channel).FaultRelaySense)
                doc.SaveSetting(section, "FullScale", Data.ChannelData(channel).FullScale)
                doc.SaveSetting(section, "Type", Data.ChannelData(channel).IsOxygen)
                doc.SaveSetting(section, "Name", Data.ChannelData(channel).Name)
                doc.SaveSetting(section, "Span", Data.ChannelData(channel).Span)
                doc.SaveSetting(section, "Unit", Data.ChannelData(channel).Unit)
                doc.SaveSetting(section, "ZeroValue", Data.ChannelData(channel).ZeroValue)

                For i As Integer = 0 To 2
                    Dim almPrefix As String = "Alarm" & (i + 1).ToString()
                    doc.SaveSetting(section, almPrefix & "IsLatching", Data.ChannelData(channel).Alarms.Level(i).IsLatching)
                    doc.SaveSetting(section, almPrefix & "IsRising", Data.ChannelData(channel).Alarms.Level(i).IsRising)
                    doc.SaveSetting(section, almPrefix & "RelayPolarity", Data.ChannelData(channel).Alarms.Level(i).RelayPolarity)
                    doc.SaveSetting(section, almPrefix & "Threshold", Data.ChannelData(channel).Alarms.Level(i).Threshold)
                Next i
            Next channel

            Return True

        End Function

        ''' <summary>
        ''' After Access and SpecialDefault, the settings are read back so Data and Cal match the
        ''' reset device. The result is that read's checksum-checked outcome.
        ''' </summary>
        Public Function ResetToDefaults() As Boolean
            If GMComms.Command(IMessage.Command.Access, Parent.ModbusAddress) = False Then
                Return False
            ElseIf GMComms.Command(IMessage.Command.SpecialDefault, Nothing, 1) = False Then
                Return False
            Else
                Return ReadFromDevice()
            End If
        End Function

        ''' <summary>
        ''' Listed in the order WriteToDevice passes through them, ending with Success.
        ''' </summary>
        Public Enum ResultCode
            AccessFailure
            ConfigurationPrepFailure
            ConfigurationWriteFailure
            CalibrationPrepFailure
            CalibrationWriteFailure
            AddressWriteFailure
            Success
        End Enum

    End Class
End Class
