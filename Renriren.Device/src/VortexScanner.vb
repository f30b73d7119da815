Public Class VortexScanner
    Inherits PortScanner

    Sub New()
        ' Constructor
        MyBase.New()
    End Sub

    Public Overrides Property BaudRates As List(Of String)
        Get
            Return New List(Of String) From {"9600"}
        End Get

        Set(value As List(Of String))
            ' Simplify ignore
        End Set
    End Property


    Protected Overrides Sub ScanPort(port As String, addr As Integer, Optional rate As Integer = 9600)
        ' The progress is the number at the end of the port name: "COM7" and "/dev/ttyUSB7" both
        ' report 7, a name without one reports 0.
        Dim progress As Integer = Val(Text.RegularExpressions.Regex.Match(port, "\d+$").Value)
        Dim result As Object = "No Data"

        Try
            Dim portDevice As Vortex = Factory.GetDevice(Of Vortex)(port, addr, rate)

            ' A found device reports progress -1 instead of the port number, with the device
            ' itself as the result.
            If portDevice IsNot Nothing Then
                ' If Test device passed
                progress = -1
                result = portDevice
                portDevice.MBComms.SleepAfterMutexRelease = True

                If StopScanOnFirst Then
                    Worker.CancelAsync()
                End If
            End If


        Catch ex As Exception

            ' The failure is reported rather than rethrown, so one bad port does not end the
            ' scan.
            result = ex.Message

        End Try

        Worker.ReportProgress(progress, result)


    End Sub
End Class
