' Turns one status data item into display text for the status page. It handles Vortex system and
' detector bits, panel inputs and relays, panel warnings and faults, and modem alarm bits, and
' passes every other category to the base class.
Imports Renriren
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Panel

Public Class pgStatus
    Inherits Renriren.Controls.pgStatus

    Protected Overrides Function ProcessStateDataItem(ByVal item As StatusData) As String

        ' The default text is the category name and bit number. It stays the result for any modem
        ' alarm bit outside 0 to 7, because the inner Select has no Else.
        ProcessStateDataItem = item.Category.ToString & " " & item.Bit.ToString

        Select Case item.Category
            Case StatusData.StatusCategory.VortexSystemStatus
                ProcessStateDataItem = CType(item.Bit, VortexEnums.VortexSystemStatus).ToString
            Case StatusData.StatusCategory.Detector1Status To StatusData.StatusCategory.Detector12Status
                ' All twelve detector categories share one bit enumeration. The number in brackets
                ' is the category's integer value minus 36, so a category with value 37 shows (1).
                ProcessStateDataItem = CType(item.Bit, VortexEnums.VortexDetectorStatus).ToString & " (" & (CType(item.Category, Integer) - 36).ToString & ")"
            Case StatusData.StatusCategory.PanelInputs1
                ' Bits count from zero but inputs are labelled from 1. The "33" categories are
                ' offset by 33, so bit 0 of PanelInputs33 is labelled 33.
                ProcessStateDataItem = (item.Bit + 1).ToString & ": " & GetGasmasterStatusText(StatusData.StatusCategory.PanelInputs1, item.Bit)
            Case StatusData.StatusCategory.PanelInputs33
                ProcessStateDataItem = (item.Bit + 33).ToString & ": " & GetGasmasterStatusText(StatusData.StatusCategory.PanelInputs33, item.Bit)
            Case StatusData.StatusCategory.PanelRelays1
                ProcessStateDataItem = (item.Bit + 1).ToString & ": " & GetGasmasterStatusText(StatusData.StatusCategory.PanelRelays1, item.Bit)
            Case StatusData.StatusCategory.PanelRelays33
                ProcessStateDataItem = (item.Bit + 33).ToString & ": " & GetGasmasterStatusText(StatusData.StatusCategory.PanelRelays33, item.Bit)
            Case StatusData.StatusCategory.GasmasterWarning1, StatusData.StatusCategory.GasmasterWarning2,
                 StatusData.StatusCategory.GasmasterFault1, StatusData.StatusCategory.GasmasterFault2
                ProcessStateDataItem = GetGasmasterStatusText(item.Category, item.Bit)
            Case StatusData.StatusCategory.Gasmaster20ModemPanelAlarmAll
                ' Bits 0 to 3 are alarm 1 on channels 1 to 4, and bits 4 to 7 are alarm 2 on the
                ' same channels.
                Select Case item.Bit
                    Case 0
                        ProcessStateDataItem = "Channel 1  Alarm 1 : In Alarm "
                    Case 1
                        ProcessStateDataItem = "Channel 2  Alarm 1 : In Alarm "
                    Case 2
                        ProcessStateDataItem = "Channel 3  Alarm 1 : In Alarm "
                    Case 3
                        ProcessStateDataItem = "Channel 4  Alarm 1 : In Alarm "
                    Case 4
                        ProcessStateDataItem = "Channel 1  Alarm 2 : In Alarm "
                    Case 5
                        ProcessStateDataItem = "Channel 2  Alarm 2 : In Alarm "
                    Case 6
                        ProcessStateDataItem = "Channel 3  Alarm 2 : In Alarm "
                    Case 7
                        ProcessStateDataItem = "Channel 4  Alarm 2 : In Alarm "

                End Select
            Case Else
                ProcessStateDataItem = MyBase.ProcessStateDataItem(item)
        End Select

    End Function

End Class
