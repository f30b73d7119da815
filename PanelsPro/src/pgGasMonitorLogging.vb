' Reads and clears the data log of a gas monitor on background workers and lists the read log as
' timed sections. During a read, record batches reach the UI thread through
' bgwRead_ProgressChanged, where ManagePackets fills a working GasMonLogSection with 16-channel
' readings until an end record closes it and AddSection lists it. Selecting a listed section turns
' its raw readings into scaled, timestamped series and hands them to the shared Logging page. The
' Read and Clear buttons lock the UI, and the matching RunWorkerCompleted handler unlocks it.
Imports Renriren.Device.GasMonitor
Imports Renriren.Controls
Imports System.ComponentModel

Public Class pgGasMonitorLogging

    ''' <summary>
    ''' Holds one logged section: the header in force when it began, sixteen parallel lists of raw
    ''' readings (one per channel), and the time stamped on the record that closed it.
    ''' </summary>
    Public Class GasMonLogSection
        Public Header As LoggingData.GasMonLogHeader
        ''' <summary>
        ''' Counts channel 0 only; the other fifteen lists stay the same length because every
        ''' LogPoints record appends to all sixteen.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Series(0).Count
            End Get
        End Property
        Public ReadOnly Property StartTime As DateTime
            Get
                ' Works back from EndTime by one interval per reading: 10 readings at a 60 s
                ' interval start 600 s before EndTime.
                Return EndTime.AddSeconds(-Count * Header.Interval)
            End Get
        End Property
        Public EndTime As DateTime
        Public Series() As List(Of Integer)

        Public Sub New()
            ' ReDim Series(15) gives indexes 0 to 15, one list per channel.
            ReDim Series(15)
            For i As Integer = 0 To 15
                Series(i) = New List(Of Integer)
            Next
        End Sub

        Public Sub New(ByVal hdr As LoggingData.GasMonLogHeader)
            Me.New()
            Header = hdr
        End Sub

        Public Sub DuplicateReading()
            ' Only a section with exactly one reading is padded to two by repeating that reading
            ' on every channel; an empty section stays empty.
            If Count = 1 Then
                For i As Integer = 0 To 15
                    Series(i).Add(Series(i)(0))
                Next
            End If
        End Sub
    End Class

    Private Enum LoggingMode
        None
        Reading
        Clearing
    End Enum

    Private WithEvents GMLogging As LoggingData
    ''' <summary>
    ''' Last header received; the section opened after each end record reuses it.
    ''' </summary>
    Private WorkingHeader As LoggingData.GasMonLogHeader = Nothing
    ''' <summary>
    ''' Section currently being filled; readings that arrive while it is Nothing are discarded.
    ''' </summary>
    Private WorkingSection As GasMonLogSection = Nothing
    Private Sections As New List(Of GasMonLogSection)()
    Public Logging As pgLogging
    Private _Mode As LoggingMode

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Mode = LoggingMode.None
    End Sub

    ''' <summary>
    ''' The setter also updates lblState, so assign Mode rather than _Mode to keep the label in
    ''' step.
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

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        SetLogObject()
        LockUI(True)
        StartLogRead()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        SetLogObject()
        LockUI(True)
        StartLogClear()
    End Sub

    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbort.Click
        Select Case Mode
            Case LoggingMode.Reading

                If Not GMLogging Is Nothing Then
                    ' This only raises a flag on the logging object; the UI stays locked until
                    ' bgwRead completes and LockUI(False) runs.
                    GMLogging.AbortRead = True
                    ' Disabled so the abort cannot be requested again while the worker winds down.
                    btnAbort.Enabled = False
                    prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Auto
                End If

            ' The button does nothing while clearing.
            Case LoggingMode.Clearing
        End Select
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        lvwSections.Columns.Clear()
        lvwSections.AddColumn("Time", 170)
        lvwSections.AddColumn("Points", 100)
        lvwSections.Items.Clear()
        lvwSections.Populate()
    End Sub

    Private Sub SetLogObject()
        Dim GM As Renriren.Device.GasMonitor = Device
        ' GMLogging must be set before btnAbort can raise AbortRead through it.
        GMLogging = GM.GasMonitorLogging
    End Sub

    ''' <summary>
    ''' Abort is enabled exactly when Read and Clear are not. Unlocking also fills the progress bar
    ''' and returns Mode to None; locking leaves Mode for StartLogRead or StartLogClear to set.
    ''' </summary>
    Private Sub LockUI(ByVal locked As Boolean)
        btnRead.Enabled = Not locked
        btnClear.Enabled = Not locked
        btnAbort.Enabled = locked

        AppGlobals.SetUILock(locked)
        If Not locked Then
            prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Percent
            prgLogs.Value = prgLogs.Max
            Mode = LoggingMode.None
        End If
    End Sub

    Private Sub StartLogRead()
        lvwSections.Items.Clear()
        lvwSections.Populate()
        ' Drops the sections of any earlier read so the list and Sections start empty together.
        Sections.Clear()
        WorkingSection = Nothing
        WorkingHeader = Nothing
        Mode = LoggingMode.Reading
        Logging.SetMode(False)
        prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Auto
        prgLogs.Value = 0
        bgwRead.RunWorkerAsync()
    End Sub

    Private Sub StartLogClear()
        Mode = LoggingMode.Clearing
        Logging.Clear()
        prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Auto
        bgwClear.RunWorkerAsync()
    End Sub

    Private Sub bgwRead_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork
        Dim GM As Renriren.Device.GasMonitor = Device
        ' The logging object is given this worker; bgwRead_ProgressChanged handles the codes 0, 1
        ' and 2 reported through it.
        GM.GasMonitorLogging.CurrentThread = bgwRead
        GM.GasMonitorLogging.ReadFromDevice()
    End Sub

    Private Sub bgwRead_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRead.ProgressChanged
        ' This runs on the UI thread, so ManagePackets and AddSection can touch lvwSections
        ' directly.
        Select Case e.ProgressPercentage
            ' Start of new section
            Case 0
                WorkingHeader = e.UserState
                ' A new header replaces WorkingSection, discarding any readings that no end record
                ' closed.
                WorkingSection = New GasMonLogSection(WorkingHeader)
            ' Array of logdata
            Case 1
                Dim LogData() As Renriren.Device.GasMonitor.LogData = e.UserState
                ManagePackets(LogData)
                prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Percent
                ' Each data batch advances the bar by a fixed 64.
                prgLogs.Value += 64
            ' Progress update
            Case 2
                prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Auto
        End Select
    End Sub

    Private Sub ManagePackets(ByVal pkts() As Renriren.Device.GasMonitor.LogData)
        For Each pkt As Renriren.Device.GasMonitor.LogData In pkts
            Select Case pkt.Type
                Case Renriren.Device.GasMonitor.LogData.LogType.LogPoints
                    ' Readings that arrive before any header have no section and are dropped.
                    If Not WorkingSection Is Nothing Then
                        For i As Integer = 0 To 15
                            ' Channel i of the record goes to list i.
                            WorkingSection.Series(i).Add(pkt.Data(i))
                        Next
                    End If
                Case Renriren.Device.GasMonitor.LogData.LogType.EndSequence
                    If Not WorkingSection Is Nothing Then
                        WorkingSection.EndTime = pkt.DateTime
                        AddSection()
                        ' Opens the next section under the same header, so later readings continue
                        ' under it until code 0 brings a new one.
                        WorkingSection = New GasMonLogSection(WorkingHeader)
                    End If
            End Select
        Next
    End Sub

    Private Sub AddSection()
        If Not WorkingSection Is Nothing Then
            ' When there is one reading, it is padded to two, so StartTime becomes EndTime minus
            ' two intervals.
            If WorkingSection.Count < 2 Then WorkingSection.DuplicateReading()
            Dim NewItem As New ListViewExItem(lvwSections, Nothing, Nothing)
            NewItem.AddSubItem(WorkingSection.StartTime.ToString)
            NewItem.AddSubItem(WorkingSection.Count.ToString)
            ' The section rides on the item Tag; lvwSections_SelectedItemChanged reads it back
            ' from there.
            NewItem.Tag = WorkingSection
            lvwSections.AddItem(NewItem)
            lvwSections.Populate()
            ' Selecting the first listed section as soon as it appears raises SelectedItemChanged,
            ' which charts it.
            If lvwSections.Items.Count = 1 Then
                lvwSections.SelectedItem = lvwSections.Items.First
            End If
        End If
    End Sub

    Private Sub bgwRead_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted
        ' The lock is released before the UI unlocks, whether or not the read failed.
        CType(Device, Renriren.Device.GasMonitor).GasMonitorLogging.RemoveLock()

        LockUI(False)
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Reading")
        End If
        Logging.RefreshDatabaseList()
    End Sub

    Private Sub bgwClear_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwClear.DoWork
        Dim GM As Renriren.Device.GasMonitor = Device
        e.Result = GM.GasMonitorLogging.Clear()
    End Sub

    Private Sub bgwClear_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwClear.RunWorkerCompleted
        LockUI(False)
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Clearing")
        ElseIf TypeOf e.Result Is Boolean AndAlso Not CBool(e.Result) Then
            MessageBox.Show("The device log could not be cleared.", "Clearing")
        End If
    End Sub

    Private Sub lvwSections_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwSections.SelectedItemChanged
        If Not lvwSections.SelectedItem Is Nothing Then
            Dim Sec As GasMonLogSection = lvwSections.SelectedItem.Tag
            Dim section As New Renriren.Controls.pgLogging.LogSection
            ' Every section is drawn with the header it was created with.
            section.Serial = Sec.Header.Name
            section.Type = Renriren.Device.DeviceType.GasMonitor
            section.Events = Nothing
            Dim GM As Renriren.Device.GasMonitor = Device
            For i As Integer = 1 To 16
                Dim d As Date = Sec.StartTime
                ' A section that starts before 1970 is skipped on every channel and ends up with
                ' no series.
                If d < #1/1/1970# Then Continue For
                ' Channel numbers run 1 to 16 for names, colours and GetSeries, but the header
                ' channels and Series are indexed from zero.
                Dim Ch As LoggingData.LogChannelHeader = Sec.Header.Channel(i - 1)
                With Ch
                    If Not .Enabled Then Continue For

                    Dim SeriesName As String = i.ToString & ": " & .Name
                    Dim SeriesUnit As String = .Unit
                    Dim series As Renriren.Controls.pgLogging.GasSeries = section.GetSeries(SeriesName, SeriesUnit, i)
                    ' A unit that contains ppm, in any letter case, goes on the left Y axis.
                    series.LeftYAxis = SeriesUnit.ToLower.Contains("ppm")
                    series.Colour = GraphColours(i)

                    For Each point As Integer In Sec.Series(i - 1)
                        Dim Zero = .Zero / 4
                        Dim Gain = .Gain * 4
                        ' Raw counts are scaled as (point - Zero/4) * Gain*4: with Zero 400 and
                        ' Gain 0.5, a reading of 150 gives (150 - 100) * 2 = 100.
                        Dim dPoint As Single = (point - Zero) * Gain
                        series.AddPoint(d, dPoint)
                        ' Each point falls one interval after the previous one. d is declared
                        ' inside the channel loop, so every channel starts again at StartTime.
                        d = d.AddSeconds(Sec.Header.Interval)
                    Next

                End With
            Next
            section.CalculateTimes()

            ' The shared Logging page receives the finished section only after CalculateTimes has
            ' run on it.
            Logging.SetSection(section)
        End If
    End Sub

End Class
