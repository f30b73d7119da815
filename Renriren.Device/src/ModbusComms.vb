Imports System.IO.Ports

''' <summary>
''' A Modbus RTU master on one slave address: read holding registers (0x03), write single register
''' (0x06) and write multiple registers (0x10), each frame ending in a CRC-16/Modbus (low byte
''' first). Register data is big-endian; the data of the last read is left in ResultBytes.
''' </summary>
Public Class ModbusComms
    Inherits CommsProtocol

    Public Enum IntegerType
        Int16
    End Enum

    Public Const ReadHoldingRegisters As Byte = &H3
    Public Const WriteSingleRegister As Byte = &H6
    Public Const WriteMultipleRegisters As Byte = &H10

    ''' <summary> The data of the last read: two bytes per register, high byte first </summary>
    Public Property ResultBytes As Byte()
    ''' <summary> Slave address of the panel </summary>
    Public Property Address As Integer
    ''' <summary> Exception code of the last exception reply, 0 when there was none </summary>
    Public Property LastException As Byte
    ''' <summary> Attempts per command before giving up </summary>
    Public Property Retries As Integer = 2

    Public Sub New(rate As Integer, port As String, address As Integer, Optional factory As IConnectionFactory = Nothing)
        Me.Factory = If(factory, New GasMonMasterFactory)
        Me.Address = address
        InitBaud(rate)
        Timeout = 1000
        HandShake()
        AttachPort(port)
    End Sub

    ''' <summary> Reads count holding registers from address into ResultBytes </summary>
    Public Function ReadRegisters(address As Integer, count As Integer) As Boolean
        Dim reply = Transact(BuildReadRequest(CByte(Me.Address), address, count), 5 + count * 2)
        If reply Is Nothing Then Return False
        If reply(2) <> count * 2 Then Return False
        ResultBytes = CropArray(reply, 3, count * 2)
        Return True
    End Function

    ''' <summary> Writes bytes (two per register) from address; one register goes as 0x06 </summary>
    Public Function WriteRegisters(address As Integer, bytes() As Byte) As Boolean
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return False
        If bytes.Length Mod 2 = 1 Then ReDim Preserve bytes(bytes.Length)
        Dim request = If(bytes.Length = 2,
                         BuildWriteSingleRequest(CByte(Me.Address), address, bytes),
                         BuildWriteMultipleRequest(CByte(Me.Address), address, bytes))
        Return Transact(request, 8) IsNot Nothing
    End Function

    ''' <summary> The bytes of one register value </summary>
    Public Shared Function ValueToBytes(value As Integer, type As IntegerType) As Byte()
        Return New Byte() {CByte((value >> 8) And &HFF), CByte(value And &HFF)}
    End Function

