' Binds one module of four detector channels on a Vortex device to a grid of per-slot controls,
' where slot i of module Index maps to device channel (Index - 1) * 4 + i. Init stores the parent
' panel, wires the change handlers once, refills every combo list and loads each slot from the
' device configuration. CompleteInit must follow it to apply the gas or fire layout, which is held
' back while the First flag is still set. After that, the type, range and unit handlers keep alarm
' limits, decimal places and unit labels in step with the selections. LoadConfig later refreshes
' the same controls from a given device without rebuilding the lists.
Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.VortexEnums

Partial Public Class QuadChannelConfig
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads the device from the panel stored by Init, so it can only be used after Init has set
    ''' ParentControl; CType throws if that device is not a Vortex.
    ''' </summary>
    Public ReadOnly Property Vortex() As Renriren.Device.Vortex
        Get
            Return CType(ParentControl.Device, Renriren.Device.Vortex)
        End Get
    End Property


    ''' <summary>
    ''' One-based module number; it titles the group box and sets the first device channel of the
    ''' module, e.g. Index 3 covers channels 9 to 12.
    ''' </summary>
    Public Property Index As Integer

    ''' <summary>
    ''' Maps a slot number 1 to 4 onto one of four designer labels; the indexed properties below
    ''' follow the same pattern for each column of controls, letting the loops address a row by
    ''' number.
    ''' </summary>
    Private ReadOnly Property lblChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Dim ctrl As Renriren.Controls.Label
            Select Case idx
                Case 1
                    ctrl = lblChan1
                Case 2
                    ctrl = lblChan2
                Case 3
                    ctrl = lblChan3
                Case 4
                    ctrl = lblChan4
                ' Any other slot number, including the 0 a change handler keeps for an unknown
                ' sender, yields Nothing.
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property chkEnabled(ByVal idx As Integer) As Renriren.Controls.CheckBox
        Get
            Dim ctrl As Renriren.Controls.CheckBox
            Select Case idx
                Case 1
                    ctrl = chkEnabled1
                Case 2
                    ctrl = chkEnabled2
                Case 3
                    ctrl = chkEnabled3
                Case 4
                    ctrl = chkEnabled4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property txtName(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            Dim ctrl As Renriren.Controls.TextBox
            Select Case idx
                Case 1
                    ctrl = txtName1
                Case 2
                    ctrl = txtName2
                Case 3
                    ctrl = txtName3
                Case 4
                    ctrl = txtName4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbType(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbType1
                Case 2
                    ctrl = cmbType2
                Case 3
                    ctrl = cmbType3
                Case 4
                    ctrl = cmbType4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbRange(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbRange1
                Case 2
                    ctrl = cmbRange2
                Case 3
                    ctrl = cmbRange3
                Case 4
                    ctrl = cmbRange4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbUnit(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbUnit1
                Case 2
                    ctrl = cmbUnit2
                Case 3
                    ctrl = cmbUnit3
                Case 4
                    ctrl = cmbUnit4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property chkZeroSuppression(ByVal idx As Integer) As Renriren.Controls.CheckBox
        Get
            Dim ctrl As Renriren.Controls.CheckBox
            Select Case idx
                Case 1
                    ctrl = chkZeroSuppression1
                Case 2
                    ctrl = chkZeroSuppression2
                Case 3
                    ctrl = chkZeroSuppression3
                Case 4
                    ctrl = chkZeroSuppression4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbIntLow(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbIntLow1
                Case 2
                    ctrl = cmbIntLow2
                Case 3
                    ctrl = cmbIntLow3
                Case 4
                    ctrl = cmbIntLow4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbIntHigh(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbIntHigh1
                Case 2
                    ctrl = cmbIntHigh2
                Case 3
                    ctrl = cmbIntHigh3
                Case 4
                    ctrl = cmbIntHigh4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property nudReset(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctrl As Renriren.Controls.NumericUpDown
            Select Case idx
                Case 1
                    ctrl = nudReset1
                Case 2
                    ctrl = nudReset2
                Case 3
                    ctrl = nudReset3
                Case 4
                    ctrl = nudReset4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property nudStab(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctrl As Renriren.Controls.NumericUpDown
            Select Case idx
                Case 1
                    ctrl = nudStab1
                Case 2
                    ctrl = nudStab2
                Case 3
                    ctrl = nudStab3
                Case 4
                    ctrl = nudStab4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property nudAlarmOne(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctrl As Renriren.Controls.NumericUpDown
            Select Case idx
                Case 1
                    ctrl = nudAlarmOne1
                Case 2
                    ctrl = nudAlarmOne2
                Case 3
                    ctrl = nudAlarmOne3
                Case 4
                    ctrl = nudAlarmOne4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbAlarmOne(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbAlarmOne1
                Case 2
                    ctrl = cmbAlarmOne2
                Case 3
                    ctrl = cmbAlarmOne3
                Case 4
                    ctrl = cmbAlarmOne4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property nudAlarmTwo(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctrl As Renriren.Controls.NumericUpDown
            Select Case idx
                Case 1
                    ctrl = nudAlarmTwo1
                Case 2
                    ctrl = nudAlarmTwo2
                Case 3
                    ctrl = nudAlarmTwo3
                Case 4
                    ctrl = nudAlarmTwo4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbAlarmTwo(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbAlarmTwo1
                Case 2
                    ctrl = cmbAlarmTwo2
                Case 3
                    ctrl = cmbAlarmTwo3
                Case 4
                    ctrl = cmbAlarmTwo4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property nudAlarmThree(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim ctrl As Renriren.Controls.NumericUpDown
            Select Case idx
                Case 1
                    ctrl = nudAlarmThree1
                Case 2
                    ctrl = nudAlarmThree2
                Case 3
                    ctrl = nudAlarmThree3
                Case 4
                    ctrl = nudAlarmThree4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    Private ReadOnly Property cmbAlarmThree(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim ctrl As Renriren.Controls.ComboBox
            Select Case idx
                Case 1
                    ctrl = cmbAlarmThree1
                Case 2
                    ctrl = cmbAlarmThree2
                Case 3
                    ctrl = cmbAlarmThree3
                Case 4
                    ctrl = cmbAlarmThree4
                Case Else
                    ctrl = Nothing
            End Select
            Return ctrl
        End Get
    End Property

    ''' <summary>
    ''' Loads the four slots of this module from the parent panel's device configuration; slot
    ''' visibility is not applied here, so CompleteInit is meant to run afterwards.
    ''' </summary>
    Public Sub Init(ByVal par As confVortexChannel)

        ' Must come first, because the Vortex property used below reads its device through
        ' ParentControl.
        ParentControl = par
        grpModule.Text = "Module " & Index.ToString

        ' Handlers are attached only on the first call, because each AddHandler adds another
        ' subscription and repeated Init calls would otherwise run every handler several times per
        ' change.
        If First Then
            InitEvents()
        End If

        ' Lists are rebuilt on every call, before any value is loaded into them, so the index and
        ' tag values below find their items.
        InitCombos()

        For i As Integer = 1 To 4
            ' Example: Index 2 and i = 3 give device channel 7.
            Dim channel As Integer = (Index - 1) * 4 + i
            Dim det As Renriren.Device.Vortex.DetectorData = Vortex.VortexConfiguration.DetectorData(channel)
            Dim bIsGas As Boolean = det.Type = VortexDetectorType.Gas
            ' Fire is honoured only in slot 1, the only slot whose type list has a Fire item; a
            ' Fire setting stored on slots 2 to 4 loads as Gas.
            Dim bIsFire As Boolean = det.Type = VortexDetectorType.Fire And i = 1
            ' A channel whose type is neither Gas nor, in slot 1, Fire loads unchecked even if it
            ' is stored as enabled.
            Dim bEnabled As Boolean = det.Enabled And (bIsGas Or bIsFire)

            ' This runs before cmbType is loaded, so its Fire check sees the type selection as it
            ' stood before this call.
            InitRange(i, det.RangeIndex)

            lblChan(i).Text = "Channel " & channel.ToString
            chkEnabled(i).InitValue(bEnabled, False)
            txtName(i).InitValue(det.Identity, Nothing)
            ' Index 1 is the Fire item and 0 the Gas item, matching the order InitCombos adds
            ' them.
            cmbType(i).InitValue(If(bIsFire, 1, 0), 0)
            cmbRange(i).InitValue(det.RangeIndex, 0)
            chkZeroSuppression(i).InitValue(det.ZeroSuppression, False)
            cmbIntLow(i).InitValue(det.InterpretLow, 0)
            cmbIntHigh(i).InitValue(det.InterpretHigh, 0)
            nudReset(i).InitValue(det.ResetTime, 0)
            nudStab(i).InitValue(det.StabilisationTime, 0)
            nudAlarmOne(i).InitValue(det.Alarm1LevelF, 0.0F)
            ' The direction lists follow Enum.GetValues order, so a rising alarm selects the
            ' second enum value and a falling one the first; the same holds for alarms two and
            ' three.
            cmbAlarmOne(i).InitValue(If(det.Alarm1Rising, 1, 0), 0)
            nudAlarmTwo(i).InitValue(det.Alarm2LevelF, 0.0F)
            cmbAlarmTwo(i).InitValue(If(det.Alarm2Rising, 1, 0), 0)
            nudAlarmThree(i).InitValue(det.Alarm3LevelF, 0.0F)
            cmbAlarmThree(i).InitValue(If(det.Alarm3Rising, 1, 0), 0)
            If Not bIsFire Then
                ' A stored fire unit (NotPresent) loads as the first item, %LEL, and the others, None
                ' included, load as themselves. Fire channels keep whatever unit selection they already had.
                cmbUnit(i).InitValue(If(det.Unit <> VortexUnitType.NotPresent, det.Unit, 0), 0)
            End If

            ' Reset and stabilisation times are whole numbers from 0 to 255, labelled in seconds;
            ' these limits are applied after the values were loaded above.
            nudReset(i).Setup(0, 0@, 255@)
            nudStab(i).Setup(0, 0@, 255@)
            nudStab(i).UnitString = LoadStr("UnitSeconds")
            nudReset(i).UnitString = LoadStr("UnitSeconds")
        Next

        ' Clearing the flag here lets later calls skip handler wiring and lets InitGasOrFire act
        ' from now on.
        If First Then
            First = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the gas or fire layout to each slot once Init has cleared First; it reads the type
    ''' from the device configuration again rather than from the type combos.
    ''' </summary>
    Public Sub CompleteInit()
        For i As Integer = 1 To 4
            Dim channel As Integer = (Index - 1) * 4 + i
            Dim det As Renriren.Device.Vortex.DetectorData = Vortex.VortexConfiguration.DetectorData(channel)
            ' Only a stored Fire type in slot 1 gets the fire layout; every other case, including
            ' types that are neither gas nor fire, gets the gas layout.
            Dim bGas As Boolean = Not (det.Type = VortexDetectorType.Fire And i = 1)

            InitGasOrFire(i, False, bGas)
        Next
    End Sub

    ''' <summary>
    ''' Shows the controls of one layout: gas slots get range, unit, alarm directions,
    ''' interpretation and zero suppression, while fire slots get reset and stabilisation times.
    ''' Alarm level boxes are not touched and stay visible in both. Passing init as True shows
    ''' everything regardless of bGas.
    ''' </summary>
    Private Sub InitGasOrFire(idx As Integer, init As Boolean, bGas As Boolean)
        ' Does nothing while First is set, so calls made before the first Init finishes leave
        ' visibility and unit labels unchanged.
        If Not First Then
            cmbRange(idx).Visible = init Or bGas
            cmbUnit(idx).Visible = init Or bGas
            cmbAlarmOne(idx).Visible = init Or bGas
            cmbAlarmTwo(idx).Visible = init Or bGas
            cmbAlarmThree(idx).Visible = init Or bGas
            cmbIntHigh(idx).Visible = init Or bGas
            cmbIntLow(idx).Visible = init Or bGas
            chkZeroSuppression(idx).Visible = init Or bGas
            nudReset(idx).Visible = init Or Not bGas
            nudStab(idx).Visible = init Or Not bGas
            ' Unit labels are refreshed together with the layout, because a fire slot shows its
            ' alarm levels in milliamps.
            InitUnit(idx, bGas)
        End If
    End Sub

    ''' <summary>
    ''' Sets the unit label of the three alarm level boxes. For gas it follows the unit combo's tag,
    ''' with None giving an empty label; for fire it is always milliamps, whatever the unit combo
    ''' holds.
    ''' </summary>
    Private Sub InitUnit(idx As Integer, bGas As Boolean)
        Dim unit As String = ""

        If bGas Then
            Select Case cmbUnit(idx).SelectedTag
                Case VortexUnitType.pcLEL
                    unit = LoadStr("%LEL")
                Case VortexUnitType.pcVol
                    unit = LoadStr("%Vol")
                Case VortexUnitType.pcPPM
                    unit = LoadStr("PPM")
                Case VortexUnitType.pcNone
                    unit = ""
                Case Else
                    ' When the selected tag matches no known unit, %LEL is selected and used for
                    ' the alarm unit strings.
                    cmbUnit(idx).SelectedTag = VortexUnitType.pcLEL
                    unit = LoadStr("%LEL")
            End Select
        Else
            unit = LoadStr("UnitMilliAmps")
        End If

        nudAlarmOne(idx).UnitString = unit
        nudAlarmTwo(idx).UnitString = unit
        nudAlarmThree(idx).UnitString = unit
    End Sub

    ''' <summary>
    ''' Sets the decimal places and upper limit of the three alarm level boxes, with a lower limit
    ''' of 0, from the range mapping on the device class.
    ''' </summary>
    Private Sub InitRange(idx As Integer, range As VortexRangeType)
        Dim decimalPlaces As Integer = Renriren.Device.Vortex.RangeToDP(range)
        Dim max As Single = Renriren.Device.Vortex.RangeToSingle(range)

        ' The type combo, not the range argument, decides this: a fire slot always gets one
        ' decimal place and 0.0 to 60.0, whichever range is selected.
        If cmbType(idx).SelectedTag = VortexDetectorType.Fire Then
            decimalPlaces = 1
            max = 60
        End If

        nudAlarmOne(idx).Setup(decimalPlaces, 0@, CDec(max))
        nudAlarmTwo(idx).Setup(decimalPlaces, 0@, CDec(max))
        nudAlarmThree(idx).Setup(decimalPlaces, 0@, CDec(max))
    End Sub

    ''' <summary>
    ''' Subscribes the same three handlers to the type, range and unit combos of each slot; each
    ''' handler works out its slot from the sender.
    ''' </summary>
    Private Sub InitEvents()

        For i As Integer = 1 To 4
            AddHandler cmbType(i).SelectedIndexChanged, AddressOf cmbType_SelectedIndexChanged
            AddHandler cmbRange(i).SelectedIndexChanged, AddressOf cmbRange_SelectedIndexChanged
            AddHandler cmbUnit(i).SelectedIndexChanged, AddressOf cmbUnit_SelectedIndexChanged
        Next

    End Sub

    ''' <summary>
    ''' Fills every slot's lists; clearing first keeps repeated Init calls from duplicating items.
    ''' </summary>
    Private Sub InitCombos()
        For i As Integer = 1 To 4

            cmbType(i).Items.Clear()
            cmbType(i).AddItem("Gas", VortexDetectorType.Gas)
            If i = 1 Then
                cmbType(i).AddItem("Fire", VortexDetectorType.Fire)
            Else 'Additional channels MUST be Gas as Fire must be the 1st channel
                cmbType(i).Enabled = False
            End If

            ' The 17 ranges go in ascending order. Init and LoadConfig select them by position
            ' from the stored range number, which InitRange also treats as a range value, so
            ' reordering this list changes which range a stored number shows.
            cmbRange(i).Items.Clear()
            cmbRange(i).AddItem("0 - 1.000", VortexRangeType.primTo1Point000LEL)
            cmbRange(i).AddItem("0 - 2.000", VortexRangeType.primTo2Point000LEL)
            cmbRange(i).AddItem("0 - 2.500", VortexRangeType.primTo2Point500LEL)
            cmbRange(i).AddItem("0 - 5.000", VortexRangeType.primTo5Point000LEL)
            cmbRange(i).AddItem("0 - 10.00", VortexRangeType.primTo10Point00LEL)
            cmbRange(i).AddItem("0 - 20.00", VortexRangeType.primTo20Point00LEL)
            cmbRange(i).AddItem("0 - 25.00", VortexRangeType.primTo25Point00LEL)
            cmbRange(i).AddItem("0 - 50.00", VortexRangeType.primTo50Point00LEL)
            cmbRange(i).AddItem("0 - 100.0", VortexRangeType.primTo100Point0LEL)
            cmbRange(i).AddItem("0 - 200.0", VortexRangeType.primTo200Point0LEL)
            cmbRange(i).AddItem("0 - 250.0", VortexRangeType.primTo250Point0LEL)
            cmbRange(i).AddItem("0 - 500.0", VortexRangeType.primTo500Point0LEL)
            cmbRange(i).AddItem("0 - 1000", VortexRangeType.primTo1000LEL)
            cmbRange(i).AddItem("0 - 2000", VortexRangeType.primTo2000LEL)
            cmbRange(i).AddItem("0 - 2500", VortexRangeType.primTo2500LEL)
            cmbRange(i).AddItem("0 - 5000", VortexRangeType.primTo5000LEL)
            cmbRange(i).AddItem("0 - 10000", VortexRangeType.primTo10000LEL)

            ' Four unit items, each tagged with its unit value; InitUnit reads the tag back, so
            ' the tags matter more than the display text.
            cmbUnit(i).Items.Clear()
            cmbUnit(i).AddItem(LoadStr("%LEL"), VortexUnitType.pcLEL)
            cmbUnit(i).AddItem(LoadStr("%Vol"), VortexUnitType.pcVol)
            cmbUnit(i).AddItem(LoadStr("PPM"), VortexUnitType.pcPPM)
            cmbUnit(i).AddItem(LoadStr("None"), VortexUnitType.pcNone)

            ' Interpretation choices come straight from the fault enum, so the stored indexes used
            ' by Init and LoadConfig refer to that enum's value order.
            InitCombo(cmbIntHigh(i), GetType(VortexFaultType))
            InitCombo(cmbIntLow(i), GetType(VortexFaultType))

            InitCombo(cmbAlarmOne(i), GetType(VortexAlarmDirection))
            InitCombo(cmbAlarmTwo(i), GetType(VortexAlarmDirection))
            InitCombo(cmbAlarmThree(i), GetType(VortexAlarmDirection))
        Next
    End Sub

    ''' <summary>
    ''' Replaces a combo's items with one per enum value, showing the member name and tagging the
    ''' boxed value; Enum.GetValues returns them sorted by value.
    ''' </summary>
    Private Sub InitCombo(ByVal combo As Renriren.Controls.ComboBox, ByVal enumType As Type)
        combo.Items.Clear()
        For Each en As Object In [Enum].GetValues(enumType)
            combo.AddItem(en.ToString, en)
        Next
    End Sub

    ''' <summary>
    ''' Re-applies the layout and alarm limits of the slot whose type changed; any selection other
    ''' than Gas, which here can only be Fire in slot 1, gives the fire layout.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim idx As Integer = 0
        Dim type As Renriren.Controls.ComboBox = CType(sender, Renriren.Controls.ComboBox)

        ' Select Case True takes the first branch whose test is true, here the combo the event
        ' came from; an unknown sender leaves idx at 0.
        Select Case True
            Case sender Is cmbType1
                idx = 1
            Case sender Is cmbType2
                idx = 2
            Case sender Is cmbType3
                idx = 3
            Case sender Is cmbType4
                idx = 4
        End Select
        InitGasOrFire(idx, False, type.SelectedTag = VortexDetectorType.Gas)
        ' Runs after the layout, so a switch to Fire resets the alarm limits to 0 to 60 with one
        ' decimal place, and a switch back to Gas restores the limits of the selected range.
        InitRange(idx, cmbRange(idx).SelectedTag)
    End Sub

    ''' <summary>
    ''' Recomputes alarm limits when the range changes; for a fire slot InitRange still applies its
    ''' own fixed limits.
    ''' </summary>
    Private Sub cmbRange_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim idx As Integer = 0
        Dim range As Renriren.Controls.ComboBox = CType(sender, Renriren.Controls.ComboBox)

        Select Case True
            Case sender Is cmbRange1
                idx = 1
            Case sender Is cmbRange2
                idx = 2
            Case sender Is cmbRange3
                idx = 3
            Case sender Is cmbRange4
                idx = 4
        End Select
        InitRange(idx, range.SelectedTag)
    End Sub

    ''' <summary>
    ''' Refreshes the alarm unit labels when the unit changes; whether the slot is gas comes from
    ''' its type combo, so a fire slot keeps milliamps.
    ''' </summary>
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim idx As Integer = 0
        Dim unit As Renriren.Controls.ComboBox = CType(sender, Renriren.Controls.ComboBox)

        Select Case True
            Case sender Is cmbUnit1
                idx = 1
            Case sender Is cmbUnit2
                idx = 2
            Case sender Is cmbUnit3
                idx = 3
            Case sender Is cmbUnit4
                idx = 4
        End Select
        InitUnit(idx, cmbType(idx).SelectedTag = VortexDetectorType.Gas)
    End Sub

    ''' <summary>
    ''' Refreshes the four slots from the given device without rebuilding lists or rewiring
    ''' handlers, so Init must have run earlier; nothing is loaded while the control is hidden.
    ''' </summary>
    Public Sub LoadConfig(ByVal dev As Renriren.Device.Vortex)
        If Visible Then
            For i As Integer = 1 To 4
                ' Uses the same channel mapping and type rules as Init, e.g. Index 1 reads
                ' channels 1 to 4.
                Dim channel As Integer = (Index - 1) * 4 + i
                Dim det As Renriren.Device.Vortex.DetectorData = dev.VortexConfiguration.DetectorData(channel)
                Dim bIsGas As Boolean = det.Type = VortexDetectorType.Gas
                Dim bIsFire As Boolean = det.Type = VortexDetectorType.Fire And i = 1
                Dim bEnabled As Boolean = det.Enabled And (bIsGas Or bIsFire)

                ' Values are assigned through the ordinary control properties here rather than
                ' through InitValue.
                chkEnabled(i).Checked = bEnabled
                txtName(i).Text = det.Identity
                cmbType(i).SelectedIndex = If(bIsFire, 1, 0)
                cmbRange(i).SelectedIndex = det.RangeIndex
                chkZeroSuppression(i).Checked = det.ZeroSuppression
                cmbIntLow(i).SelectedIndex = det.InterpretLow
                cmbIntHigh(i).SelectedIndex = det.InterpretHigh
                nudReset(i).Value = det.ResetTime
                nudStab(i).Value = det.StabilisationTime
                ' Stored levels are Single and are converted with CDec for the up-down boxes.
                nudAlarmOne(i).Value = CDec(det.Alarm1LevelF)
                cmbAlarmOne(i).SelectedIndex = If(det.Alarm1Rising, 1, 0)
                nudAlarmTwo(i).Value = CDec(det.Alarm2LevelF)
                cmbAlarmTwo(i).SelectedIndex = If(det.Alarm2Rising, 1, 0)
                nudAlarmThree(i).Value = CDec(det.Alarm3LevelF)
                cmbAlarmThree(i).SelectedIndex = If(det.Alarm3Rising, 1, 0)
                ' Unlike Init, this sets the unit for fire channels too, using the same fallback
                ' to %LEL for a stored fire unit.
                cmbUnit(i).SelectedTag = If(det.Unit <> VortexUnitType.NotPresent, det.Unit, VortexUnitType.pcLEL)

            Next
        End If
    End Sub
End Class
