''' <summary>
''' Edits the eight relay rows of one module of a Vortex device configuration. Init binds the
''' control to a module number and a parent confVortexRelays, then seeds each row from the parent's
''' device. LoadConfig later refreshes the rows from a given device, and ToDataStructure writes them
''' back into the parent's device configuration. The indexed properties map row numbers 1 to 8 onto
''' the designer controls, so each loop can address a row by number. Init must run first, because it
''' sets Index and ParentControl. The other two methods do nothing while the control is hidden.
''' </summary>
Public Class OctaRelayConfig

    Public Property Index As Integer
    ''' <summary>
    ''' Stays Nothing until Init assigns it, so anything that reads Vortex before Init fails with a
    ''' null reference.
    ''' </summary>
    Private Property ParentControl As confVortexRelays = Nothing
    ''' <summary>
    ''' DirectCast throws InvalidCastException if the parent's Device is not a
    ''' Renriren.Device.Vortex.
    ''' </summary>
    Private ReadOnly Property Vortex As Renriren.Device.Vortex
        Get
            Return DirectCast(ParentControl.Device, Renriren.Device.Vortex)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This is the default indexer, so code can write this(n) for the label of row n. It only maps
    ''' rows 1 to 8; any other index returns Nothing, and setting Text on that result throws.
    ''' </summary>
    Default Friend ReadOnly Property lblRelay(idx As Integer) As Renriren.Controls.Label
        Get
            Dim lbl As Renriren.Controls.Label = Nothing
            Select Case idx
                Case 1
                    lbl = lblRelay1
                Case 2
                    lbl = lblRelay2
                Case 3
                    lbl = lblRelay3
                Case 4
                    lbl = lblRelay4
                Case 5
                    lbl = lblRelay5
                Case 6
                    lbl = lblRelay6
                Case 7
                    lbl = lblRelay7
                Case 8
                    lbl = lblRelay8

            End Select
            Return lbl
        End Get
    End Property

    ''' <summary>
    ''' Uses the same 1-to-8 row mapping as lblRelay and also returns Nothing outside that range, as
    ''' do the other indexed control properties below.
    ''' </summary>
    Private ReadOnly Property chkEnabled(idx As Integer) As Renriren.Controls.CheckBox
        Get
            Dim chk As Renriren.Controls.CheckBox = Nothing
            Select Case idx
                Case 1
                    chk = chkEnabled1
                Case 2
                    chk = chkEnabled2
                Case 3
                    chk = chkEnabled3
                Case 4
                    chk = chkEnabled4
                Case 5
                    chk = chkEnabled5
                Case 6
                    chk = chkEnabled6
                Case 7
                    chk = chkEnabled7
                Case 8
                    chk = chkEnabled8

            End Select
            Return chk
        End Get
    End Property

    Private ReadOnly Property cmbType(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim cmb As Renriren.Controls.ComboBox = Nothing
            Select Case idx
                Case 1
                    cmb = cmbType1
                Case 2
                    cmb = cmbType2
                Case 3
                    cmb = cmbType3
                Case 4
                    cmb = cmbType4
                Case 5
                    cmb = cmbType5
                Case 6
                    cmb = cmbType6
                Case 7
                    cmb = cmbType7
                Case 8
                    cmb = cmbType8
            End Select
            Return cmb
        End Get
    End Property

    Private ReadOnly Property nudOnDelay(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim nud As Renriren.Controls.NumericUpDown = Nothing
            Select Case idx
                Case 1
                    nud = nudOnDelay1
                Case 2
                    nud = nudOnDelay2
                Case 3
                    nud = nudOnDelay3
                Case 4
                    nud = nudOnDelay4
                Case 5
                    nud = nudOnDelay5
                Case 6
                    nud = nudOnDelay6
                Case 7
                    nud = nudOnDelay7
                Case 8
                    nud = nudOnDelay8

            End Select
            Return nud
        End Get
    End Property

    Private ReadOnly Property nudOffDelay(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Dim nud As Renriren.Controls.NumericUpDown = Nothing
            Select Case idx
                Case 1
                    nud = nudOffDelay1
                Case 2
                    nud = nudOffDelay2
                Case 3
                    nud = nudOffDelay3
                Case 4
                    nud = nudOffDelay4
                Case 5
                    nud = nudOffDelay5
                Case 6
                    nud = nudOffDelay6
                Case 7
                    nud = nudOffDelay7
                Case 8
                    nud = nudOffDelay8

            End Select
            Return nud
        End Get
    End Property

    Private ReadOnly Property cmbEnergisation(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Dim cmb As Renriren.Controls.ComboBox = Nothing
            Select Case idx
                Case 1
                    cmb = cmbEnergisation1
                Case 2
                    cmb = cmbEnergisation2
                Case 3
                    cmb = cmbEnergisation3
                Case 4
                    cmb = cmbEnergisation4
                Case 5
                    cmb = cmbEnergisation5
                Case 6
                    cmb = cmbEnergisation6
                Case 7
                    cmb = cmbEnergisation7
                Case 8
                    cmb = cmbEnergisation8
            End Select
            Return cmb
        End Get
    End Property

    Private ReadOnly Property txtIdentity(idx As Integer) As Renriren.Controls.TextBox
        Get
            Dim txt As Renriren.Controls.TextBox = Nothing
            Select Case idx
                Case 1
                    txt = txtIdentity1
                Case 2
                    txt = txtIdentity2
                Case 3
                    txt = txtIdentity3
                Case 4
                    txt = txtIdentity4
                Case 5
                    txt = txtIdentity5
                Case 6
                    txt = txtIdentity6
                Case 7
                    txt = txtIdentity7
                Case 8
                    txt = txtIdentity8
            End Select
            Return txt
        End Get
    End Property

    Public Sub Init(ByVal idx As Integer, ByVal par As confVortexRelays)

        ' Index must be 1 or more for the channel arithmetic below to yield positive relay
        ' numbers.
        Index = idx
        ParentControl = par
        grpModule.Text = "Module #" & Index.ToString

        For Idx2 As Integer = 1 To 8
            ' Converts a row within this module to a device-wide relay number. For example, module
            ' 2, row 3 gives (2 - 1) * 8 + 3 = 11, so module 2 covers relays 9 to 16 and module 1
            ' covers relays 1 to 8.
            Dim ch As Integer = ((Index - 1) * 8) + Idx2
            lblRelay(Idx2).Text = "Relay #" & ch.ToString
            Dim res = Vortex.VortexConfiguration.RelayData(ch)
            ' Each field is seeded through InitValue with the stored value and a second argument
            ' chosen by control type: False for the checkbox, 0 for combos and numerics, and
            ' Nothing for the text box.
            chkEnabled(Idx2).InitValue(res.Enabled, False)
            cmbType(Idx2).InitValue(res.Type, 0)
            nudOnDelay(Idx2).InitValue(res.OnDelay, 0)
            nudOffDelay(Idx2).InitValue(res.OffDelay, 0)
            cmbEnergisation(Idx2).InitValue(res.Energisation, 0)
            txtIdentity(Idx2).InitValue(res.Identity, Nothing)

            ' Both delay fields get their unit text from the "UnitSeconds" resource string on
            ' every Init.
            nudOnDelay(Idx2).UnitString = LoadStr("UnitSeconds")
            nudOffDelay(Idx2).UnitString = LoadStr("UnitSeconds")
        Next

    End Sub

    Public Sub LoadConfig(dev As Renriren.Device.Vortex)
        ' While hidden, the rows keep whatever values Init or an earlier load put there.
        If Not Visible Then Return
        For Idx2 As Integer = 1 To 8
            Dim ch As Integer = ((Index - 1) * 8) + Idx2
            ' Reads from the dev argument rather than the parent's device, so the source can
            ' differ from the target that ToDataStructure writes to.
            Dim res = dev.VortexConfiguration.RelayData(ch)
            chkEnabled(Idx2).Checked = res.Enabled
            ' The stored Type is used directly as a list position. The combo's item order must
            ' therefore match the numbering used in RelayData, and the same holds for
            ' Energisation.
            cmbType(Idx2).SelectedIndex = res.Type
            nudOnDelay(Idx2).Value = res.OnDelay
            nudOffDelay(Idx2).Value = res.OffDelay
            cmbEnergisation(Idx2).SelectedIndex = res.Energisation
            txtIdentity(Idx2).Text = res.Identity
        Next
    End Sub

    Public Sub ToDataStructure()
        ' When hidden, this module's relays in the device configuration are left exactly as they
        ' were.
        If Not Visible Then Return
        For Idx2 As Integer = 1 To 8
            Dim ch As Integer = ((Index - 1) * 8) + Idx2
            ' The same channel formula as Init and LoadConfig is used, so row n of module m always
            ' reads and writes the same RelayData entry.
            With Vortex.VortexConfiguration.RelayData(ch)
                .Enabled = chkEnabled(Idx2).Checked
                ' SelectedIndex is -1 when nothing is selected, and that value is stored as-is.
                ' The same applies to Energisation.
                .Type = cmbType(Idx2).SelectedIndex
                .OnDelay = nudOnDelay(Idx2).Value
                .OffDelay = nudOffDelay(Idx2).Value
                .Energisation = cmbEnergisation(Idx2).SelectedIndex
                .Identity = txtIdentity(Idx2).Text
            End With
        Next
    End Sub

End Class
