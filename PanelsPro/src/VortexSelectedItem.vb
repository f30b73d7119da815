''' <summary>
''' Edits the properties of one selected tile on a vote canvas. The constructor fills the trigger
''' list, shows the tile's header and icon, and picks which controls are visible from the tile's
''' type. Each handler then writes the edit into both the tile's ModelItem and the tile, redraws the
''' tile, and calls PerformChanged. The Init flag is True while the form sets controls itself,
''' during construction and while cmbIdentifier_DropDown rebuilds its list, so events raised by
''' those changes skip their work.
''' </summary>
Public Class VortexSelectedItem
    Dim Init As Boolean = True
    Dim Device As Renriren.Device.Vortex
    Dim Model As VoteModel


    ''' <summary>
    ''' Taken from the selected tile at construction; the handlers reach the model through
    ''' Tile.ModelItem instead.
    ''' </summary>
    Dim Data As ModelItem
    Dim Tile As BaseTile

    Public Sub New(dev As Renriren.Device.Vortex, mdl As VoteModel, selectedTile As BaseTile)
        Device = dev
        Model = mdl
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Data = selectedTile.ModelItem
        Tile = selectedTile

        ' The code uses each entry's position as its VortexAlarmNotify value in both directions,
        ' so this order has to stay in step with the enum.
        cmbTrigger.Items.Clear()
        cmbTrigger.AddItem("Undefined", Renriren.Device.VortexEnums.VortexAlarmNotify.Undefined)
        cmbTrigger.AddItem("Alarm 1", Renriren.Device.VortexEnums.VortexAlarmNotify.Alarm1)
        cmbTrigger.AddItem("Alarm 2", Renriren.Device.VortexEnums.VortexAlarmNotify.Alarm2)
        cmbTrigger.AddItem("Alarm 3", Renriren.Device.VortexEnums.VortexAlarmNotify.Alarm3)
        cmbTrigger.AddItem("Inhibit", Renriren.Device.VortexEnums.VortexAlarmNotify.Inhibit)
        cmbTrigger.AddItem("Fault", Renriren.Device.VortexEnums.VortexAlarmNotify.Fault)
        cmbTrigger.AddItem("Info High", Renriren.Device.VortexEnums.VortexAlarmNotify.InfoHigh)
        cmbTrigger.AddItem("Info Low", Renriren.Device.VortexEnums.VortexAlarmNotify.InfoLow)

        lblIdentifier.Text = selectedTile.Header

        imgItem.Image = selectedTile.IconToDraw

        Dim IsNumeric As Boolean = False
        Dim IsLink As Boolean = False
        Dim IsGroup As Boolean = False

        ' Select Case True runs the first Case whose TypeOf test holds; Detector, Sounder and
        ' Fault tiles leave all three flags False, so only the label and icon show.
        Select Case True
            Case TypeOf Tile Is LinkTile
                ' For a link, IsGroup only means the combo replaces the label; the combo starts
                ' with just the current item and is filled on DropDown.
                IsGroup = True
                cmbIdentifier.AddItem(lblIdentifier.Text, Data)
                cmbIdentifier.SelectedIndex = 0

                ' The trigger combo shows only when Type is at most InfoLow, the last entry added;
                ' setting SelectedIndex here fires cmbTrigger_SelectedIndexChanged while Init is
                ' still True.
                If CType(Data, LinkModel).Type <= Renriren.Device.VortexEnums.VortexAlarmNotify.InfoLow Then
                    IsLink = True
                    cmbTrigger.SelectedIndex = CType(Data, LinkModel).Type
                End If
            Case TypeOf Tile Is RelayTile
                ' Setting Value fires nudVotes_ValueChanged, which exits on Init; a count outside
                ' the control's Minimum to Maximum makes this assignment throw.
                nudVotes.Value = CType(Tile, RelayTile).RequiredVotes
                IsNumeric = True
            Case TypeOf Tile Is GroupTile
                nudVotes.Value = CType(Tile, GroupTile).RequiredVotes
                IsNumeric = True
            Case TypeOf Tile Is DetectorTile
            Case TypeOf Tile Is SounderTile
            Case TypeOf Tile Is FaultTile
        End Select

        lblIdentifier.Visible = Not IsGroup
        cmbIdentifier.Visible = IsGroup

        cmbTrigger.Visible = IsLink

        lblVotes.Visible = IsNumeric
        nudVotes.Visible = IsNumeric

        ' Cleared last, so from here on only the user's edits reach the handlers.
        Init = False
    End Sub


    Private Sub nudVotes_ValueChanged(sender As Object, e As EventArgs) Handles nudVotes.ValueChanged
        If Init = True Then Exit Sub

        ' The model and the tile both get the new count so they stay equal; a LinkTile matches but
        ' changes nothing, yet is still refreshed and reported.
        Select Case True
            Case TypeOf Tile Is RelayTile
                ' Value is a Decimal and is converted to Integer implicitly on assignment.
                CType(Tile.ModelItem, RelayModel).RequiredVotes = nudVotes.Value
                CType(Tile, RelayTile).RequiredVotes = nudVotes.Value
            Case TypeOf Tile Is GroupTile
                CType(Tile.ModelItem, GroupModel).RequiredVotes = nudVotes.Value
                CType(Tile, GroupTile).RequiredVotes = nudVotes.Value
            Case TypeOf Tile Is LinkTile
        End Select

        Tile.Refresh()
        Tile.PerformChanged()
    End Sub

    Private Sub cmbIdentifier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIdentifier.SelectedIndexChanged
        If Init Then Exit Sub
        Dim newItem = CType(cmbIdentifier.SelectedTag, ModelItem)
        ' Only link tiles show this combo, so the cast assumes a LinkTile.
        With CType(Tile, LinkTile)
            ' Source mode replaces the source end; any other mode replaces the target end.
            If .DisplayMode = LinkTile.DisplayModeType.Source Then
                .SourceModelItem = newItem
            Else
                .TargetModelItem = newItem
            End If

            .ClearIcon()
            .Refresh()
        End With
        Tile.PerformChanged()
    End Sub

    Private Sub cmbTrigger_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTrigger.SelectedIndexChanged
        ' The write-back has no Init check, so the constructor's selection at load writes back the
        ' Type it just read; only a later choice counts as a change.
        CType(Tile.ModelItem, LinkModel).Type = cmbTrigger.SelectedIndex
        ' The tile's LinkType is kept equal to the model's Type.
        CType(Tile, LinkTile).LinkType = cmbTrigger.SelectedIndex

        Tile.Refresh()
        If Not Init Then Tile.PerformChanged()
    End Sub

    Private Sub cmbIdentifier_DropDown(sender As Object, e As EventArgs) Handles cmbIdentifier.DropDown
        ' Clearing and refilling the list changes the selection, which would otherwise run
        ' cmbIdentifier_SelectedIndexChanged and rewrite an end of the link.
        Init = True

        Dim iTile As LinkTile = CType(Tile, LinkTile)
        ' The current entry is kept as item 0 and stays selected while the other choices are
        ' rebuilt.
        Dim SourceItem = cmbIdentifier.SelectedItem
        cmbIdentifier.Items.Clear()
        cmbIdentifier.Items.Add(SourceItem)
        cmbIdentifier.SelectedIndex = 0

        Select Case iTile.TileType
            Case VortexVoteCanvas.TileType.Group
                ' The label subtracts 127 from the block value; for example 130 shows as Group #3.
                For i As Integer = Renriren.Device.VortexEnums.VortexVoteBlock.Group0 To Renriren.Device.VortexEnums.VortexVoteBlock.Group126
                    Dim ThisModel = Model.Groups(i)
                    ' A group is offered only if it already has a link either way, has fewer than
                    ' 8 links for the True flag, and is neither end of this link. Or evaluates
                    ' both counts.
                    If Model.GetLinks(ThisModel, True).Count > 0 Or Model.GetLinks(ThisModel, False).Count > 0 Then
                        If Model.GetLinks(ThisModel, True).Count < 8 Then
                            If iTile.SourceModelItem IsNot ThisModel Then
                                If iTile.TargetModelItem IsNot ThisModel Then
                                    cmbIdentifier.AddItem("Group #" & (i - 127).ToString, ThisModel)
                                End If
                            End If
                        End If
                    End If
                Next

                ' One unused group is always appended after the loop, so a fresh group can be
                ' picked.
                Dim grp = Model.GetNextEmptyGroup
                cmbIdentifier.AddItem("Group #" & (grp.Index - 127).ToString, grp)
            Case VortexVoteCanvas.TileType.Relay
                ' Labels count from 1 while Relays is read at i - 1; an existing tile's Header
                ' replaces the default name.
                For i = 1 To Device.VortexConfiguration.NumberOfRelays Step 1
                    Dim ThisModel = Model.Relays(i - 1)
                    ' Skips the entry kept at item 0 so it is not listed twice.
                    If cmbIdentifier.ContainsTag(ThisModel, False) = False Then
                        Dim Name = "Relay #" & i.ToString
                        If ThisModel.Tile IsNot Nothing Then Name = ThisModel.Tile.Header
                        cmbIdentifier.AddItem(Name, ThisModel)
                    End If
                Next
            Case VortexVoteCanvas.TileType.Detector
                For i = 1 To Device.VortexConfiguration.NumberOfDetectors Step 1
                    ' Detectors is read from 1 through NumberOfDetectors inclusive.
                    Dim ThisModel = Model.Detectors(i)

                    ' Detectors with 8 or more links for the True flag are left out, the same cap
                    ' used for groups.
                    If Model.GetLinks(ThisModel, True).Count < 8 Then
                        If cmbIdentifier.ContainsTag(ThisModel, False) = False Then
                            Dim Name = "Detector #" & i.ToString
                            If ThisModel.Tile IsNot Nothing Then Name = ThisModel.Tile.Header
                            cmbIdentifier.AddItem(Name, ThisModel)
                        End If
                    End If
                Next
        End Select

        ' Lowered only after the refill, so the user's next pick updates the link.
        Init = False
    End Sub

End Class
