' A dialog that sets a gas master's next service due time. The constructor limits the picker to
' between now and two years ahead, with a default of six months ahead. Apply converts the chosen
' date into seconds and stores it on the configuration. A background worker then sends it with
' SetServiceDue, and the completion handler closes the dialog or reports failure.
Imports Renriren.Controls
Imports Renriren.Device

Public Class dlgGasmasterService
    Inherits Dialog

    Private Device As Gasmaster = Nothing
    Private SetLastDate As Boolean

    Sub New(dev As Device)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitStrings()
        Device = dev

        Me.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_edit_black_18dp)
        dtpNextDue.Value = DateTime.Now.AddMonths(6)
        dtpNextDue.MinDate = DateTime.Now
        dtpNextDue.MaxDate = DateTime.Now.AddYears(2)


    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' The dialog stays disabled while the worker runs, which blocks a second apply. It is
        ' re-enabled only on failure.
        Me.Enabled = False
        ' Subtracting UpTime from now gives the moment the device started. For example, with an
        ' uptime of 3600 at 12:00 the start is 11:00, and a due time of 11:00 the next day stores
        ' 86400.
        Dim upTimeCompleted As DateTime = DateTime.Now.AddSeconds(CLng(Device.GasmasterOperational.UpTime) * -1)
        Dim nextDue As DateTime = dtpNextDue.Value
        Device.GasmasterConfiguration.NextServiceDue = DateDiff(DateInterval.Second, upTimeCompleted, nextDue)
        ' The checkbox is read here on the UI thread, so DoWork uses the field instead of touching
        ' the control.
        SetLastDate = chkSetLast.Checked
        bgwService.RunWorkerAsync()
    End Sub

    Private Sub bgwService_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwService.DoWork
        e.Result = Device.GasmasterConfiguration.SetServiceDue(SetLastDate)
    End Sub

    Private Sub bgwService_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwService.RunWorkerCompleted
        ' AndAlso reads e.Result only when there is no error, because reading Result after a
        ' worker exception throws.
        If e.Error Is Nothing AndAlso e.Result Then
            Me.Close()
        Else
            AppGlobalsModule.RenrirenMessageBox("Failed", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Me.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
End Class
