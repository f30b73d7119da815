Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' The live view of a panel on the stand-in, through PanelsPro's own pages and dialogs: the Summary
''' lamps, the Status page texts, the Vortex and Gasmaster operating buttons and the service dates.
''' What reaches the panel is read back through a device of its own.
''' </summary>
<Collection("AppGlobals")>
Public Class LiveViewTests
    Implements IDisposable

    Private ReadOnly Host As New Form With {.Size = New Size(1100, 750)}

    Public Sub New()
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each page In Host.Controls.OfType(Of Page)().ToList()
            page.Deinit()
        Next
        Host.Dispose()
        AppGlobals.ActiveDevice = Nothing
    End Sub

    ''' <summary> page shown for dev, as the main window shows the active panel's page </summary>
    Private Function Show(Of T As {Page, New})(dev As Device) As T
        Assert.NotNull(dev)
        Dim page As New T With {.Dock = DockStyle.Fill}
        AppGlobals.ActiveDevice = dev
        page.SetDevice(dev)
        Host.Controls.Add(page)
        page.Init()
        Return page
    End Function

    ''' <summary> A lamp lit red (the alarm lamps are red when lit, grey when not) </summary>
    Private Shared Function Red(page As Control, name As String) As Boolean
        Dim img = TryCast(Find(Of Windows.Forms.PictureBox)(page, name).Image, Bitmap)
        If img Is Nothing Then Return False
        Dim c = img.GetPixel(img.Width \ 2, img.Height \ 2)
        Return c.A > 0 AndAlso c.R > 200 AndAlso c.G < 100
    End Function

    Private Shared Sub Click(page As Control, name As String)
        Find(Of Windows.Forms.Button)(page, name).PerformClick()
    End Sub

    <Theory>
    <InlineData("gasmonitor 25 5", GetType(GasMonitor), 0)>
    <InlineData("vortex 5 25 5", GetType(Vortex), 5)>
    <InlineData("gasmaster2 1 25 5", GetType(GasmasterII), 1)>
    Public Sub SummaryFlashesTheAlarmOfTheChannelAboveItsThreshold(panelArgs As String, deviceType As Type, address As Integer)
        Using panel As New SimulatedPanel(panelArgs)
            Dim getDevice = GetType(DeviceFactory).GetMethods().First(Function(m) m.Name = "GetDevice" AndAlso m.GetParameters().Length = 3)
            Dim dev = DirectCast(getDevice.MakeGenericMethod(deviceType).Invoke(panel.Factory(), {panel.Port, address, 9600}), Device)
            Dim page = Show(Of PanelsPro.pgSummary)(dev).Summary

            ' Channel 1 reads 25 (alarm 1 at 10 or 20), channel 2 reads 5: only channel 1's lamp lights.
            WaitFor(Function() Red(page, "imgA1C1"))
            Assert.False(Red(page, "imgA1C2"))
            Assert.StartsWith("25.0", Find(Of Windows.Forms.Label)(page, "lblReading1").Text)
            Assert.StartsWith("5.0", Find(Of Windows.Forms.Label)(page, "lblReading2").Text)
            ' The lamp flashes: it goes dark on the next flash tick.
            WaitFor(Function() Not Red(page, "imgA1C1"))
        End Using
    End Sub

    <Fact>
    Public Sub VortexButtonsReachThePanelAndTheRefreshShowsItsState()
        Dim levels = IO.Path.GetTempFileName()
        IO.File.WriteAllText(levels, "25 5")
        Try
            Using panel As New SimulatedPanel("vortex 5 @" & levels)
                Dim panelState = Function()
                                     Dim fresh = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
                                     Assert.True(fresh.GetMainOutput())
                                     Return fresh
                                 End Function
                Dim page = Show(Of PanelsPro.pgSummary)(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)).Summary

                Click(page, "chkInhibit2")
                Click(page, "chkSounderInhibit")
                Click(page, "chkFaultInhibit")
                WaitFor(Function() panelState().VortexOperational.Inhibit(2) <> 0)
                Dim vx = panelState()
                Assert.True(vx.VortexOperational.SounderInhibit)
                Assert.True(vx.VortexOperational.FaultInhibit)
                Assert.Contains(vx.GetStatusData(), Function(s) s.Category = StatusData.StatusCategory.Detector2Status AndAlso s.Bit = 8)

                ' Released elsewhere, the sounder inhibit shows released on the next refresh.
                Assert.True(vx.SetProcessState(FeatureType.SounderInhibit, 0))
                WaitFor(Function() Not Find(Of CheckButton)(page, "chkSounderInhibit").Checked)

                ' Accept / Reset starts the peaks again from the present readings.
                IO.File.WriteAllText(levels, "5 5")
                WaitFor(Function() panelState().VortexOperational.Value(1) < 100)
                Assert.Equal(250S, panelState().VortexOperational.MaxValue(1))
                Click(page, "btnAccept")
                WaitFor(Function() panelState().VortexOperational.MaxValue(1) < 100)
            End Using
        Finally
            IO.File.Delete(levels)
        End Try
    End Sub

    <Fact>
    Public Sub GasmasterInhibitAndAcceptReachThePanel()
        Using panel As New SimulatedPanel("gasmaster2 1 25")
            Dim page = Show(Of PanelsPro.pgSummary)(panel.Factory().GetDevice(Of GasmasterII)(panel.Port, 1, 9600)).Summary
            Dim other = panel.Factory().GetDevice(Of GasmasterII)(panel.Port, 1, 9600)

            Click(page, "chkInhibit1")
            WaitFor(Function() other.GetMainOutput() AndAlso other.GasmasterOperational.Warning1 = 1UI << GasmasterWarning1.Channel_1_Inhibited)
            Assert.Equal(Status.SystemInhibit, other.GetOverallStatus())

            Click(page, "btnAccept")
            Dim lastEvent As GasmasterEvent = Nothing
            Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True}
            AddHandler worker.ProgressChanged, Sub(s, e) If e.ProgressPercentage = 0 Then lastEvent = DirectCast(e.UserState, GasmasterEvent)
            WaitFor(Function() DirectCast(other.Logging, Gasmaster.LoggingData).ReadFromDeviceThread(worker) AndAlso
                               lastEvent.EventID = GasmasterEventID.AcceptReset)
        End Using
    End Sub

    <Fact>
    Public Sub StatusPageWordsTheActiveBits()
        Using vortexPanel As New SimulatedPanel("vortex 5 25"), gasmasterPanel As New SimulatedPanel("gasmaster2 1 25")
            Dim lines = Function(dev As Device)
                            Dim page = Show(Of PanelsPro.pgStatus)(dev)
                            Dim list = FindAll(Of ListViewEx)(page).Single()
                            Dim text = Function() list.Items.Select(Function(i) String.Join("|", i.SubItems)).ToArray()
                            WaitFor(Function() text().Length > 0)
                            Return text()
                        End Function
            Dim vx = vortexPanel.Factory().GetDevice(Of Vortex)(vortexPanel.Port, 5, 9600)
            Assert.Equal({"Alarm1 (1)"}, lines(vx))

            Dim gm = gasmasterPanel.Factory().GetDevice(Of GasmasterII)(gasmasterPanel.Port, 1, 9600)
            Assert.True(gm.SetProcessState(FeatureType.FeatureGasmasterChannelWarning, 1, 2))
            Assert.Equal({"Channel 2 Inhibited", "Channel 1  Alarm 1 : In Alarm "}, lines(gm))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceDatesAreWrittenToThePanelAndShownAgain()
        Using vortexPanel As New SimulatedPanel("vortex 5"), gasmasterPanel As New SimulatedPanel("gasmaster2 1")
            ' The summary's service button opens the dialog; Apply works with the dialog disabled and closes it.
            Dim service = Sub(page As Control, picker As String, value As Date)
                              WithModals(Sub() Click(page, "btnService"),
                                         Function(f)
                                             If TypeOf f IsNot Dialog Then Return False
                                             Find(Of Windows.Forms.DateTimePicker)(f, picker).Value = value
                                             Click(f, "btnApply")
                                             Return True
                                         End Function)
                          End Sub
            Dim serviced = Date.Today.AddDays(-40)
            Dim vortexPage = Show(Of PanelsPro.pgSummary)(vortexPanel.Factory().GetDevice(Of Vortex)(vortexPanel.Port, 5, 9600)).Summary
            WaitFor(Function() Find(Of Windows.Forms.Label)(vortexPage, "lblLastServiceValue").Text <> "Loading...")
            Assert.NotEqual(serviced.ToString("dd/MMM/yyyy"), Find(Of Windows.Forms.Label)(vortexPage, "lblLastServiceValue").Text)
            service(vortexPage, "dtpLast", serviced)
            WaitFor(Function() Find(Of Windows.Forms.Label)(vortexPage, "lblLastServiceValue").Text = serviced.ToString("dd/MMM/yyyy"))

            ' As the dialog offers it, the date carries the time of day (the panel counts in seconds from its power-up).
            Dim due = Date.Now.AddDays(100)
            Dim gasmasterPage = Show(Of PanelsPro.pgSummary)(gasmasterPanel.Factory().GetDevice(Of GasmasterII)(gasmasterPanel.Port, 1, 9600)).Summary
            Assert.NotEqual(due.ToString("dd/MMM/yyyy"), Find(Of Windows.Forms.Label)(gasmasterPage, "lblServDueValue").Text)
            service(gasmasterPage, "dtpNextDue", due)
            ' A panel found again reads the date back.
            gasmasterPage = Show(Of PanelsPro.pgSummary)(gasmasterPanel.Factory().GetDevice(Of GasmasterII)(gasmasterPanel.Port, 1, 9600)).Summary
            WaitFor(Function() Find(Of Windows.Forms.Label)(gasmasterPage, "lblServDueValue").Text = due.ToString("dd/MMM/yyyy"))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceDueDateSteppedWithTheKeysStaysWithinTheDialogsLimits()
        Using dlg As New PanelsPro.dlgGasmasterService(New GasmasterII())
            dlg.Show()
            Dim picker = Find(Of Renriren.Controls.DateTimePicker)(dlg, "dtpNextDue")
            Dim press = Sub(keys As Keys())
                            For Each key In keys
                                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(picker, {New KeyEventArgs(key)})
                            Next
                        End Sub
            ' Six months ahead: the month stepped down seven times meets the lower limit (today) and stays there.
            press({Keys.Right, Keys.Right, Keys.Right})
            press(Enumerable.Repeat(Keys.Down, 7).ToArray())
            Assert.Equal(picker.MinDate, picker.Value)
            ' Stepped up 25 months it meets the upper limit (two years ahead) and stays there.
            press(Enumerable.Repeat(Keys.Up, 25).ToArray())
            Assert.Equal(picker.MaxDate, picker.Value)
        End Using
    End Sub

End Class
