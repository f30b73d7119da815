Imports System.IO
Imports Renriren.Controls
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Calibration: PanelsPro.pgCalibrate and its tool wizards against the panel stand-ins.
''' </summary>
<Collection("AppGlobals")>
Public Class CalibrationTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the levels files that the zero and calibrate tests write; Dispose deletes it with its
    ''' contents.
    ''' </summary>
    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "ppc-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Host As New Form With {.Size = New Size(1100, 800)}
    ''' <summary>
    ''' Set only by Open; the result-page test never calls Open, so Dispose must allow Nothing here.
    ''' </summary>
    Private Page As CalPage

    ''' <summary> The calibration page with its tool tabs in reach </summary>
    Private Class CalPage
        Inherits PanelsPro.pgCalibrate
        ''' <summary>
        ''' Exposes the inherited tcTools so tests can select and inspect the tool tabs.
        ''' </summary>
        Public ReadOnly Property Tabs As Renriren.Controls.TabControl
            Get
                Return tcTools
            End Get
        End Property
    End Class

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The page is torn down before its host form is disposed, and ActiveDevice is cleared
        ' because AppGlobals is shared by every test in the collection.
        If Page IsNot Nothing Then Page.Deinit()
        Host.Dispose()
        AppGlobals.ActiveDevice = Nothing
        Directory.Delete(WorkDir, True)
    End Sub

    ''' <summary> Shows the calibration page for dev, as the side bar does </summary>
    Private Sub Open(dev As Device)
        AppGlobals.ActiveDevice = dev
        ' Fails the test early if the panel's first reading cannot be taken; the page is then
        ' shown before SetDevice and Init, and DoEvents lets the queued messages run.
        Assert.True(dev.GetMainOutput())
        Page = New CalPage With {.Dock = DockStyle.Fill}
        Host.Controls.Add(Page)
        Host.Show()
        Page.SetDevice(dev)
        Page.Init()
        Application.DoEvents()
    End Sub

    Private Shared Sub WaitFor(done As Func(Of Boolean), what As String)
        ' Polls for up to 60 s, pumping messages so background work that completes on the UI
        ' thread can run; done is checked once more so the failure message names what never
        ' happened.
        Dim until = Date.Now.AddSeconds(60)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(done(), what)
    End Sub

    Private Shared Function Find(Of T As Control)(root As Control, name As String) As T
        ' Searches all descendants; Single fails the test if the name matches no control or
        ' several.
        Return DirectCast(root.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary> The wizard page now shown in tab and every control in it </summary>
    Private Shared Function Shown(tab As Windows.Forms.TabPage) As List(Of Control)
        ' Starts from the tab's one visible child, the current wizard page, and walks
        ' breadth-first by index, since the list grows while it is read; each appended control is
        ' expanded in turn.
        Dim all As New List(Of Control) From {tab.Controls.Cast(Of Control)().Single(Function(c) c.Visible)}
        Dim i = 0
        Do While i < all.Count
            all.AddRange(all(i).Controls.Cast(Of Control)())
            i += 1
        Loop
        Return all
    End Function

    Private Shared Sub Click(tab As Windows.Forms.TabPage, text As String)
        ' Only visible buttons count, and Single fails when no button, or more than one, has this
        ' text.
        Shown(tab).OfType(Of Windows.Forms.Button)().Single(Function(b) b.Text = text AndAlso b.Visible).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary> Runs the zero (no level) or calibrate wizard on the channels; gives the result shown for the first, if the last page lists one </summary>
    Private Function RunOn(tab As Windows.Forms.TabPage, level As Decimal?, ParamArray channels As Integer()) As String
        ' Example: RunOn(zero tab, Nothing, 2, 5) presses Start, ticks CheckBox2 and CheckBox5,
        ' presses Next, skips the level step, waits for Finish and reads lblResult2.
        Page.Tabs.SelectedTab = tab
        Click(tab, "Start")
        For Each ch In channels
            Shown(tab).OfType(Of Renriren.Controls.CheckBox)().Single(Function(c) c.Name = "CheckBox" & ch).Checked = True
        Next
        Click(tab, "Next")
        If level.HasValue Then
            ' The level page must hold exactly one numeric box, or Single fails.
            Shown(tab).OfType(Of Renriren.Controls.NumericUpDown)().Single().Value = level.Value
            Click(tab, "Next")
        End If
        WaitFor(Function() Shown(tab).Any(Function(c) c.Text = "Finish"), "the last page")
        ' FirstOrDefault with ?. yields Nothing, rather than throwing, when no such label is
        ' shown.
        Dim result = Shown(tab).FirstOrDefault(Function(c) c.Name = "lblResult" & channels(0))?.Text
        Click(tab, "Finish")
        Return result
    End Function

    <Fact>
    Public Sub ChannelListAndGraphFollowTheVortexWithChannelChoiceAndHistory()
        Using panel As New SimulatedPanel("vortex 5 0 2")
            Open(panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600))
            ' A Vortex gets zero, calibrate and restore; no panel offers the bump test.
            Assert.Equal({"Zero", "Calibrate", "Restore"}, Page.Tabs.TabPages.Cast(Of Windows.Forms.TabPage)().Select(Function(t) t.Text))

            ' Only the start of the text is compared, up to the space after the value.
            Assert.StartsWith("2.0 ", Find(Of Control)(Page, "lblValue2").Text)
            ' chk12 visible and chk13 hidden show that the list stops at twelve channels.
            Assert.True(Find(Of Control)(Page, "chk12").Visible)
            Assert.False(Find(Of Control)(Page, "chk13").Visible)
            ' The headings leave room for the twelve rows (a wrapped heading once pushed them out of sight).
            Assert.True(Find(Of Control)(Page, "lblChan12").Bottom < Find(Of Control)(Page, "tlpLeft").Height)

            ' The graph is the first control in the split's right panel; its index 1 is the series
            ' for channel 2, which turns transparent when chk2 is cleared.
            Dim graph = DirectCast(Find(Of SplitContainer)(Page, "spltMain").Panel2.Controls(0), PanelsPro.VortexAllChannels)
            ' Waits for a plotted point within 0.01 of 2.0, the value lblValue2 shows.
            WaitFor(Function() graph(1).Points.Any(Function(p) Math.Abs(p.YValues(0) - 2.0) < 0.01), "channel 2 in the graph")
            Find(Of Renriren.Controls.CheckBox)(Page, "chk2").Checked = False
            Assert.Equal(Color.Transparent, graph(1).Color)

            ' ChartHistory is a shared setting, so its value is put back after checking that the
            ' box writes through to it.
            Dim before = AppGlobals.AppSettings.ChartHistory
            Find(Of Renriren.Controls.NumericUpDown)(Page, "nudHistory").Value = 300
            Assert.Equal(300, AppGlobals.AppSettings.ChartHistory)
            AppGlobals.AppSettings.ChartHistory = before
        End Using
    End Sub

    <Fact>
    Public Sub ZeroWithAnOffsetThenCalibrateAt50ChangeThePanelsZeroAndGain()
        Dim levels = Path.Combine(WorkDir, "levels")
        ' The test rewrites this file mid-run to change what the panel reports, as the test gas
        ' step below does.
        File.WriteAllText(levels, "0 2")
        Using panel As New SimulatedPanel("vortex 5 @" & levels)
            Dim vx = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            Open(vx)
            Assert.Equal("2: Passed", RunOn(Page.Tabs.TabPages(0), Nothing, 2))

            ' Test gas on channel 2: the page's live reading takes it up before the span is set.
            File.WriteAllText(levels, "0 50")
            ' WaitFor pumps messages, which lets the page's live reading run while the test waits.
            WaitFor(Function() vx.VortexOperational.RawGas(2) = 480, "the test gas reading")
            Assert.Equal("2: Passed", RunOn(Page.Tabs.TabPages(1), 50D, 2))

            ' A second device object reads the calibration afresh, so the checks see what reached
            ' the panel rather than state held by vx.
            Dim cal = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).VortexConfiguration.Cal
            Assert.True(cal.ReadFromDevice())
            Assert.Equal({160S, 173S}, {cal.ZeroLevel(1), cal.ZeroLevel(2)})
            Assert.Equal({200S, 208S}, {cal.ScaleFactor(1), cal.ScaleFactor(2)})
        End Using
    End Sub

    <Fact>
    Public Sub GasMonitorZeroesTwoChannelsThenCalibratesOneAt50()
        Dim levels = Path.Combine(WorkDir, "levels")
        File.WriteAllText(levels, "0 5 40 0 8")
        Using panel As New SimulatedPanel("gasmonitor @" & levels)
            Open(panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600))
            Assert.Equal({"Zero", "Calibrate", "Restore"}, Page.Tabs.TabPages.Cast(Of Windows.Forms.TabPage)().Select(Function(t) t.Text))
            ' Zeroes channels 2 and 5 in one pass, then calibrates channel 3 at 50; the returned
            ' results go unchecked, and the readings below are checked instead.
            RunOn(Page.Tabs.TabPages(0), Nothing, 2, 5)
            RunOn(Page.Tabs.TabPages(1), 50D, 3)

            Dim gm = panel.Factory().GetDevice(Of GasMonitor)(panel.Port, 0, 9600)
            Assert.True(gm.GetMainOutput())
            ' Value is indexed by channel number: the zeroed channels read 0 and the calibrated
            ' one reads 50.
            Assert.Equal({0F, 50F, 0F}, {gm.Operational.Value(2), gm.Operational.Value(3), gm.Operational.Value(5)})
        End Using
    End Sub

    <Fact>
    Public Sub GasmasterOutputIsTrimmedAt4ThenAt20Milliamps()
        Using panel As New SimulatedPanel("gasmaster2 1")
            Dim gm = panel.Factory().GetDevice(Of GasmasterII)(panel.Port, 1, 9600)
            Dim cal = gm.GasmasterConfiguration.Cal
            Assert.True(cal.ReadFromDevice())
            ' The trim values are taken before the wizard runs, so the end can show that both
            ' changed.
            Dim zero = cal.OutputZero(1), span = cal.OutputSpan(1)
            Open(gm)
            ' The output trim is a Gasmaster's only tool.
            Dim tab = Page.Tabs.TabPages.Cast(Of Windows.Forms.TabPage)().Single()
            Assert.Equal("tpAoutCal", tab.Name)

            Click(tab, "Start")
            Click(tab, "Channel 2")
            ' Each pass enters one milliamp value on the current page; nud is captured before
            ' Next, so the wait can watch that page's box hide.
            For Each mA In {3.9D, 20.2D}
                Dim nud = Shown(tab).OfType(Of Renriren.Controls.NumericUpDown)().Single()
                ' The value is entered only once the box is enabled, that is, once the output
                ' state is in place.
                WaitFor(Function() nud.Enabled, "the output state")
                nud.Value = mA
                Click(tab, "Next")
                WaitFor(Function() Not nud.Visible, "the next page")
            Next
            Assert.IsType(Of ToolPageComplete)(Shown(tab)(0))

            Assert.True(cal.ReadFromDevice())
            Assert.True(zero <> cal.OutputZero(1) AndAlso span <> cal.OutputSpan(1), "the trim reached the panel")
            ' After the wizard, the channel's process state is back to 0.
            Assert.Equal(0US, gm.GetProcessState(FeatureType.Gasmaster_AOut, 2))
        End Using
    End Sub

    <Fact>
    Public Sub ResultPageTellsEachChannelsOutcome()
        ' Builds the result page with no panel: a bare device is made active, and ChannelSelected
        ' and ProcessResult are filled directly, ProcessResult by zero-based index.
        AppGlobals.ActiveDevice = New Vortex()
        Using cal As New PanelsPro.pgCalibrate(), tabs As New Renriren.Controls.TabControl With {.Dock = DockStyle.Fill}
            Dim outcomes = {VortexEnums.VortexCalResult.Pass, VortexEnums.VortexCalResult.FailAbove5mA,
                            VortexEnums.VortexCalResult.FailFactorBelow180, VortexEnums.VortexCalResult.FailFactorAbove220}
            For ch As Integer = 1 To 4
                cal.ChannelSelected(ch) = True
                cal.ProcessResult(ch - 1) = outcomes(ch - 1)
            Next
            tabs.TabPages.Add(New Renriren.Controls.TabPage())
            Host.Controls.Add(tabs)
            Host.Show()
            Dim result As New PanelsPro.ToolPageVortexResult()
            ' The container is given the result page as its only page; the labels are read
            ' straight after construction.
            Dim wizard As New ToolContainer(cal, FeatureType.Zero, tabs, tabs.TabPages(0), New List(Of ToolPage) From {result}, Nothing)
            Assert.Equal({"1: Passed", "2: Failed, mA Signal Above 5mA", "3: Failed, gain low", "4: Failed, gain high"},
                         Enumerable.Range(1, 4).Select(Function(ch) Find(Of Control)(result, "lblResult" & ch).Text))
            ' Only a passed channel is ForestGreen: channel 1 is, and channel 3 is not.
            Assert.Equal({True, False}, {Find(Of Control)(result, "lblResult1").ForeColor = Color.ForestGreen, Find(Of Control)(result, "lblResult3").ForeColor = Color.ForestGreen})
            ' Channel 5 was never selected, so its label stays hidden.
            Assert.False(Find(Of Control)(result, "lblResult5").Visible)
        End Using
    End Sub
End Class
