''' <summary>
''' Fills a table with 16 gas monitor channel cards and keeps them current. A channel whose IsOxygen
''' setting is 2 gets a flam card, and every other channel gets a gas card. A refresh timer starts a
''' background worker that reads operational data only from devices that are not virtual; when the
''' read succeeds, each card updates its values. A flash tick restarts a cycle timer that marks one
''' card inhibited per tick, in channel order.
''' </summary>
Public Class sumGasMonitor_Mimic
    Dim CycleCount As Integer = 0

    Public Sub New()
        MyBase.New()

        Call InitializeComponent()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        Dim Gasmon As Renriren.Device.GasMonitor = ActiveDevice

        ' Disposing from the last index down keeps the remaining indices valid, because disposing
        ' a child also removes it from the collection.
        For i = tlpGasmon.Controls.Count - 1 To 0 Step -1
            tlpGasmon.Controls(i).Dispose()
        Next
        tlpGasmon.Controls.Clear() ' Ensure all previous controls are deleted
        For Chan = 1 To 16
            Dim GasCard As IGasMonitorCardControl = Nothing
            ' Channels are numbered 1 to 16, but ChannelData is indexed from 0.
            If Gasmon.GasMonitorConfiguration.Data.ChannelData(Chan - 1).IsOxygen = 2 Then
                GasCard = New GasMonitorFlamCard()
            Else
                GasCard = New GasMonitorGasCard()
            End If
            GasCard.Index = Chan
            GasCard.Init()
            ' Cards go in row 0 at column Chan - 1, so collection index matches channel order,
            ' which tmrCycle relies on.
            tlpGasmon.Controls.Add(GasCard, Chan - 1, 0)
        Next

        lblGasmonitor.Text = Renriren.Controls.AppGlobalsModule.GetFriendlyName(Renriren.Device.DeviceType.GasMonitor)
        lblName.Text = Gasmon.Serial
        tmrRefresh.Start()
    End Sub

    Public Overrides Sub Deinit()
        MyBase.Deinit()
        tmrRefresh.Stop()
    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs) Handles tmrRefresh.Tick
        ' Skipping a tick while a read is still running avoids calling RunWorkerAsync on a busy
        ' worker, which would throw.
        If Not bgwRefresh.IsBusy Then
            bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork
        Dim Gasmon As Renriren.Device.GasMonitor = ActiveDevice

        If Not ActiveDevice.IsVirtual Then
            Gasmon.GasMonitorOperational.ReadFromDevice()
        End If
    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        ' A failed read leaves the cards showing their previous values.
        If e.Error IsNot Nothing Then Return
        For Each card As IGasMonitorCardControl In tlpGasmon.Controls
            card.UpdateValues()
        Next
    End Sub

    Private Sub tmrFlash_Tick(sender As Object, e As EventArgs) Handles tmrFlash.Tick
        CycleCount = 0
        tmrCycle.Start()
    End Sub

    Private Sub tmrCycle_Tick(sender As Object, e As EventArgs) Handles tmrCycle.Tick
        If ActiveDevice IsNot Nothing Then
            ' Ticks that arrive before Init has filled the table do nothing.
            If tlpGasmon.Controls.Count >= 16 Then
                CycleCount += 1

                Dim CurrentCard As IGasMonitorCardControl = Nothing
                Dim GasMon As Renriren.Device.GasMonitor = Device

                ' Ticks 1 to 16 highlight cards 1 to 16. Ticks 17 and 18 highlight no card,
                ' leaving only the device's inhibit flags, and tick 18 stops the timer.
                If CycleCount < 17 Then
                    CurrentCard = tlpGasmon.Controls(CycleCount - 1)
                End If

                For Index = 1 To 16
                    Dim card As IGasMonitorCardControl = tlpGasmon.Controls(Index - 1)
                    card.Inhibit = card Is CurrentCard OrElse GasMon.GasMonitorOperational.InhibitStatus(Index - 1)
                Next

                If CycleCount > 17 Then
                    tmrCycle.Stop()
                End If
            End If
        End If
    End Sub
End Class
