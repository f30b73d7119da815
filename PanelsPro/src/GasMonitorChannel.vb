' Hosts the editor for one of 16 gas-monitor channels: it shows the device's stored configuration
' for the selected channel and writes every user edit straight back into a channel array that the
' parent section owns. Init must run first; it supplies that array and the parent, fills the combo
' boxes and loads the channel chosen in nudChannel. InitIndex raises bInit while it pushes values
' into the controls, and every change handler returns early while bInit is set, so loading never
' counts as an edit. A Fire channel uses a second set of checkboxes that mirror the fault and
' alarm relay checkboxes in both directions, again guarded by bInit. PreInit and PostInit show all
' controls and then hide whichever ones end up disabled.
Imports Renriren.Controls
Imports Renriren.Device

Public Class GasMonitorChannel

    ''' <summary>
    ''' Walks the whole control tree from this control down, or from ctrl if one is given, and makes
    ''' every control visible, so the layout can be built before PostInit hides anything.
    ''' </summary>
    Public Sub PreInit(Optional ctrl As Control = Nothing)
        If ctrl Is Nothing Then ctrl = Me
        ctrl.Visible = True
        For Each obj In ctrl.Controls
            PreInit(obj)
        Next
    End Sub

    ''' <summary>
    ''' Recursively sets each control's visibility to match its enabled state. The type handler
    ''' calls it after toggling the relay and alarm panels, so a panel that was disabled also
    ''' disappears.
    ''' </summary>
    Public Sub PostInit(Optional ctrl As Control = Nothing)
        If ctrl Is Nothing Then ctrl = Me
        ctrl.Visible = ctrl.Enabled
        For Each obj In ctrl.Controls
            'Copy/Paste handled by viewmode
            If obj Is btnPaste OrElse obj Is lblDisabled Then Continue For
            PostInit(obj)
        Next

    End Sub

    ''' <summary>
    ''' Snapshot taken by btnCopy. It belongs to this control rather than to one channel, so it
    ''' survives switching channels and can be pasted into another one.
    ''' </summary>
    Private CopyChannel As GasMonitor.ChData = Nothing
    ''' <summary>
    ''' The constructor replaces this 16-slot array with Nothing, and Init then stores the caller's
    ''' array here; edits to it are edits to the parent's data. Slot Index - 1 holds the channel
    ''' currently on screen.
    ''' </summary>
    Private Channels As GasMonitor.ChData() = New GasMonitor.ChData(15) {}
    ''' <summary>
    ''' One-based channel number (1 to 16) that every write-back handler uses as Channels(Index -
    ''' 1).
    ''' </summary>
    Public Index As Integer = 1
    ''' <summary>
    ''' Set while code, rather than the user, changes control values. Handlers that see it skip
    ''' writing into Channels and skip mirroring.
    ''' </summary>
    Private bInit As Boolean = False
    Private ParentControl As confGasMonitorChannels

    ''' <summary>
    ''' Maps alarm level 1 to 3 onto its direction combo. Any other number gives Nothing, so callers
    ''' loop only over 1 To 3. chkLatch, chkOn and nudThresh below follow the same pattern.
    ''' </summary>
    Private ReadOnly Property cmbDir(idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1
                    Return cmbDir1
                Case 2
                    Return cmbDir2
                Case 3
                    Return cmbDir3
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property chkLatch(idx As Integer) As Renriren.Controls.CheckBox
        Get
            Select Case idx
                Case 1
                    Return chkLatch1
                Case 2
                    Return chkLatch2
                Case 3
                    Return chkLatch3
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property chkOn(idx As Integer) As Renriren.Controls.CheckBox
        Get
            Select Case idx
                Case 1
                    Return chkOn1
                Case 2
                    Return chkOn2
                Case 3
                    Return chkOn3
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property nudThresh(idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1
                    Return nudThresh1
                Case 2
                    Return nudThresh2
                Case 3
                    Return nudThresh3
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Reads through ParentControl, so it only works after Init has set the parent.
    ''' </summary>
    Private ReadOnly Property Device As GasMonitor
        Get
            Return ParentControl.Device
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Channels = Nothing

    End Sub

    ''' <summary>
    ''' Order matters: the parent and the array must be set before InitIndex reads Device and
    ''' Channels. The combo items must exist before InitIndex sets their SelectedIndex.
    ''' </summary>
    Public Sub Init(par As confGasMonitorChannels, channels As GasMonitor.ChData())
        Me.ParentControl = par
        Me.Channels = channels

        btnCopy.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_content_copy_black_18dp)
        btnPaste.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_content_paste_black_18dp)
        btnDefault.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.ic_settings_applications_black_18dp)
        InitComboBoxes()
        InitIndex(CInt(nudChannel.Value))
    End Sub

    ''' <summary>
    ''' The position of each item is the stored value: type 0, 1 and 2 are Normal, Oxygen and Fire;
    ''' direction 0 is Falling and 1 is Rising.
    ''' </summary>
    Private Sub InitComboBoxes()
        cmbType.Items.Clear()
        cmbType.Items.Add("Normal")
        cmbType.Items.Add("Oxygen")
        cmbType.Items.Add("Fire")
        For idx = 1 To 3
            cmbDir(idx).Items.Clear()
            cmbDir(idx).Items.Add("Falling")
            cmbDir(idx).Items.Add("Rising")
        Next
    End Sub

    ''' <summary>
    ''' Only whole numbers from 1 to 16 switch channels. For example, "17", "0" or a half-typed
    ''' entry leave the current channel loaded.
    ''' </summary>
    Private Sub nudChannel_TextChanged(sender As Object, e As EventArgs) Handles nudChannel.TextChanged
        Dim newVal As Integer = 0
        Dim bSuccess = Integer.TryParse(nudChannel.Text, newVal)
        If bSuccess AndAlso newVal <= 16 AndAlso newVal > 0 Then
            InitIndex(newVal)
        End If
    End Sub

    Private Sub InitIndex(idx As Integer)

        ' Channels is Nothing until Init runs, so this check also keeps Device from being read
        ' before ParentControl exists. A channel slot that is Nothing is simply not shown.
        If Channels IsNot Nothing AndAlso Device IsNot Nothing AndAlso Channels(idx - 1) IsNot Nothing Then
            bInit = True
            Me.Index = idx
            Dim configured As GasMonitor.ChData

            ' Two sources are used: InitValue gets the value stored in the device configuration,
            ' while the editable value shown comes from the working copy in Channels.
            configured = Device.GasMonitorConfiguration.Data.ChannelData(idx - 1)
            Dim channel As GasMonitor.ChData = Channels(idx - 1)
            cmbType.InitValue(configured.IsOxygen, 0)
            txtName.InitValue(configured.Name, Nothing)
            txtUnits.InitValue(configured.Unit, Nothing)
            nudRange.InitValue(configured.FullScale, 0)
            chkFault.InitValue(configured.FaultRelaySense <> 1, False)
            For alarmIdx = 1 To 3
                cmbDir(alarmIdx).InitValue(If(configured.Alarms.Level(alarmIdx - 1).IsRising <> 0, 1, 0), 0)
                chkLatch(alarmIdx).InitValue(configured.Alarms.Level(alarmIdx - 1).IsLatching <> 0 <> False, False)
                chkOn(alarmIdx).InitValue(configured.Alarms.Level(alarmIdx - 1).RelayPolarity <> 1, False)
                nudThresh(alarmIdx).InitValue(configured.Alarms.Level(alarmIdx - 1).Threshold, 0)
            Next
            ' The Fire checkboxes take their initial state from the fault checkbox and the three
            ' alarm relay checkboxes. F1 matches fault, A1 matches alarm 1, A2 matches alarm 2,
            ' and F2 matches alarm 3.
            chkFireF1.InitValue(chkFault.Checked, False)
            chkFireA1.InitValue(chkOn(1).Checked, False)
            chkFireA2.InitValue(chkOn(2).Checked, False)
            chkFireF2.InitValue(chkOn(3).Checked, False)

            ' Paste is offered only after something has been copied in this control.
            btnPaste.Enabled = CopyChannel IsNot Nothing
            lblDisabled.Visible = Not configured.Enabled
            lblDisabled.ForeColor = ActiveColourTheme.ErrorText

            'Update UI
            cmbType.SelectedIndex = channel.IsOxygen
            txtName.Text = channel.Name
            txtUnits.Text = channel.Unit
            nudRange.Value = channel.FullScale
            ' Sense and polarity are inverted: a stored 1 shows as unchecked, and any other value
            ' shows as checked.
            chkFault.Checked = channel.FaultRelaySense <> 1
            For alarmIdx = 1 To 3
                ' Any non-zero IsRising selects item 1 (Rising).
                cmbDir(alarmIdx).SelectedIndex = If(channel.Alarms.Level(alarmIdx - 1).IsRising <> 0, 1, 0)
                chkLatch(alarmIdx).Checked = channel.Alarms.Level(alarmIdx - 1).IsLatching <> 0
                chkOn(alarmIdx).Checked = channel.Alarms.Level(alarmIdx - 1).RelayPolarity <> 1
                nudThresh(alarmIdx).Value = channel.Alarms.Level(alarmIdx - 1).Threshold

            Next

            ' The type combo's handler fired during the load with bInit still set, so it updated
            ' the layout but wrote nothing back.
            bInit = False
        End If
    End Sub

    ''' <summary>
    ''' The snapshot is read from the controls, not from Channels, so it captures exactly what is on
    ''' screen.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        CopyChannel = New GasMonitor.ChData

        CopyChannel.Name = txtName.Text
        CopyChannel.Unit = txtUnits.Text
        CopyChannel.FullScale = nudRange.Value
        CopyChannel.IsOxygen = cmbType.SelectedIndex
        ' The copy buffer uses its own encoding: checked is stored as 1. btnPaste decodes it with
        ' <> 0, so the clipboard round-trips even though Channels stores checked as 0.
        CopyChannel.FaultRelaySense = If(chkFault.Checked, 1, 0)
        For alarmIdx = 1 To 3
            CopyChannel.Alarms.Level(alarmIdx - 1).IsRising = If(cmbDir(alarmIdx).SelectedIndex <> 0, 1, 0)
            CopyChannel.Alarms.Level(alarmIdx - 1).IsLatching = If(chkLatch(alarmIdx).Checked, 1, 0)
            CopyChannel.Alarms.Level(alarmIdx - 1).RelayPolarity = If(chkOn(alarmIdx).Checked, 1, 0)
            CopyChannel.Alarms.Level(alarmIdx - 1).Threshold = nudThresh(alarmIdx).Value
        Next
        btnPaste.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes into the controls with bInit clear, so each control's change handler saves the pasted
    ''' value into the current channel. The Fire mirrors follow through the fault and relay
    ''' handlers.
    ''' </summary>
    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
        ' Reached only when btnPaste is enabled, which happens once btnCopy has filled
        ' CopyChannel.
        Dim copy As GasMonitor.ChData = CopyChannel
        'Update UI
        txtName.Text = copy.Name
        txtUnits.Text = copy.Unit
        nudRange.Text = copy.FullScale.ToString()
        cmbType.SelectedIndex = copy.IsOxygen
        chkFault.Checked = copy.FaultRelaySense <> 0
        For alarmIdx = 1 To 3
            cmbDir(alarmIdx).SelectedIndex = copy.Alarms.Level(alarmIdx - 1).IsRising
            chkLatch(alarmIdx).Checked = copy.Alarms.Level(alarmIdx - 1).IsLatching <> 0
            chkOn(alarmIdx).Checked = copy.Alarms.Level(alarmIdx - 1).RelayPolarity <> 0
            nudThresh(alarmIdx).Text = copy.Alarms.Level(alarmIdx - 1).Threshold.ToString()
        Next
    End Sub

    ''' <summary>
    ''' Type 2 (Fire) uses the relay panel instead of the alarm panel and the fault checkbox; types
    ''' 0 and 1 use the reverse.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged

        Dim parCtl = CType(Me.Parent, ConfigSection)

        Dim bVis As Boolean = tlpRelays.Visible
        tlpRelays.Enabled = cmbType.SelectedIndex = 2
        tlpAlarms.Enabled = Not cmbType.SelectedIndex = 2
        chkFault.Enabled = Not cmbType.SelectedIndex = 2
        lblFault.Enabled = Not cmbType.SelectedIndex = 2

        ' The enabled states above are still applied while a channel loads, so its type layout is
        ' right. Only the write-back is skipped.
        ' Re-hides controls according to the enabled states that were just changed.
        PostInit()
        If bInit Then Return
        Channels(Index - 1).IsOxygen = cmbType.SelectedIndex
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        If bInit Then Return
        Channels(Index - 1).Name = txtName.Text
    End Sub

    Private Sub txtUnits_TextChanged(sender As Object, e As EventArgs) Handles txtUnits.TextChanged
        If bInit Then Return
        Channels(Index - 1).Unit = txtUnits.Text
    End Sub

    Private Sub nudRange_ValueChanged(sender As Object, e As EventArgs) Handles nudRange.ValueChanged
        If bInit Then Return
        Channels(Index - 1).FullScale = nudRange.Value
    End Sub

    ''' <summary>
    ''' Checked is stored as 0, the inverse of what InitIndex decodes. The Fire mirror chkFireF1 is
    ''' then updated with bInit raised, so its own handler does not bounce the change back.
    ''' </summary>
    Private Sub chkFault_CheckedChanged(sender As Object, e As EventArgs) Handles chkFault.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).FaultRelaySense = If(chkFault.Checked, 0, 1)
        bInit = True
        chkFireF1.Checked = Channels(Index - 1).FaultRelaySense = 0
        bInit = False
    End Sub

    ''' <summary>
    ''' Forwards to chkFault, whose handler does the write-back. For example, ticking F1 makes
    ''' chkFault checked, which stores FaultRelaySense 0 and re-ticks F1 silently.
    ''' </summary>
    Private Sub chkFireF1_CheckedChanged(sender As Object, e As EventArgs) Handles chkFireF1.CheckedChanged
        If bInit Then Return
        chkFault.Checked = chkFireF1.Checked
    End Sub

    ''' <summary>
    ''' Fire checkbox F2 is tied to alarm level 3's relay checkbox, not to the fault checkbox.
    ''' </summary>
    Private Sub chkFireF2_CheckedChanged(sender As Object, e As EventArgs) Handles chkFireF2.CheckedChanged
        If bInit Then Return
        chkOn3.Checked = chkFireF2.Checked
    End Sub

    Private Sub chkFireA1_CheckedChanged(sender As Object, e As EventArgs) Handles chkFireA1.CheckedChanged
        If bInit Then Return
        chkOn1.Checked = chkFireA1.Checked
    End Sub

    Private Sub chkFireA2_CheckedChanged(sender As Object, e As EventArgs) Handles chkFireA2.CheckedChanged
        If bInit Then Return
        chkOn2.Checked = chkFireA2.Checked
    End Sub

    ''' <summary>
    ''' The combo's item position is stored directly, so 0 means Falling and 1 means Rising.
    ''' </summary>
    Private Sub cmbDir1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDir1.SelectedIndexChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(0).IsRising = cmbDir1.SelectedIndex
    End Sub

    Private Sub cmbDir2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDir2.SelectedIndexChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(1).IsRising = cmbDir2.SelectedIndex
    End Sub

    Private Sub cmbDir3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDir3.SelectedIndexChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(2).IsRising = cmbDir3.SelectedIndex
    End Sub


    Private Sub chkLatch1_CheckedChanged(sender As Object, e As EventArgs) Handles chkLatch1.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(0).IsLatching = If(chkLatch1.Checked, 1, 0)
    End Sub

    Private Sub chkLatch2_CheckedChanged(sender As Object, e As EventArgs) Handles chkLatch2.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(1).IsLatching = If(chkLatch2.Checked, 1, 0)
    End Sub

    Private Sub chkLatch3_CheckedChanged(sender As Object, e As EventArgs) Handles chkLatch3.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(2).IsLatching = If(chkLatch3.Checked, 1, 0)
    End Sub

    ''' <summary>
    ''' Same pattern as the fault checkbox: checked is stored as RelayPolarity 0, and the matching
    ''' Fire checkbox is synced with bInit raised so it does not recurse.
    ''' </summary>
    Private Sub chkOn1_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn1.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(0).RelayPolarity = If(chkOn1.Checked, 0, 1)
        bInit = True
        chkFireA1.Checked = Channels(Index - 1).Alarms.Level(0).RelayPolarity = 0
        bInit = False
    End Sub

    Private Sub chkOn2_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn2.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(1).RelayPolarity = If(chkOn2.Checked, 0, 1)
        bInit = True
        chkFireA2.Checked = Channels(Index - 1).Alarms.Level(1).RelayPolarity = 0
        bInit = False
    End Sub

    Private Sub chkOn3_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn3.CheckedChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(2).RelayPolarity = If(chkOn3.Checked, 0, 1)
        bInit = True
        chkFireF2.Checked = Channels(Index - 1).Alarms.Level(2).RelayPolarity = 0
        bInit = False
    End Sub

    ''' <summary>
    ''' Thresholds are stored exactly as the spinner's value; the threshold handlers do no range
    ''' checking of their own.
    ''' </summary>
    Private Sub nudThresh1_ValueChanged(sender As Object, e As EventArgs) Handles nudThresh1.ValueChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(0).Threshold = nudThresh1.Value
    End Sub

    Private Sub nudThresh2_ValueChanged(sender As Object, e As EventArgs) Handles nudThresh2.ValueChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(1).Threshold = nudThresh2.Value
    End Sub

    Private Sub nudThresh3_ValueChanged(sender As Object, e As EventArgs) Handles nudThresh3.ValueChanged
        If bInit Then Return
        Channels(Index - 1).Alarms.Level(2).Threshold = nudThresh3.Value
    End Sub

    ''' <summary>
    ''' Presets are applied through the controls, so the normal handlers save them into the current
    ''' channel. A type index outside 0 to 2 applies no preset.
    ''' </summary>
    Private Sub btnDefault_Click(sender As Object, e As EventArgs) Handles btnDefault.Click
        Dim selectedType = cmbType.SelectedIndex
        Select Case selectedType
            Case 0
                'Set preset for gas
                txtName.Text = "CH4"
                txtUnits.Text = "LEL"
                nudRange.Text = "100"
                chkFault.Checked = True
                For idx = 1 To 3
                    cmbDir(idx).SelectedIndex = 1
                    chkLatch(idx).Checked = False
                    chkOn(idx).Checked = True
                    ' Gives rising thresholds of 10, 20 and 30 for levels 1, 2 and 3.
                    nudThresh(idx).Text = (idx * 10).ToString()
                Next
            Case 1
                'Set preset for O2
                txtName.Text = "O2"
                txtUnits.Text = "VOL"
                nudRange.Text = "25"
                chkFault.Checked = True
                For idx = 1 To 3
                    ' Levels 1 and 2 fall (below 17 and 19) and level 3 rises (above 23) on a 25
                    ' full scale.
                    cmbDir(idx).SelectedIndex = If(idx = 3, 1, 0)
                    chkLatch(idx).Checked = True
                    chkOn(idx).Checked = False
                Next
                nudThresh1.Text = "17"
                nudThresh2.Text = "19"
                nudThresh3.Text = "23"

            Case 2
                'Set preset for Fire
                txtName.Text = "Fire"
                txtUnits.Text = ""
                nudRange.Text = "100"
                For idx = 1 To 3
                    chkLatch(idx).Checked = True
                    cmbDir(idx).SelectedIndex = 1
                    nudThresh(idx).Text = "0.0"
                Next
                ' The Fire preset sets relays only through the Fire checkboxes. Ticking F1 checks
                ' the fault checkbox (FaultRelaySense 0), and clearing A1, A2 and F2 unchecks
                ' alarm relays 1 to 3 (RelayPolarity 1).
                chkFireF1.Checked = True
                chkFireF2.Checked = False
                chkFireA1.Checked = False
                chkFireA2.Checked = False
        End Select
    End Sub

End Class
