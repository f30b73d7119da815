Imports System.ComponentModel

''' <summary>
''' A tool page that runs the tool's work in the background as soon as it is shown. A subclass does
''' the work in bgwRun_DoWork, reporting each step through bgwRun (prgStatus follows), and sets
''' e.Result: True or a non-zero count moves to the next page, False, zero or an error reports the
''' failure and ends the run.
''' </summary>
Public Class ToolPageProg
    Inherits ToolPage

    Private ReadOnly lblText As New Label
    Protected WithEvents bgwRun As New BackgroundWorker With {.WorkerReportsProgress = True}
    Protected prgStatus As New ProgressBar

    Public Sub New()
        lblText.Dock = DockStyle.Fill
        lblText.TextAlign = ContentAlignment.MiddleCenter

        prgStatus.Dock = DockStyle.Fill
        prgStatus.Max = 1

        Dim tlp As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp.Controls.Add(lblText, 0, 0)
        tlp.Controls.Add(prgStatus, 0, 1)
        Controls.Add(tlp)
    End Sub

    ''' <summary> id is the language id of the text shown while the work runs </summary>
    Public Sub New(id As String)
        Me.New()
        InfoText = LoadText(id)
        lblText.Text = InfoText
    End Sub

    ''' <summary> Clears the gauge and starts the work </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        lblText.Text = InfoText
        prgStatus.Value = 0
        If Not bgwRun.IsBusy Then bgwRun.RunWorkerAsync()
    End Sub

    ''' <summary> The tool's work; the base has none and succeeds </summary>
    Protected Overridable Sub bgwRun_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwRun.DoWork
        e.Result = True
    End Sub

    Private Sub bgwRun_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwRun.ProgressChanged
        prgStatus.Value = Math.Max(prgStatus.Minimum, Math.Min(e.ProgressPercentage, prgStatus.Max))
    End Sub

    Private Sub bgwRun_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted
        Dim ok As Boolean = False
        If e.Error Is Nothing AndAlso e.Result IsNot Nothing Then
            Try
                ok = CBool(e.Result)
            Catch ex As InvalidCastException
                ok = False
            End Try
        End If
        If ok Then
            prgStatus.Value = prgStatus.Max
            OnNextPage()
        Else
            AppGlobals.OutMsg(LoadText("Failed") & If(e.Error IsNot Nothing, ": " & e.Error.Message, ""), False)
            AppGlobals.RenrirenMessageBox(LoadText("Failed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            OnCancel()
        End If
    End Sub

End Class
