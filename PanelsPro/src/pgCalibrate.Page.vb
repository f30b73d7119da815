' Calibration page that shows live readings for up to sixteen channels of the active gas-detection
' device and hosts its zero, calibrate, analogue-output calibration and restore tool wizards. Init
' builds one ToolContainer per supported feature, lets licensing decide which tool tabs show, then
' picks one of three all-channel chart views by device type, docks it and fills it once. After
' that, each successful Worker read calls UpdateValues, which branches on device type to refresh
' the channel rows and append one chart point per channel. tmrScroll and the history spinner only
' rescale the chart. Row controls such as chkChan are indexed 1 to 16, while chart series are
' indexed 0 to 15, so code that reaches a series from a row index subtracts one.
Imports Renriren.Controls
Imports Renriren.Device
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class pgCalibrate
    Inherits Renriren.Controls.pgCalibrate

    ''' <summary>
    ''' Sixteen slots, indexes 0 to 15, each set to -1 by the constructor.
    ''' </summary>
    Public ProcessResult(15) As Integer


    Public Sub New()
        InitializeComponent()

        ' Row controls are 1-based, so slot i - 1 pairs with checkbox i. Every checkbox shares one
        ' handler, which works out the row from the sender.
        For i As Integer = 1 To 16
            ProcessResult(i - 1) = -1
            AddHandler DirectCast(chkChan(i), System.Windows.Forms.CheckBox).CheckedChanged, AddressOf chk_CheckedChanged
        Next

        ' First starts True through its field initializer, which runs before InitializeComponent.
        ' Clearing it only here means nudHistory.ValueChanged events raised while the designer
        ' sets up the form are ignored.
        First = False
    End Sub


#Region "Variable Definitions"
    ''' <summary>
    ''' All three chart views are created up front, but InitGraphs docks only the one that matches
    ''' the device type. The tick, update and colour handlers then reach that view through the same
    ''' type switch.
    ''' </summary>
    Private GMAllChannelsView As New GasMonitorAllChannels
    Private VtxAllChannelsView As New VortexAllChannels
    Private GMasAllChannelsView As New GasmasterAllChannels

    Protected WithEvents AOutContainer As ToolContainer

#End Region

#Region "Controls"
#End Region

