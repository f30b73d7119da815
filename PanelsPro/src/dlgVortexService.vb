' Lets the user choose a last-service date and clears the device's logging data with it on a
' background worker. The constructor fills the date picker from the device's operational record
' and falls back to the current time if reading that record throws. A True result closes the
' dialog; an error or a False result shows a failure message and re-enables the form.
Imports Renriren.Controls

Public Class dlgVortexService
    Private Device As Renriren.Device.Vortex = Nothing
    Private ReadOnly Property Logging() As Renriren.Device.Vortex.LoggingData
        Get
            Return Device.Logging
        End Get
    End Property

    Public Sub New(dev As Renriren.Device.Device)
        InitializeComponent()
        InitStrings()
        Device = dev
        Image = DarkImage(My.Resources.ic_edit_black_18dp)

        Try
            dtpLast.Value = Device.VortexOperational.LastServiceDate
        Catch ex As Exception
            dtpLast.Value = Now()
        End Try
    End Sub

    Private LastDate As Date
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Enabled = False
        ' The date is copied on the UI thread so that the worker never touches the picker control,
        ' and the form stays disabled until the worker completes.
        LastDate = dtpLast.Value
        bgwService.RunWorkerAsync()
    End Sub
    Private Sub bgwService_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwService.DoWork
        e.Result = Logging.Clear(LastDate)
    End Sub
    Private Sub bgwService_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwService.RunWorkerCompleted
        If e.Error Is Nothing AndAlso e.Result Then
            Close()
        Else
            RenrirenMessageBox("Failed", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs)
        Close()
    End Sub
End Class
