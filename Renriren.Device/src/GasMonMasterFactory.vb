' Hands out serial ports and GasMonMaster objects for GasMonitorComms, accepting only port names
' the operating system currently lists. A missing, empty or unlisted name raises
' InvalidPortException, which is an ArgumentException.
Imports System.IO.Ports

Public Class GasMonMasterFactory
    Implements IConnectionFactory

    Function GetMaster(port As SerialPort) As Object Implements IConnectionFactory.GetMaster
        If port Is Nothing Then Throw New InvalidPortException
        ' The list is fetched anew on each call, so a port unplugged since an earlier check is
        ' refused.
        If Not GetCOMPortList().Contains(port.PortName) Then Throw New InvalidPortException
        Return New GasMonMaster(port)
    End Function

    Function GetCOMPort(name As String) As SerialPort Implements IConnectionFactory.GetCOMPort
        If String.IsNullOrEmpty(name) Then Throw New InvalidPortException
        If Not GetCOMPortList().Contains(name) Then Throw New InvalidPortException
        ' The port is returned unopened and with default settings.
        Return New SerialPort(name)
    End Function

    Function GetCOMPortList() As List(Of String) Implements IConnectionFactory.GetCOMPortList
        Return My.Computer.Ports.SerialPortNames.ToList
    End Function

    Public Class InvalidPortException
        Inherits ArgumentException
    End Class
End Class
