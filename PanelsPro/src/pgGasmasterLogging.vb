' Reads a Gasmaster device's event log on a background worker and shows each event as a row in the
' shared logging list view. Clicking Read binds the device's log object, locks the UI and prepares
' columns and a fresh group before starting the worker. The worker's progress reports with
' percentage 0 carry one event, which ParseEvent turns into a coloured row through the GetEvent
' helpers. Other percentages only refresh the view. Completion unlocks the UI, reports any error
' and refreshes the database list, while Abort can only raise the cancel flag while a read is
' running.
Imports Renriren.Device, Renriren.Controls


Partial Public Class pgGasmasterLogging
    Inherits Page

    ''' <summary>
    ''' Must be assigned before Read is clicked, because the click handler and StartLogRead call it
    ''' straight away.
    ''' </summary>
    Public Logging As pgLogging
    ''' <summary>
    ''' Reassigned from the device on every read; the worker thread uses it and Abort sets its
    ''' cancel flag.
    ''' </summary>
    Private WithEvents GasmasterLogging As Gasmaster.LoggingData
    Private _Mode As LoggingMode
    ''' <summary>
    ''' Replaced with a new group on each read, so each read's rows land in their own group.
    ''' </summary>
    Public LogGroup As ListViewExGroup

    ''' <summary>
    ''' Every state change goes through this setter, so lblState always shows the current state.
    ''' </summary>
    Private Property Mode As LoggingMode
        Get
            Return _Mode
        End Get
        Set(value As LoggingMode)
            _Mode = value

            Select Case value
                Case LoggingMode.None
                    lblState.Text = "Idle"
                Case LoggingMode.Clearing
                    lblState.Text = "Clearing"
                Case LoggingMode.Reading
                    lblState.Text = "Reading"
            End Select
        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Mode = LoggingMode.None

    End Sub

    Private Enum LoggingMode
        None
        Reading
        Clearing
    End Enum

    ''' <summary>
    ''' Order matters: SetLogObject must run before StartLogRead, because the worker reads
    ''' GasmasterLogging as soon as it starts.
    ''' </summary>
    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click

        Logging.SetMode(True)

        SetLogObject()

        LockUI(True)

        StartLogRead()

    End Sub

    Private Sub btnAbort_Click(sender As Object, e As EventArgs) Handles btnAbort.Click
        ' Only Reading falls through to the cancel code, since its case is empty. Every other
        ' state returns, so Abort does nothing while idle or clearing.
        Select Case Mode
            Case LoggingMode.None
                Return
            Case LoggingMode.Reading
            Case LoggingMode.Clearing
                Return
            Case Else
                Return
        End Select

        If Not GasmasterLogging Is Nothing Then
            ' Cancellation is cooperative: the flag only asks the read loop to stop, and the UI is
            ' unlocked later in RunWorkerCompleted.
            GasmasterLogging.ReadCancelFlag = True
            ' Disabling Abort prevents repeated presses, and the marquee shows activity while the
            ' worker winds down.
            btnAbort.Enabled = False
            prgLogs.Mode = ProgressBar.ProgressBarMode.Marquee
        End If

    End Sub

    Overrides Sub Init()
        MyBase.Init()
    End Sub

    Private Sub SetLogObject()
        ' DirectCast throws InvalidCastException if the page's device is not a Gasmaster, so the
        ' read cannot start.
        With DirectCast(Me.Device, Gasmaster)
            GasmasterLogging = DirectCast(.Logging, Gasmaster.LoggingData)
        End With
    End Sub

    ''' <summary>
    ''' True disables Read, enables Abort and sets the global UI lock. False reverses these, shows a
    ''' full bar and returns Mode to None, so the label reads "Idle".
    ''' </summary>
    Private Sub LockUI(locked As Boolean)
        btnRead.Enabled = Not locked
        btnAbort.Enabled = locked
        Renriren.Controls.AppGlobals.SetUILock(locked)

        If Not locked Then
            prgLogs.Mode = ProgressBar.ProgressBarMode.Continuous
            prgLogs.Value = prgLogs.Max
            Mode = LoggingMode.None
        End If
    End Sub

    Private Sub StartLogRead()
        Mode = LoggingMode.Reading

        Logging.SetMode(True)

        Logging.Clear()

        Logging.AddColumn("Date/Time", 125)
        Logging.AddColumn("ID", 125)
        Logging.AddColumn("Channel", 125)
        Logging.AddColumn("Data", 125)

        ' The Raw column appears only under a development licence.
        If AppGlobalsModule.LicenseManager.Type = LicenseManager.LicenseType.Development Then
            Logging.AddColumn("Raw", 100)
        End If

        ' The header is empty; ParseEvent attaches every row of this read to this group.
        LogGroup = Logging.GetListView.AddGroup("", True)

        Logging.RefreshLog()

        ' Marquee is used because the number of events is not known in advance.
        prgLogs.Mode = ProgressBar.ProgressBarMode.Marquee
        prgLogs.Value = 0

        ' RunWorkerAsync throws if the worker is already busy; LockUI has already disabled Read,
        ' which prevents a second start.
        bgwRead.RunWorkerAsync()
    End Sub

    Private Sub bgwRead_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork
        ' Runs on a worker thread, so it must not touch controls; the device read gets the worker
        ' so it can report progress and events back.
        GasmasterLogging.ReadFromDeviceThread(bgwRead)
    End Sub

    Private Sub bgwRead_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRead.ProgressChanged

        ' Handle normal events
        If e.ProgressPercentage = 0 Then
            Dim evt As GasmasterEvent = DirectCast(e.UserState, GasmasterEvent)
            ParseEvent(evt)
        Else
            Logging.RefreshLog()
        End If



    End Sub

    Public Sub ParseEvent(evt As GasmasterEvent)

        ' Subitems are added in column order: time under "Date/Time", event name under "ID",
        ' channel or area under "Channel", extra data under "Data", then the raw values.
        Dim lvi As New ListViewExItem(Logging.GetListView, LogGroup, Nothing)
        lvi.AddSubItem(evt.CorrectedTime.ToString("dd/MMM/yyyy HH:mm:ss"))
        lvi.AddSubItem(GetEventName(evt))
        lvi.AddSubItem(GetEventData(evt))
        lvi.AddSubItem(GetExtraData(evt))
        ' The raw elements are joined with comma and space, so values 1, 2 and 3 become "1, 2, 3".
        lvi.AddSubItem(String.Join(", ", evt.Raw))

        lvi.Color = GetEventColour(evt)

        Logging.AddEventType(GetEventName(evt))

        Logging.AddListViewItem(lvi)

        ' Category and TimeStamp are set from the same name and corrected time shown in the row.
        lvi.Category = GetEventName(evt)
        lvi.TimeStamp = evt.CorrectedTime

    End Sub

    ''' <summary>
    ''' Starts from the theme's foreground colour, so any event ID not listed below keeps it.
    ''' </summary>
    Private Function GetEventColour(evt As GasmasterEvent) As System.Drawing.Color
        Dim col As System.Drawing.Color

        col = AppGlobalsModule.ActiveColourTheme.ForeGround

        Select Case evt.EventID
            Case GasmasterEnums.GasmasterEventID.Alarm1Entered, GasmasterEnums.GasmasterEventID.Alarm1Cleared, _
                GasmasterEnums.GasmasterEventID.Alarm2Entered, GasmasterEnums.GasmasterEventID.Alarm2Cleared
                col = LogColours.Alarm
            Case GasmasterEnums.GasmasterEventID.WarningSet, GasmasterEnums.GasmasterEventID.FaultSet
                col = LogColours.StatusSet
            Case GasmasterEnums.GasmasterEventID.WarningCleared, GasmasterEnums.GasmasterEventID.FaultCleared
                col = LogColours.StatusClear
            Case GasmasterEnums.GasmasterEventID.PowerStatus, GasmasterEnums.GasmasterEventID.PowerLevel, _
                GasmasterEnums.GasmasterEventID.DetectorOnline, GasmasterEnums.GasmasterEventID.ConfigChanged, _
                GasmasterEnums.GasmasterEventID.NVMRepaired, GasmasterEnums.GasmasterEventID.PellistorOff, _
                GasmasterEnums.GasmasterEventID.PellistorInRewarm, GasmasterEnums.GasmasterEventID.ServiceEvent, _
                GasmasterEnums.GasmasterEventID.AcceptReset
                col = LogColours.Service
        End Select

        Return col
    End Function

    ''' <summary>
    ''' IDs not listed return an empty string, which also becomes the row's category and event type.
    ''' </summary>
    Private Function GetEventName(evt As GasmasterEvent) As String
        Dim str As String = ""

        Select Case evt.EventID

            Case GasmasterEnums.GasmasterEventID.AcceptReset
                str = "Accept / Reset"
            Case GasmasterEnums.GasmasterEventID.Alarm2Entered
                str = "Alarm 2 Entered"
            Case GasmasterEnums.GasmasterEventID.Alarm2Cleared
                str = "Alarm 2 Cleared"
            Case GasmasterEnums.GasmasterEventID.Alarm1Entered
                str = "Alarm 1 Entered"
            Case GasmasterEnums.GasmasterEventID.Alarm1Cleared
                str = "Alarm 1 Cleared"
            Case GasmasterEnums.GasmasterEventID.ConfigChanged
                str = "Configuration Changed"
            Case GasmasterEnums.GasmasterEventID.DetectorOnline
                str = "Detector Online"
            Case GasmasterEnums.GasmasterEventID.FaultCleared
                str = "Fault Cleared"
            Case GasmasterEnums.GasmasterEventID.FaultSet
                str = "Fault Set"
            Case GasmasterEnums.GasmasterEventID.NVMRepaired
                str = "NVM Repaired"
            Case GasmasterEnums.GasmasterEventID.PellistorOff
                str = "Pellistor Off"
            Case GasmasterEnums.GasmasterEventID.PellistorInRewarm
                str = "Pellistor in Rewarm"
            Case GasmasterEnums.GasmasterEventID.PowerLevel
                str = "Power Level"
            Case GasmasterEnums.GasmasterEventID.PowerStatus
                str = "Power Status"
            Case GasmasterEnums.GasmasterEventID.ServiceEvent
                str = "Service Event"
            Case GasmasterEnums.GasmasterEventID.WarningCleared
                str = "Warning Cleared"
            Case GasmasterEnums.GasmasterEventID.WarningSet
                str = "Warning Set"

        End Select


        Return str

    End Function

    Private Function GetEventData(evt As GasmasterEvent) As String

        Dim str As String = ""

        Select Case evt.EventID

            ' For these events the data value names a channel; a value outside channels 1 to 4
            ' leaves the cell empty.
            Case GasmasterEnums.GasmasterEventID.Alarm1Entered, GasmasterEnums.GasmasterEventID.Alarm1Cleared, _
                GasmasterEnums.GasmasterEventID.Alarm2Entered, GasmasterEnums.GasmasterEventID.Alarm2Cleared, _
                GasmasterEnums.GasmasterEventID.DetectorOnline, GasmasterEnums.GasmasterEventID.WarningSet, _
                GasmasterEnums.GasmasterEventID.WarningCleared, GasmasterEnums.GasmasterEventID.FaultSet, _
                GasmasterEnums.GasmasterEventID.FaultCleared

                Select Case evt.EventData
                    Case GasmasterEnums.GasmasterEventChannel.Channel1
                        ' Only the word "Channel" goes through LoadStr; the number is appended as
                        ' is.
                        str = AppGlobalsModule.LoadStr("Channel") & " 1"

                    Case GasmasterEnums.GasmasterEventChannel.Channel2
                        str = AppGlobalsModule.LoadStr("Channel") & " 2"

                    Case GasmasterEnums.GasmasterEventChannel.Channel3
                        str = AppGlobalsModule.LoadStr("Channel") & " 3"

                    Case GasmasterEnums.GasmasterEventChannel.Channel4
                        str = AppGlobalsModule.LoadStr("Channel") & " 4"

                End Select

            ' Power status text is fixed English, not loaded through LoadStr.
            Case GasmasterEnums.GasmasterEventID.PowerStatus

                Select Case evt.EventData
                    Case GasmasterEnums.GasmasterEventPower.BatteryCutOff
                        str = "Battery Cut Off"
                    Case GasmasterEnums.GasmasterEventPower.BatteryLow
                        str = "Battery Low"
                    Case GasmasterEnums.GasmasterEventPower.MainsFail
                        str = "Mains Failed"
                    Case GasmasterEnums.GasmasterEventPower.MainsFailAck
                        str = "Mains Failed Accepted"
                    Case GasmasterEnums.GasmasterEventPower.MainsOK
                        str = "Mains OK"
                End Select

            ' These events reuse the channel enum's area and language members; any other value
            ' leaves the cell empty.
            Case GasmasterEnums.GasmasterEventID.ConfigChanged, GasmasterEnums.GasmasterEventID.NVMRepaired
                Select Case evt.EventData
                    Case GasmasterEnums.GasmasterEventChannel.AreaA
                        str = "Area A"
                    Case GasmasterEnums.GasmasterEventChannel.AreaB
                        str = "Area B"
                    Case GasmasterEnums.GasmasterEventChannel.Language
                        str = "Language"
                End Select

        End Select


        Return str

    End Function

    Private Function GetExtraData(evt As GasmasterEvent) As String
        Dim str As String = ""

        Select Case evt.EventID

            ' "F" gives fixed-point with the culture's default decimals, e.g. 12.5 typically
            ' becomes "12.50".
            Case GasmasterEnums.GasmasterEventID.PowerLevel, _
                GasmasterEnums.GasmasterEventID.Alarm1Cleared, GasmasterEnums.GasmasterEventID.Alarm2Cleared
                str = evt.DataFloat.ToString("F")

            Case GasmasterEnums.GasmasterEventID.WarningSet, GasmasterEnums.GasmasterEventID.WarningCleared

                ' Values 0 to 31 index the fail-safe texts directly. Values of 32 or more use the
                ' acknowledged category with 32 removed, e.g. 35 gives index 3 of
                ' GasmasterFailSafeAck.
                If evt.DataUInt32 < 32 Then
                    str = AppGlobalsModule.GetGasmasterStatusText(StatusData.StatusCategory.GasmasterFailSafe, CInt(evt.DataUInt32))
                Else
                    str = AppGlobalsModule.GetGasmasterStatusText(StatusData.StatusCategory.GasmasterFailSafeAck, CInt(evt.DataUInt32 - 32))
                End If

            Case GasmasterEnums.GasmasterEventID.FaultSet, GasmasterEnums.GasmasterEventID.FaultCleared

                ' The fault category is split at 32 in the same way, e.g. 40 gives index 8 of
                ' GasmasterFaultAck.
                If evt.DataUInt32 < 32 Then
                    str = AppGlobalsModule.GetGasmasterStatusText(StatusData.StatusCategory.GasmasterFault, CInt(evt.DataUInt32))
                Else
                    str = AppGlobalsModule.GetGasmasterStatusText(StatusData.StatusCategory.GasmasterFaultAck, CInt(evt.DataUInt32 - 32))
                End If

            Case GasmasterEnums.GasmasterEventID.ServiceEvent
                ' The raw value is converted by CalcDate and uses the same format as the time
                ' column.
                str = Renriren.Device.AppGlobals.CalcDate(evt.DataUInt32).ToString("dd/MMM/yyyy HH:mm:ss")

        End Select

        Return str

    End Function

    ''' <summary>
    ''' Runs on completion, cancellation or error. LockUI comes first, because it sets the label to
    ''' "Idle" and the error branch must overwrite that.
    ''' </summary>
    Private Sub bgwRead_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted
        LockUI(False)
        If e.Error IsNot Nothing Then
            lblState.Text = "Read failed"
            MessageBox.Show(e.Error.Message, "Read failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Refreshes the database list even after a failed or cancelled read.
        Logging.RefreshDatabaseList()
    End Sub

End Class
