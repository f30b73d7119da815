' Copies the four channel rows of this panel's controls into the matching detector entries of the
' Vortex configuration, and writes nothing while the control is hidden.
Imports Renriren.Device

Partial Public Class QuadChannelConfig
    Inherits UserControl

    Public Sub ToDataStructure()

        If Visible Then

            For i As Integer = 1 To 4

                ' Index selects a block of four detector slots; for example, Index 2 with channel
                ' 3 gives slot (2-1)*4+3 = 7.
                Dim dd As Renriren.Device.Vortex.DetectorData = Vortex.VortexConfiguration.DetectorData((Index - 1) * 4 + i)

                dd.Enabled = chkEnabled(i).Checked
                dd.Identity = txtName(i).Text
                dd.Type = cmbType(i).SelectedTag
                dd.Range = cmbRange(i).SelectedTag
                dd.ZeroSuppression = chkZeroSuppression(i).Checked
                dd.InterpretLow = cmbIntLow(i).SelectedIndex
                dd.InterpretHigh = cmbIntHigh(i).SelectedIndex
                dd.ResetTime = nudReset(i).Value
                dd.StabilisationTime = nudStab(i).Value

                dd.Alarm1LevelF = nudAlarmOne(i).Value
                ' Rising is True only when the second combo entry (index 1) is selected; any other
                ' index, including -1, stores False.
                dd.Alarm1Rising = (cmbAlarmOne(i).SelectedIndex = 1)
                dd.Alarm2LevelF = nudAlarmTwo(i).Value
                dd.Alarm2Rising = (cmbAlarmTwo(i).SelectedIndex = 1)
                dd.Alarm3LevelF = nudAlarmThree(i).Value
                dd.Alarm3Rising = (cmbAlarmThree(i).SelectedIndex = 1)
                ' A unit is stored only for combustible-gas detectors, and left unchanged if none
                ' is selected; every other type gets NotPresent.
                If dd.Type = VortexEnums.VortexDetectorType.CombustibleGas Then
                    If cmbUnit(i).SelectedIndex >= 0 Then
                        dd.Unit = cmbUnit(i).SelectedTag
                    End If
                Else
                    dd.Unit = VortexEnums.VortexUnitType.NotPresent
                End If
            Next
        End If

    End Sub

End Class
