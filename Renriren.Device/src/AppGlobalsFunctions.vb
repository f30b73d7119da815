Imports System.IO.Ports
Imports System.Collections.Concurrent

Namespace AppGlobals

    ''' <summary>
    ''' Helpers of the device library: byte arrays in panel order (big-endian), strings, the clock in
    ''' seconds and the shared serial ports. The Add* helpers write inside dst; with grow = True they
    ''' first extend dst to fit, otherwise what does not fit is left out.
    ''' </summary>
    Public Module AppGlobalsFunctions

        ''' <summary> One SerialPort per port name, shared by every link on that port </summary>
        Public COMPorts As New ConcurrentDictionary(Of String, SerialPort)

        ''' <summary> Start of the clock CalcSecs counts from </summary>
        Private ReadOnly SecondsEpoch As New Date(1970, 1, 1, 0, 0, 0)

        ''' <summary> length bytes of src from start; with pad = True a short src is padded with zeros </summary>
        Public Function CropArray(src() As Byte, start As Integer, length As Integer, Optional pad As Boolean = False) As Byte()
            Dim count = If(pad, length, Math.Max(0, Math.Min(length, src.Length - start)))
            Dim result(count - 1) As Byte
            Array.Copy(src, start, result, 0, Math.Max(0, Math.Min(count, src.Length - start)))
            Return result
        End Function

        ''' <summary> The bytes as ASCII text; with trimAtNull = True the text ends at the first NUL </summary>
        Public Function StringFromBytes(src() As Byte, start As Integer, length As Integer, Optional trimAtNull As Boolean = False) As String
            Dim result As String = System.Text.Encoding.ASCII.GetString(src, start, Math.Max(0, Math.Min(length, src.Length - start)))
            If trimAtNull Then
                Dim nul = result.IndexOf(ChrW(0))
                If nul >= 0 Then result = result.Substring(0, nul)
            End If
            Return result
        End Function

        Public Function Int16FromBytes(src() As Byte, offset As Integer) As Short
            Return CShort((CInt(src(offset)) << 8 Or src(offset + 1)) - If(src(offset) >= &H80, &H10000, 0))
        End Function

        Public Function UInt16FromBytes(src() As Byte, offset As Integer) As UShort
            Return CUShort(CInt(src(offset)) << 8 Or src(offset + 1))
        End Function

        Public Function UInt32FromBytes(src() As Byte, offset As Integer) As UInteger
            Return (CUInt(src(offset)) << 24) Or (CUInt(src(offset + 1)) << 16) Or (CUInt(src(offset + 2)) << 8) Or CUInt(src(offset + 3))
        End Function

        ''' <summary> A big-endian IEEE single </summary>
        Public Function FloatFromBytes(src() As Byte, offset As Integer) As Single
            Dim bytes = {src(offset + 3), src(offset + 2), src(offset + 1), src(offset)}
            Return BitConverter.ToSingle(bytes, 0)
        End Function

        Public Sub AddByteToArray(ByRef dst() As Byte, idx As Integer, value As Byte, Optional grow As Boolean = False)
            PutBytes(dst, idx, {value}, grow)
        End Sub

        Public Sub AddInt16ToArray(ByRef dst() As Byte, idx As Integer, value As Short, Optional grow As Boolean = False)
            PutBytes(dst, idx, {CByte((value >> 8) And &HFF), CByte(value And &HFF)}, grow)
        End Sub

        Public Sub AddUInt16ToArray(ByRef dst() As Byte, idx As Integer, value As UShort, Optional grow As Boolean = False)
            PutBytes(dst, idx, {CByte(value >> 8), CByte(value And &HFF)}, grow)
        End Sub

        Public Sub AddUInt32ToArray(ByRef dst() As Byte, idx As Integer, value As UInteger, Optional grow As Boolean = False)
            PutBytes(dst, idx, {CByte(value >> 24), CByte((value >> 16) And &HFF), CByte((value >> 8) And &HFF), CByte(value And &HFF)}, grow)
        End Sub

        ''' <summary> One byte per character </summary>
        Public Sub AddStringToArray(ByRef dst() As Byte, idx As Integer, value As String, Optional grow As Boolean = False)
            PutBytes(dst, idx, Text.Encoding.ASCII.GetBytes(If(value, "")), grow)
        End Sub

        Private Sub PutBytes(ByRef dst() As Byte, idx As Integer, bytes() As Byte, grow As Boolean)
            If grow AndAlso (dst Is Nothing OrElse dst.Length < idx + bytes.Length) Then ReDim Preserve dst(idx + bytes.Length - 1)
            For i As Integer = 0 To bytes.Length - 1
                If idx + i >= dst.Length Then Exit For
                dst(idx + i) = bytes(i)
            Next
        End Sub

        ''' <summary> Seconds from 1 Jan 1970 to d (both local time) </summary>
        Public Function CalcSecs(d As Date) As UInteger
            Return CUInt(Math.Max(0, Math.Min(UInteger.MaxValue, (d - SecondsEpoch).TotalSeconds)))
        End Function

        ''' <summary> The inverse of CalcSecs </summary>
        Public Function CalcDate(secs As UInteger) As Date
            Return SecondsEpoch.AddSeconds(secs)
        End Function

        ''' <summary> The CRC-16/Modbus of data, as a check value for stored logs </summary>
        Public Function GetCRC(data() As Byte) As UShort
            Return ModbusComms.CRC16(data, data.Length)
        End Function

    End Module

End Namespace
