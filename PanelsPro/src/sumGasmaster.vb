' Shows a live summary of a Gasmaster device with four gas channels and a power indicator, and
' sends channel inhibit and accept commands back to it. A refresh timer starts a background worker
' that polls the device, unless it is virtual. When the poll completes, UpdateControls repaints
' the page on the UI thread. A separate flash timer toggles bFlash and calls UpdateFlash, which
' makes the alarm icons and the power LED blink. The Updating and UpdatingFlash flags are raised
' while code writes the inhibit check states, so Channel_InhibitClicked reacts only to user
' clicks, and each command runs on its own BackgroundWorker through bgwButton_DoWork.
Imports Renriren.Device
Imports Renriren.Controls
Imports Renriren.Panel

Public Class sumGasmaster
    Inherits Page

    ''' <summary>
    ''' True while UpdateControls repaints; together with UpdatingFlash it keeps programmatic
    ''' changes to the inhibit buttons from being treated as user clicks.
    ''' </summary>
    Private Updating As Boolean = False
    Private UpdatingFlash As Boolean = False
    ''' <summary>
    ''' Blink phase flipped on every flash tick; alarm icons are drawn lit only while it is True.
    ''' </summary>
    Private bFlash As Boolean = False
    ''' <summary>
    ''' Number of UpdateFlash passes between power LED toggles: 1 on power failure, so it toggles
    ''' every pass, and 0 when healthy, so it does not blink. powerFlashValue counts the passes.
    ''' </summary>
    Private powerFlash As Integer
    Private powerFlashValue As Integer

    ''' <summary>
    ''' Members start at 0, so InhibitChannel1..4 serve as 0-based channel status indexes 0..3 and
    ''' become device channel numbers 1..4 after adding one.
    ''' </summary>
    Private Enum ButtonType
        InhibitChannel1
        InhibitChannel2
        InhibitChannel3
        InhibitChannel4
        AcceptReset
    End Enum

    ''' <summary>
    ''' Carries the command kind and requested on/off state into a BackgroundWorker as its single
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
    ''' Default indexer, so Me(idx) returns the channel name label; like the other per-channel
    ''' lookups below it accepts 1 to 4 and returns Nothing otherwise, so any other index fails once
    ''' a property is set on the result.
    ''' </summary>
    Default Friend ReadOnly Property lblCh(idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblCh1
                Case 2
                    Return lblCh2
                Case 3
                    Return lblCh3
                Case 4
                    Return lblCh4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblIdent(idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblIdent1
                Case 2
                    Return lblIdent2
                Case 3
                    Return lblIdent3
                Case 4
                    Return lblIdent4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblChanReading(idx As Integer) As Renriren.Controls.Label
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgA1(idx As Integer) As Renriren.Controls.PictureBox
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgA2(idx As Integer) As Renriren.Controls.PictureBox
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property imgF(idx As Integer) As Renriren.Controls.PictureBox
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property chkInhibit(idx As Integer) As Renriren.Controls.CheckButton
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
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        For i = 1 To 4
            ' All four inhibit buttons share one handler, which identifies the channel through the
            ' sender's Tag.
            AddHandler chkInhibit(i).CheckedChanged, AddressOf Channel_InhibitClicked
        Next
    End Sub

    ''' <summary>
    ''' Initialise the page resources.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        ' Icons are set and the controls filled once before the timers start, so data shows before
        ' the first tick.
        InitIcons()
        UpdateControls()
        tmrRefresh.Start()
        tmrFlash.Start()
    End Sub

    Private Sub InitIcons()
        btnService.Image = DarkImage(My.Resources.ic_edit_black_18dp)
        btnAccept.Image = DarkImage(My.Resources.ic_check)
        For i = 1 To 4
            imgA1(i).Image = My.Resources.ic_alarm1_off
            imgA2(i).Image = My.Resources.ic_alarm2_off
            imgF(i).Image = My.Resources.ic_error_grey
            chkInhibit(i).Image = DarkImage(My.Resources.alarm_inhibit)
        Next
    End Sub

    ''' <summary>
    ''' De-initialise the page resources.
    ''' </summary>
    Public Overrides Sub Deinit()
        MyBase.Deinit()
        tmrRefresh.Stop()
        tmrFlash.Stop()
    End Sub


    Private Sub SetChannelVisible(idx As Integer, b As Boolean)
        Me(idx).Visible = b
        lblIdent(idx).Visible = b
        lblChanReading(idx).Visible = b
        imgA1(idx).Visible = b
        imgA2(idx).Visible = b
        imgF(idx).Visible = b
        chkInhibit(idx).Visible = b
    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs) Handles tmrRefresh.Tick
        ' Skips the tick while the previous poll is still running, so at most one device read is
        ' in flight and ticks are dropped rather than queued.
        If bgwRefresh.IsBusy = False Then
            bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork
        Dim g As Gasmaster = CType(Device, Gasmaster)
        ' A virtual device is not polled; the page then redraws from the operational data it
        ' already holds.
        If Not Device.IsVirtual Then
            g.GetMainOutput()
        End If

    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        UpdateControls()
    End Sub

    Private Sub UpdateControls()
        Updating = True
        Dim g As Gasmaster = CType(Device, Gasmaster)
        Dim opdata As Gasmaster.OperationalData = CType(g.Operational, Gasmaster.OperationalData)


        ' Formulate and set panel idnetification label
        Dim dtStart As DateTime = DateTime.Now.AddSeconds(-opdata.UpTime)

        lblGasmaster.Text = GetFriendlyName(g.Type)
        lblDeviceSerial.Text = g.Serial
        lblDeviceVersion.Text = g.Version

        ' The service due date is now minus uptime plus NextServiceDue seconds; for example, an
        ' uptime of 3600 and NextServiceDue of 86400 give a date 23 hours from now, shown as
        ' day/abbreviated month/year.
        lblServDueValue.Text = dtStart.AddSeconds(g.GasmasterConfiguration.NextServiceDue).ToString("dd/MMM/yyyy")

        ' Set power LED
        ledPowerHealthy.LEDColour = Drawing.Color.Chartreuse
        ledPowerHealthy.Enabled = True

        ' Status is a bit set, and only the PowerFailure bit affects this label.
        If (opdata.Status And GasmasterEnums.GasmasterDeviceStatus.PowerFailure) Then
            lblPowerState.Text = "Power Failure"
            powerFlash = 1
        Else
            lblPowerState.Text = "Power Healthy"
            powerFlash = 0
        End If

        ' Channels and the power LED are redrawn here too, so a refresh does not wait for the next
        ' flash tick.
        UpdateFlash()


        Updating = False
    End Sub

    ''' <summary>
    ''' Redraws all four channels from configuration and operational data and advances the power LED
    ''' blink; it is called from both UpdateControls and the flash timer.
    ''' </summary>
    Private Sub UpdateFlash()
        Dim g As Gasmaster = CType(Device, Gasmaster)
        Dim cfdata As Gasmaster.ConfigurationData = CType(g.Configuration, Gasmaster.ConfigurationData)
        Dim opdata As Gasmaster.OperationalData = CType(g.Operational, Gasmaster.OperationalData)

        For i = 1 To 4
            ' ChannelData and ChannelStatus are 0-based while the loop and control lookups use
            ' channel numbers 1 to 4, hence i - 1.
            Dim chan As GasmasterChannelData = cfdata.ChannelData(i - 1)
            Dim channelEnabled As Boolean = chan.Type <> GasmasterEnums.GasmasterChannelType.Disabled
            ' Controls are first shown or hidden and their icons reset to the off images, then the
            ' enabled branch redraws them, so a disabled channel ends up hidden with idle icons.
            SetVisibility(i, channelEnabled)
            SetEnabled(i, channelEnabled)

            If channelEnabled Then
                lblIdent(i).Text = chan.GasName
                ' Value is indexed by channel number directly, not i - 1; the "F" format gives two
                ' decimals, followed by the unit text from LoadEStr.
                lblChanReading(i).Text = opdata.Value(i).ToString("F") & " " & AppGlobalsModule.LoadEStr(chan.Unit)

                ' An alarm icon is lit only when its status bit is set and bFlash is True, so it
                ' blinks at the flash timer rate; a clear bit always shows the off image.
                imgA1(i).Image = If((opdata.ChannelStatus(i - 1) And GasmasterEnums.GasmasterChannelStatus.Alarm1) And bFlash, My.Resources.ic_alarm1, My.Resources.ic_alarm1_off)
                imgA2(i).Image = If((opdata.ChannelStatus(i - 1) And GasmasterEnums.GasmasterChannelStatus.Alarm2) And bFlash, My.Resources.ic_alarm2, My.Resources.ic_alarm2_off)
                ' The fault icon does not blink: it is red whenever the Fault bit is set.
                imgF(i).Image = If(opdata.ChannelStatus(i - 1) And GasmasterEnums.GasmasterChannelStatus.Fault, My.Resources.ic_error_red, My.Resources.ic_error_grey)

                ' The inhibit button mirrors the Warning bit; the Updating flags keep this
                ' assignment from counting as a user action.
                chkInhibit(i).Checked = (opdata.ChannelStatus(i - 1) And GasmasterEnums.GasmasterChannelStatus.Warning)

            End If
        Next

        ' With powerFlash at 1 the counter reaches it on every pass and the LED toggles each time,
        ' lit, unlit, lit over three passes; at 0 the LED stays as UpdateControls left it.
        If (powerFlash > 0) Then
            powerFlashValue += 1
            If (powerFlashValue = powerFlash) Then
                ledPowerHealthy.Enabled = Not ledPowerHealthy.Enabled
                powerFlashValue = 0
            End If
        End If

    End Sub

    Private Sub SetVisibility(i As Integer, b As Boolean)
        Me(i).Visible = b
        lblIdent(i).Visible = b
        lblChanReading(i).Visible = b
        imgA1(i).Visible = b
        imgA2(i).Visible = b
        imgF(i).Visible = b
        chkInhibit(i).Visible = b
    End Sub

    Private Sub SetEnabled(i As Integer, b As Boolean)
        Me(i).Enabled = b
        lblIdent(i).Enabled = b
        lblChanReading(i).Enabled = b
        ' Icons are reset whatever b is, so UpdateFlash must draw the real state after this call.
        imgA1(i).Image = My.Resources.ic_alarm1_off
        imgA2(i).Image = My.Resources.ic_alarm2_off
        imgF(i).Image = My.Resources.ic_error_grey
        chkInhibit(i).Enabled = b
    End Sub

    Private Sub Channel_InhibitClicked(sender As Object, e As EventArgs)
        If Not Updating AndAlso Not UpdatingFlash Then
            ' The Tag is read as a ButtonType, which also serves as the 0-based ChannelStatus
            ' index below.
            Dim idx As ButtonType = sender.Tag
            Dim checked As Boolean = True

            If TypeOf sender Is CheckButton Then
                checked = sender.Checked
            End If

            Dim opdata As Gasmaster.OperationalData = CType(Device.Operational, Gasmaster.OperationalData)
            ' The Warning bit is added or removed only when it differs from the requested state,
            ' so it is never subtracted when clear or added twice; the local change shows on the
            ' next redraw before the device reports back.
            If opdata.ChannelStatus(idx) And GasmasterEnums.GasmasterChannelStatus.Warning Then
                If Not checked Then
                    opdata.ChannelStatus(idx) -= GasmasterEnums.GasmasterChannelStatus.Warning
                End If
            Else
                If checked Then
                    opdata.ChannelStatus(idx) += GasmasterEnums.GasmasterChannelStatus.Warning
                End If
            End If

            Dim args = New ButtonArgs(idx, checked)
            Dim bgwCheck As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
            ' set up the event handlers
            AddHandler bgwCheck.DoWork, AddressOf bgwButton_DoWork
            AddHandler bgwCheck.RunWorkerCompleted, AddressOf bgwButton_RunWorkerCompleted
            ' start running asynchronously
            bgwCheck.RunWorkerAsync(args)
        End If
    End Sub

    Private Sub bgwButton_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        Dim idx As ButtonType = e.Argument.Type
        ' Device channel numbers are 1-based, so InhibitChannel1 (0) becomes channel 1.
        Dim chan As Integer = e.Argument.Type + 1
        Dim state As Boolean = e.Argument.State

        Select Case idx
            Case ButtonType.InhibitChannel1, ButtonType.InhibitChannel2, ButtonType.InhibitChannel3, ButtonType.InhibitChannel4

                ' Sends 1 to inhibit and 0 to release the given channel; the device's reply goes
                ' into e.Result.
                e.Result = Device.SetProcessState(FeatureType.FeatureGasmasterChannelWarning, If(state, &H1, &H0), CUShort(chan))

            Case ButtonType.AcceptReset

                ' Accept/reset always sends 1 to the control feature and names no channel.
                e.Result = Device.SetProcessState(FeatureType.FeatureGasmasterControl, &H1)

        End Select
    End Sub

    Private Sub bgwButton_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

    ''' <summary>
    ''' 2 state flash - indetify flash token used to update
    ''' </summary>
    Private Sub tmrFlash_Tick(sender As Object, e As EventArgs) Handles tmrFlash.Tick
        UpdatingFlash = True
        bFlash = Not bFlash
        UpdateFlash()
        UpdatingFlash = False
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click
        ' Uses the same worker path as the inhibit buttons, with a state that is always True.
        Dim args = New ButtonArgs(ButtonType.AcceptReset, True)
        Dim bgwButton As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        ' set up the event handlers
        AddHandler bgwButton.DoWork, AddressOf bgwButton_DoWork
        AddHandler bgwButton.RunWorkerCompleted, AddressOf bgwButton_RunWorkerCompleted
        ' start running asynchronously
        bgwButton.RunWorkerAsync(args)
    End Sub

    Private Sub btnService_Click(sender As Object, e As EventArgs) Handles btnService.Click
        Using dlg As New dlgGasmasterService(Device)
            dlg.ShowDialog()
        End Using


    End Sub
End Class
