''' <summary>
''' The event log page. On the left, pnlDevicePage hosts the device's own logging page (made by
''' CreateDevicePage: its read, clear and abort controls) above the list of the device's logs saved
''' in the user database. On the right the downloaded log is shown either as a list of events
''' (SetMode True: AddColumn, AddGroup, AddListViewItem, RefreshLog, filtered by event type) or as a
''' chart of gas readings (SetMode False: SetSection with a LogSection of GasSeries).
''' </summary>
Public Class pgLogging
    Inherits Page

#Region "Nested types"
    ''' <summary>
    ''' One stretch of logged readings of a device, drawn as one chart: a series per channel.
    ''' </summary>
    Public Class LogSection
        Public Serial As String
        Public Type As DeviceType
        ''' <summary> Events logged in the stretch, listed with the chart; Nothing for none </summary>
        Public Events As List(Of ListViewExItem)
        Public ReadOnly Series As New List(Of GasSeries)
        Public StartTime As Date
        Public EndTime As Date

        ''' <summary> The series of channel index, made with name and unit when new </summary>
        Public Function GetSeries(name As String, unit As String, index As Integer) As GasSeries
            For Each s In Series
                If s.Index = index Then Return s
            Next
            Dim ns As New GasSeries With {.Name = name, .Unit = unit, .Index = index}
            Series.Add(ns)
            Return ns
        End Function

        ''' <summary> Sets StartTime and EndTime to the first and last point of any series </summary>
        Public Sub CalculateTimes()
            Dim first = Date.MaxValue
            Dim last = Date.MinValue
            For Each s In Series
                For Each p In s.Points
                    If p.Key < first Then first = p.Key
                    If p.Key > last Then last = p.Key
                Next
            Next
            If first > last Then
                first = Date.Now
                last = first
            End If
            StartTime = first
            EndTime = last
        End Sub
    End Class

    ''' <summary>
    ''' The readings of one channel: points of time and value, drawn against the left (ppm) or the
    ''' right Y axis.
    ''' </summary>
    Public Class GasSeries
        Public Name As String
        Public Unit As String
        Public Index As Integer
        Public LeftYAxis As Boolean
        Public Colour As Color = Color.Black
        Public ReadOnly Points As New List(Of KeyValuePair(Of Date, Single))

        Public Sub AddPoint(time As Date, value As Single)
            Points.Add(New KeyValuePair(Of Date, Single)(time, value))
        End Sub
    End Class
#End Region

    ''' <summary> Holds the device's own logging page </summary>
    Protected pnlDevicePage As Panel

    Private lvwLog As New ListViewEx
    Private ReadOnly lvwSaved As New ListViewEx
    Private ReadOnly chtLog As New LogChart
    Private ReadOnly pnlList As New Panel
    Private WithEvents cmbFilter As New ComboBox
    Private ReadOnly AllItems As New List(Of ListViewExItem)
    Private DevicePage As Page
    Private DevicePageOf As Renriren.Device.Device

    Public Sub New()
        SuspendLayout()
        Size = New Size(900, 600)
        ' Sized as the page before the splitter is placed, which a default-sized container would clamp.
        Dim split As New SplitContainer With {.Size = Size, .Dock = DockStyle.Fill, .FixedPanel = FixedPanel.Panel1}

        pnlDevicePage = New Panel With {.Name = "pnlDevicePage", .Dock = DockStyle.Top, .Height = 320}
        Dim lblSaved As New Label With {.Identifier = "SavedLogs", .Text = LoadText("SavedLogs"), .Dock = DockStyle.Top, .Height = 24,
                                        .TextAlign = ContentAlignment.MiddleLeft}
        lvwSaved.Dock = DockStyle.Fill
        lvwSaved.AllowSelection = False
        split.Panel1.Controls.Add(lvwSaved)
        split.Panel1.Controls.Add(lblSaved)
        split.Panel1.Controls.Add(pnlDevicePage)

        cmbFilter.Dock = DockStyle.Top
        cmbFilter.DropDownStyle = ComboBoxStyle.DropDownList
        lvwLog.Dock = DockStyle.Fill
        lvwLog.UseGroups = True
        pnlList.Dock = DockStyle.Fill
        pnlList.Controls.Add(lvwLog)
        pnlList.Controls.Add(cmbFilter)

        chtLog.Dock = DockStyle.Fill
        chtLog.Visible = False

        split.Panel2.Controls.Add(pnlList)
        split.Panel2.Controls.Add(chtLog)
        Controls.Add(split)
        split.SplitterDistance = 300
        ResumeLayout(False)
        ResetFilter()
    End Sub

    ''' <summary>
    ''' The device's own logging page, hosted in pnlDevicePage; the base has none. Called when the page
    ''' is first shown for a device.
    ''' </summary>
    Protected Overridable Function CreateDevicePage(dev As Renriren.Device.Device) As Page
        Return Nothing
    End Function

    ''' <summary> Hosts the device's logging page, shows it and lists the saved logs </summary>
    Public Overrides Sub Init()
        If Device IsNot DevicePageOf Then
            pnlDevicePage.Controls.Clear()
            If DevicePage IsNot Nothing Then DevicePage.Dispose()
            DevicePage = CreateDevicePage(Device)
            DevicePageOf = Device
            Clear()
            If DevicePage IsNot Nothing Then
                DevicePage.SetDevice(Device)
                DevicePage.Dock = DockStyle.Fill
                pnlDevicePage.Controls.Add(DevicePage)
            End If
        End If
        MyBase.Init()
        If DevicePage IsNot Nothing Then DevicePage.Init()
        RefreshDatabaseList()
        First = False
    End Sub

    Public Overrides Sub Deinit()
        If DevicePage IsNot Nothing Then DevicePage.Deinit()
        MyBase.Deinit()
    End Sub

#Region "Event list"
    Public Sub AddColumn(text As String, width As Integer)
        lvwLog.AddColumn(text, width)
    End Sub

    ''' <summary> Offers name in the event type filter (once) </summary>
    Public Sub AddEventType(name As String)
        If name Is Nothing Then name = ""
        If Not cmbFilter.ContainsTag(name, False) Then cmbFilter.AddItem(name, name)
    End Sub

    Public Function AddGroup(text As String, expanded As Boolean) As ListViewExGroup
        Return lvwLog.AddGroup(text, expanded)
    End Function

    ''' <summary> Adds an event; it is listed (at the next RefreshLog) when the filter lets it through </summary>
    Public Sub AddListViewItem(item As ListViewExItem)
        AllItems.Add(item)
        If Passes(item) Then lvwLog.AddItem(item)
    End Sub

    ''' <summary> Shows the events added so far </summary>
    Public Sub RefreshLog()
        lvwLog.Populate()
    End Sub

    Public Function GetListView() As ListViewEx
        Return lvwLog
    End Function

    ''' <summary>
    ''' Empties the list (a new list without columns, groups or events), the filter and the chart.
    ''' </summary>
    Public Sub Clear()
        AllItems.Clear()
        Dim fresh As New ListViewEx With {.Dock = DockStyle.Fill, .UseGroups = True}
        pnlList.Controls.Remove(lvwLog)
        lvwLog.Dispose()
        lvwLog = fresh
        pnlList.Controls.Add(lvwLog)
        lvwLog.BringToFront()
        ResetFilter()
        chtLog.Section = Nothing
    End Sub

    ''' <summary> True shows the event list, False the chart of readings </summary>
    Public Sub SetMode(mode As Boolean)
        pnlList.Visible = mode
        chtLog.Visible = Not mode
    End Sub

    Private Sub ResetFilter()
        cmbFilter.Items.Clear()
        cmbFilter.AddItem(LoadText("All"), Nothing)
        cmbFilter.SelectedIndex = 0
    End Sub

    Private Function Passes(item As ListViewExItem) As Boolean
        Dim filter = cmbFilter.SelectedTag
        Return filter Is Nothing OrElse String.Equals(CStr(filter), item.Category)
    End Function

    Private Sub cmbFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter.SelectedIndexChanged
        lvwLog.Items.Clear()
        For Each it In AllItems
            If Passes(it) Then lvwLog.AddItem(it)
        Next
        lvwLog.Populate()
    End Sub
