''' <summary>
''' The clock section of a configuration page: shows the panel's clock when the section is filled and
''' lets the user set a new date and time, or the PC's time at the moment of the write. GetDateTime
''' gives the time to write; the section counts as changed once either was edited.
''' </summary>
Public Class confTime
    Inherits ConfigSection

    Private ReadOnly lblPanelTime As New Label
    Private WithEvents chkPCTime As New CheckBox
    Private ReadOnly dtpDate As New DateTimePicker
    Private ReadOnly dtpTime As New DateTimePicker

    Public Sub New()
        lblPanelTime.AutoSize = True
        lblPanelTime.Margin = New Padding(3, 6, 3, 6)

        chkPCTime.AutoSize = True
        chkPCTime.Identifier = "UsePCTime"
        chkPCTime.Text = LoadText("UsePCTime")

        dtpDate.Format = DateTimePickerFormat.Long
        dtpDate.Width = 200
        dtpTime.Format = DateTimePickerFormat.Time
        dtpTime.ShowUpDown = True
        dtpTime.Width = 120

        Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .WrapContents = True}
        flow.Controls.Add(lblPanelTime)
        flow.SetFlowBreak(lblPanelTime, True)
        flow.Controls.Add(dtpDate)
        flow.Controls.Add(dtpTime)
        flow.SetFlowBreak(dtpTime, True)
        flow.Controls.Add(chkPCTime)
        Controls.Add(flow)
    End Sub

    ''' <summary>
    ''' Reads the panel's clock (a virtual device has none: the PC's time is shown) and puts it in
    ''' the date and time boxes, unchanged.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Dim panelTime = Date.Now
        If Device IsNot Nothing AndAlso Not Device.IsVirtual Then panelTime = Device.GetDateTime()
        lblPanelTime.Text = LoadText("PanelTime") & ": " & panelTime.ToString("dd MMM yyyy HH:mm:ss")
        chkPCTime.InitValue(False)
        dtpDate.Value = panelTime.Date
        dtpTime.Value = panelTime
        dtpDate.IsChanged = False
        dtpTime.IsChanged = False
        dtpDate.Enabled = True
        dtpTime.Enabled = True
    End Sub

    ''' <summary> The time to write: the PC's time now when chosen, else the date and time entered </summary>
    Public Function GetDateTime() As Date
        If chkPCTime.Checked Then Return Date.Now
        Return dtpDate.Value.Date + dtpTime.Value.TimeOfDay
    End Function

    Private Sub chkPCTime_CheckedChanged(sender As Object, e As EventArgs) Handles chkPCTime.CheckedChanged
        dtpDate.Enabled = Not chkPCTime.Checked
        dtpTime.Enabled = Not chkPCTime.Checked
    End Sub

End Class
