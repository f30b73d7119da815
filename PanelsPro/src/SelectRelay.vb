' Shows up to four relay banks with their labels, according to the device's output module count.
' PreInit needs Vortex already assigned or passed in. A selection in any bank is passed to all
' four banks through SelectItem, then re-raised as this control's RelaySelected with the original
' sender and arguments.
Imports Renriren.Device

Public Class SelectRelay
    Public Vortex As Vortex

    Public Event RelaySelected As EventHandler(Of RelayBank.RelaySelectedEventArgs)

    Public Sub PreInit(Optional dev As Vortex = Nothing)
        If dev IsNot Nothing Then
            Vortex = dev
        End If

        ' With two output modules, banks 1 and 2 show and banks 3 and 4 are hidden; the labels
        ' below follow the same rule.
        Me.bank1.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 1
        Me.bank2.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 2
        Me.bank3.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 3
        Me.bank4.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 4

        Me.lblModule1.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 1
        Me.lblModule2.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 2
        Me.lblModule3.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 3
        Me.lblModule4.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 4
    End Sub

    Public Sub Init()
        ' Calls PreInit with no argument, so Vortex must already be set.
        PreInit()

        Me.bank1.SetCheck(1)
    End Sub

    Private Sub bank_RelaySelected(ByVal sender As Object, ByVal e As RelayBank.RelaySelectedEventArgs) Handles bank1.RelaySelected, bank2.RelaySelected, bank3.RelaySelected, bank4.RelaySelected
        ClearOldSelection(e.BankIndex, e.RelayIndex)

        ' All four banks have received SelectItem before subscribers are notified.
        RaiseEvent RelaySelected(sender, e)
    End Sub

    Private Sub ClearOldSelection(ByVal bank As Integer, ByVal relay As Integer)
        bank1.SelectItem(bank, relay)
        bank2.SelectItem(bank, relay)
        bank3.SelectItem(bank, relay)
        bank4.SelectItem(bank, relay)
    End Sub


End Class
