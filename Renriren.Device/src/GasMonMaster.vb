' Sends one command to a gas monitor over an already opened serial port and returns the reply
' data. The public SendCommand applies the lock held in LockType and retries timeouts. It calls
' the private SendCommand, which builds a Request, writes it, and reads a reply whose length
' depends on the function code into a 2048-byte buffer. It then wraps the cropped bytes in a
' Response kept in LastResponse and validates it. The class never opens or closes the port.
Imports System.IO.Ports
Imports System.Threading
Public Class GasMonMaster
    Implements IDisposable
    ''' <summary>
    ''' Milliseconds given to ComPort.ReadTimeout before each read; a stalled read raises
    ''' TimeoutException, which the public SendCommand counts as a failed attempt.
    ''' </summary>
    Public Timeout As Integer = 5000

    ' Variables
    Private WithEvents ComPort As SerialPort
    Public LastResponse As Response
    ''' <summary>
    ''' Set through GasMonitorComms.SetLock; this class only checks TimeSet and ConfigSet, and
    ''' LogRead is enforced by GasMonitorComms.LockCheck alone.
    ''' </summary>
    Public LockType As Lock = GasMonMaster.Lock.None

    ' Exceptions
    Public Class NoComPortException
        Inherits Exception
    End Class

    Public Class ComPortClosedException
        Inherits Exception
    End Class

    Public Class InvalidRequestException
        Inherits Exception
    End Class

    Public Class InvalidResponseException
        Inherits Exception
    End Class
    Public Enum Lock
        None
        TimeSet
        LogRead
        ConfigSet
    End Enum

    Public Sub New(ByVal port As SerialPort)
        ComPort = port
    End Sub

    ' Overload which allows retries
    Public Function SendCommand(ByVal command As IMessage.Command, Optional data() As Byte = Nothing, Optional retries As Integer = 1) As Byte()
        Dim ret() As Byte = Nothing
        Dim attempts As Integer = 0
        Dim done As Boolean = False

        ' Under TimeSet or ConfigSet, any command outside that lock's group is refused before
        ' anything is written; None and LogRead let every command through.
        Select Case LockType
            Case Lock.TimeSet
                If Not command = IMessage.Command.TimeSet And Not command = IMessage.Command.SpecialTimeData Then
                    Throw New ArgumentException
                End If
            Case Lock.ConfigSet
                If Not command = IMessage.Command.ConfigSet And Not command = IMessage.Command.SpecialConfigData And Not command = IMessage.Command.SetCal And Not command = IMessage.Command.SpecialCalData Then
                    Throw New ArgumentException
                End If
        End Select

        ' retries counts total attempts: with 3, failures raise attempts to 1, 2, then 3 and the
        ' timeout is rethrown; 1, 0 or a negative value all give a single attempt. Only
        ' TimeoutException is retried; any other exception leaves at once.
        While Not done
            Try
                ret = SendCommand(command, data)
                done = True
            Catch ex As TimeoutException
                attempts += 1
                If attempts >= retries Then Throw ex
            End Try
        End While

        Return ret
    End Function
    Private Function SendCommand(ByVal command As IMessage.Command, Optional data() As Byte = Nothing) As Byte()


        ' Creating request
        Dim Req As New Request(command, data)

        ' Byte array for response
        Dim retData(2047) As Byte
        ' Count of bytes placed in retData so far; ReadBytes advances it, and the final crop keeps
        ' exactly this many.
        Dim offset As Integer = 0

        ' All checks run before anything is written, so a bad request or a missing or closed port
        ' sends nothing.
        If Not Req.ValidateRequest() Then Throw New InvalidRequestException()
        If ComPort Is Nothing Then Throw New NoComPortException()
        If Not ComPort.IsOpen Then Throw New ComPortClosedException()

        ' Sending request
        WriteBytes(Req.Bytes)

        ' Receiving response
        If Req.ResponseExpected Then
            Select Case Req.FunctionCode
                Case IMessage.Command.SpecialRead
                    ' The reply is stored behind a built prefix of "*" and the function code, so
                    ' the 20 bytes read land after two header bytes.
                    AppGlobals.AddStringToArray(retData, 0, "*" + Text.Encoding.ASCII.GetString({Req.FunctionCode}), False)
                    offset = 2
                    ReadBytes(retData, offset, 20)
                Case IMessage.Command.LogRead
                    ' Two header bytes are read and the rest of the input discarded. The log block
                    ' is read only if the second byte equals the LogRead code; otherwise the reply
                    ' is just those two bytes.
                    ReadBytes(retData, offset, 2)
                    ComPort.DiscardInBuffer()
                    If retData(1) = IMessage.Command.LogRead Then
                        ReadBytes(retData, offset, GasMonitor.LogData.Size * 64 + 1)
                    End If
                Case IMessage.Command.LogChecksumFail, IMessage.Command.LogAcknowledge
                    offset = 2
                    ' No header comes from the device here, so "*L" is prefixed and the block of
                    ' 64 log records plus one byte follows it.
                    AppGlobals.AddStringToArray(retData, 0, "*L", False)
                    ReadBytes(retData, offset, GasMonitor.LogData.Size * 64 + 1)
                Case IMessage.Command.SpecialConfigData
                    ' Polls up to 500 times at 10 ms, about 5 s, for a first byte. If none comes,
                    ' a "*N" reply is built instead of waiting on ReadTimeout.
                    For Timer As Integer = 0 To 4990 Step 10
                        If ComPort.BytesToRead <> 0 Then Exit For
                        Thread.Sleep(10)
                    Next
                    If ComPort.BytesToRead = 0 Then
                        offset = 2
                        AppGlobals.AddStringToArray(retData, 0, "*N", False)
                        Exit Select
                    End If
                    ReadBytes(retData, offset, Req.ResponseSize)
                Case Else
                    ReadBytes(retData, offset, Req.ResponseSize)
            End Select
        Else
            ' No reply is read; a reply of "*" followed by the function code is built instead.
            offset = 2
            ' With offset 2 the crop keeps only these two built bytes.
            AppGlobals.AddStringToArray(retData, 0, Text.Encoding.ASCII.GetString({Asc("*"), Req.FunctionCode}), False)
        End If

        retData = AppGlobals.CropArray(retData, 0, offset, False)

        LastResponse = New Response(retData)

        ' Validation runs after LastResponse is stored, so a rejected reply can still be inspected
        ' through LastResponse.
        If Not Req.ValidateResponse(LastResponse) Then Throw New InvalidResponseException()

        Return LastResponse.Data

    End Function

    ' Write a buffer to the serial port
    Private Sub WriteBytes(ByVal buffer() As Byte)
        Dim index As Integer
        Try
            ' The result is discarded and any exception is swallowed, so the dump never stops the
            ' send.
            AppGlobals.StringFromBytes(buffer, 0, buffer.Length, True)
        Catch ex As Exception
        End Try
        ' Clearing both buffers keeps leftover bytes from an earlier exchange from being read as
        ' this reply.
        ComPort.DiscardInBuffer()
        ComPort.DiscardOutBuffer()

        'Sending maximum bytes each time
        Do
            ' A 300-byte buffer goes as 128, 128 and 44 bytes, each followed by a 20 ms pause.
            Dim sendLength As Integer = Math.Min(128, buffer.Length - index)

            ComPort.Write(buffer, index, sendLength)
            Thread.Sleep(20)

            index = index + 128
        Loop While index < buffer.Length
    End Sub
    ' Read a buffer form serial port
    ' Enter with no data read
    ' Return with all data read
    Private Sub ReadBytes(ByRef buffer() As Byte, ByRef offset As Integer, ByVal count As Integer)
        Dim intRcv As Integer = 0

        ComPort.ReadTimeout = Timeout
        ComPort.NewLine = NewLine

        ' Read until count has been received
        Do While intRcv < count
            ' Read may return fewer bytes than asked, so the loop keeps reading into the next free
            ' position; each call can still time out after ReadTimeout.
            intRcv += ComPort.Read(buffer, offset + intRcv, count - intRcv)
        Loop

        ' Dump read data to the debugging window.
        Dim tmpbuffer() As Byte = AppGlobals.CropArray(buffer, offset, count, False)
        Try
            AppGlobals.StringFromBytes(tmpbuffer, 0, tmpbuffer.Length, True)
        Catch ex As Exception
        End Try

        ' Update the offset so that fragmented data is read correctly
        offset = offset + intRcv


    End Sub

    Private disposedValue As Boolean

    ''' <summary>
    ''' Only the flag is set; the port passed to New is left as it is.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
