' Displays the device's hardware revision strings in a configuration section and writes edited
' values back. Init fills eleven text boxes from positions 0 through 10 of the revision list, then
' shows or hides each label and box pair according to the configured modules. ToDataStructure
' rebuilds the list from the boxes in that same order and assigns it back, so the index order must
' stay matched between the two methods. Both reach the configuration through the Vortex property.
Imports Renriren.Device
Public Class confVortexHardware
    Inherits Renriren.Controls.ConfigSection

    ''' <summary>
    ''' Returns the inherited Device typed as Vortex, so this section assumes its device is a
    ''' Vortex.
    ''' </summary>
    Private ReadOnly Property Vortex As Vortex
        Get
            Return Device
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()

        ' With no device or a virtual one, nothing is filled and every control keeps its designer
        ' state.
        If Device Is Nothing OrElse Device.IsVirtual Then
            Exit Sub
        End If
        ' Index map: 0 node controller, 1 display, 2 bus, 3 power, 4 to 6 channels, 7 to 10
        ' relays. The revision list needs at least eleven entries or indexing throws.
        txtNodeController.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(0))
        txtDisplayModule.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(1))
        txtBusModule.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(2))
        txtPowerModule.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(3))
        txtChannel1.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(4))
        txtChannel2.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(5))
        txtChannel3.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(6))
        txtRelay1.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(7))
        txtRelay2.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(8))
        txtRelay3.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(9))
        txtRelay4.InitValue(Vortex.VortexConfiguration.HardwareRevision.Revision(10))

        ' Only the display and power rows depend on flags; the node controller and bus rows are
        ' never hidden here.
        lblDisplayModule.Visible = Vortex.VortexConfiguration.PersonalityModuleConfigured
        txtDisplayModule.Visible = Vortex.VortexConfiguration.PersonalityModuleConfigured
        lblPowerModule.Visible = Vortex.VortexConfiguration.PowerMonitorModuleConfigured
        txtPowerModule.Visible = Vortex.VortexConfiguration.PowerMonitorModuleConfigured

        ' Rows show cumulatively: a count of 2 shows channels 1 and 2 and hides 3, and a count of
        ' 0 hides all three.
        lblChannel1.Visible = Vortex.VortexConfiguration.NumberOfInputModules >= 1
        lblChannel2.Visible = Vortex.VortexConfiguration.NumberOfInputModules >= 2
        lblChannel3.Visible = Vortex.VortexConfiguration.NumberOfInputModules >= 3
        txtChannel1.Visible = Vortex.VortexConfiguration.NumberOfInputModules >= 1
        txtChannel2.Visible = Vortex.VortexConfiguration.NumberOfInputModules >= 2
        txtChannel3.Visible = Vortex.VortexConfiguration.NumberOfInputModules >= 3

        ' Same rule for relays, capped by the four rows: a count of 6 shows all four.
        lblRelay1.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 1
        lblRelay2.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 2
        lblRelay3.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 3
        lblRelay4.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 4
        txtRelay1.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 1
        txtRelay2.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 2
        txtRelay3.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 3
        txtRelay4.Visible = Vortex.VortexConfiguration.NumberOfOutputModules >= 4


    End Sub

    Public Overrides Sub LoadConfig(dev As Device)

    End Sub

    ''' <summary>
    ''' Hidden rows still contribute their text, so the rebuilt list always has eleven entries in
    ''' Init's index order.
    ''' </summary>
    Public Overrides Sub ToDataStructure()

        Dim hwrev As New List(Of String)
        hwrev.Add(txtNodeController.Text)
        hwrev.Add(txtDisplayModule.Text)
        hwrev.Add(txtBusModule.Text)
        hwrev.Add(txtPowerModule.Text)
        hwrev.Add(txtChannel1.Text)
        hwrev.Add(txtChannel2.Text)
        hwrev.Add(txtChannel3.Text)
        hwrev.Add(txtRelay1.Text)
        hwrev.Add(txtRelay2.Text)
        hwrev.Add(txtRelay3.Text)
        hwrev.Add(txtRelay4.Text)

        ' Replaces the whole revision list rather than editing entries in place.
        Vortex.VortexConfiguration.HardwareRevision.Revision = hwrev
    End Sub
End Class
