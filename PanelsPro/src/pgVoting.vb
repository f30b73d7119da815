' Hosts the Vortex voting page, built the same way as pgConfiguration. The first Init creates the
' vote wizard control, docks it in pnlSections and hides the vertical scroll bar, and the load,
' save-copy and write buttons hand their work to that control. This class keeps the flag for
' unsaved configuration changes, which pgConfiguration sets and clears. After each voting save or
' write, it clears pgConfiguration's unsaved-voting flag and offers to go back to the
' configuration tab if configuration work is still unsaved.
Imports Renriren
Imports Renriren.Device
Public Class pgVoting
    Inherits Controls.pgConfiguration
    ''' <summary>
    ''' Shared; pgConfiguration sets it through UnsavedConfigurationDetected and clears it through
    ''' ConfigurationSaved, and AssessConfiguration reads it.
    ''' </summary>
    Private Shared UnsavedConfigurationPresent As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Shared Sub UnsavedConfigurationDetected()
        UnsavedConfigurationPresent = True
    End Sub
    Public Shared Sub ConfigurationSaved()
        UnsavedConfigurationPresent = False
    End Sub

    Public Overrides Sub Init()

        If First Then
            MyBase.Init()

            lblSave.Identifier = "SaveToPanel"
            lblSave.Text = "[SaveToPanel]"
            'SET THE VOTING PAGE according to type of device
            Select Case Device.Type
                Case DeviceType.dtVortex
                    ActiveConfigPage = New PanelsPro.pgVortexVoteWizard
                Case Else
                    ' Only Vortex devices have a voting page; other types throw before First is
                    ' cleared.
                    Throw New NotImplementedException
            End Select
            'Load button
            btnLoad.Visible = Device.AllowDBConfigurations
            btnSaveCopy.Visible = Device.AllowDBConfigurations
            lblLoad.Visible = Device.AllowDBConfigurations
            lblSaveCopy.Visible = Device.AllowDBConfigurations

            InitStrings()

            ActiveConfigPage.SetDevice(Device)
            ActiveConfigPage.Init()
            pnlSections.Controls.Add(ActiveConfigPage)
            ActiveConfigPage.Size = pnlSections.Size
            ActiveConfigPage.Anchor = AnchorStyles.Top Or AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Bottom
            scrVertical.Control = ActiveConfigPage
            ' The scroll bar is bound to the wizard and then hidden.
            scrVertical.Visible = False
            First = False
        End If

    End Sub

    Protected Overrides Sub btnLoad_Click(sender As Object, e As EventArgs)

        OutMsg("Loading Configuration", False)
        Using dlg As New Controls.dlgOpenSetup(Device.Type)
            dlg.Factory = New Renriren.Device.PanelFactory
            If dlg.ShowDialog(MainForm) = Windows.Forms.DialogResult.OK Then
                If dlg.Device.Type <> ActiveDevice.Type Then
                    RenrirenMessageBox("Incorrect Device Type", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                    Exit Sub
                ElseIf dlg.Device.Type = DeviceType.dtVortex AndAlso DirectCast(dlg.Device, Renriren.Device.Vortex).VortexConfiguration.FileType = "UnknownXML" AndAlso _
                           RenrirenMessageBox("Cannot determine file contents. Continue to load?", "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.No Then
                    Exit Sub
                ElseIf dlg.Device.Type = DeviceType.dtVortex AndAlso DirectCast(dlg.Device, Renriren.Device.Vortex).VortexConfiguration.FileType = "Config" Then
                    RenrirenMessageBox("This file contains configuration data, not vote data." & Environment.NewLine & "Go to the Configuration page to load this file.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                    ' Configuration files are refused here, mirroring the vote-file check on the
                    ' configuration page.
                    Exit Sub
                Else
                    ' An UnknownXML file whose prompt is answered Yes falls through to here and is
                    ' loaded, as are vote files.
                    ActiveConfigPage.LoadConfig(dlg.Device)
                End If
            Else
                OutMsg("Cancelled", False)
            End If
        End Using

    End Sub
    Protected Overrides Sub btnSaveCopy_Click(sender As Object, e As EventArgs)
        OutMsg("Saving Configuration Copy", False)
        Using dlg As New PanelsProCopyDialog(False)
            dlg.Factory = New Renriren.Device.PanelFactory
            If dlg.ShowDialog(MainForm) = Windows.Forms.DialogResult.OK Then
                If dlg.SaveXML Then
                    ' Unlike on the configuration page, the XML copy is written directly on the
                    ' calling thread, with no busy dialog.
                    ActiveConfigPage.WriteCopyToXML(dlg.SetupName)
                Else
                    ActiveConfigPage.WriteCopyToDatabase(dlg.SetupName)
                End If
                ' The match is by type name string. After a save it clears pgConfiguration's
                ' unsaved-voting flag and then checks for unsaved configuration work.
                If ActiveConfigPage.GetType.Name.Equals("pgVortexVoteWizard") Then
                    pgConfiguration.VotingSaved()
                    AssessConfiguration()
                End If
            Else
                OutMsg("Cancelled", False)
            End If
        End Using
    End Sub
    Protected Overrides Sub btnWriteToSetup_Click(sender As Object, e As EventArgs)
        OutMsg("Writing Configuration", False)
        ActiveConfigPage.WriteToActive()
        ' Here the flag is cleared right after WriteToActive returns, not in a write-finished
        ' handler as on the configuration page.
        If ActiveConfigPage.GetType.Name.Equals("pgVortexVoteWizard") Then
            pgConfiguration.VotingSaved()
            AssessConfiguration()
        End If
    End Sub
    ''' <summary>
    ''' Prompts only while UnsavedConfigurationPresent is set, and switches to the configuration
    ''' page only on a Yes answer.
    ''' </summary>
    Private Sub AssessConfiguration()
        'see if the configuration page has unsaved changes
        If UnsavedConfigurationPresent AndAlso _
            RenrirenMessageBox("Voting changes have been saved but there are further unsaved changes in the Configuration Tab:" + Environment.NewLine +
                              "These Configuration changes shall be lost unless they are saved in the Configuration Tab" + Environment.NewLine +
                              "Would you like to return to the Configuration Tab?", _
                              "Configuration Tab return", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.Yes Then
            Main.CallConfigurationPage()
        End If
    End Sub
    Protected Overrides Sub ActiveConfigPage_SectionsChanged(sender As Object, e As EventArgs)
        btnSave.Enabled = ActiveConfigPage.IsChanged
        ' Marks voting work as unsaved for pgConfiguration; only VotingSaved clears that flag,
        ' after a save or write.
        If ActiveConfigPage.IsChanged And ActiveConfigPage.GetType.Name.Equals("pgVortexVoteWizard") Then
            pgConfiguration.UnsavedVotingDetected()
        End If
    End Sub
End Class
