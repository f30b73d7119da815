' Edits the relay voting settings of a gas monitor's 16 relays through a working array of
' RelayData that the classic and overview panels share. Init copies each relay's sense, vote
' number and 16 channel votes from the device configuration into new objects. IsChanged compares
' that copy with the device, and ToDataStructure writes it back. LoadConfig instead takes the
' device's relay array itself.
Imports Renriren.Device.GasMonitor
Imports Renriren.Device

Public Class confGasMonitorRelayVoting
    Inherits Renriren.Controls.ConfigSection
    ''' <summary>
    ''' Declared with upper bound 15, so it has 16 slots (0 to 15), matching every loop below.
    ''' </summary>
    Private Relays(15) As RelayData

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub radClassic_CheckedChanged(sender As Object, e As EventArgs) Handles radClassic.CheckedChanged
        pnlClassic.Visible = radClassic.Checked
        pnlOverview.Visible = Not radClassic.Checked
        ' Both panels are re-initialised on each toggle so the newly shown one reflects the
        ' current Relays.
        pnlClassic.Init(Me, Relays)
        pnlOverview.Init(Me, Relays)
    End Sub

    Public Overrides Property IsChanged As Boolean
        Get
            If ForceChanged Then Return True
            If Device Is Nothing Then Return False
            Dim gm As ConfigurationData = DirectCast(Device, GasMonitor).GasMonitorConfiguration

            For rNum As Integer = 0 To 16 - 1
                Dim relay As RelayData = gm.Data.SystemData.Relay(rNum)

                ' An unfilled slot, for example when Init returned early without a Device, counts
                ' as unchanged.
                If Relays(rNum) Is Nothing Then Return False

                If Relays(rNum).RelaySense <> relay.RelaySense Then Return True
                If Relays(rNum).VoteNum <> relay.VoteNum Then Return True
                For chNum As Integer = 0 To 15
                    If Relays(rNum).ChVote(chNum) <> relay.ChVote(chNum) Then Return True
                Next
            Next
            Return False
        End Get
        Set(value As Boolean)
            MyBase.IsChanged = value
        End Set
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        If Device Is Nothing Then Return
        Dim gm As ConfigurationData = DirectCast(Device, GasMonitor).GasMonitorConfiguration
        For rNum As Integer = 0 To 16 - 1
            Dim relay As RelayData = gm.Data.SystemData.Relay(rNum)
            ' Fresh objects keep panel edits apart from the device configuration until
            ' ToDataStructure copies them back.
            Relays(rNum) = New RelayData
            For chNum As Integer = 0 To 15
                Relays(rNum).ChVote(chNum) = relay.ChVote(chNum)
            Next
            Relays(rNum).RelaySense = relay.RelaySense
            Relays(rNum).VoteNum = relay.VoteNum
        Next
        pnlClassic.Init(Me, Relays)
        pnlOverview.Init(Me, Relays)
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        Dim gm As ConfigurationData = DirectCast(dev, GasMonitor).GasMonitorConfiguration
        Relays = gm.Data.SystemData.Relay
        pnlClassic.Init(Me, Relays)
        pnlOverview.Init(Me, Relays)
    End Sub


    Public Overrides Sub ToDataStructure()
        ' Copies field by field into the device's existing RelayData objects. Relays must already
        ' be filled by Init or LoadConfig.
        Dim relayData As RelayData() = DirectCast(Device, GasMonitor).GasMonitorConfiguration.Data.SystemData.Relay
        For rNum As Integer = 0 To 16 - 1
            For chNum As Integer = 0 To 15
                relayData(rNum).ChVote(chNum) = Relays(rNum).ChVote(chNum)
            Next
            relayData(rNum).RelaySense = Relays(rNum).RelaySense
            relayData(rNum).VoteNum = Relays(rNum).VoteNum
        Next
    End Sub
End Class
