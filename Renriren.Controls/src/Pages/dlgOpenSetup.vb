Imports System.IO

''' <summary>
''' Opens a saved setup: one of the setups registered in the user database (of the given type, or
''' of every type), or a setup saved to a Panels-Pro XML file. The device is made through Factory
''' (the database's GetDevice for a database setup, Factory.GetDevice(FileInfo) for a file) and is
''' left in Device when the dialog closes with OK.
''' </summary>
Public Class dlgOpenSetup
    Inherits Dialog

    ''' <summary> The device types whose setups can be listed </summary>
    Private Shared ReadOnly SetupTypes As DeviceType() = {DeviceType.GasMonitor, DeviceType.Vortex, DeviceType.GasmasterII, DeviceType.GasmasterIII}

    Private ReadOnly FilterType As DeviceType
    Private ReadOnly lblMessage As New Label
    Private WithEvents lvwSetups As New ListView
    Private WithEvents btnOpen As New Button
    Private WithEvents btnFile As New Button
    Private ReadOnly dlgOpen As New OpenFileDialog

    ''' <summary> Makes the device of the setup chosen </summary>
    Public Property Factory As IDeviceFactory
    ''' <summary> The device of the setup opened; Nothing until one is </summary>
    Public Property Device As Renriren.Device.Device

    ''' <summary> Lists the setups of every type </summary>
    Public Sub New()
        Me.New(DeviceType.Unknown)
    End Sub

    ''' <summary> Lists the setups of type only (Unknown: every type) </summary>
    Public Sub New(type As DeviceType)
        FilterType = type
        SuspendLayout()
        ClientSize = New Size(460, 360)
        Identifier = "OpenSetup"
        Text = LoadText("OpenSetup")

        lblMessage.Identifier = "OpenSetupInfo"
        lblMessage.Text = LoadText("OpenSetupInfo")
        lblMessage.Dock = DockStyle.Top
        lblMessage.Height = 30
        lblMessage.TextAlign = ContentAlignment.MiddleLeft

        lvwSetups.Dock = DockStyle.Fill
        lvwSetups.View = View.Details
        lvwSetups.FullRowSelect = True
        lvwSetups.MultiSelect = False
        lvwSetups.HideSelection = False
        lvwSetups.Columns.Add(LoadText("Name"), 260)
        lvwSetups.Columns.Add(LoadText("Type"), 150)

        btnFile.Identifier = "OpenFile"
        btnFile.Text = LoadText("OpenFile")
        btnFile.Size = New Size(120, 30)
        btnOpen.Identifier = "Open"
        btnOpen.Text = LoadText("Open")
        btnOpen.Size = New Size(120, 30)
        btnOpen.Enabled = False
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
        pnlButtons.Controls.Add(btnOpen)
        pnlButtons.Controls.Add(btnFile)

        dlgOpen.Filter = "Panels-Pro XML Files (*.ppxml)|*.ppxml|XML Files (*.xml)|*.xml"

        Dim pnlBody As New Panel With {.Dock = DockStyle.Fill}
        pnlBody.Controls.Add(lvwSetups)
        pnlBody.Controls.Add(lblMessage)
        pnlBody.Controls.Add(pnlButtons)
        lvwSetups.BringToFront()
        pnlDialog.Controls.Add(pnlBody)
        pnlBody.BringToFront()
        AcceptButton = btnOpen
        CancelButton = btnClose
        ResumeLayout(False)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        RefreshSetups()
    End Sub

    ''' <summary> The user database the setups are registered in </summary>
    Private Shared Function Database() As UserDatabaseComms
        Return If(AppGlobals.UserDatabase, New UserDatabaseComms())
    End Function

    ''' <summary> Lists the registered setups of the dialog's type(s), by name </summary>
    Friend Sub RefreshSetups()
        lvwSetups.BeginUpdate()
        lvwSetups.Items.Clear()
        Dim db = Database()
        For Each t In SetupTypes
            If FilterType <> DeviceType.Unknown AndAlso t <> FilterType Then Continue For
            If db.GetValuesFromTable("Devices", CInt(t), "Type") <> DatabaseComms.DatabaseResult.Success Then Continue For
            For Each row As DataRow In db.DataTable.Rows
                Dim item As New ListViewItem(CStr(row("Name")))
                item.SubItems.Add(GetFriendlyName(t))
                item.Tag = t
                lvwSetups.Items.Add(item)
            Next
        Next
        lvwSetups.Sorting = SortOrder.Ascending
        lvwSetups.Sort()
        lvwSetups.EndUpdate()
        btnOpen.Enabled = lvwSetups.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' Opens the database setup name of type through the database and Factory; closes with OK when a
    ''' device was made.
    ''' </summary>
    Friend Function OpenSetup(name As String, type As DeviceType) As Boolean
        Dim db = Database()
        Dim oldFactory = db.DevFactory
        Try
            If Factory IsNot Nothing Then db.DevFactory = Factory
            Device = db.GetDevice(name, type)
        Catch ex As Exception
            Device = Nothing
            AppGlobals.OutMsg(name & ": " & ex.Message, False)
        Finally
            db.DevFactory = oldFactory
        End Try
        Return Finish()
    End Function

    ''' <summary>
    ''' Opens the setup saved in the file path through Factory; closes with OK when a device was made.
    ''' Opened as a setup (the dialog of every type), a file whose name is not saved yet is registered.
    ''' </summary>
    Friend Function OpenFile(path As String) As Boolean
        Dim fileFactory = TryCast(Factory, DeviceFactory)
        Try
            Device = If(fileFactory Is Nothing, Nothing, fileFactory.GetDevice(New FileInfo(path)))
            If FilterType = DeviceType.Unknown AndAlso Device IsNot Nothing AndAlso Device.DeviceKey = 0 Then DeviceFactory.SaveNewSetup(Device, Device.Serial)
        Catch ex As Exception
            Device = Nothing
            AppGlobals.OutMsg(path & ": " & ex.Message, False)
        End Try
        Return Finish()
    End Function

    Private Function Finish() As Boolean
        If Device Is Nothing Then
            AppGlobals.RenrirenMessageBox(LoadText("OpenSetupFailed"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Return False
        End If
        DialogResult = DialogResult.OK
        Return True
    End Function

    Private Sub lvwSetups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwSetups.SelectedIndexChanged
        btnOpen.Enabled = lvwSetups.SelectedItems.Count > 0
    End Sub

    Private Sub lvwSetups_DoubleClick(sender As Object, e As EventArgs) Handles lvwSetups.DoubleClick
        btnOpen.PerformClick()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        If lvwSetups.SelectedItems.Count = 0 Then Return
        Dim item = lvwSetups.SelectedItems(0)
        OpenSetup(item.Text, CType(item.Tag, DeviceType))
    End Sub

    Private Sub btnFile_Click(sender As Object, e As EventArgs) Handles btnFile.Click
        If dlgOpen.ShowDialog(Me) = DialogResult.OK Then OpenFile(dlgOpen.FileName)
    End Sub

End Class
