Imports System.ComponentModel

''' <summary>
''' Lists the status bits a device has active (faults, inhibits, alarms...). While the page is shown
''' the device is read every two seconds in the background (its live outputs, then
''' Device.GetStatusData) and the list is rebuilt with one line per bit, worded by
''' ProcessStateDataItem.
''' </summary>
Public Class pgStatus
    Inherits Page

    Private ReadOnly lvwStatus As New ListViewEx
    Private WithEvents tmrRefresh As New Timer With {.Interval = 2000}
    Private WithEvents bgwStatus As New BackgroundWorker

    Public Sub New()
        lvwStatus.Dock = DockStyle.Fill
        lvwStatus.AllowSelection = False
        lvwStatus.AddColumn(LoadText("Status"), 500)
        Controls.Add(lvwStatus)
    End Sub

    ''' <summary> Reads the status now and then every two seconds </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        First = False
        RefreshStatus()
        tmrRefresh.Start()
    End Sub

    Public Overrides Sub Deinit()
        tmrRefresh.Stop()
        MyBase.Deinit()
    End Sub

    ''' <summary>
    ''' The text of one status bit. The base names the channel for the per-channel categories
    ''' (Bit is the 0-based channel) and gives the category and bit for the others.
    ''' </summary>
    Protected Overridable Function ProcessStateDataItem(item As StatusData) As String
        Select Case item.Category
            Case StatusData.StatusCategory.Inhibit, StatusData.StatusCategory.Fault,
                 StatusData.StatusCategory.CardFault, StatusData.StatusCategory.AnyAlarm
                Return LoadText("Channel") & " " & (item.Bit + 1).ToString() & ": " & LoadText(item.Category.ToString())
            Case Else
                Return item.Category.ToString() & " " & item.Bit.ToString()
        End Select
    End Function

    Private Sub tmrRefresh_Tick(sender As Object, e As EventArgs) Handles tmrRefresh.Tick
        RefreshStatus()
    End Sub

    Private Sub RefreshStatus()
        If Device Is Nothing OrElse bgwStatus.IsBusy Then Return
        bgwStatus.RunWorkerAsync(Device)
    End Sub

    ''' <summary> Reads the device's live outputs and its active status bits </summary>
    Private Sub bgwStatus_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwStatus.DoWork
        Dim dev = DirectCast(e.Argument, Renriren.Device.Device)
        If Not dev.IsVirtual Then dev.GetMainOutput()
        e.Result = dev.GetStatusData()
    End Sub

    Private Sub bgwStatus_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwStatus.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            AppGlobals.OutMsg(LoadText("Status") & ": " & e.Error.Message, False)
            Return
        End If
        lvwStatus.Items.Clear()
        Dim list = TryCast(e.Result, List(Of StatusData))
        If list Is Nothing OrElse list.Count = 0 Then
            Dim none As New ListViewExItem(lvwStatus, Nothing, Nothing)
            none.AddSubItem(LoadText("NoActiveStatus"))
            lvwStatus.AddItem(none)
        Else
            For Each item In list
                Dim row As New ListViewExItem(lvwStatus, Nothing, item)
                row.AddSubItem(ProcessStateDataItem(item))
                lvwStatus.AddItem(row)
            Next
        End If
        lvwStatus.Populate()
    End Sub

End Class