#Region "Private Properties"
    ''' <summary>
    ''' Maps a 1-based row number to its gain label. Any index outside 1 to 16 returns Nothing.
    ''' </summary>
    Private ReadOnly Property lblGainVal(ByVal idx As Integer) As Label
        Get
            Select Case idx
                Case 1 : Return Me.lblGain1
                Case 2 : Return Me.lblGain2
                Case 3 : Return Me.lblGain3
                Case 4 : Return Me.lblGain4
                Case 5 : Return Me.lblGain5
                Case 6 : Return Me.lblGain6
                Case 7 : Return Me.lblGain7
                Case 8 : Return Me.lblGain8
                Case 9 : Return Me.lblGain9
                Case 10 : Return Me.lblGain10
                Case 11 : Return Me.lblGain11
                Case 12 : Return Me.lblGain12
                Case 13 : Return Me.lblGain13
                Case 14 : Return Me.lblGain14
                Case 15 : Return Me.lblGain15
                Case 16 : Return Me.lblGain16
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Private First As Boolean = True
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Order matters here. The feature containers must exist before MyBase.Init and licensing run.
    ''' InitTools comes last because it sizes the header from tcTools.TabPages.Count, after
    ''' InitLicensing has set which tool pages are visible.
    ''' </summary>
    Public Overrides Sub Init()
        If Device.SupportsFeature(FeatureType.Zero) Then InitZero()
        If Device.SupportsFeature(FeatureType.Calibrate) Then InitCalibrate()
        If Device.SupportsFeature(FeatureType.OutputCal) Then InitOutputCal()
        ' Restore is built for every device, whatever features it supports. Whether its tab shows
        ' is decided later in InitLicensing.
        InitRestore()

        MyBase.Init()

        InitLicensing()

        InitGraphs()
        InitTools()
    End Sub

    ''' <summary>
    ''' Tags each tab page with its ToolType.
    ''' </summary>
    Public Overrides Sub InitTools()
        Me.tpZero.Identifier = ToolType.Zero
        Me.tpCalibrate.Identifier = ToolType.Calibrate
        Me.tpBump.Identifier = ToolType.Bump
        Me.tpAoutCal.Identifier = ToolType.AoutCalibrate
        Me.tpRestore.Identifier = ToolType.Restore

        ' With no tool tabs, the header takes the page height less 20. Otherwise it also leaves
        ' room for the tab control plus 30, so the two never overlap.
        If Me.tcTools.TabPages.Count = 0 Then
            Me.tcTools.Visible = False
            Me.pnlHeader.Height = Me.Height - 20
        Else
            Me.tcTools.Visible = True
            Me.pnlHeader.Height = Me.Height - 30 - Me.tcTools.Height
        End If
    End Sub

    ''' <summary>
    ''' Builds the zero wizard in this order: start, channel selection, progress, then a finishing
    ''' page. Vortex devices get their own progress and result pages, and every other type gets the
    ''' gas-monitor progress page and a generic completion page.
    ''' </summary>
    Private Sub InitZero()
        Dim lPages As List(Of ToolPage) = New List(Of ToolPage)

        lPages.Add(New ToolStart("ZeroPanel"))
        lPages.Add(New ToolPageChannels())
        If Me.Device.Type = DeviceType.VORTEX Then
            lPages.Add(New ToolPageVortexProg("ZeroPerforming"))
            lPages.Add(New ToolPageVortexResult())
        Else
            lPages.Add(New ToolPageGasmonProg("ZeroPerforming"))
            lPages.Add(New Renriren.Controls.ToolPageComplete("SUCCESSFULLY_COMPLETE"))
        End If

        Me.ZeroContainer = New ToolContainer(Me, FeatureType.Zero, Me.tcTools, Me.tpZero, lPages, Nothing)
    End Sub

    Private Sub InitCalibrate()
        Dim lPages As List(Of ToolPage) = New List(Of ToolPage)

        lPages.Add(New ToolStart("CalPanel"))
        lPages.Add(New ToolPageChannels())
        ' Calibration follows the same page order as zero, with a level page inserted after
        ' channel selection.
        lPages.Add(New ToolPageLevel())
        If Me.Device.Type = DeviceType.VORTEX Then
            lPages.Add(New ToolPageVortexProg("CalPerforming"))
            lPages.Add(New ToolPageVortexResult())
        Else
            lPages.Add(New ToolPageGasmonProg("CalPerforming"))
            lPages.Add(New Renriren.Controls.ToolPageComplete("SUCCESSFULLY_COMPLETE"))
        End If

        Me.CaliContainer = New ToolContainer(Me, FeatureType.Calibrate, Me.tcTools, Me.tpCalibrate, lPages, Nothing)
    End Sub

    Private Sub InitOutputCal()
        Dim lPages As List(Of ToolPage) = New List(Of ToolPage)
        Dim startPage As ToolStart = New ToolStart("AOut")
        Dim completePage As ToolPageComplete

        ' String.Replace swaps every occurrence. So each "1" becomes "4", including digits inside
        ' longer numbers, and only after that is each "22" replaced with "20".
        startPage.InfoText = startPage.InfoText.Replace("1", "4")
        startPage.InfoText = startPage.InfoText.Replace("22", "20")

        completePage = New ToolPageComplete("AOutComplete")
        completePage.InfoText = completePage.InfoText.Replace("22", "20")

        lPages.Add(startPage)
        lPages.Add(New ToolPageGasmasterChannel())
        lPages.Add(New ToolPageGasmasterAOut("AOutZeroInfo"))
        lPages.Add(New ToolPageGasmasterAOut("AOutCalInfo"))
        lPages.Add(completePage)

        ' Unlike the other wizards, this container gets a fresh DataContainers collection holding
        ' one AoutDataContainer.
        Me.AOutContainer = New ToolContainer(Me, FeatureType.OutputCal, Me.tcTools, Me.tpAoutCal, lPages, Nothing)
        Me.AOutContainer.DataContainers = New Collections.ObjectModel.Collection(Of ToolDataContainer)
        Me.AOutContainer.DataContainers.Add(New AoutDataContainer())
    End Sub

    Private Sub InitRestore()
        Dim lPages As List(Of ToolPage) = New List(Of ToolPage)

        lPages.Add(New ToolPageRestore())

        Me.RestoreContainer = New ToolContainer(Me, FeatureType.Restore, Me.tcTools, Me.tpRestore, lPages, Nothing)
    End Sub

    ''' <summary>
    ''' Selects and prepares the chart for the device type, colours and ticks each visible row, then
    ''' docks the chart and fills the rows once through UpdateValues.
    ''' </summary>
    Private Sub InitGraphs()
        Dim ctrl As Control = Nothing

        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR
                ctrl = GMAllChannelsView
                ' Gas monitors show all sixteen rows, each checked in its graph colour.
                ' UpdateGasMonitor later hides disabled channels.
                GMAllChannelsView.Init()
                GMAllChannelsView.AddEmptyPoint()
                For idx As Integer = 1 To 16
                    GMAllChannelsView(idx - 1).Color = GraphColours(idx)
                    Me.colChan(idx).ForeColor = GraphColours(idx)
                    chkChan(idx).Checked = True
                Next
            Case DeviceType.VORTEX
                Dim vtx As Vortex = DirectCast(Device, Vortex)
                Dim display As Boolean

                ctrl = VtxAllChannelsView
                VtxAllChannelsView.Init(Device)
                VtxAllChannelsView.AddEmptyPoint()
                For idx As Integer = 1 To 16
                    ' AndAlso stops before DetectorData(idx) is read for detectors beyond
                    ' NumberOfDetectors. For example, with 4 detectors, rows 5 to 16 are hidden
                    ' without touching their data.
                    display = (vtx.VortexConfiguration.NumberOfDetectors >= idx) AndAlso vtx.VortexConfiguration.DetectorData(idx).Enabled
                    If display Then
                        VtxAllChannelsView(idx - 1).Color = GraphColours(idx)
                        VtxAllChannelsView.SeriesRaw(idx - 1).Color = GraphColours(idx)
                        Me.colChan(idx).ForeColor = GraphColours(idx)
                        chkChan(idx).Checked = True
                    End If
                    Me.colChan(idx).Visible = display
                    chkChan(idx).Visible = display
                    Me.lblChan(idx).Visible = display
                    Me.lblValue(idx).Visible = display
                    Me.lblZeroVal(idx).Visible = display
                    Me.lblGainVal(idx).Visible = display
                    ' The service column is never shown for Vortex devices.
                    Me.lblSvcChan(idx).Visible = False
                Next
            Case DeviceType.GASMASTER, DeviceType.GASMASTERTX
                Dim gmas As Gasmaster = DirectCast(Device, Gasmaster)
                Dim display As Boolean

                ctrl = GMasAllChannelsView
                GMasAllChannelsView.Init(Device)
                GMasAllChannelsView.AddEmptyPoint()
                For idx As Integer = 1 To 16
                    ' Only rows 1 to 4 can show, and a Small system shows only row 1; a channel of
                    ' type Disabled is hidden as well. The And is grouped with the preceding test
                    ' first, so the AndAlso skips ChannelData for rows above 4. For example, a
                    ' Small system at row 2 gives False Or False, so the row is hidden.
                    display = ((gmas.GasmasterConfiguration.SystemType <> GasmasterEnums.GasmasterSystemType.Small) Or (idx = 1)) _
                        And (idx <= 4) AndAlso (gmas.GasmasterConfiguration.ChannelData(idx - 1).Type <> GasmasterEnums.GasmasterChannelType.Disabled)
                    If display Then
                        GMasAllChannelsView(idx - 1).Color = GraphColours(idx)
                        GMasAllChannelsView.SeriesRaw(idx - 1).Color = GraphColours(idx)
                        Me.colChan(idx).ForeColor = GraphColours(idx)
                        chkChan(idx).Checked = True
                    End If
                    Me.colChan(idx).Visible = display
                    chkChan(idx).Visible = display
                    Me.lblChan(idx).Visible = display
                    Me.lblValue(idx).Visible = display
                    ' Gasmaster rows never show zero, gain or service values, and the two column
                    ' headers are hidden below to match.
                    Me.lblZeroVal(idx).Visible = False
                    Me.lblGainVal(idx).Visible = False
                    Me.lblSvcChan(idx).Visible = False
                Next
                Me.lblZero.Visible = False
                Me.lblGain.Visible = False
        End Select
        SetView(ctrl)

        UpdateValues()
    End Sub

    ''' <summary>
    ''' Shows each tool tab only if the device supports that feature.
    ''' </summary>
    Public Overrides Sub InitLicensing()
        Dim oldrenriren As Boolean = False

        MyBase.InitLicensing()

        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR, DeviceType.VORTEX
                oldrenriren = True
        End Select

        Me.tcTools.SetPageVisible(Me.tpCalibrate, Device.SupportsFeature(FeatureType.Calibrate))
        Me.tcTools.SetPageVisible(Me.tpZero, Device.SupportsFeature(FeatureType.Zero))
        Me.tcTools.SetPageVisible(Me.tpBump, Device.SupportsFeature(FeatureType.Bump))
        Me.tcTools.SetPageVisible(Me.tpAoutCal, Device.SupportsFeature(FeatureType.OutputCal))
        ' The restore tab is shown only for a real, non-virtual gas monitor or Vortex.
        Me.tcTools.SetPageVisible(Me.tpRestore, (Device.IsVirtual = False) And oldrenriren)
    End Sub
#End Region

#Region "Form Management"
    ''' <summary>
    ''' Replaces whatever is in the right-hand split panel with the given chart and fills the panel
    ''' with it.
    ''' </summary>
    Private Sub SetView(ByVal ctrl As Control)
        Me.spltMain.Panel2.Controls.Clear()
        Me.spltMain.Panel2.Controls.Add(ctrl)
        ctrl.Dock = DockStyle.Fill
    End Sub
#End Region

#Region "Tick Regions"
    ''' <summary>
    ''' Rescales the active chart on every tick, then sets the next interval: 500 ms when
    ''' transitions are disabled, otherwise 50 ms.
    ''' </summary>
    Private Sub tmrScroll_Tick(sender As Object, e As EventArgs) Handles tmrScroll.Tick
        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR
                GMAllChannelsView.SetMinMax()
            Case DeviceType.VORTEX
                VtxAllChannelsView.SetMinMax()
            Case DeviceType.GASMASTER, DeviceType.GASMASTERTX
                GMasAllChannelsView.SetMinMax()
        End Select

        tmrScroll.Interval = If(AppSettings.DisableTransitions, 500, 50)
    End Sub
#End Region

#Region "Background Worker Complete"
    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted
        ' Results that arrive after another device has become active are dropped, so they never
        ' overwrite this page's rows.
        If Me.Device IsNot ActiveDevice Then Exit Sub

        ' Check device and data
        If Me.Device Is Nothing Then Throw New NullReferenceException("Cannot update the graph with no device.")
        If Me.Device.Operational Is Nothing Then Throw New NullReferenceException("Cannot update the graph with no operational data.")

        ' Result is a boolean determining if there was an error reading the new data.
        If CBool(e.Result) = False Then
            AppGlobals.OutMsg("Failed retrieving output values.", False)
            While bgwAreYouThere.IsBusy
                Application.DoEvents()
            End While
            bgwAreYouThere.RunWorkerAsync()
            Exit Sub
        End If

        UpdateValues()
    End Sub

    ''' <summary>
    ''' Any device type outside the three handled here leaves the rows and chart unchanged.
    ''' </summary>
    Private Sub UpdateValues()
        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR : UpdateGasMonitor()
            Case DeviceType.VORTEX : UpdateVortex()
            Case DeviceType.GASMASTER, DeviceType.GASMASTERTX : UpdateGasmaster()
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes all sixteen gas-monitor rows from the current operational values and adds one
    ''' point per channel, all stamped with the same OLE Automation time.
    ''' </summary>
    Private Sub UpdateGasMonitor()
        Dim msg As String
        Dim GM As GasMonitor
        Dim chartTime As Double = Now.ToOADate
        Dim chart As GasMonitorAllChannels

        chart = Me.GMAllChannelsView
        GM = CType(Device, GasMonitor)

        ' Gasmon
        For idx As Integer = 1 To 16
            Dim value As Single = Device.Operational.Value(idx)
            msg = value.ToString("N2") & " " & GM.GasMonitorConfiguration.Data.ChannelData(idx - 1).Unit
            ' A channel counts as shown only if it is enabled and its IsOxygen value is not 2.
            Dim enabled As Boolean = GM.GasMonitorConfiguration.Data.ChannelData(idx - 1).Enabled And
                    (GM.GasMonitorConfiguration.Data.ChannelData(idx - 1).IsOxygen <> 2)
            Me.colChan(idx).Visible = enabled
            chkChan(idx).Visible = enabled
            Me.lblChan(idx).Visible = enabled
            Me.lblValue(idx).Visible = enabled
            Me.lblZeroVal(idx).Visible = enabled
            Me.lblGainVal(idx).Visible = enabled
            ' The service column also requires an ENGINEER licence or higher.
            Me.lblSvcChan(idx).Visible = enabled And (LicenseManager.Type >= LicenseManager.LicenseType.ENGINEER)
            ' Unticking a hidden channel runs chk_CheckedChanged, which turns its series
            ' transparent.
            If Not enabled Then chkChan(idx).Checked = False
            Me.lblChan(idx).Text = idx.ToString & ": " & GM.GasMonitorConfiguration.Data.ChannelData(idx - 1).Name
            Me.lblValue(idx).Text = msg
            Me.lblZeroVal(idx).Text = GM.GasMonitorConfiguration.Cal.Zero(idx - 1).ToString
            Me.lblGainVal(idx).Text = GM.GasMonitorConfiguration.Cal.Gain(idx - 1).ToString("F")
            ' Service value = Gain * 1023 / FullScale. For example, gain 1.5 with full scale 100
            ' gives 15.345. A zero full scale shows "<DIV0>" instead of dividing.
            If GM.GasMonitorConfiguration.Data.ChannelData(idx - 1).FullScale <> 0.0 Then
                Me.lblSvcChan(idx).Text = CStr((GM.GasMonitorConfiguration.Cal.Gain(idx - 1) * 1023) / GM.GasMonitorConfiguration.Data.ChannelData(idx - 1).FullScale)
            Else
                Me.lblSvcChan(idx).Text = "<DIV0>"
            End If
            chart.AddPoint(idx, chartTime, value)
        Next

        ' Resize the axes so they are the correct scale
        chart.ResizeAxes(False)
    End Sub

    Private Sub UpdateVortex()
        Dim msg As String
        Dim chartTime As Double = Now.ToOADate
        Dim chart As VortexAllChannels
        Dim vtx As Vortex

        chart = Me.VtxAllChannelsView
        vtx = CType(Device, Vortex)

        Dim config As Vortex.ConfigurationData = CType(vtx.Configuration, Vortex.ConfigurationData)
        Dim oper As Vortex.OperationalData = CType(vtx.Operational, Vortex.OperationalData)
        ' Only configured detectors are updated. Rows above NumberOfDetectors keep the hidden
        ' state that InitGraphs gave them.
        For idx As Integer = 1 To vtx.VortexConfiguration.NumberOfDetectors
            With config.DetectorData(idx)
                ' Calculate range info appropriately
                Dim range As Single = Vortex.RangeToSingle(.Range)
                Dim rangeDp As Integer = Vortex.RangeToDP(.Range)

                ' Get gas value
                Dim value As Single = range / 1000.0F * oper.Value(idx)
                msg = value.ToString("N" & rangeDp.ToString) & " " & vtx.VortexConfiguration.DetectorData(idx).Unit.ToString

                ' Show/hide if enabled
                Dim enabled As Boolean = vtx.VortexConfiguration.DetectorData(idx).Enabled
                Me.colChan(idx).Visible = enabled
                chkChan(idx).Visible = enabled
                Me.lblChan(idx).Visible = enabled
                Me.lblValue(idx).Visible = enabled
                Me.lblZeroVal(idx).Visible = enabled
                Me.lblGainVal(idx).Visible = enabled
                If Not enabled Then chkChan(idx).Checked = False

                ' Update Display
                Me.lblChan(idx).Text = idx.ToString & ": " & vtx.VortexConfiguration.DetectorData(idx).Identity
                Me.lblValue(idx).Text = msg
                Me.lblZeroVal(idx).Text = vtx.VortexConfiguration.DetectorData(idx).ZeroLevel.ToString
                Me.lblGainVal(idx).Text = vtx.VortexConfiguration.DetectorData(idx).ScaleFactor.ToString

                ' Update graph(s)
                chart.AddPoint(idx, chartTime, value)
                ' Each detector also gets a point on the raw-gas series at the same time stamp.
                chart.AddRaw(idx, chartTime, vtx.VortexOperational.RawGas(idx))
            End With
        Next

        ' Resize the axes so they are the correct scale
        chart.ResizeAxes(False)
    End Sub

    ''' <summary>
    ''' Gasmaster updates cover only channels 1 to 4, using the same visibility rule as InitGraphs.
    ''' Each channel adds both a value point and a raw point.
    ''' </summary>
    Private Sub UpdateGasmaster()
        Dim msg As String
        Dim gmas As Gasmaster
        Dim chartTime As Double = Now.ToOADate
        Dim chart As GasmasterAllChannels

        chart = Me.GMasAllChannelsView
        gmas = CType(Device, Gasmaster)

        ' Gasmaster
        For idx As Integer = 1 To 4
            Dim value As Single = Device.Operational.Value(idx)
            ' The unit is a code that LoadEStr turns into display text.
            msg = value.ToString("N2") & " " & LoadEStr(gmas.GasmasterConfiguration.ChannelData(idx - 1).Unit).ToString()
            Dim enabled As Boolean = ((idx = 1) Or (gmas.GasmasterConfiguration.SystemType <> GasmasterEnums.GasmasterSystemType.Small)) AndAlso
                    (gmas.GasmasterConfiguration.ChannelData(idx - 1).Type <> GasmasterEnums.GasmasterChannelType.Disabled)
            Me.colChan(idx).Visible = enabled
            chkChan(idx).Visible = enabled
            Me.lblChan(idx).Visible = enabled
            Me.lblValue(idx).Visible = enabled
            If Not enabled Then chkChan(idx).Checked = False
            Me.lblChan(idx).Text = idx.ToString & ": " & gmas.GasmasterConfiguration.ChannelData(idx - 1).GasName
            Me.lblValue(idx).Text = msg
            chart.AddPoint(idx, chartTime, value)
            chart.AddRaw(idx, chartTime, Device.Operational.RawGas(idx))
        Next

        ' Resize the axes so they are the correct scale
        chart.ResizeAxes(False)
    End Sub

    ''' <summary>
    ''' Saves the chosen history length to AppSettings, then rescales the active chart right away.
    ''' It does nothing during construction or while AppSettings is not set.
    ''' </summary>
    Private Sub nudHistory_ValueChanged(sender As Object, e As EventArgs) Handles nudHistory.ValueChanged
        If AppSettings Is Nothing Then Exit Sub
        If First = True Then Exit Sub

        AppSettings.ChartHistory = CInt(Me.nudHistory.Value)
        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR
                GMAllChannelsView.SetMinMax()
            Case DeviceType.VORTEX
                VtxAllChannelsView.SetMinMax()
            Case DeviceType.GASMASTER, DeviceType.GASMASTERTX
                GMasAllChannelsView.SetMinMax()
        End Select
    End Sub
