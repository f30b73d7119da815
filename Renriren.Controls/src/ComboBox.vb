''' <summary>
''' A drop-down list whose items pair a text with a tag (AddItem). SelectedTag reads and selects by
''' tag; plain strings put into Items act as their own tags. InitValue loads a value and clears
''' IsChanged; a later change of the selection or text sets it.
''' </summary>
Public Class ComboBox
    Inherits System.Windows.Forms.ComboBox

    Protected Loading As Boolean

    ''' <summary>
    ''' One entry of the list: Text is shown, Tag is the value it stands for.
    ''' </summary>
    Public Class ComboBoxItem
        Public Property Text As String
        Public Property Tag As Object

        Public Sub New(text As String, tag As Object)
            Me.Text = text
            Me.Tag = tag
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType
    Public Property IsChanged As Boolean

    ''' <summary>
    ''' False lets the user only pick from the list; True lets the user type too.
    ''' </summary>
    Public Property TextInputIsAllowed As Boolean
        Get
            Return DropDownStyle <> ComboBoxStyle.DropDownList
        End Get
        Set(value As Boolean)
            DropDownStyle = If(value, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
        End Set
    End Property

    Public Sub AddItem(text As String, tag As Object)
        Items.Add(New ComboBoxItem(text, tag))
    End Sub

    ''' <summary>
    ''' The tag of the selected item (the item itself when it is a plain value); Nothing when none is
    ''' selected. Setting it selects the first item with an equal tag, or clears the selection.
    ''' </summary>
    Public Property SelectedTag As Object
        Get
            If SelectedIndex < 0 Then Return Nothing
            Return TagOf(Items(SelectedIndex))
        End Get
        Set(value As Object)
            SelectedIndex = IndexOfTag(value)
        End Set
    End Property

    ''' <summary>
    ''' True when an item has this tag; selectIt also selects that item.
    ''' </summary>
    Public Function ContainsTag(tag As Object, selectIt As Boolean) As Boolean
        Dim idx = IndexOfTag(tag)
        If idx >= 0 AndAlso selectIt Then SelectedIndex = idx
        Return idx >= 0
    End Function

    ''' <summary>
    ''' Selects the item tagged value (or, for a list without that tag, the item showing that text or
    ''' the item at that index);
    ''' defaultValue is used the same way when value matches nothing. Clears IsChanged.
    ''' </summary>
    Public Sub InitValue(value As Object, Optional defaultValue As Object = Nothing)
        Loading = True
        Try
            Dim idx = FindValue(value)
            If idx < 0 Then idx = FindValue(defaultValue)
            SelectedIndex = idx
        Finally
            Loading = False
        End Try
        IsChanged = False
    End Sub

    Private Function FindValue(value As Object) As Integer
        If value Is Nothing Then Return -1
        Dim idx = IndexOfTag(value)
        If idx < 0 AndAlso TypeOf value Is String Then idx = FindStringExact(CStr(value))
        If idx < 0 AndAlso IsWholeNumber(value) Then
            Dim n = Convert.ToInt64(value)
            If n >= 0 AndAlso n < Items.Count Then idx = CInt(n)
        End If
        Return idx
    End Function

    Private Function IndexOfTag(tag As Object) As Integer
        For i = 0 To Items.Count - 1
            If TagEquals(TagOf(Items(i)), tag) Then Return i
        Next
        Return -1
    End Function

    Private Shared Function TagOf(item As Object) As Object
        Dim cbi = TryCast(item, ComboBoxItem)
        Return If(cbi IsNot Nothing, cbi.Tag, item)
    End Function

    ''' <summary>
    ''' Equal objects, equal numbers (an enum equals its value) or equal texts; an object that is no
    ''' plain value (a model, say) equals only what its Equals says.
    ''' </summary>
    Friend Shared Function TagEquals(a As Object, b As Object) As Boolean
        If a Is Nothing OrElse b Is Nothing Then Return a Is Nothing AndAlso b Is Nothing
        If a.Equals(b) Then Return True
        If Type.GetTypeCode(a.GetType()) = TypeCode.Object OrElse Type.GetTypeCode(b.GetType()) = TypeCode.Object Then Return False
        If IsWholeNumber(a) AndAlso IsWholeNumber(b) Then Return Convert.ToInt64(a) = Convert.ToInt64(b)
        Return String.Equals(a.ToString(), b.ToString())
    End Function

    Private Shared Function IsWholeNumber(o As Object) As Boolean
        If o Is Nothing Then Return False
        If o.GetType().IsEnum Then Return True
        Select Case Type.GetTypeCode(o.GetType())
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                Return True
        End Select
        Return False
    End Function

    Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
        If Not Loading AndAlso IsHandleCreated Then IsChanged = True
        MyBase.OnSelectedIndexChanged(e)
    End Sub

    ''' <summary>
    ''' Draws an item when the designer made the list owner-drawn.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 AndAlso e.Index < Items.Count Then
            TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End If
        e.DrawFocusRectangle()
        MyBase.OnDrawItem(e)
    End Sub

    Protected Overrides Sub OnTextUpdate(e As EventArgs)
        If Not Loading Then IsChanged = True
        MyBase.OnTextUpdate(e)
    End Sub

End Class
