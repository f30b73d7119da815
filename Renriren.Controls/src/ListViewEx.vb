''' <summary>
''' A list of items in columns, optionally in groups. Columns, Items and groups are collected with
''' AddColumn/AddItem/AddGroup and shown by Populate. The user's choice is SelectedItem.
''' </summary>
Public Class ListViewEx
    Inherits UserControl

    ''' <summary>
    ''' Table shows lvwList in Details view, and Blocks shows it in Tile view (see Mode).
    ''' </summary>
    Public Enum ListMode
        Table
        Blocks
    End Enum

    ''' <summary>
    ''' MultiSelect False means SelectedItems holds at most one row, which
    ''' lvwList_SelectedIndexChanged relies on when it reads index 0. HideSelection False keeps the
    ''' chosen row highlighted after focus leaves.
    ''' </summary>
    Private WithEvents lvwList As New ListView With {.Dock = DockStyle.Fill, .FullRowSelect = True, .MultiSelect = False,
                                                     .HideSelection = False, .View = View.Details}
    ''' <summary>
    ''' Columns, items and groups live only in these lists until Populate rebuilds lvwList from
    ''' them, so an added item stays hidden until the next Populate.
    ''' </summary>
    Private ReadOnly _columns As New List(Of ListViewExColumn)
    Private ReadOnly _items As New List(Of ListViewExItem)
    Private ReadOnly _groups As New List(Of ListViewExGroup)
    Private _selected As ListViewExItem
    ''' <summary>
    ''' Set while code changes the selection (Populate, the SelectedItem setter, the AllowSelection
    ''' clear), so lvwList_SelectedIndexChanged does not take those changes for the user's choice.
    ''' </summary>
    Private _populating As Boolean
    Private _mode As ListMode = ListMode.Table
    Private _allowHeaderClick As Boolean = True
    Private _useColumns As Boolean = True

    Public Event SelectedItemChanged As EventHandler

    Public Sub New()
        Controls.Add(lvwList)
    End Sub

    Public ReadOnly Property Columns As List(Of ListViewExColumn)
        Get
            Return _columns
        End Get
    End Property

    Public ReadOnly Property Items As List(Of ListViewExItem)
        Get
            Return _items
        End Get
    End Property

    Public Property Mode As ListMode
        Get
            Return _mode
        End Get
        Set(value As ListMode)
            _mode = value
            lvwList.View = If(value = ListMode.Table, View.Details, View.Tile)
        End Set
    End Property

    Public Property BlockSize As Size
        Get
            Return lvwList.TileSize
        End Get
        Set(value As Size)
            ' A size with a zero or negative side is ignored. For example, Size(0, 50) leaves
            ' TileSize as it was.
            If value.Width > 0 AndAlso value.Height > 0 Then lvwList.TileSize = value
        End Set
    End Property

    Public Property AllowHeaderClick As Boolean
        Get
            Return _allowHeaderClick
        End Get
        Set(value As Boolean)
            _allowHeaderClick = value
            SetHeaderStyle()
        End Set
    End Property

    Public Property UseColumns As Boolean
        Get
            Return _useColumns
        End Get
        Set(value As Boolean)
            _useColumns = value
            SetHeaderStyle()
        End Set
    End Property

    Private Sub SetHeaderStyle()
        ' Without columns the header is hidden whatever AllowHeaderClick says. With UseColumns
        ' True and AllowHeaderClick False it is Nonclickable.
        lvwList.HeaderStyle = If(Not _useColumns, ColumnHeaderStyle.None, If(_allowHeaderClick, ColumnHeaderStyle.Clickable, ColumnHeaderStyle.Nonclickable))
    End Sub

    ''' <summary>
    ''' False keeps the user from selecting rows.
    ''' </summary>
    Public Property AllowSelection As Boolean = True

    Public Property AutosizeColumns As Boolean

    Public Property UseGroups As Boolean
        Get
            Return lvwList.ShowGroups
        End Get
        Set(value As Boolean)
            lvwList.ShowGroups = value
        End Set
    End Property

    Public Property CheckBoxes As Boolean
        Get
            Return lvwList.CheckBoxes
        End Get
        Set(value As Boolean)
            lvwList.CheckBoxes = value
        End Set
    End Property

    ''' <summary>
    ''' The item chosen in the list, or Nothing. Setting it selects that item's row.
    ''' </summary>
    Public Property SelectedItem As ListViewExItem
        Get
            Return _selected
        End Get
        Set(value As ListViewExItem)
            ' Setting the item already chosen returns early and raises no event. Setting Nothing
            ' deselects every row, because each row's Tag is the item it was built from.
            If value Is _selected Then Exit Property
            _selected = value
            ' The guard stops the row changes below from raising SelectedItemChanged a second
            ' time; the setter raises it once, after the loop.
            _populating = True
            For Each row As ListViewItem In lvwList.Items
                row.Selected = row.Tag Is value
                If row.Selected Then row.EnsureVisible()
            Next
            _populating = False
            RaiseEvent SelectedItemChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Sub AddColumn(text As String, width As Integer)
        ' Both widths start at width, but Populate sizes the column from ColumnWidth alone.
        _columns.Add(New ListViewExColumn With {.Text = text, .ColumnWidth = width, .HeaderWidth = width, .ListView = Me})
    End Sub

    Public Sub AddItem(item As ListViewExItem)
        _items.Add(item)
    End Sub

    ''' <summary>
    ''' The returned group is what a ListViewExItem must be given to land in that group.
    ''' </summary>
    Public Function AddGroup(text As String, expanded As Boolean) As ListViewExGroup
        Dim g As New ListViewExGroup With {.Text = text, .Expanded = expanded}
        _groups.Add(g)
        Return g
    End Function

    ''' <summary>
    ''' Shows the columns, groups and items now held.
    ''' </summary>
    Public Sub Populate()
        ' BeginUpdate and EndUpdate batch the redraw, and the Finally block clears the guard even
        ' if building a row throws.
        _populating = True
        lvwList.BeginUpdate()
        Try
            lvwList.Items.Clear()
            lvwList.Columns.Clear()
            lvwList.Groups.Clear()
            For Each c In _columns
                lvwList.Columns.Add(c.Text, c.ColumnWidth)
            Next
            Dim groups As New Dictionary(Of ListViewExGroup, ListViewGroup)
            For Each g In _groups
                ' The dictionary maps each ListViewExGroup to the ListViewGroup made for it. The
                ' group's Text serves as both key and header.
                groups(g) = lvwList.Groups.Add(g.Text, g.Text)
            Next
            For Each it In _items
                Dim texts = it.SubItems
                ' The first text becomes the row's main cell and the rest its sub-items, so {"A",
                ' "B", "C"} gives A, then B, then C. An item with no texts shows a blank row.
                Dim row As New ListViewItem(If(texts.Count > 0, texts(0), ""))
                For i = 1 To texts.Count - 1
                    row.SubItems.Add(texts(i))
                Next
                row.Tag = it
                ' An empty Color keeps the list's own text colour.
                If Not it.Color.IsEmpty Then row.ForeColor = it.Color
                ' A group never added with AddGroup is not in the map, so its item shows
                ' ungrouped.
                If it.Group IsNot Nothing AndAlso groups.ContainsKey(it.Group) Then row.Group = groups(it.Group)
                lvwList.Items.Add(row)
                ' The earlier choice is selected again while the guard is up, so rebuilding raises
                ' no event.
                If it Is _selected Then row.Selected = True
            Next
            If AutosizeColumns AndAlso lvwList.Columns.Count > 0 Then lvwList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Finally
            lvwList.EndUpdate()
            _populating = False
        End Try
        ' This runs outside the guard on purpose: if the chosen item was removed from Items,
        ' clearing it here raises SelectedItemChanged.
        If _selected IsNot Nothing AndAlso Not _items.Contains(_selected) Then SelectedItem = Nothing
    End Sub

    Private Sub lvwList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwList.SelectedIndexChanged
        If _populating Then Exit Sub
        ' With selection off, the user's click is undone under the guard so the clear does not
        ' re-enter, and no event is raised.
        If Not AllowSelection Then
            _populating = True
            lvwList.SelectedItems.Clear()
            _populating = False
            Exit Sub
        End If
        ' An empty selection (a click on blank space, or the deselect half of moving to another
        ' row) leaves SelectedItem unchanged.
        If lvwList.SelectedItems.Count = 0 Then Exit Sub
        Dim it = TryCast(lvwList.SelectedItems(0).Tag, ListViewExItem)
        If it IsNot _selected Then
            _selected = it
            RaiseEvent SelectedItemChanged(Me, EventArgs.Empty)
        End If
    End Sub

End Class

''' <summary>
''' A column heading of a ListViewEx (also placed on its own as a heading control).
''' </summary>
Public Class ListViewExColumn
    Inherits Control

    Public Property ColumnWidth As Integer
    Public Property HeaderWidth As Integer
    ''' <summary>
    ''' AddColumn sets this back to the ListViewEx that owns the column.
    ''' </summary>
    Public Property ListView As ListViewEx

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The heading text is centred both ways in the whole client area.
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

End Class

''' <summary>
''' A row of a ListViewEx: the texts of its cells (AddSubItem), its group, colour and the data it
''' stands for (Tag, Category, TimeStamp).
''' </summary>
Public Class ListViewExItem

    ''' <summary>
    ''' The constructor only records lv. The row appears only after lv.AddItem and a later Populate.
    ''' </summary>
    Public Sub New(lv As ListViewEx, group As ListViewExGroup, tag As Object)
        ListView = lv
        Me.Group = group
        Me.Tag = tag
    End Sub

    Public ReadOnly Property ListView As ListViewEx
    Public Property Group As ListViewExGroup
    Public Property Tag As Object
    Public Property Color As Color
    Public Property Category As String
    Public Property TimeStamp As Date
    ''' <summary>
    ''' The texts line up with the columns by position.
    ''' </summary>
    Public ReadOnly Property SubItems As New List(Of String)

    Public Sub AddSubItem(text As String)
        SubItems.Add(text)
    End Sub

End Class

''' <summary>
''' A group of rows in a ListViewEx.
''' </summary>
Public Class ListViewExGroup
    Public Property Text As String
    Public Property Expanded As Boolean
End Class
