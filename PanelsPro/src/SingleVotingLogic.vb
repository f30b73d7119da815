' Edits which inputs vote for one output relay. SelectRelay loads every link that targets the
' chosen relay into three voting banks plus the fault and sounder boxes, fits the required-votes
' spinner to the number of selected sources, and refreshes the per-source link limits. Each later
' toggle adds or removes a LinkModel in the shared WorkingModel, recounts, and raises ItemChanged.
' The Updating flag stops the handlers from writing to the model while SelectRelay fills the
' controls, and Init must run first to supply the device and model.
Imports Renriren.Device
Imports Renriren.Device.VortexEnums

Public Class SingleVotingLogic
    Private Property Vortex As Vortex
    Private Property Bank As Integer
    Private Property Relay As Integer
    Private Property WorkingModel As VoteModel
    Private Property TargetModel As RelayModel
    ''' <summary>
    ''' True only while SelectRelay runs, so that handlers fired by filling the controls leave the
    ''' links and RequiredVotes unchanged.
    ''' </summary>
    Private Updating As Boolean = False

    Public Event ItemChanged As EventHandler

    ''' <summary>
    ''' Maps bank numbers 1 to 3 to the three bank controls; any other number gives Nothing, so
    ''' callers loop only over 1 to 3.
    ''' </summary>
    Private ReadOnly Property bankVote(ByVal idx As Integer) As VotingBank
        Get
            Select Case idx
                Case 1
                    Return bankVote1
                Case 2
                    Return bankVote2
                Case 3
                    Return bankVote3
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Four channels per bank: channel 6 gives bankVote2. An index outside 1 to 12 gives Nothing,
    ''' and callers that use the result would then fail.
    ''' </summary>
    Private ReadOnly Property channelBank(ByVal idx As Integer) As VotingBank
        Get
            Select Case idx
                Case 1 To 4
                    Return bankVote1
                Case 5 To 8
                    Return bankVote2
                Case 9 To 12
                    Return bankVote3
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property VoteBlock As VortexVoteBlock
        Get
            ' Flattens the 1-based bank and relay into a 0-based index with eight relays per bank:
            ' bank 2, relay 3 gives 8 + 2 = 10.
            Return (Bank - 1) * 8 + (Relay - 1)
        End Get
    End Property

    Public Sub Init(ByVal dev As Vortex, ByVal mdl As VoteModel)
        Me.Vortex = dev
        Me.WorkingModel = mdl

        ' Enables one bank per fitted input module: with two modules, banks 1 and 2 are enabled
        ' and bank 3 is disabled.
        For c = 1 To 3
            bankVote(c).Enabled = Me.Vortex.VortexConfiguration.NumberOfInputModules >= c
        Next
    End Sub

    Public Sub SelectRelay(ByVal bankIndex As Integer, ByVal relayIndex As Integer)
        Updating = True
        Bank = bankIndex
        Relay = relayIndex

        For idx = 1 To 3
            bankVote(idx).Clear()
        Next

        ' Clearing these boxes fires their CheckedChanged handler, but Updating is already true,
        ' so no link is removed from the model.
        chkFault.Checked = False : chkSounder.Checked = False

        TargetModel = WorkingModel.Relays(VoteBlock)

        For Each lnk As LinkModel In WorkingModel.Links
            If lnk.Target Is TargetModel Then
                Select Case lnk.Type
                    ' None and Reset links show nothing; any type not listed here is shown as a
                    ' vote on the bank that owns the source's channel index.
                    Case VortexAlarmNotify.None
                    Case VortexAlarmNotify.Reset
                    Case VortexAlarmNotify.SystemFault
                        chkFault.InitValue(True, False)
                    Case VortexAlarmNotify.SystemSounder
                        chkSounder.InitValue(True, False)
                    Case Else
                        channelBank(lnk.Source.Index).SetVote(lnk.Source.Index, lnk.Type)
                End Select
            End If
        Next

        UpdateCount()

        ' UpdateCount must run first: it sets the vote range. A relay with fewer links than its
        ' stored votes (none at all, say) shows the value held to that range; the model keeps it.
        nudVoteCount.Value = Math.Max(nudVoteCount.Minimum, Math.Min(nudVoteCount.Maximum, TargetModel.RequiredVotes))
        CheckLinkCount()

        Updating = False
    End Sub

    Private Sub UpdateCount()
        Dim total As Integer = 0

        For Idx = 1 To 3
            total += bankVote(Idx).Count
        Next

        total += If(chkFault.Checked, 1, 0)
        total += If(chkSounder.Checked, 1, 0)

        lblOf.Text = "Of " & total.ToString

        ' With nothing selected, the range is pinned to 0; otherwise it runs from 1 to the total,
        ' so three checked sources allow 1 to 3 votes.
        If total = 0 Then
            nudVoteCount.Enabled = False
            nudVoteCount.Minimum = 0
            nudVoteCount.Maximum = 0
        Else
            nudVoteCount.Enabled = True
            nudVoteCount.Minimum = 1
            nudVoteCount.Maximum = total

        End If
    End Sub

    Private Sub bankVote_ItemClicked(ByVal sender As Object, ByVal e As EventArgs) Handles chkSounder.CheckedChanged, chkFault.CheckedChanged, bankVote1.LinkChanged, bankVote2.LinkChanged, bankVote3.LinkChanged
        Dim IsChecked As Boolean
        Dim LnkBox As Renriren.Controls.CheckBox
        LnkBox = sender
        IsChecked = LnkBox.Checked

        For Each det As DetectorModel In WorkingModel.Detectors.Values
            ' A detector counts as full only at exactly 8 links, while CheckLinkCount locks at 8
            ' or more.
            Dim full As Boolean = (WorkingModel.GetLinks(det, True).Count = 8)

            If sender IsNot chkFault And sender IsNot chkSounder Then

                Dim LinkEv As VotingChannel.LinkChangedEventArgs = e

                ' Checking a full detector's own channel is undone and refused before the model
                ' changes; the loop runs for the fault and sounder boxes too, but only to skip
                ' this test.
                If full And IsChecked And Not Updating And det.Index = LinkEv.ChannelIndex Then
                    LnkBox.Checked = False
                    AppGlobalsModule.RenrirenMessageBox("A maximum of 8 events on any single channel are allowed in Classic Mode " & _
                                                       Environment.NewLine & "If your scenario requires more than this then please use the Groups option in the Configuration Mode Tab.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                    Exit Sub
                End If
            End If

        Next

        If Not Updating Then
            UpdateCount()

            Dim sourceItem As ModelItem = Nothing
            Dim linkType = VortexAlarmNotify.None

            If sender Is chkFault Then
                sourceItem = WorkingModel.Fault
                linkType = VortexAlarmNotify.SystemFault
            ElseIf sender Is chkSounder Then
                sourceItem = WorkingModel.Sounder
                linkType = VortexAlarmNotify.SystemSounder
            Else
                Dim LinkEvent As VotingChannel.LinkChangedEventArgs = e
                sourceItem = WorkingModel.Detectors(LinkEvent.ChannelIndex)
                linkType = LinkEvent.LinkType
            End If

            ' Unchecking removes just the first link that matches source, target and type.
            If IsChecked Then
                Dim link As New LinkModel(sourceItem, TargetModel, linkType)
                WorkingModel.Links.Add(link)
            Else
                Dim link As LinkModel = Nothing
                For Each tmp In WorkingModel.Links
                    If tmp.Source Is sourceItem AndAlso tmp.Target Is TargetModel AndAlso tmp.Type = linkType Then
                        link = tmp
                        Exit For
                    End If
                Next

                If link IsNot Nothing Then
                    WorkingModel.Links.Remove(link)
                End If
            End If

            ' Rechecks the limits after each edit, so adding a source's eighth link locks further
            ' links from it.
            CheckLinkCount()

            RaiseEvent ItemChanged(Me, e)
        End If

    End Sub

    Private Sub CheckLinkCount()
        For Each det As DetectorModel In WorkingModel.Detectors.Values
            Dim tooMany As Boolean = WorkingModel.GetLinks(det, True).Count >= 8
            channelBank(det.Index).SetLinkLimit(det.Index, tooMany)
        Next

        ' At the limit, an already checked box stays enabled so its existing link can still be
        ' removed.
        If WorkingModel.GetLinks(WorkingModel.Fault, True).Count >= 8 Then
            If Not chkFault.Checked Then chkFault.Enabled = False
        Else
            chkFault.Enabled = True
        End If

        If WorkingModel.GetLinks(WorkingModel.Sounder, True).Count >= 8 Then
            If Not chkSounder.Checked Then chkSounder.Enabled = False
        Else
            chkSounder.Enabled = True
        End If
    End Sub

    Private Sub nudVoteCount_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudVoteCount.ValueChanged
        ' Skipped during SelectRelay, where the spinner shows a clamped value, so the stored
        ' RequiredVotes is kept; otherwise both the model and its tile get the new count.
        If Not Updating AndAlso TargetModel IsNot Nothing Then
            TargetModel.RequiredVotes = CInt(nudVoteCount.Value)
            CType(TargetModel.Tile, RelayTile).RequiredVotes = CInt(nudVoteCount.Value)
        End If
    End Sub

End Class
