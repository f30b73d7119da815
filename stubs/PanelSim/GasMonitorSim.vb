Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Stand-in for a GasMonitor panel (16 channels) on its framed protocol. Requests are "!", the
''' command letter, then " " and the data and a CR ("!Y" and "!N" have no CR); "DLFE" CR resets
''' the panel to its defaults and "ERDA " channel CR reads a channel back as text. After "!K",
''' "!S" or "!X" a bare block follows: the time (7 bytes), the configuration (1097) or the
''' calibration (97), answered "*Y" when it is whole and its checksum holds, "*N" otherwise.
''' Replies are "*" and the command letter with their data; a lowercase letter (or " " for the
''' commands that change settings) is a refusal. Commands that change the panel need an access
''' ("!A" with its address or 255) given within the last minute.
''' The panel keeps its configuration and calibration (what is written is what is read back),
''' a running clock, and a data log that samples the channels every log period; channel
''' readings come from the gas levels given at start and the calibration, and alarms, faults
''' and inhibits from the readings, the configured thresholds and the channel flags.
''' </summary>
Public Class GasMonitorSim
	Private Const ChannelSize As Integer = 49, SystemOffset As Integer = 16 * 49, ConfigSize As Integer = 1097, CalSize As Integer = 97
	Private Const PacketSize As Integer = 17, PacketsPerBlock As Integer = 64, MaxPackets As Integer = 64 * 64
	Private Const ChannelOff As Byte = &H20
	Private Shared ReadOnly LogEpoch As New Date(1989, 1, 1)

	Private ReadOnly GasLevels As Single()
	Private Config As Byte() = DefaultConfig()
	Private Cal As Byte() = DefaultCal()
	Private ClockOffset As TimeSpan = TimeSpan.Zero
	Private AccessUntil As Date = Date.MinValue
	Private ReadOnly LogPackets As New List(Of Byte())
	Private SectionOpen As Boolean
	Private NextSample As Date = Now
	''' <summary> The blocks of a log read under way, Nothing when none is </summary>
	Private LogBlocks As List(Of Byte())
	Private LogBlock As Integer
	Private Input As ByteSource
	Private Output As Stream

	Public Sub New(levels As Single())
		GasLevels = levels  ' kept, not copied: levels read from a file change while the panel runs
	End Sub

	''' <summary> Answers requests from input on output until input ends </summary>
	Public Sub Serve(input As ByteSource, output As Stream)
		Me.Input = input
		Me.Output = output
		Do
			Dim b = input.ReadByte(Timeout.Infinite)
			If b = ByteSource.Ended Then Exit Do
			Record()
			If b = Asc("!") Then
				Dim code = input.ReadByte(1000)
				If code < 0 Then Continue Do
				If code = Asc("Y") OrElse code = Asc("N") Then
					Command(ChrW(code), "")
				ElseIf code = Asc("D") Then
					' The address byte may itself be a CR, so this frame is read by length
					Dim block = ReadBlock(3, 1000)
					If block IsNot Nothing AndAlso block(2) = 13 Then Command("D"c, ChrW(block(1)))
				Else
					Dim line = ReadLine()
					If line IsNot Nothing Then Command(ChrW(code), line.TrimStart(" "c))
				End If
			ElseIf b = Asc("D") OrElse b = Asc("E") Then
				Dim line = ChrW(b) & ReadLine()
				If line = "DLFE" AndAlso Granted() Then
					EndSection()
					Config = DefaultConfig()
					Cal = DefaultCal()
				ElseIf line.StartsWith("ERDA ") Then
					ChannelText(line.Substring(5))
				End If
			End If
		Loop
	End Sub

	''' <summary> Carries out one "!" command </summary>
	Private Sub Command(code As Char, data As String)
		If code <> "Y"c AndAlso code <> "N"c Then LogBlocks = Nothing
		Select Case code
			Case "A"c
				If data = "255" OrElse data = Config(SystemOffset + 18).ToString() Then AccessUntil = Now.AddSeconds(60)
			Case "E"c
				Send("*E")
			Case "T"c
				Dim t = Clock()
				Send("*T", {CByte(t.Hour), CByte(t.Minute), CByte(t.Second), CByte(t.Day), CByte(t.Month), CByte(t.Year >> 8), CByte(t.Year And &HFF)})
			Case "K"c
				If Not Granted() Then Send("* ") : Return
				Send("*K")
				Dim block = ReadBlock(7, 5000)
				If block Is Nothing Then Return
				Try
					Dim t As New Date(block(5) * 256 + block(6), block(4), block(3), block(0), block(1), block(2))
					EndSection()
					ClockOffset = t - Now
					NextSample = t
					Send("*Y")
				Catch ex As ArgumentException
					Send("*N")
				End Try
			Case "G"c
				Send("*G", Config.Concat(Cal).ToArray())
			Case "S"c, "X"c
				If Not Granted() Then Send("* ") : Return
				Send("*" & code)
				Dim block = ReadBlock(If(code = "S"c, ConfigSize, CalSize), 5000)
				If block Is Nothing Then Return
				If block.Last() <> Checksum(block) Then Send("*N") : Return
				If code = "S"c Then
					EndSection()
					Config = block
				Else
					Cal = block
				End If
				Send("*Y")
			Case "D"c
				If Not Granted() Then Return
				Config(SystemOffset + 18) = AscW(data(0))
				Config(ConfigSize - 1) = Checksum(Config)
			Case "Z"c
				Send(If(Granted() AndAlso Zero(ChannelIndex(data)), "*Z", "*z"))
			Case "C"c
				Dim parts = data.Split(" "c)
				Dim level As Single
				Dim ok = parts.Length = 2 AndAlso Single.TryParse(parts(1).Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, level)
				Send(If(ok AndAlso Granted() AndAlso Calibrate(ChannelIndex(parts(0)), level), "*C", "*c"))
			Case "R"c
				Dim bytes(63) As Byte
				For i As Integer = 0 To 15
					PutFloat(bytes, 4 * i, If(Flag(i) = ChannelOff, 0, Reading(i)))
				Next
				Send("*R", bytes)
			Case "O"c
				Send("*O", AlarmBits())
			Case "L"c
				If Not Granted() Then Send("*l") : Return
				Send("*L")
				' The master reads the two bytes and drops whatever else it has before reading the block
				Thread.Sleep(300)
				LogBlocks = Blocks()
				LogBlock = 0
				Send("", LogBlocks(0))
			Case "Y"c
				If LogBlocks IsNot Nothing AndAlso LogBlock + 1 < LogBlocks.Count Then
					LogBlock += 1
					Send("", LogBlocks(LogBlock))
				End If
			Case "N"c
				If LogBlocks IsNot Nothing Then Send("", LogBlocks(LogBlock))
			Case "W"c
				LogPackets.Clear()
				SectionOpen = False
				NextSample = Clock()
				Send("*W")
		End Select
	End Sub

#Region "Channels"
	Private Function Flag(i As Integer) As Byte
		Return Config(i * ChannelSize)
	End Function

	''' <summary> ADC counts of the channel: 200 at zero gas, 1000 at full scale </summary>
	Private Function Raw(i As Integer) As Integer
		Dim fullScale = GetFloat(Config, i * ChannelSize + 19)
		If fullScale <= 0 Then fullScale = 100
		Return CInt(Math.Max(0, Math.Min(1023, Math.Round(200 + 800 * GasLevels(i) / fullScale))))
	End Function

	''' <summary> Zero value + (raw - calibration zero) * calibration gain </summary>
	Private Function Reading(i As Integer) As Single
		Return GetFloat(Config, i * ChannelSize + 11) + (Raw(i) - CalZero(i)) * GetFloat(Cal, 6 * i + 2)
	End Function

	Private Function CalZero(i As Integer) As Integer
		Return CShort(Cal(6 * i) * 256 + Cal(6 * i + 1) - If(Cal(6 * i) >= &H80, 65536, 0))
	End Function

	''' <summary> "1" to "16" as 0 to 15, -1 for anything else </summary>
	Private Shared Function ChannelIndex(s As String) As Integer
		Dim ch As Integer
		Return If(Integer.TryParse(s, ch) AndAlso ch >= 1 AndAlso ch <= 16, ch - 1, -1)
	End Function

	''' <summary> Takes the present counts as the zero, if the channel is on and sees no more than 20% of its scale </summary>
	Private Function Zero(i As Integer) As Boolean
		If i < 0 OrElse Flag(i) = ChannelOff OrElse Raw(i) < 100 OrElse Raw(i) > 360 Then Return False
		Cal(6 * i) = CByte(Raw(i) >> 8)
		Cal(6 * i + 1) = CByte(Raw(i) And &HFF)
		Cal(CalSize - 1) = Checksum(Cal)
		Return True
	End Function

	''' <summary> Sets the gain so the channel reads level, if it is on and sees gas (40 counts or more above its zero) </summary>
	Private Function Calibrate(i As Integer, level As Single) As Boolean
		If i < 0 OrElse Flag(i) = ChannelOff OrElse Raw(i) - CalZero(i) < 40 Then Return False
		Dim gain = (level - GetFloat(Config, i * ChannelSize + 11)) / (Raw(i) - CalZero(i))
		If gain <= 0 Then Return False
		PutFloat(Cal, 6 * i + 2, gain)
		Cal(CalSize - 1) = Checksum(Cal)
		Return True
	End Function

	''' <summary>
	''' Alarm levels 1 to 3, fault, card fault and inhibit, two bytes each, channel 1 in the top bit
	''' of the first byte. A channel flagged off has none; a channel with any other flag set is
	''' inhibited and raises no alarm; a channel whose counts leave 100..1022 is in fault.
	''' </summary>
	Private Function AlarmBits() As Byte()
		Dim bytes(11) As Byte
		For i As Integer = 0 To 15
			If Flag(i) = ChannelOff Then Continue For
			Dim bit = CByte(&H80 >> (i Mod 8))
			Dim fault = Raw(i) < 100 OrElse Raw(i) >= 1023
			Dim inhibit = Flag(i) <> 0
			If fault Then bytes(6 + i \ 8) = bytes(6 + i \ 8) Or bit
			If inhibit Then bytes(10 + i \ 8) = bytes(10 + i \ 8) Or bit
			If fault OrElse inhibit Then Continue For
			For n As Integer = 0 To 2
				Dim alarm = i * ChannelSize + 23 + 7 * n
				Dim threshold = GetFloat(Config, alarm + 3)
				If If(Config(alarm) <> 0, Reading(i) >= threshold, Reading(i) <= threshold) Then bytes(2 * n + i \ 8) = bytes(2 * n + i \ 8) Or bit
			Next
		Next
		Return bytes
	End Function

	''' <summary> The channel read back as text lines </summary>
	Private Sub ChannelText(channel As String)
		Dim i = ChannelIndex(channel)
		If i < 0 Then Return
		Dim inv = CultureInfo.InvariantCulture
		Send(String.Format(inv, "cordata={0:0.00E+0}" & vbCrLf & "rawdata={1:00000}" & vbCrLf & "zero={2:00000}" & vbCrLf & "gain={3:0.0000E+00}" & vbCrLf & "span={4:0.0}" & vbCrLf,
						   Reading(i), Raw(i), CalZero(i), GetFloat(Cal, 6 * i + 2), GetFloat(Config, i * ChannelSize + 15)))
	End Sub
