' A configuration panel for a Vortex device. Init fills each control from the device's
' VortexConfiguration, or with a default, and LoadConfig copies the module counts and option flags
' from another device into the controls. ToDataStructure writes the controls back into the bound
' device's configuration.
Imports Renriren.Device

Public Class confVortexSystem
    Inherits Renriren.Controls.ConfigSection

    ''' <summary>
    ''' Narrows the base Device to Vortex; the conversion throws if Device holds another device
    ''' type.
    ''' </summary>
    Private ReadOnly Property Vortex As Vortex
        Get
            Return Device
        End Get
    End Property

    Public ReadOnly Property SerialChanged As Boolean
        Get
            Return txtSerial.IsChanged
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        ' With no device bound, the controls keep their designer values.
        If Device Is Nothing Then Exit Sub
        nudInput.InitValue(Vortex.VortexConfiguration.NumberOfInputModules, 0)
        nudOutput.InitValue(Vortex.VortexConfiguration.NumberOfOutputModules, 0)
        chkDisplay.InitValue(Vortex.VortexConfiguration.PersonalityModuleConfigured, False)
        chkPowerMonitor.InitValue(Vortex.VortexConfiguration.PowerMonitorModuleConfigured, False)
        chkDisableSounder.InitValue(Vortex.VortexConfiguration.SounderDisabled, False)
        txtSerial.InitValue(Vortex.VortexConfiguration.ConfiguredSerial, Nothing)
        txtName.InitValue(Vortex.VortexConfiguration.SystemName, Nothing)
        nudModbus.InitValue(Vortex.VortexConfiguration.ModbusAddress, 0)
        chkJumpOnAlarm.InitValue(Vortex.VortexConfiguration.AlarmJumpEnabled, False)
        chkDisableButtons.InitValue(Vortex.VortexConfiguration.DisableButtons, False)

        ' Virtual devices do not show the tlpConfig2 group.
        tlpConfig2.Visible = (Not Device.IsVirtual)
    End Sub

    Public Overrides Sub LoadConfig(dev As Device)
        ' Throws if dev is not a Vortex. Serial, name and Modbus address are left unchanged.
        Dim newDev = CType(dev, Vortex)

        nudInput.Value = newDev.VortexConfiguration.NumberOfInputModules
        nudOutput.Value = newDev.VortexConfiguration.NumberOfOutputModules
        chkDisplay.Checked = newDev.VortexConfiguration.PersonalityModuleConfigured
        chkPowerMonitor.Checked = newDev.VortexConfiguration.PowerMonitorModuleConfigured
        chkDisableSounder.Checked = newDev.VortexConfiguration.SounderDisabled
        chkJumpOnAlarm.Checked = newDev.VortexConfiguration.AlarmJumpEnabled
        chkDisableButtons.Checked = newDev.VortexConfiguration.DisableButtons
    End Sub

    Public Overrides Sub ToDataStructure()
        ' The module counts become channel counts: 3 input modules give 12 detectors, and 2 output
        ' modules give 16 relays.
        Vortex.VortexConfiguration.NumberOfDetectors = nudInput.Value * 4
        Vortex.VortexConfiguration.NumberOfRelays = nudOutput.Value * 8
        Vortex.VortexConfiguration.PersonalityModuleConfigured = chkDisplay.Checked
        Vortex.VortexConfiguration.PowerMonitorModuleConfigured = chkPowerMonitor.Checked
        Vortex.VortexConfiguration.SounderDisabled = chkDisableSounder.Checked
        Vortex.VortexConfiguration.ConfiguredSerial = txtSerial.Text
        Vortex.VortexConfiguration.SystemName = txtName.Text

        Vortex.VortexConfiguration.ModbusAddress = nudModbus.Value

        Vortex.VortexConfiguration.AlarmJumpEnabled = chkJumpOnAlarm.Checked
        Vortex.VortexConfiguration.DisableButtons = chkDisableButtons.Checked
    End Sub
End Class
