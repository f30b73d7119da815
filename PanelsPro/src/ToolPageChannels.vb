' Lets the user pick channels of the active device for calibration, using sixteen designer
' checkboxes reached by a 1-based index. Init labels and enables the boxes from the gas monitor or
' Vortex-family configuration. Every box shares one change handler, which gates the Next button
' and runs CheckLock to restrict further picks in docking mode. Next copies each box's checked
' state into the container's CalPage before moving on.
Imports Renriren
Imports Renriren.Device
Imports Renriren.Device.GasMonitor

Public Class ToolPageChannels
    Inherits Renriren.Controls.ToolPage

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For idx As Integer = 1 To 16
            ' All sixteen boxes share this handler, so any change recomputes the Next button and
            ' the locking.
            AddHandler Checkbox(idx).CheckedChanged, AddressOf CheckBox_CheckedChanged
        Next
    End Sub

    ''' <summary>
    ''' Index runs from 1 to 16, and any other value returns Nothing, so callers loop only over that
    ''' range. Being the default property, page(3) yields CheckBox3.
    ''' </summary>
    Default Friend ReadOnly Property Checkbox(idx As Integer) As Renriren.Controls.CheckBox
        Get
            Select Case idx
                Case 1 : Return CheckBox1
                Case 2 : Return CheckBox2
                Case 3 : Return CheckBox3
                Case 4 : Return CheckBox4
                Case 5 : Return CheckBox5
                Case 6 : Return CheckBox6
                Case 7 : Return CheckBox7
                Case 8 : Return CheckBox8
                Case 9 : Return CheckBox9
                Case 10 : Return CheckBox10
                Case 11 : Return CheckBox11
                Case 12 : Return CheckBox12
                Case 13 : Return CheckBox13
                Case 14 : Return CheckBox14
                Case 15 : Return CheckBox15
                Case 16 : Return CheckBox16
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        Dim gm As Renriren.Device.GasMonitor
        Dim vortex As Renriren.Device.Vortex

        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.GasMonitor
                gm = ActiveDevice
                For i = 0 To 15
                    ' ChannelData is zero-based, so box i+1 shows channel i. A disabled channel is
                    ' greyed out but stays visible, and with i=0 the text reads "1: name (unit)".
                    Checkbox(i + 1).Enabled = gm.GasMonitorConfiguration.Data.ChannelData(i).Flag <> Renriren.Device.GasMonitor.ChFlag.Disabled
                    Checkbox(i + 1).Text = (i + 1).ToString & ": " & gm.GasMonitorConfiguration.Data.ChannelData(i).Name & " (" & gm.GasMonitorConfiguration.Data.ChannelData(i).Unit & ")"
                Next
            Case Renriren.Device.DeviceType.Orbit, Renriren.Device.DeviceType.Vortex, Renriren.Device.DeviceType.VortexV2, Renriren.Device.DeviceType.ISense
                vortex = ActiveDevice
                For i = 1 To 16
                    ' AndAlso reads DetectorData, indexed here by the same 1-based number as the
                    ' box, only within NumberOfDetectors. With 4 detectors, boxes 5 to 16 are
                    ' hidden and disabled, and their text is left unchanged.
                    Dim Enable As Boolean = (vortex.VortexConfiguration.NumberOfDetectors >= i AndAlso vortex.VortexConfiguration.DetectorData(i).Enabled)
                    Checkbox(i).Enabled = Enable
                    Checkbox(i).Visible = Enable
                    If Enable Then
                        Checkbox(i).Text = i.ToString & ": " & vortex.VortexConfiguration.DetectorData(i).Identity & " (" & vortex.VortexConfiguration.DetectorData(i).Unit.ToString & ")"
                    End If
                Next
        End Select
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        For i = 1 To 16
            ' The selection is stored before OnNextPage so the following page sees it.
            Container.CalPage.ChannelSelected(i) = Checkbox(i).Checked
        Next

        OnNextPage()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        OnCancel()
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        ' Next is enabled only while at least one box is checked.
        Dim anyChecked As Boolean = False
        For i = 1 To 16
            If Checkbox(i).Checked Then
                anyChecked = True
                Exit For
            End If
        Next

        btnNext.Enabled = anyChecked

        CheckLock()
    End Sub

    Private Sub CheckLock()
        Dim gm As Renriren.Device.GasMonitor
        Dim count As Integer

        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.GasMonitor
                gm = ActiveDevice
                count = 0
                ' Locking applies only when the container's feature is Docking; otherwise the
                ' enabled states from Init stay untouched.
                If Container.Type <> FeatureType.Docking Then Exit Sub

                For i = 1 To 16
                    If Checkbox(i).Checked Then count += 1
                Next

                Select Case count
                    ' With nothing checked, enablement is restored from the channel flags.
                    Case 0 ' to start checkbox selection
                        For i = 1 To 16
                            Checkbox(i).Enabled = gm.GasMonitorConfiguration.Data.ChannelData(i - 1).Flag <> Renriren.Device.GasMonitor.ChFlag.Disabled
                        Next
                    ' With one box checked, enabled channels whose unit differs from it are
                    ' disabled. A count of two or more matches no case, so that lock persists.
                    Case 1
                        Dim activeIndex As Integer = 0
                        Dim activeChannelData As Renriren.Device.GasMonitor.ChData = Nothing
                        For i = 1 To 16
                            If Checkbox(i).Checked Then
                                activeIndex = i
                                activeChannelData = gm.GasMonitorConfiguration.Data.ChannelData(activeIndex - 1)
                                Exit For
                            End If
                        Next

                        For i = 1 To 16
                            If Checkbox(i).Enabled Then
                                ' Units are compared lower-cased and trimmed, so " PPM" matches
                                ' "ppm". The checked channel matches itself and stays enabled.
                                If gm.GasMonitorConfiguration.Data.ChannelData(i - 1).Unit.ToLower.Trim <> activeChannelData.Unit.ToLower.Trim Then
                                    Checkbox(i).Enabled = False
                                End If
                            End If
                        Next

                End Select
            Case Renriren.Device.DeviceType.Orbit, Renriren.Device.DeviceType.Vortex, Renriren.Device.DeviceType.VortexV2, Renriren.Device.DeviceType.ISense
                Dim checkedCount As Integer = 0 'number of channel checked
                If (Container.Type <> FeatureType.Docking) Then Return

                For i = 1 To 16
                    If (Checkbox(i).Checked) Then checkedCount += 1
                Next

                ' For Vortex-family devices in docking mode, only a single channel can be chosen.
                Select Case (checkedCount)
                    Case 0 ' to start selection
                        For i = 1 To 16
                            ' Visible was set in Init from detector availability, so it serves as
                            ' the original enabled state.
                            Checkbox(i).Enabled = Checkbox(i).Visible
                        Next

                    Case 1
                        For i = 1 To 16
                            ' Only the checked box stays enabled, so unchecking it drops the count
                            ' to zero and re-enables the rest.
                            Checkbox(i).Enabled = Checkbox(i).Checked
                        Next

                End Select
        End Select
    End Sub
End Class