#Region "Framing"
    Public Shared Function BuildReadRequest(slave As Byte, address As Integer, count As Integer) As Byte()
        Return AddCRC(New Byte() {slave, ReadHoldingRegisters, CByte((address >> 8) And &HFF), CByte(address And &HFF),
                                  CByte((count >> 8) And &HFF), CByte(count And &HFF)})
    End Function

    Public Shared Function BuildWriteSingleRequest(slave As Byte, address As Integer, value() As Byte) As Byte()
        Return AddCRC(New Byte() {slave, WriteSingleRegister, CByte((address >> 8) And &HFF), CByte(address And &HFF), value(0), value(1)})
    End Function

    Public Shared Function BuildWriteMultipleRequest(slave As Byte, address As Integer, data() As Byte) As Byte()
        Dim count = data.Length \ 2
        Dim frame(6 + data.Length - 1) As Byte
        frame(0) = slave
        frame(1) = WriteMultipleRegisters
        frame(2) = CByte((address >> 8) And &HFF)
        frame(3) = CByte(address And &HFF)
        frame(4) = CByte((count >> 8) And &HFF)
        frame(5) = CByte(count And &HFF)
        frame(6) = CByte(data.Length)
        ReDim Preserve frame(7 + data.Length - 1)
        Array.Copy(data, 0, frame, 7, data.Length)
        Return AddCRC(frame)
    End Function

    ''' <summary> CRC-16/Modbus: initial 0xFFFF, reflected polynomial 0xA001 </summary>
    Public Shared Function CRC16(data() As Byte, length As Integer) As UShort
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            crc = crc Xor data(i)
            For b As Integer = 0 To 7
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc >>= 1
                End If
            Next
        Next
        Return CUShort(crc)
    End Function

    ''' <summary> The frame with its CRC appended, low byte first </summary>
    Public Shared Function AddCRC(frame() As Byte) As Byte()
        Dim crc = CRC16(frame, frame.Length)
        Dim result(frame.Length + 1) As Byte
        Array.Copy(frame, result, frame.Length)
        result(frame.Length) = CByte(crc And &HFF)
        result(frame.Length + 1) = CByte(crc >> 8)
        Return result
    End Function

    ''' <summary> True when the last two bytes of frame are the CRC of the rest </summary>
    Public Shared Function CheckCRC(frame() As Byte) As Boolean
        If frame Is Nothing OrElse frame.Length < 4 Then Return False
        Dim crc = CRC16(frame, frame.Length - 2)
        Return frame(frame.Length - 2) = (crc And &HFF) AndAlso frame(frame.Length - 1) = (crc >> 8)
    End Function

    ''' <summary>
    ''' Checks a reply against its request: CRC, slave and function. An exception reply
    ''' (function | 0x80) gives its code in exceptionCode and False.
    ''' </summary>
    Public Shared Function ValidateReply(request() As Byte, reply() As Byte, ByRef exceptionCode As Byte) As Boolean
        exceptionCode = 0
        If Not CheckCRC(reply) Then Return False
        If reply(0) <> request(0) Then Return False
        If reply(1) = (request(1) Or &H80) Then
            exceptionCode = reply(2)
            Return False
        End If
        If reply(1) <> request(1) Then Return False
        Select Case request(1)
            Case WriteSingleRegister
                For i = 2 To 5
                    If reply(i) <> request(i) Then Return False
                Next
            Case WriteMultipleRegisters
                For i = 2 To 5
                    If reply(i) <> request(i) Then Return False
                Next
        End Select
        Return True
    End Function
#End Region

#Region "Transport"
    ''' <summary> Takes the port's mutex and opens the port; a Modbus link needs no Master </summary>
    Protected Overrides Function CommandStart() As Boolean
        If Suspended Then Return False
        If Not OpenPort() Then
            CloseMutex()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends request and reads a reply of expectedLength bytes (5 for an exception reply) under the
    ''' port's mutex. Returns the reply, or Nothing on timeout, a bad reply or an exception reply.
    ''' </summary>
    Private Function Transact(request() As Byte, expectedLength As Integer) As Byte()
        If Not CommandStart() Then Return Nothing
        Try
            For attempt As Integer = 1 To Math.Max(1, Retries)
                OnTxRxStateChanged(TxRxState.Activity)
                Try
                    COMPort.DiscardInBuffer()
                    COMPort.Write(request, 0, request.Length)
                    OnTxRxStateChanged(TxRxState.Sent)
                    Dim reply = ReadReply(request, expectedLength)
                    Dim code As Byte
                    If ValidateReply(request, reply, code) Then
                        LastException = 0
                        Return reply
                    End If
                    LastException = code
                    If code <> 0 Then
                        OnTxRxStateChanged(TxRxState.Error)
                        OnOutputMessage("Modbus exception " & code.ToString())
                        Return Nothing
                    End If
                    OnOutputMessage("Modbus reply failed its check")
                Catch ex As TimeoutException
                    OnOutputMessage("Modbus timeout")
                End Try
                OnTxRxStateChanged(TxRxState.Error)
            Next
            Return Nothing
        Catch ex As Exception
            OnTxRxStateChanged(TxRxState.Error)
            OnOutputMessage(ex.Message)
            Return Nothing
        Finally
            CloseMutex()
        End Try
    End Function

    ''' <summary> Reads the reply; stops after 5 bytes when the function has the exception bit </summary>
    Private Function ReadReply(request() As Byte, expectedLength As Integer) As Byte()
        Dim buffer(expectedLength - 1) As Byte
        Dim got As Integer = 0
        Dim wanted As Integer = expectedLength
        Do While got < wanted
            got += COMPort.Read(buffer, got, wanted - got)
            If got >= 2 AndAlso (buffer(1) And &H80) <> 0 AndAlso wanted > 5 Then wanted = 5
        Loop
        Return CropArray(buffer, 0, wanted)
    End Function
#End Region

End Class
