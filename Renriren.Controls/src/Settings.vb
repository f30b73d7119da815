Imports System.IO
Imports System.Reflection

''' <summary>
''' The program's settings. They are read from a settings file (by default Settings.xml in the
''' user's application-data folder) when made, and written back by SaveSettings. The file holds
''' sections of named keys: the properties below live in section "Settings"; SaveSetting writes any
''' other key; the "don't show again" answers of message boxes live in section "DontShow".
''' </summary>
Public Class Settings

    Private Const MainSection As String = "Settings"
    Private Const DontShowSection As String = "DontShow"

    Private ReadOnly _path As String
    Private ReadOnly _values As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>Panel families chosen to scan ("GasMonitor", "Vortex", "GasMaster"), or baud rates while a port scan starts.</summary>
    Public Property BaudRates As New List(Of String)
    ''' <summary>Serial ports to scan.</summary>
    Public Property COMPorts As New List(Of String)
    Public Property MinModbusAddress As Integer = 1
    Public Property MaxModbusAddress As Integer = 247
    Public Property ScanAllPorts As Boolean
    Public Property ScanOnStartup As Boolean
    Public Property StopScanOnFirst As Boolean
    Public Property AutoAcceptFirst As Boolean = True
    Public Property AutoSaveLogsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    ''' <summary>Seconds of history the live charts show.</summary>
    Public Property ChartHistory As Integer = 15
    Public Property CheckForUpdates As Boolean
    Public Property DarkTheme As Boolean
    Public Property DisableTransitions As Boolean
    Public Property KeepAlive As Boolean
    Public Property Language As String = "English"
    ''' <summary>How many support log files are kept.</summary>
    Public Property MaxLogFiles As Integer = 50
    Public Property TemperatureFahrenheit As Boolean
    Public Property CompanyName As String = ""
    Public Property CompanyAddress As String = ""
    Public Property CompanyPhone As String = ""
    Public Property CompanyEmail As String = ""
    Public Property CompanyWebsite As String = ""
    Public Property CompanyLogoPath As String = ""
    Public Property CompanyConformity As String = ""

    ''' <summary>
    ''' Reads the settings from path (the default file when Nothing); a missing file leaves the defaults.
    ''' </summary>
    Public Sub New(Optional path As String = Nothing)
        _path = If(path, IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Renriren", "PanelsPro", "Settings.xml"))
        If File.Exists(_path) Then Load()
    End Sub

    ''' <summary>
    ''' Stores value under section/key and writes the file at once.
    ''' </summary>
    Public Sub SaveSetting(section As String, key As String, value As String)
        Store(section, key, value)
        Write()
    End Sub

    ''' <summary>
    ''' Writes every setting to the file.
    ''' </summary>
    Public Sub SaveSettings()
        For Each p In SettingProperties()
            Dim v = p.GetValue(Me, Nothing)
            Dim list = TryCast(v, List(Of String))
            Store(MainSection, p.Name, If(list IsNot Nothing, String.Join(",", list), If(v Is Nothing, "", v.ToString())))
        Next
        Write()
    End Sub

    ''' <summary>
    ''' Forgets every "don't show again" answer, so those message boxes show again.
    ''' </summary>
    Public Sub ResetDontShow()
        _values.Remove(DontShowSection)
        Write()
    End Sub

    ''' <summary>
    ''' The answer saved when the user ticked "don't show again" on box id, or Nothing.
    ''' </summary>
    Friend Function GetDontShow(id As String) As String
        Dim section As Dictionary(Of String, String) = Nothing
        Dim value As String = Nothing
        If _values.TryGetValue(DontShowSection, section) AndAlso section.TryGetValue(id, value) Then Return value
        Return Nothing
    End Function

    Friend Sub SetDontShow(id As String, answer As String)
        SaveSetting(DontShowSection, id, answer)
    End Sub

    Private Sub Store(section As String, key As String, value As String)
        Dim keys As Dictionary(Of String, String) = Nothing
        If Not _values.TryGetValue(section, keys) Then
            keys = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            _values(section) = keys
        End If
        keys(key) = value
    End Sub

    Private Shared Function SettingProperties() As IEnumerable(Of PropertyInfo)
        Return GetType(Settings).GetProperties(BindingFlags.Public Or BindingFlags.Instance)
    End Function

    Private Sub Load()
        Dim doc = XDocument.Load(_path)
        For Each s In doc.Root.Elements("Section")
            For Each k In s.Elements("Key")
                Store(CStr(s.Attribute("name")), CStr(k.Attribute("name")), k.Value)
            Next
        Next
        Dim keys As Dictionary(Of String, String) = Nothing
        If Not _values.TryGetValue(MainSection, keys) Then Exit Sub
        For Each p In SettingProperties()
            Dim text As String = Nothing
            If Not keys.TryGetValue(p.Name, text) Then Continue For
            If p.PropertyType Is GetType(List(Of String)) Then
                Dim list = DirectCast(p.GetValue(Me, Nothing), List(Of String))
                list.Clear()
                list.AddRange(text.Split({","c}, StringSplitOptions.RemoveEmptyEntries))
            Else
                p.SetValue(Me, Convert.ChangeType(text, p.PropertyType, Globalization.CultureInfo.InvariantCulture), Nothing)
            End If
        Next
    End Sub

    Private Sub Write()
        Dim root As New XElement("Settings",
            From s In _values Select New XElement("Section", New XAttribute("name", s.Key),
                From k In s.Value Select New XElement("Key", New XAttribute("name", k.Key), k.Value)))
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(_path)))
        root.Save(_path)
    End Sub

End Class
