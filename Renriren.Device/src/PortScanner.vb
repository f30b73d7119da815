Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' Looks for panels on the chosen ports, baud rates and Modbus addresses on a BackgroundWorker.
''' ScanPort reports a found device with ReportProgress(-1, device), which raises DeviceDetected;
''' ScanComplete hands on every device found when the scan ends or is stopped.
''' </summary>
Public Class PortScanner

    Public Event DeviceDetected(sender As Object, e As DeviceEventArgs)
    Public Event ScanComplete(sender As Object, e As DeviceListEventArgs)

    Private ReadOnly _Found As New List(Of Device)
    Private _Ports As New List(Of String)
    Private _Rates As New List(Of String)
    Private _MinAddress As Integer
    Private _MaxAddress As Integer

    Public Property Factory As IDeviceFactory
    Public Property ConnectionFactory As IConnectionFactory
    Public Property Worker As BackgroundWorker
    ''' <summary> Stop at the first device found </summary>
    Public Property StopScanOnFirst As Boolean
    ''' <summary> Names of the ports to scan </summary>
    Public Property COMPorts As New List(Of String)
    ''' <summary> Baud rates to try on each port </summary>
    Public Overridable Property BaudRates As New List(Of String) From {"9600"}
    Public Property MinModbusAddress As Integer = 1
    Public Property MaxModbusAddress As Integer = 1

    Public Sub New()
        Me.New(Nothing, Nothing)
    End Sub

    Public Sub New(devFactory As IDeviceFactory, connFactory As IConnectionFactory)
        Factory = If(devFactory, New DeviceFactory With {.ConnectionFactory = connFactory})
        ConnectionFactory = connFactory
        Worker = New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
        AddHandler Worker.DoWork, AddressOf Worker_DoWork
        AddHandler Worker.ProgressChanged, AddressOf Worker_ProgressChanged
        AddHandler Worker.RunWorkerCompleted, AddressOf Worker_RunWorkerCompleted
    End Sub

    ''' <summary> Starts the scan over copies of COMPorts, BaudRates and the address range </summary>
    Public Sub Scan()
        If Worker.IsBusy Then Return
        _Found.Clear()
        _Ports = New List(Of String)(COMPorts)
        _Rates = New List(Of String)(BaudRates)
        _MinAddress = MinModbusAddress
        _MaxAddress = Math.Max(MinModbusAddress, MaxModbusAddress)
        Worker.RunWorkerAsync()
    End Sub

    Public Sub StopScan()
        If Worker IsNot Nothing AndAlso Worker.IsBusy Then Worker.CancelAsync()
    End Sub

    Private Sub Worker_DoWork(sender As Object, e As DoWorkEventArgs)
        For Each port In _Ports
            For Each rateText In _Rates
                Dim rate As Integer
                If Not Integer.TryParse(rateText, rate) Then Continue For
                For addr As Integer = _MinAddress To _MaxAddress
                    If Worker.CancellationPending Then
                        e.Cancel = True
                        Return
                    End If
                    ScanPort(port, addr, rate)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Asks the Modbus slave addr on port for its identifier (16 bytes at register 1) and, when a
    ''' panel class of that name exists, builds it through Factory.
    ''' </summary>
    Protected Overridable Sub ScanPort(port As String, addr As Integer, Optional rate As Integer = 9600)
        Dim progress As Integer = Val(Text.RegularExpressions.Regex.Match(port, "\d+$").Value)
        Dim result As Object = "No Data"
        Try
            Dim identity As String = Nothing
            Dim link As New ModbusComms(rate, port, addr, ConnectionFactory)
            If link.ReadRegisters(1, 8) Then identity = StringFromBytes(link.ResultBytes, 0, 16, True).Trim()
            Dim panelType = PanelTypeFor(identity)
            If panelType IsNot Nothing Then
                Dim getDevice = GetType(IDeviceFactory).GetMethods().First(Function(m) m.Name = "GetDevice" AndAlso m.GetParameters().Length = 3)
                Dim dev = CType(getDevice.MakeGenericMethod(panelType).Invoke(Factory, New Object() {port, addr, rate}), Device)
                If dev IsNot Nothing Then
                    progress = -1
                    result = dev
                    If StopScanOnFirst Then Worker.CancelAsync()
                End If
            End If
        Catch ex As Exception
            result = If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ex.Message)
        End Try
        Worker.ReportProgress(progress, result)
    End Sub

    ''' <summary> The panel class whose name the identifier starts with (the longest such name) </summary>
    Private Shared Function PanelTypeFor(identity As String) As Type
        If String.IsNullOrEmpty(identity) Then Return Nothing
        Return GetType(Panel).Assembly.GetTypes().
            Where(Function(t) t.IsSubclassOf(GetType(Panel)) AndAlso Not t.IsAbstract AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing AndAlso
                      identity.StartsWith(t.Name, StringComparison.OrdinalIgnoreCase)).
            OrderByDescending(Function(t) t.Name.Length).FirstOrDefault()
    End Function

    Private Sub Worker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs)
        Dim dev = TryCast(e.UserState, Device)
        If e.ProgressPercentage = -1 AndAlso dev IsNot Nothing Then
            _Found.Add(dev)
            RaiseEvent DeviceDetected(Me, New DeviceEventArgs(dev))
        End If
    End Sub

    Private Sub Worker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        RaiseEvent ScanComplete(Me, New DeviceListEventArgs(New List(Of Device)(_Found)))
    End Sub

End Class
