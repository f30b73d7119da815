Imports System.Reflection
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' PanelsPro's start and its summary page. Windows Forms needs a display: run under xvfb-run.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainFormComesUpThroughTheApplicationStartWithItsSideBar()
        ' My.MyApplication is the startup object; OnCreateMainForm names the main form.
        Dim appType = GetType(PanelsPro.Main).Assembly.GetType("PanelsPro.My.MyApplication")
        ' MyApplication is created by reflection and OnCreateMainForm is called directly, so the
        ' main form is built as at start-up without running the application's message loop.
        Dim app = Activator.CreateInstance(appType)
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim mainForm = appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)

        Using main = Assert.IsType(Of PanelsPro.Main)(mainForm)
            main.Show()
            ' DoEvents lets the shown form process its queued messages before its state is
            ' checked.
            Application.DoEvents()
            Assert.True(main.Visible)
            Dim bar = main.Controls.OfType(Of SideBar)().Single()
            Assert.IsType(Of PanelsPro.pgLogging)(bar.btnEventLogging.Page)
            Assert.IsType(Of PanelsPro.pgServicing)(bar.btnService.Page)
            Assert.IsType(Of PanelsPro.pgReports)(bar.btnReports.Page)

            ' A page given to a side-bar button is shown when the button is clicked.
            bar.btnService.PerformClick()
            ' Shown means both that the page is visible and that it has been given a parent.
            Assert.True(bar.btnService.Page.Visible AndAlso bar.btnService.Page.Parent IsNot Nothing)
            Assert.True(bar.btnService.Selected)
            main.Close()
        End Using
        ' MainForm is a shared AppGlobals value, so it is cleared to keep later tests from
        ' reaching the closed form.
        AppGlobals.MainForm = Nothing
    End Sub

    <Theory>
    <InlineData(GetType(GasMonitor), GetType(PanelsPro.sumGasMonitor))>
    <InlineData(GetType(Vortex), GetType(PanelsPro.sumVortex))>
    <InlineData(GetType(GasmasterII), GetType(PanelsPro.sumGasmaster))>
    <InlineData(GetType(GasmasterIII), GetType(PanelsPro.sumGasmaster))>
    Public Sub SummaryHostsThePageOfTheDeviceFamily(deviceType As Type, pageType As Type)
        Using page As New PanelsPro.pgSummary()
            ' A device from its parameterless constructor is enough, because the summary's child
            ' page is chosen from the device's type.
            page.SetDevice(DirectCast(Activator.CreateInstance(deviceType), Device))
            Assert.IsType(pageType, page.Summary)
            ' The summary is looked for among the children of the page's direct children, so it
            ' must sit exactly two levels down.
            Assert.Contains(page.Summary, page.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()))
        End Using
    End Sub

    <Fact>
    Public Sub GasMonitorSummaryTurnsToTheCardMimicWhileMimicIsTicked()
        Using page As New PanelsPro.pgSummary()
            page.SetDevice(New GasMonitor())
            ' The mimic tick box is the page's only Renriren CheckBox, and it must be visible for
            ' a GasMonitor.
            Dim mimic = page.Controls.OfType(Of Renriren.Controls.CheckBox)().Single()
            Assert.True(mimic.Visible)

            ' Ticking and then unticking must swap Summary each way, so the page replaces its
            ' child on every change.
            mimic.Checked = True
            Assert.IsType(Of PanelsPro.sumGasMonitor_Mimic)(page.Summary)
            mimic.Checked = False
            Assert.IsType(Of PanelsPro.sumGasMonitor)(page.Summary)
        End Using
    End Sub

End Class
