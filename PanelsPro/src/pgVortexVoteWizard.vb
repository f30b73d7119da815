' Hosts the voting editor for a Vortex device and runs its load, edit and write cycle. A
' background worker reads the configuration on the first pass and later rebuilds the working model
' from the device model. Its completion handler then sets up the canvas, the mode and view
' buttons, and the object tree. Toolbar handlers pass edits to the vote canvas or the classic
' editor. SetMode and SetView keep the toggle buttons in step under the Updating guard. Before any
' write or copy, the working model is validated. The write then runs on a second worker behind a
' modal progress dialog.
Imports Renriren.Controls
Imports Renriren.Device

Public Class pgVortexVoteWizard
    Inherits ConfigPage

    ''' <summary>
    ''' Exposes the inherited Device as a Vortex so that Vortex-only members such as
    ''' VortexConfiguration can be reached.
    ''' </summary>
    Private ReadOnly Property Vortex As Vortex
        Get
            Return Device
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' True until the first background load has read the configuration. While it is True, bgwInit
    ''' reads from the database or the device. After that, bgwInit only copies DeviceModel into
    ''' WorkingModel. ResetDevice sets it back to True.
    ''' </summary>
    Private First As Boolean = True
    ''' <summary>
    ''' Passed to voteCanvas.Init so the canvas gets a first-time initialisation exactly once. Every
    ''' later reload passes False.
    ''' </summary>
    Private FirstInit As Boolean = True
    ''' <summary>
    ''' Re-entrancy guard. SetMode and SetView set it while they change Checked on the toggle
    ''' buttons, so the CheckedChanged handlers ignore changes made by code.
    ''' </summary>
    Private Updating As Boolean = False
    ''' <summary>
    ''' Carries the write result from bgwWrite_RunWorkerCompleted back to WriteToActive, which reads
    ''' it after the modal progress dialog closes.
    ''' </summary>
    Private WriteSucceeded As Boolean = False

    Public Overrides Sub Init()

        ' The page stays disabled until bgwInit_RunWorkerCompleted has built the canvas and tree,
        ' so the user cannot act on a half-loaded model.
        Enabled = False

        Me.InitStrings()

        MyBase.Init()

        ' Apply themes
        tvwView.BackColor = ActiveColourTheme.BackGround
        tvwView.ForeColor = ActiveColourTheme.ForeGround

        ' Setup screen
        voteCanvas.Device = Vortex
        voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Loading
        confClassic.PreInit(Vortex)

        btnAddDetector.Image = DarkImage(My.Resources.xgard)
        btnAddGroup.Image = DarkImage(My.Resources.ic_folder_open)
        btnClear.Image = DarkImage(My.Resources.ic_clear_2x)
        btnAddFault.Image = DarkImage(My.Resources.ic_warning_black_24dp)
        btnAddSounder.Image = DarkImage(My.Resources.ic_volume_up_black_24dp)
        btnAddRelay.Image = DarkImage(My.Resources.ic_relays)

        btnOverview.Image = DarkImage(My.Resources.ic_find_in_page_black_24dp)
        btnConfigure.Image = DarkImage(My.Resources.ic_build_2x)
        btnSimulate.Image = DarkImage(My.Resources.experiment_48)

        btnClassic.Image = DarkImage(My.Resources.checkbox_array)

        btnList.Image = DarkImage(My.Resources.list)
        btnTable.Image = DarkImage(My.Resources.table)
        btnWheel.Image = DarkImage(My.Resources.circle)

        confClassic.Visible = False

        ' Init can be called again while a load is still running. The IsBusy check avoids the
        ' exception RunWorkerAsync throws on a busy worker; the pending load then serves both
        ' calls.
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The first pass reads the stored configuration: from the database
    ''' for a virtual device, otherwise from the device's array data. Later passes throw away the
    ''' working model's edits by rebuilding it from DeviceModel. e.Result is not read by the
    ''' completion handler.
    ''' </summary>
    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        If First Then
            If Device.IsVirtual Then
                e.Result = Device.Configuration.ReadFromDatabase
            Else
                e.Result = Vortex.VortexConfiguration.ReadArrayData
            End If
            First = False
        Else
            voteCanvas.WorkingModel = New VoteModel(voteCanvas.DeviceModel)
        End If
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread after a load. It initialises the canvas, always starts in
    ''' Overview, and restores the view the canvas already holds. It rebuilds the tree from the new
    ''' working model and only then re-enables the page.
    ''' </summary>
    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted

        Me.SuspendDrawing

        voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Loading
        voteCanvas.Init(FirstInit)
        FirstInit = False
        SetMode(VortexVoteCanvas.CanvasMode.Overview)

        ' SetView re-applies the canvas's own view so that the Table, List and Wheel toggles match
        ' it after a reload.
        SetView(voteCanvas.View)

        InitTree()
        Enabled = True
        Me.ForceChangedCheck()

        Me.ResumeDrawing
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from the working model each time it is called. Each image's index follows
    ''' the order it is added: 0 is SystemRoot through 8 is Group. The TreeNode constructors below
    ''' depend on those indices. Leaf nodes carry their model item in Tag for tvwView_AfterSelect.
    ''' The four root nodes have no Tag, so selecting them does nothing.
    ''' </summary>
    Private Sub InitTree()

        Dim il As New ImageList
        il.Images.Add("SystemRoot", DarkImage(My.Resources.sys_folder))
        il.Images.Add("DetectorRoot", DarkImage(My.Resources.det_folder))
        il.Images.Add("RelayRoot", DarkImage(My.Resources.rly_folder))
        il.Images.Add("GroupRoot", DarkImage(My.Resources.grp_folder))
        il.Images.Add("Fault", DarkImage(My.Resources.faulttriangle))
        il.Images.Add("Sounder", DarkImage(My.Resources.sounder))
        il.Images.Add("Detector", DarkImage(My.Resources.xgard_16))
        il.Images.Add("Relay", DarkImage(My.Resources.relay_tiny))
        il.Images.Add("Group", DarkImage(My.Resources.folder_tiny))
        tvwView.ImageList = il

        tvwView.Nodes.Clear()
        Dim root As New TreeNode("System", 0, 0)

        Dim dets As New TreeNode("Detectors", 1, 1)
        Dim relays As New TreeNode("Relays", 2, 2)
        Dim groups As New TreeNode("Groups", 3, 3)

        ' Roots are shown as System, Detectors, Groups, Relays. This differs from the order they
        ' are created in.
        tvwView.Nodes.Add(root)
        tvwView.Nodes.Add(dets)
        tvwView.Nodes.Add(groups)
        tvwView.Nodes.Add(relays)

        Dim faultNode As New TreeNode("Fault", 4, 4)
        faultNode.Tag = voteCanvas.WorkingModel.Fault
        root.Nodes.Add(faultNode)

        Dim sounderNode As New TreeNode("Sounder", 5, 5)
        sounderNode.Tag = voteCanvas.WorkingModel.Sounder
        root.Nodes.Add(sounderNode)

        ' Detector indices are compared with <=, so they are treated as 1-based. With
        ' NumberOfDetectors = 4, indices up to 4 are listed and 5 upward are skipped. A tile
        ' header, when present, replaces the default "Detector #n" label.
        For Each det As DetectorModel In voteCanvas.WorkingModel.Detectors.Values
            Dim s As String = "Detector #" & det.Index.ToString
            If det.Index <= Vortex.VortexConfiguration.NumberOfDetectors Then
                If det.Tile IsNot Nothing Then s = det.Tile.Header
                Dim node As New TreeNode(s, 6, 6)
                node.Tag = det
                dets.Nodes.Add(node)
            End If
        Next

        ' Relay indices are zero-based. With NumberOfRelays = 4, indices 0 to 3 are listed as
        ' "Relay #1" to "Relay #4".
        For Each rel As RelayModel In voteCanvas.WorkingModel.Relays.Values
            Dim s As String = "Relay #" & (rel.Index + 1).ToString
            If rel.Index < Vortex.VortexConfiguration.NumberOfRelays Then
                If rel.Tile IsNot Nothing Then s = rel.Tile.Header
                Dim node As New TreeNode(s, 7, 7)
                node.Tag = rel
                relays.Nodes.Add(node)
            End If
        Next

        ' Groups are not filtered by count. The label subtracts 127 from the index, so index 128
        ' is shown as "Group #1".
        For Each group As GroupModel In voteCanvas.WorkingModel.Groups.Values
            Dim s As String = "Group #" & (group.Index - 127).ToString
            Dim node As New TreeNode(s, 8, 8)
            node.Tag = group
            groups.Nodes.Add(node)
        Next

    End Sub

    ''' <summary>
    ''' Validates the model, then writes it on bgwWrite while the progress dialog blocks here. The
    ''' result comes from WriteSucceeded, which is reset first so a result from an earlier write
    ''' cannot leak in. A reload is then started either way. With First False, it rebuilds
    ''' WorkingModel from DeviceModel, which bgwWrite has just updated on success.
    ''' </summary>
    Public Overrides Function WriteToActive() As Boolean
        Dim ok As Boolean = ValidationMessage()

        If ok Then
            Progress = New dlgProgress
            Enabled = False
            Progress.InitProgress(1, LoadStr("WritingToDevice"))
            WriteSucceeded = False
            bgwWrite.RunWorkerAsync()
            Progress.ShowDialog()
            ok = WriteSucceeded

            If Not bgwInit.IsBusy Then
                bgwInit.RunWorkerAsync()
            End If


            If ok Then
                ' Additions only count as saved once the write has succeeded.
                TemporaryAdditionMade = False
            End If
        End If

        Return ok
    End Function

    ''' <summary>
    ''' Prints a text form of the working model when one exists. It returns True even when there is
    ''' nothing to print.
    ''' </summary>
    Public Overrides Function PrintConfig() As Boolean
        If voteCanvas.WorkingModel IsNot Nothing Then
            Dim s As String = voteCanvas.WorkingModel.WriteToText
            Using dlg As New dlgPrintDevice(s)
                dlg.ShowDialog(MainForm)
            End Using
        End If
        Return True
    End Function


    Public Overrides Function ResetDevice() As Boolean
        Try
            ' Resetting First makes the next Init read the configuration again instead of copying
            ' DeviceModel. False is returned if the reset command fails.
            Device.Write(&H10, {3, 0})
            First = True
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns True when the model may be saved. With no results it returns True at once. The
    ''' warnings (disabled, unfitted or insufficient links) let the user choose Yes or No. Any
    ''' limit, duplicate or recursion result blocks the save: the message is shown without a choice
    ''' and False is returned. For example, DisabledRelayUsed together with DuplicateDetectorVote
    ''' shows both lines and returns False.
    ''' </summary>
    Private Function ValidationMessage() As Boolean
        If voteCanvas.WorkingModel Is Nothing Then
            RenrirenMessageBox("Voting cannot be saved. Please try again later.")
            Return False
        End If

        Dim confirmed As Boolean = False

        Dim validationResults As List(Of VoteModel.ValidationResult) = voteCanvas.WorkingModel.Validate
        If validationResults.Count > 0 Then
            Dim proceed As Boolean = True
            Dim message As String = ""

            ' Display error message
            If validationResults.Contains(VoteModel.ValidationResult.DisabledDetectorUsed) Then
                message &= "A disabled detector has been specified." & Environment.NewLine
            End If
            If validationResults.Contains(VoteModel.ValidationResult.UnfittedDetectorUsed) Then
                message &= "An unfitted detector has been specified." & Environment.NewLine
            End If
            If validationResults.Contains(VoteModel.ValidationResult.DisabledRelayUsed) Then
                message &= "A disabled relay has been specified." & Environment.NewLine
            End If
            If validationResults.Contains(VoteModel.ValidationResult.UnfittedRelayUsed) Then
                message &= "An unfitted relay has been specified." & Environment.NewLine
            End If
            If validationResults.Contains(VoteModel.ValidationResult.InsufficientGroupLinks) Then
                message &= "A group cannot be triggered as it has fewer voters than its required count." & Environment.NewLine
            End If
            If validationResults.Contains(VoteModel.ValidationResult.InsufficientRelayLinks) Then
                message &= "A relay cannot be triggered as it has fewer voters than its required count." & Environment.NewLine
            End If
            If validationResults.Contains(VoteModel.ValidationResult.DetectorLinksExceeded) Then
                message &= "A detector has more than 8 links." & Environment.NewLine
                proceed = False
            End If
            If validationResults.Contains(VoteModel.ValidationResult.GroupLinksExceeded) Then
                message &= "A group has more than 8 links." & Environment.NewLine
                proceed = False
            End If
            If validationResults.Contains(VoteModel.ValidationResult.FaultLinksExceeded) Then
                message &= "The system fault has more than 8 links." & Environment.NewLine
                proceed = False
            End If
            If validationResults.Contains(VoteModel.ValidationResult.SounderLinksExceeded) Then
                message &= "The system sounder has more than 8 links." & Environment.NewLine
                proceed = False
            End If
            If validationResults.Contains(VoteModel.ValidationResult.MaxGroupsExceeded) Then
                message &= "The group limit of 127 has been exceeded." & Environment.NewLine
                proceed = False
            End If
            If validationResults.Contains(VoteModel.ValidationResult.DuplicateDetectorVote) Then
                message &= "A duplicate vote exists." & Environment.NewLine
                proceed = False
            End If
            If validationResults.Contains(VoteModel.ValidationResult.RecursiveGroups) Then
                message &= "A recursive group vote exists." & Environment.NewLine
                proceed = False
            End If

            ' If only result kinds not tested above are present, the message is empty and the user
            ' just sees "Continue anyway?".
            If proceed Then
                message &= "Continue anyway?"
                confirmed = RenrirenMessageBox(message, "Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes
            Else
                RenrirenMessageBox(message)
            End If
        Else
            confirmed = True
        End If
        Return confirmed
    End Function

    ''' <summary>
    ''' The copy itself is done by dlgCreating. Its last argument is False here and True in
    ''' WriteCopyToXML, which picks the target. TemporaryAdditionMade is cleared whatever the
    ''' dialog's outcome.
    ''' </summary>
    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean
        If Not ValidationMessage() Then Return False

        Dim ok As Boolean = False
        Dim factory As New DeviceFactory()

        Using dlg As New dlgCreating(name, Device, voteCanvas, False)
            dlg.ShowDialog()
            ok = dlg.Outcome
        End Using

        TemporaryAdditionMade = False

        Return ok
    End Function


    Public Overrides Function WriteCopyToXML(name As String) As Boolean
        If Not ValidationMessage() Then Return False

        Dim ok As Boolean = False
        Using dlg As New dlgCreating(name, Device, voteCanvas, True)
            dlg.ShowDialog()
            ok = dlg.Outcome
        End Using

        TemporaryAdditionMade = False

        Return ok
    End Function


    ''' <summary>
    ''' Replaces the working model with one built from another device's configuration and the
    ''' current device. It then rebuilds the canvas controls, the tree and the mode without a
    ''' background load. DeviceModel is left as it was.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Device)
        voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Loading
        voteCanvas.WorkingModel = New VoteModel(dev, Device)

        voteCanvas.Controls.Clear()
        voteCanvas.Init(False)

        InitTree()
        SetMode(VortexVoteCanvas.CanvasMode.Overview)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. e.Result starts as False, so each early exit reports failure. A
    ''' device write raises Progress events from this thread; the handler is attached only for the
    ''' duration of the call. DeviceModel is replaced only after a successful write, so it always
    ''' mirrors what was last stored.
    ''' </summary>
    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        e.Result = False
        If Device.IsVirtual Then
            If Not voteCanvas.WorkingModel.WriteToDatabase() Then Exit Sub
        Else
            AddHandler voteCanvas.WorkingModel.Progress, AddressOf Device_Configuration_Progress
            Dim ok As Boolean = voteCanvas.WorkingModel.WriteToDevice(Nothing, Nothing)
            RemoveHandler voteCanvas.WorkingModel.Progress, AddressOf Device_Configuration_Progress
            If Not ok Then Exit Sub
        End If

        voteCanvas.DeviceModel = New VoteModel(voteCanvas.WorkingModel)

        e.Result = True

    End Sub

    ''' <summary>
    ''' Progress events come from the worker thread, so the call is re-posted to the dialog's UI
    ''' thread before the dialog is changed.
    ''' </summary>
    Private Sub Device_Configuration_Progress(message As String)
        If Progress.InvokeRequired Then
            Progress.Invoke(Sub() Device_Configuration_Progress(message))
        Else
            Progress.ReplaceLine(message)
        End If
    End Sub


    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        Dim Message As String = ""
        ' When DoWork threw, e.Error is set and reading e.Result would throw. AndAlso therefore
        ' checks the error first and skips the CBool.
        WriteSucceeded = e.Error Is Nothing AndAlso CBool(e.Result)
        If WriteSucceeded Then
            Message = "Completed"
        Else
            Message = "Failed"
        End If

        ' The canvas controls are cleared here because the reload that WriteToActive starts next
        ' rebuilds them from the model.
        voteCanvas.Controls.Clear()

        Progress.SetResult(Message, WriteSucceeded)
    End Sub

    ''' <summary>
    ''' Each Add handler changes the canvas model and marks voting as unsaved in the configuration
    ''' page. It also records the temporary addition so that Clear and the save paths know to report
    ''' it as resolved.
    ''' </summary>
    Private Sub btnAddDetector_Click(sender As Object, e As EventArgs) Handles btnAddDetector.Click
        voteCanvas.AddDetectorLink()
        pgConfiguration.UnsavedVotingDetected()
        TemporaryAdditionMade = True
    End Sub

    Private Sub btnAddGroup_Click(sender As Object, e As EventArgs) Handles btnAddGroup.Click
        voteCanvas.AddGroupLink()
        pgConfiguration.UnsavedVotingDetected()
        TemporaryAdditionMade = True
    End Sub

    Private Sub btnAddFault_Click(sender As Object, e As EventArgs) Handles btnAddFault.Click
        voteCanvas.AddFaultLink()
        pgConfiguration.UnsavedVotingDetected()
        TemporaryAdditionMade = True
    End Sub

    Private Sub btnAddSounder_Click(sender As Object, e As EventArgs) Handles btnAddSounder.Click
        voteCanvas.AddSounderLink()
        pgConfiguration.UnsavedVotingDetected()
        TemporaryAdditionMade = True
    End Sub

    ''' <summary>
    ''' VotingSaved is reported only when additions were made since the last save or clear.
    ''' Otherwise Clear leaves the configuration page's unsaved state alone.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        voteCanvas.Clear()

        If TemporaryAdditionMade Then
            pgConfiguration.VotingSaved()
            TemporaryAdditionMade = False
        End If

    End Sub

    Private Sub btnAddRelay_Click(sender As Object, e As EventArgs) Handles btnAddRelay.Click
        voteCanvas.AddRelayLink()
        pgConfiguration.UnsavedVotingDetected()
        TemporaryAdditionMade = True
    End Sub

    Public Overrides ReadOnly Property IsChanged As Boolean
        Get
            Return voteCanvas.IsChanged
        End Get
    End Property

    ''' <summary>
    ''' The add buttons follow whatever the canvas now allows, and the change is passed on as a
    ''' section change.
    ''' </summary>
    Private Sub voteCanvas_CanvasUpdated(sender As Object, e As EventArgs) Handles voteCanvas.CanvasUpdated
        btnAddDetector.Enabled = voteCanvas.CanAddDetector
        btnAddFault.Enabled = voteCanvas.CanAddFault
        btnAddGroup.Enabled = voteCanvas.CanAddGroup
        btnAddRelay.Enabled = voteCanvas.CanAddRelay
        btnAddSounder.Enabled = voteCanvas.CanAddSounder

        ChildSectionsChanged(sender, e)
    End Sub

    Private TemporaryAdditionMade As Boolean = False

    ''' <summary>
    ''' The sender is the selected tile. Nothing clears the details panel and returns. Selecting a
    ''' tile in Overview also switches to Configure with that tile as subject.
    ''' </summary>
    Private Sub voteCanvas_TileSelected(sender As Object, e As EventArgs) Handles voteCanvas.TileSelected
        pnlSelected.Controls.Clear()

        If sender Is Nothing Then Exit Sub
        Dim selectedPanel As New VortexSelectedItem(Vortex, voteCanvas.WorkingModel, sender)
        selectedPanel.Dock = DockStyle.Fill
        pnlSelected.Controls.Add(selectedPanel)

        If voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Overview Then
            voteCanvas.SetSubject(sender)
            SetMode(VortexVoteCanvas.CanvasMode.Configure)
            SetView(voteCanvas.View)
        End If

    End Sub

    ''' <summary>
    ''' Only leaf nodes carry a ModelItem in Tag, so root and empty nodes are ignored. The canvas
    ''' focuses on the item's tile.
    ''' </summary>
    Private Sub tvwView_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvwView.AfterSelect
        Dim Selected As TreeNode = e.Node
        If Selected Is Nothing Then Exit Sub
        If Selected.Tag Is Nothing Then Exit Sub

        Dim item As ModelItem = Selected.Tag
        voteCanvas.SetSubject(item.Tile)
    End Sub

    ''' <summary>
    ''' The view handlers are wired to CheckedChanged, so they also fire when a button is unchecked.
    ''' Updating keeps SetView's own Checked changes from calling back in.
    ''' </summary>
    Private Sub btnTable_Click(sender As Object, e As EventArgs) Handles btnTable.CheckedChanged
        If Updating Then Exit Sub
        SetView(VortexVoteCanvas.ViewMode.Table)
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.CheckedChanged
        If Updating Then Exit Sub
        SetView(VortexVoteCanvas.ViewMode.List)
    End Sub

    Private Sub btnWheel_Click(sender As Object, e As EventArgs) Handles btnWheel.CheckedChanged
        If Updating Then Exit Sub
        SetView(VortexVoteCanvas.ViewMode.Wheel)
    End Sub

    ''' <summary>
    ''' Checks exactly one view button, matching type. For example, SetView(Table) unchecks List and
    ''' Wheel while Updating is True, so their handlers return at once.
    ''' </summary>
    Private Sub SetView(type As VortexVoteCanvas.ViewMode)
        Updating = True
        btnTable.Checked = type = VortexVoteCanvas.ViewMode.Table
        btnList.Checked = type = VortexVoteCanvas.ViewMode.List
        btnWheel.Checked = type = VortexVoteCanvas.ViewMode.Wheel
        voteCanvas.View = type
        Updating = False
    End Sub


    Private Sub btnConfigure_Click(sender As Object, e As EventArgs) Handles btnConfigure.CheckedChanged
        If Updating Then Exit Sub
        SetMode(VortexVoteCanvas.CanvasMode.Configure)
        SetView(voteCanvas.View)
    End Sub

    Private Sub btnOverview_Click(sender As Object, e As EventArgs) Handles btnOverview.CheckedChanged
        If Updating Then Exit Sub
        SetMode(VortexVoteCanvas.CanvasMode.Overview)
    End Sub

    Private Sub btnSimulate_Click(sender As Object, e As EventArgs) Handles btnSimulate.CheckedChanged
        If Updating Then Exit Sub
        SetMode(VortexVoteCanvas.CanvasMode.Simulate)
    End Sub

    ''' <summary>
    ''' Classic mode cannot hold groups. If groups exist, the user must agree to remove them. On No,
    ''' SetMode(voteCanvas.Mode) re-checks the buttons for the current mode, undoing the toggle.
    ''' Classic mode is the value -1 cast to CanvasMode.
    ''' </summary>
    Private Sub btnClassic_Click(sender As Object, e As EventArgs) Handles btnClassic.CheckedChanged
        If Updating Then Exit Sub
        If voteCanvas.GroupCount > 0 Then
            If RenrirenMessageBox("Groups cannot be used in classic mode." & Environment.NewLine &
                              "To proceed to classic mode, groups will need to be removed." & Environment.NewLine &
                              "Would you like to remove groups?", "Remove Groups",
                              MessageBoxButtons.YesNo) = DialogResult.Yes Then
                voteCanvas.WorkingModel.ClearGroupLinks()
            Else
                SetMode(voteCanvas.Mode)
                Exit Sub
            End If
        End If

        confClassic.Init(voteCanvas.WorkingModel)
        SetMode(CType(-1, VortexVoteCanvas.CanvasMode))
    End Sub

    ''' <summary>
    ''' Central mode switch. It syncs the toggle buttons, the tree and the layout under the Updating
    ''' guard. Leaving classic mode (the current mode is -1 and differs from type) calls ReinitLinks
    ''' so the canvas picks up links edited in confClassic.
    ''' </summary>
    Private Sub SetMode(type As VortexVoteCanvas.CanvasMode)
        Updating = True
        If voteCanvas.Mode = CType(-1, VortexVoteCanvas.CanvasMode) And voteCanvas.Mode <> type Then
            voteCanvas.ReinitLinks()
        End If

        ' The tree and the Clear button only work in Configure.
        tvwView.Enabled = type = VortexVoteCanvas.CanvasMode.Configure

        btnAddDetector.Enabled = voteCanvas.CanAddDetector
        btnAddFault.Enabled = voteCanvas.CanAddFault
        btnAddGroup.Enabled = voteCanvas.CanAddGroup
        btnAddRelay.Enabled = voteCanvas.CanAddRelay
        btnAddSounder.Enabled = voteCanvas.CanAddSounder

        btnClear.Enabled = type = VortexVoteCanvas.CanvasMode.Configure
        voteCanvas.Mode = type

        ' The three canvas buttons are checked from the mode the canvas reports after the
        ' assignment. The classic button is checked from the requested type.
        btnConfigure.Checked = voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Configure
        btnOverview.Checked = voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Overview
        btnSimulate.Checked = voteCanvas.Mode = VortexVoteCanvas.CanvasMode.Simulate
        btnClassic.Checked = type = CType(-1, VortexVoteCanvas.CanvasMode)

        pnlSelected.Controls.Clear()

        Me.SuspendDrawing

        ' Simulate and classic use a compact layout. The sidebar floats as a 269×90 panel at the
        ' top left, and the tiles, details, tree and view buttons are hidden. Other modes dock the
        ' sidebar to the left again.
        Dim useSmall As Boolean = type = VortexVoteCanvas.CanvasMode.Simulate Or type = CType(-1, VortexVoteCanvas.CanvasMode)
        If useSmall Then
            pnlSidebar.Dock = DockStyle.None
            pnlSidebar.Size = New Size(269, 90)
            pnlSidebar.Location = New Point(0, 0)
            pnlSidebar.BringToFront()
        Else
            pnlSidebar.Dock = DockStyle.Left
            pnlSidebar.SendToBack()
        End If
        tlpTiles.Visible = Not useSmall
        tlpSelected.Visible = Not useSmall
        tvwView.Visible = Not useSmall
        btnList.Visible = Not useSmall
        btnWheel.Visible = Not useSmall
        btnTable.Visible = Not useSmall

        ' In classic mode the canvas is hidden and the confClassic editor takes its place.
        voteCanvas.Visible = Not (type = CType(-1, VortexVoteCanvas.CanvasMode))
        confClassic.Visible = type = CType(-1, VortexVoteCanvas.CanvasMode)

        Me.ResumeDrawing

        Updating = False
    End Sub

    ''' <summary>
    ''' Edits made in the classic editor are reported as a section change, the same way canvas
    ''' updates are.
    ''' </summary>
    Private Sub confClassic_ItemChanged(sender As Object, e As EventArgs) Handles confClassic.ItemChanged
        ChildSectionsChanged(sender, e)
    End Sub
End Class
