' Edits the voting settings of 16 relays: for the relay number picked in nudRelay, there is a
' sense checkbox, a vote count, and, for each of 16 channels, one choice among four radio levels.
' Init hands in a shared RelayData array and the parent control that supplies the device.
' InitIndex then loads the device's stored relay as a baseline and lays the working array entry
' over it. Checkbox and vote-count edits are written straight back into the array entry at Index,
' and IsInit blocks that write-back while loading. Copy and paste carry a whole relay's settings
' from one relay number to another through CopyRelay.
Imports Renriren.Device
Imports Renriren.Device.GasMonitor
Imports System.ComponentModel
Imports Renriren.Plus
Imports Renriren.Controls
Imports Renriren.Panel
Partial Public Class GasMonitorRelayClassic
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds the settings captured by the last copy. It stays Nothing until btnCopy is clicked, and
    ''' btnPaste reads it without a null check.
    ''' </summary>
    Private Property CopyRelay As RelayData = Nothing
    ''' <summary>
    ''' Sixteen slots that all start as Nothing, so InitIndex stops early until Init replaces this
    ''' with the caller's array. Relay number n uses slot n - 1.
    ''' </summary>
    Private Property Relays() As RelayData() = New RelayData(15) {}
    Private ReadOnly Property Device() As Renriren.Device.GasMonitor
        Get
            ' Goes through ParentControl, which only Init sets, so Init has to run before anything
            ' reads Device.
            Return ParentControl.Device
        End Get
    End Property
    Private Property ParentControl As confGasMonitorRelayVoting
    Public Sub New()
        ' IsInit is raised here so that change events fired while the designer builds the controls
        ' are ignored by the handlers that check it.
        IsInit = True
        ' This call is required by the designer.
        InitializeComponent()
        AddRadioHandler(Me)
        ' Add any initialization after the InitializeComponent() call.
        IsInit = False
    End Sub
    ''' <summary>
    ''' Walks the control tree depth first, so radio buttons inside nested panels or group boxes
    ''' also get the shared CheckedChanged handler.
    ''' </summary>
    Private Sub AddRadioHandler(ctrl As Control)
        For Each c In ctrl.Controls
            AddRadioHandler(c)
        Next
        Dim radio As RadioButton = TryCast(ctrl, RadioButton)
        If radio IsNot Nothing Then
            AddHandler radio.CheckedChanged, AddressOf rad_CheckedChanged
        End If
    End Sub
    Public Sub Init(par As confGasMonitorRelayVoting, relayArray As RelayData())
        ParentControl = par
        btnCopy.Image = DarkImage(My.Resources.Resources.ic_content_copy_black_18dp)
        btnPaste.Image = DarkImage(My.Resources.Resources.ic_content_paste_black_18dp)
        btnClear.Image = DarkImage(My.Resources.Resources.ic_clear_black_18dp1)
        ' The array is kept by reference, not copied. Writes made by chkOn_CheckedChanged and
        ' nudNum_ValueChanged therefore land in the caller's own RelayData objects.
        Me.Relays = relayArray
        InitIndex(nudRelay.Value)
    End Sub
    Private Sub InitIndex(idx As Integer)
        ' Index is set before the early returns, so the change handlers still target the newly
        ' selected relay even when loading is skipped.
        Index = idx
        If Relays Is Nothing Then Return
        If Device Is Nothing Then Return
        Dim r = Relays(Index - 1)
        If r Is Nothing Then Return
        ' While IsInit is True, the chkOn and nudNum handlers return at once. Loading values into
        ' the controls therefore does not write them back into Relays.
        IsInit = True
        ' Take the settings from system relay if they exist.
        Dim storedRelay = Device.GasMonitorConfiguration.Data.SystemData.Relay(Index - 1)
        Dim chn As Integer
        Dim lvl As Integer

        chkOn.InitValue(storedRelay.RelaySense, False)
        nudNum.InitValue(storedRelay.VoteNum, 0)
        ' Sets up the stored baseline first. All four IsChanged flags of a channel are cleared,
        ' then its stored level is checked, and that button's flag is cleared again in case
        ' checking it set the flag.
        For chn = 1 To 16
            For lvl = 0 To 3
                Me.radBtn(chn, lvl).IsChanged = False
            Next
            Me.radBtn(chn, storedRelay.ChVote(chn - 1)).Checked = True
            radBtn(chn, storedRelay.ChVote(chn - 1)).IsChanged = False
        Next
        'Load default values from relay datastructure
        For chn = 1 To 16
            For lvl = 0 To 3
                radBtn(chn, lvl).Refresh()
            Next
        Next

        With Relays(Index - 1)
            ' RelaySense is numeric and converts to Boolean, so any non-zero value checks the box.
            chkOn.Checked = .RelaySense
            ' Clamps the vote count into 1..16. For example, a stored VoteNum of 0 or 20 shows as
            ' 1, while 5 shows as 5.
            nudNum.Value = If(.VoteNum >= 1 And .VoteNum <= 16, .VoteNum, 1)

            For i As Integer = 1 To 16

                ' Each ChVote entry picks the radio level for its channel. A value outside 0..3
                ' makes radBtn return Nothing.
                Me.radBtn(i, .ChVote(i - 1)).Checked = True
            Next
        End With

        IsInit = False
    End Sub
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' A fresh RelayData on every copy keeps the clipboard apart from the entries in Relays, so
        ' later edits do not change what will be pasted.
        CopyRelay = New RelayData
        For chn As Integer = 1 To 16
            ' The level defaults to 0 and is raised only when level 1, 2 or 3 is the checked
            ' button. The radios in one channel group are exclusive, so at most one of these tests
            ' is true.
            Dim voteLevel As Integer = 0
            If Me.radBtn(chn, 1).Checked Then voteLevel = 1
            If Me.radBtn(chn, 2).Checked Then voteLevel = 2
            If Me.radBtn(chn, 3).Checked Then voteLevel = 3
            CopyRelay.ChVote(chn - 1) = voteLevel

        Next
        CopyRelay.RelaySense = If(chkOn.Checked, 1, 0)
        CopyRelay.VoteNum = Convert.ToByte(nudNum.Value)
        btnPaste.Enabled = True
    End Sub
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        ' IsInit is not raised here. Setting chkOn and nudNum fires their handlers, which write
        ' the pasted values into Relays at the current Index, so pasting into relay 7 updates slot
        ' 6.
        With CopyRelay
            For i As Integer = 1 To 16

                Me.radBtn(i, .ChVote(i - 1)).Checked = True
            Next
            chkOn.Checked = .RelaySense
            ' The copied value was read from this same control, so it lies within the control's
            ' range. Setting a NumericUpDown Value outside Minimum..Maximum would throw.
            nudNum.Value = .VoteNum
        End With
    End Sub
    ''' <summary>
    ''' Reacts to the typed text rather than Value, so the relay switches while the user types. Text
    ''' that does not parse, or numbers outside 1..16 such as "0" or "17", are ignored.
    ''' </summary>
    Private Sub nudRelay_TextChanged(sender As Object, e As EventArgs) Handles nudRelay.TextChanged
        Dim i As Integer = 0
        If Integer.TryParse(nudRelay.Text, i) AndAlso i <= 16 AndAlso i > 0 Then
            InitIndex(i)
        End If
    End Sub
    Private Sub chkOn_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn.CheckedChanged
        If IsInit Then Return
        ' Writes the checkbox straight into the shared array entry as 1 or 0. This works because
        ' Index always names the relay currently shown.
        Relays(Index - 1).RelaySense = If(chkOn.Checked, 1, 0)
    End Sub
    Private Sub nudNum_ValueChanged(sender As Object, e As EventArgs) Handles nudNum.ValueChanged
        If IsInit Then Return
        ' Convert.ToByte rounds the decimal Value to the nearest byte, with ties going to the even
        ' number.
        Relays(Index - 1).VoteNum = Convert.ToByte(nudNum.Value)
    End Sub
    ''' <summary>
    ''' Relay numbers are 1-based, and array slots are Index - 1.
    ''' </summary>
    Private Property [Index]() As Integer = 1
    Private IsInit As Boolean = False
    ''' <summary>
    ''' Maps a channel from 1 to 16 and a level from 0 to 3 onto the matching designer radio button,
    ''' such as channel 3, level 2 giving rad3_2. Any other pair falls through and returns Nothing.
    ''' </summary>
    Private ReadOnly Property radBtn(chan As Integer, lvl As Integer) As RadioButton
        Get
            Select Case chan
                Case 1
                    Select Case lvl
                        Case 0
                            Return rad1_0
                        Case 1
                            Return rad1_1
                        Case 2
                            Return rad1_2
                        Case 3
                            Return rad1_3
                    End Select
                Case 2
                    Select Case lvl
                        Case 0
                            Return rad2_0
                        Case 1
                            Return rad2_1
                        Case 2
                            Return rad2_2
                        Case 3
                            Return rad2_3
                    End Select
                Case 3
                    Select Case lvl
                        Case 0
                            Return rad3_0
                        Case 1
                            Return rad3_1
                        Case 2
                            Return rad3_2
                        Case 3
                            Return rad3_3
                    End Select
                Case 4
                    Select Case lvl
                        Case 0
                            Return rad4_0
                        Case 1
                            Return rad4_1
                        Case 2
                            Return rad4_2
                        Case 3
                            Return rad4_3
                    End Select
                Case 5
                    Select Case lvl
                        Case 0
                            Return rad5_0
                        Case 1
                            Return rad5_1
                        Case 2
                            Return rad5_2
                        Case 3
                            Return rad5_3
                    End Select
                Case 6
                    Select Case lvl
                        Case 0
                            Return rad6_0
                        Case 1
                            Return rad6_1
                        Case 2
                            Return rad6_2
                        Case 3
                            Return rad6_3
                    End Select
                Case 7
                    Select Case lvl
                        Case 0
                            Return rad7_0
                        Case 1
                            Return rad7_1
                        Case 2
                            Return rad7_2
                        Case 3
                            Return rad7_3
                    End Select
                Case 8
                    Select Case lvl
                        Case 0
                            Return rad8_0
                        Case 1
                            Return rad8_1
                        Case 2
                            Return rad8_2
                        Case 3
                            Return rad8_3
                    End Select
                Case 9
                    Select Case lvl
                        Case 0
                            Return rad9_0
                        Case 1
                            Return rad9_1
                        Case 2
                            Return rad9_2
                        Case 3
                            Return rad9_3
                    End Select
                Case 10
                    Select Case lvl
                        Case 0
                            Return rad10_0
                        Case 1
                            Return rad10_1
                        Case 2
                            Return rad10_2
                        Case 3
                            Return rad10_3
                    End Select
                Case 11
                    Select Case lvl
                        Case 0
                            Return rad11_0
                        Case 1
                            Return rad11_1
                        Case 2
                            Return rad11_2
                        Case 3
                            Return rad11_3
                    End Select
                Case 12
                    Select Case lvl
                        Case 0
                            Return rad12_0
                        Case 1
                            Return rad12_1
                        Case 2
                            Return rad12_2
                        Case 3
                            Return rad12_3
                    End Select
                Case 13
                    Select Case lvl
                        Case 0
                            Return rad13_0
                        Case 1
                            Return rad13_1
                        Case 2
                            Return rad13_2
                        Case 3
                            Return rad13_3
                    End Select
                Case 14
                    Select Case lvl
                        Case 0
                            Return rad14_0
                        Case 1
                            Return rad14_1
                        Case 2
                            Return rad14_2
                        Case 3
                            Return rad14_3
                    End Select
                Case 15
                    Select Case lvl
                        Case 0
                            Return rad15_0
                        Case 1
                            Return rad15_1
                        Case 2
                            Return rad15_2
                        Case 3
                            Return rad15_3
                    End Select
                Case 16
                    Select Case lvl
                        Case 0
                            Return rad16_0
                        Case 1
                            Return rad16_1
                        Case 2
                            Return rad16_2
                        Case 3
                            Return rad16_3
                    End Select

            End Select
            ' Reached only when chan or lvl is out of range. Callers that set Checked on the
            ' result would then fail with a null reference.
            Return Nothing

        End Get

    End Property

End Class