#End Region

#Region "Checked/Unchecked"
    ''' <summary>
    ''' Finds the sender's row by comparing references against chkChan(1) to chkChan(16), giving a
    ''' 0-based series index. Unticking turns the series transparent instead of removing it, so its
    ''' points stay and reappear when ticked again.
    ''' </summary>
    Private Sub chk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim idx As Integer = 0
        Dim chk As System.Windows.Forms.CheckBox

        chk = CType(sender, System.Windows.Forms.CheckBox)

        For i = 1 To 16
            If sender Is chkChan(i) Then
                idx = i - 1
                Exit For
            End If
        Next

        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR
                GMAllChannelsView(idx).Color = If(CBool(sender.checked) = True, GraphColours(idx + 1), Color.Transparent)
            Case DeviceType.VORTEX
                VtxAllChannelsView(idx).Color = If(CBool(sender.checked) = True, GraphColours(idx + 1), Color.Transparent)
                VtxAllChannelsView.SeriesRaw(idx).Color = If(CBool(sender.checked) = True, GraphColours(idx + 1), Color.Transparent)
                ' Vortex rows also drive a raw series and a milliamp series.
                VtxAllChannelsView.SeriesmA(idx).Color = If(CBool(sender.checked) = True, GraphColours(idx + 1), Color.Transparent)
            Case DeviceType.GASMASTER, DeviceType.GASMASTERTX
                GMasAllChannelsView(idx).Color = If(CBool(sender.checked) = True, GraphColours(idx + 1), Color.Transparent)
                GMasAllChannelsView.SeriesRaw(idx).Color = If(CBool(sender.checked) = True, GraphColours(idx + 1), Color.Transparent)
        End Select
    End Sub

    ''' <summary>
    ''' Shared by all sixteen colour boxes. The box's Tag is used directly as the series index, and
    ''' only the main series takes the new colour.
    ''' </summary>
    Private Sub col1_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles col1.ColorChanged, col2.ColorChanged, col3.ColorChanged, col4.ColorChanged, col5.ColorChanged, col6.ColorChanged, col7.ColorChanged, col8.ColorChanged, col9.ColorChanged, col10.ColorChanged, col11.ColorChanged, col12.ColorChanged, col13.ColorChanged, col14.ColorChanged, col15.ColorChanged, col16.ColorChanged
        Dim ctrl As ColourBox
        Dim tag As Integer

        ctrl = DirectCast(sender, ColourBox)
        tag = CInt(ctrl.Tag)

        Select Case Me.Device.Type
            Case DeviceType.GASMONITOR
                GMAllChannelsView(tag).Color = ctrl.ForeColor
            Case DeviceType.VORTEX
                VtxAllChannelsView(tag).Color = ctrl.ForeColor
            Case DeviceType.GASMASTER, DeviceType.GASMASTERTX
                GMasAllChannelsView(tag).Color = ctrl.ForeColor
        End Select
    End Sub
#End Region

End Class
