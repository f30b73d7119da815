''' <summary>
''' Stand-in for a Vortex panel (twelve detector channels, 32 relays): a Modbus RTU slave with the
''' register map the device library and the vote editor read and write. A string "register"
''' holds 16 bytes (8 registers), and a detector or relay record is read and written whole from
''' its first register, so reads spanning several addresses take each one's width in turn.
''' Channel readings come from the gas levels given at start; status, alarms, peaks and the
''' event log follow from them, the configuration and the commands received.
''' </summary>
Public Class VortexSim
	Inherits ModbusPanel

	''' <summary> Full scale of range codes 9 (0-1) to 25 (0-10000) </summary>
	Private Shared ReadOnly FullScales As Single() = {1, 2, 2.5, 5, 10, 20, 25, 50, 100, 200, 250, 500, 1000, 2000, 2500, 5000, 10000}

	' Event types and fault codes written into the event log; a log begins with a separator record
	Private Const EventSeparator As Byte = 0, EventAlarm As Byte = 1, EventAcceptReset As Byte = 3, EventInhibit As Byte = 6, EventFault As Byte = 8
	Private Const EventConfiguration As Byte = 11, EventPowerSupply As Byte = 12, EventService As Byte = 13
	Private Const FaultUnderRange As Byte = 1, FaultOverRange As Byte = 2

	' Detector record words (21 from 110 + 20 * (n - 1))
	Private Const DetEnabled = 0, DetType = 1, DetZero = 2, DetScale = 3, DetAlarm1 = 4, DetInterpretHigh = 10, DetInterpretLow = 11, DetRange = 13, DetZeroSuppression = 20

	''' <summary> Brackets (1 = begin, 2 = end of an update) with their status register, select register and select limit </summary>
	Private Shared ReadOnly Brackets As New Dictionary(Of Integer, Integer()) From {
		{32, {31, 0, 0}}, {102, {101, 100, 12}}, {4992, {4991, 4990, 12}}, {6902, {6901, 0, 0}},
		{6992, {6991, 6990, 127}}, {8992, {8991, 8990, 32}}, {9992, {9991, 9990, 32}}, {14012, {0, 0, 0}}}

	Private ReadOnly GasLevels As Single()
	Private PowerUp As Date = Now
	Private Serial As String = "VX0001"
	Private SystemName As String = "Vortex"
	Private ReadOnly SoftwareRevisions As String() = {"V15.02", "Boot V1.04"}
	Private ReadOnly HardwareRevisions As String() = {"Main PCB A", "Display A", "Bus A", "Power A", "Input 1 A", "Input 2 A",
		"Input 3 A", "Output 1 A", "Output 2 A", "Output 3 A", "Output 4 A"}
	''' <summary> Register 38: address, detectors, relays, alarm jump, disable buttons, personality, sounder disabled, power monitor </summary>
	Private ReadOnly Settings As UShort()
	Private ReadOnly Detectors(11)() As UShort
	Private ReadOnly Relays(31)() As UShort
	Private ReadOnly DetectorVotes(11, 7, 1) As UShort
	Private ReadOnly SystemVotes(1, 7) As UShort
	Private ReadOnly GroupVotesRequired(126) As UShort
	Private ReadOnly GroupVotes(126, 7) As UShort
	Private ReadOnly GroupNames(126) As String
	Private ReadOnly RelayVotesRequired(31) As UShort
	Private ReadOnly Inhibits(11) As Boolean
	''' <summary> Plain registers: selects, brackets, their status registers, inhibits, log pointer </summary>
	Private ReadOnly Stored As New Dictionary(Of Integer, UShort)

	' Live state, worked out by Evaluate
	Private ReadOnly RawGas(11) As Short, Value(11) As Short, Status(11) As UShort, Peak(11) As Short

	Private ReadOnly Events As New List(Of KeyValuePair(Of Date, Byte()))
	Private LogPointer As Integer
	Private ServiceDate As Byte() = {0, 0, 0, 0}
	Private PendingService As UShort() = {0, 0}

	Public Sub New(address As Byte, levels As Single())
		Me.Address = address
		GasLevels = levels  ' kept, not copied: levels read from a file change while the panel runs
		Settings = {address, 12, 32, 0, 0, &HFFFF, 0, &HFFFF}
		For k As Integer = 0 To 11
			Detectors(k) = {&HFFFF, 6, 160, 200, 200, &HFFFF, 400, &HFFFF, 600, &HFFFF, 0, 0, 0, 17, 0, 0, 0, 0, 0, 0, &HFFFF}
			Array.Copy(ToWords("Det " & (k + 1), 4), 0, Detectors(k), 16, 4)
			For s As Integer = 0 To 7
				DetectorVotes(k, s, 1) = 255
			Next
		Next
		For r As Integer = 0 To 31
			Relays(r) = {0, 0, 0, 0, &HFFFF, 0, 0, 0, 0}
			Array.Copy(ToWords("Relay " & (r + 1), 4), 0, Relays(r), 5, 4)
			RelayVotesRequired(r) = 1
		Next
		For g As Integer = 0 To 126
			GroupVotesRequired(g) = 1
			GroupNames(g) = "Group" & (g + 1)
			For s As Integer = 0 To 7
				GroupVotes(g, s) = 255
				If g < 2 Then SystemVotes(g, s) = 255
			Next
		Next
		For Each a In New Integer() {3, 9, 16, 17, 18, 31, 32, 36, 100, 101, 102, 4990, 4991, 4992, 6901, 6902, 6911, 6914,
									 6990, 6991, 6992, 8990, 8991, 8992, 9990, 9991, 9992, 14000, 14001, 14012}
			Stored(a) = 0
		Next
		For k As Integer = 0 To 11
			Stored(5001 + 10 * k) = 0
		Next
		For g As Integer = 0 To 126
			Stored(7002 + 10 * g) = 0
		Next
		Log(EventSeparator)
		Log(EventPowerSupply, 0)
		Evaluate()
	End Sub

