Imports System.ComponentModel
Imports System.Globalization
Imports System.IO

Partial Public Class Gasmaster

    ''' <summary>
    ''' The settings of a Gasmaster: product (serial), system, the four channels and the service
    ''' date. They go to the panel by section (see the register map in Gasmaster.vb), to the user
    ''' database (tables Gasmaster_Configuration and Gasmaster_Channel) and to XML copies.
    ''' </summary>
    Public Shadows Class ConfigurationData
        Inherits Device.ConfigurationData

        ''' <summary>
        ''' Section ids of WriteToDevice. Language and OEM strings are written by Device.Language and
        ''' Gasmaster.OEMLanguage themselves.
        ''' </summary>
        Public Enum SectionID
            ''' <summary>
            ''' These numbers are what callers put in the sections list of WriteToDevice. Only 0, 1
            ''' and 2 are tested there; 3 and 4 name the register blocks at 600 and 700, which the
            ''' language objects write.
            ''' </summary>
            Product = 0
            System = 1
            Channels = 2
            ''' <summary>
            ''' Listing Language or OEM in WriteToDevice's sections writes nothing, because no
            ''' branch there tests these values.
            ''' </summary>
            Language = 3
            OEM = 4
        End Enum

#Region "Settings"
        ''' <summary>
        ''' The serial as held in registers 17 to 24, kept apart from the device's identity Serial.
        ''' Section 0 writes this value back to the panel.
        ''' </summary>
        Public Property ConfiguredSerial As String = ""
        ''' <summary>
        ''' Only the first 16 characters reach the panel, because SystemToBytes cuts the name with
        ''' Left. A longer name survives in the database and XML but comes back shortened after the
        ''' next device read.
        ''' </summary>
        Public Property SystemName As String = ""
        ''' <summary>
        ''' These initial values are what a new setup holds until ReadFromDevice, ReadFromDatabase
        ''' or ReadFromXML replaces them.
        ''' </summary>
        Public Property SystemType As GasmasterSystemType = GasmasterSystemType.FourChannel
        ''' <summary>
        ''' Sent as the second register of the system block (byte offset 18 in SystemToBytes).
        ''' </summary>
        Public Property ModbusAddress As Integer = 1
        Public Property ModbusStopBits As GasmasterStopBits = GasmasterStopBits.Two
        Public Property CommonRelayLowType As GasmasterRelayType = GasmasterRelayType.NonLatching
        Public Property CommonRelayLowEnergisation As GasmasterRelayEnergisation = GasmasterRelayEnergisation.DeEnergised
        Public Property CommonRelayHighType As GasmasterRelayType = GasmasterRelayType.Latching
        Public Property CommonRelayHighEnergisation As GasmasterRelayEnergisation = GasmasterRelayEnergisation.DeEnergised
        Public Property CommonRelayFaultType As GasmasterRelayType = GasmasterRelayType.NonLatching
        Public Property CommonRelayFaultEnergisation As GasmasterRelayEnergisation = GasmasterRelayEnergisation.Energised
        ''' <summary>
        ''' The two contrasts go to registers 217 and 218, byte offsets 34 and 36.
        ''' </summary>
        Public Property MenuDisplayContrast As Integer = 50
        Public Property ChannelDisplayContrast As Integer = 50
        Public Property SounderAVDriveType As GasmasterRelayType = GasmasterRelayType.LatchingAcceptable
        Public Property BeaconAVDriveType As GasmasterRelayType = GasmasterRelayType.Latching
        Public Property MainsFailConfig As GasmasterMainsFailType = GasmasterMainsFailType.Warning
        ''' <summary>
        ''' This is the only Single in the system block. It fills the last two registers, 225 and
        ''' 226, at byte offset 50.
        ''' </summary>
        Public Property PellSaverThreshold As Single = 100.0F
        ''' <summary> Clock trim, -200 to 200 </summary>
        Public Property ClockAdjustment As Short
        ''' <summary>
        ''' Read from the panel as an unsigned 16-bit value, so the panel can give 0 to 65535 here.
        ''' </summary>
        Public Property SupervisorPassword As Integer
        ''' <summary> The panel's language slot: 0 is the built-in English, 1 the language written to it </summary>
        Public Property SelectedLanguage As Integer
        ''' <summary> When the next service is due, in seconds of the panel's power-up count </summary>
        Public Property NextServiceDue As Long

        ''' <summary> The four channels, 0-based </summary>
        Public ReadOnly Property ChannelData As GasmasterChannelData() = {New GasmasterChannelData(1), New GasmasterChannelData(2), New GasmasterChannelData(3), New GasmasterChannelData(4)}

        ''' <summary>
        ''' Cal is not read, written, stored or exported by any method of this class; it has its own
        ''' data object.
        ''' </summary>
        Public Property Cal As CalData
