' Shows the live state of a Vortex device with twelve detector channels and sends operator
' commands back to it. A refresh timer starts a background worker that polls a real device with
' GetMainOutput; when the worker completes, UpdateControls redraws the header, power state and the
' sounder and fault inhibit buttons, then calls UpdateFlash. A separate flash timer flips bFlash
' and calls UpdateFlash, which redraws every channel's reading, alarm icons, fault icon and
' inhibit button so that active conditions blink. Operator changes are written into the cached
' operational data first, then sent to the device by a new BackgroundWorker whose DoWork calls
' SetProcessState. The Updating and UpdatingFlash flags stop check changes made by the redraw code
' from being sent back to the device.
Imports Renriren.Device
Imports Renriren.Controls

Partial Public Class sumVortex
    Inherits Page

    ''' <summary>
    ''' True while UpdateControls is assigning check states, so that the CheckedChanged handlers
    ''' ignore those programmatic changes.
    ''' </summary>
    Private Updating As Boolean = False
    ''' <summary>
    ''' Does the same job as Updating, but covers the redraw run by each flash timer tick.
    ''' </summary>
    Private UpdatingFlash As Boolean = False
    ''' <summary>
    ''' Blink phase, flipped on every flash tick; while it is False, every active alarm and fault
    ''' icon shows its off image.
    ''' </summary>
    Private bFlash As Boolean = False

    ''' <summary>
    ''' Maps a 1-based channel number to that channel's designer label, and returns Nothing for any
    ''' index outside 1–12. The other per-channel properties use the same mapping, which lets the 1
    ''' To 12 loops address controls by channel number.
    ''' </summary>
    Private ReadOnly Property lblChanReading(idx As Integer) As Label
        Get
            Select Case idx
                Case 1
                    Return lblReading1
                Case 2
                    Return lblReading2
                Case 3
                    Return lblReading3
                Case 4
                    Return lblReading4
                Case 5
                    Return lblReading5
                Case 6
                    Return lblReading6
                Case 7
                    Return lblReading7
                Case 8
                    Return lblReading8
                Case 9
                    Return lblReading9
                Case 10
                    Return lblReading10
                Case 11
                    Return lblReading11
                Case 12
                    Return lblReading12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgA1(idx As Integer) As PictureBox
        Get
            Select Case idx
                Case 1
                    Return imgA1C1
                Case 2
                    Return imgA1C2
                Case 3
                    Return imgA1C3
                Case 4
                    Return imgA1C4
                Case 5
                    Return imgA1C5
                Case 6
                    Return imgA1C6
                Case 7
                    Return imgA1C7
                Case 8
                    Return imgA1C8
                Case 9
                    Return imgA1C9
                Case 10
                    Return imgA1C10
                Case 11
                    Return imgA1C11
                Case 12
                    Return imgA1C12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgA2(idx As Integer) As PictureBox
        Get
            Select Case idx
                Case 1
                    Return imgA2C1
                Case 2
                    Return imgA2C2
                Case 3
                    Return imgA2C3
                Case 4
                    Return imgA2C4
                Case 5
                    Return imgA2C5
                Case 6
                    Return imgA2C6
                Case 7
                    Return imgA2C7
                Case 8
                    Return imgA2C8
                Case 9
                    Return imgA2C9
                Case 10
                    Return imgA2C10
                Case 11
                    Return imgA2C11
                Case 12
                    Return imgA2C12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgA3(idx As Integer) As PictureBox
        Get
            Select Case idx
                Case 1
                    Return imgA3C1
                Case 2
                    Return imgA3C2
                Case 3
                    Return imgA3C3
                Case 4
                    Return imgA3C4
                Case 5
                    Return imgA3C5
                Case 6
                    Return imgA3C6
                Case 7
                    Return imgA3C7
                Case 8
                    Return imgA3C8
                Case 9
                    Return imgA3C9
                Case 10
                    Return imgA3C10
                Case 11
                    Return imgA3C11
                Case 12
                    Return imgA3C12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgF(idx As Integer) As PictureBox
        Get
            Select Case idx
                Case 1
                    Return imgFC1
                Case 2
                    Return imgFC2
                Case 3
                    Return imgFC3
                Case 4
                    Return imgFC4
                Case 5
                    Return imgFC5
                Case 6
                    Return imgFC6
                Case 7
                    Return imgFC7
                Case 8
                    Return imgFC8
                Case 9
                    Return imgFC9
                Case 10
                    Return imgFC10
                Case 11
                    Return imgFC11
                Case 12
                    Return imgFC12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' These are the per-channel inhibit buttons; all twelve are wired to one shared handler in the
    ''' constructor.
    ''' </summary>
    Private ReadOnly Property chkInhibit(idx As Integer) As CheckButton
        Get
            Select Case idx
                Case 1
                    Return chkInhibit1
                Case 2
                    Return chkInhibit2
                Case 3
                    Return chkInhibit3
                Case 4
                    Return chkInhibit4
                Case 5
                    Return chkInhibit5
                Case 6
                    Return chkInhibit6
                Case 7
                    Return chkInhibit7
                Case 8
                    Return chkInhibit8
                Case 9
                    Return chkInhibit9
                Case 10
                    Return chkInhibit10
                Case 11
                    Return chkInhibit11
                Case 12
                    Return chkInhibit12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim i As Integer
        ' The handler tells the twelve buttons apart by each sender's Tag, not by which control
        ' raised the event.
        For i = 1 To 12
            AddHandler chkInhibit(i).CheckedChanged, AddressOf Channel_InhibitClicked
        Next

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        ' Icons get their off images before the first draw from cached data, and polling and
        ' blinking begin only after that draw.
        InitIcons()
        UpdateControls()
        tmrRefresh.Start()
        tmrFlash.Start()

    End Sub

    Private Sub InitIcons()
        btnService.Image = DarkImage(My.Resources.ic_edit_black_18dp)
        chkFaultInhibit.Image = DarkImage(My.Resources.alarm_inhibit)
        chkSounderInhibit.Image = DarkImage(My.Resources.ic_volume_off)
        btnAccept.Image = DarkImage(My.Resources.ic_check)
        For i As Integer = 1 To 12
            imgA1(i).Image = My.Resources.ic_alarm1_off
            imgA2(i).Image = My.Resources.ic_alarm2_off
            imgA3(i).Image = My.Resources.ic_alarm3_off
            imgF(i).Image = My.Resources.ic_error_grey

            chkInhibit(i).Image = DarkImage(My.Resources.alarm_inhibit)
        Next
    End Sub

    Public Overrides Sub Deinit()
        MyBase.Deinit()

        ' Stops polling and blinking while the page is inactive; Init starts both timers again.
        tmrRefresh.Stop()
        tmrFlash.Stop()

    End Sub

    Private Sub SetChannelVisible(idx As Integer, b As Boolean)

        Me(idx).Visible = b
        lblIdent(idx).Visible = b
        lblChanReading(idx).Visible = b
        imgA1(idx).Visible = b
        imgA2(idx).Visible = b
        imgA3(idx).Visible = b
        imgF(idx).Visible = b
        chkInhibit(idx).Visible = b

    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs) Handles tmrRefresh.Tick
        ' The refresh worker is reused, so a tick that arrives while a poll is still running is
        ' skipped; calling RunWorkerAsync on a busy BackgroundWorker throws
        ' InvalidOperationException.
        If Not bgwRefresh.IsBusy Then
            bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork

        Dim v As Vortex
        v = DirectCast(Me.Device, Vortex)

        ' This runs on a worker thread, so it only talks to the device and touches no controls; a
        ' virtual device is not queried, and its cached data is simply redrawn.
        If Not Me.Device.IsVirtual Then
            v.GetMainOutput()
        End If

    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        ' RunWorkerCompleted is raised back on the UI thread in WinForms, which is why the
        ' controls can be redrawn here.
        UpdateControls()
    End Sub

    Private Sub UpdateControls()

        Updating = True

        Dim v As Vortex = DirectCast(Me.Device, Vortex)
        Dim config As Vortex.ConfigurationData = DirectCast(v.Configuration, Vortex.ConfigurationData)
        Dim oper As Vortex.OperationalData = DirectCast(v.Operational, Vortex.OperationalData)

        lblDeviceSerial.Text = v.Serial
        lblDeviceVersion.Text = v.Version

        ' A LastServiceDate equal to the default Date means the value has not been read yet; dates
        ' before the fixed lower bound or later than today are shown as Unknown.
        If v.VortexOperational.LastServiceDate = Nothing Then
            lblLastServiceValue.Text = "Loading..."
        Else
            If v.VortexOperational.LastServiceDate < #01/01/2000# Or v.VortexOperational.LastServiceDate > Today Then
                lblLastServiceValue.Text = "Unknown"
            Else
                lblLastServiceValue.Text = v.VortexOperational.LastServiceDate.ToString("dd/MMM/yyyy")
            End If
        End If

        If v.VortexConfiguration.PowerMonitorModuleConfigured = True Then
            ' Each battery status sets the LED colour, the text, and powerFlash, which is the
            ' number of UpdateFlash calls between LED toggles: 0 keeps the LED steady, 1 toggles
            ' it on every call, 2 on every second call. A status not listed here leaves the
            ' previous values in place.
            Select Case oper.BatteryStatus
                Case VortexEnums.VortexBatteryStatus.Normal
                    ledPowerHealthy.LEDColour = Color.Chartreuse
                    lblPowerState.Text = "Supply Healthy"
                    powerFlash = 0
                Case VortexEnums.VortexBatteryStatus.BatteryLow
                    ledPowerHealthy.LEDColour = Color.Chartreuse
                    lblPowerState.Text = "Supply Healthy," & Environment.NewLine & "Battery Low"
                    powerFlash = 1
                Case VortexEnums.VortexBatteryStatus.RechargeableFault
                    ledPowerHealthy.LEDColour = Color.Yellow
                    lblPowerState.Text = "Supply Failure," & Environment.NewLine & "Battery OK"
                    powerFlash = 0
                Case VortexEnums.VortexBatteryStatus.RechargeableFaultLow
                    ledPowerHealthy.LEDColour = Color.Yellow
                    lblPowerState.Text = "Supply Failure," & Environment.NewLine & "Battery Low"
                    powerFlash = 1
                Case VortexEnums.VortexBatteryStatus.RechargeableFaultCriticalLow
                    ledPowerHealthy.LEDColour = Color.Yellow
                    lblPowerState.Text = "Battery Critically Low"
                    powerFlash = 2
                Case VortexEnums.VortexBatteryStatus.CommsFault
                    ledPowerHealthy.LEDColour = Color.Red
                    lblPowerState.Text = "Power module" & Environment.NewLine & "comms failure"
                    powerFlash = 0
            End Select
        Else
            ' When no power monitor module is configured, the LED shows red with a not-fitted
            ' message and does not blink.
            ledPowerHealthy.LEDColour = Color.Red
            lblPowerState.Text = "Power module" & Environment.NewLine & "not fitted"
            powerFlash = 0
        End If


        ' Assigning Checked raises CheckedChanged; because Updating is still True, the handlers do
        ' not resend the value to the device.
        chkSounderInhibit.Checked = oper.SounderInhibit
        chkFaultInhibit.Checked = oper.FaultInhibit

        ' UpdateFlash also advances the power LED blink counter, so each completed refresh counts
        ' as one blink step alongside the flash ticks.
        UpdateFlash()
        Updating = False
    End Sub

    Private Sub UpdateFlash()

        Dim v As Vortex = DirectCast(Me.Device, Vortex)
        Dim config As Vortex.ConfigurationData = DirectCast(v.Configuration, Vortex.ConfigurationData)
        Dim oper As Vortex.OperationalData = DirectCast(v.Operational, Vortex.OperationalData)

        For i As Integer = 1 To 12
            Dim det As Vortex.DetectorData = config.DetectorData(i)
            ' A channel is shown only if its number is within NumberOfDetectors; for example, with
            ' 8 detectors, channels 9–12 are hidden. It is drawn as live only when it has a
            ' DetectorData entry whose Enabled is set.
            Dim exists As Boolean = (i <= config.NumberOfDetectors)
            Dim enabled As Boolean = (det IsNot Nothing AndAlso det.Enabled)
            SetVisibility(i, exists)
            ' SetEnabled resets all four icons to their off images; the enabled branch below then
            ' redraws them, so disabled channels keep their off icons.
            SetEnabled(i, enabled)
            If enabled = True Then
                lblIdent(i).Text = det.Identity
                Dim range As Single = Vortex.RangeToSingle(det.Range)
                Dim rangeDp As Integer = Vortex.RangeToDP(det.Range)
                ' The raw value is scaled by range/1000. For example, a range of 50 and a value of
                ' 400 give 50/1000*400 = 20, and with rangeDp 2 the format "N2" shows "20.00"
                ' followed by the unit.
                Dim pcval As Single = range / 1000.0F * oper.Value(i)
                lblChanReading(i).Text = pcval.ToString("N" & rangeDp.ToString) & " " & det.Unit.ToString
                ' Masking the status with the alarm bit isolates that bit, and And bFlash keeps it
                ' when bFlash converts to -1 (all bits set) or clears it when bFlash converts to
                ' 0. A raised alarm therefore alternates between its lit and off icons on each
                ' tick, while a clear alarm stays off.
                imgA1(i).Image = If((((oper.Status(i) And VortexEnums.VortexDetectorStatus.Alarm1) And bFlash)) <> 0, My.Resources.ic_alarm1, My.Resources.ic_alarm1_off)
                imgA2(i).Image = If((((oper.Status(i) And VortexEnums.VortexDetectorStatus.Alarm2) And bFlash)) <> 0, My.Resources.ic_alarm2, My.Resources.ic_alarm2_off)
                imgA3(i).Image = If((((oper.Status(i) And VortexEnums.VortexDetectorStatus.Alarm3) And bFlash)) <> 0, My.Resources.ic_alarm3, My.Resources.ic_alarm3_off)
                Dim error_flash_on As Boolean = False
                ' Any one of the three fault bits marks the channel as faulted.
                If ((oper.Status(i) And VortexEnums.VortexDetectorStatus.HighEndFault)) <> 0 Then
                    error_flash_on = True
                End If
                If ((oper.Status(i) And VortexEnums.VortexDetectorStatus.I2CFault)) <> 0 Then
                    error_flash_on = True
                End If
                If ((oper.Status(i) And VortexEnums.VortexDetectorStatus.LowEndFault)) <> 0 Then
                    error_flash_on = True
                End If
                ' A fault follows the blink phase, so the red icon shows only on ticks where
                ' bFlash is True.
                If error_flash_on = True Then
                    error_flash_on = bFlash
                End If
                imgF(i).Image = If(error_flash_on = True, My.Resources.ic_error_red, My.Resources.ic_error_grey)
                ' The inhibit state is redrawn from cached data on every pass, which is why the
                ' click handlers write to oper.Inhibit before they call the device.
                chkInhibit(i).Checked = (oper.Inhibit(i) <> 0)
            ElseIf det IsNot Nothing Then
                lblIdent(i).Text = det.Identity
                lblChanReading(i).Text = "--- " & det.Unit.ToString()
            End If
        Next i

        ' The counter counts UpdateFlash calls. With powerFlash 2, powerFlashValue goes to 1 and
        ' then to 2; at 2 the LED's Enabled state flips and the counter resets to 0.
        If powerFlash > 0 Then
            powerFlashValue += 1
            If powerFlashValue = powerFlash Then
                ledPowerHealthy.Enabled = Not ledPowerHealthy.Enabled
                powerFlashValue = 0
            End If
        End If

    End Sub


    ''' <summary>
    ''' Shows or hides every control belonging to one channel.
    ''' </summary>
    Private Sub SetVisibility(i As Integer, b As Boolean)
        Me(i).Visible = b
        lblIdent(i).Visible = b
        lblChanReading(i).Visible = b
        imgA1(i).Visible = b
        imgA2(i).Visible = b
        imgA3(i).Visible = b
        imgF(i).Visible = b
        chkInhibit(i).Visible = b
    End Sub

    ''' <summary>
    ''' Greys out the channel number, name, reading and inhibit button, and puts the four status
    ''' icons back to their off images rather than disabling them.
    ''' </summary>
    Private Sub SetEnabled(i As Integer, b As Boolean)
        Me(i).Enabled = b
        lblIdent(i).Enabled = b
        lblChanReading(i).Enabled = b
        imgA1(i).Image = My.Resources.ic_alarm1_off
        imgA2(i).Image = My.Resources.ic_alarm2_off
        imgA3(i).Image = My.Resources.ic_alarm3_off
        imgF(i).Image = My.Resources.ic_error_grey
        chkInhibit(i).Enabled = b
    End Sub

    Private Sub Channel_InhibitClicked(sender As Object, e As EventArgs)

        Dim inhibitButton As ButtonType
        Dim inhibit As Boolean

        ' Changes raised while UpdateControls or UpdateFlash is assigning Checked are ignored
        ' here.
        If Not (Updating OrElse UpdatingFlash) Then

            ' Tag is read late-bound as a ButtonType, with InhibitChannel1 (0) standing for
            ' channel 1. A sender that is not a CheckButton is treated as a request to inhibit.
            inhibitButton = sender.Tag
            inhibit = True
            If TypeOf sender Is CheckButton Then
                inhibit = sender.Checked
            End If

            Dim v As Vortex = DirectCast(Me.Device, Vortex)
            Dim oper As Vortex.OperationalData = DirectCast(v.Operational, Vortex.OperationalData)
            ' Written before the device call so the next flash redraw keeps the button in its new
            ' state instead of flipping it back; inhibitButton + 1 turns the 0-based enum into the 1-based
            ' channel.
            oper.Inhibit(inhibitButton + 1) = inhibit

            ' Each command gets its own BackgroundWorker, so the UI thread does not wait on the
            ' device.
            Dim args As New ButtonArgs(inhibitButton, inhibit)
            Dim bgw As New System.ComponentModel.BackgroundWorker()
            AddHandler bgw.DoWork, AddressOf bgwButton_DoWork
            AddHandler bgw.RunWorkerCompleted, AddressOf bgwButton_RunWorkerCompleted
            bgw.RunWorkerAsync(args)

        End If

    End Sub

#Region "Button Click handlers"

    ''' <summary>
    ''' Carries the button and its requested state to bgwButton_DoWork through the RunWorkerAsync
    ''' argument.
    ''' </summary>
    Private Class ButtonArgs
        Public Type As ButtonType
        Public State As Boolean

        Public Sub New(t As ButtonType, b As Boolean)
            Type = t
            State = b
        End Sub
    End Class

    ''' <summary>
    ''' The channel members come first, with values 0–11, so Type + 1 gives the device channel;
    ''' inserting a member before InhibitChannel12 would shift that mapping.
    ''' </summary>
    Private Enum ButtonType
        InhibitChannel1
        InhibitChannel2
        InhibitChannel3
        InhibitChannel4
        InhibitChannel5
        InhibitChannel6
        InhibitChannel7
        InhibitChannel8
        InhibitChannel9
        InhibitChannel10
        InhibitChannel11
        InhibitChannel12
        InhibitSounder
        InhibitFault
        AcceptReset
    End Enum

    Private Sub bgwButton_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        ' e.Argument is read late-bound as a ButtonArgs; idx has meaning only for the channel
        ' members.
        Dim t As ButtonType = e.Argument.Type
        ' Device channels start at 1
        Dim idx As Integer = e.Argument.Type + 1

        Dim b As Boolean = e.Argument.State

        Select Case t
            Case ButtonType.InhibitChannel1, ButtonType.InhibitChannel2, ButtonType.InhibitChannel3, _
                ButtonType.InhibitChannel4, ButtonType.InhibitChannel5, ButtonType.InhibitChannel6, _
                ButtonType.InhibitChannel7, ButtonType.InhibitChannel8, ButtonType.InhibitChannel9, _
                ButtonType.InhibitChannel10, ButtonType.InhibitChannel11, ButtonType.InhibitChannel12
                ' Sends 1 to inhibit or 0 to release the channel; for example, InhibitChannel3
                ' (value 2) targets channel 3.
                e.Result = Me.Device.SetProcessState(FeatureType.DetectorInhibit, If(b, 1, 0), idx)

            Case ButtonType.AcceptReset
                ' Accept/reset always sends 1, and the button state is ignored.
                e.Result = Me.Device.SetProcessState(FeatureType.AlarmReset, 1)

            Case ButtonType.InhibitFault
                e.Result = Me.Device.SetProcessState(FeatureType.DetectorInhibit, If(b, 1, 0))

            Case ButtonType.InhibitSounder
                e.Result = Me.Device.SetProcessState(FeatureType.SounderInhibit, If(b, 1, 0))

        End Select

    End Sub

    Private Sub bgwButton_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

    End Sub
#End Region

    Private Sub tmrFlash_Tick(sender As Object, e As EventArgs) Handles tmrFlash.Tick

        ' UpdatingFlash stays True for the whole redraw, so the inhibit button assignments inside
        ' UpdateFlash are not sent to the device.
        UpdatingFlash = True
        ' The phase is flipped before the redraw, so each tick shows the new phase immediately.
        bFlash = Not bFlash
        UpdateFlash()
        UpdatingFlash = False

    End Sub

    Private Sub chkSounderInhibit_Click(sender As Object, e As EventArgs) Handles chkSounderInhibit.CheckedChanged
        If Not (Updating OrElse UpdatingFlash) Then
            Dim b As Boolean = chkSounderInhibit.Checked
            Dim v As Vortex = DirectCast(Me.Device, Vortex)
            Dim oper As Vortex.OperationalData = DirectCast(v.Operational, Vortex.OperationalData)
            ' The cached value is updated first, so that UpdateControls, which assigns Checked
            ' from oper.SounderInhibit, does not flip the button back before the command
            ' completes.
            oper.SounderInhibit = b
            Dim args As New ButtonArgs(ButtonType.InhibitSounder, b)
            Dim bgw As New System.ComponentModel.BackgroundWorker()
            AddHandler bgw.DoWork, AddressOf bgwButton_DoWork
            AddHandler bgw.RunWorkerCompleted, AddressOf bgwButton_RunWorkerCompleted
            bgw.RunWorkerAsync(args)
        End If
    End Sub

    Private Sub chkFaultInhibit_Click(sender As Object, e As EventArgs) Handles chkFaultInhibit.CheckedChanged
        If Not (Updating OrElse UpdatingFlash) Then
            Dim b As Boolean = chkFaultInhibit.Checked
            Dim v As Vortex = DirectCast(Me.Device, Vortex)
            Dim oper As Vortex.OperationalData = DirectCast(v.Operational, Vortex.OperationalData)
            ' Follows the same order as the sounder handler: cache first, then the device command
            ' on a new worker.
            oper.FaultInhibit = b
            Dim args As New ButtonArgs(ButtonType.InhibitFault, b)
            Dim bgw As New System.ComponentModel.BackgroundWorker()
            AddHandler bgw.DoWork, AddressOf bgwButton_DoWork
            AddHandler bgw.RunWorkerCompleted, AddressOf bgwButton_RunWorkerCompleted
            bgw.RunWorkerAsync(args)
        End If
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click
        ' The accept/reset command has no checked state, and no cached value is changed before it
        ' is sent.
        Dim args As New ButtonArgs(ButtonType.AcceptReset, True)
        Dim bgw As New System.ComponentModel.BackgroundWorker()
        AddHandler bgw.DoWork, AddressOf bgwButton_DoWork
        AddHandler bgw.RunWorkerCompleted, AddressOf bgwButton_RunWorkerCompleted
        bgw.RunWorkerAsync(args)
    End Sub

    Private Sub btnService_Click(sender As Object, e As EventArgs) Handles btnService.Click
        ' The dialog is shown modally and disposed by Using once it closes.
        Using dlg As New dlgVortexService(Me.Device)
            dlg.ShowDialog()
        End Using
    End Sub
End Class
