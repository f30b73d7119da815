' Lays out and edits the links of a vote model as tiles on a canvas, and draws each link as an
' animated dashed line. Init builds a working copy of the device's model and one tile per
' detector, group, relay, fault, sounder and link, with each tile's events wired back to the
' canvas. SetSubject focuses one tile and gathers its outgoing and incoming link tiles. ReArrange
' then sets target positions for the current CanvasMode and ViewMode. A background worker steps
' tiles toward those targets, and the Paint handler draws lines, flags duplicates and shows hover
' highlights. The subject, the link lists and the dictionaries must stay in step with
' WorkingModel.Links, and PerformChecks gates every change of mode or subject.
Imports Renriren.Device
Imports System.Drawing.Drawing2D
Imports Renriren.Panel

Partial Public Class VortexVoteCanvas
    Inherits Control

    ''' <summary>
    ''' Chooses the branch taken by both ReArrange and the Paint handler; Disabled matches no branch
    ''' in either, so only the background and border are drawn.
    ''' </summary>
    Public Enum CanvasMode
        Disabled
        Loading
        Configure
        Overview
        Simulate
    End Enum

    ''' <summary>
    ''' Only OK, Undefined and Fault have a pen in DrawPairs; a pair in any other state is drawn
    ''' with no line unless overview hover styling applies.
    ''' </summary>
    Private Enum LinkState
        OK
        Undefined
        Fault
        Active
        Inactive
    End Enum

    ''' <summary>
    ''' Labels the quarter of the circle a wheel angle falls in; angle 0 to 90 is SW, 90 to 180 SE,
    ''' 180 to 270 NE and the rest NW, which puts index 0 at the left and carries on through bottom,
    ''' right and top.
    ''' </summary>
    Private Enum QuadrantType
        NE = 0
        SE = 1
        SW = 2
        NW = 3
    End Enum

    ''' <summary>
    ''' SubjectType maps both the fault and the sounder tiles to System, and AddObject uses the
    ''' requested type to decide which end of a new link the subject takes.
    ''' </summary>
    Public Enum TileType
        None
        Detector
        Group
        Relay
        System
        Link
    End Enum

    ''' <summary>
    ''' Selects the layout: Table packs tiles into a spaced grid, List packs them into tight
    ''' 32-pixel rows, and Wheel places them on a circle.
    ''' </summary>
    Public Enum ViewMode
        Table
        List
        Wheel
    End Enum

    ''' <summary>
    ''' Raised by ReportUpdate after each ReArrange outside Loading mode.
    ''' </summary>
    Public Event CanvasUpdated As EventHandler
    ''' <summary>
    ''' Raised with the chosen tile as sender, or with Nothing after a link is removed or the
    ''' subject's links are cleared.
    ''' </summary>
    Public Event TileSelected As EventHandler

    ''' <summary>
    ''' Must be assigned before Init, which reads its configuration counts and passes it to every
    ''' tile and model it creates.
    ''' </summary>
    Public Device As Vortex

    ''' <summary>
    ''' DeviceModel holds the state read from the device, and WorkingModel is the copy the canvas
    ''' edits; IsChanged compares the two.
    ''' </summary>
    Public Property DeviceModel As VoteModel
    Public Property WorkingModel As VoteModel
    ''' <summary>
    ''' The tile being configured; Overview sets it to Nothing, and most Configure paths and the
    ''' CanAdd properties test it first.
    ''' </summary>
    Private Property Subject As BaseTile
    ''' <summary>
    ''' Filled from WorkingModel.GetLinks with True in SetSubject, and added to by AddObject and
    ''' LinkReversed; CheckLinkCount caps it at 8.
    ''' </summary>
    Private Property LinksFromSubject As New List(Of BaseTile)
    Private Property LinksToSubject As New List(Of BaseTile)
    ''' <summary>
    ''' Maps each link tile in the two subject lists back to its LinkModel, so removal can update
    ''' LinkTiles and WorkingModel.Links together.
    ''' </summary>
    Private Property ActiveModelLinks As New Dictionary(Of BaseTile, LinkModel)
    ''' <summary>
    ''' Emptied when the position worker finishes, and any entry still on the canvas is removed at
    ''' that point.
    ''' </summary>
    Private ControlsToRemove As New List(Of Control)
    ''' <summary>
    ''' Rebuilt on every Overview or Configure paint; CheckDuplicateLinks and the hover highlight
    ''' read whatever the last paint left here.
    ''' </summary>
    Private Pairs As New List(Of SourceTargetPair)

    ''' <summary>
    ''' Progress control shown only in Loading mode; it is created once, on first use, and removed
    ''' when entering Overview or Configure.
    ''' </summary>
    Private prcControl As Renriren.Controls.Processing

    ''' <summary>
    ''' One tile per LinkModel, rebuilt by ReinitLinks; SetSubject indexes this with every link of
    ''' the subject, so each model link needs an entry.
    ''' </summary>
    Private Property LinkTiles As New Dictionary(Of LinkModel, LinkTile)
    ''' <summary>
    ''' Detector tiles are keyed from 1, while groups and relays are keyed by their vote block.
    ''' </summary>
    Private Property DetectorTiles As New Dictionary(Of Integer, DetectorTile)
    Private Property GroupTiles As New Dictionary(Of VortexEnums.VortexVoteBlock, GroupTile)
    Private Property RelayTiles As New Dictionary(Of VortexEnums.VortexVoteBlock, RelayTile)
    Private Property FaultTile As FaultTile
    Private Property SounderTile As SounderTile
    ''' <summary>
    ''' Keyed by detector index and rebuilt, with its old tiles disposed, each time ReArrange runs
    ''' in Simulate mode.
    ''' </summary>
    Private Property SimulateTiles As New Dictionary(Of Integer, SimulateTile)
    Private Property SystemSimulateTile As SystemSimulateTile

    ''' <summary>
    ''' Tested from the most specific tile kind first; any unknown kind, like a missing subject,
    ''' reports None.
    ''' </summary>
    Private ReadOnly Property SubjectType As TileType
        Get
            If (IsNothing(Subject)) Then Return TileType.None
            If (TypeOf (Subject) Is DetectorTile) Then Return TileType.Detector
            If (TypeOf (Subject) Is GroupTile) Then Return TileType.Group
            If (TypeOf (Subject) Is RelayTile) Then Return TileType.Relay
            If (TypeOf (Subject) Is FaultTile) Then Return TileType.System
            If (TypeOf (Subject) Is SounderTile) Then Return TileType.System
            If (TypeOf (Subject) Is LinkTile) Then Return TileType.Link
            Return TileType.None
        End Get
    End Property

    ''' <summary>
    ''' Detector, sounder and fault tiles only originate links, so the subject is placed left and
    ''' its links right; groups and relays are placed the other way.
    ''' </summary>
    Private ReadOnly Property SubjectIsSource As Boolean
        Get
            If (TypeOf (Subject) Is DetectorTile) Then Return True
            If (TypeOf (Subject) Is SounderTile) Then Return True
            If (TypeOf (Subject) Is FaultTile) Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Fraction of the canvas width for the subject's centre: with a width of 800, a source subject
    ''' centres at 200 and its links at 600, and a target subject the other way round.
    ''' </summary>
    Private ReadOnly Property SubjectLocation As Single
        Get
            Return If(SubjectIsSource, 0.25, 0.75)
        End Get
    End Property

    Private ReadOnly Property SubjectLinkLocation As Single
        Get
            Return If(SubjectIsSource, 0.75, 0.25)
        End Get
    End Property

    ''' <summary>
    ''' Runs the link checks silently first, so pending undefined, duplicate or excess links report
    ''' no change rather than a dialog.
    ''' </summary>
    Public ReadOnly Property IsChanged As Boolean
        Get
            If (Not PerformChecks(False)) Then Return False
            If (DeviceModel Is Nothing) Then Return False
            Return Not DeviceModel.Equals(WorkingModel)
        End Get
    End Property

    ''' <summary>
    ''' Counts only groups that have a model item and at least one link in either direction; groups
    ''' without a model entry are skipped.
    ''' </summary>
    Public ReadOnly Property GroupCount As Integer
        Get
            Dim c As Integer = 0
            For Each tile As GroupTile In GroupTiles.Values
                If (tile.ModelItem Is Nothing) Then Continue For
                If (
                    (WorkingModel.GetLinks(tile.ModelItem, True).Count > 0) _
                    Or
                    (WorkingModel.GetLinks(tile.ModelItem, False).Count > 0)
                ) Then
                    c += 1
                End If
            Next
            Return c
        End Get
    End Property

    ''' <summary>
    ''' Columns needed to stack count items of itemHeight in the canvas height: 10 items of 96 in a
    ''' 400-high canvas give 960 / 400 = 2.4, floored to 2, plus 1 = 3. A zero height divides by the
    ''' total instead, giving 2.
    ''' </summary>
    Private Function TableColumnsRequired(ByVal count As Integer, ByVal itemHeight As Integer) As Integer
        Dim totalHeight As Integer = count * itemHeight
        Return (Math.Floor(totalHeight / If(Me.Height = 0, totalHeight, Me.Height)) + 1)
    End Function

    ''' <summary>
    ''' Same formula as TableColumnsRequired; the List layout calls it with a 32-pixel item height.
    ''' </summary>
    Private Function ListColumnsRequired(ByVal count As Integer, ByVal itemHeight As Integer) As Integer
        Dim totalHeight As Integer = count * itemHeight
        Return (Math.Floor(totalHeight / If(Me.Height = 0, totalHeight, Me.Height)) + 1)
    End Function

    ''' <summary>
    ''' Double buffering keeps the frequent Refresh calls from the animation and dash timer from
    ''' flickering.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' When reloadFromDevice is True, both models are rebuilt from the device. When reloadFromDevice is False, the current
    ''' WorkingModel is kept and only the tiles are recreated. Relays use keys 0 to N-1 and
    ''' detectors use 1 to N.
    ''' </summary>
    Public Sub Init(ByVal reloadFromDevice As Boolean)

        ' Tiles from an earlier Init are dropped so the keyed Add calls below cannot hit duplicate
        ' keys.
        FaultTile = Nothing
        SounderTile = Nothing
        SystemSimulateTile = Nothing

        DetectorTiles.Clear()
        SimulateTiles.Clear()
        RelayTiles.Clear()
        GroupTiles.Clear()

        ' Initialise device model
        If reloadFromDevice Then
            ' WorkingModel is built from DeviceModel, so edits are made to the copy and IsChanged
            ' can compare it with the device's state.
            DeviceModel = New VoteModel(Device)
            WorkingModel = New VoteModel(DeviceModel)
        End If

        Dim rt As RelayTile
        'Initialise Relay tiles
        For i = 0 To Device.VortexConfiguration.NumberOfRelays - 1
            rt = New RelayTile(i, Device)
            ' Tile and model item point at each other; OverviewPaint follows link.Source.Tile and
            ' link.Target.Tile to find the tiles to join.
            rt.ModelItem = WorkingModel.Relays(i)
            WorkingModel.Relays(i).Tile = rt
            ' The tile's vote threshold is copied from the model item when the tile is built.
            rt.RequiredVotes = WorkingModel.Relays(i).RequiredVotes
            AddHandlers(rt)
            RelayTiles.Add(i, rt)
        Next

        'Initialise Detector Tiles
        Dim dt As DetectorTile
        For i = 1 To Device.VortexConfiguration.NumberOfDetectors
            dt = New DetectorTile(i, Device)
            dt.ModelItem = WorkingModel.Detectors(i)
            WorkingModel.Detectors(i).Tile = dt
            AddHandlers(dt)
            DetectorTiles.Add(i, dt)
        Next

        'Initialise Group Tiles
        Dim gt As GroupTile
        ' Every group block gets a tile, whether or not the model has it; tiles without a model
        ' entry keep ModelItem as Nothing.
        For i = VortexEnums.VortexVoteBlock.Group0 To VortexEnums.VortexVoteBlock.Group126
            gt = New GroupTile(i, Device)
            AddHandlers(gt)
            If (WorkingModel.Groups.ContainsKey(i)) Then
                gt.ModelItem = WorkingModel.Groups(i)
                WorkingModel.Groups(i).Tile = gt
                gt.RequiredVotes = WorkingModel.Groups(i).RequiredVotes
            Else
                gt.ModelItem = Nothing
            End If
            GroupTiles.Add(i, gt)
        Next

        'Initialise Fault and Sounder Tiles
        FaultTile = New FaultTile(Device)
        SounderTile = New SounderTile(Device)
        AddHandlers(FaultTile)
        AddHandlers(SounderTile)
        FaultTile.ModelItem = WorkingModel.Fault
        WorkingModel.Fault.Tile = FaultTile
        SounderTile.ModelItem = WorkingModel.Sounder
        WorkingModel.Sounder.Tile = SounderTile

        ' Runs last so each link tile is built against the WorkingModel and item tiles set up
        ' above.
        ReinitLinks()

    End Sub

    ''' <summary>
    ''' Recreates one tile per model link with no preset kind, replacing the whole LinkTiles map;
    ''' SetSubject looks tiles up here.
    ''' </summary>
    Public Sub ReinitLinks()
        LinkTiles.Clear()
        For Each l As LinkModel In WorkingModel.Links
            Dim lt As New LinkTile(WorkingModel, l, Device, TileType.None)
            AddHandlers(lt)
            LinkTiles.Add(l, lt)
        Next
    End Sub

    ''' <summary>
    ''' Routes every tile's events to the canvas: a changed tile rearranges, SetReceiver makes it
    ''' the subject, Remove deletes its link, and the mouse events drive hover highlighting. Only
    ''' link tiles also report reversal.
    ''' </summary>
    Private Sub AddHandlers(ByVal tile As BaseTile)
        AddHandler tile.Changed, AddressOf ItemChanged
        AddHandler tile.SetReceiver, AddressOf OnSetSubject
        AddHandler tile.Remove, AddressOf ItemRemoved
        AddHandler tile.Clicked, AddressOf TileClicked
        AddHandler tile.MouseEnter, AddressOf HighlightTileEnter
        AddHandler tile.MouseLeave, AddressOf HighlightTileLeave
        If TypeOf tile Is LinkTile Then
            AddHandler CType(tile, LinkTile).ReverseLink, AddressOf LinkReversed
        End If
    End Sub

    ''' <summary>
    ''' The null check runs first, because accepting its dialog deletes undefined links before
    ''' duplicates and counts are judged. The first failing check ends the call, so at most one
    ''' dialog appears.
    ''' </summary>
    Public Function PerformChecks(Optional ByVal showDialogs As Boolean = True) As Boolean
        If (Not CheckNullLinks(showDialogs)) Then Return False
        If (Not CheckDuplicateLinks(showDialogs)) Then Return False
        If (Not CheckLinkCount(showDialogs)) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' With showDialog False, any undefined link among the subject's links makes this return False.
    ''' If the user answers Yes, those links are removed from both lists, both dictionaries, the
    ''' model and the canvas, and the check passes.
    ''' </summary>
    Public Function CheckNullLinks(Optional ByVal showDialog As Boolean = True) As Boolean
        Dim r As Boolean = True

        Dim failedLinks As New List(Of LinkTile)

        For q = 1 To 2
            Dim l As List(Of BaseTile) = If(q = 1, Me.LinksFromSubject, Me.LinksToSubject)
            For Each link As LinkTile In l
                If link.IsUndefined Then
                    r = False
                    failedLinks.Add(link)
                End If
            Next
        Next

        If (Not r) And showDialog Then
            If (
                RenrirenMessageBox(
                    "There are undefined links." & Environment.NewLine &
                    "These will be lost if you continue." & Environment.NewLine &
                    "Would you like to continue?",
                    "Confirm",
                    MessageBoxButtons.YesNo,
                    Nothing,
                    False,
                    ""
                ) = DialogResult.Yes
            ) Then
                For Each failure As LinkTile In failedLinks
                    If LinksFromSubject.Contains(failure) Then LinksFromSubject.Remove(failure)
                    If LinksToSubject.Contains(failure) Then LinksToSubject.Remove(failure)
                    ' Every link tile in the subject lists was registered in ActiveModelLinks by
                    ' SetSubject or AddObject, so this lookup finds its model.
                    Dim lm As LinkModel = ActiveModelLinks(failure)
                    LinkTiles.Remove(lm)
                    ActiveModelLinks.Remove(failure)
                    WorkingModel.Links.Remove(lm)
                    RemoveControl(failure)
                Next

                r = True
            End If
        End If

        Return r
    End Function

    ''' <summary>
    ''' Reads the Duplicate flags that DrawPairs set on the last paint, so a newly created duplicate
    ''' is seen only after the canvas has redrawn.
    ''' </summary>
    Public Function CheckDuplicateLinks(Optional ByVal showDialog As Boolean = True) As Boolean
        Dim r As Boolean = True
        For Each p As SourceTargetPair In Pairs
            If (p.Duplicate) Then r = False
        Next
        If (Not r) And (showDialog) Then
            RenrirenMessageBox(
                "There are duplicate links." & Environment.NewLine &
                "Rectify these links before proceeding.",
                "Information",
                MessageBoxButtons.OK,
                Nothing,
                False,
                ""
            )
        End If
        Return r
    End Function

    ''' <summary>
    ''' Only outgoing links are limited: a subject with 9 outgoing links fails, while its incoming
    ''' links are not counted.
    ''' </summary>
    Public Function CheckLinkCount(Optional ByVal showDialog As Boolean = True) As Boolean
        Dim r As Boolean = LinksFromSubject.Count <= 8
        If (Not r) And (showDialog) Then
            RenrirenMessageBox(
                "There are too many links." & Environment.NewLine &
                "An item can only have up to 8 outgoing links." & Environment.NewLine &
                "Rectify the link count before proceeding.",
                "Information",
                MessageBoxButtons.OK,
                Nothing,
                False,
                ""
            )
        End If
        Return r
    End Function

    ''' <summary>
    ''' Runs the checks, adds the tile to the canvas if needed, then makes it the subject and
    ''' rebuilds its link lists. Next it keeps only the subject and its links on the canvas and lays
    ''' them out in Configure mode. A failed check leaves the previous subject in place.
    ''' </summary>
    Public Sub SetSubject(ByVal tile As BaseTile)

        ' Confirm pending changes
        If (Not PerformChecks()) Then Exit Sub

        'Check to see if this tile is already added
        If (Not Controls.Contains(tile)) Then

            ' If tile has no location then position it off screen
            If (tile.Location.Equals(New Point(0, 0))) Then
                ' Starts an unplaced tile centred horizontally just below the bottom edge so it
                ' slides in; with width 800 and a 96-wide tile, x is 352 and y is Height + 96.
                tile.Location = New Point(Me.Width / 2 - (tile.Width / 2), Height + tile.Height)
            End If

            ' Add the treeview node
            Controls.Add(tile)

        End If

        'Check to see if the tile is already the subject
        If (Not Subject Is Nothing) Then
            ' Reselecting the current subject stops here, after the tile has already been added to
            ' the canvas.
            If (tile Is Subject) Then Exit Sub
        End If

        'Set new subject
        Subject = tile

        ' Resets the subject from List styling to Normal.
        Subject.Mode = BaseTile.TileMode.Normal

        ' Get the links
        LinksFromSubject.Clear()
        LinksToSubject.Clear()
        Me.ActiveModelLinks.Clear()
        For q = 1 To 2
            Dim l As List(Of BaseTile) = If(q = 1, LinksFromSubject, LinksToSubject)
            ' GetLinks with True fills the outgoing list and with False the incoming list;
            ' outgoing tiles show their target end and incoming tiles show their source end.
            Dim links As List(Of LinkModel) = WorkingModel.GetLinks(Subject.ModelItem, q = 1)
            For Each link As LinkModel In links
                Dim t As LinkTile = LinkTiles(link)
                l.Add(t)
                Me.ActiveModelLinks.Add(t, link)
                t.DisplayMode = If(q = 1, LinkTile.DisplayModeType.Target, LinkTile.DisplayModeType.Source)
            Next
        Next

        'Add or Remove the link tiles to or from the canvas
        If (Controls.Count > 0) Then
            ' Walks backwards because RemoveControl shrinks Controls during the loop.
            For i = (Controls.Count - 1) To 0 Step -1
                Dim ctrl As BaseTile = Controls(i)
                For t = 1 To 2
                    Dim l As List(Of BaseTile) = If(t = 1, LinksFromSubject, LinksToSubject)
                    For Each l2 As BaseTile In l
                        ' A link tile whose RxTile is already on the canvas starts at that tile's
                        ' position, so it animates out from the item it refers to.
                        If (l2.RxTile Is ctrl) Then
                            l2.Location = ctrl.Location
                            If Not Controls.Contains(l2) Then Controls.Add(l2)
                        End If
                    Next
                    ' Any control that is neither the subject nor one of its link tiles is taken
                    ' off the canvas.
                    If (Not ctrl Is Subject) Then
                        If (Not LinksFromSubject.Contains(ctrl)) And (Not LinksToSubject.Contains(ctrl)) Then
                            RemoveControl(ctrl)
                        End If
                    End If
                Next
            Next
        End If

        'Update and rearrange the canvas
        Mode = CanvasMode.Configure
        ReArrange()

        'Report that tile has been selected
        RaiseEvent TileSelected(tile, New EventArgs)

    End Sub

    ''' <summary>
    ''' Clears hover highlights first, because the click may lead to a layout change; clicks do not
    ''' select tiles in Simulate mode.
    ''' </summary>
    Private Sub TileClicked(ByVal sender As BaseTile, ByVal e As EventArgs)
        HighlightTileLeave(sender, e)
        If (Me.Mode <> CanvasMode.Simulate) Then RaiseEvent TileSelected(sender, e)
    End Sub

    Public Sub AddDetectorLink()
        AddObject(TileType.Detector)
    End Sub

    Public Sub AddGroupLink()
        AddObject(TileType.Group)
    End Sub

    Public Sub AddRelayLink()
        AddObject(TileType.Relay)
    End Sub

    ''' <summary>
    ''' Fault and sounder links pass their link type so AddObject can set the system item as source.
    ''' </summary>
    Public Sub AddFaultLink()
        AddObject(TileType.System, VortexEnums.VortexAlarmNotify.System_Fault)
    End Sub

    Public Sub AddSounderLink()
        AddObject(TileType.System, VortexEnums.VortexAlarmNotify.System_Sounder)
    End Sub

    ''' <summary>
    ''' Builds a new link from the subject and the requested kind. For a relay the subject is always
    ''' the source, and a group subject gives Relay_FromGroup. Otherwise a source subject becomes
    ''' the source, and a target subject becomes the target with the system item, if any, as source.
    ''' For example, a relay subject with AddFaultLink gets source WorkingModel.Fault and target the
    ''' relay, and the link goes into LinksToSubject.
    ''' </summary>
    Private Sub AddObject(ByVal type As TileType, Optional ByVal linkType As VortexEnums.VortexAlarmNotify = VortexEnums.VortexAlarmNotify.None)

        ' The end left as Nothing is the one the new link tile still has to have chosen; until
        ' then it counts as undefined.
        Dim source As ModelItem = Nothing,
            target As ModelItem = Nothing,
            fromSubject As Boolean = SubjectIsSource

        'Is the link a relay?
        If (type = TileType.Relay) Then

            'Make subject the source for the new link
            fromSubject = True
            ' Assumes a subject is set; the CanAdd properties return False without one.
            source = Subject.ModelItem

            'If a relay is being linked from a group it should be a 'relay from group' link type
            If SubjectType = TileType.Group Then
                linkType = VortexEnums.VortexAlarmNotify.Relay_FromGroup
            End If

            ' Check whether the subject is the Sounder or Fault tiles and set the link type accordingly
            Select Case True
                Case Subject Is Me.SounderTile
                    linkType = VortexEnums.VortexAlarmNotify.System_Sounder
                Case Subject Is Me.FaultTile
                    linkType = VortexEnums.VortexAlarmNotify.System_Fault
            End Select

        Else

            'If the subject is the source then it is the first element of the new link
            If SubjectIsSource Then
                source = Subject.ModelItem

                ' Check whether the subject is the Sounder or Fault tiles and set the link type accordingly
                Select Case True
                    Case Subject Is Me.SounderTile
                        linkType = VortexEnums.VortexAlarmNotify.System_Sounder
                    Case Subject Is Me.FaultTile
                        linkType = VortexEnums.VortexAlarmNotify.System_Fault
                End Select

            Else
                'If the subject is the target then it is the second element of the new link
                target = Subject.ModelItem
                If type = TileType.Group Then
                    linkType = VortexEnums.VortexAlarmNotify.Relay_FromGroup
                End If
                'Add Sounder link
                If linkType = VortexEnums.VortexAlarmNotify.System_Sounder Then
                    source = WorkingModel.Sounder
                ElseIf linkType = VortexEnums.VortexAlarmNotify.System_Fault Then
                    source = WorkingModel.Fault
                End If
            End If

        End If

        'Create a link
        Dim newLink As New LinkModel(source, target, linkType)
        ' The link tile is told which kind of item it links to.
        Dim newTile As New LinkTile(WorkingModel, newLink, Device, type)
        AddHandlers(newTile)
        newTile.DisplayMode = If(fromSubject, LinkTile.DisplayModeType.Target, LinkTile.DisplayModeType.Source)
        If (fromSubject) Then
            LinksFromSubject.Add(newTile)
        Else
            LinksToSubject.Add(newTile)
        End If
        ' Registered in the model and in both dictionaries so ItemRemoved, Clear and
        ' CheckNullLinks can find it later.
        WorkingModel.Links.Add(newLink)
        LinkTiles.Add(newLink, newTile)
        ActiveModelLinks.Add(newTile, newLink)

        ' The new tile is not on the canvas yet, so AddSubjectLink adds it over the subject and
        ' animates it out.
        ReArrange()

    End Sub

    Private Sub ItemChanged(ByVal sender As Object, ByVal e As EventArgs)
        ReArrange()
    End Sub

    ''' <summary>
    ''' Moves the tile between the outgoing and incoming lists; its model entry in ActiveModelLinks
    ''' is unchanged.
    ''' </summary>
    Private Sub LinkReversed(ByVal sender As Object, ByVal e As EventArgs)

        'Reassign the links into and away from subject and refresh the canvas
        If LinksFromSubject.Contains(sender) Then
            LinksFromSubject.Remove(sender)
            LinksToSubject.Add(sender)
        Else
            LinksToSubject.Remove(sender)
            LinksFromSubject.Add(sender)
        End If

        ReArrange()

    End Sub

    Private Sub OnSetSubject(ByVal sender As Object, ByVal e As EventArgs)
        SetSubject(sender)
    End Sub

    ''' <summary>
    ''' The canvas starts in Table view.
    ''' </summary>
    Private _View As ViewMode = ViewMode.Table

    Public Property View As ViewMode
        Get
            Return _View
        End Get
        Set(value As ViewMode)
            ' The hovered tile is forgotten because the layout change moves every tile.
            If _View <> value Then
                _View = value
                HoveredTile = Nothing
                ReArrange()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starts Disabled until a caller sets another mode.
    ''' </summary>
    Private _Mode As CanvasMode = CanvasMode.Disabled

    Public Property Mode As CanvasMode
        Get
            Return _Mode
        End Get
        Set(value As CanvasMode)
            ' A change is dropped without notice if PerformChecks fails, after it has shown its
            ' dialogs. Simulate mode turns off the dash timer, which makes ReportUpdate call
            ' Refresh itself.
            If _Mode <> value AndAlso PerformChecks(True) Then
                _Mode = value
                tmrAnts.Enabled = Not (_Mode = CanvasMode.Simulate)
                HoveredTile = Nothing
                ReArrange()
            End If
        End Set
    End Property

    ''' <summary>
    ''' True when an incoming link of the subject is a sounder link, or when the sounder already has
    ''' 8 or more outgoing links, the cap that CheckLinkCount enforces.
    ''' </summary>
    Public ReadOnly Property HasSounder As Boolean
        Get
            For Each tile As BaseTile In LinksToSubject
                If TypeOf tile Is LinkTile AndAlso CType(tile, LinkTile).LinkType = VortexEnums.VortexAlarmNotify.System_Sounder Then Return True
                If TypeOf tile Is SounderTile Then Return True
            Next
            Return WorkingModel.GetLinks(Me.SounderTile.ModelItem, True).Count >= 8
        End Get
    End Property

    ''' <summary>
    ''' Same rules as HasSounder, applied to fault links and the fault tile.
    ''' </summary>
    Public ReadOnly Property HasFault As Boolean
        Get
            For Each tile As BaseTile In LinksToSubject
                If TypeOf tile Is LinkTile AndAlso CType(tile, LinkTile).LinkType = VortexEnums.VortexAlarmNotify.System_Fault Then Return True
                If TypeOf tile Is FaultTile Then Return True
            Next
            Return WorkingModel.GetLinks(Me.FaultTile.ModelItem, True).Count >= 8
        End Get
    End Property

    ''' <summary>
    ''' Detector links arrive at the subject, so source subjects cannot take one and no outgoing
    ''' count is checked.
    ''' </summary>
    Public ReadOnly Property CanAddDetector As Boolean
        Get
            If (Mode <> CanvasMode.Configure) Then Return False
            If (Subject Is Nothing) Then Return False
            If (TypeOf (Subject) Is DetectorTile) Then Return False
            If (TypeOf (Subject) Is SounderTile) Then Return False
            If (TypeOf (Subject) Is FaultTile) Then Return False
            Return True
        End Get
    End Property

    Public ReadOnly Property CanAddGroup As Boolean
        Get
            If (Mode <> CanvasMode.Configure) Then Return False
            If (Subject Is Nothing) Then Return False
            ' Blocks the addition once the subject has 8 outgoing links.
            If (LinksFromSubject.Count >= 8) Then Return False
            Return True
        End Get
    End Property

    Public ReadOnly Property CanAddRelay As Boolean
        Get
            If (Mode <> CanvasMode.Configure) Then Return False
            If (Subject Is Nothing) Then Return False
            ' AddObject always makes relay links outgoing from the subject, so the 8-link cap
            ' applies and a relay cannot link to a relay.
            If (TypeOf (Subject) Is RelayTile) Then Return False
            If (LinksFromSubject.Count >= 8) Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Allowed only for non-source subjects with fewer than 8 outgoing links and no sounder link
    ''' yet.
    ''' </summary>
    Public ReadOnly Property CanAddSounder As Boolean
        Get
            If (Mode <> CanvasMode.Configure) Then Return False
            If (Subject Is Nothing) Then Return False
            If (TypeOf (Subject) Is DetectorTile) Then Return False
            If (TypeOf (Subject) Is SounderTile) Then Return False
            If (TypeOf (Subject) Is FaultTile) Then Return False
            If (LinksFromSubject.Count >= 8) Then Return False
            Return Not HasSounder
        End Get
    End Property

    ''' <summary>
    ''' Allowed only for non-source subjects with fewer than 8 outgoing links and no fault link yet.
    ''' </summary>
    Public ReadOnly Property CanAddFault As Boolean
        Get
            If (Mode <> CanvasMode.Configure) Then Return False
            If (Subject Is Nothing) Then Return False
            If (TypeOf (Subject) Is DetectorTile) Then Return False
            If (TypeOf (Subject) Is SounderTile) Then Return False
            If (TypeOf (Subject) Is FaultTile) Then Return False
            If (LinksFromSubject.Count >= 8) Then Return False
            Return Not HasFault
        End Get
    End Property

    ''' <summary>
    ''' Central layout pass. It clears simulated votes, drops simulation tiles outside Simulate
    ''' mode, then sets target positions for the current mode. It ends with ReportUpdate, which
    ''' starts the animation worker and raises CanvasUpdated.
    ''' </summary>
    Private Sub ReArrange()

        If Not (IsNothing(WorkingModel)) Then
            'Clear votes and set small mode where required
            WorkingModel.ClearVotes()
            For Each r As RelayTile In RelayTiles.Values
                ' Relay trigger state is kept only in Simulate mode, where relays also switch to
                ' their small form.
                If Mode <> CanvasMode.Simulate Then r.IsTriggered = False
                r.SmallMode = (Mode = CanvasMode.Simulate)
            Next
        End If

        'If not in SimulateMode then remove all Simulation tiles
        If Mode <> CanvasMode.Simulate Then
            For Each s As SimulateTile In SimulateTiles.Values
                If Controls.Contains(s) Then Controls.Remove(s)
            Next
            If Controls.Contains(SystemSimulateTile) Then Controls.Remove(SystemSimulateTile)
        End If

        'Perform mode specific rearrangements
        Select Case Mode

            ' Overview shows the whole model, so no single tile is the subject.
            Case CanvasMode.Overview
                Subject = Nothing
                If Controls.Contains(prcControl) Then Controls.Remove(prcControl)
                Overview()

            Case CanvasMode.Configure
                'Loose processing control
                If Controls.Contains(prcControl) Then Controls.Remove(prcControl)
                'Remove any non applicable links
                Dim removeLinks As New List(Of Control)
                ' Collected first and removed afterwards, because removing controls during the For
                ' Each over Controls would break the enumeration.
                For Each c In Controls
                    If (Not LinksFromSubject.Contains(c)) And (Not LinksToSubject.Contains(c)) And (Not c Is Subject) Then
                        removeLinks.Add(c)
                    End If
                Next
                For Each link2 As Control In removeLinks
                    RemoveControl(link2)
                Next
                'Arrange items around a subject tile
                If (Not Subject Is Nothing) Then
                    ' The subject is placed first because AddSubjectLink starts new tiles at
                    ' Subject.Location and arranges wheel tiles around Subject.TargetLocation.
                    AddSubject()
                    For Each tile In LinksFromSubject
                        AddSubjectLink(tile, True)
                    Next
                    For Each tile In LinksToSubject
                        AddSubjectLink(tile, False)
                    Next
                End If

            ' Only the 96 by 96 progress control, centred, stays on the canvas; it is created once
            ' and reused.
            Case CanvasMode.Loading
                Controls.Clear()
                If prcControl Is Nothing Then
                    prcControl = New Renriren.Controls.Processing()
                    prcControl.Size = New Size(96, 96)
                    prcControl.Thickness = 8
                    prcControl.GradientColorA = ActiveColourTheme.Primary
                    prcControl.GradientColorB = ActiveColourTheme.BackGround
                    prcControl.Location = New Point(Me.Width / 2 - 48, Me.Height / 2 - 48)
                End If
                Controls.Add(prcControl)

            Case CanvasMode.Simulate
                Controls.Clear()
                ' Old simulation tiles are unhooked and disposed before new ones are built, so
                ' stale tiles no longer fire SimulateUpdate.
                For Each oldTile As SimulateTile In SimulateTiles.Values
                    RemoveHandler oldTile.Changed, AddressOf SimulateUpdate
                    oldTile.Dispose()
                Next
                If SystemSimulateTile IsNot Nothing Then
                    RemoveHandler SystemSimulateTile.Changed, AddressOf SimulateUpdate
                    SystemSimulateTile.Dispose()
                End If
                SimulateTiles.Clear()
                For Each dt As DetectorTile In DetectorTiles.Values
                    Dim t As New SimulateTile(dt, Device)
                    SimulateTiles.Add(dt.Index, t)
                    AddHandler t.Changed, AddressOf SimulateUpdate
                Next
                SystemSimulateTile = New SystemSimulateTile(Device)
                AddHandler SystemSimulateTile.Changed, AddressOf SimulateUpdate

                ' The system tile takes slot 1 and detectors take slots 2 onward out of count + 2,
                ' all at a third of the width; slot 0 stays empty.
                Dim i As Integer = 2
                CalculateLocation(SystemSimulateTile, SimulateTiles.Count + 2, 1, 0.33, False)
                For Each st As SimulateTile In SimulateTiles.Values
                    CalculateLocation(st, SimulateTiles.Count + 2, i, 0.33, False)
                    i += 1
                Next

                i = 0
                For Each r As RelayTile In RelayTiles.Values
                    ' Relays sit in a grid at 80% of the width, and each starts with its working
                    ' position equal to its target.
                    CalculateLocation(r, RelayTiles.Values.Count, i, 0.8, False)
                    r.WorkingLocation = r.TargetLocation
                    i += 1
                Next

        End Select

        'Report update to main subscriber
        ReportUpdate()

    End Sub

    ''' <summary>
    ''' Does nothing in Loading mode. The worker is started only if idle; a running worker reads the
    ''' controls again on each pass. Refresh is called directly only while the dash timer, which
    ''' otherwise repaints, is off.
    ''' </summary>
    Private Sub ReportUpdate()
        If Mode <> CanvasMode.Loading Then
            RaiseEvent CanvasUpdated(Me, New EventArgs)
            If (Not bgwPositionUpdater.IsBusy) Then
                bgwPositionUpdater.RunWorkerAsync()
            End If
            If (Not tmrAnts.Enabled) Then
                Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places a simulation tile directly in a grid with no animation. With count 10, a 96-high tile
    ''' and a 400-high canvas: columns = floor(960 / 400) + 1 = 3, rows = 4, free space 16. Index 4
    ''' is column 1, row 1, so y = (16 / 5 rounded to 3) × 2 + 96 = 102.
    ''' </summary>
    Private Sub CalculateLocation(ByVal item As SystemSimulateTile, ByVal count As Integer, ByVal index As Integer, ByVal fraction As Single, ByVal list As Boolean)
        If Not Controls.Contains(item) Then
            item.Location = New Point(Me.Width * fraction - (item.Width / 2), (Me.Height / 2 - (item.Height / 2)))
            Controls.Add(item)
        End If

        ' Columns hold as many items as fit in the height; x centres the group of columns on the
        ' fraction, with columns 20 pixels apart.
        Dim columns As Integer = CType(Math.Floor((count * item.Height) / Me.Height) + 1, Integer)
        Dim rows As Integer = CType(Math.Ceiling(count / columns), Integer)
        Dim totalHeight As Integer = rows * item.Height
        Dim freeSpace As Integer = Me.Height - totalHeight
        Dim nC As Integer = index Mod columns
        Dim nR As Integer = CType(Math.Floor(index / columns), Integer)
        Dim nY As Integer = (If(list, 0, CType(freeSpace / (rows + 1), Integer)) * (nR + 1)) + (nR * item.Height)
        ' In list layout there is no vertical gap, and the middle column (fraction 0.5) is
        ' mirrored to stack up from the bottom edge.
        If (fraction = 0.5 And list) Then
            nY = Me.Height - nY - item.Height
        End If
        Dim nX As Integer = (Me.Width * fraction) - ((item.Width / 2) * columns) + (nC * (item.Width + 20))
        item.Location = New Point(nX, nY)
    End Sub

    ''' <summary>
    ''' Same grid as the system simulation tile overload, for detector simulation tiles.
    ''' </summary>
    Private Sub CalculateLocation(ByVal item As SimulateTile, ByVal count As Integer, ByVal index As Integer, ByVal fraction As Single, ByVal list As Boolean)
        If Not Controls.Contains(item) Then
            item.Location = New Point(Me.Width * fraction - (item.Width / 2), (Me.Height / 2 - (item.Height / 2)))
            Controls.Add(item)
        End If

        Dim columns As Integer = CType(Math.Floor((count * item.Height) / Me.Height) + 1, Integer)
        Dim rows As Integer = CType(Math.Ceiling(count / columns), Integer)
        Dim totalHeight As Integer = rows * item.Height
        Dim freeSpace As Integer = Me.Height - totalHeight
        Dim nC As Integer = index Mod columns
        Dim nR As Integer = CType(Math.Floor(index / columns), Integer)
        Dim nY As Integer = (If(list, 0, CType(freeSpace / (rows + 1), Integer)) * (nR + 1)) + (nR * item.Height)
        If (fraction = 0.5 And list) Then
            nY = Me.Height - nY - item.Height
        End If
        Dim nX As Integer = (Me.Width * fraction) - ((item.Width / 2) * columns) + (nC * (item.Width + 20))
        item.Location = New Point(nX, nY)
    End Sub

    ''' <summary>
    ''' Same grid arithmetic, but only records the target; Source and Working are set to the current
    ''' location so the position worker animates the move. A tile not yet on the canvas and still at
    ''' x = 0 starts centred on its column.
    ''' </summary>
    Private Sub CalculateLocation(ByVal item As BaseTile, ByVal count As Integer, ByVal index As Integer, ByVal fraction As Single, ByVal list As Boolean)
        item.Mode = If(list, BaseTile.TileMode.List, BaseTile.TileMode.Normal)
        If Not Controls.Contains(item) Then
            If (item.Location.X = 0) Then
                item.Location = New Point(Me.Width * fraction - (item.Width / 2), (Me.Height / 2 - (item.Height / 2)))
            End If
            Controls.Add(item)
        End If

        Dim columns As Integer = CType(Math.Floor((count * item.Height) / Me.Height) + 1, Integer)
        Dim rows As Integer = CType(Math.Ceiling(count / columns), Integer)
        Dim totalHeight As Integer = rows * item.Height
        Dim freeSpace As Integer = Me.Height - totalHeight
        Dim nC As Integer = index Mod columns
        Dim nR As Integer = CType(Math.Floor(index / columns), Integer)
        Dim nY As Integer = (If(list, 0, CType(freeSpace / (rows + 1), Integer)) * (nR + 1)) + (nR * item.Height)
        If (fraction = 0.5 And list) Then
            nY = Me.Height - nY - item.Height
        End If
        Dim nX As Integer = (Me.Width * fraction) - ((item.Width / 2) * columns) + (nC * (item.Width + 20))
        item.SourceLocation = item.Location
        item.WorkingLocation = item.Location
        item.TargetLocation = New Point(nX, nY)
    End Sub

    ''' <summary>
    ''' Shows every item that has links. Wheel view puts sources, groups and relays on one circle in
    ''' that order; Table and List put them in columns at 25%, 50% and 75% of the width. Link tiles
    ''' are taken off the canvas because Overview draws only lines.
    ''' </summary>
    Private Sub Overview()

        'Arrange items into columns if they have links
        Dim i As Integer = 0
        Dim l As New List(Of BaseTile)

        'Add Detectors to list where required.
        For Each detector As DetectorTile In DetectorTiles.Values
            AddIfLinks(detector, l)
        Next

        AddIfLinks(FaultTile, l)
        AddIfLinks(SounderTile, l)

        If (Me.View = ViewMode.Wheel) Then

            For Each group As GroupTile In GroupTiles.Values
                AddIfLinks(group, l)
            Next


            For Each relay As RelayTile In RelayTiles.Values
                AddIfLinks(relay, l)
            Next

            Dim m As Integer = l.Count
            ' Circle centre and radius allow for a 96-pixel tile drawn from its top-left: on an
            ' 800 by 600 canvas the radius is 252 and the centre point is (352, 252). An empty
            ' list leaves the loop below with nothing to place.
            Dim radius As Integer = Math.Min(Me.Width, Me.Height) / 2 - 48
            Dim segment As Double = 360 / m
            Dim pointCenter As Point = New Point(Me.Width / 2 - 48, Me.Height / 2 - 48)

            Dim newX As Integer
            Dim newY As Integer
            For Each l1 As BaseTile In l

                l1.Mode = BaseTile.TileMode.Normal
                If Not Controls.Contains(l1) Then
                    'Position new tile directly over the subject tile before animating
                    l1.Location = pointCenter
                    'Add tile to form
                    Controls.Add(l1)
                End If

                ' Each tile gets an equal share of 360 degrees. With 6 tiles, index 2 gives 120,
                ' so SE with 30: px = sin 30° × 252 = 126, py = √(252² − 126²) = 218, placing it
                ' at (478, 470).
                Dim theta As Double = segment * l.IndexOf(l1)
                Dim quad As QuadrantType

                Select Case theta
                    Case < 90
                        quad = QuadrantType.SW
                    Case < 180
                        theta -= 90
                        quad = QuadrantType.SE
                    Case < 270
                        theta -= 180
                        quad = QuadrantType.NE
                    Case Else
                        theta -= 270
                        quad = QuadrantType.NW
                End Select

                Dim px As Integer = CType(Math.Sin(theta * (Math.PI / 180)) * radius, Integer)
                Dim py As Integer = CType(Math.Sqrt(radius * radius - px * px), Integer)

                Select Case quad
                    Case QuadrantType.NE
                        newY = pointCenter.Y - px
                        newX = pointCenter.X + py
                    Case QuadrantType.NW
                        newY = pointCenter.Y - py
                        newX = pointCenter.X - px
                    Case QuadrantType.SW
                        newY = pointCenter.Y + px
                        newX = pointCenter.X - py
                    Case QuadrantType.SE
                        newY = pointCenter.Y + py
                        newX = pointCenter.X + px
                End Select

                l1.SourceLocation = l1.Location
                l1.WorkingLocation = l1.Location
                l1.TargetLocation = New Point(newX, newY)

                ' With transitions off the tile jumps to its target instead of waiting for the
                ' worker.
                If AppSettings.DisableTransitions Then l1.Location = l1.TargetLocation

            Next

        Else

            Dim horz As Boolean = (Me.View = ViewMode.List)

            For Each l1 As BaseTile In l
                CalculateLocation(l1, l.Count, i, 0.25, horz)
                i += 1
            Next

            l.Clear()

            For Each group As GroupTile In GroupTiles.Values
                AddIfLinks(group, l)
            Next

            i = 0
            For Each l2 As BaseTile In l
                CalculateLocation(l2, l.Count, i, 0.5, horz)
                i += 1
            Next

            l.Clear()

            For Each relay As RelayTile In RelayTiles.Values
                AddIfLinks(relay, l)
            Next

            i = 0
            For Each l3 As BaseTile In l
                CalculateLocation(l3, l.Count, i, 0.75, horz)
                i += 1
            Next


        End If


        ' Remove all unassigned tiles
        For Each lnk As LinkTile In LinkTiles.Values
            RemoveControl(lnk)
        Next

    End Sub

    ''' <summary>
    ''' A tile whose model item has no links is left out and taken off the canvas if it was shown.
    ''' </summary>
    Private Sub AddIfLinks(ByVal tile As BaseTile, ByVal list As List(Of BaseTile))
        If WorkingModel.AnyLinks(tile.ModelItem) = False Then
            If Controls.Contains(tile) Then
                RemoveControl(tile)
            End If
        Else
            list.Add(tile)
        End If
    End Sub

    ''' <summary>
    ''' Adds the subject if needed, starting at the centre in wheel view or at its column otherwise,
    ''' then sets its target: centred vertically, and horizontally on its column or on the canvas
    ''' centre in wheel view.
    ''' </summary>
    Private Sub AddSubject()

        If Not Controls.Contains(Subject) Then
            'Add subject to canvas controls
            Controls.Add(Subject)
            'If the view is in wheel mode then start the subject in the center
            If (View = ViewMode.Wheel) Then
                Subject.Location = New Point(Me.Width / 2 - Subject.Width / 2, Me.Height / 2 - Subject.Height / 2)
            Else
                Subject.Location = New Point(Me.Width * SubjectLocation - (Subject.Width / 2), (Me.Height / 2 - (Subject.Height / 2)))
            End If
        End If

        'Set the new target point of the subject depending on the current view
        Dim dx, dy As Integer

        Select Case View

            Case ViewMode.Table
                ' Table view moves the subject half a tile further per extra link column, so that
                ' a 96-wide subject with 3 link columns moves 96 pixels.
                dx = Me.Width * SubjectLocation - (Subject.Width / 2) + (((TableColumnsRequired((LinksFromSubject.Count + LinksToSubject.Count), 96)) - 1) * (Subject.Width / 2))

            Case ViewMode.List
                dx = Me.Width * SubjectLocation - (Subject.Width / 2)

            Case ViewMode.Wheel
                dx = Me.Width * (0.5) - (Subject.Width / 2)

        End Select

        dy = Me.Height * 0.5 - (Subject.Height / 2)

        'Set both the source and the target point so that the subject tile doesn't move
        Subject.SourceLocation = Subject.Location
        Subject.TargetLocation = New Point(dx, dy)

    End Sub

    ''' <summary>
    ''' Gives one subject link tile its target. The index counts outgoing links first and incoming
    ''' after them: with 3 outgoing and 2 incoming, the second incoming tile gets index 4 of 5. A
    ''' new tile starts on top of the subject.
    ''' </summary>
    Private Sub AddSubjectLink(ByVal tile As BaseTile, ByVal bFrom As Boolean)

        'Check to see if this tile is already added
        If Not Controls.Contains(tile) Then
            'Add tile to the Controls Collection
            Controls.Add(tile)
            'Position new tile over the subject tile before running the animation
            tile.Location = Subject.Location
        End If

        ' Calculate the new target location for the new tile
        Dim dx As Integer = 0, dy As Integer = 0

        tile.Mode = If(View = ViewMode.List, BaseTile.TileMode.List, BaseTile.TileMode.Normal)

        ' Find which link we are processing
        Dim lc = LinksFromSubject.Count + LinksToSubject.Count
        Dim li As Integer
        If LinksFromSubject.Contains(tile) Then
            li = LinksFromSubject.IndexOf(tile)
        Else
            li = LinksToSubject.IndexOf(tile) + LinksFromSubject.Count
        End If

        ' Perform calculation based on current mode
        Select Case View

            ' Same spaced grid as CalculateLocation, centred on the link column.
            Case ViewMode.Table
                ' Calculate how many columns as we will need (96 is chosen as it is the length of the tile)
                Dim columns As Integer = TableColumnsRequired(lc, 96)
                ' Calculate how many rows we will need
                Dim rows As Integer = CType(Math.Ceiling(lc / columns), Integer)
                Dim totalHeight As Integer = rows * tile.Height
                Dim freeSpace As Integer = Me.Height - totalHeight
                Dim nC As Integer = li Mod columns
                Dim nR As Integer = CType(Math.Floor(li / columns), Integer)
                dy = CType(freeSpace / (rows + 1), Integer) * (nR + 1) + (nR * tile.Height)
                dx = (Me.Width * SubjectLinkLocation) - ((tile.Width / 2) * columns) + (nC * (tile.Width + 20))

            Case ViewMode.Wheel

                ' Circle around the subject's target corner with a radius of half the smaller side
                ' less half the subject width; the same quadrant mapping as Overview starts index
                ' 0 at the left.
                Dim radius As Integer = CType((Math.Min(Me.Width, Me.Height) / 2) - (Subject.Width * 0.5), Integer)
                Dim theta As Double = (360 / lc) * li

                Dim quad As QuadrantType
                Select Case theta
                    Case < 90
                        quad = QuadrantType.SW
                    Case < 180
                        theta -= 90
                        quad = QuadrantType.SE
                    Case < 270
                        theta -= 180
                        quad = QuadrantType.NE
                    Case Else
                        theta -= 270
                        quad = QuadrantType.NW
                End Select

                Dim px As Integer = CType(Math.Sin(theta * (Math.PI / 180)) * radius, Integer)
                Dim py As Integer = CType(Math.Sqrt(radius * radius - px * px), Integer)

                Select Case quad
                    Case QuadrantType.NE
                        dy = Subject.TargetLocation.Y - px
                        dx = Subject.TargetLocation.X + py
                    Case QuadrantType.NW
                        dy = Subject.TargetLocation.Y - py
                        dx = Subject.TargetLocation.X - px
                    Case QuadrantType.SW
                        dy = Subject.TargetLocation.Y + px
                        dx = Subject.TargetLocation.X - py
                    Case QuadrantType.SE
                        dy = Subject.TargetLocation.Y + py
                        dx = Subject.TargetLocation.X + px
                End Select

            ' Rows 32 pixels apart, vertically centred, with columns placed edge to edge. With 5
            ' links in a 400-high canvas there is 1 column; 32-high tiles then give y = (400 −
            ' 160) / 2 + 32 × row = 120 + 32 × row.
            Case ViewMode.List

                Dim columns As Integer = ListColumnsRequired(lc, 32)
                Dim totalHeight As Integer = Math.Ceiling(lc / columns) * tile.Height
                Dim freeSpace As Integer = Me.Height - totalHeight
                Dim nC As Integer = li Mod columns
                Dim nR As Integer = CType(Math.Floor(li / columns), Integer)

                dy = (Me.Height - totalHeight) / 2 + (32 * nR)
                dx = (Me.Width * SubjectLinkLocation) - ((tile.Width / 2) * columns) + (nC * tile.Width)

        End Select

        tile.SourceLocation = tile.Location
        tile.WorkingLocation = tile.Location
        tile.TargetLocation = New Point(dx, dy)

        If AppSettings.DisableTransitions Then
            tile.Location = tile.TargetLocation
        End If

    End Sub

    ''' <summary>
    ''' Deletes the sender's link from whichever subject list holds it, along with its model entry
    ''' and control, then rearranges. TileSelected with Nothing is raised even if the sender was in
    ''' neither list.
    ''' </summary>
    Private Sub ItemRemoved(ByVal sender As Object, ByVal e As EventArgs)

        'Loop the lists to find if the tile is from or to subject
        For i = 1 To 2
            Dim l As List(Of BaseTile) = If(i = 1, Me.LinksFromSubject, Me.LinksToSubject)
            If l.Contains(sender) Then
                'Remove the tile from the link list
                l.Remove(sender)
                'Remove the link from the model
                If (ActiveModelLinks.ContainsKey(sender)) Then
                    Dim n As LinkModel = ActiveModelLinks(sender)
                    ActiveModelLinks.Remove(sender)
                    LinkTiles.Remove(n)
                    WorkingModel.Links.Remove(n)
                End If
                'Remove the tile from the controls collection
                RemoveControl(sender)
                'Rearrange the canvas
                ReArrange()
                'Exit
                Exit For
            End If
        Next

        'Update the treeview
        RaiseEvent TileSelected(Nothing, New EventArgs)

    End Sub

    ''' <summary>
    ''' After confirmation, every link of the subject is removed from the model and dictionaries and
    ''' the canvas is emptied. ReArrange in Configure then adds the subject back on its own.
    ''' </summary>
    Public Sub Clear()
        If RenrirenMessageBox("Confirm you would like to remove all links from this item.", "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") = DialogResult.Yes Then
            For i = 1 To 2
                Dim l As List(Of BaseTile) = If(i = 1, LinksFromSubject, LinksToSubject)
                For Each lnk As BaseTile In l
                    If ActiveModelLinks.ContainsKey(lnk) Then
                        Dim n = ActiveModelLinks(lnk)
                        ActiveModelLinks.Remove(lnk)
                        LinkTiles.Remove(n)
                        WorkingModel.Links.Remove(n)
                    End If
                    RemoveControl(lnk)
                Next
            Next
            LinksFromSubject.Clear()
            LinksToSubject.Clear()
            Controls.Clear()
            ReArrange()
            RaiseEvent TileSelected(Nothing, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' One drawn line between two tiles. Equals compares tile identity only, so the link type does
    ''' not make two pairs different.
    ''' </summary>
    Private Class SourceTargetPair
        Public Source As BaseTile
        Public Target As BaseTile
        Public Type As VortexEnums.VortexAlarmNotify

        Public Property LinkState As LinkState
            Get
                ' A duplicate always reads as Fault, whatever state it was built with.
                If (Duplicate) Then
                    Return LinkState.Fault
                Else
                    Return _LinkState
                End If
            End Get
            Set(value As LinkState)
                _LinkState = value
            End Set
        End Property
        Private _LinkState As LinkState

        Public Duplicate As Boolean = False

        Public ReadOnly Property SourcePoint As Point
            Get
                ' When both ends are in list styling the line leaves from the side facing the
                ' other tile: a source at x 100 with a target at x 400 starts at the source's
                ' right edge midpoint. Otherwise both lines use tile centres.
                If (Source.Mode = BaseTile.TileMode.List And Target.Mode = BaseTile.TileMode.List) Then
                    Select Case Source.Location.X
                        Case < Target.Location.X
                            Return New Point(Source.Location.X + Source.Width, Source.Location.Y + (Source.Height / 2))
                        Case = Target.Location.X
                            Return New Point(Source.Location.X + (Source.Width / 2), Source.Location.Y + (Source.Height / 2))
                        Case > Target.Location.X
                            Return New Point(Source.Location.X, Source.Location.Y + (Source.Height / 2))
                    End Select
                Else
                    Return New Point(Source.Location.X + (Source.Width / 2), Source.Location.Y + (Source.Height / 2))
                End If
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property TargetPoint As Point
            Get
                ' Mirror of SourcePoint: the target side that faces the source, or the tile centre
                ' when either end is not in list styling.
                If (Source.Mode = BaseTile.TileMode.List And Target.Mode = BaseTile.TileMode.List) Then
                    Select Case Source.Location.X
                        Case < Target.Location.X
                            Return New Point(Target.Location.X, Target.Location.Y + (Target.Height / 2))
                        Case = Target.Location.X
                            Return New Point(Target.Location.X + (Target.Width / 2), Target.Location.Y + (Target.Height / 2))
                        Case > Target.Location.X
                            Return New Point(Target.Location.X + Target.Width, Target.Location.Y + (Target.Height / 2))
                    End Select
                    Return Nothing
                Else
                    Return New Point(Target.Location.X + (Target.Width / 2), Target.Location.Y + (Target.Height / 2))
                End If
            End Get
        End Property

        Public Sub New(ByVal src As BaseTile, ByVal tgt As BaseTile, Optional ByVal state As LinkState = LinkState.OK)
            Source = src
            Target = tgt
            LinkState = state
        End Sub

        ''' <summary>
        ''' Pairs are equal when they join the very same two tile objects in the same direction.
        ''' </summary>
        Public Overrides Function Equals(obj As Object) As Boolean
            If Not TypeOf obj Is SourceTargetPair Then Return False
            Dim c As SourceTargetPair = CType(obj, SourceTargetPair)
            If (Not c.Source Is Me.Source) Then Return False
            If (Not c.Target Is Me.Target) Then Return False
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Dashed 2-pixel pens for OK links, undefined or dimmed links, faulted links and highlighted
    ''' links; the dash timer shifts their offsets.
    ''' </summary>
    Private okPen As New Pen(ActiveColourTheme.ForeGround, 2.0F) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Private udPen As New Pen(ActiveColourTheme.Border, 2.0F) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Private ivPen As New Pen(ActiveColourTheme.ErrorText, 2.0F) With {.DashStyle = Drawing2D.DashStyle.Dash}
    Private hlPen As New Pen(ActiveColourTheme.Primary, 2.0F) With {.DashStyle = Drawing2D.DashStyle.Dash}

    Private HoveredTile As BaseTile = Nothing

    ''' <summary>
    ''' In Overview the hovered tile's partners, found in the last painted Pairs, are flagged so
    ''' they can draw themselves as related.
    ''' </summary>
    Private Sub HighlightTileEnter(ByVal sender As Object, ByVal e As EventArgs)
        HoveredTile = sender
        If (Mode = CanvasMode.Overview) Then
            For Each p As SourceTargetPair In Pairs
                If (p.Source Is HoveredTile) Then
                    p.Target.IsFriendMouseOver = True
                End If
                If (p.Target Is HoveredTile) Then
                    p.Source.IsFriendMouseOver = True
                End If
            Next
        End If
        Refresh()
    End Sub

    ''' <summary>
    ''' Clears the related flag on every tile type derived from BaseTile on the canvas.
    ''' </summary>
    Private Sub HighlightTileLeave(ByVal sender As Object, ByVal e As EventArgs)
        HoveredTile = Nothing
        For Each ctrl In Controls
            If ctrl.GetType.IsSubclassOf(GetType(BaseTile)) Then
                CType(ctrl, BaseTile).IsFriendMouseOver = False
            End If
        Next
        Refresh()
    End Sub

    ''' <summary>
    ''' Fills the background and border, then draws the lines for the current mode.
    ''' </summary>
    Private Sub VoteCanvas_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        'Draw background
        Using b As New SolidBrush(ActiveColourTheme.BackGround)
            e.Graphics.FillRectangle(b, Me.DisplayRectangle)
        End Using
        'Draw bounds
        Using p As New Pen(ActiveColourTheme.Border)
            e.Graphics.DrawRectangle(p, New Rectangle(0, 0, Width - 1, Height - 1))
        End Using

        Select Case Mode

            Case CanvasMode.Overview
                OverviewPaint(e.Graphics)

            Case CanvasMode.Configure
                ConfigurePaint(e.Graphics)

            Case CanvasMode.Simulate
                SimulatePaint(e.Graphics)

            Case CanvasMode.Loading
                LoadingPaint(e.Graphics)

        End Select

    End Sub

    ''' <summary>
    ''' One pair per model link with a type, skipping links whose ends have no tile. Links of
    ''' different types between the same two tiles share one line.
    ''' </summary>
    Private Sub OverviewPaint(ByVal g As Graphics)
        Pairs.Clear()

        For Each link As LinkModel In WorkingModel.Links
            If link.Type = VortexEnums.VortexAlarmNotify.None Then Continue For
            Dim src As BaseTile = link.Source.Tile
            Dim tgt As BaseTile = link.Target.Tile
            If src Is Nothing Or tgt Is Nothing Then Continue For
            Dim pair As New SourceTargetPair(src, tgt, LinkState.OK)
            Dim found As Boolean = False
            For Each p In Pairs
                If p.Equals(pair) Then
                    found = True
                    Exit For
                End If
            Next
            If (Not found) Then Pairs.Add(pair)
        Next
        DrawPairs(Pairs, g)
    End Sub

    ''' <summary>
    ''' With no subject a centred prompt is drawn. Otherwise each subject link becomes a pair from
    ''' subject to link tile, or from link tile to subject, marked Undefined when the link has no
    ''' type or a negative index.
    ''' </summary>
    Private Sub ConfigurePaint(ByVal g As Graphics)
        If Subject Is Nothing Then
            Using f As New Font("Segoe UI", 14, FontStyle.Regular, GraphicsUnit.Pixel),
                brs As New SolidBrush(ActiveColourTheme.ForeGround)
                Dim t As String = "Select an item to edit."
                Dim v As SizeF = g.MeasureString(t, f)
                Dim pos As Point = New Point(Me.Width / 2 - (v.Width / 2), Me.Height / 2 - (v.Height / 2))
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
                g.DrawString(t, f, brs, pos)
            End Using
            Exit Sub
        End If

        Pairs.Clear()
        g.SmoothingMode = If(bgwPositionUpdater.IsBusy, SmoothingMode.HighSpeed, SmoothingMode.HighQuality)

        Dim p As Point = Subject.Location
        p.X += Subject.Width / 2
        p.Y += Subject.Height / 2

        For q As Integer = 1 To 2
            Dim l As List(Of BaseTile) = If(q = 1, Me.LinksFromSubject, Me.LinksToSubject)

            For Each link As BaseTile In l

                Dim s As LinkState = LinkState.OK
                If CType(link, VoteTile).LinkType = VortexEnums.VortexAlarmNotify.None Then s = LinkState.Undefined
                If link.Index < 0 Then s = LinkState.Undefined

                Dim pr As SourceTargetPair
                If q = 1 Then
                    pr = New SourceTargetPair(Subject, link, s)
                Else
                    pr = New SourceTargetPair(link, Subject, s)
                End If

                ' Only defined pairs carry a type, so an undefined pair can never be marked
                ' duplicate.
                If s = LinkState.OK Then pr.Type = CType(link, VoteTile).LinkType

                Dim found As Boolean = False
                For Each pa As SourceTargetPair In Pairs
                    If pa.Equals(pr) Then
                        found = True
                        Exit For
                    End If
                Next
                If (Not found) Then Pairs.Add(pr)
            Next
        Next
        DrawPairs(Pairs, g)
    End Sub

    ''' <summary>
    ''' Marks duplicates, then draws. Two pairs are duplicates when their link tiles point at the
    ''' same source and target model items with the same non-None type, and both are then flagged.
    ''' Smoothing drops to high speed while tiles are animating.
    ''' </summary>
    Private Sub DrawPairs(list As List(Of SourceTargetPair), g As Graphics)
        For Each p As SourceTargetPair In list
            p.Duplicate = False
        Next

        If list.Count >= 2 Then
            For a As Integer = 0 To list.Count - 2
                Dim first As SourceTargetPair = list.Item(a)
                If Not first.Source.RxTile Is Nothing AndAlso Not first.Target.RxTile Is Nothing Then
                    Dim firstSource = first.Source.RxTile.ModelItem
                    Dim firstTarget = first.Target.RxTile.ModelItem
                    For c As Integer = (a + 1) To (list.Count - 1)
                        Dim second As SourceTargetPair = list.Item(c)
                        If Not second.Source.RxTile Is Nothing AndAlso Not second.Target.RxTile Is Nothing Then
                            Dim secondSource = second.Source.RxTile.ModelItem
                            Dim secondTarget = second.Target.RxTile.ModelItem
                            If firstSource Is secondSource And firstTarget Is secondTarget And first.Type = second.Type And first.Type <> VortexEnums.VortexAlarmNotify.None Then
                                first.Duplicate = True
                                second.Duplicate = True
                            End If
                        End If
                    Next
                End If
            Next
        End If

        g.SmoothingMode = If(bgwPositionUpdater.IsBusy, SmoothingMode.HighSpeed, SmoothingMode.HighQuality)

        For Each pr As SourceTargetPair In list

            ' During an Overview hover, lines touching the hovered tile use the highlight pen and
            ' all others are dimmed, whatever their state.
            If Mode = CanvasMode.Overview And Not HoveredTile Is Nothing Then
                If (pr.Source Is HoveredTile) Or (pr.Target Is HoveredTile) Then
                    g.DrawLine(hlPen, pr.SourcePoint, pr.TargetPoint)
                Else
                    g.DrawLine(udPen, pr.SourcePoint, pr.TargetPoint)
                End If
            Else
                Select Case pr.LinkState
                    Case LinkState.OK
                        g.DrawLine(okPen, pr.SourcePoint, pr.TargetPoint)

                    Case LinkState.Undefined
                        g.DrawLine(udPen, pr.SourcePoint, pr.TargetPoint)

                    Case LinkState.Fault
                        g.DrawLine(ivPen, pr.SourcePoint, pr.TargetPoint)
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Simulation needs no extra drawing; its state is shown by the tiles themselves.
    ''' </summary>
    Private Sub SimulatePaint(ByVal g As Graphics)

    End Sub

    ''' <summary>
    ''' The caption sits 10 pixels under the progress control, which ReArrange creates on entering
    ''' Loading.
    ''' </summary>
    Private Sub LoadingPaint(ByVal g As Graphics)
        Using b As New SolidBrush(ActiveColourTheme.ForeGround),
        f As New Font("Segoe UI", 14, FontStyle.Regular, GraphicsUnit.Pixel)
            Dim s As SizeF = g.MeasureString("Loading...", f)
            g.DrawString("Loading...", f, b, New Point(Me.Width / 2 - (s.Width / 2), prcControl.Bottom + 10))
        End Using
    End Sub

    ''' <summary>
    ''' Keeps the progress control centred and recomputes every target for the new size.
    ''' </summary>
    Private Sub VoteCanvas_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If (Not prcControl Is Nothing) Then prcControl.Location = New Point(Me.Width / 2 - 48, Me.Height / 2 - 48)
        ReArrange()
    End Sub

    Private Sub RemoveControl(ByVal ctrl As BaseTile)

        Controls.Remove(ctrl)

    End Sub

    ''' <summary>
    ''' Runs off the UI thread. Each pass copies the control list through Invoke, steps each tile's
    ''' working position from its current, source and target coordinates, and reports progress so
    ''' the UI thread moves the tiles. It sleeps 10 ms between passes and ends when every tile's
    ''' working position equals its target.
    ''' </summary>
    Private Sub bgwPositionUpdater_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwPositionUpdater.DoWork
        Dim allArrived As Boolean
        Do
            allArrived = True
            For Each ctrl As Control In CType(Invoke(New Func(Of List(Of Control))(AddressOf SnapshotControls)), List(Of Control))
                If (ctrl Is prcControl) Then Continue For
                If ctrl.GetType.IsSubclassOf(GetType(BaseTile)) Then
                    Dim tile = CType(ctrl, BaseTile)
                    If AppSettings.DisableTransitions Then
                        tile.WorkingLocation = tile.TargetLocation
                    Else
                        Dim x As Integer = CalculateNewPosition(tile.Location.X, tile.SourceLocation.X, tile.TargetLocation.X)
                        Dim y As Integer = CalculateNewPosition(tile.Location.Y, tile.SourceLocation.Y, tile.TargetLocation.Y)
                        tile.WorkingLocation = New Point(x, y)
                    End If
                    If (Not tile.WorkingLocation.Equals(tile.TargetLocation)) Then allArrived = False
                End If
            Next
            bgwPositionUpdater.ReportProgress(0)
            If (Not allArrived) Then System.Threading.Thread.Sleep(10)
        Loop Until allArrived

    End Sub

    ''' <summary>
    ''' Called through Invoke so Controls is read on the UI thread; the copy lets the worker loop
    ''' while the canvas adds or removes tiles.
    ''' </summary>
    Private Function SnapshotControls() As List(Of Control)
        Dim l As New List(Of Control)
        For Each ctrl As Control In Controls
            l.Add(ctrl)
        Next
        Return l
    End Function

    ''' <summary>
    ''' Runs on the UI thread, applying the worker's positions and repainting the connecting lines.
    ''' </summary>
    Private Sub bgwPositionUpdater_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwPositionUpdater.ProgressChanged
        For Each ctrl In Controls
            If (ctrl Is prcControl) Then
                ctrl.Location = New Point(Me.Width / 2 - 48, Me.Height / 2 - 48)
            ElseIf TypeOf ctrl Is BaseTile Then
                ctrl.Location = CType(ctrl, BaseTile).WorkingLocation
            End If
        Next
        Refresh()
    End Sub

    ''' <summary>
    ''' Deferred removals happen only once the worker stops moving tiles.
    ''' </summary>
    Private Sub bgwPositionUpdater_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwPositionUpdater.RunWorkerCompleted
        'Remove controls no longer required
        For Each ctrl As Control In ControlsToRemove
            If Controls.Contains(ctrl) Then Controls.Remove(ctrl)
        Next
        ControlsToRemove.Clear()
    End Sub

    ''' <summary>
    ''' Marching-ants effect: the dashes move 0.5 pixel per tick, which is 10 pixels a second at 50
    ''' ms or 2 pixels a second at 250 ms with transitions off. Ticks are skipped while the worker
    ''' repaints.
    ''' </summary>
    Private Sub tmrAnts_Tick(sender As Object, e As EventArgs) Handles tmrAnts.Tick
        If Me.DesignMode Then Exit Sub
        If AppSettings Is Nothing Then Exit Sub
        If bgwPositionUpdater.IsBusy Then Exit Sub
        okPen.DashOffset -= 0.5
        ivPen.DashOffset -= 0.5
        udPen.DashOffset -= 0.5
        hlPen.DashOffset -= 0.5
        tmrAnts.Interval = If(AppSettings.DisableTransitions, 250, 50)
        Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds all votes from the current switches: it clears them, triggers one vote per set
    ''' alarm, fault, inhibit or info flag and per system switch, then copies each relay's triggered
    ''' result to the tile with the same index.
    ''' </summary>
    Private Sub SimulateUpdate(ByVal sender As Object, ByVal e As EventArgs)
        WorkingModel.ClearVotes()
        For Each st As SimulateTile In SimulateTiles.Values
            If st.Alarm1 Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_Alarm1)
            If st.Alarm2 Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_Alarm2)
            If st.Alarm3 Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_Alarm3)
            If st.Inhibit Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_Inhibit)
            If st.Fault Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_Fault)
            If st.HiInfo Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_HiInfo)
            If st.LoInfo Then WorkingModel.TriggerVote(st.ModelItem, VortexEnums.VortexAlarmNotify.Detector_LoInfo)
        Next
        If SystemSimulateTile.Fault Then WorkingModel.TriggerVote(FaultTile.ModelItem, VortexEnums.VortexAlarmNotify.System_Fault)
        If SystemSimulateTile.Sounder Then WorkingModel.TriggerVote(SounderTile.ModelItem, VortexEnums.VortexAlarmNotify.System_Sounder)
        For Each rm As RelayModel In WorkingModel.Relays.Values
            RelayTiles(rm.Index).IsTriggered = rm.Triggered
        Next
    End Sub

End Class