#Region "Modbus"
	Public Overrides Function ReadRegisters(address As Integer, count As Integer) As UShort()
		Evaluate()
		Dim result As New List(Of UShort)
		Dim a = address
		While result.Count < count
			Dim words = ReadField(a)
			If words Is Nothing Then Return Nothing
			result.AddRange(words)
			a += 1
		End While
		Return result.Take(count).ToArray()
	End Function

	Public Overrides Function WriteRegisters(address As Integer, values As UShort()) As Boolean
		Dim i = 0, a = address
		While i < values.Length
			Dim n = Math.Min(Width(a), values.Length - i)
			If Not WriteField(a, values.Skip(i).Take(n).ToArray()) Then Return False
			i += n
			a += 1
		End While
		Evaluate()
		Return True
	End Function

	''' <summary> Registers taken by the field at address a </summary>
	Private Shared Function Width(a As Integer) As Integer
		Select Case a
			Case 1, 4, 33, 34, 37, 38 : Return 8
			Case 7, 14013 : Return 2
			Case 14002 : Return 4
			Case 110 To 349 : Return If((a - 110) Mod 20 = 0, 21, 1)
			Case 7000 To 8269 : Return If((a - 7000) Mod 10 = 4, 4, 1)
			Case 10000 To 10255 : Return If((a - 10000) Mod 8 = 0, 9, 1)
		End Select
		Return 1
	End Function

	''' <summary> The words of the field at address a, Nothing where there is none </summary>
	Private Function ReadField(a As Integer) As UShort()
		Select Case a
			Case 1 : Return ToWords("Vortex", 8)
			Case 2 : Return {CUShort(SoftwareRevisions.Length)}
			Case 4 : Return ToWords(Selected(SoftwareRevisions, Stored(3)), 8)
			Case 7
				Dim up = CUInt(Math.Min(UInteger.MaxValue, (Now - PowerUp).TotalSeconds))
				Return {CUShort(up >> 16), CUShort(up And &HFFFF)}
			Case 11 : Return {&H1C00}  ' internal and external I2C bus and FRAM OK
			Case 12 : Return {CUShort(If(Status.Any(Function(s) (s And &HC0) <> 0), 4, 0))}  ' system fault while a detector is in fault
			Case 13 : Return {0}  ' mains and battery OK
			Case 15 : Return {CUShort(If(Brackets.Keys.Any(Function(b) Stored(b) = 1), 1, 0))}
			Case 33 : Return ToWords(Serial, 8)
			Case 34 : Return ToWords(SystemName, 8)
			Case 35 : Return {CUShort(HardwareRevisions.Length)}
			Case 37 : Return ToWords(Selected(HardwareRevisions, Stored(36)), 8)
			Case 38 : Return CType(Settings.Clone(), UShort())
			Case 110 To 350
				Dim k = (a - 110) \ 20, off = (a - 110) Mod 20
				If k = 12 Then Return {Detectors(11)(20)}
				Return If(off = 0, CType(Detectors(k).Clone(), UShort()), {Detectors(k)(off)})
			Case 3000 To 3119
				Dim k = (a - 3000) \ 10
				Select Case (a - 3000) Mod 10
					Case 0 : Return {CUShort(Value(k) And &HFFFF)}
					Case 1 : Return {Status(k)}
					Case 2 : Return {CUShort(Peak(k) And &HFFFF)}
					Case 3 : Return {CUShort(RawGas(k) And &HFFFF)}
					Case 4 : Return {CUShort(If(Inhibits(k), &HFFFF, 0))}
				End Select
			Case 5000 To 5119
				Dim k = (a - 5000) \ 10, off = (a - 5000) Mod 10, slot = Stored(5001 + 10 * k) - 1
				Select Case off
					Case 0 : Return {8}
					Case 1 : Return {Stored(a)}
					Case 2, 3 : Return {If(slot >= 0 AndAlso slot < 8, DetectorVotes(k, slot, off - 2), 0US)}
				End Select
			Case 6910, 6913 : Return {8}
			Case 6912, 6915
				Dim slot = Stored(a - 1) - 1
				Return {If(slot >= 0 AndAlso slot < 8, SystemVotes((a - 6912) \ 3, slot), 0US)}
			Case 7000 To 8269
				Dim g = (a - 7000) \ 10, slot = Stored(7002 + 10 * g) - 1
				Select Case (a - 7000) Mod 10
					Case 0 : Return {GroupVotesRequired(g)}
					Case 1 : Return {8}
					Case 2 : Return {Stored(a)}
					Case 3 : Return {If(slot >= 0 AndAlso slot < 8, GroupVotes(g, slot), 0US)}
					Case 4 : Return ToWords(GroupNames(g), 4)
				End Select
			Case 9000 To 9159
				If (a - 9000) Mod 5 = 0 Then Return {RelayVotesRequired((a - 9000) \ 5)}
			Case 10000 To 10256
				Dim r = (a - 10000) \ 8, off = (a - 10000) Mod 8
				If r = 32 Then Return {Relays(31)(8)}
				Return If(off = 0, CType(Relays(r).Clone(), UShort()), {Relays(r)(off)})
			Case 14002
				If LogPointer < Events.Count Then
					Dim evt = Events(LogPointer)
					Dim t = CUInt(Math.Max(0, (evt.Key - PowerUp).TotalSeconds))
					Return FromBytes({CByte(t >> 24), CByte((t >> 16) And &HFF), CByte((t >> 8) And &HFF), CByte(t And &HFF)}.Concat(evt.Value).ToArray())
				End If
				Return {&HFFFF, &HFFFF, &HFF00, 0}  ' end of log
			Case 14013 : Return FromBytes(ServiceDate)
			Case Else
				If Stored.ContainsKey(a) Then Return {Stored(a)}
		End Select
		Return Nothing
	End Function

	''' <summary> Stores the words of the field at address a; False where it cannot be written </summary>
	Private Function WriteField(a As Integer, words As UShort()) As Boolean
		Select Case a
			Case 9
				' Accept / reset: the peaks start again from the present readings
				Array.Copy(Value, Peak, 12)
				Log(EventAcceptReset, 0)
			Case 16
				If words(0) <> &H300 Then Return False
				Restart()
			Case 31, 101, 4991, 6901, 6991, 8991, 9991
				Return False
			Case 33 : Serial = FromWords(words)
			Case 34 : SystemName = FromWords(words)
			Case 37
				Dim sel = Stored(36)
				If sel < 1 OrElse sel > HardwareRevisions.Length Then Return False
				HardwareRevisions(sel - 1) = FromWords(words)
			Case 38 : Array.Copy(words, Settings, words.Length)
			Case 110 To 350
				Dim k = (a - 110) \ 20, off = (a - 110) Mod 20
				If k = 12 Then k = 11 : off = 20
				Array.Copy(words, 0, Detectors(k), off, words.Length)
			Case 3000 To 3119
				If (a - 3000) Mod 10 <> 4 Then Return False
				Inhibits((a - 3000) \ 10) = words(0) <> 0
			Case 5000 To 5119
				Dim k = (a - 5000) \ 10, off = (a - 5000) Mod 10, slot = Stored(5001 + 10 * k) - 1
				If off = 1 Then
					Stored(a) = words(0)
				ElseIf (off = 2 OrElse off = 3) AndAlso slot >= 0 AndAlso slot < 8 Then
					DetectorVotes(k, slot, off - 2) = words(0)
				Else
					Return False
				End If
			Case 6912, 6915
				Dim slot = Stored(a - 1) - 1
				If slot < 0 OrElse slot > 7 Then Return False
				SystemVotes((a - 6912) \ 3, slot) = words(0)
			Case 7000 To 8269
				Dim g = (a - 7000) \ 10, slot = Stored(7002 + 10 * g) - 1
				Select Case (a - 7000) Mod 10
					Case 0 : GroupVotesRequired(g) = words(0)
					Case 2 : Stored(a) = words(0)
					Case 3
						If slot < 0 OrElse slot > 7 Then Return False
						GroupVotes(g, slot) = words(0)
					Case 4 : GroupNames(g) = FromWords(words)
					Case Else : Return False
				End Select
			Case 9000 To 9159
				If (a - 9000) Mod 5 <> 0 Then Return False
				RelayVotesRequired((a - 9000) \ 5) = words(0)
			Case 10000 To 10256
				Dim r = (a - 10000) \ 8, off = (a - 10000) Mod 8
				If r = 32 Then r = 31 : off = 8
				Array.Copy(words, 0, Relays(r), off, words.Length)
			Case 14000 : LogPointer = 0
			Case 14001 : LogPointer = Math.Min(LogPointer + 1, Events.Count)
			Case 14013 : PendingService = words
			Case Else
				If Brackets.ContainsKey(a) Then Return Bracket(a, words(0))
				If Not Stored.ContainsKey(a) Then Return False
				Stored(a) = words(0)
		End Select
		Return True
	End Function

	''' <summary>
	''' 1 begins an update, 2 ends it: the status register then tells whether the selected item was
	''' a valid one (0) or not (1). Ending a system update takes the new Modbus address; ending the
	''' log bracket clears the event log and records the service date sent to 14013.
	''' </summary>
	Private Function Bracket(a As Integer, value As UShort) As Boolean
		Dim info = Brackets(a)
		Select Case value
			Case 1
				Stored(a) = 1
				If info(0) <> 0 Then Stored(info(0)) = 0
			Case 2
				Stored(a) = 0
				If info(1) <> 0 Then
					Dim sel = Stored(info(1))
					Stored(info(0)) = CUShort(If(sel >= 1 AndAlso sel <= info(2), 0, 1))
				End If
				If a = 14012 Then
					' Written as month, day, 0, two-digit year; kept as day, month, year
					Dim b = ToBytes(PendingService)
					Events.Clear()
					LogPointer = 0
					ServiceDate = {b(1), b(0), b(3), 0}
					Log(EventSeparator)
					Log(EventService, b(1), b(0), b(3))
				Else
					If a = 32 AndAlso Settings(0) >= 1 AndAlso Settings(0) <= 247 Then Address = CByte(Settings(0))
					Log(EventConfiguration, 0)
				End If
			Case Else
				Return False
		End Select
		Return True
	End Function
