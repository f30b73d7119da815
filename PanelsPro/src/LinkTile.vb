' Shows one end of a vote link (source or target) as a tile, and lets the user repoint that end or
' change the link's trigger type. The tile's ModelItem is treated as a LinkModel, and DisplayMode
' picks which end drives the shown data: Index, RxTile, TileType, Icon and Header all follow that
' end. The context menu is rebuilt each time it opens, listing candidate items for the shown end.
' Choosing a menu item, pressing a function key or pressing a trigger digit updates the LinkModel,
' then repaints and calls PerformChanged. Reversing swaps both ends, flips DisplayMode and raises
' ReverseLink.
Option Infer Off

Imports Renriren.Device
Imports Renriren.Controls
Imports Renriren.Device.VortexEnums

Public Class LinkTile
    Inherits VoteTile
    ''' <summary>
    ''' Raised after the source and target have been swapped and DisplayMode flipped, so listeners
    ''' see the link already reversed.
    ''' </summary>
    Public Event ReverseLink As EventHandler

    ' Properties
    Protected Device As Vortex = Nothing
    Private DetectorData As Vortex.DetectorData = Nothing

    ' ModelItem
    Public Property Model As VoteModel
    ''' <summary>
    ''' Returns the base ModelItem as a LinkModel; every link accessor below reads or writes through
    ''' it, so ModelItem must hold a LinkModel first.
    ''' </summary>
    Private ReadOnly Property LinkItem As LinkModel
        Get
            Return ModelItem
        End Get
    End Property

    ' Checks if vote is gas
    Public ReadOnly Property IsGas As Boolean
        Get
            ' Defaults to True when no detector data is held; otherwise it is True only for a Gas
            ' detector type.
            Dim _retVal As Boolean = True
            If Not DetectorData Is Nothing Then
                _retVal = (DetectorData.Type = VortexDetectorType.Gas)
            End If
            Return _retVal
        End Get
    End Property

    Public Enum DisplayModeType
        Source = 0
        Target = 1
    End Enum

    Dim _Mode As DisplayModeType
    Public Property DisplayMode As DisplayModeType
        Get
            Return _Mode
        End Get
        Set(value As DisplayModeType)
            ' The cached icon is cleared so the next paint rebuilds it for the other end; Refresh
            ' repaints straight away.
            _Mode = value
            _DrawIcon = Nothing
            Refresh()
        End Set
    End Property

    Public Overrides Property Index As Integer
        Get
            ' Reports the index of whichever end is shown; the setter does nothing because the
            ' index always comes from the model. An empty end gives -1.
            Index = If(DisplayMode = DisplayModeType.Source, SourceIndex, TargetIndex)
        End Get
        Set(value As Integer)
            ' ignore
        End Set
    End Property

    ' Overrides of RxTile
    Public Overrides ReadOnly Property RxTile As BaseTile
        Get
            ' The receiving tile is the Tile of the shown end's model item, or Nothing when that
            ' end is unset.
            Return If(DisplayMode = DisplayModeType.Source, If(SourceModelItem Is Nothing, Nothing, SourceModelItem.Tile), If(TargetModelItem Is Nothing, Nothing, TargetModelItem.Tile))
        End Get
    End Property

    ' Returns Indexes
    Public ReadOnly Property SourceIndex As Integer
        Get
            SourceIndex = If(SourceModelItem Is Nothing, -1, SourceModelItem.Index)
        End Get
    End Property

    Public ReadOnly Property TargetIndex As Integer
        Get
            TargetIndex = If(TargetModelItem Is Nothing, -1, TargetModelItem.Index)
        End Get
    End Property

    ' LinkModel properties
    Public Property SourceModelItem As ModelItem
        Get
            Return LinkItem.Source
        End Get
        Set(value As ModelItem)
            LinkItem.Source = value
        End Set
    End Property
    Public Property TargetModelItem As ModelItem
        Get
            Return LinkItem.Target
        End Get
        Set(value As ModelItem)
            LinkItem.Target = value
        End Set
    End Property

    ' Overrides of vote tile properties
    Public Overrides Property LinkType As VortexAlarmNotify
        Get
            Return LinkItem.Type
        End Get
        Set(value As VortexAlarmNotify)
            LinkItem.Type = value
        End Set
    End Property

    ' Is it editable ... i.e. has a link
    Public ReadOnly Property IsUndefined() As Boolean
        Get
            ' A link needs both ends and a real trigger type; if either end is missing (index -1)
            ' or the type is NULL, it counts as undefined.
            If TargetIndex = -1 Then Return True
            If SourceIndex = -1 Then Return True
            If LinkType = VortexAlarmNotify.NULL Then Return True
            Return False
        End Get
    End Property

    ' what type it is whilste being edited
    Private DefaultTileType As VortexVoteCanvas.TileType = VortexVoteCanvas.TileType.None
    ''' <summary>
    ''' The type comes from the runtime class of the shown end's item. DefaultTileType, set from the
    ''' constructor, is used only when that end is empty or of an unlisted class. For example, in
    ''' Target mode with a RelayModel target it returns Relay whatever the default is.
    ''' </summary>
    Public Property TileType As VortexVoteCanvas.TileType
        Get
            Dim _retval As VortexVoteCanvas.TileType = DefaultTileType
            Dim _Item As ModelItem = If(DisplayMode = DisplayModeType.Source, SourceModelItem, TargetModelItem)
            If Not _Item Is Nothing Then
                Select Case True
                    Case TypeOf (_Item) Is DetectorModel
                        _retval = VortexVoteCanvas.TileType.Detector
                    Case TypeOf (_Item) Is GroupModel
                        _retval = VortexVoteCanvas.TileType.Group
                    Case TypeOf (_Item) Is RelayModel
                        _retval = VortexVoteCanvas.TileType.Relay
                    ' Fault and sounder items share the System type, which has no default icon and
                    ' cannot be changed from the menu.
                    Case TypeOf (_Item) Is FaultModel OrElse TypeOf (_Item) Is SounderModel
                        _retval = VortexVoteCanvas.TileType.System
                End Select
            End If
            Return _retval
        End Get
        Set(value As VortexVoteCanvas.TileType)
            DefaultTileType = value
        End Set
    End Property

    ' Returns a default icon based on type
    Public ReadOnly Property DefaultIcon As Image
        Get
            ' For None and System the result stays Nothing.
            Dim _retVal As Image = Nothing
            Select Case TileType
                Case VortexVoteCanvas.TileType.Relay
                    _retVal = My.Resources.ic_relays
                Case VortexVoteCanvas.TileType.Detector
                    _retVal = My.Resources.xgard
                Case VortexVoteCanvas.TileType.Group
                    _retVal = My.Resources.ic_folder_open
                Case VortexVoteCanvas.TileType.None
                    ' do nothing
                Case VortexVoteCanvas.TileType.System
                    ' do nothing
            End Select
            Return _retVal
        End Get
    End Property

    ' Clears icon
    Public Sub ClearIcon()
        _DrawIcon = Nothing
    End Sub

    ' Constructors
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Themes every menu item and sets the trigger item icons before storing the model, link and
    ''' device. TileType t is only the fallback used until an end is assigned.
    ''' </summary>
    Public Sub New(ByVal mdl As VoteModel, ByVal item As LinkModel, dev As Renriren.Device.Device, Optional t As VortexVoteCanvas.TileType = VortexVoteCanvas.TileType.None)
        InitializeComponent()
        mnuLink.Renderer = New RenrirenRenderer
        tsiChangeItem.ForeColor = ActiveColourTheme.SecondaryText
        tsiRemove.ForeColor = ActiveColourTheme.SecondaryText
        tsiChangeTrigger.ForeColor = ActiveColourTheme.SecondaryText
        tsiAlarmOne.ForeColor = ActiveColourTheme.SecondaryText
        tsiAlarmTwo.ForeColor = ActiveColourTheme.SecondaryText
        tsiAlarmThree.ForeColor = ActiveColourTheme.SecondaryText
        tsiInhibit.ForeColor = ActiveColourTheme.SecondaryText
        tsiFault.ForeColor = ActiveColourTheme.SecondaryText
        tsiHiInfo.ForeColor = ActiveColourTheme.SecondaryText
        tsiLoInfo.ForeColor = ActiveColourTheme.SecondaryText
        tsiEdit.ForeColor = ActiveColourTheme.SecondaryText
        tsiReverse.ForeColor = ActiveColourTheme.SecondaryText
        tsiAlarmOne.Image = My.Resources.ic_alarm1
        tsiAlarmTwo.Image = My.Resources.ic_alarm2
        tsiAlarmThree.Image = My.Resources.ic_alarm3
        tsiFault.Image = DarkImage(My.Resources.faulttriangle)
        tsiInhibit.Image = DarkImage(My.Resources.alarm_inhibit)
        tsiLoInfo.Image = My.Resources.info_low
        tsiHiInfo.Image = My.Resources.info_high

        ' set vars
        Me.Model = mdl
        ' Must be a LinkModel, because LinkItem converts ModelItem to that type on every access.
        ModelItem = item
        Me.Device = dev
        Me.TileType = t
    End Sub

    ' Overrides of Icons
    Public Overrides ReadOnly Property Icon As Image
        Get
            ' Uses the receiving tile's icon when one exists, otherwise the type-based default
            ' icon.
            Return If(RxTile Is Nothing, DefaultIcon, RxTile.Icon)
        End Get
    End Property

    ' Override of Header Text
    Public Overrides ReadOnly Property Header As String
        Get
            ' Shows "---" when the shown end has no tile to take a header from.
            Return If(RxTile Is Nothing, "---", RxTile.Header)
        End Get
    End Property

    ' On Paint
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' do base first
        MyBase.OnPaint(e)

        ' Draw Link if set
        Select Case LinkType
            ' NULL and the VOTE_* link kinds get no footer; only alarm, inhibit, fault and info
            ' triggers are drawn.
            Case VortexAlarmNotify.NULL, VortexAlarmNotify.VOTE_OUTPUT, VortexAlarmNotify.VOTE_INPUT, VortexAlarmNotify.VOTE_INHIBIT
                ' do we do anything here if its output input etc... only specific ones we want to draw
            Case Else
                ' Draw the state on
                Dim _Icon As Image = GetLinkIcon()
                ' The footer text is the enum member name, e.g. A2 draws "A2" with the second
                ' alarm icon.
                DrawFooter(e.Graphics, LinkType.ToString, _Icon)
        End Select
    End Sub

    ' Returns correct trigger warning icon
    Private Function GetLinkIcon() As Image
        ' Returns Nothing for any type not listed, so the footer is then drawn without an icon.
        Dim _Ret As Image = Nothing
        Select Case LinkType
            Case VortexAlarmNotify.A1
                _Ret = My.Resources.ic_alarm1
            Case VortexAlarmNotify.A2
                _Ret = My.Resources.ic_alarm2
            Case VortexAlarmNotify.A3
                _Ret = My.Resources.ic_alarm3
            Case VortexAlarmNotify.INHIBIT
                _Ret = DarkImage(My.Resources.alarm_inhibit)
            Case VortexAlarmNotify.FAULT
                _Ret = My.Resources.ic_error_red
            Case VortexAlarmNotify.INFOHI
                _Ret = My.Resources.info_high
            Case VortexAlarmNotify.INFOLO
                _Ret = My.Resources.info_low
        End Select

        Return _Ret
    End Function

    ' Calling Form/User Control
#Region "Minor Menu Class Stuff"

    ''' <summary>
    ''' The dropdown is rebuilt on every opening, so it reflects link counts and the current ends as
    ''' they are at that moment.
    ''' </summary>
    Private Sub mnuLink_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles mnuLink.Opening
        ' setup drop down
        SetupDropdown()
    End Sub

    ' Setup
    Protected Overridable Sub SetupDropdown()
        ' local
        Dim _Number As Integer = 0

        ' setup drop down
        Dim _Enabled As Boolean = True
        ' Trigger editing is offered when the source is a detector, and it is forced on below when
        ' the shown end is a detector.
        Dim _Trigger As Boolean = TypeOf (SourceModelItem) Is DetectorModel

        ' Setup
        tsiChangeItem.DropDownItems.Clear()
        ' _Number sets how many detector or relay entries are listed. Groups leave it at 0 because
        ' they are listed by their own loop, and System hides the change item and its separator.
        Select Case TileType

            Case VortexVoteCanvas.TileType.Detector
                tsiChangeItem.Text = "Change Detector"
                _Number = Device.VortexConfiguration.NumberOfDetectors
                _Trigger = True

            Case VortexVoteCanvas.TileType.Relay
                tsiChangeItem.Text = "Change Relay"
                _Number = Device.VortexConfiguration.NumberOfRelays

            Case VortexVoteCanvas.TileType.Group
                tsiChangeItem.Text = "Change Group"

            Case VortexVoteCanvas.TileType.System
                _Enabled = False

        End Select

        ' set enabled state
        tsiChangeItem.Visible = _Enabled
        tsiSep.Visible = _Enabled

        ' Add
        If _Enabled Then
            ' lets add the contents of the dropdown from the model
            If TileType = VortexVoteCanvas.TileType.Group Then
                ' add the groups
                For _GrpIndex As Integer = VortexVoteBlock.Group0 To VortexVoteBlock.Group126
                    ' lets create the groups dropdown
                    Dim _Grp As GroupModel = Model.Groups(_GrpIndex)
                    ' Only groups that already take part in a link, in either direction, are
                    ' offered as existing groups.
                    If (Model.GetLinks(_Grp, True).Count > 0) Or (Model.GetLinks(_Grp, False).Count > 0) Then
                        ' OK do item
                        Dim _tsi As New ToolStripMenuItem
                        ' The model group index minus 127 gives the displayed group number; for
                        ' example, model index 132 shows as "Group #5". ChangeTarget adds 127
                        ' back.
                        Dim _index As Integer = _GrpIndex - 127
                        _tsi.ForeColor = ActiveColourTheme.SecondaryText
                        _tsi.Text = String.Concat(GetString, " #", _index.ToString)
                        ' The shortcut labels match ChangeTarget, where Shift adds 10 and Ctrl
                        ' adds 20. So 25 shows "Ctrl+F5" and 35 shows "Ctrl+Shift+F5"; numbers
                        ' above 42 get no label.
                        Select Case _index
                            Case <= 10
                                _tsi.ShortcutKeyDisplayString = String.Concat("F", _index.ToString)
                            Case <= 20
                                _tsi.ShortcutKeyDisplayString = String.Concat("Shift+F", (_index - 10).ToString)
                            Case <= 30
                                _tsi.ShortcutKeyDisplayString = String.Concat("Ctrl+F", (_index - 20).ToString)
                            Case <= 42
                                _tsi.ShortcutKeyDisplayString = String.Concat("Ctrl+Shift+F", (_index - 30).ToString)
                        End Select
                        _tsi.Tag = _Grp
                        _tsi.Image = DarkImage(My.Resources.folder_tiny)
                        ' A group is greyed out once GetLinks(…, True) reports 8 or more links. It
                        ' is also disabled if it is already this link's source or target, so a
                        ' link cannot join a group to itself.
                        _tsi.Enabled = (Model.GetLinks(_tsi.Tag, True).Count < 8)
                        If _tsi.Enabled AndAlso ((_tsi.Tag Is SourceModelItem) Or (_tsi.Tag Is TargetModelItem)) Then _tsi.Enabled = False
                        AddHandler _tsi.Click, AddressOf MenuItemSelected
                        tsiChangeItem.DropDownItems.Add(_tsi)
                    End If
                Next
            Else
                ' Add the relays, detectors, groups
                For _Index As Integer = 1 To _Number
                    ' Each entry's Tag holds the model item, and MenuItemSelected reads it back
                    ' when the entry is clicked.
                    Dim _tsi As New ToolStripMenuItem
                    _tsi.ForeColor = ActiveColourTheme.SecondaryText
                    _tsi.Text = String.Concat(GetString, " #", _Index.ToString)
                    Select Case _Index
                        Case <= 10
                            _tsi.ShortcutKeyDisplayString = String.Concat("F", _Index.ToString)
                        Case <= 20
                            _tsi.ShortcutKeyDisplayString = String.Concat("Shift+F", (_Index - 10).ToString)
                        Case <= 30
                            _tsi.ShortcutKeyDisplayString = String.Concat("Ctrl+F", (_Index - 20).ToString)
                        Case <= 42
                            _tsi.ShortcutKeyDisplayString = String.Concat("Ctrl+Shift+F", (_Index - 30).ToString)
                    End Select
                    ' The text first set to "Detector #n" or "Relay #n" is replaced by the item's
                    ' tile header. Only detectors are capped at 8 links here; relays are always
                    ' enabled.
                    Select Case TileType
                        Case VortexVoteCanvas.TileType.Detector
                            _tsi.Tag = Model.Detectors(_Index)
                            _tsi.Text = Model.Detectors(_Index).Tile.Header
                            _tsi.Image = DarkImage(My.Resources.xgard_16)
                            _tsi.Enabled = (Model.GetLinks(_tsi.Tag, True).Count < 8)

                        Case VortexVoteCanvas.TileType.Relay
                            ' Detectors are looked up from 1 but relays from 0, so relay n is
                            ' Relays(n - 1).
                            _tsi.Tag = Model.Relays(_Index - 1)
                            _tsi.Text = Model.Relays(_Index - 1).Tile.Header
                            _tsi.Image = DarkImage(My.Resources.relay_tiny)
                    End Select
                    AddHandler _tsi.Click, AddressOf MenuItemSelected
                    tsiChangeItem.DropDownItems.Add(_tsi)
                Next
            End If
        End If

        ' Add New Group
        If TileType = VortexVoteCanvas.TileType.Group Then
            ' The next empty group is always added and enabled, with no link-count check, so a new
            ' group can be started from this menu.
            Dim _Grp As GroupModel = Model.GetNextEmptyGroup
            Dim _tsi As New ToolStripMenuItem
            Dim _index As Integer = _Grp.Index - 127
            _tsi.ForeColor = ActiveColourTheme.SecondaryText
            _tsi.Image = DarkImage(My.Resources.folder_tiny)
            _tsi.Text = String.Concat(GetString, " #", _index.ToString)
            Select Case _index
                Case <= 10
                    _tsi.ShortcutKeyDisplayString = String.Concat("F", _index.ToString)
                Case <= 20
                    _tsi.ShortcutKeyDisplayString = String.Concat("Shift+F", (_index - 10).ToString)
                Case <= 30
                    _tsi.ShortcutKeyDisplayString = String.Concat("Ctrl+F", (_index - 20).ToString)
                Case <= 42
                    _tsi.ShortcutKeyDisplayString = String.Concat("Ctrl+Shift+F", (_index - 30).ToString)
            End Select
            _tsi.Tag = _Grp
            AddHandler _tsi.Click, AddressOf MenuItemSelected
            tsiChangeItem.DropDownItems.Add(_tsi)

        End If

        ' Is there a receiver? nb could flash see below.
        tsiChangeTrigger.Visible = _Trigger
        ' Edit is offered only when the shown end has a receiving tile to open.
        tsiEdit.Visible = Not RxTile Is Nothing

        ' Add reverse menu option - if source and target are groups only
        tsiReverse.Visible = False
        ' Reverse is offered only for VOTE_INHIBIT links whose two ends are both groups.
        If LinkType = VortexAlarmNotify.VOTE_INHIBIT Then
            If (TypeOf (TargetModelItem) Is GroupModel) And (TypeOf (SourceModelItem) Is GroupModel) Then tsiReverse.Visible = True
        End If

    End Sub

    ' This gets the string
    Protected Overridable Function GetString() As String
        ' Gives the item label prefix; None and System produce an empty string.
        Dim _str As String = ""
        Select Case TileType
            Case VortexVoteCanvas.TileType.Relay
                _str = "Relay"
            Case VortexVoteCanvas.TileType.Detector
                _str = "Detector"
            Case VortexVoteCanvas.TileType.Group
                _str = "Group"
        End Select
        Return _str
    End Function

    ' AddHandler
    Protected Sub MenuItemSelected(sender As Object, e As EventArgs)
        ' call to set tile details
        Dim _newItem As ModelItem = CType(CType(sender, ToolStripMenuItem).Tag, ModelItem)
        ' Only the end being shown is replaced; the other end of the link is left as it was.
        If DisplayMode = DisplayModeType.Source Then
            SourceModelItem = _newItem
        Else
            TargetModelItem = _newItem
        End If
        ' The icon cache is cleared and the tile repainted before PerformChanged, so listeners see
        ' the tile already updated.
        _DrawIcon = Nothing
        Refresh()
        PerformChanged()
    End Sub

    ' Remove click event
    Private Sub tsiRemove_Click(sender As System.Object, e As System.EventArgs) Handles tsiRemove.Click
        PerformRemove()
    End Sub

    ' Edit
    Private Sub tsiEdit_Click(sender As System.Object, e As System.EventArgs) Handles tsiEdit.Click
        ' call base routine to edit the receiving tile
        PerformSetReceiver(True)
    End Sub

    Private Sub tsiReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsiReverse.Click
        ' Swap source and target
        Dim _Tmp As ModelItem = Me.TargetModelItem
        ' Source and target are swapped through the LinkModel properties, so the link model itself
        ' is reversed.
        Me.TargetModelItem = Me.SourceModelItem
        Me.SourceModelItem = _Tmp

        ' send the reverse link event.
        DisplayMode = If(DisplayMode = DisplayModeType.Source, DisplayModeType.Target, DisplayModeType.Source)
        RaiseEvent ReverseLink(Me, New EventArgs)
    End Sub

    Private Sub tsiTrigger_Click(sender As Object, e As EventArgs) Handles tsiAlarmOne.Click, tsiAlarmThree.Click, tsiAlarmTwo.Click, tsiInhibit.Click, tsiFault.Click, tsiHiInfo.Click, tsiLoInfo.Click
        ' set change vote type
        Dim _tsi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Each trigger menu item's Tag is read as the VortexAlarmNotify value to apply.
        ChangeTrigger(CType(_tsi.Tag, VortexAlarmNotify))
    End Sub

    ' Override the Key function for us
    Protected Overrides Sub KeyPressed(key As Keys)
        ' F1–F12 pick an item number, adjusted by Shift and Ctrl in ChangeTarget. Digits 1–7, on
        ' the main row or the number pad, set triggers in menu order: A1, A2, A3, INHIBIT, FAULT,
        ' INFOHI, INFOLO.
        Select Case key
            Case Keys.F1
                ChangeTarget(1)
            Case Keys.F2
                ChangeTarget(2)
            Case Keys.F3
                ChangeTarget(3)
            Case Keys.F4
                ChangeTarget(4)
            Case Keys.F5
                ChangeTarget(5)
            Case Keys.F6
                ChangeTarget(6)
            Case Keys.F7
                ChangeTarget(7)
            Case Keys.F8
                ChangeTarget(8)
            Case Keys.F9
                ChangeTarget(9)
            Case Keys.F10
                ChangeTarget(10)
            Case Keys.F11
                ChangeTarget(11)
            Case Keys.F12
                ChangeTarget(12)
            Case Keys.NumPad1, Keys.D1
                ChangeTrigger(VortexAlarmNotify.A1)
            Case Keys.NumPad2, Keys.D2
                ChangeTrigger(VortexAlarmNotify.A2)
            Case Keys.NumPad3, Keys.D3
                ChangeTrigger(VortexAlarmNotify.A3)
            Case Keys.NumPad4, Keys.D4
                ChangeTrigger(VortexAlarmNotify.INHIBIT)
            Case Keys.NumPad5, Keys.D5
                ChangeTrigger(VortexAlarmNotify.FAULT)
            Case Keys.NumPad6, Keys.D6
                ChangeTrigger(VortexAlarmNotify.INFOHI)
            Case Keys.NumPad7, Keys.D7
                ChangeTrigger(VortexAlarmNotify.INFOLO)
        End Select
    End Sub

    Private Sub ChangeTarget(Target As Integer)
        ' Pressed 1 - 12
        Dim _Item As ModelItem = Nothing

        ' shift
        If My.Computer.Keyboard.ShiftKeyDown Then
            ' Shift adds 10 and Ctrl adds 20, so holding both adds 30; for example, Ctrl+Shift+F2
            ' selects item 32.
            Target += 10
        End If

        If My.Computer.Keyboard.CtrlKeyDown Then
            Target += 20
        End If

        Select Case TileType
            Case VortexVoteCanvas.TileType.Detector
                ' The detector limit comes from ActiveDevice, not the Device field: 4 detectors
                ' per input module. With 3 modules the limit is 12, so item 13 is ignored, as is
                ' any detector that already has 8 or more links.
                Dim _Max As Integer = CType(ActiveDevice, Vortex).VortexConfiguration.NumberOfInputModules * 4
                If Target > _Max Then Exit Sub
                _Item = Model.Detectors(Target)
                If Model.GetLinks(_Item, True).Count >= 8 Then Exit Sub

            Case VortexVoteCanvas.TileType.Group
                ' Adding &H7F (127) turns the group number into its model index, the reverse of
                ' the menu's -127. Full groups and groups already at either end of this link are
                ' rejected.
                _Item = Model.Groups(Target + &H7F)
                If Model.GetLinks(_Item, True).Count >= 8 Then Exit Sub
                If (_Item Is SourceModelItem) OrElse (_Item Is TargetModelItem) Then Exit Sub

            Case VortexVoteCanvas.TileType.Relay
                Dim _Max As Integer = CType(ActiveDevice, Vortex).VortexConfiguration.NumberOfOutputModules * 8
                If Target > _Max Then Exit Sub
                ' The relay limit is 8 relays per output module, and relays are indexed from 0.
                _Item = Model.Relays(Target - 1)

        End Select

        ' System and None tile types leave _Item as Nothing, so the key press changes nothing.
        If Not _Item Is Nothing Then
            ' call to set tile details
            If DisplayMode = DisplayModeType.Source Then
                SourceModelItem = _Item
            Else
                TargetModelItem = _Item
            End If
            _DrawIcon = Nothing
            Refresh()
            PerformChanged()
        End If
    End Sub

    ' Change Trigger
    Private Sub ChangeTrigger(type As VortexAlarmNotify)
        ' The trigger changes only for detector-based links; for any other link the call does
        ' nothing, with no change notification.
        If (TypeOf (SourceModelItem) Is DetectorModel) Or (Me.TileType = VortexVoteCanvas.TileType.Detector) Then
            LinkType = type
            Refresh()
            PerformChanged()
        End If
    End Sub

#End Region

End Class
