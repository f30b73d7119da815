''' <summary>
''' A vertical scroll bar that scrolls another control inside its parent. The control is made as tall
''' as its contents (at least as tall as the parent's client area) and moved up by the scroll value,
''' so the parent shows the part of it the bar points at.
''' </summary>
Public Class ScrollBarEx
    Inherits VScrollBar

    Private _Control As Control
    Private Fitting As Boolean

    Public Sub New()
        Dock = DockStyle.Right
        Enabled = False
    End Sub

    ''' <summary> The control the bar scrolls </summary>
    Public Property Control As Control
        Get
            Return _Control
        End Get
        Set(value As Control)
            If _Control IsNot Nothing Then
                RemoveHandler _Control.Layout, AddressOf Target_Layout
                RemoveHandler _Control.MouseWheel, AddressOf Target_MouseWheel
                If _Control.Parent IsNot Nothing Then RemoveHandler _Control.Parent.Resize, AddressOf Target_Layout
            End If
            _Control = value
            Me.Value = 0
            If _Control IsNot Nothing Then
                _Control.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                AddHandler _Control.Layout, AddressOf Target_Layout
                AddHandler _Control.MouseWheel, AddressOf Target_MouseWheel
                If _Control.Parent IsNot Nothing Then AddHandler _Control.Parent.Resize, AddressOf Target_Layout
            End If
            Fit()
        End Set
    End Property

    Private Sub Target_Layout(sender As Object, e As EventArgs)
        Fit()
    End Sub

    Private Sub Target_MouseWheel(sender As Object, e As MouseEventArgs)
        If Not Enabled Then Return
        Value = Math.Max(Minimum, Math.Min(Maximum - LargeChange + 1, Value - Math.Sign(e.Delta) * SmallChange * 3))
    End Sub

    ''' <summary> The height of the control's contents </summary>
    Private Function ContentHeight() As Integer
        Dim docked As Integer = 0
        Dim bottom As Integer = 0
        For Each c As Control In _Control.Controls
            If Not c.Visible Then Continue For
            Select Case c.Dock
                Case DockStyle.Top, DockStyle.Bottom
                    docked += c.Height
                Case DockStyle.None
                    ' A control anchored to the bottom follows the height given, so it sets none.
                    If (c.Anchor And AnchorStyles.Bottom) = 0 Then bottom = Math.Max(bottom, c.Bottom - _Control.DisplayRectangle.Top)
            End Select
        Next
        Return Math.Max(docked + _Control.Padding.Vertical, bottom)
    End Function

    ''' <summary> Sizes the control to its contents and the bar to the part that does not fit </summary>
    Private Sub Fit()
        If Fitting OrElse _Control Is Nothing OrElse _Control.Parent Is Nothing Then Return
        Fitting = True
        Try
            Dim view = _Control.Parent.ClientSize.Height
            Dim content = ContentHeight()
            Dim h = Math.Max(view, content)
            If _Control.Height <> h Then _Control.Height = h
            If content > view Then
                Maximum = content - 1
                LargeChange = Math.Max(1, view)
                SmallChange = 20
                Enabled = True
            Else
                Enabled = False
                Value = 0
            End If
            If Value > Maximum - LargeChange + 1 Then Value = Math.Max(0, Maximum - LargeChange + 1)
            _Control.Top = -Value
        Finally
            Fitting = False
        End Try
    End Sub

    Protected Overrides Sub OnValueChanged(e As EventArgs)
        MyBase.OnValueChanged(e)
        If _Control IsNot Nothing Then _Control.Top = -Value
    End Sub

End Class