#End Region

#Region "Panel behaviour"
	''' <summary> Power-up again: the time since power-up and the peaks start afresh </summary>
	Private Sub Restart()
		PowerUp = Now
		For Each b In Brackets.Keys
			Stored(b) = 0
		Next
		Array.Copy(Value, Peak, 12)
		Log(EventSeparator)
		Log(EventPowerSupply, 0)
	End Sub

	''' <summary>
	''' Works out each channel from its gas level: the 4-20 mA signal as raw counts (160 at zero,
	''' 800 at full scale), the reading in thousandths of the range from the zero level and scale
	''' factor ((raw - zero) * scale / 128), then faults below 3 mA or above 21 mA (treated as the
	''' channel's InterpretLow / InterpretHigh say), inhibit, and the three alarms against their
	''' levels when the channel is neither in fault nor inhibited. Changes go into the event log.
	''' </summary>
	Private Sub Evaluate()
		For k As Integer = 0 To 11
			Dim d = Detectors(k)
			Dim range = If(d(DetRange) >= 9 AndAlso d(DetRange) <= 25, FullScales(d(DetRange) - 9), 100.0F)
			Dim raw = CInt(Math.Max(0, Math.Min(1000, Math.Round(160 + 640 * GasLevels(k) / range))))
			Dim reading = 0, state = 0
			If d(DetEnabled) <> 0 AndAlso d(DetType) <> 0 Then
				reading = CInt(Math.Max(-32768, Math.Min(32767, (raw - d(DetZero)) * CInt(d(DetScale)) / 128)))
				If d(DetZeroSuppression) <> 0 AndAlso Math.Abs(reading) < 20 Then reading = 0
				If raw < 120 Then state = state Or If(d(DetInterpretLow) = 1, 8, If(d(DetInterpretLow) = 2, 16, 64))
				If raw > 840 Then state = state Or If(d(DetInterpretHigh) = 1, 8, If(d(DetInterpretHigh) = 2, 32, 128))
				If Inhibits(k) Then state = state Or 8
				If (state And (8 Or 64 Or 128)) = 0 Then
					For n As Integer = 0 To 2
						Dim level = CShort(d(DetAlarm1 + 2 * n) - If(d(DetAlarm1 + 2 * n) > 32767, 65536, 0))
						Dim rising = d(DetAlarm1 + 2 * n + 1) <> 0
						If (rising AndAlso reading >= level) OrElse (Not rising AndAlso reading <= level) Then state = state Or (1 << n)
					Next
				End If
			End If
			Dim changed = state Xor Status(k)
			For n As Integer = 0 To 2
				If (changed And (1 << n)) <> 0 Then Log(EventAlarm, CByte(k + 1), CByte(n + 1), CByte((state >> n) And 1))
			Next
			If (changed And 8) <> 0 Then Log(EventInhibit, CByte(k + 1), CByte((state >> 3) And 1))
			If (changed And 64) <> 0 Then Log(EventFault, FaultUnderRange, CByte((state >> 6) And 1), CByte(k + 1))
			If (changed And 128) <> 0 Then Log(EventFault, FaultOverRange, CByte((state >> 7) And 1), CByte(k + 1))
			RawGas(k) = CShort(raw)
			Value(k) = CShort(reading)
			Status(k) = CUShort(state)
			If reading > Peak(k) Then Peak(k) = CShort(reading)
		Next
	End Sub

	Private Sub Log(type As Byte, ParamArray data As Byte())
		Dim raw(3) As Byte
		raw(0) = type
		Array.Copy(data, 0, raw, 1, Math.Min(3, data.Length))
		Events.Add(New KeyValuePair(Of Date, Byte())(Now, raw))
	End Sub
