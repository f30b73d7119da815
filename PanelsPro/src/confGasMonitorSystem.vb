' Moves the system section of a gas monitor's configuration between the device data and this
' panel's controls. Init and LoadConfig fill the controls, and ToDataStructure writes the edited
' values back. The relay polarity array runs opposite to the checkboxes: index 3 is fault and
' index 0 is level 3.
Imports Renriren.Device, Renriren.Controls

Public Class confGasMonitorSystem

    Public Overrides Sub Init()
        MyBase.Init()
        If Me.Device IsNot Nothing Then
            Dim cd As GasMonitor.ConfigurationData = CType(Device, GasMonitor).GasMonitorConfiguration
            txtName.InitValue(cd.Data.SystemData.Name, Nothing)
            nudInterval.InitValue(cd.Data.SystemData.LogPeriod, 0)
            nudAddress.InitValue(cd.Data.SystemData.Address, 0)
            ' Any nonzero byte counts as checked, so a stored 2 shows as checked and is saved back
            ' as 1.
            chkFault.InitValue(cd.Data.SystemData.DefaultRelayPolarity(3) <> 0, False)
            chkLevel1.InitValue(cd.Data.SystemData.DefaultRelayPolarity(2) <> 0, False)
            chkLevel2.InitValue(cd.Data.SystemData.DefaultRelayPolarity(1) <> 0, False)
            chkLevel3.InitValue(cd.Data.SystemData.DefaultRelayPolarity(0) <> 0, False)
            ' Virtual devices hide name and address, and ToDataStructure uses this visibility to
            ' skip writing those fields.
            lblName.Visible = Not Device.IsVirtual
            txtName.Visible = Not Device.IsVirtual
            lblAddress.Visible = Not Device.IsVirtual
            nudAddress.Visible = Not Device.IsVirtual
        End If
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        ' Unlike Init, this refreshes only the interval and relay polarities, so name and address
        ' keep their current control values.
        Dim cd As GasMonitor.ConfigurationData = CType(dev, GasMonitor).GasMonitorConfiguration
        nudInterval.Value = cd.Data.SystemData.LogPeriod
        chkFault.Checked = cd.Data.SystemData.DefaultRelayPolarity(3) <> 0
        chkLevel1.Checked = cd.Data.SystemData.DefaultRelayPolarity(2) <> 0
        chkLevel2.Checked = cd.Data.SystemData.DefaultRelayPolarity(1) <> 0
        chkLevel3.Checked = cd.Data.SystemData.DefaultRelayPolarity(0) <> 0
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Unlike Init, there is no Nothing check here, so Device must be set before this call.
        Dim cd As GasMonitor.ConfigurationData = CType(Device, GasMonitor).GasMonitorConfiguration
        If txtName.Visible Then cd.Data.SystemData.Name = txtName.Text
        If nudAddress.Visible Then cd.Data.SystemData.Address = CByte(nudAddress.Value)
        cd.Data.SystemData.LogPeriod = CUInt(nudInterval.Value)
        ' Checked writes 1 and unchecked writes 0, in the same index order that Init and
        ' LoadConfig read.
        cd.Data.SystemData.DefaultRelayPolarity(3) = CByte(If(chkFault.Checked, 1, 0))
        cd.Data.SystemData.DefaultRelayPolarity(2) = CByte(If(chkLevel1.Checked, 1, 0))
        cd.Data.SystemData.DefaultRelayPolarity(1) = CByte(If(chkLevel2.Checked, 1, 0))
        cd.Data.SystemData.DefaultRelayPolarity(0) = CByte(If(chkLevel3.Checked, 1, 0))
    End Sub

End Class
