Imports System.IO.Ports
Imports System.Threading
Imports System.Collections.Concurrent

''' <summary>
''' The base of a panel link. The SerialPort for a name is shared through AppGlobals.COMPorts, and
''' one command at a time runs on a port under that port's mutex (InitConnection takes it,
''' CloseMutex gives it back). Nothing is sent until the program has made its HandShakeObject.
''' </summary>
Public MustInherit Class CommsProtocol

    ''' <summary> One mutex per port name, shared by every link on that port </summary>
    Private Shared ReadOnly PortMutexes As New ConcurrentDictionary(Of String, SemaphoreSlim)(StringComparer.OrdinalIgnoreCase)

    ''' <summary> The thread holding the port's mutex through this link (a device's pages share its link) </summary>
    Private _MutexOwner As Thread

    ''' <summary> Raised when the link's state changes (activity, sent, error) </summary>
    Public Event TxRxStateChanged(sender As Object, state As TxRxState)
    ''' <summary> Raised with a message for the program's output window </summary>
    Public Event OutputMessage(sender As Object, message As String)

    Public Property Factory As IConnectionFactory
    ''' <summary> The shared port object of this link </summary>
    Public Property COMPort As SerialPort
    Public Property BaudRate As Integer = 9600
    ''' <summary> Read timeout in milliseconds </summary>
    Public Property Timeout As Integer = 500
    ''' <summary> While True every command is refused without touching the port </summary>
    Public Property Suspended As Boolean
    ''' <summary> The protocol object Factory.GetMaster made for the port </summary>
    Public Property Master As Object
    ''' <summary> Gives other threads a turn at the port after each command </summary>
    Public Property SleepAfterMutexRelease As Boolean

    ''' <summary> Longest wait for another command on the port to finish </summary>
    Protected Property MutexWait As Integer = 30000

    Protected Overridable Sub InitBaud(rate As Integer)
        BaudRate = rate
    End Sub

    ''' <summary> Throws HandShakeException unless the program has made its HandShakeObject </summary>
    Public Sub HandShake()
        If Not HandShakeObject.Verified Then Throw New HandShakeException()
    End Sub

    ''' <summary> Takes the port name's shared SerialPort from AppGlobals.COMPorts, adding it if new </summary>
    Protected Sub AttachPort(name As String)
        If Not Factory.GetCOMPortList().Contains(name) Then Throw New BadCOMPortException()
        COMPort = AppGlobals.COMPorts.GetOrAdd(name, Function(n) Factory.GetCOMPort(n))
    End Sub

    Protected Overridable Function CommandStart() As Boolean
        If Suspended Then Return False
        If Not InitConnection() Then
            CloseMutex()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Waits for the port's mutex, opens the port at BaudRate and makes Master if there is none.
    ''' False when the mutex is not free in time or the port cannot be opened.
    ''' </summary>
    Protected Function InitConnection() As Boolean
        If Not OpenPort() Then Return False
        If Master Is Nothing Then
            Try
                Master = Factory.GetMaster(COMPort)
            Catch ex As Exception
                OnTxRxStateChanged(TxRxState.Error)
                OnOutputMessage(ex.Message)
                Return False
            End Try
        End If
        Return True
    End Function

    ''' <summary> Takes the port's mutex and opens the port; False when either fails </summary>
    Protected Function OpenPort() As Boolean
        HandShake()
        If COMPort Is Nothing Then Return False
        Dim sem = PortMutexes.GetOrAdd(COMPort.PortName, Function(n) New SemaphoreSlim(1, 1))
        If _MutexOwner IsNot Thread.CurrentThread Then
            If Not sem.Wait(MutexWait) Then Return False
            _MutexOwner = Thread.CurrentThread
        End If
        Try
            If Not COMPort.IsOpen Then
                COMPort.BaudRate = BaudRate
                COMPort.Open()
            ElseIf COMPort.BaudRate <> BaudRate Then
                COMPort.BaudRate = BaudRate
            End If
            COMPort.ReadTimeout = Timeout
            Return True
        Catch ex As Exception
            OnTxRxStateChanged(TxRxState.Error)
            OnOutputMessage(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary> Gives the port's mutex back; does nothing when this link does not hold it </summary>
    Protected Sub CloseMutex()
        If _MutexOwner IsNot Thread.CurrentThread Then Return
        _MutexOwner = Nothing
        Dim sem As SemaphoreSlim = Nothing
        If COMPort IsNot Nothing AndAlso PortMutexes.TryGetValue(COMPort.PortName, sem) Then sem.Release()
        If SleepAfterMutexRelease Then Thread.Sleep(50)
    End Sub

    Protected Sub OnTxRxStateChanged(state As TxRxState)
        RaiseEvent TxRxStateChanged(Me, state)
    End Sub

    Protected Sub OnOutputMessage(msg As String)
        RaiseEvent OutputMessage(Me, msg)
    End Sub

End Class
