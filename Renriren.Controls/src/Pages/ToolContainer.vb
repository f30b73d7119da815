Imports System.Collections.ObjectModel

''' <summary>
''' Runs one tool wizard (zero, calibrate, output trim, restore...) inside a tab page of the
''' calibration page. The pages are shown one at a time: a page's OnNextPage moves to the next one,
''' the last page's OnNextPage and any OnCancel go back to the first. While a run is past its first
''' page the tab control is locked so the user cannot switch to another tool half-way. On reaching the
''' last page the data containers save their results through the device's database comms.
''' </summary>
Public Class ToolContainer

    Private ReadOnly Pages As List(Of ToolPage)
    Private ReadOnly Tabs As TabControl
    Private ReadOnly Tab As TabPage
    Private CurrentIndex As Integer = -1
    Private _Data As Object

    ''' <summary> The calibration page the wizard belongs to </summary>
    Public Property CalPage As pgCalibrate

    ''' <summary> The feature the wizard performs, passed to the device's process calls </summary>
    Public Property Type As FeatureType

    ''' <summary> The data the pages gather, saved when the last page is reached </summary>
    Public Property DataContainers As Collection(Of ToolDataContainer)

    ''' <summary>
    ''' The data the pages share: what was given to the constructor (or set), otherwise the first of
    ''' DataContainers.
    ''' </summary>
    Public Property Data As Object
        Get
            If _Data IsNot Nothing Then Return _Data
            If DataContainers IsNot Nothing AndAlso DataContainers.Count > 0 Then Return DataContainers(0)
            Return Nothing
        End Get
        Set(value As Object)
            _Data = value
        End Set
    End Property

    ''' <summary>
    ''' Puts pages into tp (replacing whatever an earlier wizard left there) and shows the first.
    ''' </summary>
    Public Sub New(page As pgCalibrate, type As FeatureType, tc As TabControl, tp As TabPage, pages As List(Of ToolPage), data As Object)
        CalPage = page
        Me.Type = type
        Tabs = tc
        Tab = tp
        Me.Pages = If(pages, New List(Of ToolPage))
        _Data = data

        If Tab IsNot Nothing Then
            Tab.SuspendLayout()
            Tab.Controls.Clear()
        End If
        For Each p In Me.Pages
            p.Container = Me
            p.Visible = False
            p.Dock = DockStyle.Fill
            If Tab IsNot Nothing Then Tab.Controls.Add(p)
        Next
        If Tab IsNot Nothing Then Tab.ResumeLayout()

        ShowPage(0)
    End Sub

    ''' <summary> The page now shown </summary>
    Friend ReadOnly Property CurrentPage As ToolPage
        Get
            If CurrentIndex < 0 OrElse CurrentIndex >= Pages.Count Then Return Nothing
            Return Pages(CurrentIndex)
        End Get
    End Property

    ''' <summary>
    ''' Moves on from page: to the next page, or back to the first after the last.
    ''' </summary>
    Friend Sub NextPage(page As ToolPage)
        If page IsNot CurrentPage Then Return
        Dim idx = CurrentIndex + 1
        If idx >= Pages.Count Then idx = 0
        If idx > 0 AndAlso idx = Pages.Count - 1 Then SaveData()
        ShowPage(idx)
    End Sub

    ''' <summary> Ends the run from page and goes back to the first page </summary>
    Friend Sub Cancel(page As ToolPage)
        If page IsNot CurrentPage Then Return
        ShowPage(0)
    End Sub

    Private Sub ShowPage(idx As Integer)
        If Pages.Count = 0 Then Return
        Dim old = CurrentPage
        CurrentIndex = idx
        Dim page = Pages(idx)
        page.Init()
        page.Visible = True
        page.BringToFront()
        If old IsNot Nothing AndAlso old IsNot page Then old.Visible = False
        If Tabs IsNot Nothing Then Tabs.TabChangeLock = (idx > 0)
    End Sub

    ''' <summary> Writes every data container's results through the device's database comms </summary>
    Private Sub SaveData()
        If DataContainers Is Nothing Then Return
        Dim db As DatabaseComms = Nothing
        If CalPage IsNot Nothing AndAlso CalPage.Device IsNot Nothing Then db = CalPage.Device.DBComms
        For Each dc In DataContainers
            If Not dc.WriteToDatabase(db) Then
                AppGlobals.OutMsg("Failed saving the " & dc.ReportType.ToString() & " results", False)
            End If
        Next
    End Sub

End Class
