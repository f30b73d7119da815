Imports System.IO
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' The Configuration page of each family against the panel stand-in: read when it opens, edited,
''' written through its own write path (WriteToActive and its progress dialog) and read back; the
''' sections a write sends; a write the panel refuses. Each test has its own user database file.
''' </summary>
<Collection("AppGlobals")>
Public Class ConfigurationTests
    Implements IDisposable

    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppc-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1200, 800)}

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
        AppGlobals.ActiveDevice = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary> The page for dev (the active device, as the main window makes it), shown, once it has filled its sections </summary>
    Private Function Open(Of T As {ConfigPage, New})(dev As Device) As T
        Assert.NotNull(dev)
        Dim page As New T()
        AppGlobals.ActiveDevice = dev
        Host.Controls.Add(page)
        page.SetDevice(dev)
        page.Init()
        WaitFor(Function() page.Enabled)
        Return page
    End Function

    <Fact>
    Public Sub GasMonitorChannelWrittenReadsBackFromThePanel()
        Using panel As New SimulatedPanel("gasmonitor")
            Dim page = Open(Of PanelsPro.pgGasMonitorConfiguration)(panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600))
            Dim channels = page.Controls.OfType(Of PanelsPro.confGasMonitorChannels)().Single()
            Assert.Equal("CH4", Find(Of Windows.Forms.TextBox)(channels, "txtName").Text)
            Find(Of Windows.Forms.TextBox)(channels, "txtName").Text = "NH3"
            Find(Of Windows.Forms.NumericUpDown)(channels, "nudThresh1").Value = 15

            Assert.Equal("Completed", WriteThrough(page))
            WaitFor(Function() page.Enabled)
            Dim again = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600).GasMonitorConfiguration.Data.ChannelData(0)
            Assert.Equal("NH3", again.Name)
            Assert.Equal(15.0F, again.Alarms.Level(0).Threshold)
        End Using
    End Sub

    <Fact>
    Public Sub VortexDetectorWrittenReadsBackAndThePageShowsIt()
        Using panel As New SimulatedPanel("vortex 5")
            ' Detector 1 measures in no unit, which the page keeps when it writes the detectors.
            Dim vx = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            vx.VortexConfiguration.DetectorData(1).Unit = VortexEnums.VortexUnitType.None
            Assert.True(vx.Configuration.WriteToDevice(New List(Of Integer) From {Vortex.ConfigurationData.SectionID.Detectors}))
            Dim page = Open(Of PanelsPro.pgVortexConfiguration)(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600))
            Dim alarm = Find(Of Windows.Forms.NumericUpDown)(Module1(page), "nudAlarmOne1")
            Find(Of Windows.Forms.TextBox)(Module1(page), "txtName1").Text = "Kitchen"
            alarm.Value = 25

            Assert.Equal("Completed", WriteThrough(page))
            ' The page fills again from the device: the level is shown as written, not cut to 0.
            Assert.Equal(25D, alarm.Value)
            Dim again = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).VortexConfiguration.DetectorData(1)
            Assert.Equal("Kitchen", again.Identity)
            Assert.Equal(25.0F, again.Alarm1LevelF)
            Assert.Equal(VortexEnums.VortexUnitType.None, again.Unit)
        End Using
    End Sub

    <Fact>
    Public Sub GasmasterWritesTheLanguageChosenAndTheChannel()
        Dim key As Object = 0
        Assert.Equal(DatabaseComms.DatabaseResult.Success, New UserDatabaseComms().WriteValuesToTable("GasmasterLanguage", New List(Of DatabaseComms.ReadWriteObject) From {
            New DatabaseComms.ReadWriteObject("Name", "Deutsch", DatabaseComms.ReadWriteObject.FieldType.StringField),
            New DatabaseComms.ReadWriteObject("DeviceType", 0, DatabaseComms.ReadWriteObject.FieldType.NumField)}, key, True, "ID"))
        Using panel As New SimulatedPanel("gasmaster2 1")
            Dim page = Open(Of PanelsPro.pgGasmasterConfiguration)(panel.Factory().GetDevice(Of GasmasterII)(panel.Port, 1, 9600))
            Dim language = Find(Of Windows.Forms.ComboBox)(page, "cmbLanguage")
            ' The panel's language is shown by its name
            Assert.Equal("English", language.Text)
            language.SelectedIndex = language.FindStringExact("Deutsch")
            Find(Of Windows.Forms.TextBox)(page, "txtName1").Text = "Methane"

            Assert.Equal("Completed", WriteThrough(page))
            WaitFor(Function() page.Enabled)
            Dim again = panel.Factory().GetDevice(Of GasmasterII)(panel.Port, 1, 9600)
            Assert.Equal("Deutsch", again.Language.Name)
            Assert.Equal("Methane", again.GasmasterConfiguration.ChannelData(0).GasName)
        End Using
    End Sub

    ''' <summary> Shows the section IDs the page's last write sent </summary>
    Private Class VortexPage
        Inherits PanelsPro.pgVortexConfiguration
        Public ReadOnly Property Written As List(Of Integer)
            Get
                Return Sections
            End Get
        End Property
    End Class

    <Fact>
    Public Sub OnlyTheChangedSectionIsWrittenAndAVirtualSetupIsSavedToTheDatabase()
        Dim page = Open(Of VortexPage)(New DeviceFactory().GetDevice(Of Vortex)("Test A"))
        Find(Of Windows.Forms.TextBox)(Module1(page), "txtName1").Text = "Boiler"

        Assert.Equal("Completed", WriteThrough(page))
        Assert.Equal(New Integer() {Vortex.ConfigurationData.SectionID.Detectors}, page.Written)
        Assert.False(page.IsChanged)
        Assert.Equal("Boiler", New DeviceFactory().GetDevice(Of Vortex)("Test A").VortexConfiguration.DetectorData(1).Identity)
    End Sub

    <Fact>
    Public Sub WriteRefusedByABusyPanelIsReportedFailed()
        Using panel As New SimulatedPanel("vortex 5")
            Dim page = Open(Of PanelsPro.pgVortexConfiguration)(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600))
            Find(Of Windows.Forms.TextBox)(Module1(page), "txtName1").Text = "Kitchen"
            ' Another update is under way on the panel, so its status refuses this one.
            Assert.True(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).Write(32, 1))

            Assert.Equal("Failed", WriteThrough(page))
            Assert.Equal("Det 1", panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).VortexConfiguration.DetectorData(1).Identity)
        End Using
    End Sub

    Private Shared Function Module1(page As Control) As PanelsPro.QuadChannelConfig
        Return FindAll(Of PanelsPro.QuadChannelConfig)(page).Single(Function(q) q.Index = 1)
    End Function

