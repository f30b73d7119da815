Imports System.IO
Imports System.Reflection
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Setups and copies through the program's own dialogs and pages: a new setup made by dlgCreating
''' opening its Configuration page, copies saved by the page to the database and to a file and
''' opened again, a saved copy loaded into the page (a vote file refused), the Vortex
''' configuration printed as text, the GasMonitor report. Each test has its own user database file.
''' </summary>
<Collection("AppGlobals")>
Public Class SetupTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own GUID-named temp folder, so every test's user database file is
    ''' separate.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "pps-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1200, 800)}

    ''' <summary>
    ''' UserDatabase is a non-public shared property of AppGlobals, reached by reflection so the
    ''' dialogs use a database on this test's file.
    ''' </summary>
    Private Shared ReadOnly UserDatabase As PropertyInfo = GetType(AppGlobals).GetProperty("UserDatabase", BindingFlags.NonPublic Or BindingFlags.Static)

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
        ' The dialogs' user database, as the main window opens it (Main.GetDatabaseComms)
        UserDatabase.SetValue(Nothing, New PanelUserDatabaseComms(UserDatabaseComms.UserDatabasePath))
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
        ' The shared database property and ActiveDevice are cleared before the folder is deleted,
        ' so no later test in the collection is left holding this test's file.
        UserDatabase.SetValue(Nothing, Nothing)
        AppGlobals.ActiveDevice = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary> The Configuration page (the main window's, for the active device) shown for dev </summary>
    Private Function Open(Of T As {Page, New})(dev As Device) As T
        ' The page is docked into the shown host and ActiveDevice is set before SetDevice and
        ' Init, as for the main window. The call returns after WaitFor over every ConfigPage
        ' inside being enabled, so callers can edit or write at once.
        Dim page As New T() With {.Dock = DockStyle.Fill}
        AppGlobals.ActiveDevice = dev
        Host.Controls.Add(page)
        page.SetDevice(dev)
        page.Init()
        WaitFor(Function() FindAll(Of ConfigPage)(page).All(Function(p) p.Enabled))
        Return page
    End Function

    <Theory>
    <InlineData(DeviceType.GasMonitor, GetType(GasMonitor), GetType(PanelsPro.pgGasMonitorConfiguration))>
    <InlineData(DeviceType.Vortex, GetType(Vortex), GetType(PanelsPro.pgVortexConfiguration))>
    <InlineData(DeviceType.GasmasterII, GetType(GasmasterII), GetType(PanelsPro.pgGasmasterConfiguration))>
    <InlineData(DeviceType.GasmasterIII, GetType(GasmasterIII), GetType(PanelsPro.pgGasmasterConfiguration))>
    Public Sub NewSetupIsCreatedInTheDatabaseAndItsConfigurationPageOpens(type As DeviceType, deviceClass As Type, pageClass As Type)
        Dim dev As Device
        Using wait As New PanelsPro.dlgCreating(type, "Test A")
            wait.ShowDialog()
            dev = wait.Device
        End Using
        Assert.IsType(deviceClass, dev)
        Assert.True(dev.IsVirtual)
        ' A nonzero DeviceKey is the sign that the new setup was given a key when dlgCreating made
        ' it.
        Assert.NotEqual(0, dev.DeviceKey)

        Dim page = Open(Of PanelsPro.pgConfiguration)(dev)
        ' Exactly one hosted ConfigPage must be of the family's class; GasmasterII and
        ' GasmasterIII both expect pgGasmasterConfiguration.
        Assert.Single(FindAll(Of ConfigPage)(page), Function(p) p.GetType() Is pageClass)
    End Sub

    ''' <summary> The name of the first channel of any family </summary>
    Private Shared Property FirstName(dev As Device) As String
        Get
            ' Each family keeps its first channel's name somewhere else: the GasMonitor's channel
            ' 0 Name, the Vortex's detector 1 Identity (detector data is used from index 1), or
            ' the Gasmaster's channel 0 GasName.
            If TypeOf dev Is GasMonitor Then Return DirectCast(dev, GasMonitor).GasMonitorConfiguration.Data.ChannelData(0).Name
            If TypeOf dev Is Vortex Then Return DirectCast(dev, Vortex).VortexConfiguration.DetectorData(1).Identity
            ' Any device that is neither a GasMonitor nor a Vortex is cast to Gasmaster, so the
            ' cast fails for a type outside these families.
            Return DirectCast(dev, Gasmaster).GasmasterConfiguration.ChannelData(0).GasName
        End Get
        Set(value As String)
            If TypeOf dev Is GasMonitor Then
                DirectCast(dev, GasMonitor).GasMonitorConfiguration.Data.ChannelData(0).Name = value
            ElseIf TypeOf dev Is Vortex Then
                DirectCast(dev, Vortex).VortexConfiguration.DetectorData(1).Identity = value
            Else
                DirectCast(dev, Gasmaster).GasmasterConfiguration.ChannelData(0).GasName = value
            End If
        End Set
    End Property

    <Theory>
    <InlineData(GetType(GasMonitor))>
    <InlineData(GetType(Vortex))>
    <InlineData(GetType(GasmasterII))>
    <InlineData(GetType(GasmasterIII))>
    Public Sub CopySavedByThePageOpensAgainFromTheDatabaseAndFromItsFile(deviceClass As Type)
        ' DeviceFactory has more than one GetDevice; the single generic one taking only a String
        ' setup name is picked, so the Theory's Type can be its type argument.
        Dim factory = GetType(DeviceFactory).GetMethods().Single(Function(m) m.Name = "GetDevice" AndAlso m.IsGenericMethod AndAlso
                                                                    m.GetParameters().Length = 1 AndAlso m.GetParameters()(0).ParameterType Is GetType(String))
        Dim source = DirectCast(factory.MakeGenericMethod(deviceClass).Invoke(New DeviceFactory(), {"Source"}), Device)
        ' "Boiler" is set and written to the database before the page opens, which gives both
        ' copies a known value to check.
        FirstName(source) = "Boiler"
        Assert.True(source.Configuration.WriteToDatabase())
        Dim page = FindAll(Of ConfigPage)(Open(Of PanelsPro.pgConfiguration)(source)).Single()
        Dim file = Path.Combine(WorkDir, "copy.ppxml")
        ' The same page makes both copies, "Copy" in the database and copy.ppxml on disk.
        Assert.True(page.WriteCopyToDatabase("Copy"))
        Assert.True(page.WriteCopyToXML(file))

        Dim fromDatabase As Device = Nothing
        Using dlg As New dlgOpenSetup() With {.Factory = New PanelFactory()}
            WithModals(Sub() dlg.ShowDialog(),
                       Function(f)
                           ' Any modal form that is not the open dialog fails the test, and that
                           ' form's label text becomes the failure message.
                           If f IsNot dlg Then Throw New Xunit.Sdk.XunitException(String.Join(" ", FindAll(Of Windows.Forms.Label)(f).Select(Function(l) l.Text)))
                           Dim list = FindAll(Of Windows.Forms.ListView)(f).Single()
                           list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Copy").Selected = True
                           Dim open = FindAll(Of Renriren.Controls.Button)(f).Single(Function(b) b.Identifier = "Open")
                           ' The Open click is queued with BeginInvoke, so it runs from the
                           ' dialog's message loop after the callback has returned True.
                           f.BeginInvoke(New Action(AddressOf open.PerformClick))
                           Return True
                       End Function)
            fromDatabase = dlg.Device
        End Using
        Dim fromFile As Device = Nothing
        Using dlg As New dlgOpenSetup() With {.Factory = New PanelFactory()}
            ' OpenFile is private and is invoked directly, so the file is loaded into dlg.Device
            ' without a file picker.
            GetType(dlgOpenSetup).GetMethod("OpenFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {file})
            fromFile = dlg.Device
        End Using
        For Each copy In {fromDatabase, fromFile}
            Assert.IsType(deviceClass, copy)
            Assert.Equal("Boiler", FirstName(copy))
        Next

        ' Written, the setup opened from the file is stored under the file's name
        Dim filePage = FindAll(Of ConfigPage)(Open(Of PanelsPro.pgConfiguration)(fromFile)).Single()
        ' The first text box showing "Boiler" is taken as the first channel's name, and renaming
        ' it gives the page a change to write.
        FindAll(Of Windows.Forms.TextBox)(filePage).First(Function(t) t.Text = "Boiler").Text = "Tank"
        Assert.Equal("Completed", WriteThrough(filePage))
        WaitFor(Function() filePage.Enabled)
        ' The setup loaded by the name "copy" (the file's name without its extension) must hold
        ' "Tank", so the write from the file went to a setup under that name.
        Assert.Equal("Tank", FirstName(DirectCast(factory.MakeGenericMethod(deviceClass).Invoke(New DeviceFactory(), {"copy"}), Device)))
    End Sub

    ''' <summary> Loads as the page's Open button does </summary>
    Private Class LoadingPage
        Inherits PanelsPro.pgConfiguration
        ''' <summary>
        ''' btnLoad_Click is exposed here so the test runs the page's own load path without clicking
        ''' the button.
        ''' </summary>
        Public Sub Load()
            btnLoad_Click(Me, EventArgs.Empty)
        End Sub
    End Class

    <Fact>
    Public Sub SavedCopyLoadsIntoThePageAndAVoteFileIsRefused()
        Dim source = New DeviceFactory().GetDevice(Of Vortex)("Source")
        source.VortexConfiguration.DetectorData(1).Identity = "Loaded"
        Dim configFile = Path.Combine(WorkDir, "config.ppxml"), voteFile = Path.Combine(WorkDir, "votes.ppxml")
        Assert.True(source.Configuration.WriteToXML(configFile))
        ' A vote file with the same extension is the file the page has to refuse.
        Assert.True(New PanelsPro.VoteModel(source).WriteToXML(voteFile))
        Dim page = Open(Of LoadingPage)(New DeviceFactory().GetDevice(Of Vortex)("Target"))
        ' txtName1 inside the QuadChannelConfig with Index 1 is detector 1's name box, where
        ' "Loaded" must appear.
        Dim name = FindAll(Of PanelsPro.QuadChannelConfig)(page).Single(Function(q) q.Index = 1).Controls.Find("txtName1", True).Single()

        Dim message As String = Nothing
        ' The vote file is tried first, so the refusal is seen while the name still holds its
        ' default "Detector"; the configuration file then loads.
        For Each file In {voteFile, configFile}
            WithModals(AddressOf page.Load,
                       Function(f)
                           ' The open dialog gets the file through its private OpenFile. Any other
                           ' modal form is taken as the message, so its labels are kept and it is
                           ' closed with OK.
                           If TypeOf f Is dlgOpenSetup Then
                               GetType(dlgOpenSetup).GetMethod("OpenFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {file})
                           Else
                               message = String.Join(" ", FindAll(Of Windows.Forms.Label)(f).Select(Function(l) l.Text))
                               f.DialogResult = DialogResult.OK
                           End If
                           Return True
                       End Function)
            If file = voteFile Then
                Assert.Contains("vote data, not configuration data", message)
                Assert.Equal("Detector", name.Text)
            End If
        Next
        Assert.Equal("Loaded", name.Text)
        ' The load only fills the page: IsChanged stays set, so the values still have to be
        ' written.
        Assert.True(FindAll(Of ConfigPage)(page).Single().IsChanged)
        ' A file loaded into a page is not made a setup.
        Assert.False(New UserDatabaseComms().ExistsInDatabase("config", DeviceType.Vortex, 0))
        Assert.False(New UserDatabaseComms().ExistsInDatabase("votes", DeviceType.Vortex, 0))
    End Sub

    <Fact>
    Public Sub VortexSetupPrintsItsConfigurationAsText()
        Dim setup = New DeviceFactory().GetDevice(Of Vortex)("Test A")
        setup.VortexConfiguration.DetectorData(1).Identity = "Boiler"
        Dim page = FindAll(Of ConfigPage)(Open(Of PanelsPro.pgConfiguration)(setup)).Single()
        Dim text As String = Nothing
        ' PrintConfig shows a modal form with a single TextBox; the callback takes its text and
        ' closes the form.
        WithModals(Sub() page.PrintConfig(),
                   Function(f)
                       text = FindAll(Of Windows.Forms.TextBox)(f).Single().Text
                       f.Close()
                       Return True
                   End Function)
        Assert.Contains("Detector configuration for Channel 1", text)
        Assert.Matches("Name\s+Boiler", text)
        ' The module count is read from the setup itself, so the line is checked against whatever
        ' count a new Vortex setup has.
        Assert.Contains(setup.VortexConfiguration.NumberOfInputModules & " Quad Channel Modules", text)
    End Sub

    <Fact>
    Public Sub GasMonitorReportShowsItsSectionsOnTheReportsPage()
        Dim setup = New DeviceFactory().GetDevice(Of GasMonitor)("Plant room")
        ' Relay(5) is zero-based and is listed in the report as "Relay #6"; LogPeriod appears in
        ' the report under the name LogInterval.
        setup.GasMonitorConfiguration.Data.SystemData.LogPeriod = 120
        setup.GasMonitorConfiguration.Data.SystemData.Relay(5).VoteNum = 3
        Dim page = Open(Of PanelsPro.pgReports)(setup)

        Dim rows = FindAll(Of Windows.Forms.ListView)(page).Single().Items.Cast(Of ListViewItem)().ToList()
        ' Rows with a single subitem, only the text, are section headings, and the three must come
        ' in this order.
        Assert.Equal({"Configuration", "Relays", "Calibration"}, rows.Where(Function(r) r.SubItems.Count = 1).Select(Function(r) r.Text))
        Assert.Equal("120", rows.Single(Function(r) r.Text = "LogInterval").SubItems(1).Text)
        Assert.Contains("Votes: 3", rows.Single(Function(r) r.Text = "Relay #6").SubItems(1).Text)
        ' A new GasMonitor setup must list 16 channel rows.
        Assert.Equal(16, rows.Where(Function(r) r.Text.StartsWith("Channel #")).Count())
    End Sub

End Class