#End Region

        Public Sub New(dev As Device)
            MyBase.New(dev)
            ' The parent is cast to Gasmaster, so a configuration built for a device of another
            ' class throws InvalidCastException here.
            Cal = New CalData(CType(dev, Gasmaster))
        End Sub

#Region "Comms Methods"
        ''' <summary>
        ''' Reads serial, system settings, service date, the four channels and the name of the
        ''' panel's language. The first failed read returns False.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            ' Eight registers from 17 are the 16 bytes of the serial. Offsets into ResultBytes
            ' start at 0 for the first register read.
            If Not Read(RegSerial, 8) Then Return False
            ConfiguredSerial = StringFromBytes(MBComms.ResultBytes, 0, 16, True)

            ' 27 registers give the 54 bytes that SystemFromBytes decodes.
            If Not Read(RegSystem, SystemCount) Then Return False
            SystemFromBytes(MBComms.ResultBytes)

            ' The two registers form one big-endian UInt32, high word first.
            If Not Read(RegServiceDue, 2) Then Return False
            NextServiceDue = UInt32FromBytes(MBComms.ResultBytes, 0)

            ' Channel n starts at 300 + (n - 1) * 50; for example, channel 3 starts at 400. Only
            ' the 40 mapped registers of each 50-register stride are read.
            For n As Integer = 1 To Channels
                If Not Read(RegChannel + (n - 1) * ChannelStride, ChannelCount) Then Return False
                ' Each channel is overwritten in place. A failed read on channel n returns with
                ' the serial, the system settings and channels before n already replaced, and
                ' later channels unchanged.
                ChannelData(n - 1).FromBytes(MBComms.ResultBytes)
            Next

            ' A fresh language bound to the display-language block is read first. It is assigned
            ' only after the read succeeds, so a failed read leaves the panel's current Language
            ' in place.
            Dim lang = New Gasmaster.LanguageData(Parent, RegLanguage)
            If Not lang.ReadFromDevice() Then Return False
            ' Language is overridden in Gasmaster, so this assignment goes through that setter.
            Parent.Language = lang
            Return True
        End Function

        ''' <summary>
        ''' Writes the chosen sections (all of 0 to 2 when sections is Nothing): 0 the serial, 1 the
        ''' system settings, 2 the channels. Stops at the first failed write.
        ''' </summary>
        Public Overrides Function WriteToDevice(Optional sections As List(Of Integer) = Nothing, Optional thread As BackgroundWorker = Nothing) As Boolean
            ' Nothing means every section. An empty list writes nothing and still returns True.
            If sections Is Nothing OrElse sections.Contains(SectionID.Product) Then
                OnProgress("Write serial number")
                ' 16 bytes are the 8 registers of the serial block.
                Dim bytes(15) As Byte
                AddStringToArray(bytes, 0, ConfiguredSerial, False)
                If Not Write(RegSerial, bytes) Then Return False
            End If

            If sections Is Nothing OrElse sections.Contains(SectionID.System) Then
                OnProgress("Write system settings")
                ' One write covers all 27 system registers, from the name at 200 to
                ' PellSaverThreshold at 225.
                If Not Write(RegSystem, SystemToBytes()) Then Return False
            End If

            If sections Is Nothing OrElse sections.Contains(SectionID.Channels) Then
                ' Each channel is a separate write. A failure on channel n returns False with
                ' channels before n already changed on the panel.
                For n As Integer = 1 To Channels
                    OnProgress("Channel #" & n.ToString)
                    If Not Write(RegChannel + (n - 1) * ChannelStride, ChannelData(n - 1).ToBytes()) Then Return False
                Next
            End If

            ' Reaching here means every requested section was written.
            Return True
        End Function

        ''' <summary>
        ''' Sends NextServiceDue to the panel. With setLastDate the panel also records now as the
        ''' last service (the panel logs it as a ServiceEvent).
        ''' </summary>
        Public Function SetServiceDue(setLastDate As Boolean) As Boolean
            ' A UInt32 register pair holds 0 to 4294967295. A value outside that range is refused
            ' before anything is sent, rather than reaching CUInt, which would throw
            ' OverflowException.
            If NextServiceDue < 0 OrElse NextServiceDue > UInteger.MaxValue Then Return False
            Dim bytes(3) As Byte
            AddUInt32ToArray(bytes, 0, CUInt(NextServiceDue), False)
            If Not Write(RegServiceDue, bytes) Then Return False

            If setLastDate Then
                ' The same 4-byte buffer is reused and overwritten with CalcSecs of the current
                ' time. This write happens only after the due-date write succeeded, so a failed
                ' due-date write never records a service.
                AddUInt32ToArray(bytes, 0, CalcSecs(Now), False)
                If Not Write(RegLastService, bytes) Then Return False
            End If
            Return True
        End Function

        ''' <summary> The layout of registers 200 to 226 </summary>
        Private Function SystemToBytes() As Byte()
            ' SystemCount * 2 - 1 = 53 is the upper bound, giving the 54 bytes of 27 registers.
            Dim bytes(SystemCount * 2 - 1) As Byte
            ' The name fills bytes 0 to 15, registers 200 to 207.
            AddStringToArray(bytes, 0, Left(SystemName, 16), False)
            ' The array order is the register order 208 to 224. Element i becomes one Int16 at
            ' byte 16 + i * 2; for example, SelectedLanguage at index 16 lands at byte 48,
            ' register 224. Reordering this list moves settings to other registers.
            Dim values() As Integer = {SystemType, ModbusAddress, ModbusStopBits, CommonRelayLowType, CommonRelayLowEnergisation,
                CommonRelayHighType, CommonRelayHighEnergisation, CommonRelayFaultType, CommonRelayFaultEnergisation,
                MenuDisplayContrast, ChannelDisplayContrast, SounderAVDriveType, BeaconAVDriveType, MainsFailConfig,
                ClockAdjustment, SupervisorPassword, SelectedLanguage}
            For i As Integer = 0 To values.Length - 1
                ' CShort throws OverflowException for any value outside -32768 to 32767, which
                ' stops the whole system write.
                AddInt16ToArray(bytes, 16 + i * 2, CShort(values(i)))
            Next
            ' Byte 50 is register 225, the two-register Single.
            GMAddFloatToArray(bytes, 50, PellSaverThreshold)
            Return bytes
        End Function

        Private Sub SystemFromBytes(bytes() As Byte)
            ' These offsets must mirror SystemToBytes exactly. A register moved in one must be
            ' moved in the other, or values land in the wrong settings.
            SystemName = StringFromBytes(bytes, 0, 16, True)
            SystemType = Int16FromBytes(bytes, 16)
            ModbusAddress = Int16FromBytes(bytes, 18)
            ModbusStopBits = Int16FromBytes(bytes, 20)
            CommonRelayLowType = Int16FromBytes(bytes, 22)
            CommonRelayLowEnergisation = Int16FromBytes(bytes, 24)
            CommonRelayHighType = Int16FromBytes(bytes, 26)
            CommonRelayHighEnergisation = Int16FromBytes(bytes, 28)
            CommonRelayFaultType = Int16FromBytes(bytes, 30)
            CommonRelayFaultEnergisation = Int16FromBytes(bytes, 32)
            MenuDisplayContrast = Int16FromBytes(bytes, 34)
            ChannelDisplayContrast = Int16FromBytes(bytes, 36)
            SounderAVDriveType = Int16FromBytes(bytes, 38)
            BeaconAVDriveType = Int16FromBytes(bytes, 40)
            MainsFailConfig = Int16FromBytes(bytes, 42)
            ClockAdjustment = Int16FromBytes(bytes, 44)
            ' SupervisorPassword is decoded unsigned; every other integer here is decoded signed.
            SupervisorPassword = UInt16FromBytes(bytes, 46)
            SelectedLanguage = Int16FromBytes(bytes, 48)
            PellSaverThreshold = FloatFromBytes(bytes, 50)
        End Sub
