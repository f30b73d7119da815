''' <summary>
''' The window of AppGlobals.RenrirenMessageBox: a message, an optional picture, the buttons of a
''' MessageBoxButtons choice and, when offered, a "don't show again" box.
''' </summary>
Friend Class MessageDialog
    Inherits Dialog

    ''' <summary>
    ''' Stays Nothing unless the dialog offers the box, which is why DontShowAgain checks for
    ''' Nothing.
    ''' </summary>
    Private ReadOnly chkDontShow As CheckBox

    Public Sub New(text As String, header As String, type As MessageBoxButtons, img As Image, offerDontShow As Boolean)
        Me.Text = header
        Image = img
        Dim lang = AppGlobals.ActiveLanguage
        Dim lblMessage As New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(10),
                                          .TextAlign = ContentAlignment.MiddleLeft}
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft,
                                                    .Padding = New Padding(5)}
        ' The answers are listed in the order the MessageBoxButtons name gives them, so the first
        ' is the default answer.
        Dim results As DialogResult()
        Select Case type
            Case MessageBoxButtons.OKCancel
                results = {DialogResult.OK, DialogResult.Cancel}
            Case MessageBoxButtons.YesNo
                results = {DialogResult.Yes, DialogResult.No}
            Case MessageBoxButtons.YesNoCancel
                results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
            Case MessageBoxButtons.RetryCancel
                results = {DialogResult.Retry, DialogResult.Cancel}
            Case MessageBoxButtons.AbortRetryIgnore
                results = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
            ' Any other choice, OK included, gives a single OK button.
            Case Else
                results = {DialogResult.OK}
        End Select
        ' Adding the answers from last to first into a RightToLeft flow puts them left to right in
        ' list order. YesNoCancel adds Cancel first at the far right and ends as Yes, No, Cancel.
        For i = results.Length - 1 To 0 Step -1
            Dim r = results(i)
            ' Each caption is looked up by the answer's name, such as "Retry". If the language
            ' lacks it, LoadString returns the name itself.
            Dim b As New Button With {.Text = If(lang IsNot Nothing, lang.LoadString(r.ToString()), r.ToString()), .DialogResult = r,
                                      .AutosizeWidthOnText = True, .MinimumAutosizeWidth = 80, .PadAutosizeWidth = 20, .Height = 28}
            pnlButtons.Controls.Add(b)
            ' Index 0 is added last and is the first answer, so Enter presses it.
            If i = 0 Then AcceptButton = b
        Next
        ' Closing the window answers Cancel where there is one, else No, else the only button.
        Dim closeAnswer = If(results.Contains(DialogResult.Cancel), DialogResult.Cancel, If(results.Contains(DialogResult.No), DialogResult.No, results(0)))
        ' With AbortRetryIgnore there is neither Cancel nor No, so closing the window answers
        ' Abort.
        btnClose.DialogResult = closeAnswer
        If offerDontShow Then
            ' The box is added after the buttons into the RightToLeft flow, so it sits to their
            ' left.
            chkDontShow = New CheckBox With {.Identifier = "DontShowAgain", .AutoSize = True, .Margin = New Padding(10, 8, 3, 3)}
            chkDontShow.Text = If(lang IsNot Nothing, lang.LoadString("DontShowAgain"), "DontShowAgain")
            pnlButtons.FlowDirection = FlowDirection.RightToLeft
            pnlButtons.Controls.Add(chkDontShow)
        End If
        pnlDialog.Controls.Add(lblMessage)
        pnlDialog.Controls.Add(pnlButtons)
        ' Bringing the Fill label to the front makes it dock last, so it takes only the space
        ' above the bottom button panel.
        lblMessage.BringToFront()
        ' The height is the message wrapped at 380 pixels plus 110, with a floor of 150. A message
        ' 60 pixels tall gives 170.
        ClientSize = New Size(420, Math.Max(150, TextRenderer.MeasureText(text, Font, New Size(380, 0), TextFormatFlags.WordBreak).Height + 110))
    End Sub

    ''' <summary>
    ''' True when the user ticked "don't show again".
    ''' </summary>
    Public ReadOnly Property DontShowAgain As Boolean
        Get
            Return chkDontShow IsNot Nothing AndAlso chkDontShow.Checked
        End Get
    End Property

End Class
