' A Windows Forms panel that shows and edits the system-wide settings of a Gasmaster device. Init
' creates the language database link, fills the combo boxes, then seeds the controls from the
' device's GasmasterConfiguration. LoadConfig refills most controls from another device's
' configuration, and ToDataStructure writes the controls back into the device's configuration. The
' enum combos are read and written through SelectedIndex cast to or from the enum, so their item
' order is the mapping. GetLanguage and the two Changed properties report what the user picked or
' changed, and btnOEM_Click replaces the device's OEM strings from an XML file.
Imports Renriren.Controls
Imports Renriren.Device

Public Class confGasmasterSystem

  ''' <summary>
  ''' Created in Init before InitCombos, which fills the language list from it; GetLanguage also
  ''' calls it, so both depend on Init having run first.
  ''' </summary>
  Private DBComms As GasDatabaseComms

  ''' <summary>
  ''' Only the serial box counts here; edits to other controls leave this False.
  ''' </summary>
  Public ReadOnly Property ProdChanged() As Boolean
    Get
      Return txtSerial.IsChanged
    End Get
  End Property

  ''' <summary>
  ''' Needs a selected entry as well as a change, so a True result means GetLanguage has an item to
  ''' read.
  ''' </summary>
  Public ReadOnly Property LanguageChanged() As Boolean
    Get
      Return (cmbLanguage.SelectedIndex >= 0) And cmbLanguage.IsChanged
    End Get
  End Property

  ''' <summary>
  ''' CType throws InvalidCastException when Device is not a Gasmaster.
  ''' </summary>
  Private ReadOnly Property GM() As Gasmaster
    Get
      Return CType(Device, Gasmaster)
    End Get
  End Property

  Public Overrides Sub Init()
    MyBase.Init()
    ' True only for a physical, classic Gasmaster below version 4. For example, a real Gasmaster
    ' at version 3 gives True and hides the mains-fail controls, while a Mk2, a virtual device or
    ' version 4 gives False.
    Dim oldstyle = (Not Device.IsVirtual AndAlso Device.Type = DeviceType.Gasmaster) AndAlso (Device.VersionValue < 4)
    DBComms = New GasmasterDatabaseComms(Device.Type, Nothing, Nothing)
    ' Must come after DBComms is created, because the language combo is filled from it.
    InitCombos()
    If Device IsNot Nothing Then
      ' These groups are hidden for virtual devices, but their controls are still given values
      ' below.
      grpIdentification.Visible = Not ActiveDevice.IsVirtual
      grpDisplay.Visible = Not ActiveDevice.IsVirtual
      grpSystem.Visible = Not ActiveDevice.IsVirtual

      ' The pell saver threshold is shown only for a Mk2.
      lblPellSaver.Visible = (GM.Type = DeviceType.Gasmaster_Mk2)
      nudPellSaver.Visible = (GM.Type = DeviceType.Gasmaster_Mk2)

      txtSerial.InitValue(GM.GasmasterConfiguration.ConfiguredSerial, Nothing)
      txtName.InitValue(GM.GasmasterConfiguration.SystemName, Nothing)
      cmbType.InitValue(CInt(GM.GasmasterConfiguration.SystemType), 0)
      nudAddress.InitValue(GM.GasmasterConfiguration.ModbusAddress, 0)
      cmbStopBits.InitValue(CInt(GM.GasmasterConfiguration.ModbusStopBits), 0)
      cmbLanguage.InitValue(GM.Language.Name, Nothing)

      cmbLowType.InitValue(CInt(GM.GasmasterConfiguration.CommonRelayLowType), 0)
      cmbLowEner.InitValue(CInt(GM.GasmasterConfiguration.CommonRelayLowEnergisation), 0)
      cmbHighType.InitValue(CInt(GM.GasmasterConfiguration.CommonRelayHighType), 0)
      cmbHighEner.InitValue(CInt(GM.GasmasterConfiguration.CommonRelayHighEnergisation), 0)
      cmbFaultType.InitValue(CInt(GM.GasmasterConfiguration.CommonRelayFaultType), 0)
      cmbFaultEner.InitValue(CInt(GM.GasmasterConfiguration.CommonRelayFaultEnergisation), 0)

      nudMenu.InitValue(GM.GasmasterConfiguration.MenuDisplayContrast, 0)
      nudChannel.InitValue(GM.GasmasterConfiguration.ChannelDisplayContrast, 0)

      cmbSounder.InitValue(CInt(GM.GasmasterConfiguration.SounderAVDriveType), 0)
      cmbBeacon.InitValue(CInt(GM.GasmasterConfiguration.BeaconAVDriveType), 0)

      cmbMainsFailed.InitValue(CInt(GM.GasmasterConfiguration.MainsFailConfig), 0)
      nudPellSaver.InitValue(GM.GasmasterConfiguration.PellSaverThreshold, 0.0F)
      nudClockAdjust.InitValue(CInt(GM.GasmasterConfiguration.ClockAdjustment), 0)
      cmbMainsFailed.Visible = Not oldstyle
      lblMainsFailed.Visible = Not oldstyle
    End If
  End Sub

  Private Sub InitCombos()
    ' Item order matters because LoadConfig and ToDataStructure treat SelectedIndex as the enum's
    ' numeric value, so the n-th AddItem must match value n. For example, picking "Standard 1
    ' Channel" at index 1 stores the GasmasterSystemType member whose value is 1.
    cmbType.Items.Clear()
    cmbType.AddItem("Standard 4 Channel", GasmasterEnums.GasmasterSystemType.FourChannel)
    cmbType.AddItem("Standard 1 Channel", GasmasterEnums.GasmasterSystemType.OneChannel)

    cmbStopBits.Items.Clear()
    cmbStopBits.AddItem("Two", GasmasterEnums.GasmasterStopBits.Two)
    cmbStopBits.AddItem("One", GasmasterEnums.GasmasterStopBits.One)

    cmbLowType.Items.Clear()
    cmbLowType.AddItem("Non-Latching", GasmasterEnums.GasmasterRelayType.NonLatching)
    cmbLowType.AddItem("Latching", GasmasterEnums.GasmasterRelayType.Latching)
    cmbLowType.AddItem("Latching Acceptable", GasmasterEnums.GasmasterRelayType.LatchingAcceptable)

    cmbHighType.Items.Clear()
    cmbHighType.AddItem("Non-Latching", GasmasterEnums.GasmasterRelayType.NonLatching)
    cmbHighType.AddItem("Latching", GasmasterEnums.GasmasterRelayType.Latching)
    cmbHighType.AddItem("Latching Acceptable", GasmasterEnums.GasmasterRelayType.LatchingAcceptable)

    ' Fault and beacon offer only two types, so they can produce only indices 0 and 1.
    cmbFaultType.Items.Clear()
    cmbFaultType.AddItem("Non-Latching", GasmasterEnums.GasmasterRelayType.NonLatching)
    cmbFaultType.AddItem("Latching", GasmasterEnums.GasmasterRelayType.Latching)

    cmbSounder.Items.Clear()
    cmbSounder.AddItem("Non-Latching", GasmasterEnums.GasmasterRelayType.NonLatching)
    cmbSounder.AddItem("Latching", GasmasterEnums.GasmasterRelayType.Latching)
    cmbSounder.AddItem("Latching Acceptable", GasmasterEnums.GasmasterRelayType.LatchingAcceptable)

    cmbBeacon.Items.Clear()
    cmbBeacon.AddItem("Non-Latching", GasmasterEnums.GasmasterRelayType.NonLatching)
    cmbBeacon.AddItem("Latching", GasmasterEnums.GasmasterRelayType.Latching)

    cmbLowEner.Items.Clear()
    cmbLowEner.AddItem("De-Energised", GasmasterEnums.GasmasterRelayEnergisation.DeEnergised)
    cmbLowEner.AddItem("Energised", GasmasterEnums.GasmasterRelayEnergisation.Energised)
    cmbHighEner.Items.Clear()
    cmbHighEner.AddItem("De-Energised", GasmasterEnums.GasmasterRelayEnergisation.DeEnergised)
    cmbHighEner.AddItem("Energised", GasmasterEnums.GasmasterRelayEnergisation.Energised)
    cmbFaultEner.Items.Clear()
    cmbFaultEner.AddItem("De-Energised", GasmasterEnums.GasmasterRelayEnergisation.DeEnergised)
    cmbFaultEner.AddItem("Energised", GasmasterEnums.GasmasterRelayEnergisation.Energised)

    cmbMainsFailed.Items.Clear()
    cmbMainsFailed.AddItem("As Warning", GasmasterEnums.GasmasterMainsFailType.Warning)
    cmbMainsFailed.AddItem("As Fault", GasmasterEnums.GasmasterMainsFailType.Fault)

    ' Tag holds the language ID, which GetLanguage passes back to DBComms. By contrast,
    ' SelectedLanguage in LoadConfig is treated as a position in this list.
    cmbLanguage.Items.Clear()
    For Each l As LanguageInfo In DBComms.GetLanguages()
      cmbLanguage.AddItem(l.Name, l.ID)
    Next

    nudPellSaver.UnitString = LoadStr("%LEL")
  End Sub

  ''' <summary>
  ''' Reads the ID stored as the selected item's Tag and asks DBComms for the full language data.
  ''' There must be a selection: with none, lang is Nothing and reading Tag throws.
  ''' </summary>
  Public Function GetLanguage() As Renriren.Device.Device.LanguageData
    Dim lang = DirectCast(cmbLanguage.SelectedItem, ComboBox.ComboBoxItem)
    Return DBComms.GetLanguage(lang.Tag)
  End Function

  ''' <summary>
  ''' Serial, Modbus address, stop bits and clock adjustment are not set here, so they keep their
  ''' current values. The cast throws if dev.Configuration is not a Gasmaster.ConfigurationData.
  ''' </summary>
  Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
    Dim genConfig = CType(dev.Configuration, Gasmaster.ConfigurationData)

    txtName.Text = genConfig.SystemName
    cmbType.SelectedIndex = CInt(genConfig.SystemType)
    cmbLanguage.SelectedIndex = genConfig.SelectedLanguage

    cmbLowType.SelectedIndex = CInt(genConfig.CommonRelayLowType)
    cmbLowEner.SelectedIndex = CInt(genConfig.CommonRelayLowEnergisation)
    cmbHighType.SelectedIndex = CInt(genConfig.CommonRelayHighType)
    cmbHighEner.SelectedIndex = CInt(genConfig.CommonRelayHighEnergisation)
    cmbFaultType.SelectedIndex = CInt(genConfig.CommonRelayFaultType)
    cmbFaultEner.SelectedIndex = CInt(genConfig.CommonRelayFaultEnergisation)

    cmbMainsFailed.SelectedIndex = CInt(genConfig.MainsFailConfig)
    ' The Single threshold is widened to Decimal for the numeric control.
    nudPellSaver.Value = CDec(genConfig.PellSaverThreshold)

    cmbSounder.SelectedIndex = CInt(genConfig.SounderAVDriveType)
    cmbBeacon.SelectedIndex = CInt(genConfig.BeaconAVDriveType)

    nudMenu.Value = genConfig.MenuDisplayContrast
    nudChannel.Value = genConfig.ChannelDisplayContrast
  End Sub

  ''' <summary>
  ''' The language is not written here; callers get it through GetLanguage and LanguageChanged.
  ''' </summary>
  Public Overrides Sub ToDataStructure()
    Dim usedev = CType(Device, Gasmaster)
    Dim genConfig = usedev.GasmasterConfiguration
    genConfig.ConfiguredSerial = txtSerial.Text
    genConfig.SystemName = txtName.Text
    ' With no selection, SelectedIndex is -1 and is cast to the enum as it is.
    genConfig.SystemType = CType(cmbType.SelectedIndex, GasmasterEnums.GasmasterSystemType)
    ' Convert.ToInt32 rounds a Decimal half to even, so 2.5 gives 2 and 3.5 gives 4.
    genConfig.ModbusAddress = Convert.ToInt32(nudAddress.Value)
    genConfig.ModbusStopBits = CType(cmbStopBits.SelectedIndex, GasmasterEnums.GasmasterStopBits)

    genConfig.CommonRelayLowType = CType(cmbLowType.SelectedIndex, GasmasterEnums.GasmasterRelayType)
    genConfig.CommonRelayLowEnergisation = CType(cmbLowEner.SelectedIndex, GasmasterEnums.GasmasterRelayEnergisation)
    genConfig.CommonRelayHighType = CType(cmbHighType.SelectedIndex, GasmasterEnums.GasmasterRelayType)
    genConfig.CommonRelayHighEnergisation = CType(cmbHighEner.SelectedIndex, GasmasterEnums.GasmasterRelayEnergisation)
    genConfig.CommonRelayFaultType = CType(cmbFaultType.SelectedIndex, GasmasterEnums.GasmasterRelayType)
    genConfig.CommonRelayFaultEnergisation = CType(cmbFaultEner.SelectedIndex, GasmasterEnums.GasmasterRelayEnergisation)

    genConfig.MenuDisplayContrast = Convert.ToInt32(nudMenu.Value)
    genConfig.ChannelDisplayContrast = Convert.ToInt32(nudChannel.Value)

    genConfig.SounderAVDriveType = CType(cmbSounder.SelectedIndex, GasmasterEnums.GasmasterRelayType)
    genConfig.BeaconAVDriveType = CType(cmbBeacon.SelectedIndex, GasmasterEnums.GasmasterRelayType)

    genConfig.MainsFailConfig = CType(cmbMainsFailed.SelectedIndex, GasmasterEnums.GasmasterMainsFailType)
    genConfig.PellSaverThreshold = Convert.ToSingle(nudPellSaver.Value)

    genConfig.SupervisorPassword = usedev.GasmasterConfiguration.SupervisorPassword

    ' Convert.ToInt16 throws OverflowException outside -32768 to 32767.
    genConfig.ClockAdjustment = Convert.ToInt16(nudClockAdjust.Value)
  End Sub

  ''' <summary>
  ''' OEMLanguage changes only when the file's root is GasmasterOEM and its Version attribute equals
  ''' the device type's friendly name.
  ''' </summary>
  Private Sub btnOEM_Click(sender As Object, e As EventArgs)
    If dlgOEM.ShowDialog() = DialogResult.OK Then
      ' Element returns Nothing when the root has another name. The null-conditional on the next
      ' line then yields Nothing, which compares unequal to a non-empty name and shows the
      ' message.
      Dim section = XDocument.Load(dlgOEM.FileName).Element("GasmasterOEM")
      Dim devname = Renriren.Controls.AppGlobalsModule.GetFriendlyName(Device.Type)
      If CStr(section?.Attribute("Version")) <> devname Then
        RenrirenMessageBox("These OEM strings are for " & devname & " and are not compatible with this device.", "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
      Else
        Dim oemlang As New Gasmaster.LanguageData
        ' Every OEMString needs ID, Leading and Trailing attributes. Only Renriren is optional and
        ' defaults to False.
        For Each srcstr In section.Elements("OEMString")
          ' A missing attribute throws when .Value is read, non-numeric text fails in CInt, and a
          ' negative count makes New String throw.
          Dim lead = New String(" "c, CInt(srcstr.Attribute("Leading").Value))
          Dim trail = New String(" "c, CInt(srcstr.Attribute("Trailing").Value))
          ' A missing attribute falls back to False; any text that is present must be something
          ' CBool accepts, such as "True" or "False".
          Dim crow As Boolean = CBool(If(srcstr.Attribute("Renriren")?.Value, CObj(False)))
          ' Example: Leading="2", Trailing="1", Renriren="true" and text "GAS" give "  " & ChrW(1)
          ' & "GAS" & " ".
          oemlang.AddString(CInt(srcstr.Attribute("ID").Value), lead & If(crow, ChrW(1), "") & srcstr.Value & trail)
        Next
        ' This runs only after every string has been parsed, so an exception part way through
        ' leaves the previous OEMLanguage in place.
        DirectCast(Device, Gasmaster).OEMLanguage = oemlang
      End If
    End If
  End Sub
End Class
