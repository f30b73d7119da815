Imports System.IO
Imports System.IO.Ports

''' <summary> Makes the serial ports and protocol objects a link uses </summary>
Public Interface IConnectionFactory
    Function GetMaster(port As SerialPort) As Object
    Function GetCOMPort(name As String) As SerialPort
    Function GetCOMPortList() As List(Of String)
End Interface

''' <summary> Makes the connections of the user database (passed through to the database comms) </summary>
Public Interface IDatabaseConnectionFactory
    Function GetConnection(path As String) As IDbConnection
End Interface

''' <summary> Makes devices: live on a port, or virtual from the user database </summary>
Public Interface IDeviceFactory
    Function GetDevice(Of T As {Device, New})(name As String) As T
    Function GetDevice(Of T As {Device, New})(port As String, addr As Integer, rate As Integer) As T
End Interface

''' <summary> The factory of devices </summary>
Public Class DeviceFactory
    Implements IDeviceFactory

    ''' <summary> Used for the links of live devices; Nothing gives the default serial ports </summary>
    Public Property ConnectionFactory As IConnectionFactory
    ''' <summary> Used for the user database; Nothing gives the default </summary>
    Public Property DatabaseFactory As IDatabaseConnectionFactory

    ''' <summary>
    ''' A live device on port at address and rate: its comms are opened, it must give its identity
    ''' (GetIDData) and then answer as that device (AreYouThere). Nothing when it does not.
    ''' </summary>
    Public Function GetDevice(Of T As {Device, New})(port As String, addr As Integer, rate As Integer) As T Implements IDeviceFactory.GetDevice
        Dim dev As New T()
        dev.Factory = Me
        dev.InitLive(port, addr, rate, ConnectionFactory, DatabaseFactory)
        If Not dev.GetIDData() Then Return Nothing
        If Not dev.AreYouThere() Then Return Nothing
        Return dev
    End Function

    ''' <summary>
    ''' The virtual device of the setup named name in the user database, with its configuration read
    ''' from there. A name not yet saved is created: registered, with the default configuration.
    ''' </summary>
    Public Function GetDevice(Of T As {Device, New})(name As String) As T Implements IDeviceFactory.GetDevice
        Dim dev As New T()
        dev.Factory = Me
        dev.InitVirtual(name, DatabaseFactory)
        If dev.DeviceKey <> 0 Then
            dev.GetIDData()
        Else
            SaveNewSetup(dev, name)
        End If
        Return dev
    End Function

    ''' <summary> Registers dev under name and inserts its configuration </summary>
    Public Shared Function SaveNewSetup(dev As Device, name As String) As Boolean
        Dim udb = TryCast(dev.DBComms, UserDatabaseComms)
        If udb Is Nothing OrElse dev.Configuration Is Nothing Then Return False
        dev.DeviceKey = udb.AddDevice(name, dev.Type)
        If dev.DeviceKey = 0 Then Return False
        Return dev.Configuration.WriteToDatabase(True)
    End Function

    ''' <summary>
    ''' A virtual copy of source saved as the setup named name: the configuration is carried over
    ''' (through a temporary XML file), not the link.
    ''' </summary>
    Public Function GetDevice(Of T As {Device, New})(name As String, source As Device) As T
        Dim dev As New T()
        dev.Factory = Me
        dev.InitVirtual(name, DatabaseFactory)
        If source IsNot Nothing AndAlso source.Configuration IsNot Nothing Then
            Dim tmp = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
            Try
                If source.Configuration.WriteToXML(tmp) Then dev.Configuration.ReadFromXML(tmp)
            Finally
                If File.Exists(tmp) Then File.Delete(tmp)
            End Try
        End If
        If dev.DeviceKey <> 0 Then
            dev.Configuration.WriteToDatabase(False)
        Else
            SaveNewSetup(dev, name)
        End If
        Return dev
    End Function

    ''' <summary> The device saved in xmlPath; the base factory knows no types, see PanelFactory </summary>
    Public Overridable Function GetDevice(xmlPath As FileInfo) As Device
        Return Nothing
    End Function

    ''' <summary> A virtual T named after the file (its record, when that name is saved), its configuration read from xmlPath </summary>
    Public Function GetDevice(Of T As {Device, New})(xmlPath As FileInfo) As T
        Dim dev As New T()
        dev.Factory = Me
        dev.InitVirtual(Path.GetFileNameWithoutExtension(xmlPath.Name), DatabaseFactory)
        If Not dev.Configuration.ReadFromXML(xmlPath.FullName) Then Return Nothing
        Return dev
    End Function

End Class
