Imports System.IO
Imports System.Threading

''' <summary>
''' A Modbus RTU slave on a serial line, the part every Modbus panel stand-in shares: it gathers
''' bytes into frames (read holding registers 0x03, write single register 0x06, write multiple
''' registers 0x10), checks the CRC-16/Modbus and the slave address, and answers from the panel's
''' ReadRegisters and WriteRegisters, or with an exception reply (function | 0x80, code).
''' Frames for other addresses and frames with a bad CRC get no answer; address 0 is a broadcast
''' write that is carried out without an answer.
''' </summary>
Public MustInherit Class ModbusPanel
	''' <summary> Silence (ms) inside a frame that ends it </summary>
	Private Const FrameGap As Integer = 100

	Public Const IllegalFunction As Byte = 1
	Public Const IllegalAddress As Byte = 2
	Public Const IllegalValue As Byte = 3

	''' <summary> Slave address the panel answers to </summary>
	Public Property Address As Byte

	''' <summary> count registers from address; Nothing gives the exception "illegal address" </summary>
	Public MustOverride Function ReadRegisters(address As Integer, count As Integer) As UShort()

	''' <summary> Writes values from address on; False gives the exception "illegal address" </summary>
	Public MustOverride Function WriteRegisters(address As Integer, values As UShort()) As Boolean

	''' <summary> Answers requests from input on output until input ends </summary>
	Public Sub Serve(input As ByteSource, output As Stream)
		Dim frame As New List(Of Byte)
		Do
			Dim b = input.ReadByte(If(frame.Count = 0, Timeout.Infinite, FrameGap))
			If b = ByteSource.Ended Then Exit Do
			If b = ByteSource.TimedOut Then
				' A frame of a function this panel does not know ends with the gap.
				If CheckCRC(frame.ToArray()) Then Answer(frame.ToArray(), output)
				frame.Clear()
				Continue Do
			End If
			frame.Add(CByte(b))
			Dim length = FrameLength(frame)
			If length > 0 AndAlso frame.Count >= length Then
				If CheckCRC(frame.ToArray()) Then Answer(frame.ToArray(), output)
				frame.Clear()
			End If
		Loop
	End Sub

	''' <summary> The length of the request frame being gathered, 0 while it is not known yet </summary>
	Private Shared Function FrameLength(frame As List(Of Byte)) As Integer
		If frame.Count < 2 Then Return 0
		Select Case frame(1)
			Case &H3, &H6
				Return 8
			Case &H10
				Return If(frame.Count < 7, 0, 9 + frame(6))
		End Select
		Return 0
	End Function

	''' <summary> Carries out one request and writes the reply (none for another address or a broadcast) </summary>
	Private Sub Answer(request As Byte(), output As Stream)
		Dim slave = request(0)
		If slave <> Address AndAlso slave <> 0 Then Return
		Dim fn = request(1)
		Dim reply As Byte() = {slave, CByte(fn Or &H80), IllegalFunction}
		Select Case fn
			Case &H3
				Dim start = Word(request, 2), count = Word(request, 4)
				reply(2) = IllegalValue
				If count >= 1 AndAlso count <= 125 Then
					Dim values = ReadRegisters(start, count)
					reply(2) = IllegalAddress
					If values IsNot Nothing AndAlso values.Length = count Then
						reply = New Byte(3 + 2 * count - 1) {}
						reply(0) = slave : reply(1) = fn : reply(2) = CByte(2 * count)
						For i As Integer = 0 To count - 1
							reply(3 + 2 * i) = CByte(values(i) >> 8)
							reply(4 + 2 * i) = CByte(values(i) And &HFF)
						Next
					End If
				End If
			Case &H6
				reply(2) = IllegalAddress
				If WriteRegisters(Word(request, 2), {Word(request, 4)}) Then reply = request.Take(6).ToArray()
			Case &H10
				Dim start = Word(request, 2), count = Word(request, 4)
				reply(2) = IllegalValue
				If count >= 1 AndAlso request(6) = 2 * count Then
					Dim values(count - 1) As UShort
					For i As Integer = 0 To count - 1
						values(i) = Word(request, 7 + 2 * i)
					Next
					reply(2) = IllegalAddress
					If WriteRegisters(start, values) Then reply = request.Take(6).ToArray()
				End If
		End Select
		If slave = 0 Then Return
		reply = AddCRC(reply)
		output.Write(reply, 0, reply.Length)
		output.Flush()
	End Sub

	Private Shared Function Word(bytes As Byte(), offset As Integer) As UShort
		Return CUShort(CInt(bytes(offset)) << 8 Or bytes(offset + 1))
	End Function

	''' <summary> CRC-16/Modbus: initial 0xFFFF, reflected polynomial 0xA001 </summary>
	Public Shared Function CRC16(data As Byte(), length As Integer) As UShort
		Dim crc As Integer = &HFFFF
		For i As Integer = 0 To length - 1
			crc = crc Xor data(i)
			For b As Integer = 0 To 7
				crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
			Next
		Next
		Return CUShort(crc)
	End Function

	''' <summary> True when the last two bytes are the CRC (low byte first) of the rest </summary>
	Public Shared Function CheckCRC(frame As Byte()) As Boolean
		If frame.Length < 4 Then Return False
		Dim crc = CRC16(frame, frame.Length - 2)
		Return frame(frame.Length - 2) = (crc And &HFF) AndAlso frame(frame.Length - 1) = (crc >> 8)
	End Function

	Public Shared Function AddCRC(frame As Byte()) As Byte()
		Dim crc = CRC16(frame, frame.Length)
		Return frame.Concat({CByte(crc And &HFF), CByte(crc >> 8)}).ToArray()
	End Function
End Class
