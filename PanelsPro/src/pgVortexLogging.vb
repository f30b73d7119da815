' Reads and clears a Vortex device's event log from a panel page and shows the read events in the
' shared pgLogging view. A button click takes the device's LoggingData, locks the UI and starts
' one of two BackgroundWorkers. The read worker hands itself to the logging object, and each
' reported VortexEvent reaches ParseEvent on the UI thread, where it becomes a row. Both
' completion handlers unlock the UI, which resets Mode to None, and report any error. Logging must
' be set before either button is used.
Imports Renriren.Controls
Imports Renriren.Device

Public Class pgVortexLogging

    Private Enum LoggingMode
        None = 0
        Reading = 1
        Clearing = 2
    End Enum

    Public Logging As pgLogging
    Private WithEvents VortexLogging As Vortex.LoggingData
    Private _Mode As LoggingMode

    Private LogGroup As ListViewExGroup

    ''' <summary>
    ''' The setter keeps lblState in step with the mode, so the label always shows what the page is
    ''' doing.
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
        InitializeComponent()
        mode = LoggingMode.None
    End Sub

    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click
        Logging.SetMode(True)
        SetLogObject()
        LockUI(True)
        StartLogRead()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        SetLogObject()
        LockUI(True)
        StartLogClear()
    End Sub

    ''' <summary>
    ''' Abort only acts while reading; during Clearing it does nothing. It sets the AbortRead flag
    ''' and disables itself so it cannot be pressed twice. The marquee then runs until the read
    ''' worker's completion handler calls LockUI(False).
    ''' </summary>
    Private Sub btnAbort_Click(sender As Object, e As EventArgs) Handles btnAbort.Click
        Select Case Mode
            Case LoggingMode.Reading
                If VortexLogging IsNot Nothing Then
                    VortexLogging.AbortRead = True
                    btnAbort.Enabled = False
                    prgLogs.Mode = ProgressBar.ProgressBarMode.MarqueeStart
                End If
        End Select
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub

    Public Overrides Sub Deinit()
        VortexLogging = Nothing
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException if Device is not a Vortex.
    ''' </summary>
    Private Sub SetLogObject()
        Dim vtx As Vortex = CType(Device, Vortex)
        VortexLogging = vtx.Logging
    End Sub

    ''' <summary>
    ''' Abort is enabled only while locked. Unlocking also fills the progress bar and returns Mode
    ''' to None, so both completion handlers share this reset.
    ''' </summary>
    Private Sub LockUI(locked As Boolean)
        btnRead.Enabled = Not locked
        btnClear.Enabled = Not locked
        btnAbort.Enabled = locked

        AppGlobals.SetUILock(locked)
        If Not locked Then
            prgLogs.Mode = ProgressBar.ProgressBarMode.Percent
            prgLogs.Value = prgLogs.Max
            mode = LoggingMode.None
        End If
    End Sub

    ''' <summary>
    ''' The columns are cleared and rebuilt on every read. The Raw column is only added under a
    ''' Vortex licence.
    ''' </summary>
    Private Sub StartLogRead()
        mode = LoggingMode.Reading
        Logging.SetMode(True)
        Logging.Clear()
        Logging.AddColumn("Date/Time", 125)
        Logging.AddColumn("ID", 125)
        Logging.AddColumn("Channel", 125)
        Logging.AddColumn("Data", 125)

        If AppGlobalsModule.LicenseManager.Type = LicenseManager.LicenseType.Vortex Then
            Logging.AddColumn("Raw", 100)
        End If

        Logging.RefreshLog()

        prgLogs.Mode = ProgressBar.ProgressBarMode.MarqueeStart
        prgLogs.Value = 0
        SetLogObject()

        'Start read
        bgwRead.RunWorkerAsync()
    End Sub

    Private Sub StartLogClear()
        mode = LoggingMode.Clearing
        Logging.Clear()
        prgLogs.Mode = ProgressBar.ProgressBarMode.MarqueeStart
        bgwClear.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' This runs on the worker thread. ProgressChanged casts each report's UserState to a
    ''' VortexEvent.
    ''' </summary>
    Private Sub bgwRead_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork
        VortexLogging.CurrentThread = bgwRead
        VortexLogging.ReadFromDevice()
    End Sub

    Private Sub bgwRead_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRead.ProgressChanged
        Dim vtxevt As Vortex.LoggingData.VortexEvent = CType(e.UserState, Vortex.LoggingData.VortexEvent)
        ParseEvent(vtxevt)
        Logging.RefreshLog()
    End Sub

    ''' <summary>
    ''' A group-separator event starts a new group, and the events after it land in that group.
    ''' LogGroup is not reset between reads, so rows before the first separator go into whatever
    ''' group was last set.
    ''' </summary>
    Public Sub ParseEvent(evt As Vortex.LoggingData.VortexEvent)

        If evt.ID = VortexEnums.VortexEventType.GroupSeperator Then
            LogGroup = Logging.AddGroup(evt.DataString, False)
        Else
            Dim ListItem As New ListViewExItem(Logging.GetListView, LogGroup, Nothing)

            ListItem.AddSubItem(evt.Time.ToString("dd/MMM/yyyy HH:mm:ss"))
            ListItem.AddSubItem(evt.EventString)
            ListItem.AddSubItem(evt.ChannelString)
            ListItem.AddSubItem(evt.DataString)

            ' The Raw values are joined with commas, e.g. {1, 2, 3} gives "1,2,3".
            ListItem.AddSubItem(String.Join(",", evt.Raw))

            ListItem.TimeStamp = evt.Time
            ListItem.Color = GetEventColour(evt)
            ListItem.Category = evt.EventString

            Logging.AddEventType(evt.EventString)
            Logging.AddListViewItem(ListItem)
        End If

    End Sub

    ''' <summary>
    ''' The colour defaults to the theme foreground for any event type not listed below.
    ''' </summary>
    Private Function GetEventColour(evt As Vortex.LoggingData.VortexEvent) As Color

        Dim colour As Color = AppGlobalsModule.ActiveColourTheme.ForeGround

        Select Case evt.ID
            Case VortexEnums.VortexEventType.Button,
                VortexEnums.VortexEventType.DeviceReset,
                VortexEnums.VortexEventType.Info,
                VortexEnums.VortexEventType.AlarmLimitDidNotLatch,
                VortexEnums.VortexEventType.OutOfRange,
                VortexEnums.VortexEventType.Startup,
                VortexEnums.VortexEventType.Warmup,
                VortexEnums.VortexEventType.ZeroFail
                colour = LogColours.Service

            Case VortexEnums.VortexEventType.Alarm,
                VortexEnums.VortexEventType.Fault
                colour = LogColours.Alarm

            Case VortexEnums.VortexEventType.StatusToggle
                ' StatusToggle picks its colour from Raw(6), so Raw needs at least seven elements;
                ' zero means cleared and any other value means set.
                If evt.Raw(6) = 0 Then
                    colour = LogColours.StatusClear
                Else
                    colour = LogColours.StatusSet
                End If


        End Select

        Return colour
    End Function

    ''' <summary>
    ''' This runs on the UI thread whether the read finished, was aborted or threw. The UI is
    ''' unlocked before the error box so the page is usable again.
    ''' </summary>
    Private Sub bgwRead_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted
        LockUI(False)
        Logging.RefreshDatabaseList()
        If e.Error IsNot Nothing Then
            MessageBox.Show("Reading the log did not finish: " & e.Error.Message, "Logging", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub bgwClear_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwClear.DoWork
        ' The worker's Result is whatever Clear returns for the 1 January 1970 argument.
        e.Result = VortexLogging.Clear(New Date(1970, 1, 1))
    End Sub

    Private Sub bgwClear_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwClear.RunWorkerCompleted
        LockUI(False)
        If e.Error IsNot Nothing Then
            MessageBox.Show("Clearing the log failed: " & e.Error.Message, "Logging", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf TypeOf e.Result Is Boolean AndAlso Not CBool(e.Result) Then
            MessageBox.Show("Clearing the log failed.", "Logging", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


End Class
