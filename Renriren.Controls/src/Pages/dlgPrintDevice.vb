Imports System.Drawing.Printing

''' <summary>
''' Shows a device's report (the text a configuration writes, lines padded into columns) in a fixed
''' pitch font and prints it, page by page, through a PrintDocument.
''' </summary>
Public Class dlgPrintDevice
    Inherits Dialog

    Private ReadOnly txtReport As New System.Windows.Forms.TextBox
    Private WithEvents btnPrint As New Button
    Private WithEvents docReport As New PrintDocument
    ''' <summary>
    ''' A fixed-pitch font keeps the padded columns of the report lined up, both on screen and on
    ''' paper.
    ''' </summary>
    Private ReadOnly ReportFont As New Font(FontFamily.GenericMonospace, 9.0F)
    ''' <summary>
    ''' Lines and NextLine are shared by BeginPrint and PrintPage; NextLine carries the position
    ''' from one page to the next.
    ''' </summary>
    Private Lines As String()
    Private NextLine As Integer

    Public Sub New(html As String)
        SuspendLayout()
        ClientSize = New Size(640, 520)
        Identifier = "Print"
        Text = LoadText("Print")

        txtReport.Multiline = True
        txtReport.ReadOnly = True
        txtReport.ScrollBars = ScrollBars.Both
        txtReport.WordWrap = False
        txtReport.Font = ReportFont
        txtReport.Dock = DockStyle.Fill
        ' CRLF becomes LF first, so that turning every LF into a newline cannot double a CR. For
        ' example, "a CRLF b LF c" becomes "a LF b LF c" and then one newline before b and one
        ' before c. Nothing shows as empty text.
        txtReport.Text = If(html, "").Replace(vbCrLf, vbLf).Replace(vbLf, Environment.NewLine)

        btnPrint.Identifier = "Print"
        btnPrint.Text = LoadText("Print")
        btnPrint.Size = New Size(100, 30)
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
        pnlButtons.Controls.Add(btnPrint)

        Dim pnlBody As New Panel With {.Dock = DockStyle.Fill}
        pnlBody.Controls.Add(txtReport)
        pnlBody.Controls.Add(pnlButtons)
        txtReport.BringToFront()
        pnlDialog.Controls.Add(pnlBody)
        pnlBody.BringToFront()
        docReport.DocumentName = Text
        ResumeLayout(False)
    End Sub

    ''' <summary> Asks for the printer and prints the report </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Using dlg As New PrintDialog With {.Document = docReport, .UseEXDialog = True}
            ' A printer chosen in the dialog goes into docReport's printer settings; cancelling
            ' prints nothing.
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
        End Using
        Try
            docReport.Print()
        Catch ex As Exception
            AppGlobals.OutMsg(LoadText("Failed") & ": " & ex.Message, False)
            AppGlobals.RenrirenMessageBox(ex.Message, "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End Try
    End Sub

    Private Sub docReport_BeginPrint(sender As Object, e As PrintEventArgs) Handles docReport.BeginPrint
        ' Each print splits the current text again and restarts at the first line.
        Lines = txtReport.Text.Replace(vbCr, "").Split(ChrW(10))
        NextLine = 0
    End Sub

    ''' <summary> Prints as many lines as fit on the page; more lines give another page </summary>
    Private Sub docReport_PrintPage(sender As Object, e As PrintPageEventArgs) Handles docReport.PrintPage
        Dim lineHeight = ReportFont.GetHeight(e.Graphics)
        Dim y As Single = e.MarginBounds.Top
        ' A line is drawn only if it fits above the bottom margin. With a top of 100, a bottom of
        ' 1000 and a height of 15, the lines start at 100 up to 985, which makes 60 lines on the
        ' page.
        While NextLine < Lines.Length AndAlso y + lineHeight <= e.MarginBounds.Bottom
            e.Graphics.DrawString(Lines(NextLine), ReportFont, Brushes.Black, e.MarginBounds.Left, y)
            y += lineHeight
            NextLine += 1
        End While
        ' Setting this to True makes the PrintDocument raise PrintPage again for the lines that
        ' are left.
        e.HasMorePages = NextLine < Lines.Length
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            docReport.Dispose()
            ReportFont.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