#End Region

#Region "Chart"
    ''' <summary> Draws section's readings (and lists its events, if any) </summary>
    Public Sub SetSection(section As LogSection)
        chtLog.Section = section
        If section IsNot Nothing AndAlso section.Events IsNot Nothing Then
            For Each ev In section.Events
                AddEventType(ev.Category)
                AddListViewItem(ev)
            Next
            RefreshLog()
        End If
    End Sub

    ''' <summary>
    ''' Draws a LogSection: time across, the left-axis series against the left scale and the others
    ''' against the right scale, with a key of the series below. (Mono's charting library cannot add
    ''' a chart area, so the chart is drawn here.)
    ''' </summary>
    Private Class LogChart
        Inherits Control

        Private _Section As LogSection

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property Section As LogSection
            Get
                Return _Section
            End Get
            Set(value As LogSection)
                _Section = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _Section Is Nothing OrElse _Section.Series.Count = 0 Then Return
            Dim g = e.Graphics
            Dim lineH = CInt(Font.GetHeight(g)) + 2
            Dim keyRows = (_Section.Series.Count + 3) \ 4
            Dim plot As New Rectangle(60, 10, Math.Max(10, Width - 120), Math.Max(10, Height - 30 - lineH * (keyRows + 1)))
            Dim t0 = _Section.StartTime.ToOADate()
            Dim t1 = Math.Max(_Section.EndTime.ToOADate(), _Section.StartTime.AddMinutes(1).ToOADate())
            Dim left = Range(True)
            Dim right = Range(False)

            g.DrawRectangle(Pens.Gray, plot)
            TextRenderer.DrawText(g, _Section.StartTime.ToString("dd/MM HH:mm"), Font, New Point(plot.Left, plot.Bottom + 2), Color.Black)
            Dim endText = Date.FromOADate(t1).ToString("dd/MM HH:mm")
            TextRenderer.DrawText(g, endText, Font, New Point(plot.Right - TextRenderer.MeasureText(endText, Font).Width, plot.Bottom + 2), Color.Black)
            If left IsNot Nothing Then
                TextRenderer.DrawText(g, left.Item2.ToString("G4"), Font, New Rectangle(0, plot.Top, 58, lineH), Color.Black, TextFormatFlags.Right)
                TextRenderer.DrawText(g, left.Item1.ToString("G4"), Font, New Rectangle(0, plot.Bottom - lineH, 58, lineH), Color.Black, TextFormatFlags.Right)
            End If
            If right IsNot Nothing Then
                TextRenderer.DrawText(g, right.Item2.ToString("G4"), Font, New Point(plot.Right + 2, plot.Top), Color.Black)
                TextRenderer.DrawText(g, right.Item1.ToString("G4"), Font, New Point(plot.Right + 2, plot.Bottom - lineH), Color.Black)
            End If

            Dim keyX = 10
            Dim keyY = plot.Bottom + lineH + 4
            For i = 0 To _Section.Series.Count - 1
                Dim gs = _Section.Series(i)
                Dim scale = If(gs.LeftYAxis, left, right)
                Using p As New Pen(gs.Colour, 1.5F)
                    If scale IsNot Nothing AndAlso gs.Points.Count > 1 Then
                        Dim pts = gs.Points.Select(Function(pt) New PointF(
                            CSng(plot.Left + (pt.Key.ToOADate() - t0) / (t1 - t0) * plot.Width),
                            CSng(plot.Bottom - (pt.Value - scale.Item1) / (scale.Item2 - scale.Item1) * plot.Height))).ToArray()
                        g.SetClip(plot)
                        g.DrawLines(p, pts)
                        g.ResetClip()
                    End If
                    Dim kx = keyX + (i Mod 4) * ((Width - 20) \ 4)
                    Dim ky = keyY + (i \ 4) * lineH
                    g.DrawLine(p, kx, ky + lineH \ 2, kx + 16, ky + lineH \ 2)
                    TextRenderer.DrawText(g, gs.Name & If(String.IsNullOrEmpty(gs.Unit), "", " (" & gs.Unit & ")"), Font, New Point(kx + 20, ky), Color.Black)
                End Using
            Next
        End Sub

        ''' <summary> Lowest and highest value of the series on one side (never an empty span); Nothing when none </summary>
        Private Function Range(leftAxis As Boolean) As Tuple(Of Single, Single)
            Dim values = _Section.Series.Where(Function(s) s.LeftYAxis = leftAxis).SelectMany(Function(s) s.Points).Select(Function(p) p.Value).ToList()
            If values.Count = 0 Then Return Nothing
            Dim lo = Math.Min(0, values.Min())
            Dim hi = values.Max()
            If hi <= lo Then hi = lo + 1
            Return Tuple.Create(lo, hi)
        End Function
    End Class
#End Region

#Region "Saved logs"
    ''' <summary> Lists the logs of this device (type and serial) saved in the user database, newest first </summary>
    Public Sub RefreshDatabaseList()
        lvwSaved.Items.Clear()
        lvwSaved.Columns.Clear()
        lvwSaved.AddColumn(LoadText("Retrieved"), 140)
        lvwSaved.AddColumn(LoadText("FirstLog"), 140)
        If Device IsNot Nothing Then
            Dim db = If(AppGlobals.UserDatabase, New UserDatabaseComms())
            If db.GetValuesFromTable("Logs", Device.Serial, "DeviceSerial") = DatabaseComms.DatabaseResult.Success Then
                Dim rows = db.DataTable.Rows.Cast(Of DataRow)().
                    Where(Function(r) Not IsDBNull(r("DeviceType")) AndAlso CInt(r("DeviceType")) = CInt(Device.Type)).
                    OrderByDescending(Function(r) If(IsDBNull(r("RetrieveTime")), 0L, CLng(r("RetrieveTime"))))
                For Each r In rows
                    Dim item As New ListViewExItem(lvwSaved, Nothing, r("ID"))
                    item.AddSubItem(SecsText(r("RetrieveTime")))
                    item.AddSubItem(SecsText(r("FirstLog")))
                    lvwSaved.AddItem(item)
                Next
            End If
        End If
        lvwSaved.Populate()
    End Sub

    Private Shared Function SecsText(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Renriren.Device.AppGlobals.CalcDate(CUInt(value)).ToString("dd/MM/yyyy HH:mm")
    End Function
#End Region

End Class
