''' <summary>
''' Stand-in for a Gasmaster II or III panel (four channels, common relays, display language, event
''' log): a Modbus RTU slave serving the register map written at the top of
''' Renriren.Device/src/Gasmaster.vb. The two marks differ only in their identifier. Channel
''' readings come from the gas levels given at start; alarms, faults, warnings and the event log
''' follow from them, from the configuration written and from the commands received (inhibit,
''' accept/reset, output trim, service date).
''' </summary>
Public Class GasmasterSim
	Inherits ModbusPanel

	' Registers (see Gasmaster.vb)
	Private Const RegIdentifier = 1, RegVersion = 9, RegSerial = 17
	Private Const RegLive = 100, LiveCount = 60, RegControl = 111, RegChannelLive = 120, LiveStride = 10
	Private Const RegSystem = 200, SystemCount = 27, RegService = 230
	Private Const RegChannel = 300, ChannelStride = 50, ChannelCount = 40
	Private Const RegCal = 500, CalStride = 10, CalCount = 5
	Private Const RegLanguage = 600, RegOEM = 700, LanguageCount = 26
	Private Const RegEventControl = 800, RegEvent = 801

	' Channel record words: Type, Unit, ..., then the Singles
	Private Const ChType = 16, ChAlarm1Direction = 22, ChAlarm1RelayType = 23, ChAlarm2Direction = 26, ChAlarm2RelayType = 27
	Private Const ChRange = 30, ChAlarm1On = 34, ChAlarm1Off = 36, ChAlarm2On = 38

	' Event ids and data (GasmasterEnums.GasmasterEventID, GasmasterEventChannel, GasmasterEventPower)
	Private Const EvPowerStatus = 1, EvAlarm1Entered = 3, EvAlarm1Cleared = 4, EvAlarm2Entered = 5, EvAlarm2Cleared = 6
	Private Const EvWarningSet = 7, EvWarningCleared = 8, EvFaultSet = 9, EvFaultCleared = 10, EvAcceptReset = 11
	Private Const EvDetectorOnline = 12, EvConfigChanged = 13, EvServiceEvent = 17
	Private Const AreaA = 5, AreaB = 6, AreaLanguage = 7, MainsOK = 0

	' Status bits (GasmasterEnums): warning word 1 bits, then 32 + bit for word 2; the same for faults
	Private Const ServiceCalibrationDue = 2
	Private Shared ReadOnly InhibitedBit As Integer() = {7, 12, 17, 32 + 0}
	Private Shared ReadOnly OutputForcedBit As Integer() = {9, 14, 19, 32 + 2}
	Private Shared ReadOnly OverrangeBit As Integer() = {11, 17, 22, 27}
	Private Shared ReadOnly UnderrangeBit As Integer() = {12, 32 + 0, 32 + 1, 32 + 2}

	' Channel status flags (GasmasterChannelStatus)
	Private Const StAlarm1 = 1, StAlarm2 = 2, StFault = 4, StWarning = 8

	''' <summary> DAC counts per mA of the analogue outputs </summary>
	Private Const CountsPerMilliamp = 200

	Private ReadOnly Identifier As String
	Private ReadOnly GasLevels As Single()
	Private ReadOnly PowerUp As Date = Now.AddHours(-1)

	''' <summary> The settings kept as registers: serial, system, service, channels, calibration </summary>
	Private ReadOnly Stored As New Dictionary(Of Integer, UShort)

	''' <summary> Language (0) and OEM strings (1): name, count and strings by id </summary>
	Private ReadOnly LanguageHead(1)() As UShort
	Private ReadOnly LanguageStrings(1) As Dictionary(Of Integer, UShort())
	Private ReadOnly LanguageSelect(1) As Integer

	' Live state, worked out by Evaluate
	Private ReadOnly Inhibited(3) As Boolean
	Private ReadOnly OutputState(3) As UShort
	Private ReadOnly Alarm1(3) As Boolean, Alarm2(3) As Boolean
	Private ReadOnly ChannelStatus(3) As UShort
	Private Warnings As ULong, Faults As ULong

	Private ReadOnly Events As New List(Of UShort())
	Private LogPointer As Integer

	''' <summary> mk is 2 or 3; levels are the readings of channels 1 to 4 (missing ones are 0) </summary>
	Public Sub New(address As Byte, mk As Integer, levels As Single())
		Me.Address = address
		Identifier = If(mk = 3, "GasmasterIII", "GasmasterII")
		GasLevels = levels  ' kept, not copied: levels read from a file change while the panel runs

		Put(RegSerial, ToWords("GM" & mk & "-" & address.ToString("0000"), 8))
		Put(RegSystem, ToWords("Gasmaster", 8))
		' SystemType .. SelectedLanguage, as listed in Gasmaster.vb
		Put(RegSystem + 8, {0, address, 0, 0, 0, 1, 0, 0, 1, 50, 50, 2, 1, 0, 0, 1234, 0})
		Put(RegSystem + 25, FloatWords(100))
		Put(RegService, {0, 0, 0, 0})
		For n As Integer = 1 To 4
			Dim reg = RegChannel + (n - 1) * ChannelStride
			Put(reg, ToWords("Channel " & n, 8))
			Put(reg + 8, ToWords("", 8))
			Put(reg + ChType, {1, 1, 0, 1, 0, 30, 0, 0, 0, 0, 0, 1, 0, 0})
			Put(reg + ChRange, FloatWords(100).Concat(FloatWords(0.3)).Concat(FloatWords(20)).Concat(FloatWords(18)).Concat(FloatWords(40)).ToArray())
			' Input zero 800 counts (4 mA), gain 100 / 3200 units per count; output trims 4 and 20 mA
			Put(RegCal + (n - 1) * CalStride, {800US}.Concat(FloatWords(100.0F / 3200)).Concat({CUShort(4 * CountsPerMilliamp), CUShort(20 * CountsPerMilliamp)}).ToArray())
		Next
		For k As Integer = 0 To 1
			LanguageHead(k) = ToWords(If(k = 0, "English", ""), 8).Concat({0US}).ToArray()
			LanguageStrings(k) = New Dictionary(Of Integer, UShort())
		Next

		AddEvent(EvPowerStatus, MainsOK, 0)
		For n As Integer = 1 To 4
			If ChannelWord(n, ChType) <> 0 Then AddEvent(EvDetectorOnline, n, 0)
		Next
		Evaluate()
	End Sub

#Region "Registers"
	Public Overrides Function ReadRegisters(address As Integer, count As Integer) As UShort()
		If address < RegEvent + 6 AndAlso address + count > RegLive Then Evaluate()
		Dim values(count - 1) As UShort
		For i As Integer = 0 To count - 1
			Dim value = ReadRegister(address + i)
			If value < 0 Then Return Nothing
			values(i) = CUShort(value)
		Next
		Return values
	End Function

	''' <summary> The value of one register, -1 where the map has none </summary>
	Private Function ReadRegister(reg As Integer) As Integer
		If Stored.ContainsKey(reg) Then Return Stored(reg)
		Select Case reg
			Case RegIdentifier To RegIdentifier + 7
				Return ToWords(Identifier, 8)(reg - RegIdentifier)
			Case RegVersion To RegVersion + 7
				Return ToWords("4.10", 8)(reg - RegVersion)
			Case RegLive To RegLive + LiveCount - 1
				Return LiveWord(reg)
			Case RegLanguage To RegLanguage + LanguageCount - 1
				Return LanguageWord(0, reg - RegLanguage)
			Case RegOEM To RegOEM + LanguageCount - 1
				Return LanguageWord(1, reg - RegOEM)
			Case RegEventControl
				Return 0
			Case RegEvent To RegEvent + 5
				Return If(LogPointer < Events.Count, Events(LogPointer), {&HFFFFUS, &HFFFFUS, 0US, 0US, 0US, 0US})(reg - RegEvent)
		End Select
		Return -1
	End Function

	Private Function LiveWord(reg As Integer) As Integer
		Dim upTime = UpSeconds()
		Select Case reg
			Case 100 : Return CInt(upTime >> 16)
			Case 101 : Return CInt(upTime And &HFFFF)
			Case 102 : Return 0
			Case 103 To 110
				' Warning words 1 and 2, then fault words 1 and 2 (the high halves of the 64-bit sets), high word first
				Dim all = If(reg < 107, Warnings, Faults)
				Dim word32 = CUInt(If(((reg - 103) \ 2) Mod 2 = 0, all, all >> 32) And &HFFFFFFFFUL)
				Return CInt(If((reg - 103) Mod 2 = 0, word32 >> 16, word32 And &HFFFFUI))
		End Select
		If reg < RegChannelLive OrElse reg >= RegChannelLive + 4 * LiveStride Then Return 0
		Dim k = (reg - RegChannelLive) \ LiveStride, offset = (reg - RegChannelLive) Mod LiveStride
		Select Case offset
			Case 0, 1 : Return FloatWords(GasLevels(k))(offset)
			Case 2 : Return ChannelStatus(k)
			Case 3 : Return CUShort(RawInput(k) And &HFFFF)
			Case 4 : Return If(Inhibited(k), 1, 0)
			Case 5 : Return OutputState(k)
		End Select
		Return 0
	End Function

	''' <summary> Name and count of a language block, then the selected string (id and 16 words of text) </summary>
	Private Function LanguageWord(k As Integer, offset As Integer) As Integer
		If offset < 9 Then Return LanguageHead(k)(offset)
		Dim record As UShort() = Nothing
		If Not LanguageStrings(k).TryGetValue(LanguageSelect(k), record) Then record = {CUShort(LanguageSelect(k))}.Concat(ToWords("", 16)).ToArray()
		Return record(offset - 9)
	End Function

	Public Overrides Function WriteRegisters(address As Integer, values As UShort()) As Boolean
		Dim last = address + values.Length - 1
		' Whole blocks only where a write means one thing: a language head or string, the event command
		If address = RegLanguage OrElse address = RegOEM Then
			If values.Length <> 9 Then Return False
			Dim k = If(address = RegLanguage, 0, 1)
			LanguageHead(k) = values
			LanguageStrings(k).Clear()
			AddEvent(EvConfigChanged, AreaLanguage, 0)
			Return True
		End If
		If address = RegLanguage + 9 OrElse address = RegOEM + 9 Then
			Dim k = If(address = RegLanguage + 9, 0, 1)
			LanguageSelect(k) = values(0)
			If values.Length = 17 Then LanguageStrings(k)(values(0)) = values
			Return values.Length = 1 OrElse values.Length = 17
		End If
		If address = RegEventControl AndAlso values.Length = 1 Then
			If values(0) = 1 Then LogPointer = 0 Else If values(0) = 2 AndAlso LogPointer < Events.Count Then LogPointer += 1
			Return values(0) = 1 OrElse values(0) = 2
		End If
		If address = RegControl AndAlso values.Length = 1 Then
			If values(0) = 1 Then AcceptReset()
			Return True
		End If
		If address >= RegChannelLive AndAlso last < RegChannelLive + 4 * LiveStride Then Return WriteLive(address, values)

		' Settings: every register written must be a stored one (the identity and version are read-only)
		For reg As Integer = address To last
			If Not Stored.ContainsKey(reg) Then Return False
		Next
		Put(address, values)
		If address >= RegSystem AndAlso address < RegSystem + SystemCount Then AddEvent(EvConfigChanged, AreaA, 0)
		If address >= RegChannel AndAlso address < RegCal Then AddEvent(EvConfigChanged, AreaB, 0)
		If address = RegService + 2 AndAlso values.Length = 2 Then AddEvent(EvServiceEvent, 0, Stored(RegService + 2) * 65536UI + Stored(RegService + 3))
		Evaluate()
		Return True
	End Function

	''' <summary> Inhibit, output trim state and the measured output current of a channel </summary>
	Private Function WriteLive(address As Integer, values As UShort()) As Boolean
		Dim k = (address - RegChannelLive) \ LiveStride, offset = (address - RegChannelLive) Mod LiveStride
		Select Case offset
			Case 4
				If values.Length <> 1 Then Return False
				Inhibited(k) = values(0) <> 0
			Case 5
				If values.Length <> 1 OrElse values(0) > 3 Then Return False
				OutputState(k) = values(0)
			Case 6
				If values.Length <> 2 Then Return False
				TrimOutput(k, FromFloatWords(values, 0))
			Case Else
				Return False
		End Select
		Evaluate()
		Return True
	End Function
#End Region

#Region "Behaviour"
	''' <summary>
	''' While the output is held at 4 mA (state 1) or 20 mA (state 2), the current measured there
	''' corrects that trim when it is within 1 mA of the target, and moves on (4 mA to 20 mA, 20 mA
	''' to idle); further off, the trim fails (state 3).
	''' </summary>
	Private Sub TrimOutput(k As Integer, measured As Single)
		Dim target = If(OutputState(k) = 1, 4.0F, 20.0F)
		If OutputState(k) <> 1 AndAlso OutputState(k) <> 2 Then Return
		If Math.Abs(measured - target) > 1 Then
			OutputState(k) = 3
			Return
		End If
		Dim reg = RegCal + k * CalStride + If(OutputState(k) = 1, 3, 4)
		Stored(reg) = CUShort(Stored(reg) + Math.Round((target - measured) * CountsPerMilliamp))
		OutputState(k) = If(OutputState(k) = 1, 2US, 0US)
	End Sub

	''' <summary> Latched alarms whose condition has gone are cleared </summary>
	Private Sub AcceptReset()
		AddEvent(EvAcceptReset, 0, 0)
		For k As Integer = 0 To 3
			If Alarm1(k) AndAlso Not AlarmCondition(k, 1, False) Then SetAlarm(k, 1, False)
			If Alarm2(k) AndAlso Not AlarmCondition(k, 2, False) Then SetAlarm(k, 2, False)
		Next
		Evaluate()
	End Sub

	''' <summary>
	''' Works out alarms, faults and warnings from the levels and settings, and logs each change.
	''' A disabled channel has no status; an inhibited one raises no alarm.
	''' </summary>
	Private Sub Evaluate()
		Dim newWarnings As ULong = 0, newFaults As ULong = 0
		Dim due = CUInt(Stored(RegService)) << 16 Or Stored(RegService + 1)
		If due <> 0 AndAlso UpSeconds() >= due Then newWarnings = newWarnings Or (1UL << ServiceCalibrationDue)

		For k As Integer = 0 To 3
			Dim enabled = ChannelWord(k + 1, ChType) <> 0
			If Not enabled OrElse Inhibited(k) Then
				If Alarm1(k) Then SetAlarm(k, 1, False)
				If Alarm2(k) Then SetAlarm(k, 2, False)
			Else
				For level As Integer = 1 To 2
					Dim active = If(level = 1, Alarm1(k), Alarm2(k))
					Dim latching = ChannelWord(k + 1, If(level = 1, ChAlarm1RelayType, ChAlarm2RelayType)) <> 0
					Dim condition = AlarmCondition(k, level, active)
					If condition AndAlso Not active Then SetAlarm(k, level, True)
					If Not condition AndAlso active AndAlso Not latching Then SetAlarm(k, level, False)
				Next
			End If

			Dim status As UShort = 0
			If enabled Then
				Dim range = ChannelSingle(k + 1, ChRange)
				If GasLevels(k) > range * 1.1F Then newFaults = newFaults Or (1UL << OverrangeBit(k))
				If GasLevels(k) < -range * 0.1F Then newFaults = newFaults Or (1UL << UnderrangeBit(k))
				If Inhibited(k) Then newWarnings = newWarnings Or (1UL << InhibitedBit(k))
				If OutputState(k) = 1 OrElse OutputState(k) = 2 Then newWarnings = newWarnings Or (1UL << OutputForcedBit(k))
				If Alarm1(k) Then status = status Or StAlarm1
				If Alarm2(k) Then status = status Or StAlarm2
				If (newFaults And ((1UL << OverrangeBit(k)) Or (1UL << UnderrangeBit(k)))) <> 0 Then status = status Or StFault
				If Inhibited(k) Then status = status Or StWarning
			End If
			ChannelStatus(k) = status
		Next

		LogChanges(Warnings, newWarnings, EvWarningSet, EvWarningCleared)
		LogChanges(Faults, newFaults, EvFaultSet, EvFaultCleared)
		Warnings = newWarnings
		Faults = newFaults
	End Sub

	''' <summary>
	''' Whether level 1 or 2 of channel k is in alarm: at or past its on level in the alarm's direction;
	''' an active alarm 1 stays until the level is back past its off level as well.
	''' </summary>
	Private Function AlarmCondition(k As Integer, level As Integer, active As Boolean) As Boolean
		Dim n = k + 1
		Dim falling = ChannelWord(n, If(level = 1, ChAlarm1Direction, ChAlarm2Direction)) <> 0
		Dim threshold = ChannelSingle(n, If(level = 1, ChAlarm1On, ChAlarm2On))
		If level = 1 AndAlso active Then
			Dim offLevel = ChannelSingle(n, ChAlarm1Off)
			threshold = If(falling, Math.Max(threshold, offLevel), Math.Min(threshold, offLevel))
		End If
		Return If(falling, GasLevels(k) <= threshold, GasLevels(k) >= threshold)
	End Function

	Private Sub SetAlarm(k As Integer, level As Integer, active As Boolean)
		If level = 1 Then Alarm1(k) = active Else Alarm2(k) = active
		Dim id = If(level = 1, If(active, EvAlarm1Entered, EvAlarm1Cleared), If(active, EvAlarm2Entered, EvAlarm2Cleared))
		AddEvent(id, k + 1, BitConverter.ToUInt32(BitConverter.GetBytes(GasLevels(k)), 0))
	End Sub

	''' <summary> A set or cleared event for each bit that changed, with the bit number and its channel </summary>
	Private Sub LogChanges(before As ULong, after As ULong, setId As Integer, clearedId As Integer)
		For bit As Integer = 0 To 63
			Dim was = (before >> bit And 1UL) <> 0, now = (after >> bit And 1UL) <> 0
			If was = now Then Continue For
			Dim channel = Array.IndexOf(If(setId = EvWarningSet, InhibitedBit, OverrangeBit), bit) + 1
			If channel = 0 Then channel = Array.IndexOf(If(setId = EvWarningSet, OutputForcedBit, UnderrangeBit), bit) + 1
			AddEvent(If(now, setId, clearedId), channel, CUInt(bit))
		Next
	End Sub

	Private Sub AddEvent(id As Integer, data As Integer, value As UInteger)
		Dim t = UpSeconds()
		Events.Add({CUShort(t >> 16), CUShort(t And &HFFFF), CUShort(id), CUShort(data), CUShort(value >> 16), CUShort(value And &HFFFF)})
	End Sub

	''' <summary> The input in ADC counts that gives the channel's level through its calibration </summary>
	Private Function RawInput(k As Integer) As Integer
		Dim reg = RegCal + k * CalStride
		Dim gain = FromFloatWords({Stored(reg + 1), Stored(reg + 2)}, 0)
		Dim zero = If(Stored(reg) > 32767, Stored(reg) - 65536, CInt(Stored(reg)))
		Dim raw = zero + If(gain = 0, 0, GasLevels(k) / gain)
		Return CInt(Math.Max(Short.MinValue, Math.Min(Short.MaxValue, raw)))
	End Function

	Private Function UpSeconds() As UInteger
		Return CUInt((Now - PowerUp).TotalSeconds)
	End Function
#End Region

#Region "Words"
	Private Sub Put(reg As Integer, values As UShort())
		For i As Integer = 0 To values.Length - 1
			Stored(reg + i) = values(i)
		Next
	End Sub

	Private Function ChannelWord(n As Integer, offset As Integer) As UShort
		Return Stored(RegChannel + (n - 1) * ChannelStride + offset)
	End Function

	Private Function ChannelSingle(n As Integer, offset As Integer) As Single
		Dim reg = RegChannel + (n - 1) * ChannelStride + offset
		Return FromFloatWords({Stored(reg), Stored(reg + 1)}, 0)
	End Function

	''' <summary> ASCII text in count registers, two characters each, padded with NULs </summary>
	Private Shared Function ToWords(text As String, count As Integer) As UShort()
		Dim bytes(2 * count - 1) As Byte
		Dim ascii = System.Text.Encoding.ASCII.GetBytes(text)
		Array.Copy(ascii, bytes, Math.Min(ascii.Length, bytes.Length))
		Return Enumerable.Range(0, count).Select(Function(i) CUShort(CInt(bytes(2 * i)) << 8 Or bytes(2 * i + 1))).ToArray()
	End Function

	''' <summary> An IEEE single as two registers, high word first </summary>
	Private Shared Function FloatWords(value As Single) As UShort()
		Dim bits = BitConverter.ToUInt32(BitConverter.GetBytes(value), 0)
		Return {CUShort(bits >> 16), CUShort(bits And &HFFFF)}
	End Function

	Private Shared Function FromFloatWords(words As UShort(), index As Integer) As Single
		Return BitConverter.ToSingle(BitConverter.GetBytes(CUInt(words(index)) << 16 Or words(index + 1)), 0)
	End Function
#End Region
End Class
