Imports System.ComponentModel

''' <summary>
''' A tool page where the user enters a value. ReInit (re)reads the tool's state in the background
''' (bgwReInit), Next sends the value (bgwData), Cancel undoes the tool's state (bgwCancel) and ends
''' the run. A subclass does the device work in the three DoWork handlers and decides in
''' bgwData_RunWorkerCompleted whether to move on; the base moves on.
''' </summary>
Public Class ToolPageNud
    Inherits ToolPage

    Protected lblInfo As New Label
    Protected nudValue As New NumericUpDown
    ''' <summary> The value the Default button puts back </summary>
    Protected DefaultValue As Decimal

    Private WithEvents btnDefault As New Button
    Private WithEvents btnNext As New Button
    Private WithEvents btnCancel As New Button
    Private WithEvents bgwReInit As New BackgroundWorker
    Private WithEvents bgwData As New BackgroundWorker
    Private WithEvents bgwCancel As New BackgroundWorker

    ''' <summary> id is the language id of the instruction shown above the value </summary>
    Public Sub New(id As String)
        InfoText = LoadText(id)

        lblInfo.Dock = DockStyle.Fill
        lblInfo.TextAlign = ContentAlignment.MiddleCenter
        lblInfo.Text = InfoText

        nudValue.Anchor = AnchorStyles.None
        nudValue.Width = 120

        btnDefault.Identifier = "Default"
        btnDefault.Text = LoadText("Default")
        btnNext.Identifier = "Next"
        btnNext.Text = LoadText("Next")
        btnCancel.Identifier = "Cancel"
        btnCancel.Text = LoadText("Cancel")
        For Each b In {btnDefault, btnNext, btnCancel}
            b.Size = New Size(120, 30)
            b.Anchor = AnchorStyles.None
        Next

        Dim tlp As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 3}
        For i As Integer = 0 To 2
            tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3!))
        Next
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp.Controls.Add(lblInfo, 0, 0)
        tlp.SetColumnSpan(lblInfo, 3)
        tlp.Controls.Add(nudValue, 0, 1)
        tlp.SetColumnSpan(nudValue, 3)
        tlp.Controls.Add(btnCancel, 0, 2)
        tlp.Controls.Add(btnDefault, 1, 2)
        tlp.Controls.Add(btnNext, 2, 2)
        Controls.Add(tlp)
    End Sub

    ''' <summary>
    ''' Reads the tool's state again in the background; the entry is locked until it is done.
    ''' </summary>
    Protected Sub ReInit()
        If bgwReInit.IsBusy Then Return
        SetLock(True)
        bgwReInit.RunWorkerAsync()
    End Sub

    Protected Overridable Sub bgwReInit_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwReInit.DoWork
    End Sub

    ''' <summary> Unlocks the entry once the state is read </summary>
    Protected Overridable Sub bgwReInit_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwReInit.RunWorkerCompleted
        SetLock(False)
    End Sub

    Protected Overridable Sub bgwData_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwData.DoWork
    End Sub

    ''' <summary> The value was sent: moves to the next page </summary>
    Protected Overridable Sub bgwData_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwData.RunWorkerCompleted
        OnNextPage()
    End Sub

    Protected Overridable Sub bgwCancel_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwCancel.DoWork
    End Sub

    Private Sub bgwCancel_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwCancel.RunWorkerCompleted
        SetLock(False)
        OnCancel()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If bgwData.IsBusy OrElse bgwReInit.IsBusy Then Return
        bgwData.RunWorkerAsync()
    End Sub

    Private Sub btnDefault_Click(sender As Object, e As EventArgs) Handles btnDefault.Click
        nudValue.Value = Math.Max(nudValue.Minimum, Math.Min(DefaultValue, nudValue.Maximum))
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If bgwCancel.IsBusy Then Return
        SetLock(True)
        bgwCancel.RunWorkerAsync()
    End Sub

    Private Sub SetLock(locked As Boolean)
        nudValue.Enabled = Not locked
        btnDefault.Enabled = Not locked
        btnNext.Enabled = Not locked
        btnCancel.Enabled = Not locked
    End Sub

End Class
