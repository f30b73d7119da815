' Ties a relay selector to vote logic on one Vortex device: PreInit must run before Init, relay
' picks go to the vote logic, and its changes surface as ItemChanged.
Imports Renriren.Controls

Public Class ClassicVoting
    Private Property Vortex As Renriren.Device.Vortex

    Public Event ItemChanged As EventHandler

    Public Sub PreInit(ByVal vtx As Renriren.Device.Vortex)
        Vortex = vtx
        If Vortex Is Nothing Then Return
        SelectRelay.PreInit(Vortex)
    End Sub

    Public Sub Init(ByVal model As VoteModel)
        ' Without a device from PreInit, Init does nothing.
        If Vortex Is Nothing Then Return

        VoteLogic.Init(Vortex, model)
        SelectRelay.Init()
    End Sub

    Private Sub SelectRelay_RelaySelected(ByVal sender As Object, ByVal e As RelayBank.RelaySelectedEventArgs) Handles SelectRelay.RelaySelected
        VoteLogic.SelectRelay(e.BankIndex, e.RelayIndex)
    End Sub

    Private Sub Changed()
        ' Listeners see this control as the sender, not the vote logic.
        RaiseEvent ItemChanged(Me, New EventArgs())
    End Sub

    Private Sub VoteLogic_ItemChanged(ByVal sender As Object, ByVal e As EventArgs) Handles VoteLogic.ItemChanged
        Changed()
    End Sub
End Class
