Imports System.IO

''' <summary>
''' The texts of one display language, read from an XML file of the Languages folder beside the
''' program: &lt;Language&gt;&lt;String id="..."&gt;text&lt;/String&gt;...&lt;/Language&gt;. A text that the
''' language lacks is shown as its id.
''' </summary>
Public Class Language

    Private ReadOnly _strings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The folder holding one XML file per language.
    ''' </summary>
    Public Shared ReadOnly Property LanguagesFolder As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Languages")
        End Get
    End Property

    ''' <summary>
    ''' Loads a language: a name from the Languages folder ("English") or the path of a language file.
    ''' An unknown language has no texts, so every id shows as itself.
    ''' </summary>
    Public Sub New(lang As String)
        Dim file = lang
        If Not IO.File.Exists(file) Then
            file = Path.Combine(LanguagesFolder, If(lang, "") & If(String.Equals(Path.GetExtension(lang), ".xml", StringComparison.OrdinalIgnoreCase), "", ".xml"))
        End If
        If Not IO.File.Exists(file) Then Exit Sub
        For Each s In XDocument.Load(file).Root.Elements("String")
            _strings(CStr(s.Attribute("id"))) = s.Value
        Next
    End Sub

    ''' <summary>
    ''' The names of the languages in the Languages folder, in order.
    ''' </summary>
    Public Shared Function GetLanguages() As List(Of String)
        Dim list As New List(Of String)
        If Directory.Exists(LanguagesFolder) Then
            For Each f In Directory.GetFiles(LanguagesFolder, "*.xml")
                list.Add(Path.GetFileNameWithoutExtension(f))
            Next
        End If
        list.Sort(StringComparer.OrdinalIgnoreCase)
        Return list
    End Function

    ''' <summary>
    ''' The text of id, or id itself when this language has none.
    ''' </summary>
    Public Function LoadString(id As String) As String
        Dim text As String = Nothing
        If id IsNot Nothing AndAlso _strings.TryGetValue(id, text) Then Return text
        Return id
    End Function

    ''' <summary>
    ''' The text of an enum value, looked up as "EnumName_Member"; without one, the member's name
    ''' (with underscores as spaces when friendly is set).
    ''' </summary>
    Public Function LoadEnumString(e As Object, friendly As Boolean) As String
        If e Is Nothing Then Return ""
        Dim id = e.GetType().Name & "_" & e.ToString()
        Dim text As String = Nothing
        If _strings.TryGetValue(id, text) Then Return text
        Return If(friendly, e.ToString().Replace("_", " "), e.ToString())
    End Function

    ''' <summary>
    ''' Sets the Text of ctrl (a control, a menu item or anything with a Text) to prefix, the text of
    ''' id and suffix.
    ''' </summary>
    Public Sub SetControl(ctrl As Object, id As String, prefix As String, suffix As String)
        ctrl.Text = prefix & LoadString(id) & suffix
    End Sub

    ''' <summary>
    ''' Sets again the text of every control with a language id on every open window.
    ''' </summary>
    Public Sub UpdateControls()
        For Each f As Form In Application.OpenForms
            UpdateTree(f)
        Next
    End Sub

    ''' <summary>
    ''' Sets the texts of root and of every control and menu item inside it that has a language id.
    ''' </summary>
    Friend Sub UpdateTree(root As Control)
        SetLocalised(root)
        Dim strip = TryCast(root, ToolStrip)
        If strip IsNot Nothing Then UpdateItems(strip.Items)
        If root.ContextMenuStrip IsNot Nothing Then UpdateItems(root.ContextMenuStrip.Items)
        For Each c As Control In root.Controls
            UpdateTree(c)
        Next
    End Sub

    Private Sub UpdateItems(items As ToolStripItemCollection)
        For Each it As ToolStripItem In items
            SetLocalised(it)
            Dim menu = TryCast(it, ToolStripDropDownItem)
            If menu IsNot Nothing Then UpdateItems(menu.DropDownItems)
        Next
    End Sub

    Private Sub SetLocalised(o As Object)
        Dim l = TryCast(o, ILocalised)
        If l IsNot Nothing AndAlso Not String.IsNullOrEmpty(l.TextId) Then SetControl(o, l.TextId, l.Prefix, l.Suffix)
    End Sub

End Class