End Class

''' <summary> Finds a page's controls and answers the windows it opens, as a user would </summary>
Friend Module ConfigPageDriver

    Friend Function FindAll(Of T As Control)(root As Control) As IEnumerable(Of T)
        Dim found As New List(Of T)
        For Each c As Control In root.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function

    Friend Function Find(Of T As Control)(root As Control, name As String) As T
        Return FindAll(Of T)(root).First(Function(c) c.Name = name)
    End Function

    ''' <summary> Lets the page's workers and timers run until done holds (30 s at most) </summary>
    Friend Sub WaitFor(done As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        Do Until done()
            Assert.True(watch.ElapsedMilliseconds < 30000, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs body while each modal window it opens is passed to answer, again and again until answer
    ''' returns True (it has closed the window). A window answer throws at is closed, and the
    ''' exception is thrown once body has returned.
    ''' </summary>
    Friend Sub WithModals(body As Action, answer As Func(Of Form, Boolean))
        Dim done As New HashSet(Of Form)
        Dim failure As Exception = Nothing
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                           If Not f.Modal OrElse Not f.Visible OrElse done.Contains(f) Then Continue For
                                           Try
                                               If answer(f) Then done.Add(f)
                                           Catch ex As Exception
                                               failure = If(failure, ex)
                                               done.Add(f)
                                               f.Close()
                                           End Try
                                       Next
                                   End Sub
            timer.Start()
            body()
        End Using
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary> Writes the page through WriteToActive; the progress dialog's last line once it may be closed </summary>
    Friend Function WriteThrough(page As ConfigPage) As String
        Dim result As String = Nothing
        WithModals(Sub() page.WriteToActive(),
                   Function(f)
                       Dim ok = FindAll(Of Windows.Forms.Button)(f).FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK)
                       If TypeOf f IsNot dlgProgress OrElse ok Is Nothing OrElse Not ok.Enabled Then Return False
                       Dim lines = FindAll(Of Windows.Forms.ListBox)(f).Single().Items
                       result = CStr(lines(lines.Count - 1))
                       ok.PerformClick()
                       Return True
                   End Function)
        Return result
    End Function

End Module
