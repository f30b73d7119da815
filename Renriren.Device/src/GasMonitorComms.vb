' Sends gas monitor commands through GasMonMaster on behalf of CommsProtocol. Command checks the
' lock and waits until SleepTime has passed since the last message. It then takes the connection
' through CommandStart, sends with retries, keeps ResultData and Response, and finally calls
' CloseMutex and records the time. Failures are reported through OnTxRxStateChanged(Error) and
' OnOutputMessage and give False rather than an exception. Serial ports are shared between
' instances through AppGlobals.COMPorts, keyed by port name.
Imports System.IO.Ports
Imports System.Threading
Imports System.Collections.Concurrent
Public Class GasMonitorComms
    Inherits CommsProtocol
    Public Property Response As Response
    Public Property SleepTime As Integer = 500
    Public Property ResultData As Byte()
    ''' <summary>
    ''' Nothing until the base class has a master, which IsLocked, LockCheck and SetLock treat as no
    ''' lock.
    ''' </summary>
    Private ReadOnly Property GMMaster As GasMonMaster
        Get
            Return Master
        End Get
    End Property

    ''' <summary>
    ''' Starts one second in the past, so with the default 500 ms spacing the first command does not
    ''' wait.
    ''' </summary>
    Private LastMessageTime As Date = Now.AddSeconds(-1)

    Public Sub New(rate As Integer, portName As String, Optional factory As IConnectionFactory = Nothing)
        If factory Is Nothing Then
            Me.Factory = New GasMonMasterFactory
        Else
            Me.Factory = factory
        End If
        Init(rate, portName)
    End Sub

    Private Sub Init(rate As Integer, portName As String)
        InitBaud(rate)
        MyBase.HandShake()
        If Not Factory.GetCOMPortList().Contains(portName) Then Throw New BadCOMPortException()
        ' A port already opened under this name by another instance is reused, so both drive one
        ' SerialPort object.
        If AppGlobals.COMPorts.ContainsKey(portName) Then
            COMPort = AppGlobals.COMPorts(portName)
        Else
            COMPort = Factory.GetCOMPort(portName)
            AppGlobals.COMPorts.TryAdd(portName, COMPort)
        End If
    End Sub

    Protected Overrides Sub InitBaud(rate As Integer)
        Select Case rate
            ' Only 9600 baud is accepted, with a 500 ms timeout; any other rate throws
            ' BadBaudRateException, so construction fails.
            Case 9600
                BaudRate = 9600
                Timeout = 500
            Case Else
                Throw New BadBaudRateException
        End Select
    End Sub

    Private Sub CommandException(msg As String)
        OnTxRxStateChanged(TxRxState.Error)
        OnOutputMessage(msg)
    End Sub

    Protected Overrides Function CommandStart() As Boolean
        If Suspended Then
            Return False
        End If

        'Wait For mutex access
        If Not InitConnection() Then
            ' The mutex is released here when the connection cannot be set up; a suspended
            ' instance returns before taking it.
            CloseMutex()
            Return False
        End If

        Return True
    End Function

    Public Overloads Function Command(comm As IMessage.Command, value As Integer) As Boolean
        ' The integer is sent as its decimal text, so 42 goes out as the characters "42".
        Return Command(comm, GasMon.GMIntegerToString(value))
    End Function
    Public Overloads Function Command(comm As IMessage.Command, Optional data As Byte() = Nothing, Optional retries As Integer = 1) As Boolean
        ' A command outside the current lock's group is refused before any waiting or locking.
        If Not LockCheck(comm) Then Return False

        ' Polls every 10 ms until SleepTime ms have passed since the last message: with 500 ms and
        ' a message 200 ms ago, it waits about 300 ms.
        While LastMessageTime.AddMilliseconds(SleepTime) > Now
            Thread.Sleep(10)
        End While

        Dim ret As Boolean = False
        If Not CommandStart() Then Return False
        OnTxRxStateChanged(TxRxState.Activity)

        Try
            ResultData = GMMaster.SendCommand(comm, data, retries)
            Response = GMMaster.LastResponse
            ' True only if the reply reports success, not merely that it arrived.
            ret = Response.FunctionSuccess
            OnTxRxStateChanged(TxRxState.Sent)
        Catch ex As Exception
            ' The exception is not rethrown; ResultData keeps its earlier value, and Response is
            ' the master's LastResponse from before this call.
            CommandException(ex.Message)
		End Try

		' Reached after success or failure, so the mutex is always released and the spacing
		' restarts from this message.
		CloseMutex()
        LastMessageTime = Now
        Return ret
    End Function

    Public Function IsLocked() As Boolean
        If GMMaster Is Nothing Then Return False
        Return GMMaster.LockType <> GasMonMaster.Lock.None
    End Function

    Private Function LockCheck(comm As IMessage.Command) As Boolean
        Dim ret = True
        If GMMaster IsNot Nothing Then
            Select Case GMMaster.LockType
                Case GasMonMaster.Lock.None
                Case GasMonMaster.Lock.LogRead
                    ' During a log read only the log commands LogAbort, LogAcknowledge,
                    ' LogChecksumFail and LogRead pass; GasMonMaster has no check of its own for
                    ' this lock.
                    Return comm = IMessage.Command.LogAbort Or comm = IMessage.Command.LogAcknowledge Or comm = IMessage.Command.LogChecksumFail Or comm = IMessage.Command.LogRead
                Case GasMonMaster.Lock.TimeSet
                    Return comm = IMessage.Command.TimeSet Or comm = IMessage.Command.SpecialTimeData
                Case GasMonMaster.Lock.ConfigSet
					Return comm = IMessage.Command.ConfigSet Or comm = IMessage.Command.SpecialConfigData Or comm = IMessage.Command.SetCal Or comm = IMessage.Command.SpecialCalData
			End Select
        End If
        Return ret
    End Function
    
    Public Sub SetLock([lock] As GasMonMaster.Lock)
        If GMMaster IsNot Nothing Then
            GMMaster.LockType = [lock]
            ' LogRead and ConfigSet use 100 ms spacing. Every other lock, including None, sets 500
            ' ms, overwriting any SleepTime set earlier.
            SleepTime = If([lock] = GasMonMaster.Lock.LogRead Or [lock] = GasMonMaster.Lock.ConfigSet, 100, 500)
        End If
    End Sub

End Class
