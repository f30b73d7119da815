' Loads a gas monitor's configuration into the page's config sections and writes changed sections
' back to the device or database. Init disables the page and starts bgwInit, which reads the
' configuration; its completion handler initialises each section and re-enables the page.
' WriteToActive records the distinct section IDs of changed, visible sections in the shared
' Sections list, then runs bgwTime and then bgwWrite behind a modal progress dialog, and finally
' rereads the configuration. The copy methods first push every section's values into a data
' structure, then save it.
Imports Renriren.Controls
Imports Renriren.Device
Public Class pgGasMonitorConfiguration

    ''' <summary>
    ''' Returns the same Device object, typed as GasMonitor so its Configuration can be reached.
    ''' </summary>
    Private ReadOnly Property GasMon As GasMonitor
        Get
            Return Device
        End Get
    End Property
    Public Overrides Sub Init()
        ' The page stays disabled until bgwInit_RunWorkerCompleted runs, so nothing can be edited
        ' before the sections hold loaded data.
        Enabled = False
        InitStrings()

        MyBase.Init()

        'set section IDs
        confSystem.SectionID = GasMonitor.ConfigurationData.SectionID.Configuration
        ' Four sections share the Configuration ID, so WriteToActive lists that ID only once
        ' however many of them change.
        confChannels.SectionID = GasMonitor.ConfigurationData.SectionID.Configuration
        confRelayVoting.SectionID = GasMonitor.ConfigurationData.SectionID.Configuration
        confPassword.SectionID = GasMonitor.ConfigurationData.SectionID.Configuration
        confTime.SectionID = GasMonitor.ConfigurationData.SectionID.DateTime

        confSystem.Visible = True
        confChannels.Visible = True
        confRelayVoting.Visible = True
        confPassword.Visible = True
        ' A hidden section is skipped by WriteToActive, so a virtual device never gets the
        ' DateTime ID flagged.
        confTime.Visible = Not Device.IsVirtual


        ' RunWorkerAsync throws if the worker is still running, hence the IsBusy guard.
        If bgwInit.IsBusy <> True Then
            bgwInit.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwInit_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        ' A thread's Name can only be set once, so it is set only when the thread has none.
        If Threading.Thread.CurrentThread.Name = Nothing Then Threading.Thread.CurrentThread.Name = Me.Name & " [Init]"
        ' Virtual devices read from the database, and real devices read from the hardware.
        If Device.IsVirtual Then
            e.Result = GasMon.Configuration.ReadFromDatabase()
        Else
            e.Result = GasMon.Configuration.ReadFromDevice()
        End If
    End Sub
    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        SuspendDrawing(Nothing)

        ' Sections are initialised while drawing is suspended, and drawing resumes only after the
        ' page is re-enabled.
        TryInit(confSystem)
        TryInit(confChannels)
        TryInit(confRelayVoting)
        TryInit(confPassword)
        TryInit(confTime)

        Enabled = True
        ForceChangedCheck()
        ResumeDrawing()

        confChannels.PostInit()
    End Sub
    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress
        Enabled = False

        'flag only the changed sections
        Sections = New List(Of Integer)
        ' Example: if the system and channel sections both changed, each is converted once and
        ' Sections ends as {Configuration}, so Count is 1.
        For Each el In Controls
            If TypeOf el Is ConfigSection Then
                Dim sctn As ConfigSection = el
                If sctn IsNot Nothing Then
                    If sctn.IsChanged And sctn.Visible Then
                        sctn.TryToDataStructure()
                        If Not Sections.Contains(sctn.SectionID) Then
                            Sections.Add(sctn.SectionID)
                        End If
                    End If
                End If
            End If
        Next

        ' The progress range is the number of distinct section IDs, not the number of sections.
        Progress.InitProgress(Sections.Count, LoadStr("WritingToDevice"))

        'Write time and grab the fifo start time
        bgwTime.RunWorkerAsync(confTime.GetDateTime)

        ' ShowDialog blocks here while bgwTime and then bgwWrite run, and their completion
        ' handlers report the outcome through Progress.SetResult.
        Progress.ShowDialog()   'run progress bar in dialog, updates in bgwWrite_ProgressChanged

        ' Runs after the dialog closes, so the page reloads what was written.
        If bgwInit.IsBusy <> True Then
            bgwInit.RunWorkerAsync()
        End If

        Return True
    End Function


    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean

        Dim copy = New DeviceFactory().GetDevice(Of GasMonitor)(name, Device)
        For Each el As Control In Me.Controls
            If TypeOf el Is ConfigSection Then
                Dim sct As ConfigSection = el
                ' Each section points at the copy only long enough for TryToDataStructure to fill
                ' the copy's data, then goes back to the page's device.
                sct.Device = copy
                sct.TryToDataStructure()
                sct.Device = Me.Device  'need to reassign now we've copied the datastructure across
            End If
        Next
        ' Only the copy is saved, and the page's own device stays unchanged.
        Return copy.Configuration.WriteToDatabase(False)

    End Function
    Public Overrides Function WriteCopyToXML(name As String) As Boolean
        For Each el As Control In Me.Controls
            If TypeOf el Is ConfigSection Then
                Dim sct As ConfigSection = el
                sct.TryToDataStructure()
            End If
        Next
        Return Device.Configuration.WriteToXML(name)
    End Function
    ''' <summary>
    ''' Only three sections take the loaded configuration, and the password and time sections are
    ''' left untouched.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        confSystem.LoadConfig(dev)
        confChannels.LoadConfig(dev)
        confRelayVoting.LoadConfig(dev)
    End Sub

    Private Sub bgwTime_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwTime.DoWork
        ' Sections is Nothing if WriteToActive has not run. A True result without a write lets the
        ' chain go on to bgwWrite.
        If Sections IsNot Nothing AndAlso Sections.Contains(GasMonitor.ConfigurationData.SectionID.DateTime) Then
            Threading.Thread.Sleep(500)
            bgwTime.ReportProgress(0, "WritingDateTime")
            Dim writeDT As Date = e.Argument
            e.Result = Device.SetDateTime(writeDT)
        Else
            e.Result = True
        End If
    End Sub

    Private Sub bgwTime_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTime.RunWorkerCompleted
        ' A failed or false time write skips the configuration write and reports WriteTimeFailure
        ' instead.
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            If bgwWrite.IsBusy <> True Then
                ' Start the asynchronous operation.
                bgwWrite.RunWorkerAsync()
            End If
        Else
            WriteComplete(False)
        End If
    End Sub

    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        ' Set to False first so that either early Exit Sub reports failure. Only a real device
        ' gets the Sections list and the worker for progress reports.
        e.Result = False

        If Device.IsVirtual Then
            If Device.Configuration.WriteToDatabase(False) = False Then
                Exit Sub
            End If
        Else
            If Device.Configuration.WriteToDevice(Sections, bgwWrite) = False Then
                Exit Sub
            End If
        End If
        e.Result = True
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        Dim ResultString As String = ""
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        If ok Then
            ResultString = "Completed"
        Else
            ' SaveResult turns into a result key, and any unlisted code becomes "Unknown" followed
            ' by its value.
            Select Case Device.Configuration.SaveResult
                Case GasMonitor.ConfigurationData.ResultCode.AccessFailure
                    ResultString = "AccessFailure"
                Case GasMonitor.ConfigurationData.ResultCode.AddressWriteFailure
                    ResultString = "AddressWriteFailure"
                Case GasMonitor.ConfigurationData.ResultCode.CalibrationPrepFailure
                    ResultString = "CalibrationPrepFailure"
                Case GasMonitor.ConfigurationData.ResultCode.CalibrationWriteFailure
                    ResultString = "CalibrationWriteFailure"
                Case GasMonitor.ConfigurationData.ResultCode.ConfigurationPrepFailure
                    ResultString = "ConfigurationPrepFailure"
                Case GasMonitor.ConfigurationData.ResultCode.ConfigurationWriteFailure
                    ResultString = "ConfigurationWriteFailure"
                Case GasMonitor.ConfigurationData.ResultCode.Success
                    ResultString = "Success"
                Case Else
                    ResultString = "Unknown" & Device.Configuration.SaveResult.ToString
            End Select

        End If
        Progress.SetResult(ResultString, ok)
    End Sub

    ''' <summary>
    ''' Called only from the bgwTime failure path, and it localises its message with LoadStr.
    ''' </summary>
    Private Sub WriteComplete(configResult As Boolean)
        Dim ResultString As String = ""
        If configResult = True Then
            ResultString = LoadStr("Successfully_Complete")
        Else
            ResultString = LoadStr("WriteTimeFailure")
        End If
        Progress.SetResult(ResultString, configResult)
    End Sub

End Class
