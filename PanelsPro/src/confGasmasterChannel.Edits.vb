' Moves the settings of four gas channels between the form's per-channel controls and the
' Gasmaster channel data, and keeps related controls in step while the user edits. Controls are
' reached through indexers numbered 1 to 4, but the channel data array is indexed 0 to 3. Every
' handler returns at once while the shared IsInit flag is set. The pellistor-type and input-scale
' handlers also set that flag themselves, so a value one writes into the other's control does not
' bounce back.
Imports System.ComponentModel
Imports Renriren.Detection
Imports Renriren.Device
Imports Renriren.Controls

Partial Public Class confGasmasterChannel
    Inherits ConfigSection
    'Instance variables


    Public Overrides Sub ToDataStructure()
        ' Control index i fills ChannelData(i - 1), so channel 1 on screen is slot 0 in the data.
        For i = 1 To 4
            Dim ChData = GM.GasmasterConfiguration.ChannelData(i - 1)
            ChData.GasName = txtName(i).Text
            ChData.Type = cmbType(i).SelectedIndex
            ChData.Range = CSng(nudRange(i).Value)
            ChData.Unit = cmbUnit(i).SelectedIndex
            ChData.Location = txtLoc(i).Text
            ChData.InterpretLow = cmbIntLow(i).SelectedIndex
            ChData.ApplyZFS = cmbZS(i).SelectedIndex
            ChData.ResetTime = CInt(nudReset(i).Value)
            ChData.StabilisationTime = CInt(nudStab(i).Value)
            ChData.InputScaleLimit = nudInpScale(i).Value
            ChData.Alarm1On = nudLowLevel(i).Value
            ChData.Alarm1Off = nudLowHysteresis(i).Value
            ChData.Alarm1Direction = cmbLowSense(i).SelectedIndex
            ChData.Alarm1RelayType = cmbLowType(i).SelectedIndex
            ChData.Alarm1RelayEnergisation = cmbLowEner(i).SelectedIndex
            ChData.Alarm1Silent = cmbLowSilence(i).SelectedIndex
            ChData.Alarm2On = nudHighLevel(i).Value
            ChData.Alarm2Direction = cmbHighSense(i).SelectedIndex
            ChData.Alarm2RelayType = cmbHighType(i).SelectedIndex
            ChData.Alarm2RelayEnergisation = cmbHighEner(i).SelectedIndex
        Next
    End Sub


    'Sensor type
    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) _
            Handles cmbType1.SelectedIndexChanged, cmbType2.SelectedIndexChanged,
            cmbType3.SelectedIndexChanged, cmbType4.SelectedIndexChanged
        If IsInit Then Return
        Dim idx = 0
        If sender Is cmbType1 Then idx = 1
        If sender Is cmbType2 Then idx = 2
        If sender Is cmbType3 Then idx = 3
        If sender Is cmbType4 Then idx = 4
        'Is master
        Dim isMaster = (GM.GasmasterConfiguration.SystemType = GasmasterEnums.GasmasterSystemType.Master)
        ' On a master system only channel 1 shows the type selector, but on any other system every
        ' channel shows it; for example, channel 3 on a master gives False Or False, so its
        ' selector is hidden.
        Dim showTypeSelector = (idx = 1) Or Not isMaster
        SetChannelVisible(idx, showTypeSelector, DirectCast(sender, ComboBox).SelectedIndex)
        Page.ResumeDrawing()
    End Sub

    Private Sub cmbPellType_SelectedIndexChanged(sender As Object, e As EventArgs) _
            Handles cmbPellType1.SelectedIndexChanged, cmbPellType2.SelectedIndexChanged,
            cmbPellType3.SelectedIndexChanged, cmbPellType4.SelectedIndexChanged
        If IsInit Then Return
        Dim idx = 0
        If sender Is cmbPellType1 Then idx = 1
        If sender Is cmbPellType2 Then idx = 2
        If sender Is cmbPellType3 Then idx = 3
        If sender Is cmbPellType4 Then idx = 4
        ' Raising IsInit keeps the scale box's ValueChanged handler from mapping the new value
        ' back onto this combo box.
        IsInit = True
        Dim val = CSng(DirectCast(sender, ComboBox).SelectedTag)
        ' A tag of -1 marks a scale that is typed by hand, so the box is unlocked instead of being
        ' overwritten and locked.
        If val = -1 Then
            nudInpScale(idx).Enabled = True
        Else
            nudInpScale(idx).Value = CDec(val)
            nudInpScale(idx).Enabled = False
        End If
        IsInit = False
    End Sub

    Private Sub nudInpScale_ValueChanged(sender As Object, e As EventArgs) _
            Handles nudInpScale1.ValueChanged, nudInpScale2.ValueChanged,
            nudInpScale3.ValueChanged, nudInpScale4.ValueChanged
        If IsInit Then Return
        Dim idx = 0
        If sender Is nudInpScale1 Then idx = 1
        If sender Is nudInpScale2 Then idx = 2
        If sender Is nudInpScale3 Then idx = 3
        If sender Is nudInpScale4 Then idx = 4
        ' Holding IsInit while UpdateScale changes the combo box stops the pellistor-type handler
        ' from rewriting or locking this scale box.
        IsInit = True
        UpdateScale(idx)
        IsInit = False
    End Sub

    ''' <summary>
    ''' Selects the entry that matches the scale exactly: 0.17, 0.3, 0.63 and 0.6 pick entries 0 to
    ''' 3. Any other value picks entry 4 under an OEM or higher licence, and otherwise clears the
    ''' selection to -1; for example, 0.45 gives 4 with OEM and -1 below it.
    ''' </summary>
    Private Sub UpdateScale(idx As Integer)
        Dim val = nudInpScale(idx).Value
        Select Case val
            Case 0.17D
                cmbPellType(idx).SelectedIndex = 0
                Return
            Case 0.3D
                cmbPellType(idx).SelectedIndex = 1
                Return
            Case 0.63D
                cmbPellType(idx).SelectedIndex = 2
                Return
            Case 0.6D
                cmbPellType(idx).SelectedIndex = 3
                Return
        End Select
        If LicenseManager.Type >= LicenseManager.LicenseType.OEM Then
            cmbPellType(idx).SelectedIndex = 4
            Return
        End If
        cmbPellType(idx).SelectedIndex = -1
    End Sub
End Class