#End Region

#Region "Database Methods"
        ''' <summary>
        ''' Reads the setup's rows (Gasmaster_Configuration by ID = DeviceKey, Gasmaster_Channel by
        ''' DeviceKey and [Index] 1 to 4). False when the setup has no configuration row yet.
        ''' </summary>
        Public Overrides Function ReadFromDatabase() As Boolean
            ' A missing parent or database link throws instead of returning False, because every
            ' query below needs Parent.DeviceKey and DBComms.
            If Parent Is Nothing Then Throw New NullReferenceException("Parent Device not initialised")
            If DBComms Is Nothing Then Throw New NullReferenceException("Database Comms not initialised")

            ' The configuration table's key column is ID, which holds the device's DeviceKey.
            If DBComms.GetValuesFromTable("Gasmaster_Configuration", Parent.DeviceKey, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False
            Dim data As DataTable = DBComms.DataTable
            ' A successful query with no rows also means there is no stored setup.
            If data.Rows.Count = 0 Then Return False
            Dim row = data.Rows(0)

            ' CStr, CInt and the other conversions throw on a DBNull column, so each of these
            ' columns must hold a value.
            ConfiguredSerial = CStr(row("ConfiguredSerial"))
            SystemName = CStr(row("SystemName"))
            SystemType = CInt(row("SystemType"))
            ModbusAddress = CInt(row("ModbusAddress"))
            ModbusStopBits = CInt(row("ModbusStopBits"))
            CommonRelayLowType = CInt(row("CommonRelayLowType"))
            CommonRelayLowEnergisation = CInt(row("CommonRelayLowEnergisation"))
            CommonRelayHighType = CInt(row("CommonRelayHighType"))
            CommonRelayHighEnergisation = CInt(row("CommonRelayHighEnergisation"))
            CommonRelayFaultType = CInt(row("CommonRelayFaultType"))
            CommonRelayFaultEnergisation = CInt(row("CommonRelayFaultEnergisation"))
            MenuDisplayContrast = CInt(row("MenuDisplayContrast"))
            ChannelDisplayContrast = CInt(row("ChannelDisplayContrast"))
            SounderAVDriveType = CInt(row("SounderAVDriveType"))
            BeaconAVDriveType = CInt(row("BeaconAVDriveType"))
            MainsFailConfig = CInt(row("MainsFailConfig"))
            PellSaverThreshold = CSng(row("PellSaverThreshold"))
            ClockAdjustment = CShort(row("ClockAdjustment"))
            SupervisorPassword = CInt(row("SupervisorPassword"))
            SelectedLanguage = CInt(row("SelectedLanguage"))
            NextServiceDue = CLng(row("NextServiceDue"))
            ' Only the language's name is stored. The language is rebuilt from that name, with no
            ' strings of its own.
            Parent.Language = New Gasmaster.LanguageData(Parent, RegLanguage) With {.Name = CStr(row("LanguageName"))}

            ' A failed channel query returns False with the configuration fields above already
            ' replaced.
            If DBComms.GetValuesFromTable("Gasmaster_Channel", Parent.DeviceKey, "DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            For Each chRow As DataRow In DBComms.DataTable.Rows
                Dim index = CInt(chRow("Index"))
                ' Rows with an index outside 1 to 4 are skipped. A channel with no row keeps its
                ' current values, and with duplicate indices the last row read wins.
                If index >= 1 AndAlso index <= Channels Then ChannelData(index - 1).FromRow(chRow)
            Next
            Return True
        End Function

        ''' <summary>
        ''' Writes the setup's rows. A setup not yet in the database (DeviceKey 0) is registered
        ''' under its name first, and rows that do not exist yet are inserted whatever insert says.
        ''' </summary>
        Public Overrides Function WriteToDatabase(Optional insert As Boolean = False) As Boolean
            If Parent Is Nothing Then Throw New NullReferenceException("Parent Device not initialised")
            If DBComms Is Nothing Then Throw New NullReferenceException("Database Comms not initialised")

            ' DeviceKey 0 means the setup is not registered yet. Only a UserDatabaseComms can
            ' register it, and AddDevice returning 0 means registration failed.
            If Parent.DeviceKey = 0 Then
                Dim udb = TryCast(DBComms, UserDatabaseComms)
                If udb Is Nothing Then Return False
                Parent.DeviceKey = udb.AddDevice(Parent.Serial, Parent.Type)
                If Parent.DeviceKey = 0 Then Return False
            End If

            ' Unless told to insert, the existing row decides. NoData switches to insert, Failure
            ' aborts, and any other result keeps the update.
            If Not insert Then
                Select Case DBComms.GetValuesFromTable("Gasmaster_Configuration", Parent.DeviceKey, "ID")
                    Case DatabaseComms.DatabaseResult.NoData
                        insert = True
                    Case DatabaseComms.DatabaseResult.Failure
                        Return False
                End Select
            End If

            Dim data As New List(Of DatabaseComms.ReadWriteObject)
            ' The key column is sent only on insert; an update finds the row by ID instead.
            If insert Then AddToDBList(data, "[ID]", Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "ConfiguredSerial", ConfiguredSerial, DatabaseComms.ReadWriteObject.FieldType.String)
            AddToDBList(data, "SystemName", SystemName, DatabaseComms.ReadWriteObject.FieldType.String)
            AddToDBList(data, "SystemType", CInt(SystemType), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "ModbusAddress", ModbusAddress, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "ModbusStopBits", CInt(ModbusStopBits), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "CommonRelayLowType", CInt(CommonRelayLowType), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "CommonRelayLowEnergisation", CInt(CommonRelayLowEnergisation), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "CommonRelayHighType", CInt(CommonRelayHighType), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "CommonRelayHighEnergisation", CInt(CommonRelayHighEnergisation), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "CommonRelayFaultType", CInt(CommonRelayFaultType), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "CommonRelayFaultEnergisation", CInt(CommonRelayFaultEnergisation), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "MenuDisplayContrast", MenuDisplayContrast, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "ChannelDisplayContrast", ChannelDisplayContrast, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "SounderAVDriveType", CInt(SounderAVDriveType), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "BeaconAVDriveType", CInt(BeaconAVDriveType), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "MainsFailConfig", CInt(MainsFailConfig), DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "PellSaverThreshold", PellSaverThreshold, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "ClockAdjustment", ClockAdjustment, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "SupervisorPassword", SupervisorPassword, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            AddToDBList(data, "SelectedLanguage", SelectedLanguage, DatabaseComms.ReadWriteObject.FieldType.Unknown)
            ' A panel with no language stores an empty name.
            AddToDBList(data, "LanguageName", If(Parent.Language?.Name, ""), DatabaseComms.ReadWriteObject.FieldType.String)
            AddToDBList(data, "NextServiceDue", NextServiceDue, DatabaseComms.ReadWriteObject.FieldType.Unknown)

            Dim key As Object = Parent.DeviceKey
            If DBComms.WriteValuesToTable("Gasmaster_Configuration", data, key, insert, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False

            For n As Integer = 1 To Channels
                data = New List(Of DatabaseComms.ReadWriteObject)
                ' On insert, each channel row carries its DeviceKey and [Index]. On update, these
                ' two columns select the row instead. The same insert flag as the configuration
                ' row is used.
                If insert Then
                    AddToDBList(data, "DeviceKey", Parent.DeviceKey, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                    AddToDBList(data, "[Index]", n, DatabaseComms.ReadWriteObject.FieldType.Unknown)
                End If
                ChannelData(n - 1).AddToDBList(data)
                ' key is 0 on insert and the DeviceKey on update. The condition text names the
                ' channel, for example "[Index] = 2 AND DeviceKey" for channel 2, and on update
                ' key supplies the DeviceKey it is matched against.
                key = If(insert, 0, Parent.DeviceKey)
                If DBComms.WriteValuesToTable("Gasmaster_Channel", data, key, insert, "[Index] = " & n.ToString & " AND DeviceKey") <> DatabaseComms.DatabaseResult.Success Then Return False
            Next
            Return True
        End Function
#End Region

#Region "File Methods"
        ''' <summary>
        ''' Writes the configuration to path (replacing the file), root element "GasmasterII" or
        ''' "GasmasterIII": File/Section "Config", then System, Service, Language and Channel_1 to Channel_4.
        ''' </summary>
        Public Overrides Function WriteToXML(path As String) As Boolean
            ' The existing file is removed first, so the document is built only from this
            ' configuration.
            If File.Exists(path) Then File.Delete(path)
            ' ReadFromXML parses this root name with Enum.TryParse. Reading back therefore works
            ' only while DeviceTypeName gives text that parses to GasmasterII or GasmasterIII.
            Dim doc As New ConfigXmlDocument(path, DeviceTypeName(Parent.Type), False)

            ' ReadFromXML does not check this entry.
            doc.SaveSetting("File", "Section", "Config")
            doc.SaveSetting("System", "ConfiguredSerial", ConfiguredSerial)
            doc.SaveSetting("System", "SystemName", SystemName)
            doc.SaveSetting("System", "SystemType", CInt(SystemType))
            doc.SaveSetting("System", "ModbusAddress", ModbusAddress)
            doc.SaveSetting("System", "ModbusStopBits", CInt(ModbusStopBits))
            doc.SaveSetting("System", "CommonRelayLowType", CInt(CommonRelayLowType))
            doc.SaveSetting("System", "CommonRelayLowEnergisation", CInt(CommonRelayLowEnergisation))
            doc.SaveSetting("System", "CommonRelayHighType", CInt(CommonRelayHighType))
            doc.SaveSetting("System", "CommonRelayHighEnergisation", CInt(CommonRelayHighEnergisation))
            doc.SaveSetting("System", "CommonRelayFaultType", CInt(CommonRelayFaultType))
            doc.SaveSetting("System", "CommonRelayFaultEnergisation", CInt(CommonRelayFaultEnergisation))
            doc.SaveSetting("System", "MenuDisplayContrast", MenuDisplayContrast)
            doc.SaveSetting("System", "ChannelDisplayContrast", ChannelDisplayContrast)
            doc.SaveSetting("System", "SounderAVDriveType", CInt(SounderAVDriveType))
            doc.SaveSetting("System", "BeaconAVDriveType", CInt(BeaconAVDriveType))
            doc.SaveSetting("System", "MainsFailConfig", CInt(MainsFailConfig))
            doc.SaveSetting("System", "PellSaverThreshold", PellSaverThreshold)
            doc.SaveSetting("System", "ClockAdjustment", ClockAdjustment)
            doc.SaveSetting("System", "SupervisorPassword", SupervisorPassword)
            doc.SaveSetting("System", "SelectedLanguage", SelectedLanguage)
            ' The service date is a Long and is parsed back with Long.Parse under the invariant
            ' culture.
            doc.SaveSetting("Service", "NextServiceDue", NextServiceDue)
            doc.SaveSetting("Language", "Name", If(Parent.Language?.Name, ""))

            For n As Integer = 1 To Channels
                ' Each channel gets its own section, Channel_1 to Channel_4, matching ChannelData
                ' index n - 1.
                ChannelData(n - 1).WriteToXML(doc, "Channel_" & n.ToString)
            Next
            Return True
        End Function

        ''' <summary>
        ''' Reads a file written by WriteToXML. A GasmasterII or GasmasterIII only reads its own
        ''' type's files; a plain Gasmaster (a copy) takes its type from the file. Missing keys give
        ''' 0 or "".
        ''' </summary>
        Public Overrides Function ReadFromXML(path As String) As Boolean
            ' A missing file returns False with nothing changed.
            If Not File.Exists(path) Then Return False
            Dim root = New ConfigXmlDocument(New FileInfo(path)).GetRoot()
            Dim fileType As DeviceType
            ' Only the two concrete models are accepted. Any other root, including one naming the
            ' plain Gasmaster type, returns False before any field changes.
            If Not [Enum].TryParse(root, fileType) OrElse (fileType <> DeviceType.GasmasterII AndAlso fileType <> DeviceType.GasmasterIII) Then Return False
            ' The exact type test is false for GasmasterII and GasmasterIII, whose Type setters
            ' ignore assignments. For those two classes, the next line rejects a file of the other
            ' model.
            If Parent.GetType() Is GetType(Gasmaster) Then Parent.Type = fileType
            If Parent.Type <> fileType Then Return False

            ' The file is opened a second time, now under the root name read from it, to get at
            ' its settings.
            Dim doc As New ConfigXmlDocument(path, root, False)
            ConfiguredSerial = CStr(doc.GetSetting("System", "ConfiguredSerial", ""))
            SystemName = CStr(doc.GetSetting("System", "SystemName", ""))
            SystemType = XmlInt(doc, "System", "SystemType")
            ModbusAddress = XmlInt(doc, "System", "ModbusAddress")
            ModbusStopBits = XmlInt(doc, "System", "ModbusStopBits")
            CommonRelayLowType = XmlInt(doc, "System", "CommonRelayLowType")
            CommonRelayLowEnergisation = XmlInt(doc, "System", "CommonRelayLowEnergisation")
            CommonRelayHighType = XmlInt(doc, "System", "CommonRelayHighType")
            CommonRelayHighEnergisation = XmlInt(doc, "System", "CommonRelayHighEnergisation")
            CommonRelayFaultType = XmlInt(doc, "System", "CommonRelayFaultType")
            CommonRelayFaultEnergisation = XmlInt(doc, "System", "CommonRelayFaultEnergisation")
            MenuDisplayContrast = XmlInt(doc, "System", "MenuDisplayContrast")
            ChannelDisplayContrast = XmlInt(doc, "System", "ChannelDisplayContrast")
            SounderAVDriveType = XmlInt(doc, "System", "SounderAVDriveType")
            BeaconAVDriveType = XmlInt(doc, "System", "BeaconAVDriveType")
            MainsFailConfig = XmlInt(doc, "System", "MainsFailConfig")
            PellSaverThreshold = XmlSingle(doc, "System", "PellSaverThreshold")
            ClockAdjustment = CShort(XmlInt(doc, "System", "ClockAdjustment"))
            SupervisorPassword = XmlInt(doc, "System", "SupervisorPassword")
            SelectedLanguage = XmlInt(doc, "System", "SelectedLanguage")
            ' A missing value parses from "0". An empty or non-numeric value throws
            ' FormatException, as in XmlInt and XmlSingle, after the fields above have already
            ' been replaced.
            NextServiceDue = Long.Parse(CStr(doc.GetSetting("Service", "NextServiceDue", "0")), CultureInfo.InvariantCulture)
            ' As with the database, only the language name comes back; the language has no
            ' strings.
            Parent.Language = New Gasmaster.LanguageData(Parent, RegLanguage) With {.Name = CStr(doc.GetSetting("Language", "Name", ""))}

            For n As Integer = 1 To Channels
                ' Each channel reads the section its WriteToXML counterpart wrote.
                ChannelData(n - 1).ReadFromXML(doc, "Channel_" & n.ToString)
            Next
            Return True
        End Function

        ''' <summary>
        ''' Integer.Parse throws on text that is not a whole number in range. A bad file therefore
        ''' ends ReadFromXML with an exception rather than False.
        ''' </summary>
        Friend Shared Function XmlInt(doc As XmlDocument, section As String, key As String) As Integer
            Return Integer.Parse(CStr(doc.GetSetting(section, key, "0")), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' The invariant culture reads "100.5" as 100.5 even on a machine whose decimal separator
        ''' is a comma, matching how the file is written.
        ''' </summary>
        Friend Shared Function XmlSingle(doc As XmlDocument, section As String, key As String) As Single
            Return Single.Parse(CStr(doc.GetSetting(section, key, "0")), CultureInfo.InvariantCulture)
        End Function
#End Region

#Region "Report"
        ''' <summary>
        ''' The configuration report: the system settings, then each fitted channel, one "name: value"
        ''' line each. The inherited WriteToDocument prints it as a FlowDocument; no WPF type is named
        ''' here, as Mono cannot load a class that overrides a member with WPF types.
        ''' </summary>
        Public Overrides Function WriteToText() As String
            Dim page As New Text.StringBuilder
            ' line writes "name: value", or just the value when the name is empty. Every report
            ' line goes through it except headings and blank lines.
            Dim line = Sub(name As String, value As Object) page.AppendLine(If(name = "", "", name & ": ") & CStr(value))

            ' The timestamp is local time when the report is built, for example "14:05:09 on 03
            ' Mar 2021" in the pattern shown.
            line("Configuration Report", "Generated at " & String.Format("{0:HH:mm:ss on dd MMM yyyy}", DateTime.Now))
            line("", "For " & SystemName)
            page.AppendLine()
            page.AppendLine("System Configuration")
            line("Panel", DeviceTypeName(Parent.Type))
            line("Serial Number", ConfiguredSerial)
            ' Any SystemType other than FourChannel is reported as "One Channel".
            line("System Type", If(SystemType = GasmasterSystemType.FourChannel, "Four Channel", "One Channel"))
            line("Modbus Address", ModbusAddress)
            ' Enum ToString gives the member name, or the plain number for a value no member has,
            ' which can happen after reading a panel or file.
            line("Modbus Stop Bits", ModbusStopBits.ToString)
            line("Common Alarm Low Relay", CommonRelayLowType.ToString & ", " & CommonRelayLowEnergisation.ToString)
            line("Common Alarm High Relay", CommonRelayHighType.ToString & ", " & CommonRelayHighEnergisation.ToString)
            line("Common Fault Relay", CommonRelayFaultType.ToString & ", " & CommonRelayFaultEnergisation.ToString)
            line("Sounder Drive", SounderAVDriveType.ToString)
            line("Beacon Drive", BeaconAVDriveType.ToString)
            line("Mains Failure", MainsFailConfig.ToString)
            line("Display Contrast", MenuDisplayContrast.ToString & " (menu), " & ChannelDisplayContrast.ToString & " (channels)")
            line("Language", If(Parent.Language?.Name, ""))

            For n As Integer = 1 To Channels
                Dim c = ChannelData(n - 1)
                ' Disabled channels are left out completely, so a report can list fewer than four
                ' channels.
                If c.Type = GasmasterChannelType.Disabled Then Continue For
                page.AppendLine()
                page.AppendLine("Channel " & n.ToString)
                line("Name", c.GasName)
                line("Location", c.Location)
                line("Type", c.Type.ToString)
                line("Range", c.Range.ToString & " " & c.Unit.ToString)
                line("Input Scale Limit", c.InputScaleLimit)
                line("Interpret Low", c.InterpretLow.ToString)
                line("Zero Suppression", c.ApplyZFS.ToString)
                line("Reset Time", c.ResetTime.ToString & " s")
                line("Stabilisation Time", c.StabilisationTime.ToString & " s")
                ' Alarm 1 also shows its off level and silent flag. Alarm 2 has no off level in
                ' this configuration; the channel block holds only Alarm1Off.
                line("Alarm 1", c.Alarm1On.ToString & " (off " & c.Alarm1Off.ToString & "), " & c.Alarm1Direction.ToString & ", " & c.Alarm1RelayType.ToString & ", " & c.Alarm1RelayEnergisation.ToString & ", " & c.Alarm1Silent.ToString)
                line("Alarm 2", c.Alarm2On.ToString & ", " & c.Alarm2Direction.ToString & ", " & c.Alarm2RelayType.ToString & ", " & c.Alarm2RelayEnergisation.ToString)
            Next
            ' A plain string is returned; the inherited WriteToDocument lays it out for printing.
            Return page.ToString
        End Function
#End Region

    End Class

End Class
