''' <summary>
''' A colour swatch showing its ForeColor. A click opens the colour picker; the colour chosen becomes
''' the ForeColor and ColorChanged is raised.
''' </summary>
Public Class ColourBox
    Inherits Control

    Public Property Index As Integer

    Public Event ColorChanged As EventHandler

    Public Sub New()
        ' ResizeRedraw repaints the whole swatch after a resize, so its inset frame follows the
        ' new size.
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        Using dlg As New ColorDialog With {.Color = ForeColor, .FullOpen = True}
            ' ColorChanged is raised only on OK with a colour different from the current one, so
            ' cancelling or re-picking the same colour raises nothing.
            If dlg.ShowDialog(FindForm()) = DialogResult.OK AndAlso dlg.Color <> ForeColor Then
                ForeColor = dlg.Color
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End If
        End Using
    End Sub

    Protected Overrides Sub OnForeColorChanged(e As EventArgs)
        MyBase.OnForeColorChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' Inset by 2 on each side; DrawRectangle draws one pixel past the width, so a
        ' 20-pixel-wide box frames x 2 to 17.
        Dim r = New Rectangle(2, 2, Width - 5, Height - 5)
        ' A box too small for a positive swatch paints nothing of its own.
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        Using b As New SolidBrush(ForeColor)
            e.Graphics.FillRectangle(b, r)
        End Using
        e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
    End Sub

End Class
