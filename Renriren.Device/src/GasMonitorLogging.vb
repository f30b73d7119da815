Imports System.Threading.Thread
Imports System.ComponentModel
Imports System.Text

Partial Public Class GasMonitor

    ''' <summary> Class repesenting a Device readings </summary>
    Public Class LoggingData
        Inherits DeviceDataObject

        Public Class LogsUpdatedEventArgs
            Inherits EventArgs

            Public Sub New(ByVal packets As LogData())
                Me.Packets = packets
            End Sub

            ''' <summary> No of packets passed </summary>
            Public Packets(63) As LogData

        End Class

        Public Class LogHeaderCreatedEventArgs
            Inherits EventArgs

            Public Sub New(ByVal hdr As GasMonLogHeader)
                Me.Header = hdr
            End Sub

            ''' <summary> GasMon Header</summary>
            Public Header As GasMonLogHeader

        End Class

        ''' <summary> Reference to the background process doing the logging </summary>
        Public Property CurrentThread() As BackgroundWorker

        ''' <summary> Reference to the corresponding entry in the database </summary>
        Public Property DBKey() As Integer

        ''' <summary> Flag indiciatin if the logreading should be terminated</summary>
        ''' <remarks>Set to true in UI if user cancels log download</remarks>
        Public Property AbortRead() As Boolean

        ''' <summary> A class to extract the relevant data from the Header bytes </summary>
        Public Class LogChannelHeader

            ''' <summary> Constructor </summary>
            Public Sub New()
            End Sub

            ''' <summary> Reconstructs the header from supplied string entries </summary>
            ''' <param name="raw">The array of strings that represent the header</param>
            ''' <remarks></remarks>
            Public Sub New(ByVal raw As String)
                ' Expects the five comma-separated fields written by ToRawEntry. Any first field
                ' other than "0" means enabled.
                Dim bits() As String = raw.Split(",")
                Enabled = If(bits(0) = "0", False, True)
                Name = bits(1)
                Unit = bits(2)
                Gain = Single.Parse(bits(3), Globalization.CultureInfo.InvariantCulture)
                Zero = Integer.Parse(bits(4))
            End Sub

            ''' <summary> Converts all the fields into a single entry</summary>
            ''' <returns>String indicating the fields of the header</returns>
            Public Function ToRawEntry() As String
                ' Commas are removed from name and unit so the entry always splits into five
                ' fields. Gain is rounded to two decimals, so 1.2345 is stored as "1.23".
                Return If(Me.Enabled, 1, 0).ToString() & "," &
                    Me.Name.Replace(",", "") & "," &
                    Me.Unit.Replace(",", "") & "," &
                    Me.Gain.ToString("F").Replace(",", ".") & "," &
                    Me.Zero.ToString()
            End Function

            Public Enabled As Boolean
            Public Name As String
            Public Unit As String
            Public Gain As Single
            Public Zero As Integer

        End Class

        ''' <summary> A class to represent the column headers for the logdata </summary>
        Public Class GasMonLogHeader
            ''' <summary> Gets the header as an array of separately identified</summary>
            ''' <returns>Array of strings representing th header data</returns>
            ''' <remarks></remarks>
            Public Function GetRawEntries() As String()
                ' 18 entries: name, interval, then one per channel.
                Dim entries(17) As String
                entries(0) = Name
                entries(1) = Interval.ToString()

                For i As Integer = 0 To 16 - 1
                    entries(2 + i) = Me.Channel(i).ToRawEntry
                Next i

                Return entries
            End Function

            ''' <summary> Constructor </summary>
            Public Sub New()
                ReDim Channel(16 - 1)
            End Sub

            ''' <summary> Reconstructs a header from the raw string entries </summary>
            ''' <param name="entries">Array of strings representing the header data</param>
            ''' <remarks></remarks>
            Public Sub New(ByVal entries As String())
                ' entries must hold at least 18 items, in GetRawEntries order.
                ReDim Channel(16 - 1)
                Name = entries(0)
                Interval = Integer.Parse(entries(1))

                For i As Integer = 0 To 15
                    Channel(i) = New LogChannelHeader(entries(2 + i))
                Next
            End Sub

            Public Name As String
            Public Interval As UInteger
            Public Channel() As LogChannelHeader

        End Class

        ''' <summary> A class to represent one grouping (contiguous section of data)</summary>
        ''' <remarks>
        ''' </remarks>
        Public Class GasMonLogSection
            ''' <summary> Header applicable to whole section </summary>
            Public Header As GasMonLogHeader

            ''' <summary> Raw logs in this section </summary>
            Public RawLogs As New List(Of LogData)

            ''' <summary> Constructor </summary>
            ''' <param name="hdr">Header this section pertains to</param>
            ''' <remarks></remarks>
            Public Sub New(ByVal hdr As GasMonLogHeader)
                Header = hdr
            End Sub

            ''' <summary> Gets the earliest item in the section </summary>
            ''' <value>Date/Time of the earliest item</value>
            ''' <remarks></remarks>
            Public ReadOnly Property Earliest() As DateTime
                Get
                    ' Assumes evenly spaced logs: the last time minus Interval × (Count - 1). For
                    ' example, 5 logs at interval 60 with the last at second 1000 give 760. Throws
                    ' on an empty section.
                    Return RawLogs.Last.DateTime.AddSeconds(-1 * (CLng(Header.Interval) * (RawLogs.Count - 1)))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' A block is 64 packets of 17 bytes (1088 bytes), followed by one checksum byte at offset
        ''' 1088.
        ''' </summary>
        Public Class LogDataBlock
            Private RawBytes() As Byte
            Public Packets(64 - 1) As LogData
            Public Checksum As Byte

            Public Sub New()
            End Sub

            Public Sub New(ByVal bytes() As Byte)
                RawBytes = bytes
                For i As Integer = 0 To 63
                    Packets(i) = New LogData(CropArray(bytes, i * LogData.Size, LogData.Size))
                Next i
                Checksum = bytes(64 * LogData.Size)
            End Sub

            ''' <summary>
            ''' Checks against the last raw byte, using the same XOR-from-&amp;HAA rule as the
            ''' configuration data.
            ''' </summary>
            Public Function Validate() As Boolean
                Dim csum As Byte = &HAA
                Dim actCsum As Byte = RawBytes.Last()
                For i As Integer = 0 To RawBytes.Count() - 2
                    csum = csum Xor RawBytes(i)
                Next
                Return csum = actCsum
            End Function

        End Class

        Private WorkingHeader As GasMonLogHeader
        Private WorkingSection As GasMonLogSection
        Private Sections As New List(Of GasMonLogSection)

        ''' <summary> Shortcuts to the GasMonitor Comms Object </summary>
        Private ReadOnly Property GMComms() As GasMonitorComms
            Get
                Return DirectCast(Parent, GasMonitor).GMComms
            End Get
        End Property

        ''' <summary> Constructor </summary>
        ''' <param name="par">Parent GasMonitor</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal par As Device)
            MyBase.New(par)
            CurrentThread = Nothing   ''Initialise - nothing to report back to
            AbortRead = False
        End Sub

        ''' <summary> Clear readings from the logger </summary>
        ''' <returns>True if successful otherwise False</returns>
        ''' <remarks>Not making use of return value</remarks>
        Public Function Clear() As Boolean
            Return GMComms.Command(IMessage.Command.LogClear, Nothing, 1)
        End Function

        ''' <summary> Generates the Header for the logs</summary>
        ''' <remarks></remarks>
        Private Sub GenerateLogHeader()
            ' Built from the configuration and calibration already in memory, not read from the
            ' panel. A channel counts as enabled only when its Flag is 0.
            Dim gm As GasMonitor = DirectCast(Parent, GasMonitor)
            WorkingHeader = New GasMonLogHeader
            WorkingHeader.Name = gm.GasMonitorConfiguration.Data.SystemData.Name
            WorkingHeader.Interval = gm.GasMonitorConfiguration.Data.SystemData.LogPeriod

            For i As Integer = 0 To 15
                Dim chan As ChData = gm.GasMonitorConfiguration.Data.ChannelData(i)
                Dim hdr As New LogChannelHeader

                hdr.Enabled = If(chan.Flag = &H0, True, False)
                hdr.Name = chan.Name
                hdr.Unit = chan.Unit

                hdr.Gain = gm.GasMonitorConfiguration.Cal.Gain(i)
                hdr.Zero = gm.GasMonitorConfiguration.Cal.Zero(i)

                WorkingHeader.Channel(i) = hdr
            Next i

            ' Progress 0 carries the header, 1 carries each validated block's packets, and 2 marks
            ' the end of the read.
            CurrentThread?.ReportProgress(0, WorkingHeader)
        End Sub

        Public Overrides Function ReadFromDevice() As Boolean
            Dim readComplete As Boolean = False
            Dim readAttempts As Integer = 0
            Dim block As LogDataBlock
            Dim sectionPacketCount As Integer = 0
            Dim packetCount As Integer = 0

            AbortRead = False
            If GMComms.Command(IMessage.Command.Access, Parent.ModbusAddress) = False Then Return False

            GenerateLogHeader()

            Sections.Clear()
            WorkingSection = New GasMonLogSection(WorkingHeader)
            Sections.Add(WorkingSection)

            ' No path in this method releases the lock; RemoveLock clears it.
            GMComms.SetLock(GasMonMaster.Lock.LogRead)
            Sleep(500)
            If GMComms.Command(IMessage.Command.LogRead, Nothing, 1) = False Then Return False
            ' Returns True with no sections flushed.
            If GMComms.Response.FunctionSuccess = False Then Return True
            Do
                If AbortRead Then
                    readComplete = True
                    Exit Do
                End If
                ''Send the command, get the response back
                ''If response is good
                block = New LogDataBlock(GMComms.ResultData())
                ' Each pass parses the result of the latest command, so after a bad block it
                ' parses whatever the retry command returned.
                If block.Validate() = True Then
                    CurrentThread?.ReportProgress(1, block.Packets)
                    ' Packets of type Empty, or of any type not listed, are skipped.
                    For Each packet As LogData In block.Packets
                        Select Case packet.Type
                            ' End of log stops the read at once. Packets after it in the block are
                            ' dropped and no further command is sent.
                            Case LogData.LogType.EOL
                                readComplete = True
                                Exit Do
                            ' The section-end packet stays in the closing section, and the next
                            ' section reuses the same header.
                            Case LogData.LogType.SectionEnd

                                ''Store away what we have so far:
                                WorkingSection.RawLogs.Add(packet)

                                ' start a new section
                                WorkingSection = New GasMonLogSection(WorkingHeader)
                                Sections.Add(WorkingSection)
                                sectionPacketCount = 0
                            Case LogData.LogType.ChannelData

                                WorkingSection.RawLogs.Add(packet)

                                sectionPacketCount += 1
                                packetCount += 1
                        End Select
                    Next packet
                    ' Only consecutive bad blocks are counted.
                    readAttempts = 0
                    If GMComms.Command(IMessage.Command.LogAcknowledge, Nothing, 1) = False Then Return False
                Else
                    readAttempts += 1
                    ' On the third bad block in a row, command 81 is sent and the read ends with
                    ' readComplete False.
                    If readAttempts >= 3 Then
                        ''Rather than throw an exception Im going to restart logging from the next entry to 
                        ''  avoid possibleInvalidOperationException caused by GMComms.Close
                        If GMComms.Command(IMessage.Command.LogAbort, Nothing, 1) = False Then
                            Return False
                        Else
                            Exit Do
                        End If

                    Else
                        ''This command requests the last attempt at retrieving the last single data packet for this attempt
                        ''If this fails the logging ends - not much we can do here...
                        If GMComms.Command(IMessage.Command.LogChecksumFail, Nothing, 1) = False Then Return False
                    End If
                End If
            Loop

            CurrentThread?.ReportProgress(2, Nothing)

            ' And rather than AndAlso, so logs are flushed even when readComplete is False.
            Return FlushLogs() And readComplete

        End Function

        Private Function FlushLogs() As Boolean
            Dim retVal As Boolean = True
            For Each section As GasMonLogSection In Sections
                ' Empty sections are skipped before Earliest is read, because Earliest throws on
                ' them.
                If section.RawLogs.Count() = 0 Then Continue For

                Dim allLogText As New StringBuilder
                Dim rawEntries As New List(Of String)
                For Each entry As String In section.Header.GetRawEntries()
                    rawEntries.Add(entry)
                Next
                For Each rawLog As LogData In section.RawLogs
                    rawEntries.Add(String.Join(Of Byte)(",", rawLog.RawBytes))
                Next rawLog

                ' A section already stored for this serial, start time and entries (header and points) is
                ' not written again, so repeated downloads do not duplicate it.
                If DBComms.LogsExist(DeviceType.GasMonitor, Parent.Serial, CalcSecs(section.Earliest), 1, rawEntries.Count) = True Then
                Else
                    CreateNewLogEntry()

                    Dim logEntries As New List(Of List(Of DatabaseComms.ReadWriteObject))

                    ''fill fields in LogData
                    For Each entry As String In rawEntries
                        Dim data As New List(Of DatabaseComms.ReadWriteObject)
                        data.Add(New DatabaseComms.ReadWriteObject("LogKey", DBKey, DatabaseComms.ReadWriteObject.FieldType.NumField))
                        data.Add(New DatabaseComms.ReadWriteObject("Raw", entry, DatabaseComms.ReadWriteObject.FieldType.StringField))
                        allLogText.Append(entry)
                        logEntries.Add(data)
                    Next

                    If DBComms.WriteMultiValuesToTable("LogData", logEntries) <> DatabaseComms.DatabaseResult.Success Then Return False

                    ' The check value covers all entries joined with no separator, as ASCII.
                    Dim logTextBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(allLogText.ToString())
                    Dim fields As New List(Of DatabaseComms.ReadWriteObject)
                    fields.Add(New DatabaseComms.ReadWriteObject("Verify", GetCRC(logTextBytes), DatabaseComms.ReadWriteObject.FieldType.NumField))
                    fields.Add(New DatabaseComms.ReadWriteObject("FirstLog", CalcSecs(section.Earliest), DatabaseComms.ReadWriteObject.FieldType.NumField))
                    If DBComms.WriteValuesToTable("Logs", fields, DBKey, False, "ID") <> DatabaseComms.DatabaseResult.Success Then Return False
                End If

            Next section

            Return retVal
        End Function

        ''' <summary>
        ''' Creates the Logs row that the section's entries are keyed to.
        ''' </summary>
        Private Function CreateNewLogEntry() As Boolean
            Dim retVal As Boolean = False
            Dim fields As New List(Of DatabaseComms.ReadWriteObject)

            fields.Add(New DatabaseComms.ReadWriteObject("DeviceType", CInt(DeviceType.GasMonitor), DatabaseComms.ReadWriteObject.FieldType.NumField))
            fields.Add(New DatabaseComms.ReadWriteObject("DeviceSerial", Parent.Serial, DatabaseComms.ReadWriteObject.FieldType.StringField))
            fields.Add(New DatabaseComms.ReadWriteObject("DeviceUnit", "", DatabaseComms.ReadWriteObject.FieldType.StringField))
            fields.Add(New DatabaseComms.ReadWriteObject("RetrieveTime", CalcSecs(Date.Now), DatabaseComms.ReadWriteObject.FieldType.NumField))
            fields.Add(New DatabaseComms.ReadWriteObject("[Type]", 1, DatabaseComms.ReadWriteObject.FieldType.NumField))
            DBComms.WriteValuesToTable("Logs", fields, DBKey, True, "ID")
            Return retVal
        End Function

        ''' <summary> Restores the bus to a usable state </summary>
        Public Sub RemoveLock()
            GMComms.SetLock(GasMonMaster.Lock.None)    ' Removes the lock but does not restart the communication mechanism
        End Sub

    End Class

End Class
