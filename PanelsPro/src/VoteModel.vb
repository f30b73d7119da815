' Models the voting network of a Vortex device as detectors, groups, relays and single fault and
' sounder items joined by typed links, and moves it between the device configuration and four
' outputs: device registers, database rows, an XML file and a text report. The constructors fill
' the model either by Import, which reads the configuration and builds every item before any link,
' or by Clone, which deep-copies another model. Validate checks the graph against the eight-slot
' limits and the fitted and enabled items, while TriggerVote and ClearVotes simulate votes passing
' through groups. Each output turns an item's outgoing links into up to eight numbered slots, in
' Links order, and pads the unused slots. WriteToDevice reports its progress through the Progress
' event.
Imports Renriren.Device

Public Class VoteModel
    Inherits DeviceDataObject
    Private _Device As Vortex
    ''' <summary>
    ''' The device whose configuration Import reads and whose registers CheckStatusRegister and
    ''' WriteToDevice use; the two-argument constructor changes it only after Import has run.
    ''' </summary>
    Public Property Device As Vortex
        Get
            Return _Device
        End Get
        Set(ByVal value As Vortex)
            _Device = value
        End Set
    End Property
    ''' <summary>
    ''' Raised by OnProgress; WriteToDevice reports each section and each detector, group and relay
    ''' through it, on whatever thread calls WriteToDevice.
    ''' </summary>
    Public Event Progress(ByVal message As String)
    Public Sub OnProgress(ByVal messsage As String)
        RaiseEvent Progress(messsage)
    End Sub

    ''' <summary>
    ''' Validate returns a list of these values, and an empty list is the passing result; OK itself
    ''' is never added.
    ''' </summary>
    Public Enum ValidationResult
        OK
        MaxGroupsExceeded
        DetectorLinksExceeded
        GroupLinksExceeded
        FaultLinksExceeded
        SounderLinksExceeded
        DisabledDetectorUsed
        DisabledRelayUsed
        UnfittedDetectorUsed
        UnfittedRelayUsed
        InsufficientRelayLinks
        InsufficientGroupLinks
        DuplicateDetectorVote
        RecursiveGroups
    End Enum

    ''' <summary>
    ''' Keyed by detector number starting at 1, matching DetectorModel.Index and the 1-based
    ''' DetectorVotes and DetectorData lookups.
    ''' </summary>
    Public Property Detectors As New Generic.Dictionary(Of Integer, DetectorModel)
    ''' <summary>
    ''' Keyed by vote block 128 to 254: Import stores device group slot n under n + 127, so slot 1
    ''' becomes key 128, and every writer subtracts 127 to get the slot back.
    ''' </summary>
    Public Property Groups As New Generic.Dictionary(Of VortexEnums.VortexVoteBlock, GroupModel)
    ''' <summary>
    ''' Keyed by the 0-based relay index cast to a vote block, so device relay 1 is key 0; every
    ''' device-side lookup adds 1.
    ''' </summary>
    Public Property Relays As New Generic.Dictionary(Of VortexEnums.VortexVoteBlock, RelayModel)
    ''' <summary>
    ''' Set by Import and Clone and cleared to Nothing by Clear; ClearVotes and Clone need both
    ''' Sounder and Fault to be set.
    ''' </summary>
    Public Property Sounder As SounderModel
    Public Property Fault As FaultModel
    ''' <summary>
    ''' Order matters: GetLinks keeps this order, and every writer numbers an item's slots 1 to 8 in
    ''' it, so reordering Links changes what lands in each slot.
    ''' </summary>
    Public Property Links As New Generic.List(Of LinkModel)

    ''' <summary>
    ''' Import reads both the counts and the vote data from the same device here, so the model
    ''' mirrors the voting that dev already holds.
    ''' </summary>
    Public Sub New(ByVal dev As Vortex)
        MyBase.New(dev)
        Device = dev

        Import(dev)
    End Sub

    ''' <summary>
    ''' Device stays dev during Import, so detector and relay counts are the smaller of the two
    ''' configurations while all vote data comes from dev; only afterwards is the model bound to
    ''' newDev, so later validation and writes use newDev.
    ''' </summary>
    Public Sub New(ByVal dev As Vortex, ByVal newDev As Vortex)
        MyBase.New(dev)
        Device = dev
        Import(newDev)
        Device = newDev
    End Sub

    ''' <summary>
    ''' Clone builds new item objects, so edits or simulated votes on the copy leave model
    ''' untouched, and Equals can later compare the edited copy against the original.
    ''' </summary>
    Public Sub New(ByVal model As VoteModel)
        MyBase.New(model.Device)
        Device = model.Device
        Clone(model)
    End Sub

    ''' <summary>
    ''' Equal only when both models point to the same Device object, have the same counts, the same
    ''' links by endpoint type, index and type, and the same RequiredVotes for groups and relays;
    ''' detectors are compared by count only.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If Not TypeOf obj Is VoteModel Then Return False

        Dim mdl As VoteModel = CType(obj, VoteModel)

        If Me.Device IsNot mdl.Device Then Return False
        If Me.Detectors.Count <> mdl.Detectors.Count Then Return False
        If Me.Groups.Count <> mdl.Groups.Count Then Return False
        If Me.Relays.Count <> mdl.Relays.Count Then Return False
        If Me.Links.Count <> mdl.Links.Count Then Return False

        ' Links are matched by position, so the same links in a different order compare as
        ' unequal, just as they would fill different slots when written.
        For i = 0 To Links.Count - 1
            Dim link As LinkModel = Links(i)
            Dim otherLink As LinkModel = mdl.Links(i)

            If link.Source.GetType IsNot otherLink.Source.GetType Then Return False
            If link.Target.GetType IsNot otherLink.Target.GetType Then Return False
            If link.Source.Index <> otherLink.Source.Index Then Return False
            If link.Target.Index <> otherLink.Target.Index Then Return False
            If link.Type <> otherLink.Type Then Return False
        Next

        ' Groups and relays are paired by position in each dictionary's enumeration order, not by
        ' key.
        For i = 0 To Groups.Count - 1
            Dim grp As GroupModel = Groups.Values(i)
            Dim newGrp As GroupModel = mdl.Groups.Values(i)

            If grp.RequiredVotes <> newGrp.RequiredVotes Then Return False
        Next

        For i = 0 To Relays.Count - 1
            Dim rly As RelayModel = Relays.Values(i)
            Dim newRly As RelayModel = mdl.Relays.Values(i)

            If rly.RequiredVotes <> newRly.RequiredVotes Then Return False
        Next

        Return True

    End Function

    ''' <summary>
    ''' Leaves Fault and Sounder as Nothing; Import and Clone recreate them straight away, but
    ''' ClearVotes throws a NullReferenceException until they are set again.
    ''' </summary>
    Public Sub Clear()
        Detectors.Clear()
        Groups.Clear()
        Relays.Clear()
        Links.Clear()
        Sounder = Nothing
        Fault = Nothing
    End Sub

    ''' <summary>
    ''' All items are created before any link, because ImportLink only links to a group or relay
    ''' already in its dictionary; a vote aimed at anything else is dropped.
    ''' </summary>
    Private Sub Import(ByVal newDev As Vortex)
        ' Taking the smaller count keeps detector and relay numbers valid on both Device and
        ' newDev; with a single device both values are the same.
        Dim detectorCount As Integer = Math.Min(Device.VortexConfiguration.NumberOfDetectors, newDev.VortexConfiguration.NumberOfDetectors)
        Dim relayCount As Integer = Math.Min(Device.VortexConfiguration.NumberOfRelays, newDev.VortexConfiguration.NumberOfRelays)

        ' Clearing first makes a reimport replace the model, since Dictionary.Add would throw on
        ' keys left from before.
        Clear()

        For i = 1 To detectorCount
            Me.Detectors.Add(i, New DetectorModel(i))
        Next

        For i = 0 To relayCount - 1
            ' RelayVoteCount is 1-based, so relay key 0 takes RelayVoteCount(1).
            Me.Relays.Add(CType(i, VortexEnums.VortexVoteBlock), New RelayModel(i, Device.VortexConfiguration.RelayVoteCount(i + 1)))
        Next

        Me.Fault = New FaultModel
        Me.Sounder = New SounderModel


        ' All 127 group slots are scanned; a slot that is Nothing creates no group, so the group
        ' keys can have gaps.
        For i = 1 To 127
            Dim grp As Vortex.GroupVoteData = Device.VortexConfiguration.GroupVotes(i)
            If grp IsNot Nothing Then
                Me.Groups.Add(CType(i + 127, VortexEnums.VortexVoteBlock), New GroupModel(i + 127, grp.VotesRequired))
            End If
        Next

        For i = 1 To detectorCount
            Dim det As Vortex.DetectorVoteData = Device.VortexConfiguration.DetectorVotes(i)
            If det IsNot Nothing Then
                For j = 1 To det.Count
                    Dim blk As VortexEnums.VortexVoteBlock = det.VoteBlock(j - 1)
                    Dim type As VortexEnums.VortexAlarmNotify = det.AlarmNotify(j - 1)

                    ' Slots with type None are unused and make no link, whatever their block
                    ' holds.
                    If type <> VortexEnums.VortexAlarmNotify.None Then

                        Me.ImportLink(blk, type, Me.Detectors(i))

                    End If
                Next
            End If
        Next

        ' Fault and sounder each have eight slots, imported as System_Fault and Audible links (the
        ' types the canvas, the simulation and classic mode give system links).
        For i = 1 To 8

            Dim faultBlk As VortexEnums.VortexVoteBlock = Device.VortexConfiguration.FaultVotes.VoteBlock(i - 1)
            Me.ImportLink(faultBlk, VortexEnums.VortexAlarmNotify.System_Fault, Fault)

            Dim sndrBlk As VortexEnums.VortexVoteBlock = Device.VortexConfiguration.SounderVotes.VoteBlock(i - 1)
            Me.ImportLink(sndrBlk, VortexEnums.VortexAlarmNotify.Audible, Sounder)
        Next

        Dim block As VortexEnums.VortexVoteBlock
        ' This runs after every group exists, so a group may vote into any other group, including
        ' one with a higher key; GroupVotes(group.Index - 127) is never Nothing here because only
        ' non-Nothing slots became groups.
        For Each group In Me.Groups.Values
            For i = 1 To 8

                block = Device.VortexConfiguration.GroupVotes(group.Index - 127).VoteBlock(i - 1)
                Me.ImportLink(block, VortexEnums.VortexAlarmNotify.GroupFault, group)

            Next

        Next

    End Sub

    ''' <summary>
    ''' Reuses the first group with no links in either direction before creating one; a new group
    ''' takes the lowest free key from 128 to 254 with RequiredVotes 1. Returns Nothing when all 127
    ''' keys are taken and each has a link.
    ''' </summary>
    Public Function GetNextEmptyGroup() As GroupModel
        Dim grp As GroupModel = Nothing
        For Each item In Groups.Values
            Dim srcs As List(Of LinkModel) = GetLinks(item, True)
            Dim targ As List(Of LinkModel) = GetLinks(item, False)
            If srcs.Count = 0 And targ.Count = 0 Then
                grp = item
                Exit For
            End If

        Next
        If grp Is Nothing Then
            For i = 128 To 254
                If Not Me.Groups.ContainsKey(CType(i, VortexEnums.VortexVoteBlock)) Then
                    Dim newGrp As New GroupModel(i, 1)
                    Me.Groups.Add(CType(i, VortexEnums.VortexVoteBlock), newGrp)
                    grp = newGrp
                    Exit For
                End If
            Next
        End If
        Return grp
    End Function

    ''' <summary>
    ''' Sorts a raw vote block into a group or relay target by range: blocks from GroupBlock up,
    ''' except NullBlock, are groups, and blocks up to Bank4Relay8 are relays. A block with no
    ''' matching item, or outside both ranges, adds nothing, so votes for relays beyond the fitted
    ''' count or for empty group slots vanish on import.
    ''' </summary>
    Private Sub ImportLink(ByVal block As VortexEnums.VortexVoteBlock, ByVal type As VortexEnums.VortexAlarmNotify, ByVal source As ModelItem)

        If block >= VortexEnums.VortexVoteBlock.GroupBlock And block <> VortexEnums.VortexVoteBlock.NullBlock Then
            If Me.Groups.ContainsKey(block) Then

                Dim targ As GroupModel = Me.Groups(block)
                Dim lnk As New LinkModel(source, targ, type)
                Me.Links.Add(lnk)

            End If
        ElseIf block <= VortexEnums.VortexVoteBlock.Bank4Relay8 Then
            If Me.Relays.ContainsKey(block) Then

                Dim targ As RelayModel = Me.Relays(block)
                Dim lnk As New LinkModel(source, targ, type)
                Me.Links.Add(lnk)

            End If
        End If

    End Sub

    ''' <summary>
    ''' map pairs each item of model with its copy, so every link can be rebuilt between the new
    ''' objects instead of sharing the old ones. Every link endpoint must be one of model's items or
    ''' map(...) throws KeyNotFoundException, and model.Fault and model.Sounder must be set because
    ''' Dictionary.Add rejects a Nothing key.
    ''' </summary>
    Private Sub Clone(ByVal model As VoteModel)
        Clear()

        Dim map As New Generic.Dictionary(Of ModelItem, ModelItem)

        For Each det As DetectorModel In model.Detectors.Values
            Dim newDet As New DetectorModel(det.Index)
            Me.Detectors.Add(det.Index, newDet)
            map.Add(det, newDet)
        Next

        For Each rly As RelayModel In model.Relays.Values
            Dim newRly As New RelayModel(rly.Index, rly.RequiredVotes)
            Me.Relays.Add(CType(rly.Index, VortexEnums.VortexVoteBlock), newRly)
            map.Add(rly, newRly)
        Next

        Me.Fault = New FaultModel
        Me.Sounder = New SounderModel

        map.Add(model.Fault, Me.Fault)
        map.Add(model.Sounder, Me.Sounder)

        For Each grp As GroupModel In model.Groups.Values
            Dim newGrp As New GroupModel(grp.Index, grp.RequiredVotes)
            Me.Groups.Add(CType(grp.Index, VortexEnums.VortexVoteBlock), newGrp)
            map.Add(grp, newGrp)

        Next

        ' Links are copied in their original order, which keeps Equals and slot numbering the same
        ' for the copy.
        For Each link As LinkModel In model.Links
            Dim src As ModelItem = map(link.Source)
            Dim targ As ModelItem = map(link.Target)
            Dim newLink As New LinkModel(src, targ, link.Type)
            Me.Links.Add(newLink)
        Next

    End Sub

    ''' <summary>
    ''' True when item is the source or the target of at least one link.
    ''' </summary>
    Public Function AnyLinks(ByVal item As ModelItem) As Boolean

        Dim out As Boolean = False

        Dim itemLinks As List(Of LinkModel) = GetLinks(item, True)
        If itemLinks.Count > 0 Then out = True

        itemLinks = GetLinks(item, False)
        If itemLinks.Count > 0 Then out = True

        Return out

    End Function

    ''' <summary>
    ''' bSource picks outgoing links (True, the default) or incoming links (False). And binds
    ''' tighter than Or, so the test reads (bSource And source matches) Or (Not bSource And target
    ''' matches). Items are compared by reference, and the result keeps Links order.
    ''' </summary>
    Public Function GetLinks(ByVal item As ModelItem, Optional ByVal bSource As Boolean = True) As List(Of LinkModel)
        Dim out As New List(Of LinkModel)
        For Each link In Links
            If bSource And link.Source Is item Or Not bSource And link.Target Is item Then
                out.Add(link)
            End If
        Next
        Return out
    End Function

    ''' <summary>
    ''' Lists detectors with more than eight outgoing links, eight being the slot count every writer
    ''' uses; a ninth link would overrun WriteToDevice's slot arrays.
    ''' </summary>
    Public Function ValidateDetectorLinks() As Generic.List(Of DetectorModel)
        Dim out As New List(Of DetectorModel)
        For Each det In Me.Detectors.Values
            Dim itemLinks As List(Of LinkModel) = GetLinks(det)
            If itemLinks.Count > 8 Then
                out.Add(det)
            End If
        Next
        Return out
    End Function

    ''' <summary>
    ''' The same eight-slot check for each group's outgoing links.
    ''' </summary>
    Public Function ValidateGroupLinks() As Generic.List(Of GroupModel)
        Dim out As New List(Of GroupModel)
        For Each grp In Me.Groups.Values
            Dim itemLinks As List(Of LinkModel) = GetLinks(grp)
            If itemLinks.Count > 8 Then
                out.Add(grp)
            End If
        Next
        Return out
    End Function

    ''' <summary>
    ''' True when the fault item has at most eight outgoing links; ValidateSounderLinks below
    ''' applies the same limit to the sounder.
    ''' </summary>
    Public Function ValidateFaultLinks() As Boolean
        Dim itemLinks As List(Of LinkModel) = GetLinks(Me.Fault)
        If itemLinks.Count <= 8 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ValidateSounderLinks() As Boolean
        Dim itemLinks As List(Of LinkModel) = GetLinks(Me.Sounder)
        If itemLinks.Count <= 8 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Collects every rule the model breaks, one entry per offending item, so a value can appear
    ''' many times; callers read an empty list as a pass.
    ''' </summary>
    Public Function Validate() As List(Of ValidationResult)
        Dim out As List(Of ValidationResult) = New List(Of ValidationResult)
        ' Group keys run from 128 to 254, which leaves room for 127 groups.
        If Me.Groups.Count > 127 Then
            out.Add(ValidationResult.MaxGroupsExceeded)
        End If

        If ValidateDetectorLinks.Count > 0 Then
            out.Add(ValidationResult.DetectorLinksExceeded)
        End If

        If ValidateGroupLinks.Count > 0 Then
            out.Add(ValidationResult.GroupLinksExceeded)
        End If

        If Not ValidateFaultLinks() Then
            out.Add(ValidationResult.FaultLinksExceeded)
        End If

        If Not ValidateSounderLinks() Then
            out.Add(ValidationResult.SounderLinksExceeded)
        End If

        ' DetectorData is indexed by detector number, and a detector only counts as used when it
        ' has outgoing links.
        For Each det In Me.Detectors.Values
            If Device.VortexConfiguration.NumberOfDetectors < det.Index Then
                out.Add(ValidationResult.UnfittedDetectorUsed)
            End If

            Dim itemLinks As List(Of LinkModel) = GetLinks(det)
            If itemLinks.Count > 0 And Not Device.VortexConfiguration.DetectorData(det.Index).Enabled Then
                out.Add(ValidationResult.DisabledDetectorUsed)
            End If
        Next

        For Each rly In Me.Relays.Values
            If Device.VortexConfiguration.NumberOfRelays < rly.Index Then
                out.Add(ValidationResult.UnfittedRelayUsed)
            End If

            Dim linkCount As Integer = GetLinks(rly, False).Count
            ' Relay keys are 0-based, so RelayData is read at Index + 1; only relays that receive
            ' links are checked.
            If linkCount > 0 And Not Device.VortexConfiguration.RelayData(rly.Index + 1).Enabled Then
                out.Add(ValidationResult.DisabledRelayUsed)
            End If

            ' A relay with no incoming links is unused and passes; with RequiredVotes 3 and two
            ' incoming links it can never be reached, so it is flagged.
            If linkCount > 0 And linkCount < rly.RequiredVotes Then
                out.Add(ValidationResult.InsufficientRelayLinks)
            End If
        Next

        For Each grp In Me.Groups.Values
            Dim linkCount As Integer = GetLinks(grp, False).Count
            If linkCount > 0 And linkCount < grp.RequiredVotes Then
                out.Add(ValidationResult.InsufficientGroupLinks)
            End If

            ' Each group on a loop finds the loop, so a loop of three groups adds three
            ' RecursiveGroups entries.
            If GroupIsRecursive(grp) Then
                out.Add(ValidationResult.RecursiveGroups)
            End If
        Next

        ' Every ordered pair of distinct links is tested, so when Matches holds in both directions
        ' a single duplicate pair adds two entries.
        For Each link As LinkModel In Me.Links
            For Each link2 As LinkModel In Me.Links
                If link Is link2 Then Continue For
                If link.Matches(link2) Then
                    out.Add(ValidationResult.DuplicateDetectorVote)
                End If
            Next
        Next

        Return out
    End Function

    ''' <summary>
    ''' Starts from an empty path, so each call is independent of earlier ones.
    ''' </summary>
    Private Function GroupIsRecursive(ByVal grp As GroupModel) As Boolean
        Dim list As New List(Of GroupModel)

        Return CheckGroupForRecursion(grp, list)

    End Function

    ''' <summary>
    ''' list is passed ByRef and holds the groups on the path from the first group. Reaching a group
    ''' already on it returns True; a group reached again by another path is no loop.
    ''' </summary>
    Private Function CheckGroupForRecursion(ByVal grp As GroupModel, ByRef list As List(Of GroupModel)) As Boolean

        If list.Contains(grp) Then Return True

        list.Add(grp)

        ' Only links whose target is a group are followed; relay, fault and sounder targets end a
        ' path.
        For Each link In GetLinks(grp)
            Dim targ As ModelItem = link.Target
            If TypeOf targ Is GroupModel Then
                If CheckGroupForRecursion(CType(targ, GroupModel), list) Then Return True
            End If

        Next

        ' Removing the group on the way back keeps only the current path in list: with A to B, A
        ' to C, B to D and C to D, D has left list by the time it is reached through C.
        list.Remove(grp)
        Return False

    End Function

    ''' <summary>
    ''' Resets the simulated counters before a new TriggerVote run; Fault and Sounder must be set or
    ''' this throws NullReferenceException.
    ''' </summary>
    Public Sub ClearVotes()
        For Each det In Detectors.Values
            det.VoteCount = 0
        Next

        For Each rly In Relays.Values
            rly.VoteCount = 0
        Next

        For Each grp In Groups.Values
            grp.VoteCount = 0
        Next

        Fault.VoteCount = 0
        Sounder.VoteCount = 0

    End Sub

    ''' <summary>
    ''' Gathers the links first and removes them afterwards, because changing Links inside a For
    ''' Each over it throws InvalidOperationException. Detector, fault and sounder links into groups
    ''' are removed as well, since any link with a group at either end goes.
    ''' </summary>
    Public Sub ClearGroupLinks()
        Dim groupLinks As New List(Of LinkModel)
        For Each link In Me.Links
            If TypeOf link.Source Is GroupModel Or TypeOf link.Target Is GroupModel Then
                groupLinks.Add(link)
            End If
        Next

        For Each link In groupLinks
            Me.Links.Remove(link)
        Next
    End Sub

    ''' <summary>
    ''' Adds one vote to the target of every link from item whose Type equals type. A group that
    ''' reaches exactly RequiredVotes passes a GroupFault vote on through its own links, so it fires
    ''' once: with RequiredVotes 2 the second vote cascades and a third does not. The same test ends
    ''' loops between groups, because a group reached again is already past its count.
    ''' </summary>
    Public Sub TriggerVote(ByVal item As ModelItem, ByVal type As VortexEnums.VortexAlarmNotify)
        For Each link As LinkModel In Me.Links
            If link.Source Is item Then
                If link.Type = type Then
                    link.Target.VoteCount += 1
                    If TypeOf link.Target Is GroupModel Then
                        Dim grp As GroupModel = CType(link.Target, GroupModel)
                        If grp.VoteCount = grp.RequiredVotes Then
                            TriggerVote(grp, VortexEnums.VortexAlarmNotify.GroupFault)
                        End If
                    End If
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Reads one register from each of nine addresses and adds byte 1 of each result, so the sum is
    ''' 0 only when every read succeeds and every such byte is zero. A failed read returns 1 at
    ''' once, so callers treat a comms failure the same as a non-zero status.
    ''' </summary>
    Private Function CheckStatusRegister() As Integer
        If Not Device.Read(15, 1) Then
            Return 1
        End If
        Dim result As Integer = Device.MBComms.ResultBytes(1)

        If Not Device.Read(4991, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(4992, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(6901, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(6902, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(6991, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(6992, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(8991, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        If Not Device.Read(8992, 1) Then
            Return 1
        End If
        result += Device.MBComms.ResultBytes(1)

        Return result
    End Function

    ''' <summary>
    ''' Polls CheckStatusRegister up to 300 times with 200 ms between polls, about one minute in
    ''' all, and returns False if no poll gives zero. It blocks the calling thread and still sleeps
    ''' once after a successful poll.
    ''' </summary>
    Private Function WaitForStatus() As Boolean
        Dim result As Boolean = False
        Dim tries = 300
        Do While tries > 0
            If CheckStatusRegister() = 0 Then
                result = True
                tries = 0
            Else
                tries -= 1
            End If
            Threading.Thread.Sleep(200)
        Loop

        Return result

    End Function

    ''' <summary>
    ''' Writes detectors, then fault and sounder, then groups, then relays, and returns False at the
    ''' first failed write or status timeout, leaving the sections already written in place. Each
    ''' block follows the same pattern: select the item, write 1, send its records, write 2, then
    ''' wait for the status to return to zero.
    ''' </summary>
    Public Overrides Function WriteToDevice(Optional ByVal sections As List(Of Integer) = Nothing, Optional ByVal thread As System.ComponentModel.BackgroundWorker = Nothing) As Boolean
        Dim retval As Boolean

        ' Writing only starts when the status is already zero.
        If Not CheckStatusRegister() = 0 Then Return False

        OnProgress("Detector update")

        'write detector links for all detectors
        For Each det In Me.Detectors.Values
            ' retval is reset for each detector, so a failed write still lets the rest of that
            ' detector's writes go out, then stops the whole method before the next detector.
            retval = True
            Dim detAddr As Integer = det.Index
            Dim detLinks() As VortexEnums.VortexAlarmNotify
            ReDim detLinks(7)
            Dim blkLinks() As VortexEnums.VortexVoteBlock
            ReDim blkLinks(7)
            ' Slots without a link are sent as None with NullBlock, so links held on the device
            ' from before are overwritten.
            For i = 0 To 7
                detLinks(i) = VortexEnums.VortexAlarmNotify.None
                blkLinks(i) = VortexEnums.VortexVoteBlock.NullBlock
            Next

            Dim itemLinks As List(Of LinkModel) = Me.GetLinks(det)
            If itemLinks.Count > 0 Then
                ' More than eight links would index past these arrays and throw
                ' IndexOutOfRangeException, so ValidateDetectorLinks must return an empty list
                ' first.
                For i = 0 To itemLinks.Count - 1
                    detLinks(i) = itemLinks(i).Type
                    blkLinks(i) = CType(itemLinks(i).Target.Index, VortexEnums.VortexVoteBlock)
                Next
            End If

            OnProgress("Detector #" & detAddr.ToString)

            If Not Device.Write(4990, detAddr) Then retval = False
            If Not Device.Write(4992, 1) Then retval = False

            ' Each detector has a ten-register block starting at 5000: detector 3 gives addr 5020,
            ' and all eight records go to addr + 1 (5021), told apart by the slot number in their
            ' first field.
            Dim addr As Integer = 5000 + (detAddr - 1) * 10

            ' Six bytes: slot number 1 to 8, alarm type and target block, each as an Int16 at
            ' offsets 0, 2 and 4.
            Dim data(5) As Byte

            For i = 0 To 7
                AppGlobals.AddInt16ToArray(data, 0, CType(i + 1, Short))
                AppGlobals.AddInt16ToArray(data, 2, CType(detLinks(i), Short))
                AppGlobals.AddInt16ToArray(data, 4, CType(blkLinks(i), Short))
                If Not Device.Write(addr + 1, data) Then retval = False
            Next i

            If Not Device.Write(4992, 2) Then retval = False

            ' The status is only polled when every write for this detector succeeded.
            If retval Then retval = WaitForStatus()

            If Not retval Then Return retval

        Next det

        'write system links
        OnProgress("System link update")

        ' Each element holds a target block index cast to this enum, and unused slots are sent as
        ' 255.
        Dim faultTargetBlocks(7) As VortexEnums.VortexAlarmNotify
        Dim sounderTargetBlocks(7) As VortexEnums.VortexAlarmNotify

        For i = 0 To 7
            faultTargetBlocks(i) = CType(255, VortexEnums.VortexAlarmNotify)
            sounderTargetBlocks(i) = CType(255, VortexEnums.VortexAlarmNotify)
        Next

        Dim faultLinkList As List(Of LinkModel) = Me.GetLinks(Me.Fault)
        Dim sounderLinkList As List(Of LinkModel) = Me.GetLinks(Me.Sounder)
        If faultLinkList.Count > 0 Then
            For i = 0 To faultLinkList.Count - 1
                faultTargetBlocks(i) = CType(faultLinkList(i).Target.Index, VortexEnums.VortexAlarmNotify)
            Next
        End If

        If sounderLinkList.Count > 0 Then
            For i = 0 To sounderLinkList.Count - 1
                sounderTargetBlocks(i) = CType(sounderLinkList(i).Target.Index, VortexEnums.VortexAlarmNotify)
            Next
        End If

        ' retval is not reset here: it holds the last detector's True, or its default False when
        ' Detectors is empty, in which case these writes still go out but the method returns below
        ' without polling.
        If Not Device.Write(6902, 1) Then retval = False


        Dim data2(3) As Byte
        OnProgress("Write system link data")
        ' data2 is reused, and both fields are overwritten before each write, so fault slot i + 1
        ' goes to 6911 and the matching sounder slot to 6914.
        For i = 0 To 7
            AppGlobals.AddInt16ToArray(data2, 0, CType(i + 1, Short))
            AppGlobals.AddInt16ToArray(data2, 2, CType(faultTargetBlocks(i), Short))
            If Not Device.Write(6911, data2) Then retval = False
            AppGlobals.AddInt16ToArray(data2, 0, CType(i + 1, Short))
            AppGlobals.AddInt16ToArray(data2, 2, CType(sounderTargetBlocks(i), Short))
            If Not Device.Write(6914, data2) Then retval = False
        Next i

        If Not Device.Write(6902, 2) Then retval = False

        If retval Then retval = WaitForStatus()

        If Not retval Then Return retval

        OnProgress("Group link update")

        'write group votes to device
        For Each grp In Groups.Values
            'only write group links if group has both a source and a target
            If Me.GetLinks(grp).Count = 0 Then Continue For
            If Me.GetLinks(grp, False).Count = 0 Then Continue For

            Dim grpAddr As Integer = grp.Index
            Dim blocks() As VortexEnums.VortexVoteBlock
            ReDim blocks(7)


            For i = 0 To 7
                blocks(i) = VortexEnums.VortexVoteBlock.NullBlock
            Next

            'load links to arrays used for write
            Dim itemLinks As List(Of LinkModel) = Me.GetLinks(grp)
            ' The same eight-slot limit applies here, and ValidateGroupLinks must return an empty
            ' list or a ninth link overruns blocks.
            If itemLinks.Count > 0 Then
                For i = 0 To itemLinks.Count - 1
                    blocks(i) = CType(itemLinks(i).Target.Index, VortexEnums.VortexVoteBlock)
                Next
            End If

            OnProgress("Link #" & (grpAddr - 127).ToString)

            If Not Device.Write(6990, grpAddr - 127) Then retval = False
            If Not Device.Write(6992, 1) Then retval = False

            ' Group keys map to device slots by subtracting 127: key 130 selects slot 3 and addr
            ' 7000 + 2 * 10 = 7020, with RequiredVotes written at 7020 and all eight slot records
            ' at 7022.
            Dim addr As Integer = 7000 + ((grpAddr - 128) * 10)

            If Not Device.Write(addr, grp.RequiredVotes) Then retval = False

            Dim data(3) As Byte

            For ctr = 0 To 7
                AppGlobals.AddInt16ToArray(data, 0, CType(ctr + 1, Short))
                AppGlobals.AddInt16ToArray(data, 2, CType(blocks(ctr), Short))
                If Not Device.Write(addr + 2, data) Then retval = False
            Next ctr

            If Not Device.Write(6992, 2) Then retval = False

            If retval Then retval = WaitForStatus()

            If Not retval Then Return retval

        Next

        OnProgress("Relay vote update")

        'write  relay votes to device
        For Each rly In Me.Relays.Values
            ' The device numbers relays from 1, so key 4 becomes relay 5, whose RequiredVotes goes
            ' to 9000 + 4 * 5 = 9020.
            Dim rlyIndex As Integer = rly.Index + 1
            OnProgress("Relay #" & rlyIndex.ToString)
            If Not Device.Write(8990, rlyIndex) Then retval = False
            If Not Device.Write(8992, 1) Then retval = False

            Dim addr As Integer = 9000 + ((rlyIndex - 1) * 5)

            If Not Device.Write(addr, rly.RequiredVotes) Then retval = False

            If Not Device.Write(8992, 2) Then retval = False

            If retval Then retval = WaitForStatus()

            If Not retval Then Return retval
        Next

        ' Reached only when every section was written and every status wait succeeded.
        Return True

    End Function

    ''' <summary>
    ''' Writes relays, then the two system rows, then detectors, then groups, returning False at the
    ''' first write that does not report Success; rows written before that stay written.
    ''' </summary>
    Public Overrides Function WriteToDatabase(Optional ByVal insert As Boolean = False) As Boolean
        For Each relay In Me.Relays.Values
            Dim fields As New List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
            Dim relayIndex As Integer = relay.Index + 1
            AddToDBList(fields, "VotesRequired", relay.RequiredVotes, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int)

            ' Rows are picked by the relay number from 1, so key 0 updates Index = 1; the criteria
            ' text ends in AND DeviceKey, and Device.DeviceKey is passed alongside it.
            Dim Criteria As String = ("Index = " + (relayIndex.ToString + " AND DeviceKey"))
            If Device.DBComms.WriteValuesToTable("Vortex_Relay", fields, Device.DeviceKey, False, Criteria) <> Renriren.Device.DatabaseComms.DatabaseResult.Success Then Return False
        Next

        'System Votes
        For j = 0 To 1
            Dim fields As New List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
            Dim item As ModelItem
            ' Row Type 0 holds the fault slots and Type 1 the sounder slots.
            If j = 0 Then
                item = Me.Fault
            Else
                item = Me.Sounder
            End If

            Dim itemLinks As List(Of LinkModel) = GetLinks(item)
            ' Only the first eight links are stored, and missing slots are padded with NullBlock,
            ' so a removed link also clears its column.
            For i = 1 To 8
                Dim block As Integer
                If itemLinks.Count >= i Then
                    block = itemLinks(i - 1).Target.Index
                Else
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If

                AddToDBList(fields, "VoteBlock" + i.ToString, block, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int)
            Next

            Dim Criteria As String = ("Type = " + (j.ToString + " AND DeviceKey"))
            If Device.DBComms.WriteValuesToTable("Vortex_SystemVote", fields, Device.DeviceKey, False, Criteria) <> Renriren.Device.DatabaseComms.DatabaseResult.Success Then Return False
        Next

        'detector votes
        For Each det In Me.Detectors.Values
            Dim fields As New List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
            Dim detAddr As Integer = det.Index

            Dim itemLinks As List(Of LinkModel) = GetLinks(det)
            For i = 1 To 8
                Dim type As VortexEnums.VortexAlarmNotify
                Dim block As Integer
                If itemLinks.Count >= i Then
                    type = itemLinks(i - 1).Type
                    block = itemLinks(i - 1).Target.Index
                Else
                    type = VortexEnums.VortexAlarmNotify.None
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If

                AddToDBList(fields, "VoteType" + i.ToString, CInt(type), Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int)
                AddToDBList(fields, "VoteBlock" + i.ToString, block, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int)
            Next

            Dim Criteria As String = ("Index = " + (detAddr.ToString + " AND DeviceKey"))
            If Device.DBComms.WriteValuesToTable("Vortex_DetectorVote", fields, Device.DeviceKey, False, Criteria) <> Renriren.Device.DatabaseComms.DatabaseResult.Success Then Return False
        Next

        'group votes
        For Each grp In Me.Groups.Values
            ' Groups without either incoming or outgoing links are skipped, as in WriteToDevice,
            ' so their rows keep whatever they already held.
            If Me.GetLinks(grp, False).Count = 0 Then Continue For
            If Me.GetLinks(grp).Count = 0 Then Continue For
            Dim fields As New List(Of Renriren.Device.DatabaseComms.ReadWriteObject)
            ' Rows are indexed by device slot, which is the key minus 127.
            Dim grpAddr As Integer = grp.Index - 127

            Dim itemLinks As List(Of LinkModel) = GetLinks(grp)
            For i = 1 To 8
                Dim block As Integer
                If itemLinks.Count >= i Then
                    block = itemLinks(i - 1).Target.Index
                Else
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If
                AddToDBList(fields, "VoteBlock" + i.ToString, block, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int)
            Next

            AddToDBList(fields, "VotesRequired", grp.RequiredVotes, Renriren.Device.DatabaseComms.ReadWriteObject.FieldType.Int)

            Dim Criteria As String = ("Index = " + (grpAddr.ToString + " AND DeviceKey"))
            If Device.DBComms.WriteValuesToTable("Vortex_GroupVote", fields, Device.DeviceKey, False, Criteria) <> Renriren.Device.DatabaseComms.DatabaseResult.Success Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' The doc field must already hold the document being built; WriteToXML sets it first, and
    ''' every CreateElement overload uses it as well.
    ''' </summary>
    Private Function CreateXmlDeclaration() As System.Xml.XmlDeclaration
        Return doc.CreateXmlDeclaration("1.0", "us-ascii", "yes")
    End Function

    Private Function CreateElement(ByVal name As String) As System.Xml.XmlElement
        Return doc.CreateElement(name)
    End Function

    Private Function CreateElement(ByVal name As String, ByVal value As String) As System.Xml.XmlElement
        Dim element As System.Xml.XmlElement = doc.CreateElement(name)
        Dim value1 As System.Xml.XmlText = doc.CreateTextNode(value)
        element.AppendChild(value1)
        Return element
    End Function

    Private Function CreateElement(ByVal name As String, ByVal value As Integer) As System.Xml.XmlElement
        Dim element As System.Xml.XmlElement = doc.CreateElement(name)
        Dim value1 As System.Xml.XmlText = doc.CreateTextNode(value.ToString)
        element.AppendChild(value1)
        Return element
    End Function

    ''' <summary>
    ''' CInt(True) is -1 in Visual Basic, so True is written as -1 and False as 0.
    ''' </summary>
    Private Function CreateElement(ByVal name As String, ByVal value As Boolean) As System.Xml.XmlElement
        Dim element As System.Xml.XmlElement = doc.CreateElement(name)
        Dim value1 As System.Xml.XmlText = doc.CreateTextNode(CStr(CInt(value)))
        element.AppendChild(value1)
        Return element
    End Function


    ''' <summary>
    ''' Shared by the element helpers and replaced on each WriteToXML call.
    ''' </summary>
    Dim doc As System.Xml.XmlDocument

    ''' <summary>
    ''' Builds a single root element named by DeviceTypeName and puts the File and Section header,
    ''' the System counts, relays, fault and sounder votes, detectors and groups under it as
    ''' siblings, then writes the document indented to path.
    ''' </summary>
    Public Overrides Function WriteToXML(ByVal path As String) As Boolean
        doc = New System.Xml.XmlDocument
        doc.PreserveWhitespace = True
        doc.AppendChild(CreateXmlDeclaration)

        Dim root As Xml.XmlElement = CreateElement(DeviceTypeName(Me.Parent.Type))
        doc.AppendChild(root)

        Dim file As Xml.XmlElement = CreateElement("File")
        root.AppendChild(file)

        Dim section As Xml.XmlElement = CreateElement("Section", "Vote")
        file.AppendChild(section)

        'write system commands
        Dim sys As Xml.XmlElement = CreateElement("System")
        root.AppendChild(sys)

        sys.AppendChild(CreateElement("NumberOfDetectors", 12))
        sys.AppendChild(CreateElement("NumberOfRelays", 32))

        For Each rly In Me.Relays.Values
            Dim relayIndex As Integer = rly.Index + 1
            Dim relayElement As Xml.XmlElement = CreateElement("Relay_" & relayIndex.ToString)
            root.AppendChild(relayElement)
            relayElement.AppendChild(CreateElement("VotesRequired", rly.RequiredVotes))
        Next

        For i = 0 To 1
            Dim item As ModelItem
            If i = 0 Then
                item = Me.Fault
            Else
                item = Me.Sounder
            End If

            Dim votes As Xml.XmlElement = CreateElement(If(i = 0, "FaultVote", "SounderVote"))
            root.AppendChild(votes)

            Dim itemLinks As List(Of LinkModel) = GetLinks(item)
            For j = 1 To 8
                Dim block As Integer
                If itemLinks.Count >= j Then
                    block = itemLinks(j - 1).Target.Index
                Else
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If

                votes.AppendChild(CreateElement("VoteBlock" & j.ToString, block))
            Next
        Next

        'detector votes
        For Each det In Me.Detectors.Values
            Dim detAddr As Integer = det.Index
            Dim detector As Xml.XmlElement = CreateElement("DetectorVote" & detAddr.ToString)
            root.AppendChild(detector)

            Dim itemLinks As List(Of LinkModel) = GetLinks(det)
            For i = 1 To 8
                Dim type As VortexEnums.VortexAlarmNotify
                Dim block As Integer
                If itemLinks.Count >= i Then
                    type = itemLinks(i - 1).Type
                    block = itemLinks(i - 1).Target.Index
                Else
                    type = VortexEnums.VortexAlarmNotify.None
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If
                detector.AppendChild(CreateElement("VoteType" & i.ToString, CInt(type)))
                detector.AppendChild(CreateElement("VoteBlock" & i.ToString, block))
            Next
        Next

        'group votes
        For Each grp In Me.Groups.Values
            Dim grpAddr As Integer = grp.Index - 127
            Dim group As Xml.XmlElement = CreateElement("GroupVote" & grpAddr.ToString)
            root.AppendChild(group)

            Dim itemLinks As List(Of LinkModel) = GetLinks(grp)
            For i = 1 To 8
                Dim block As Integer
                If itemLinks.Count >= i Then
                    block = itemLinks(i - 1).Target.Index
                Else
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If
                group.AppendChild(CreateElement("VoteBlock" & i.ToString, block))
            Next
            group.AppendChild(CreateElement("VotesRequired", grp.RequiredVotes))

        Next

        Dim stBuild As New Text.StringBuilder
        Dim settings As Xml.XmlWriterSettings = New Xml.XmlWriterSettings()
        settings.Indent = True
        settings.IndentChars = (New String(CType(" ", Char), 3))
        settings.CloseOutput = True
        Dim writer As Xml.XmlWriter = Xml.XmlWriter.Create(stBuild, settings)
        doc.WriteTo(writer)


        ' Disposing flushes the writer into stBuild; reading stBuild before this could miss
        ' buffered output.
        writer.Dispose()

        ' File.WriteAllText replaces any file already at path.
        System.IO.File.WriteAllText(path, stBuild.ToString())

        Return True

    End Function

    ''' <summary>
    ''' Buffer for WriteToText, replaced on each call and filled by the WriteLine and WriteElement
    ''' helpers.
    ''' </summary>
    Dim page As System.Text.StringBuilder

    Private Sub WriteLine()
        page.AppendLine("")
    End Sub

    Private Sub WriteElement(ByVal name As String)
        page.AppendLine(name)
    End Sub

    ''' <summary>
    ''' Pads the label to 24 characters so values line up in one column: "Votes Required" (14
    ''' characters) gets 10 spaces, and labels of 24 characters or more get a single space. The
    ''' overloads below do the same for other value types.
    ''' </summary>
    Private Sub WriteElement(ByVal text1 As String, ByVal text2 As String)
        Dim spaces As Integer = 24 - text1.Length
        If spaces < 1 Then spaces = 1
        Dim spaceString As New String(" "c, spaces)
        page.AppendLine(String.Format("{0}{1}{2}", text1, spaceString, text2))
    End Sub

    Private Sub WriteElement(ByVal text1 As String, ByVal val2 As Boolean)
        Dim spaces As Integer = 24 - text1.Length
        If spaces < 1 Then spaces = 1
        Dim spaceString As New String(" "c, spaces)
        page.AppendLine(String.Format("{0}{1}{2}", text1, spaceString, val2))
    End Sub

    Private Sub WriteElement(ByVal text1 As String, ByVal val2 As UShort)
        Dim spaces As Integer = 24 - text1.Length
        If spaces < 1 Then spaces = 1
        Dim spaceString As New String(" "c, spaces)
        page.AppendLine(String.Format("{0}{1}{2}", text1, spaceString, val2))
    End Sub

    Private Sub WriteElement(ByVal text1 As String, ByVal val2 As Short)
        Dim spaces As Integer = 24 - text1.Length
        If spaces < 1 Then spaces = 1
        Dim spaceString As New String(" "c, spaces)
        page.AppendLine(String.Format("{0}{1}{2}", text1, spaceString, val2))
    End Sub

    Private Sub WriteElement(ByVal text1 As String, ByVal val2 As Integer)
        Dim spaces As Integer = 24 - text1.Length
        If spaces < 1 Then spaces = 1
        Dim spaceString As New String(" "c, spaces)
        page.AppendLine(String.Format("{0}{1}{2}", text1, spaceString, val2))
    End Sub
    ''' <summary>
    ''' A hardware revision the device does not hold (a virtual setup has none) prints empty.
    ''' </summary>
    Public Overrides Function WriteToText() As String
        ' Device.Configuration must be a Vortex.ConfigurationData, or CType throws
        ' InvalidCastException.
        Dim info As Vortex.ConfigurationData = CType(Device.Configuration, Vortex.ConfigurationData)
        Dim revision = Function(i As Integer) If(i < info.HardwareRevision.Revision.Count, info.HardwareRevision.Revision(i), "")
        page = New System.Text.StringBuilder

        ' The timestamp comes from the local clock at the time of the call, so two reports of the
        ' same model still differ.
        WriteElement("Voting Report", String.Format("Generated at {0:HH:mm:ss on dd MMM yyyy}", DateTime.Now))
        WriteElement("", String.Format("For {0}", info.SystemName))
        WriteElement("System Configuration")
        WriteElement("Serial Number", String.Format("{0}", info.ConfiguredSerial))
        WriteElement("Modbus Address", String.Format("{0}", info.ModbusAddress))
        WriteElement("Modules fitted", String.Format("Node Controller: {0}", revision(0)))
        WriteElement("", String.Format("{0} Quad Channel Modules", info.NumberOfDetectors))
        WriteElement("", String.Format("{0} Relay Modules", info.NumberOfRelays))

        If info.PersonalityModuleConfigured Then WriteElement("", String.Format("Display Module: {0}", revision(1)))
        If info.PowerMonitorModuleConfigured Then WriteElement("", String.Format("Power Monitoring Module: {0}", revision(3)))

        WriteElement("Internal Sounder", If(info.SounderDisabled, "Disabled", "Enabled"))
        WriteElement("Local Buttons", If(info.DisableButtons, "Disabled", "Enabled"))
        WriteElement("Alarm Jump", If(info.AlarmJumpEnabled, "Enabled", "Disabled"))
        WriteLine()

        WriteLine()
        WriteElement("System Vote Configuration")

        For i = 0 To 1
            Dim item As ModelItem
            If i = 0 Then
                item = Me.Fault
            Else
                item = Me.Sounder
            End If
            WriteElement(If(i = 0, "Fault Vote", "Sounder Vote"))
            Dim itemLinks As List(Of LinkModel) = GetLinks(item)

            For ctr As Integer = 1 To 8
                Dim block As Integer
                If itemLinks.Count >= ctr Then
                    block = itemLinks(ctr - 1).Target.Index
                Else
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If
                WriteElement("Vote Block " & ctr.ToString, block)
            Next
            WriteLine()
        Next i

        WriteLine()
        WriteElement("Relay Configuration")

        For Each rly In Me.Relays.Values
            Dim relayIndex As Integer = rly.Index + 1
            WriteElement("Relay " & relayIndex.ToString)
            WriteElement("Votes Required", rly.RequiredVotes)
            WriteLine()
        Next


        WriteLine()
        WriteElement("Detector Configuration")

        For Each det In Me.Detectors.Values
            Dim detAddr As Integer = det.Index

            WriteElement("Detector Vote " & detAddr.ToString)

            Dim itemLinks As List(Of LinkModel) = GetLinks(det)

            For i = 1 To 8
                Dim type As VortexEnums.VortexAlarmNotify
                Dim block As Integer
                If itemLinks.Count >= i Then
                    type = itemLinks(i - 1).Type
                    block = itemLinks(i - 1).Target.Index
                Else
                    type = VortexEnums.VortexAlarmNotify.None
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If
                ' Vote types are printed as their numeric enum values rather than their names.
                WriteElement("Vote Type " & i.ToString, CInt(type))
                WriteElement("Vote Block " & i.ToString, block)
            Next
            WriteLine()
        Next

        WriteLine()
        WriteElement("Group Vote Configuration")

        'group votes
        For Each grp In Me.Groups.Values
            ' Every group is listed, including groups without links, numbered by slot as the key
            ' minus 127.
            Dim grpAddr As Integer = grp.Index - 127
            WriteElement("Group Vote " & grpAddr.ToString)

            Dim itemLinks As List(Of LinkModel) = GetLinks(grp)

            For i = 1 To 8
                Dim block As Integer
                If itemLinks.Count >= i Then
                    block = itemLinks(i - 1).Target.Index
                Else
                    block = VortexEnums.VortexVoteBlock.NullBlock
                End If
                WriteElement("Vote Block " & i.ToString, block)
            Next
            WriteElement("Votes Required", grp.RequiredVotes)
            WriteLine()
        Next

        Return page.ToString

    End Function
End Class
