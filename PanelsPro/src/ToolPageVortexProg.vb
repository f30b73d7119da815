' Runs a zero or calibrate step on each selected channel of a Vortex device in a background
' worker, reporting progress as a countdown of the channels still to do. Init counts the selected
' channels into Max and the gauge maximum, so it must run before the worker starts. Each channel's
' outcome goes into the calibrate page's ProcessResult array, and the number of successes becomes
' the worker's result.
Imports Renriren.Device
Imports Renriren.Panel
Imports Renriren.Controls
Imports System.ComponentModel

Public Class ToolPageVortexProg
    Inherits ToolPageProg

    ''' <summary>
    ''' Holds the selected-channel count from Init; DoWork reads it to work out how many channels
    ''' remain.
    ''' </summary>
    Private Max As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal id As String)
        MyBase.New(id)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Ensure the progress gauge has the correct maximum value.
    ''' </summary>
    Public Overrides Sub Init()

        MyBase.Init()

        Dim Count As Integer = 0
        ' Channels are numbered 1 to 16 here, while ProcessResult is indexed 0 to 15.
        For i As Integer = 1 To 16
            If Container.CalPage.ChannelSelected(i) Then Count += 1
        Next
        prgStatus.Max = Count
        Max = Count

    End Sub

    Protected Overrides Sub bgwRun_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim Page As pgCalibrate = Container.CalPage
        e.Result = False
        Dim Count As Integer = 0
        Dim Good As Integer = 0
        Dim Dev As Vortex = ActiveDevice

        bgwRun.ReportProgress(Max)

        For i As Integer = 1 To 16

            ' Unselected channels keep -1. Selected ones get the device's level check, then 1 if
            ' the command succeeds.
            Page.ProcessResult(i - 1) = -1

            If Container.CalPage.ChannelSelected(i) Then

                Select Case Container.Type
                    Case FeatureType.SensorZero
                        Page.ProcessResult(i - 1) = Dev.ZeroLevelOK(i)
                        'execute zero on numbered channel
                        If Dev.SetProcessState(Renriren.Device.FeatureType.SensorZero, 1, i) Then
                            Good += 1
                            Page.ProcessResult(i - 1) = 1
                        End If

                    Case FeatureType.SensorCalibrate
                        Page.ProcessResult(i - 1) = Dev.CalLevelOK(i, Page.CalLevel)
                        'execute calibrate on numbered channel
                        If Dev.SetProcessValue(Renriren.Device.FeatureType.SensorCalibrate, Page.CalLevel, i) Then
                            Good += 1
                            Page.ProcessResult(i - 1) = 1
                        End If

                End Select

                Count += 1
                ' With 4 selected channels, the reports run 4, 3, 2, 1, 0.
                bgwRun.ReportProgress(Max - Count)

            End If

        Next

        ' If 3 of 4 selected channels succeed, the result is 3.
        e.Result = Good

    End Sub

End Class
