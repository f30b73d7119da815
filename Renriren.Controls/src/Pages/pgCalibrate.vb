Imports System.ComponentModel

''' <summary>
''' Base of the calibration page. Above, pnlHeader holds the live readings a subclass draws; below,
''' tcTools holds one tab per tool wizard (tpZero, tpCalibrate, tpBump, plus the subclass's own), each
''' run by a ToolContainer. While the page is shown, tmrScroll ticks for the subclass's charts and a
''' live device's readings are fetched once a second by Worker (Device.GetMainOutput, the Boolean
''' result goes to RunWorkerCompleted); bgwAreYouThere checks a device that stopped answering. The
''' wizards' pages share the channels picked for a run through ChannelSelected.
''' </summary>
Public Class pgCalibrate
    Inherits Page

    Protected pnlHeader As New Panel
    Protected tcTools As New TabControl
    Protected tpZero As New TabPage
    Protected tpCalibrate As New TabPage
    Protected tpBump As New TabPage
    Protected ZeroContainer As ToolContainer
    Protected CaliContainer As ToolContainer
    Protected WithEvents tmrScroll As New Timer With {.Interval = 50}
    Protected WithEvents Worker As New BackgroundWorker
    Protected WithEvents bgwAreYouThere As New BackgroundWorker

    Private WithEvents tmrRefresh As New Timer With {.Interval = 1000}
    Private ReadOnly Selected(15) As Boolean

    Public Sub New()
        SuspendLayout()
        pnlHeader.Location = New Point(10, 10)
        pnlHeader.Size = New Size(869, 439)
        pnlHeader.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        tpZero.Text = LoadText("Zero")
        tpCalibrate.Text = LoadText("Calibrate")
        tpBump.Text = LoadText("Bump")
        tcTools.Controls.Add(tpZero)
        tcTools.Controls.Add(tpCalibrate)
        tcTools.Controls.Add(tpBump)
        tcTools.Location = New Point(10, 459)
        tcTools.Size = New Size(869, 248)
        tcTools.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        Controls.Add(pnlHeader)
        Controls.Add(tcTools)
        Size = New Size(889, 717)
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Whether channel idx (1 to 16) takes part in the current tool run.
    ''' </summary>
    Public Property ChannelSelected(idx As Integer) As Boolean
        Get
            Return Selected(idx - 1)
        End Get
        Set(value As Boolean)
            Selected(idx - 1) = value
        End Set
    End Property

    ''' <summary> Starts the chart ticks and, for a live device, the reading of its outputs </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        tmrScroll.Start()
        If Device IsNot Nothing AndAlso Not Device.IsVirtual Then tmrRefresh.Start()
    End Sub

    ''' <summary> Stops the ticks and the readings while the page is hidden </summary>
    Public Overrides Sub Deinit()
        tmrScroll.Stop()
        tmrRefresh.Stop()
        MyBase.Deinit()
    End Sub

    ''' <summary>
    ''' Lays out the tools: with no tool tab the header fills the page, else it leaves room for the
    ''' tabs.
    ''' </summary>
    Public Overridable Sub InitTools()
        If tcTools.TabPages.Count = 0 Then
            tcTools.Visible = False
            pnlHeader.Height = Height - 20
        Else
            tcTools.Visible = True
            pnlHeader.Height = Height - 30 - tcTools.Height
        End If
    End Sub

    ''' <summary> Shows only the tool tabs the device supports </summary>
    Public Overridable Sub InitLicensing()
        If Device Is Nothing Then Return
        tcTools.SetPageVisible(tpZero, Device.SupportsFeature(FeatureType.Zero))
        tcTools.SetPageVisible(tpCalibrate, Device.SupportsFeature(FeatureType.Calibrate))
        tcTools.SetPageVisible(tpBump, Device.SupportsFeature(FeatureType.Bump))
    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs) Handles tmrRefresh.Tick
        If Device Is Nothing OrElse Device.IsVirtual Then Return
        If Worker.IsBusy OrElse bgwAreYouThere.IsBusy Then Return
        Worker.RunWorkerAsync()
    End Sub

    ''' <summary> A read that throws counts as a failed read </summary>
    Private Sub Worker_DoWork(sender As Object, e As DoWorkEventArgs) Handles Worker.DoWork
        Try
            e.Result = Device.GetMainOutput()
        Catch ex As Exception
            e.Result = False
        End Try
    End Sub

    Private Sub bgwAreYouThere_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwAreYouThere.DoWork
        Try
            e.Result = Device IsNot Nothing AndAlso Device.AreYouThere()
        Catch ex As Exception
            e.Result = False
        End Try
    End Sub

    ''' <summary> A device that does not answer is no longer polled until the page is shown again </summary>
    Private Sub bgwAreYouThere_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwAreYouThere.RunWorkerCompleted
        If Not CBool(e.Result) Then
            tmrRefresh.Stop()
            AppGlobals.OutMsg("Device not responding", False)
        End If
    End Sub

End Class
