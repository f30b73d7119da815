' Builds a text configuration report for a gas monitor device from its data and calibration
' configuration. Generate reads the active device's system data, relay vote settings and
' per-channel calibration, and turns each into text items in report sections. The sections are
' then added to Sections in a fixed order.
Imports Renriren.Controls
Imports Renriren.Device

Public Class GasMonitorConfigReportGenerator
    Inherits ConfigReportGenerator

    Protected Overrides Sub Generate(type As DeviceType)
        ' The assignment converts ActiveDevice to a gas monitor, so the conversion fails at run
        ' time if another device type is active.
        Dim gasMonitorDevice As Renriren.Device.GasMonitor = ActiveDevice
        Dim dataConfig As GasMonitor.GMData = gasMonitorDevice.GasMonitorConfiguration.Data
        Dim calConfig As GasMonitor.CalData = gasMonitorDevice.GasMonitorConfiguration.Cal

        Dim configSection As New ConfigReportSection("Configuration")
        Dim relaysSection As New ConfigReportSection("Relays")
        Dim channelSection As New ConfigReportSection("Channels")
        Dim calibSection As New ConfigReportSection("Calibration")

        'assign system data
        Dim relaysStr As String = ""
        ' A polarity of 0 reads "Off" and any other value reads "On". Index 0 is the fault relay
        ' and indexes 1 to 3 are the alarms, so the array needs at least four entries.
        relaysStr += "Fault: " & If(dataConfig.SystemData.DefaultRelayPolarity(0) = 0, "Off", "On")
        relaysStr += ", Alarm1: " & If(dataConfig.SystemData.DefaultRelayPolarity(1) = 0, "Off", "On")
        relaysStr += ", Alarm2: " & If(dataConfig.SystemData.DefaultRelayPolarity(2) = 0, "Off", "On")
        relaysStr += ", Alarm3: " & If(dataConfig.SystemData.DefaultRelayPolarity(3) = 0, "Off", "On")

        configSection.AddItem("Relays", relaysStr, ConfigReportItem.ItemType.Text)
        configSection.AddItem("LogInterval", dataConfig.SystemData.LogPeriod.ToString, ConfigReportItem.ItemType.Text)

        ' The counter is 1-based for the labels, while the arrays are read with i - 1. For
        ' example, i = 1 reads Relay(0) under "Relay #1", so Relay must hold at least 16 entries.
        For i As Integer = 1 To 16
            Dim relay As GasMonitor.RelayData = dataConfig.SystemData.Relay(i - 1)
            Dim str As String = String.Join(",", relay.ChVote)
            str += " Votes: " & relay.VoteNum.ToString & " Sense: " & If(dataConfig.SystemData.Relay(i - 1).RelaySense = 0, "Off", "On")
            relaysSection.AddItem("Relay #" & i.ToString, str, ConfigReportItem.ItemType.Text)
        Next

        For i As Integer = 1 To 16
            ' Gain uses fixed-point "F" with the culture's default decimals, so 1.5 prints as
            ' "1.50" in en-US, while Zero uses plain ToString.
            Dim str As String = "Zero: " & calConfig.Zero(i - 1).ToString & " Gain: " & calConfig.Gain(i - 1).ToString("F")
            calibSection.AddItem("Channel #" & i.ToString, str, ConfigReportItem.ItemType.Text)
        Next

        ' The order of the Add calls sets the order of the sections in the report.
        Sections.Add(configSection)
        Sections.Add(relaysSection)
        Sections.Add(calibSection)
    End Sub

    Private Sub GasMonitor()


    End Sub

    Private Sub Vortex()
        Dim vortexDevice As Renriren.Device.Vortex = ActiveDevice
        For i As Integer = 1 To vortexDevice.VortexConfiguration.NumberOfDetectors
            Dim votes = vortexDevice.VortexConfiguration.DetectorVotes(i)
        Next

    End Sub


End Class
