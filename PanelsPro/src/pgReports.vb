Imports Renriren.Controls
Imports Renriren.Device

''' <summary>
''' The Reports page: the configuration report of the active panel, each report section under its
''' name. A live panel's configuration is read first; a virtual one reports what it holds. Only
''' the GasMonitor has a report generator, so other panels show that they have none.
''' </summary>
Public Class pgReports
    Inherits Renriren.Controls.Page

    Private lblTitle As Renriren.Controls.Label
    Private lvwReport As System.Windows.Forms.ListView
    Private WithEvents bgwRead As System.ComponentModel.BackgroundWorker

    Public Sub New()
        lblTitle = New Renriren.Controls.Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft}
        lvwReport = New System.Windows.Forms.ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
        lvwReport.Columns.Add("Item", 200)
        lvwReport.Columns.Add("Value", 600)
        bgwRead = New System.ComponentModel.BackgroundWorker
        Controls.Add(lvwReport)
        Controls.Add(lblTitle)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        lvwReport.Items.Clear()

        Dim dev As Device = ActiveDevice
        If dev Is Nothing Then
            lblTitle.Text = ""
            Exit Sub
        End If

        lblTitle.Text = GetFriendlyName(dev.Type) & " " & dev.Serial
        If dev.Type <> DeviceType.GasMonitor Then
            lblTitle.Text &= ": no configuration report for this panel type"
        ElseIf dev.IsVirtual Then
            ShowReport(dev)
        ElseIf Not bgwRead.IsBusy Then
            lblTitle.Text &= ": reading the configuration..."
            bgwRead.RunWorkerAsync(dev)
        End If
    End Sub

    Private Sub bgwRead_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork
        Dim dev As Device = DirectCast(e.Argument, Device)
        e.Result = If(dev.Configuration.ReadFromDevice(), dev, Nothing)
    End Sub

    Private Sub bgwRead_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted
        Dim dev As Device = ActiveDevice
        ' A read for a panel that is no longer the active one is dropped.
        If dev Is Nothing OrElse dev.Type <> DeviceType.GasMonitor Then Exit Sub
        If e.Error Is Nothing AndAlso e.Result Is dev Then
            ShowReport(dev)
        Else
            lblTitle.Text = GetFriendlyName(dev.Type) & " " & dev.Serial & ": the configuration could not be read"
        End If
    End Sub

    ''' <summary>
    ''' Fills the list from the generator, which reads the active panel.
    ''' </summary>
    Private Sub ShowReport(dev As Device)
        lblTitle.Text = GetFriendlyName(dev.Type) & " " & dev.Serial
        lvwReport.BeginUpdate()
        For Each section As ConfigReportSection In New GasMonitorConfigReportGenerator().GetSections(dev.Type)
            ' A section starts with its name as a bold line.
            lvwReport.Items.Add(New ListViewItem(section.Name) With {.Font = New Font(lvwReport.Font, FontStyle.Bold)})
            For Each item As ConfigReportItem In section.Items
                lvwReport.Items.Add(New ListViewItem(New String() {item.Name, item.Value}))
            Next
        Next
        lvwReport.EndUpdate()
    End Sub

End Class
