Imports System.IO
Imports System.Globalization

''' <summary>
''' A settings file in XML: Directory\FileName.Extension holding
''' &lt;Root&gt;&lt;Section&gt;&lt;Key&gt;value&lt;/Key&gt;&lt;/Section&gt;&lt;/Root&gt;. GetSetting reads a key
''' (or gives the default), SaveSetting writes one and saves the file at once.
''' </summary>
Public MustInherit Class XmlDocument

    Protected MustOverride Property Directory As String
    Protected MustOverride Property Extension As String
    Protected MustOverride Property FileName As String
    Protected MustOverride Property Root As String
    Protected MustOverride Property Permissions As Boolean

    Private _Doc As System.Xml.XmlDocument
    Private _DocPath As String

    ''' <summary> The full path of the file </summary>
    Protected Overridable ReadOnly Property FilePath As String
        Get
            Dim name = FileName
            If Not String.IsNullOrEmpty(Extension) Then name &= "." & Extension
            Return Path.Combine(If(Directory, ""), name)
        End Get
    End Property

    ''' <summary> The text of Section/Key, or defaultValue when the file or key is missing </summary>
    Public Function GetSetting(section As String, key As String, defaultValue As Object) As Object
        Dim node = Document().DocumentElement?.SelectSingleNode(section & "/" & key)
        If node Is Nothing Then Return defaultValue
        Return node.InnerText
    End Function

    ''' <summary> Writes value to Section/Key and saves the file </summary>
    Public Sub SaveSetting(section As String, key As String, value As Object)
        Dim doc = Document()
        Dim rootNode = doc.DocumentElement
        Dim sectionNode = rootNode.SelectSingleNode(section)
        If sectionNode Is Nothing Then sectionNode = rootNode.AppendChild(doc.CreateElement(section))
        Dim keyNode = sectionNode.SelectSingleNode(key)
        If keyNode Is Nothing Then keyNode = sectionNode.AppendChild(doc.CreateElement(key))
        keyNode.InnerText = ValueText(value)
        Dim dir = Path.GetDirectoryName(FilePath)
        If Not String.IsNullOrEmpty(dir) Then IO.Directory.CreateDirectory(dir)
        doc.Save(FilePath)
    End Sub

    ''' <summary> The name of the file's root element, or "" when there is no file </summary>
    Public Function GetRoot() As String
        Dim rootNode = Document().DocumentElement
        Return If(rootNode Is Nothing, "", rootNode.Name)
    End Function

    ''' <summary> The loaded file (loaded again when the path changed); a new one with Root when absent </summary>
    Private Function Document() As System.Xml.XmlDocument
        Dim p = FilePath
        If _Doc Is Nothing OrElse p <> _DocPath Then
            _Doc = New System.Xml.XmlDocument()
            _DocPath = p
            If File.Exists(p) Then _Doc.Load(p)
            If _Doc.DocumentElement Is Nothing OrElse (Not String.IsNullOrEmpty(Root) AndAlso _Doc.DocumentElement.Name <> Root) Then
                If Not String.IsNullOrEmpty(Root) Then
                    _Doc = New System.Xml.XmlDocument()
                    _Doc.AppendChild(_Doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
                    _Doc.AppendChild(_Doc.CreateElement(Root))
                End If
            End If
        End If
        Return _Doc
    End Function

    Private Shared Function ValueText(value As Object) As String
        If value Is Nothing Then Return ""
        If TypeOf value Is Boolean Then Return If(CBool(value), "-1", "0")
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

End Class

''' <summary> A configuration copy saved as XML; its root is the device type's name </summary>
Public Class ConfigXmlDocument
    Inherits XmlDocument

    Protected Overrides Property Directory As String
    Protected Overrides Property Extension As String
    Protected Overrides Property FileName As String
    Protected Overrides Property Root As String
    Protected Overrides Property Permissions As Boolean

    ''' <summary> The file at path with root element rootName; isReadOnly is kept in Permissions </summary>
    Public Sub New(path As String, rootName As String, isReadOnly As Boolean)
        SetPath(path)
        Root = rootName
        Permissions = isReadOnly
    End Sub

    ''' <summary> An existing file, whatever its root </summary>
    Public Sub New(file As FileInfo)
        SetPath(file.FullName)
        Root = Nothing
    End Sub

    Private Sub SetPath(fullPath As String)
        Directory = IO.Path.GetDirectoryName(fullPath)
        FileName = IO.Path.GetFileNameWithoutExtension(fullPath)
        Extension = IO.Path.GetExtension(fullPath).TrimStart("."c)
    End Sub

End Class
