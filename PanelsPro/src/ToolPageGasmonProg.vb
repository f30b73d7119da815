' Applies the chosen calibration step to each selected channel in a background worker. Init counts
' the selected channels to size the progress bar. DoWork walks channels 1 to 16 and runs auto-zero
' or atmosphere calibration, depending on Container.Type. It records each channel's outcome in
' pgCalibrate.ProcessResult, reports progress and returns the number of successful channels.
Imports Renriren

Public Class ToolPageGasmonProg

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal id As String)
        MyBase.New(id)
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()

        MyBase.Init()

        Dim selectedCount As Integer = 0

        ' Counts the same selected channels that DoWork reports on, so the progress maximum equals
        ' the number of ReportProgress calls.
        For a As Integer = 1 To 16
            If Container.CalPage.ChannelSelected(a) Then
                selectedCount += 1
            End If

        Next

        prgStatus.Max = selectedCount

    End Sub

    Protected Overrides Sub bgwRun_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim pCalibrate As pgCalibrate = CType(Container.CalPage, pgCalibrate)
        e.Result = False

        Dim i As Integer = 0
        Dim n As Integer = 0

        For CurrentChannel As Integer = 1 To 16
            ' ProcessResult is zero-based. Every channel first gets -1, so unselected channels
            ' stay marked as not processed, while 0 means failed and 1 means succeeded.
            pCalibrate.ProcessResult(CurrentChannel - 1) = -1
            If Container.CalPage.ChannelSelected(CurrentChannel) = True Then
                Select Case Container.Type
                    Case Device.FeatureType.Auto_Zero
                        If ActiveDevice.SetProcessState(Container.Type, 1, CurrentChannel) Then
                            n = n + 1
                            pCalibrate.ProcessResult(CurrentChannel - 1) = 1
                        Else
                            pCalibrate.ProcessResult(CurrentChannel - 1) = 0
                        End If

                    Case Device.FeatureType.Cal_Atm
                        ' CalLevel is the value stored earlier by the level page's Next button.
                        If ActiveDevice.SetProcessValue(Device.FeatureType.Cal_Atm, pCalibrate.CalLevel, CurrentChannel) Then
                            n = n + 1
                            pCalibrate.ProcessResult(CurrentChannel - 1) = 1
                        Else
                            pCalibrate.ProcessResult(CurrentChannel - 1) = 0
                        End If
                End Select

                i = i + 1
                ' Progress counts only selected channels: with channels 2 and 5 selected, it
                ' reports 1 and then 2.
                bgwRun.ReportProgress(i)
            End If
        Next

        'If the device is a Gasmon, the configuration has changed, so re-read the configuration data from the device
        If (n > 0) And (ActiveDevice.Type = Device.DeviceType.Gasmon) Then
            ActiveDevice.Configuration.ReadFromDevice()
        End If

        ' The success count replaces the initial False.
        e.Result = n

    End Sub

End Class