#End Region

#Region "Words"
	Private Shared Function Selected(list As String(), sel As UShort) As String
		Return If(sel >= 1 AndAlso sel <= list.Length, list(sel - 1), "")
	End Function

	''' <summary> s as ASCII, NUL padded to count registers </summary>
	Private Shared Function ToWords(s As String, count As Integer) As UShort()
		Dim bytes(2 * count - 1) As Byte
		Dim ascii = Text.Encoding.ASCII.GetBytes(s)
		Array.Copy(ascii, bytes, Math.Min(ascii.Length, bytes.Length))
		Return FromBytes(bytes)
	End Function

	Private Shared Function FromWords(words As UShort()) As String
		Dim s = Text.Encoding.ASCII.GetString(ToBytes(words))
		Return If(s.Contains(ChrW(0)), s.Substring(0, s.IndexOf(ChrW(0))), s)
	End Function

	Private Shared Function FromBytes(bytes As Byte()) As UShort()
		Return Enumerable.Range(0, bytes.Length \ 2).Select(Function(i) CUShort(CInt(bytes(2 * i)) << 8 Or bytes(2 * i + 1))).ToArray()
	End Function

	Private Shared Function ToBytes(words As UShort()) As Byte()
		Return words.SelectMany(Function(w) New Byte() {CByte(w >> 8), CByte(w And &HFF)}).ToArray()
	End Function
#End Region
End Class
