Imports System.IO
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' The pages, dialogs and tool wizard of Pages/: opening a setup from the user database and from a
''' file, a section's changed state following its controls, the wizard moving on and back.
''' </summary>
<Collection("AppGlobals")>
Public Class PagesTests
    Implements IDisposable

    ''' <summary>
    ''' Every test instance gets a folder of its own under the temp path, so the database file it
    ''' makes never meets one from another test or another run.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "rcp-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts with an empty database. The
    ''' shared path and AppGlobals.UserDatabase both point at that one file, which the factory and
    ''' the dialog then use together.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(WorkDir)
        UserDatabaseComms.UserDatabasePath = Path.Combine(WorkDir, "user.sqlite")
        AppGlobals.UserDatabase = New PanelUserDatabaseComms(UserDatabaseComms.UserDatabasePath)
    End Sub

    ''' <summary>
    ''' The shared database is cleared before the folder is deleted, so the global state left for
    ''' the next test names no deleted file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        AppGlobals.UserDatabase = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    <Fact>
    Public Sub OpenSetupGivesTheDeviceSavedInTheDatabase()
        ' Creating the device through DeviceFactory stores a setup under that name. RefreshSetups
        ' must run before OpenSetup can find it by name and type.
        Call New DeviceFactory().GetDevice(Of GasMonitor)("Boiler house")
        Using dlg As New dlgOpenSetup(DeviceType.GasMonitor) With {.Factory = New PanelFactory()}
            dlg.RefreshSetups()
            Assert.True(dlg.OpenSetup("Boiler house", DeviceType.GasMonitor))
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
            Assert.IsType(Of GasMonitor)(dlg.Device)
            Assert.True(dlg.Device.IsVirtual)
            Assert.NotEqual(0, dlg.Device.DeviceKey)
        End Using
    End Sub

    <Fact>
    Public Sub OpenSetupGivesTheDeviceSavedInAFile()
        ' The XML copy sits in the test folder, so Dispose removes it with everything else.
        Dim file = Path.Combine(WorkDir, "copy.ppxml")
        Dim source = New DeviceFactory().GetDevice(Of GasMonitor)("Source")
        source.GasMonitorConfiguration.Data.ChannelData(2).Name = "CH4"
        Assert.True(source.Configuration.WriteToXML(file))

        ' No device type is given here. The result being a GasMonitor whose channel 2 is named CH4
        ' shows that both the family and the data come from the file.
        Using dlg As New dlgOpenSetup() With {.Factory = New PanelFactory()}
            Assert.True(dlg.OpenFile(file))
            Dim gm = Assert.IsType(Of GasMonitor)(dlg.Device)
            Assert.Equal("CH4", gm.GasMonitorConfiguration.Data.ChannelData(2).Name)
        End Using
    End Sub

    <Fact>
    Public Sub SectionIsChangedWhileAControlInsideIsEdited()
        Dim page As New ConfigPage()
        Dim section As New ConfigSection()
        Dim box As New Renriren.Controls.CheckBox()
        Dim inner As New System.Windows.Forms.Panel()
        inner.Controls.Add(box)
        section.Controls.Add(inner)
        page.Controls.Add(section)
        ' The box sits inside an ordinary Panel, one level below the section, so the section has
        ' to notice edits made by nested controls as well as direct children.
        page.CreateControl()
        Dim raised = 0
        AddHandler page.SectionsChanged, Sub(s, e) raised += 1

        ' InitValue sets the starting value without marking a change. Only the later Checked =
        ' True counts, and it raises SectionsChanged once.
        box.InitValue(False)
        Assert.False(section.IsChanged)
        box.Checked = True
        Assert.True(section.IsChanged)
        Assert.True(page.IsChanged)
        Assert.Equal(1, raised)

        ' Clearing the section clears the box and the page too. ForceChanged then marks the page
        ' changed with no control edited.
        section.IsChanged = False
        Assert.False(box.IsChanged)
        Assert.False(page.IsChanged)
        section.ForceChanged = True
        Assert.True(page.IsChanged)
    End Sub

    ''' <summary>
    ''' Makes the protected OnNextPage and OnCancel callable from the test, so the wizard can be
    ''' driven from inside a step, and counts how often Init runs.
    ''' </summary>
    Private Class StepPage
        Inherits ToolPage
        Public Inits As Integer
        Public Overrides Sub Init()
            Inits += 1
        End Sub
        Public Sub [Next]()
            OnNextPage()
        End Sub
        Public Sub Cancel()
            OnCancel()
        End Sub
    End Class

    <Fact>
    Public Sub ToolWizardMovesOnAndGoesBackToItsStart()
        Dim tabs As New TabControl()
        Dim tab As New TabPage()
        tabs.TabPages.Add(tab)
        Dim start As New ToolStart("ZeroPanel")
        Dim stepOne As New StepPage()
        Dim stepTwo As New StepPage()
        ' The wizard puts all three pages on the tab, hence three controls, and starts on the
        ' ToolStart.
        Dim wizard As New ToolContainer(Nothing, FeatureType.Zero, tabs, tab, New List(Of ToolPage) From {start, stepOne, stepTwo}, Nothing)
        Assert.Same(start, wizard.CurrentPage)
        Assert.Equal(3, tab.Controls.Count)
        Assert.Same(wizard, stepOne.Container)

        ' Leaving the start page locks tab changes until the wizard is back at its start.
        wizard.NextPage(start)
        Assert.Same(stepOne, wizard.CurrentPage)
        Assert.True(tabs.TabChangeLock)
        ' A Next raised by stepTwo while stepOne is current leaves the wizard where it is, so only
        ' the current page moves it on.
        stepTwo.Next()
        Assert.Same(stepOne, wizard.CurrentPage)

        ' Cancel from a step returns straight to the start and releases the tab lock.
        stepOne.Cancel()
        Assert.Same(start, wizard.CurrentPage)
        Assert.False(tabs.TabChangeLock)

        wizard.NextPage(start)
        stepOne.Next()
        Assert.Same(stepTwo, wizard.CurrentPage)
        ' stepOne has been entered on both passes, so Init runs each time a page is shown, not
        ' once.
        Assert.Equal(2, stepOne.Inits)
        ' Next on the last page returns to the start and hides the finished step.
        stepTwo.Next()
        Assert.Same(start, wizard.CurrentPage)
        Assert.False(stepTwo.Visible)
    End Sub

End Class
