''' <summary>
''' Shows a running job (a write to a panel): its title, a list of status lines and a bar. The job
''' replaces the last line as it goes (ReplaceLine) and ends with SetResult, which adds the outcome in
''' green or red and lets the user close the dialog; until then it cannot be closed.
''' </summary>
Public Class dlgProgress
    Inherits Dialog

    Private ReadOnly lstLines As New ListBox
    Private ReadOnly prgProgress As New ProgressBar
    Private WithEvents btnOK As New Button
    Private Finished As Boolean
    Private Outcome As Boolean

    Public Sub New()
        SuspendLayout()
        ClientSize = New Size(460, 260)
        Identifier = "Progress"
        Text = LoadText("Progress")

        lstLines.Dock = DockStyle.Fill
        lstLines.IntegralHeight = False
        lstLines.DrawMode = DrawMode.OwnerDrawFixed
        AddHandler lstLines.DrawItem, AddressOf lstLines_DrawItem

        prgProgress.Dock = DockStyle.Bottom
        prgProgress.Height = 20
        prgProgress.Mode = ProgressBar.ProgressBarMode.Marquee

        btnOK.Identifier = "OK"
        btnOK.Text = LoadText("OK")
        btnOK.Size = New Size(100, 30)
        btnOK.Enabled = False
        btnOK.DialogResult = DialogResult.OK
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
        pnlButtons.Controls.Add(btnOK)

        Dim pnlBody As New Panel With {.Dock = DockStyle.Fill}
        pnlBody.Controls.Add(lstLines)
        pnlBody.Controls.Add(prgProgress)
        pnlBody.Controls.Add(pnlButtons)
        lstLines.BringToFront()
        pnlDialog.Controls.Add(pnlBody)
        pnlBody.BringToFront()
        HideCloseButton = True
        AcceptButton = btnOK
        ResumeLayout(False)
    End Sub

    ''' <summary> Starts a job of count steps described by text </summary>
    Public Sub InitProgress(count As Integer, text As String)
        Finished = False
        lstLines.Items.Clear()
        lstLines.Items.Add(text)
        prgProgress.Max = Math.Max(1, count)
        prgProgress.Value = 0
        prgProgress.Mode = ProgressBar.ProgressBarMode.Marquee
        btnOK.Enabled = False
        HideCloseButton = True
    End Sub

    ''' <summary> Replaces the last status line with text (adds it after the title) </summary>
    Public Sub ReplaceLine(text As String)
        If lstLines.Items.Count > 1 Then
            lstLines.Items(lstLines.Items.Count - 1) = text
        Else
            lstLines.Items.Add(text)
        End If
        lstLines.TopIndex = Math.Max(0, lstLines.Items.Count - 1)
    End Sub

    ''' <summary>
    ''' Ends the job: adds text as the outcome line (result True or a non-zero number is success) and
    ''' lets the user close the dialog.
    ''' </summary>
    Public Sub SetResult(text As String, result As Object)
        Outcome = False
        Try
            Outcome = result IsNot Nothing AndAlso CBool(result)
        Catch ex As InvalidCastException
        End Try
        Finished = True
        lstLines.Items.Add(text)
        lstLines.TopIndex = Math.Max(0, lstLines.Items.Count - 1)
        prgProgress.Mode = ProgressBar.ProgressBarMode.Continuous
        prgProgress.Value = prgProgress.Max
        btnOK.Enabled = True
        HideCloseButton = False
        btnOK.Focus()
    End Sub

    ''' <summary> The dialog stays open until the job has its result </summary>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        If Not Finished AndAlso e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        MyBase.OnFormClosing(e)
    End Sub

    ''' <summary> The outcome line is drawn green for success, red for failure </summary>
    Private Sub lstLines_DrawItem(sender As Object, e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index < 0 Then Return
        Dim colour = lstLines.ForeColor
        If Finished AndAlso e.Index = lstLines.Items.Count - 1 Then colour = If(Outcome, Color.ForestGreen, Color.Firebrick)
        TextRenderer.DrawText(e.Graphics, CStr(lstLines.Items(e.Index)), e.Font, e.Bounds, colour, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
    End Sub

End Class
