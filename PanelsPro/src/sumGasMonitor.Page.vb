' Shows a 16-channel gas monitor page that displays each channel's name, reading and alarm, fault
' and inhibit indicators, plus the device serial number. A refresh timer starts a background
' worker that reads the device's output off the UI thread and then calls UpdateControls when the
' read completes. A separate flash timer toggles bFlash and redraws the indicators, so active
' alarm and fault icons blink in step across all channels. Both paths end in UpdateFlash, which
' takes its data from the device's Configuration and Operational snapshots and writes it to the
' controls. Init draws the first display before starting the timers, and Deinit stops the timers.
Imports Renriren.Device

Partial Public Class sumGasMonitor
    Inherits Renriren.Controls.Page

#Region " Page Variables and Constants "

    ''' <summary>
    ''' Set to True while UpdateControls runs, and UpdatingFlash is set the same way during each
    ''' flash tick; neither flag is read anywhere else in this page.
    ''' </summary>
    Private Updating As Boolean = False
    Private UpdatingFlash As Boolean = False

    ' Flash alarm LEDs synchronously
    Private bFlash As Boolean = False

#End Region

#Region " Controls "

#End Region

#Region " Properties "

    ''' <summary>
    ''' Typed view of the page's Device. DirectCast throws InvalidCastException if this page is ever
    ''' bound to a device that is not a GasMonitor.
    ''' </summary>
    Private ReadOnly Property GasMonitor() As GasMonitor
        Get
            Return DirectCast(Device, GasMonitor)
        End Get
    End Property

    ''' <summary>
    ''' Maps a 1-based channel number (1 to 16) to its designer label; the other lookups below work
    ''' the same way. Any other index returns Nothing, so callers that chain .Visible or .Text would
    ''' throw NullReferenceException on it.
    ''' </summary>
    Private ReadOnly Property lblCh(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return Me.lblCh1
                Case 2 : Return Me.lblCh2
                Case 3 : Return Me.lblCh3
                Case 4 : Return Me.lblCh4
                Case 5 : Return Me.lblCh5
                Case 6 : Return Me.lblCh6
                Case 7 : Return Me.lblCh7
                Case 8 : Return Me.lblCh8
                Case 9 : Return Me.lblCh9
                Case 10 : Return Me.lblCh10
                Case 11 : Return Me.lblCh11
                Case 12 : Return Me.lblCh12
                Case 13 : Return Me.lblCh13
                Case 14 : Return Me.lblCh14
                Case 15 : Return Me.lblCh15
                Case 16 : Return Me.lblCh16
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property lblIdent(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return Me.lblIdent1
                Case 2 : Return Me.lblIdent2
                Case 3 : Return Me.lblIdent3
                Case 4 : Return Me.lblIdent4
                Case 5 : Return Me.lblIdent5
                Case 6 : Return Me.lblIdent6
                Case 7 : Return Me.lblIdent7
                Case 8 : Return Me.lblIdent8
                Case 9 : Return Me.lblIdent9
                Case 10 : Return Me.lblIdent10
                Case 11 : Return Me.lblIdent11
                Case 12 : Return Me.lblIdent12
                Case 13 : Return Me.lblIdent13
                Case 14 : Return Me.lblIdent14
                Case 15 : Return Me.lblIdent15
                Case 16 : Return Me.lblIdent16
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property lblChanReading(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return Me.lblReading1
                Case 2 : Return Me.lblReading2
                Case 3 : Return Me.lblReading3
                Case 4 : Return Me.lblReading4
                Case 5 : Return Me.lblReading5
                Case 6 : Return Me.lblReading6
                Case 7 : Return Me.lblReading7
                Case 8 : Return Me.lblReading8
                Case 9 : Return Me.lblReading9
                Case 10 : Return Me.lblReading10
                Case 11 : Return Me.lblReading11
                Case 12 : Return Me.lblReading12
                Case 13 : Return Me.lblReading13
                Case 14 : Return Me.lblReading14
                Case 15 : Return Me.lblReading15
                Case 16 : Return Me.lblReading16
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Level-1 alarm icon per channel. imgA2, imgA3 and imgF follow the same 1 to 16 mapping for
    ''' level-2 alarm, level-3 alarm and fault icons.
    ''' </summary>
    Private ReadOnly Property imgA1(ByVal idx As Integer) As Renriren.Controls.PictureBox
        Get
            Select Case idx
                Case 1 : Return Me.imgA1C1
                Case 2 : Return Me.imgA1C2
                Case 3 : Return Me.imgA1C3
                Case 4 : Return Me.imgA1C4
                Case 5 : Return Me.imgA1C5
                Case 6 : Return Me.imgA1C6
                Case 7 : Return Me.imgA1C7
                Case 8 : Return Me.imgA1C8
                Case 9 : Return Me.imgA1C9
                Case 10 : Return Me.imgA1C10
                Case 11 : Return Me.imgA1C11
                Case 12 : Return Me.imgA1C12
                Case 13 : Return Me.imgA1C13
                Case 14 : Return Me.imgA1C14
                Case 15 : Return Me.imgA1C15
                Case 16 : Return Me.imgA1C16
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property imgA2(ByVal idx As Integer) As Renriren.Controls.PictureBox
        Get
            Select Case idx
                Case 1 : Return Me.imgA2C1
                Case 2 : Return Me.imgA2C2
                Case 3 : Return Me.imgA2C3
                Case 4 : Return Me.imgA2C4
                Case 5 : Return Me.imgA2C5
                Case 6 : Return Me.imgA2C6
                Case 7 : Return Me.imgA2C7
                Case 8 : Return Me.imgA2C8
                Case 9 : Return Me.imgA2C9
                Case 10 : Return Me.imgA2C10
                Case 11 : Return Me.imgA2C11
                Case 12 : Return Me.imgA2C12
                Case 13 : Return Me.imgA2C13
                Case 14 : Return Me.imgA2C14
                Case 15 : Return Me.imgA2C15
                Case 16 : Return Me.imgA2C16
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property imgA3(ByVal idx As Integer) As Renriren.Controls.PictureBox
        Get
            Select Case idx
                Case 1 : Return Me.imgA3C1
                Case 2 : Return Me.imgA3C2
                Case 3 : Return Me.imgA3C3
                Case 4 : Return Me.imgA3C4
                Case 5 : Return Me.imgA3C5
                Case 6 : Return Me.imgA3C6
                Case 7 : Return Me.imgA3C7
                Case 8 : Return Me.imgA3C8
                Case 9 : Return Me.imgA3C9
                Case 10 : Return Me.imgA3C10
                Case 11 : Return Me.imgA3C11
                Case 12 : Return Me.imgA3C12
                Case 13 : Return Me.imgA3C13
                Case 14 : Return Me.imgA3C14
                Case 15 : Return Me.imgA3C15
                Case 16 : Return Me.imgA3C16
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property imgF(ByVal idx As Integer) As Renriren.Controls.PictureBox
        Get
            Select Case idx
                Case 1 : Return Me.imgFC1
                Case 2 : Return Me.imgFC2
                Case 3 : Return Me.imgFC3
                Case 4 : Return Me.imgFC4
                Case 5 : Return Me.imgFC5
                Case 6 : Return Me.imgFC6
                Case 7 : Return Me.imgFC7
                Case 8 : Return Me.imgFC8
                Case 9 : Return Me.imgFC9
                Case 10 : Return Me.imgFC10
                Case 11 : Return Me.imgFC11
                Case 12 : Return Me.imgFC12
                Case 13 : Return Me.imgFC13
                Case 14 : Return Me.imgFC14
                Case 15 : Return Me.imgFC15
                Case 16 : Return Me.imgFC16
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Inhibit indicator per channel. Unlike the alarm icons, UpdateFlash does not gate this one by
    ''' bFlash, so it stays steady instead of blinking.
    ''' </summary>
    Private ReadOnly Property imgInhibit(ByVal idx As Integer) As Renriren.Controls.PictureBox
        Get
            Select Case idx
                Case 1 : Return Me.imgIn1
                Case 2 : Return Me.imgIn2
                Case 3 : Return Me.imgIn3
                Case 4 : Return Me.imgIn4
                Case 5 : Return Me.imgIn5
                Case 6 : Return Me.imgIn6
                Case 7 : Return Me.imgIn7
                Case 8 : Return Me.imgIn8
                Case 9 : Return Me.imgIn9
                Case 10 : Return Me.imgIn10
                Case 11 : Return Me.imgIn11
                Case 12 : Return Me.imgIn12
                Case 13 : Return Me.imgIn13
                Case 14 : Return Me.imgIn14
                Case 15 : Return Me.imgIn15
                Case 16 : Return Me.imgIn16
            End Select
            Return Nothing
        End Get
    End Property

#End Region


#Region " Initialisation "

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Init page. We reset the icons, update the display and start the timers.
    ''' </summary>
    Public Overrides Sub Init()
        ' The order matters here: icons are reset first, then one synchronous UpdateControls fills
        ' the screen, and only then do the timers start, so no tick can race the first paint.
        MyBase.Init()

        ' Initialise LEDs to known OFF state
        Me.InitIcons()

        ' Initial update of UI to reflect device configuration
        UpdateControls()

        ' Start the real-time update timer
        Me.tmrRefresh.Start()

        ' Start the flash timer
        Me.tmrFlash.Start()
    End Sub

    ''' <summary>
    ''' Puts every channel's five indicators into their off or grey image, whether or not the
    ''' channel is enabled.
    ''' </summary>
    Private Sub InitIcons()
        For i As Integer = 1 To 16
            imgA1(i).Image = My.Resources.ic_alarm1_off
            imgA2(i).Image = My.Resources.ic_alarm2_off
            imgA3(i).Image = My.Resources.ic_alarm3_off
            imgF(i).Image = My.Resources.ic_error_grey
            imgInhibit(i).Image = My.Resources.alarm_inhibit_off
        Next
    End Sub


    ''' <summary>
    ''' De-init page. Stop the UI timer
    ''' </summary>
    Public Overrides Sub Deinit()
        ' Stopping tmrRefresh only prevents new reads. A bgwRefresh run that is already in
        ' progress still completes and calls UpdateControls.
        MyBase.Deinit()

        ' Stop our update timers: a hidden page's flashing would keep the UI thread busy.
        Me.tmrRefresh.Stop()
        Me.tmrFlash.Stop()
    End Sub

#End Region


    ''' <summary>
    ''' Shows or hides all of one channel's controls. The inhibit icon is always set hidden,
    ''' whatever b is.
    ''' </summary>
    Private Sub SetChannelVisible(ByVal idx As Integer, ByVal b As Boolean)
        ' now show the controls
        lblCh(idx).Visible = b
        lblIdent(idx).Visible = b
        lblChanReading(idx).Visible = b
        imgA1(idx).Visible = b
        imgA2(idx).Visible = b
        imgA3(idx).Visible = b
        imgF(idx).Visible = b
        imgInhibit(idx).Visible = False
    End Sub

#Region " Background Update "

    ''' <summary>
    ''' Asynchronous update of the screen display from the device.
    ''' </summary>
    Private Sub tmrRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick

        ' Get current metrics
        If Not Me.bgwRefresh.IsBusy Then
            ' The IsBusy guard stops device reads from overlapping. If a read takes longer than
            ' the timer interval, the ticks that arrive in the meantime are skipped, not queued.
            Me.bgwRefresh.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Refresh is in progress.
    ''' </summary>
    Private Sub bgwRefresh_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork
        ' Get output asynchronously
        If Not Device.IsVirtual Then
            ' Runs on a worker thread and touches no controls. A virtual device is not queried, so
            ' the display keeps showing whatever Configuration and Operational already hold.
            Me.GasMonitor.GetMainOutput()
        End If
    End Sub

    ''' <summary>
    ''' Refresh is complete; calls UpdateControls.
    ''' </summary>
    Private Sub bgwRefresh_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted
        ' BackgroundWorker raises this event on the thread that started it, here the UI thread, so
        ' UpdateControls can write to controls directly.
        UpdateControls()
    End Sub


    ''' <summary>
    ''' Update the current display with the last reading
    ''' </summary>
    Private Sub UpdateControls()
        Me.Updating = True

        ' Serial is refreshed only here, on the refresh path; flash ticks go straight to
        ' UpdateFlash and leave it alone.
        Me.lblDeviceSerial.Text = Me.GasMonitor.Serial
        UpdateFlash()

        Me.Updating = False
    End Sub

    ''' <summary>
    ''' Update the flashing alarms etc
    ''' </summary>
    Private Sub UpdateFlash()
        ' The two snapshots are read once per pass and then used for all 16 channels.
        Dim cMonCfg As GasMonitor.ConfigurationData = Me.GasMonitor.Configuration
        Dim cMonOp As GasMonitor.OperationalData = Me.GasMonitor.Operational

        For i As Integer = 1 To 16
            ' Channel controls are numbered from 1, while the device's per-channel arrays start at
            ' 0. For example, channel 1 reads ChannelData(0) and AlarmLevel1(0).
            Dim cChCfg As GasMonitor.ChData = cMonCfg.Data.ChannelData(i - 1)
            Dim bChanEn As Boolean = cChCfg.Enabled
            ' Visibility and the icon reset run for every channel, enabled or not. A disabled
            ' channel is therefore hidden and left with off icons, and nothing below touches it.
            SetVisibility(i, bChanEn)
            SetEnabled(i, bChanEn)

            ' Fills in an enabled channel. An alarm or fault icon shows its lit image only when
            ' the status bit is set and bFlash is True, so an active alarm alternates between lit
            ' and off on each flash tick, while an inactive one stays off.
            If bChanEn Then
                ' text for instantaneous value
                lblIdent(i).Text = cChCfg.Name
                ' N1 gives one decimal place, rounded. An oxygen channel shows the bare number,
                ' for example "20.9". Other channels get a space and their configured unit, for
                ' example 12.34 with unit "ppm" becomes "12.3 ppm".
                lblChanReading(i).Text = cMonOp.Value(i).ToString("N1") & If(cChCfg.IsOxygen = CfgBool.Cfg_Yes, "", " " & cChCfg.Unit)
                ' icons for status indicators
                imgA1(i).Image = If(cMonOp.AlarmLevel1(i - 1) And bFlash, My.Resources.ic_alarm1, My.Resources.ic_alarm1_off)
                imgA2(i).Image = If(cMonOp.AlarmLevel2(i - 1) And bFlash, My.Resources.ic_alarm2, My.Resources.ic_alarm2_off)
                imgA3(i).Image = If(cMonOp.AlarmLevel3(i - 1) And bFlash, My.Resources.ic_alarm3, My.Resources.ic_alarm3_off)
                imgF(i).Image = If(cMonOp.CardFaultStatus(i - 1) And bFlash, My.Resources.ic_error_orn, My.Resources.ic_error_grey)
                ' Inhibit shows its red image for as long as the status is set, with no blinking.
                imgInhibit(i).Image = If(cMonOp.InhibitStatus(i - 1), My.Resources.alarm_inhibit_red, My.Resources.alarm_inhibit_off)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same effect as SetChannelVisible. The inhibit icon is again always hidden.
    ''' </summary>
    Private Sub SetVisibility(ByVal i As Integer, ByVal b As Boolean)
        lblCh(i).Visible = b
        lblIdent(i).Visible = b
        lblChanReading(i).Visible = b
        imgA1(i).Visible = b
        imgA2(i).Visible = b
        imgA3(i).Visible = b
        imgF(i).Visible = b
        imgInhibit(i).Visible = False
    End Sub

    ''' <summary>
    ''' Despite the name, this also resets all five status images to off each time it is called.
    ''' Because UpdateFlash calls it just before setting the images, an enabled channel shows a
    ''' fresh state on every pass, and a disabled one stays off.
    ''' </summary>
    Private Sub SetEnabled(ByVal i As Integer, ByVal b As Boolean)
        lblCh(i).Enabled = b
        lblIdent(i).Enabled = b
        lblChanReading(i).Enabled = b
        imgA1(i).Image = My.Resources.ic_alarm1_off
        imgA2(i).Image = My.Resources.ic_alarm2_off
        imgA3(i).Image = My.Resources.ic_alarm3_off
        imgF(i).Image = My.Resources.ic_error_grey
        imgInhibit(i).Image = My.Resources.alarm_inhibit_off
    End Sub

    ''' <summary>
    ''' This timer is for flashing alarm LEDs etc.
    ''' </summary>
    Private Sub tmrFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlash.Tick
        ' Runs the same UpdateFlash as the refresh path, but only flips bFlash first. Readings are
        ' redrawn from the last snapshot without querying the device.
        Me.UpdatingFlash = True

        ' Update flash status
        Me.bFlash = Not Me.bFlash

        ' Update flashing LEDs
        Me.UpdateFlash()

        ' Cleared after the redraw, so the flag stays True for the whole update.
        Me.UpdatingFlash = False
    End Sub

#End Region

End Class
