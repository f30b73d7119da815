' Hosts the device configuration page: the first Init picks a device-specific configuration
' control, sets up the load, save-copy and reset buttons, and docks the control in pnlSections
' with the scroll bar bound to it. The load, save-copy and write actions hand their work to that
' control. pgVoting keeps a shared flag for unsaved configuration changes, and this class keeps
' one for unsaved voting changes. Each page sets the other page's flag when its own Vortex control
' changes and clears it after saving. It then checks its own flag and offers to switch to the
' other tab.
Imports Renriren
Imports Renriren.Device
Imports Renriren.Controls


Public Class pgConfiguration
    Inherits Controls.pgConfiguration
    ''' <summary>
    ''' Shared by all instances. pgVoting sets it through UnsavedVotingDetected and clears it
    ''' through VotingSaved, and only AssessVoting reads it.
    ''' </summary>
    Private Shared UnsavedVotingPresent As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Shared Sub UnsavedVotingDetected()
        UnsavedVotingPresent = True
    End Sub
    Public Shared Sub VotingSaved()
        UnsavedVotingPresent = False
    End Sub

    Public Overrides Sub Init()

        ' First guards the whole setup, so a repeated Init call does not create a second control
        ' or add it to pnlSections again; it is cleared only at the end.
        If First Then
            MyBase.Init()

            lblSave.Identifier = "SaveToPanel"
            lblSave.Text = "[SaveToPanel]"
            'SET THE CONFIGURATION PAGE according to type of device
            Select Case Device.Type
                Case DeviceType.dtGasMonitor
                    ActiveConfigPage = New pgGasMonitorConfiguration
                Case DeviceType.dtVortex
                    ActiveConfigPage = New pgVortexConfiguration
                Case DeviceType.dtGasPointPanel, DeviceType.dtGasPointManager
                    ActiveConfigPage = New pgGasmasterConfiguration
                Case Else
                    ' Any other device type stops Init here, before First is cleared, so every
                    ' later Init call tries again and throws again.
                    Throw New NotImplementedException
            End Select
            ' Loading and saving copies both depend on stored configurations, so both button and
            ' label pairs follow AllowDBConfigurations.
            btnLoad.Visible = Device.AllowDBConfigurations
            lblLoad.Visible = Device.AllowDBConfigurations

            btnSaveCopy.Visible = Device.AllowDBConfigurations
            lblSaveCopy.Visible = Device.AllowDBConfigurations

            ' Reset is offered only for Vortex devices.
            Select Case Device.Type
                Case DeviceType.dtVortex
                    btnReset.Visible = True
                    lblReset.Visible = True
                Case Else
                    btnReset.Visible = False
                    lblReset.Visible = False
            End Select

            InitStrings()

            ' The control is given its device before its own Init runs, then sized to the panel
            ' and anchored on all four sides so it resizes with the page.
            ActiveConfigPage.SetDevice(Device)
            ActiveConfigPage.Init()
            pnlSections.Controls.Add(ActiveConfigPage)
            ActiveConfigPage.Size = pnlSections.Size
            ActiveConfigPage.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Bottom
            scrVertical.Control = ActiveConfigPage
            First = False
        End If

    End Sub

    Protected Overrides Sub btnLoad_Click(sender As Object, e As EventArgs)

        OutMsg("Loading Configuration", False)
        Using dlg As New Controls.dlgOpenSetup(Device.Type)
            dlg.Factory = New Renriren.Device.PanelFactory
            If dlg.ShowDialog(MainForm) = Windows.Forms.DialogResult.OK Then
                ' The opened file must match the active device's type; on a mismatch the user is
                ' told and nothing is loaded.
                If dlg.Device.Type <> ActiveDevice.Type Then
                    RenrirenMessageBox("Incorrect Device Type", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                    Exit Sub
                ElseIf dlg.Device.Type = DeviceType.dtVortex AndAlso DirectCast(dlg.Device, Renriren.Device.Vortex).VortexConfiguration.FileType = "UnknownXML" AndAlso _
                           RenrirenMessageBox("Cannot determine file contents. Continue to load?", "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.No Then
                    Exit Sub
                ElseIf dlg.Device.Type = DeviceType.dtVortex AndAlso DirectCast(dlg.Device, Renriren.Device.Vortex).VortexConfiguration.FileType = "Vote" Then
                    RenrirenMessageBox("This file contains vote data, not configuration data." & Environment.NewLine & "Go to the Voting page to load this file.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                    ' Vote files belong on the voting page and are refused here.
                    Exit Sub
                Else
                    ' Reached when the types match and the file is not a vote file. For a Vortex
                    ' file typed UnknownXML, AndAlso shows the prompt only in that case, and a Yes
                    ' answer skips both exits, so the file lands here and is loaded.
                    ActiveConfigPage.LoadConfig(dlg.Device)
                End If
            Else
                OutMsg("Cancelled", False)
            End If
        End Using

    End Sub

    Protected Overrides Sub btnWriteToSetup_Click(sender As Object, e As EventArgs)
        OutMsg("Writing Configuration", False)
        ActiveConfigPage.WriteToActive()
    End Sub

    Protected Overrides Sub btnSaveCopy_Click(sender As Object, e As EventArgs)
        OutMsg("Saving Configuration Copy", False)
        Using dlg As New PanelsProCopyDialog(False)
            dlg.Factory = New Renriren.Device.PanelFactory
            If dlg.ShowDialog(MainForm) = Windows.Forms.DialogResult.OK Then
                If dlg.SaveXML Then
                    ' The XML copy runs on a separate task while a busy dialog is shown, and Wait
                    ' keeps this handler from going on until the write ends.
                    Dim busy As New Dialog With {.Text = LoadStr("Saving")}

                    Dim copyTask As New Task(Sub() ActiveConfigPage.WriteCopyToXML(dlg.SetupName))

                    copyTask.Start()
                    busy.Show()
                    Try
                        copyTask.Wait()
                    Finally
                        ' Closing the dialog in Finally removes it even when Wait rethrows a
                        ' failure from the task.
                        busy.Close()
                        busy.Dispose()
                    End Try
                    copyTask.Dispose()
                Else
                    ' The database copy runs directly on the calling thread.
                    ActiveConfigPage.WriteCopyToDatabase(dlg.SetupName)
                End If
                ' The match is by type name string, so renaming pgVortexConfiguration stops this
                ' branch. A saved Vortex configuration clears pgVoting's unsaved-configuration
                ' flag before checking for unsaved voting work.
                If ActiveConfigPage.GetType.Name.Equals("pgVortexConfiguration") Then
                    pgVoting.ConfigurationSaved()
                    AssessVoting()
                End If
            Else
                OutMsg("Cancelled", False)
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Prompts only when UnsavedVotingPresent is set; AndAlso keeps the message box from appearing
    ''' otherwise, and only a Yes answer switches to the voting page.
    ''' </summary>
    Private Sub AssessVoting()
        'see if the voting page has unsaved changes
        If UnsavedVotingPresent AndAlso _
            RenrirenMessageBox("Configuration changes have been saved but there are further unsaved changes in the Voting Tab:" + Environment.NewLine +
                              "These Voting changes shall be lost unless they are saved in the Voting Tab" + Environment.NewLine +
                              "Would you like to return to the Voting Tab?", _
                              "Voting Tab return", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.Yes Then
            Main.CallVotingPage()
        End If
    End Sub
    Protected Overrides Sub ActiveConfigPage_SectionsChanged(sender As Object, e As EventArgs)
        ' Save stays enabled exactly while the control reports changes.
        btnSave.Enabled = ActiveConfigPage.IsChanged
        ' This only sets pgVoting's flag. ConfigurationSaved clears it after a save or write, and
        ' nothing clears it when IsChanged turns false again.
        If ActiveConfigPage.IsChanged And ActiveConfigPage.GetType.Name.Equals("pgVortexConfiguration") Then
            pgVoting.UnsavedConfigurationDetected()
        End If
    End Sub

    Protected Overrides Sub ActiveWrite_Finished(sender As Object, e As EventArgs)
        ' Runs when a write to the active device finishes and clears the same flag and runs the
        ' same voting check as a saved copy.
        If ActiveConfigPage.GetType.Name.Equals("pgVortexConfiguration") Then
            pgVoting.ConfigurationSaved()
            AssessVoting()
        End If
    End Sub
End Class
