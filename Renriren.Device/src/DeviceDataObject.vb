Imports System.ComponentModel

''' <summary>
''' A block of a device's data. It reads and writes the panel through its Parent (so a family's
''' Read/Write overrides apply), and the user database through DBComms.
''' </summary>
Public Class DeviceDataObject

    ''' <summary> Raised with a progress message while a long read or write runs </summary>
    Public Event Progress(message As String)

    Private _DBComms As DatabaseComms

    Public ReadOnly Property Parent As Device

    ''' <summary> The parent's database comms, unless one was set here </summary>
    Public Property DBComms As DatabaseComms
        Get
            If _DBComms Is Nothing AndAlso Parent IsNot Nothing Then Return Parent.DBComms
            Return _DBComms
        End Get
        Set(value As DatabaseComms)
            _DBComms = value
        End Set
    End Property

    Public ReadOnly Property MBComms As ModbusComms
        Get
            If Parent Is Nothing Then Return Nothing
            Return Parent.MBComms
        End Get
    End Property

    Public Sub New(dev As Device)
        Parent = dev
    End Sub

#Region "Panel access"
    Public Function Read(address As Integer, count As Integer) As Boolean
        If Parent Is Nothing Then Return False
        Return Parent.Read(address, count)
    End Function

    Public Function Write(address As Integer, bytes() As Byte) As Boolean
        If Parent Is Nothing Then Return False
        Return Parent.Write(address, bytes)
    End Function

    Public Function Write(address As Integer, value As Integer, Optional type As ModbusComms.IntegerType = ModbusComms.IntegerType.Int16) As Boolean
        If Parent Is Nothing Then Return False
        Return Parent.Write(address, value, type)
    End Function
#End Region

#Region "Overridables"
    Public Overridable Function ReadFromDevice() As Boolean
        Return False
    End Function

    Public Overridable Function WriteToDevice(Optional sections As List(Of Integer) = Nothing, Optional thread As BackgroundWorker = Nothing) As Boolean
        Return False
    End Function

    Public Overridable Function ReadFromDatabase() As Boolean
        Return False
    End Function

    Public Overridable Function WriteToDatabase(Optional insert As Boolean = False) As Boolean
        Return False
    End Function

    Public Overridable Function WriteToXML(path As String) As Boolean
        Return False
    End Function

    ''' <summary> A readable text of the data, for reports </summary>
    Public Overridable Function WriteToText() As String
        Return ""
    End Function

    ''' <summary>
    ''' A printable document of the data: a WPF FlowDocument (not available under Mono). Declared As
    ''' Object so that no signature names a WPF type: Mono cannot set up a class in another assembly
    ''' that overrides Equals while a base signature fails to load.
    ''' </summary>
    Public Overridable Function WriteToDocument() As Object
        Dim doc As New System.Windows.Documents.FlowDocument()
        For Each line In WriteToText().Split({vbCrLf, vbLf}, StringSplitOptions.None)
            doc.Blocks.Add(New System.Windows.Documents.Paragraph(New System.Windows.Documents.Run(line)))
        Next
        Return doc
    End Function
#End Region

#Region "Helpers"
    ''' <summary> Adds one column and value to a list for DatabaseComms.WriteValuesToTable </summary>
    Protected Sub AddToDBList(list As List(Of DatabaseComms.ReadWriteObject), name As String, value As Object, type As DatabaseComms.ReadWriteObject.FieldType)
        list.Add(New DatabaseComms.ReadWriteObject(name, value, type))
    End Sub

    Protected Sub OnProgress(msg As String)
        RaiseEvent Progress(msg)
    End Sub
#End Region

End Class
