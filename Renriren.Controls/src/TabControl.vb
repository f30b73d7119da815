''' <summary>
''' A tab control that can hide and show pages (SetPageVisible keeps each page's place), can stop
''' the user changing tab (TabChangeLock) and aligns the tab captions by TextAlign.
''' </summary>
Public Class TabControl
    Inherits System.Windows.Forms.TabControl

    Private ReadOnly _order As New List(Of System.Windows.Forms.TabPage)
    Private _align As StringAlignment = StringAlignment.Center

    Public Property TabChangeLock As Boolean

    Public Property TextAlign As StringAlignment
        Get
            Return _align
        End Get
        Set(value As StringAlignment)
            _align = value
            DrawMode = TabDrawMode.OwnerDrawFixed
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Removes the page from the tabs or puts it back where it was among the pages.
    ''' </summary>
    Public Sub SetPageVisible(page As System.Windows.Forms.TabPage, visible As Boolean)
        For Each p As System.Windows.Forms.TabPage In TabPages
            If Not _order.Contains(p) Then _order.Add(p)
        Next
        If Not _order.Contains(page) Then _order.Add(page)
        If visible = TabPages.Contains(page) Then Exit Sub
        If Not visible Then
            Dim wasSelected = page Is SelectedTab
            TabPages.Remove(page)
            ' Mono leaves hidden the page that takes a removed selected page's place: select it afresh
            If wasSelected AndAlso SelectedIndex >= 0 Then
                Dim sel = SelectedIndex
                SelectedIndex = -1
                SelectedIndex = sel
            End If
            Exit Sub
        End If
        Dim idx = 0
        For Each p In _order
            If p Is page Then Exit For
            If TabPages.Contains(p) Then idx += 1
        Next
        TabPages.Insert(idx, page)
    End Sub

    Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
        If TabChangeLock Then e.Cancel = True
        MyBase.OnSelecting(e)
    End Sub

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        MyBase.OnDrawItem(e)
        If e.Index < 0 OrElse e.Index >= TabPages.Count Then Exit Sub
        Using sf As New StringFormat With {.Alignment = _align, .LineAlignment = StringAlignment.Center}
            Using b As New SolidBrush(ForeColor), bg As New SolidBrush(TabPages(e.Index).BackColor)
                e.Graphics.FillRectangle(bg, e.Bounds)
                e.Graphics.DrawString(TabPages(e.Index).Text, Font, b, e.Bounds, sf)
            End Using
        End Using
    End Sub

End Class
