' Shows one voting channel as a row of alarm-link check boxes and reports user toggles upward.
' Each box's Click runs OnItemChecked, which raises LinkChanged with this channel's Index, the
' box's Checked state and its enum value. The default indexer maps enum values to boxes, so every
' loop uses Me(n). Index stays 0 until Init is called.
Imports Renriren.Device
Imports Renriren.Controls

Public Class VotingChannel

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For n = VortexEnums.VortexAlarmNotify.Alarm1 To VortexEnums.VortexAlarmNotify.LoInfo
            ' A value in this range with no mapped box would return Nothing and fail here.
            AddHandler Me(n).Click, AddressOf OnItemChecked
        Next

    End Sub

    Public Class LinkChangedEventArgs
        Inherits EventArgs
        Public ChannelIndex As Integer
        Public LinkType As VortexEnums.VortexAlarmNotify
        Public Enabled As Boolean
    End Class
    Public Event LinkChanged As EventHandler(Of LinkChangedEventArgs)

    Public Index As Integer
    ReadOnly Property Count As Integer
        Get
            ' Counts ticked boxes; for example, Alarm1 and Fault checked gives 2.
            Dim c = 0
            For n = VortexEnums.VortexAlarmNotify.Alarm1 To VortexEnums.VortexAlarmNotify.LoInfo
                If Me(n).Checked Then
                    c += 1
                End If
            Next
            Return c
        End Get
    End Property

    Sub Init(idx As Integer)
        Index = idx
        lblIndex.Text = Index.ToString()
    End Sub

    Private Sub OnItemChecked(sender As Object, e As EventArgs)
        Dim a As New LinkChangedEventArgs
        a.ChannelIndex = Index
        a.Enabled = CType(sender, CheckBox).Checked
        ' None remains only if the sender matches no box in the range.
        a.LinkType = VortexEnums.VortexAlarmNotify.None
        For n = VortexEnums.VortexAlarmNotify.Alarm1 To VortexEnums.VortexAlarmNotify.LoInfo
            If sender Is Me(n) Then
                a.LinkType = n
                Exit For
            End If
        Next
        ' The sender passed on is the check box, not this control.
        RaiseEvent LinkChanged(sender, a)
    End Sub

    Friend Default ReadOnly Property Checkbox(ByVal notify As VortexEnums.VortexAlarmNotify) As CheckBox
        Get
            Select Case notify
                Case VortexEnums.VortexAlarmNotify.Alarm1 : Return chkAlarm1
                Case VortexEnums.VortexAlarmNotify.Alarm2 : Return chkAlarm2
                Case VortexEnums.VortexAlarmNotify.Alarm3 : Return chkAlarm3
                Case VortexEnums.VortexAlarmNotify.Inhibit : Return chkInhibit
                Case VortexEnums.VortexAlarmNotify.Fault : Return chkFault
                Case VortexEnums.VortexAlarmNotify.HiInfo : Return chkHiInfo
                Case VortexEnums.VortexAlarmNotify.LoInfo : Return chkLoInfo
                ' Any other value, such as None, yields Nothing.
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Public Sub InitVote(vote As VortexEnums.VortexAlarmNotify)
        Me(vote).InitValue(True, False)
    End Sub

    Public Sub SetLinkLimit(limitReached As Boolean)
        For n = VortexEnums.VortexAlarmNotify.Alarm1 To VortexEnums.VortexAlarmNotify.LoInfo
            ' At the limit, checked boxes stay enabled so they can be unticked and unchecked ones
            ' are disabled; with limitReached False every box is enabled.
            Me(n).Enabled = Me(n).Checked OrElse Not limitReached
        Next
    End Sub

    Public Sub Clear()
        For n = VortexEnums.VortexAlarmNotify.Alarm1 To VortexEnums.VortexAlarmNotify.LoInfo
            Me(n).InitValue(False, False)
        Next
    End Sub

End Class
