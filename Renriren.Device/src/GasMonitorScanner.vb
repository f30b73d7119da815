''' <summary>
''' Probes one serial port at 9600 baud for a gas monitor and reports the outcome through the base
''' scanner's Worker, stopping the scan on the first find if StopScanOnFirst is set.
''' </summary>
Public Class GasMonitorScanner
    Inherits PortScanner
    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The setter ignores its value, so 9600 is the only rate offered.
    ''' </summary>
    Public Overrides Property BaudRates As List(Of String)
        Get
            Return New List(Of String) From {"9600"}
        End Get
        Set(value As List(Of String))
        End Set
    End Property

    Protected Overrides Sub ScanPort(port As String, addr As Integer, Optional rate As Integer = 9600)
        ' The progress is the number at the end of the port name: "COM7" and "/dev/ttyUSB7" give 7, a
        ' name without one gives 0.
        Dim progress As Integer = Val(Text.RegularExpressions.Regex.Match(port, "\d+$").Value)
        Dim result As Object = "No Data"
        Try
            Dim scannedGasMonitor = Factory.GetDevice(Of GasMonitor)(port, 0, rate)
            If scannedGasMonitor IsNot Nothing AndAlso scannedGasMonitor.CommsSuccess Then
                ' A progress of -1 marks a found monitor and the GasMonitor object is reported;
                ' otherwise the result is "No Data" or the exception's message.
                progress = -1
                result = scannedGasMonitor
                If StopScanOnFirst Then Worker.CancelAsync()
            End If
        Catch ex As Exception
            result = ex.Message
        End Try
        Worker.ReportProgress(progress, result)
    End Sub
End Class
