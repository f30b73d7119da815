' Radio buttons store a vote value per channel into the currently selected relay, and the clear
' button resets the grid and two inputs to starting values.
Imports Renriren.Device

Partial Public Class GasMonitorRelayClassic
    Inherits System.Windows.Forms.UserControl

    Private Sub rad_CheckedChanged(sender As Object, e As EventArgs)
        If Me.IsInit Then Return
        Dim r As Renriren.Controls.RadioButton = sender
        ' Tag holds "channel.vote"; "3.2" stores vote 2 at ChVote(2) of relay Index-1.
        Dim ch As Integer = CInt(CStr(r.Tag).Split(".").First)
        Dim vote As Integer = CInt(CStr(r.Tag).Split(".").Last)
        ' An unchecking event leaves the stored vote unchanged.
        If r.Checked Then
            Me.Relays(Me.Index - 1).ChVote(ch - 1) = CByte(vote)
        End If
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Selects the column-0 button for each of channels 1 to 16.
        For i As Integer = 1 To 16
            radBtn(i, 0).Checked = True
        Next
        Me.chkOn.Checked = True
        Me.nudNum.Value = 1
    End Sub
End Class
