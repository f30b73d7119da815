' Configuration page for a Vortex device that moves settings between four ConfigSection controls
' and the device, its database record or an XML file. Init assigns each section its SectionID. On
' the first call it fills the sections straight away; on later calls a background worker reads the
' configuration first, from the database when the device is virtual and from the device otherwise.
' WriteToActive copies the changed sections into the configuration and records their IDs in
' Sections. It then runs bgwWrite behind a modal progress dialog and reloads the page. Sections
' and Progress are the state shared between WriteToActive and the write worker's handlers.
Imports Renriren.Device
Imports Renriren.Controls

Public Class pgVortexConfiguration
    Inherits ConfigPage

    ''' <summary>
    ''' True until Init has run once, and ResetDevice sets it again. While it is true, Init fills
    ''' the sections directly instead of starting a background read.
    ''' </summary>
    Private First As Boolean = True

    Private ReadOnly Property Vortex As Vortex
        Get
            Return CType(Device, Vortex)
        End Get
    End Property

    Public Overrides Sub Init()
        ' The page stays disabled until bgwInit_RunWorkerCompleted re-enables it, so nothing can
        ' be edited while a read is running.
        Me.Enabled = False
        InitStrings()
        MyBase.Init()
        ' The IDs must be set before the sections are filled, because WriteToActive groups changed
        ' sections by these IDs.
        Me.confSystem.SectionID = Renriren.Device.Vortex.ConfigurationData.SectionID.System
        Me.confRelay.SectionID = Renriren.Device.Vortex.ConfigurationData.SectionID.Relays
        Me.confHardware.SectionID = Renriren.Device.Vortex.ConfigurationData.SectionID.Prod
        Me.confChannel.SectionID = Renriren.Device.Vortex.ConfigurationData.SectionID.Detectors
        ' WriteToActive skips invisible sections, so a virtual device never writes hardware
        ' settings from this control.
        Me.confHardware.Visible = Not Device.IsVirtual
        If First Then
            bgwInit_RunWorkerCompleted(Nothing, Nothing)
        Else
            ' RunWorkerAsync throws when the worker is already busy, so a repeated Init during a
            ' read is ignored and the running read finishes the job.
            If Not bgwInit.IsBusy Then
                bgwInit.RunWorkerAsync()
            End If
        End If
        First = False
    End Sub

    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        ' The completed handler never reads e.Result; the sections are refilled by TryInit after
        ' the read.
        If Device.IsVirtual Then
            e.Result = Vortex.Configuration.ReadFromDatabase()
        Else
            e.Result = Vortex.VortexConfiguration.ReadNonArrayData()
        End If
    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        SuspendDrawing(Nothing) 'To stop flickering
        TryInit(Me.confChannel)
        TryInit(Me.confRelay)
        TryInit(Me.confHardware)
        TryInit(Me.confSystem)
        Me.Enabled = True
        Me.ForceChangedCheck()
        ResumeDrawing() 'So that it all reappears

        ' Delays confChannel.CompleteInit until the timer's first tick, after the reload above has
        ' finished.
        tmrShow.Start()

        If Not Vortex.IsVirtual And Vortex.Serial <> Vortex.VortexConfiguration.ConfiguredSerial Then
            RenrirenMessageBox("Serial number changed.  Reopen the software to see this change elsewhere.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If
    End Sub

    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress()
        Me.Enabled = False
        ' Each ID is added once, so two changed controls with the same SectionID produce a single
        ' entry for WriteToDevice.
        Sections = New List(Of Integer)
        For Each ctl As Object In Me.Controls
            If TypeOf ctl Is ConfigSection Then
                Dim section As ConfigSection = CType(ctl, ConfigSection)
                If section IsNot Nothing Then
                    If section.IsChanged And section.Visible Then
                        section.TryToDataStructure()
                        If Not (Sections.Contains(section.SectionID)) Then
                            Sections.Add(section.SectionID)

                        End If
                    End If
                End If
            End If
        Next

        ' A changed serial also forces the Prod section to be written, even if the hardware
        ' section was unchanged or hidden.
        If confSystem.SerialChanged And Not Sections.Contains(Renriren.Device.Vortex.ConfigurationData.SectionID.Prod) Then
            Sections.Add(Renriren.Device.Vortex.ConfigurationData.SectionID.Prod)
        End If

        ' The progress dialog gets one step per section, so three changed sections give three
        ' steps.
        Progress.InitProgress(Sections.Count, LoadStr("WritingToDevice"))
        bgwWrite.RunWorkerAsync()
        Progress.ShowDialog()
        ' ShowDialog is modal, so this reload runs only after the progress dialog has been closed.
        bgwInit_RunWorkerCompleted(Nothing, Nothing)
        IndicateActiveWriteFinished()

        ' Returns True whatever the write outcome; success or failure is shown only in the
        ' progress dialog.
        Return True
    End Function

    Public Overrides Function PrintConfig() As Boolean
        Dim reportText As String = Device.Configuration.WriteToText()
        Using dlg As New dlgPrintDevice(reportText)
            dlg.ShowDialog(MainForm)
        End Using
        Return True
    End Function

    Public Overrides Function ResetDevice() As Boolean
        Try
            Device.Write(16, New Byte() {3, 0})
            ' After a reset the next Init fills the sections without a background read.
            First = True
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean
        Dim result As Boolean = False
        ' The same snapshot of controls goes to dlgCreating and to the loop below.
        Dim ctls As New List(Of Control)
        For Each ctrl As Object In Me.Controls
            ctls.Add(ctrl)
        Next
        Using dlg As New dlgCreating(name, Device, ctls)
            dlg.ShowDialog()
            result = dlg.Outcome
            If result AndAlso dlg.Action = dlgCreating.DialogAction.SaveCopy Then
                Dim dev As Vortex = CType(dlg.Device, Vortex)
                For Each ctrl In ctls
                    If TypeOf ctrl Is ConfigSection Then
                        Dim ctrlSection As ConfigSection = CType(ctrl, ConfigSection)
                        ' Each section points at the new copy just long enough for
                        ' TryToDataStructure to write into the copy's configuration, then points
                        ' back at the live device.
                        ctrlSection.Device = dev
                        ctrlSection.TryToDataStructure()
                        ctrlSection.Device = Device 'Reset it back
                    End If
                Next
                result = dev.Configuration.WriteToDatabase(False)
            End If
        End Using
        Return result
    End Function

    Public Overrides Function WriteCopyToXML(name As String) As Boolean
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is ConfigSection Then
                Dim ctrlSection As ConfigSection = CType(ctrl, ConfigSection)
                ctrlSection.TryToDataStructure()
            End If
        Next
        Return Device.Configuration.WriteToXML(name)
    End Function

    ''' <summary>
    ''' The hardware section is not loaded here.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        confSystem.LoadConfig(dev)
        confChannel.LoadConfig(dev)
        confRelay.LoadConfig(dev)
    End Sub 'This allows section.LoadConfig to occur on a system load

    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        ' Starts as failed, so every early Exit Sub reports a failure.
        e.Result = False
        If Device.IsVirtual Then
            If Not Device.Configuration.WriteToDatabase(False) Then Exit Sub
        Else
            AddHandler Device.Configuration.Progress, AddressOf Device_Configuration_Progress
            Dim success As Boolean
            Try
                success = Device.Configuration.WriteToDevice(Sections, bgwWrite)
            Finally
                ' Removing the handler in Finally means a failed write does not leave it attached,
                ' which would show duplicate messages on the next write.
                RemoveHandler Device.Configuration.Progress, AddressOf Device_Configuration_Progress
            End Try
            If Not success Then Exit Sub
        End If
        e.Result = True
    End Sub

    Private Sub Device_Configuration_Progress(ByVal message As String)
        ' Progress is raised on the worker thread, so the call is re-run on the dialog's thread.
        If Progress.InvokeRequired Then
            Progress.Invoke(Sub() Device_Configuration_Progress(message))
        Else
            ' A message of the form "Warning|Check relays" shows a box titled Warning with the
            ' text Check relays. Anything after a second pipe is ignored.
            If message.Contains("|") Then
                Dim parts() As String = message.Split("|"c)
                MessageBox.Show(parts(1), parts(0), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Progress.ReplaceLine(message)
            End If
        End If
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        Dim Result As String = ""
        ' When DoWork threw, reading e.Result would throw again, so AndAlso checks e.Error first.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        If ok Then
            Result = "Completed"
        Else
            Result = "Failed"
        End If

        Progress.SetResult(Result, ok)
    End Sub

    Private Sub tmrShow_Tick(sender As Object, e As EventArgs) Handles tmrShow.Tick
        ' The timer is stopped first so that CompleteInit runs only once per start.
        tmrShow.Stop()
        confChannel.CompleteInit()
    End Sub
End Class
