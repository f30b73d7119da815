' Builds and fills the per-channel settings grid of a four-channel gas controller configuration
' section, with one column of controls for each channel. Indexed read-only properties turn a
' channel number from 1 to 4 into the matching control, so the same loop body can serve every
' column. Init runs first: it fills every drop-down through InitCombos, then loads each channel's
' stored values, and finally calls SetChannelVisible to show or hide the fields that suit that
' channel's type. LoadConfig later copies a device's channel data into the same controls. Channel
' number i always reads ChannelData(i - 1).
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.GasmasterEnums

Partial Public Class confGasmasterChannel

    Inherits Renriren.Controls.ConfigSection

    ''' <summary>
    ''' Maps a channel number to its zero-suppression combo. Only 1 to 4 are mapped; any other index
    ''' yields Nothing, so calling a member on the result throws a NullReferenceException. The
    ''' accessors below follow the same pattern.
    ''' </summary>
    Private ReadOnly Property cmbZS(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbZS1
                Case 2
                    Return cmbZS2
                Case 3
                    Return cmbZS3
                Case 4
                    Return cmbZS4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Reset-time field per channel. SetChannelVisible shows it only for conventional fire
    ''' channels.
    ''' </summary>
    Private ReadOnly Property nudReset(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudReset1
                Case 2
                    Return nudReset2
                Case 3
                    Return nudReset3
                Case 4
                    Return nudReset4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property nudStab(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudStab1
                Case 2
                    Return nudStab2
                Case 3
                    Return nudStab3
                Case 4
                    Return nudStab4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Input scale limit per channel. It is shown only beside the pellistor type selector for
    ''' pellistor channels.
    ''' </summary>
    Private ReadOnly Property nudInpScale(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudInpScale1
                Case 2
                    Return nudInpScale2
                Case 3
                    Return nudInpScale3
                Case 4
                    Return nudInpScale4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Pellistor sensor type per channel. Its items carry numeric tags, not enum values, so it
    ''' cannot be driven by SelectedIndex the way the enum-backed combos are.
    ''' </summary>
    Private ReadOnly Property cmbPellType(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbPellType1
                Case 2
                    Return cmbPellType2
                Case 3
                    Return cmbPellType3
                Case 4
                    Return cmbPellType4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' The low alarm accessors use shorter names than the controls they return: nudLowLevel(i)
    ''' returns nudAlarmLowLevel{i}. The header-label logic in SetChannelVisible refers to the long
    ''' control names directly.
    ''' </summary>
    Private ReadOnly Property nudLowLevel(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudAlarmLowLevel1
                Case 2
                    Return nudAlarmLowLevel2
                Case 3
                    Return nudAlarmLowLevel3
                Case 4
                    Return nudAlarmLowLevel4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Hysteresis field for the low alarm. Init and LoadConfig fill it from Alarm1Off, while the
    ''' level above takes Alarm1On.
    ''' </summary>
    Private ReadOnly Property nudLowHysteresis(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudAlarmLowHysteresis1
                Case 2
                    Return nudAlarmLowHysteresis2
                Case 3
                    Return nudAlarmLowHysteresis3
                Case 4
                    Return nudAlarmLowHysteresis4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbLowSense(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmLowSense1
                Case 2
                    Return cmbAlarmLowSense2
                Case 3
                    Return cmbAlarmLowSense3
                Case 4
                    Return cmbAlarmLowSense4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbLowType(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmLowType1
                Case 2
                    Return cmbAlarmLowType2
                Case 3
                    Return cmbAlarmLowType3
                Case 4
                    Return cmbAlarmLowType4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbLowEner(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmLowEner1
                Case 2
                    Return cmbAlarmLowEner2
                Case 3
                    Return cmbAlarmLowEner3
                Case 4
                    Return cmbAlarmLowEner4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' The annunciated or silenced choice is offered for the low alarm only. The high alarm
    ''' accessors below have no silence combo.
    ''' </summary>
    Private ReadOnly Property cmbLowSilence(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmLowSilence1
                Case 2
                    Return cmbAlarmLowSilence2
                Case 3
                    Return cmbAlarmLowSilence3
                Case 4
                    Return cmbAlarmLowSilence4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' High alarm level, filled from Alarm2On. Unlike the low alarm fields, the high alarm fields
    ''' stay visible for fire channels.
    ''' </summary>
    Private ReadOnly Property nudHighLevel(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudAlarmHighLevel1
                Case 2
                    Return nudAlarmHighLevel2
                Case 3
                    Return nudAlarmHighLevel3
                Case 4
                    Return nudAlarmHighLevel4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property cmbHighSense(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmHighSense1
                Case 2
                    Return cmbAlarmHighSense2
                Case 3
                    Return cmbAlarmHighSense3
                Case 4
                    Return cmbAlarmHighSense4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbHighType(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmHighType1
                Case 2
                    Return cmbAlarmHighType2
                Case 3
                    Return cmbAlarmHighType3
                Case 4
                    Return cmbAlarmHighType4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
    Private ReadOnly Property cmbHighEner(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbAlarmHighEner1
                Case 2
                    Return cmbAlarmHighEner2
                Case 3
                    Return cmbAlarmHighEner3
                Case 4
                    Return cmbAlarmHighEner4
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' The combos are rebuilt before the Device check, so they are populated even when no device is
    ''' attached and the method returns early.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        InitCombos()

        If Device Is Nothing Then Return

        ' On a GSQ4 system, only channel 1 gets a visible type selector (see the SetChannelVisible
        ' call below).
        Dim isGSQ4 As Boolean = GM.GasmasterConfiguration.SystemType = GasmasterSystemType.GSQ4

        ' IsInit stays True across all four channels and is cleared only after the last one.
        ' Anything that reads it therefore sees the whole load as one initialisation pass.
        IsInit = True

        For i As Integer = 1 To 4
            ' The controls are numbered from 1 while ChannelData is zero-based, so channel 1 reads
            ' element 0.
            Dim c As GasmasterChannelData = GM.GasmasterConfiguration.ChannelData(i - 1)


            txtName(i).InitValue(c.GasName)
            cmbType(i).InitValue(c.Type)
            nudRange(i).InitValue(c.Range)
            cmbUnit(i).InitValue(c.Unit)
            txtLoc(i).InitValue(c.Location)
            cmbIntLow(i).InitValue(c.InterpretLow)
            cmbZS(i).InitValue(c.ApplyZFS)
            nudReset(i).InitValue(c.ResetTime)
            nudStab(i).InitValue(c.StabilisationTime)
            nudInpScale(i).InitValue(c.InputScaleLimit)
            nudLowLevel(i).InitValue(c.Alarm1On)
            nudLowHysteresis(i).InitValue(c.Alarm1Off)
            cmbLowSense(i).InitValue(c.Alarm1Direction)
            cmbLowType(i).InitValue(c.Alarm1RelayType)
            cmbLowEner(i).InitValue(c.Alarm1RelayEnergisation)
            cmbLowSilence(i).InitValue(c.Alarm1Silent)
            nudHighLevel(i).InitValue(c.Alarm2On)
            cmbHighSense(i).InitValue(c.Alarm2Direction)
            cmbHighType(i).InitValue(c.Alarm2RelayType)
            cmbHighEner(i).InitValue(c.Alarm2RelayEnergisation)
            ' The seconds unit label is applied after InitValue, on the two time fields only.
            nudReset(i).UnitString = LoadStr("UnitSeconds")
            nudStab(i).UnitString = LoadStr("UnitSeconds")

            UpdateScale(i)

            ' For example, on a GSQ4, channel 3 passes False and its type selector is hidden. Its
            ' other fields still follow c.Type. On any other system type, all four selectors are
            ' shown.
            SetChannelVisible(i, i = 1 Or Not isGSQ4, c.Type)
        Next

        IsInit = False


    End Sub

    ''' <summary>
    ''' Applies the visibility and enabled state for one channel's column, then recomputes the
    ''' shared row labels from all four columns. The labels depend on every column, so after Init's
    ''' loop reaches channel 4 they reflect the final state.
    ''' </summary>
    Private Sub SetChannelVisible(i As Integer, showTypeSelector As Boolean, channelType As GasmasterChannelType)


        ' The types tested here are also positions in the type list built by InitCombos: 0 is
        ' Disabled, 3 to 5 are the fire types, 6 is ESU sink and 7 is the pellistor.
        Dim enable As Boolean = Not channelType = GasmasterChannelType.Disabled
        ' The pellistor case can only be chosen from the list when InitCombos added the pellistor
        ' item, which happens for GMX4 devices.
        Dim pelVisible As Boolean = channelType = GasmasterChannelType.Pellistor
        Dim convFire As Boolean = channelType = GasmasterChannelType.ConventionalFire
        ' Three types count as fire: conventional, sink and source. Only conventional fire also
        ' sets convFire, which governs the reset time field.
        Dim isFire As Boolean = channelType = GasmasterChannelType.ConventionalFire Or channelType = GasmasterChannelType.FireSink Or channelType = GasmasterChannelType.FireSource
        Dim isESU As Boolean = channelType = GasmasterChannelType.ESUSink

        ' showTypeSelector only governs the type selector; every other field follows the channel type even when
        ' the selector is hidden.
        cmbType(i).Visible = showTypeSelector

        txtName(i).Visible = enable
        txtLoc(i).Visible = enable
        cmbUnit(i).Visible = enable
        ' Fire channels keep the unit combo visible but locked, because the end of this method
        ' forces the unit to Fire.
        cmbUnit(i).Enabled = Not isFire
        cmbZS(i).Visible = enable
        nudStab(i).Visible = enable
        cmbIntLow(i).Visible = enable

        nudRange(i).Visible = enable
        ' Fire and ESU channels show the range but cannot edit it, since it is forced to 60 below.
        nudRange(i).Enabled = Not (isFire Or isESU)


        nudLowLevel(i).Visible = enable And Not isFire
        nudLowHysteresis(i).Visible = enable And Not isFire
        cmbLowSense(i).Visible = enable And Not isFire
        cmbLowType(i).Visible = enable And Not isFire
        cmbLowEner(i).Visible = enable And Not isFire
        cmbLowSilence(i).Visible = enable And Not isFire
        ' This assignment overrides the one a few lines above, so the interpret-low selector is
        ' hidden for fire types even when the channel is enabled.
        cmbIntLow(i).Visible = enable And Not isFire
        nudHighLevel(i).Visible = enable
        cmbHighSense(i).Visible = enable
        cmbHighType(i).Visible = enable
        cmbHighEner(i).Visible = enable

        nudReset(i).Visible = convFire

        cmbPellType(i).Visible = pelVisible
        nudInpScale(i).Visible = pelVisible


        ' Each row label is visible when at least one of the four columns shows its control. For
        ' example, if only channel 2 is a pellistor, lblPellType stays visible because
        ' cmbPellType2 is shown.
        lblName.Visible = txtName1.Visible Or txtName2.Visible Or txtName3.Visible Or txtName4.Visible
        lblType.Visible = cmbType1.Visible Or cmbType2.Visible Or cmbType3.Visible Or cmbType4.Visible
        lblRange.Visible = nudRange1.Visible Or nudRange2.Visible Or nudRange3.Visible Or nudRange4.Visible
        lblUnit.Visible = cmbUnit1.Visible Or cmbUnit2.Visible Or cmbUnit3.Visible Or cmbUnit4.Visible
        lblLocation.Visible = txtLoc1.Visible Or txtLoc2.Visible Or txtLoc3.Visible Or txtLoc4.Visible
        lblInterpretLow.Visible = cmbIntLow1.Visible Or cmbIntLow2.Visible Or cmbIntLow3.Visible Or cmbIntLow4.Visible
        lblZeroSuppression.Visible = cmbZS1.Visible Or cmbZS2.Visible Or cmbZS3.Visible Or cmbZS4.Visible
        lblResetTime.Visible = nudReset1.Visible Or nudReset2.Visible Or nudReset3.Visible Or nudReset4.Visible
        lblStabilisationTime.Visible = nudStab1.Visible Or nudStab2.Visible Or nudStab3.Visible Or nudStab4.Visible
        lblPellType.Visible = cmbPellType1.Visible Or cmbPellType2.Visible Or cmbPellType3.Visible Or cmbPellType4.Visible
        lblInputScaleLimit.Visible = nudInpScale1.Visible Or nudInpScale2.Visible Or nudInpScale3.Visible Or nudInpScale4.Visible
        lblLowLevel.Visible = nudAlarmLowLevel1.Visible Or nudAlarmLowLevel2.Visible Or nudAlarmLowLevel3.Visible Or nudAlarmLowLevel4.Visible
        lblLowHysteresis.Visible = nudAlarmLowHysteresis1.Visible Or nudAlarmLowHysteresis2.Visible Or nudAlarmLowHysteresis3.Visible Or nudAlarmLowHysteresis4.Visible
        lblLowSense.Visible = cmbAlarmLowSense1.Visible Or cmbAlarmLowSense2.Visible Or cmbAlarmLowSense3.Visible Or cmbAlarmLowSense4.Visible
        lblLowType.Visible = cmbAlarmLowType1.Visible Or cmbAlarmLowType2.Visible Or cmbAlarmLowType3.Visible Or cmbAlarmLowType4.Visible
        lblLowEner.Visible = cmbAlarmLowEner1.Visible Or cmbAlarmLowEner2.Visible Or cmbAlarmLowEner3.Visible Or cmbAlarmLowEner4.Visible
        lblLowSilencing.Visible = cmbAlarmLowSilence1.Visible Or cmbAlarmLowSilence2.Visible Or cmbAlarmLowSilence3.Visible Or cmbAlarmLowSilence4.Visible
        lblAlarmHighLevel.Visible = nudAlarmHighLevel1.Visible Or nudAlarmHighLevel2.Visible Or nudAlarmHighLevel3.Visible Or nudAlarmHighLevel4.Visible
        lblAlarmHighSense.Visible = cmbAlarmHighSense1.Visible Or cmbAlarmHighSense2.Visible Or cmbAlarmHighSense3.Visible Or cmbAlarmHighSense4.Visible
        lblAlarmHighType.Visible = cmbAlarmHighType1.Visible Or cmbAlarmHighType2.Visible Or cmbAlarmHighType3.Visible Or cmbAlarmHighType4.Visible
        lblAlarmHighEner.Visible = cmbAlarmHighEner1.Visible Or cmbAlarmHighEner2.Visible Or cmbAlarmHighEner3.Visible Or cmbAlarmHighEner4.Visible

        ' The forced values are written after the controls are locked. For example, a FireSink
        ' channel ends with unit Fire, range 60 and the unit combo disabled. An ESU sink channel
        ' gets range 60 but keeps its chosen unit.
        If isFire Then cmbUnit(i).SelectedTag = GasmasterUnitType.Fire
        ' Channels that are neither fire nor ESU keep whatever range was loaded.
        If isFire Or isESU Then nudRange(i).Value = 60

    End Sub

    ''' <summary>
    ''' Rebuilds every drop-down for all four channels. Each list is cleared first, so repeated
    ''' calls do not duplicate items. The enum-backed lists are added in a fixed order because
    ''' LoadConfig selects items by index using the stored enum values.
    ''' </summary>
    Private Sub InitCombos()
        For i As Integer = 1 To 4
            cmbType(i).Items.Clear()
            cmbType(i).AddItem("Disabled", GasmasterChannelType.Disabled)
            cmbType(i).AddItem("Detector, 4-20 Source", GasmasterChannelType.DetSource)
            cmbType(i).AddItem("Detector, 4-20 Sink", GasmasterChannelType.DetSink)
            cmbType(i).AddItem("Fire, 4-20 Source", GasmasterChannelType.FireSource)
            cmbType(i).AddItem("Fire, 4-20 Sink", GasmasterChannelType.FireSink)
            cmbType(i).AddItem("Conventional Fire", GasmasterChannelType.ConventionalFire)
            cmbType(i).AddItem("ESU 4-20 Sink", GasmasterChannelType.ESUSink)
            ' The pellistor entry exists only when a device is attached and its type is GMX4.
            ' Without a device the list ends at ESU sink.
            If Device IsNot Nothing AndAlso Device.Type = DeviceType.GMX4 Then
                cmbType(i).AddItem("mV Pellistor", GasmasterChannelType.Pellistor)
            End If

            ' Fire is listed as a unit so that SetChannelVisible can select it by tag for fire
            ' channels.
            cmbUnit(i).Items.Clear()
            cmbUnit(i).AddItem("None", GasmasterUnitType.None)
            cmbUnit(i).AddItem("%LEL", GasmasterUnitType.LEL)
            cmbUnit(i).AddItem("PPM", GasmasterUnitType.PPM)
            cmbUnit(i).AddItem("PPB", GasmasterUnitType.PPB)
            cmbUnit(i).AddItem("%Vol", GasmasterUnitType.Vol)
            cmbUnit(i).AddItem("Fire", GasmasterUnitType.Fire)


            cmbIntLow(i).Items.Clear()
            cmbIntLow(i).AddItem("As Fault", GasmasterChannelFaultInterpret.AsFault)
            cmbIntLow(i).AddItem("As Warning", GasmasterChannelFaultInterpret.AsWarning)
            cmbIntLow(i).AddItem("As Inhibit", GasmasterChannelFaultInterpret.AsInhibit)

            ' Zero suppression uses two entries, Off then On, in that order.
            cmbZS(i).Items.Clear()
            cmbZS(i).AddItem("Off", GasmasterChannelZFS.Disabled)
            cmbZS(i).AddItem("On", GasmasterChannelZFS.Enabled)

            ' The high alarm lists below repeat the low alarm lists item for item, so the two
            ' alarms offer the same direction, relay type and energisation choices.
            cmbLowSense(i).Items.Clear()
            cmbLowSense(i).AddItem("Rising", GasmasterChannelDirection.RisingAlarm)
            cmbLowSense(i).AddItem("Falling", GasmasterChannelDirection.FallingAlarm)

            cmbLowType(i).Items.Clear()
            cmbLowType(i).AddItem("Non-Latching", GasmasterRelayType.NonLatching)
            cmbLowType(i).AddItem("Latching", GasmasterRelayType.Latching)
            cmbLowType(i).AddItem("Latching Acceptable", GasmasterRelayType.LatchingAcceptable)

            cmbLowEner(i).Items.Clear()
            cmbLowEner(i).AddItem("De-Energised", GasmasterRelayEnergisation.DeEnergised)
            cmbLowEner(i).AddItem("Energised", GasmasterRelayEnergisation.Energised)

            cmbLowSilence(i).Items.Clear()
            cmbLowSilence(i).AddItem("Alarm Annunciated", GasmasterAlarmSilentType.AlarmAnnunciated)
            cmbLowSilence(i).AddItem("Alarm Silenced", GasmasterAlarmSilentType.AlarmSilenced)

            cmbHighSense(i).Items.Clear()
            cmbHighSense(i).AddItem("Rising", GasmasterChannelDirection.RisingAlarm)
            cmbHighSense(i).AddItem("Falling", GasmasterChannelDirection.FallingAlarm)

            cmbHighType(i).Items.Clear()
            cmbHighType(i).AddItem("Non-Latching", GasmasterRelayType.NonLatching)
            cmbHighType(i).AddItem("Latching", GasmasterRelayType.Latching)
            cmbHighType(i).AddItem("Latching Acceptable", GasmasterRelayType.LatchingAcceptable)

            cmbHighEner(i).Items.Clear()
            cmbHighEner(i).AddItem("De-Energised", GasmasterRelayEnergisation.DeEnergised)
            cmbHighEner(i).AddItem("Energised", GasmasterRelayEnergisation.Energised)


            ' The pellistor entries carry numeric tags rather than enum members, in the order
            ' shown.
            cmbPellType(i).Items.Clear()
            cmbPellType(i).AddItem("VQ21 / VQ1", 0.17)
            cmbPellType(i).AddItem("VQ25 / VQ22", 0.3)
            cmbPellType(i).AddItem("VQ41", 0.63)
            cmbPellType(i).AddItem("VQ8", 0.6)
            ' The Custom entry, tagged -1, is offered only when the licence type compares at or
            ' above Commercial. This relies on the ordering of the LicenseType values.
            If LicenseManager.Type >= LicenseType.Commercial Then
                cmbPellType(i).AddItem("Custom", -1)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies a device's channel data straight into the controls using Text, Value and
    ''' SelectedIndex instead of InitValue. Only values are written here; visibility is set by
    ''' SetChannelVisible.
    ''' </summary>
    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)

        ' CType throws InvalidCastException if the device's configuration is not Gasmaster
        ' configuration data.
        Dim vals As Gasmaster.ConfigurationData = CType(dev.Configuration, Gasmaster.ConfigurationData)

        For i As Integer = 1 To 4
            Dim c As GasmasterChannelData = vals.ChannelData(i - 1)
            txtName(i).Text = c.GasName
            ' This selects by position, so each stored enum value must equal its item's index in
            ' the list built by InitCombos. The same rule holds for every SelectedIndex line
            ' below.
            cmbType(i).SelectedIndex = c.Type
            nudRange(i).Value = c.Range
            cmbUnit(i).SelectedIndex = c.Unit
            txtLoc(i).Text = c.Location
            cmbIntLow(i).SelectedIndex = c.InterpretLow
            cmbZS(i).SelectedIndex = c.ApplyZFS
            ' The reset and stabilisation times are written even when those fields are hidden for
            ' this channel's type.
            nudReset(i).Value = c.ResetTime
            nudStab(i).Value = c.StabilisationTime
            nudInpScale(i).Value = c.InputScaleLimit
            nudLowLevel(i).Value = c.Alarm1On
            nudLowHysteresis(i).Value = c.Alarm1Off
            cmbLowSense(i).SelectedIndex = c.Alarm1Direction
            cmbLowType(i).SelectedIndex = c.Alarm1RelayType
            cmbLowEner(i).SelectedIndex = c.Alarm1RelayEnergisation
            ' The silence setting is loaded for the low alarm only, matching the controls
            ' InitCombos builds.
            cmbLowSilence(i).SelectedIndex = c.Alarm1Silent
            nudHighLevel(i).Value = c.Alarm2On
            cmbHighSense(i).SelectedIndex = c.Alarm2Direction
            cmbHighType(i).SelectedIndex = c.Alarm2RelayType
            ' The high alarm gets level, direction, relay type and energisation, with no silence
            ' or hysteresis field.
            cmbHighEner(i).SelectedIndex = c.Alarm2RelayEnergisation
        Next
    End Sub
End Class
