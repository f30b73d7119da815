' Lets the user pick a device type, a COM port and a Modbus address range, then stores the choices
' in AppSettings. Load fills both combo boxes and restores earlier choices from the first entry of
' each settings list. Changing the device type can hide and reset the address range. OK normalizes
' the range, replaces the settings lists, saves, and closes with OK.
Imports System.Windows.Forms

Public Class dlgScan

    Private Sub dlgScan_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        nudMBStart.Value = AppSettings.MinModbusAddress
        nudMBEnd.Value = AppSettings.MaxModbusAddress

        cmbDeviceType.Items.Clear()
        cmbDeviceType.AddItem("Gasmaster (II/III)", "GasMaster")
        cmbDeviceType.AddItem("Gasmonitor", "GasMonitor")
        cmbDeviceType.AddItem("Vortex", "Vortex")

        cmbCOM.Items.Clear()
        For Each Port As String In My.Computer.Ports.SerialPortNames
            cmbCOM.AddItem(Port, Port)
        Next

        ' The device type is kept in the BaudRates list, so its first entry picks the type;
        ' otherwise the first type is used.
        If cmbDeviceType.ContainsTag(AppSettings.BaudRates.FirstOrDefault(), True) Then
            cmbDeviceType.SelectedTag = AppSettings.BaudRates.FirstOrDefault()
        Else
            cmbDeviceType.SelectedIndex = 0
        End If

        If cmbCOM.ContainsTag(AppSettings.COMPorts.FirstOrDefault(), True) Then
            cmbCOM.SelectedTag = AppSettings.COMPorts.FirstOrDefault()
        Else
            If cmbCOM.Items.Count > 0 Then
                cmbCOM.SelectedIndex = 0
            Else
                RenrirenMessageBox("Your computer does not have any COM ports configured." & Environment.NewLine &
                                  "Ensure your communications cable is connected.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
                ' With no ports there is nothing to scan, so the dialog returns Cancel.
                DialogResult = DialogResult.Cancel
            End If
        End If


    End Sub

    Private Sub cmbDeviceType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDeviceType.SelectedIndexChanged
        ' Index 1 is the Gasmonitor entry, which takes no address range.
        nudMBStart.Visible = cmbDeviceType.SelectedIndex <> 1
        nudMBEnd.Visible = cmbDeviceType.SelectedIndex <> 1
        lblAddress.Visible = cmbDeviceType.SelectedIndex <> 1

        ' Hidden fields are forced to 1, so the saved range becomes 1 to 1.
        If nudMBStart.Visible = False Then nudMBStart.Value = 1
        If nudMBEnd.Visible = False Then nudMBEnd.Value = 1

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' Stops an inverted range being saved: start 5 and end 3 become 5 to 5.
        If nudMBEnd.Value < nudMBStart.Value Then
            nudMBEnd.Value = nudMBStart.Value
        End If

        ' Clearing first leaves one entry, which Load reads back with FirstOrDefault.
        AppSettings.BaudRates.Clear()
        AppSettings.BaudRates.Add(CStr(cmbDeviceType.SelectedTag))

        AppSettings.COMPorts.Clear()
        AppSettings.COMPorts.Add(CStr(cmbCOM.SelectedTag))

        AppSettings.MinModbusAddress = CInt(nudMBStart.Value)
        AppSettings.MaxModbusAddress = CInt(nudMBEnd.Value)
        AppSettings.ScanAllPorts = False
        AppSettings.SaveSettings()

        DialogResult = DialogResult.OK

    End Sub
End Class