#End Region

#Region "Clock and data log"
	Private Function Clock() As Date
		Return Now + ClockOffset
	End Function

	Private Function Granted() As Boolean
		Return Now < AccessUntil
	End Function

	''' <summary> Samples the channels for every log period that has passed (counts / 4, one byte a channel) </summary>
	Private Sub Record()
		Dim period = (CInt(Config(SystemOffset + 10)) << 24) Or (CInt(Config(SystemOffset + 11)) << 16) Or (CInt(Config(SystemOffset + 12)) << 8) Or Config(SystemOffset + 13)
		If period <= 0 Then Return
		While NextSample <= Clock()
			Dim packet(PacketSize - 1) As Byte
			packet(0) = &H10
			For i As Integer = 0 To 15
				If Flag(i) <> ChannelOff Then packet(1 + i) = CByte(Raw(i) >> 2)
			Next
			LogPackets.Add(packet)
			SectionOpen = True
			NextSample = NextSample.AddSeconds(period)
			If LogPackets.Count > MaxPackets Then LogPackets.RemoveAt(0)
		End While
	End Sub

	''' <summary> Ends the section being recorded (the time the next sample was due) </summary>
	Private Sub EndSection()
		If SectionOpen Then LogPackets.Add(TimePacket(&HFF, NextSample))
		SectionOpen = False
	End Sub

	Private Shared Function TimePacket(type As Byte, t As Date) As Byte()
		Dim secs = CUInt(Math.Max(0, (t - LogEpoch).TotalSeconds))
		Dim packet(PacketSize - 1) As Byte
		packet(0) = type
		packet(1) = CByte(secs >> 24) : packet(2) = CByte((secs >> 16) And &HFF) : packet(3) = CByte((secs >> 8) And &HFF) : packet(4) = CByte(secs And &HFF)
		Return packet
	End Function

	''' <summary> The log as blocks of 64 packets and a checksum: every sample, section ends, then the end of log </summary>
	Private Function Blocks() As List(Of Byte())
		Dim packets As New List(Of Byte())(LogPackets)
		If SectionOpen Then packets.Add(TimePacket(&HFF, NextSample))
		packets.Add(TimePacket(&HF6, Clock()))
		Dim result As New List(Of Byte())
		For first As Integer = 0 To packets.Count - 1 Step PacketsPerBlock
			Dim block(PacketsPerBlock * PacketSize) As Byte
			For p As Integer = first To Math.Min(packets.Count, first + PacketsPerBlock) - 1
				packets(p).CopyTo(block, (p - first) * PacketSize)
			Next
			block(block.Length - 1) = Checksum(block)
			result.Add(block)
		Next
		Return result
	End Function
#End Region

#Region "Bytes"
	Private Sub Send(header As String, Optional data As Byte() = Nothing)
		Dim bytes = Text.Encoding.ASCII.GetBytes(header).Concat(If(data, {})).ToArray()
		Output.Write(bytes, 0, bytes.Length)
		Output.Flush()
	End Sub

	''' <summary> Bytes up to a CR (not kept), Nothing if the line breaks off </summary>
	Private Function ReadLine() As String
		Dim line As New Text.StringBuilder
		Do
			Dim b = Input.ReadByte(1000)
			If b < 0 Then Return Nothing
			If b = 13 Then Return line.ToString()
			line.Append(ChrW(b))
		Loop
	End Function

	''' <summary> count bytes, Nothing if they stop coming for timeout ms </summary>
	Private Function ReadBlock(count As Integer, timeout As Integer) As Byte()
		Dim block(count - 1) As Byte
		For i As Integer = 0 To count - 1
			Dim b = Input.ReadByte(timeout)
			If b < 0 Then Return Nothing
			block(i) = CByte(b)
		Next
		Return block
	End Function

	''' <summary> &amp;HAA xor every byte but the last (where the checksum goes) </summary>
	Private Shared Function Checksum(bytes As Byte()) As Byte
		Dim sum As Byte = &HAA
		For i As Integer = 0 To bytes.Length - 2
			sum = sum Xor bytes(i)
		Next
		Return sum
	End Function

	Private Shared Function GetFloat(bytes As Byte(), offset As Integer) As Single
		Return BitConverter.ToSingle({bytes(offset + 3), bytes(offset + 2), bytes(offset + 1), bytes(offset)}, 0)
	End Function

	Private Shared Sub PutFloat(bytes As Byte(), offset As Integer, value As Single)
		Dim b = BitConverter.GetBytes(value)
		Array.Reverse(b)
		b.CopyTo(bytes, offset)
	End Sub

	''' <summary>
	''' Factory settings: 16 channels "CH4" in LEL, 0 to 100, alarms rising and latching at 10, 20
	''' and 30; panel "GasMon01", a sample a minute, relays voting 1.
	''' </summary>
	Private Shared Function DefaultConfig() As Byte()
		Dim bytes(ConfigSize - 1) As Byte
		For i As Integer = 0 To 15
			Dim c = i * ChannelSize
			Text.Encoding.ASCII.GetBytes("CH4").CopyTo(bytes, c + 1)
			Text.Encoding.ASCII.GetBytes("LEL").CopyTo(bytes, c + 6)
			bytes(c + 10) = 1
			PutFloat(bytes, c + 15, 100)
			PutFloat(bytes, c + 19, 100)
			For n As Integer = 0 To 2
				bytes(c + 23 + 7 * n) = 1 : bytes(c + 24 + 7 * n) = 1 : bytes(c + 25 + 7 * n) = 1
				PutFloat(bytes, c + 26 + 7 * n, 10 * (n + 1))
			Next
		Next
		Text.Encoding.ASCII.GetBytes("GasMon01").CopyTo(bytes, SystemOffset)
		bytes(SystemOffset + 13) = 60
		For i As Integer = 0 To 3
			bytes(SystemOffset + 14 + i) = CByte(1 << i)
		Next
		For r As Integer = 0 To 15
			bytes(SystemOffset + 20 + 18 * r + 16) = 1
			bytes(SystemOffset + 20 + 18 * r + 17) = 1
		Next
		bytes(ConfigSize - 1) = Checksum(bytes)
		Return bytes
	End Function

	''' <summary> Factory calibration: zero at 200 counts, gain 100 / 800 </summary>
	Private Shared Function DefaultCal() As Byte()
		Dim bytes(CalSize - 1) As Byte
		For i As Integer = 0 To 15
			bytes(6 * i + 1) = 200
			PutFloat(bytes, 6 * i + 2, 0.125)
		Next
		bytes(CalSize - 1) = Checksum(bytes)
		Return bytes
	End Function
#End Region
End Class
