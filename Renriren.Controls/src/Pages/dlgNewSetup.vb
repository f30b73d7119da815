''' <summary>
''' Asks for a setup's name (and, when showType, its device type). "Save to database" (btnOK) keeps
''' the name typed; "Save to local file" (btnXML) asks for a .ppxml file whose path becomes the name
''' and sets SaveXML. Both close with OK. SelectedType is the chosen type, DeviceType.Unknown when the
''' dialog was cancelled or the type list is not shown. A subclass may lay the dialog out itself by
''' overriding InitializeComponent, which creates the fields below.
''' </summary>
Public Class dlgNewSetup
    Inherits Dialog

    Protected tlpMessage As TableLayoutPanel
    Protected lblMessage As Label
    Protected WithEvents cmbType As ComboBox
    Protected lblName As Label
    Protected WithEvents txtName As TextBox
    Protected WithEvents btnXML As Button
    Protected WithEvents btnOK As Button
    Protected dlgSave As System.Windows.Forms.SaveFileDialog

    Private ReadOnly ShowType As Boolean

    ''' <summary> The factory the caller makes the setup's device with </summary>
    Public Property Factory As IDeviceFactory
    ''' <summary> True when the setup is to be saved to the file SetupName </summary>
    Public Property SaveXML As Boolean
    ''' <summary> The name typed, or the chosen file's path when SaveXML </summary>
    Public Property SetupName As String = ""
    ''' <summary> The device type chosen; Unknown when cancelled or not asked </summary>
    Public Property SelectedType As DeviceType = DeviceType.Unknown

    Public Sub New(Optional showType As Boolean = True)
        MyBase.New()
        Me.ShowType = showType
        InitializeComponent()
        ' A subclass's designer layout holds language ids, not texts.
        InitStrings()

        If showType AndAlso cmbType.Items.Count = 0 Then
            For Each t In {DeviceType.GasMonitor, DeviceType.Vortex, DeviceType.GasmasterII, DeviceType.GasmasterIII}
                cmbType.AddItem(GetFriendlyName(t), t)
            Next
        End If
        If showType AndAlso cmbType.SelectedIndex < 0 AndAlso cmbType.Items.Count > 0 Then cmbType.SelectedIndex = 0
        cmbType.Visible = showType
        UpdateButtons()
    End Sub

    ''' <summary> Creates and lays out the dialog's controls </summary>
    Protected Overridable Sub InitializeComponent()
        tlpMessage = New TableLayoutPanel()
        lblMessage = New Label()
        cmbType = New ComboBox()
        lblName = New Label()
        txtName = New TextBox()
        btnXML = New Button()
        btnOK = New Button()
        dlgSave = New System.Windows.Forms.SaveFileDialog()
        pnlDialog.SuspendLayout()
        tlpMessage.SuspendLayout()
        SuspendLayout()

        tlpMessage.ColumnCount = 2
        tlpMessage.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlpMessage.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlpMessage.RowCount = 5
        tlpMessage.RowStyles.Add(New RowStyle(SizeType.Percent, 33.33333!))
        tlpMessage.RowStyles.Add(New RowStyle())
        tlpMessage.RowStyles.Add(New RowStyle(SizeType.Percent, 33.33333!))
        tlpMessage.RowStyles.Add(New RowStyle())
        tlpMessage.RowStyles.Add(New RowStyle(SizeType.Percent, 33.33333!))
        tlpMessage.Dock = DockStyle.Fill
        tlpMessage.Name = "tlpMessage"
        tlpMessage.Controls.Add(lblMessage, 0, 0)
        tlpMessage.SetColumnSpan(lblMessage, 2)
        tlpMessage.Controls.Add(cmbType, 0, 1)
        tlpMessage.SetColumnSpan(cmbType, 2)
        tlpMessage.Controls.Add(lblName, 0, 2)
        tlpMessage.SetColumnSpan(lblName, 2)
        tlpMessage.Controls.Add(txtName, 0, 3)
        tlpMessage.SetColumnSpan(txtName, 2)
        tlpMessage.Controls.Add(btnXML, 0, 4)
        tlpMessage.Controls.Add(btnOK, 1, 4)

        lblMessage.Anchor = AnchorStyles.Bottom
        lblMessage.AutoSize = True
        lblMessage.Margin = New Padding(3, 20, 3, 10)
        lblMessage.Identifier = "NewSetupInfo"
        lblMessage.Text = LoadText("NewSetupInfo")

        cmbType.Anchor = AnchorStyles.Top
        cmbType.DropDownStyle = ComboBoxStyle.DropDownList
        cmbType.Margin = New Padding(3, 5, 3, 3)
        cmbType.Size = New Size(164, 24)
        cmbType.Name = "cmbType"

        lblName.Anchor = AnchorStyles.Bottom
        lblName.AutoSize = True
        lblName.Margin = New Padding(3, 20, 3, 10)
        lblName.Identifier = "NewSetupName"
        lblName.Text = LoadText("NewSetupName")

        txtName.Anchor = AnchorStyles.None
        txtName.BorderStyle = BorderStyle.FixedSingle
        txtName.MaxLength = 32
        txtName.Size = New Size(164, 23)
        txtName.Name = "txtName"

        btnXML.Anchor = AnchorStyles.Left
        btnXML.Margin = New Padding(15, 3, 15, 3)
        btnXML.Size = New Size(120, 30)
        btnXML.Identifier = "SaveToLocalFile"
        btnXML.Text = LoadText("SaveToLocalFile")
        btnXML.Name = "btnXML"

        btnOK.Anchor = AnchorStyles.Right
        btnOK.Margin = New Padding(3, 3, 15, 3)
        btnOK.Size = New Size(120, 30)
        btnOK.Enabled = False
        btnOK.Identifier = "SaveToDatabase"
        btnOK.Text = LoadText("SaveToDatabase")
        btnOK.Name = "btnOK"

        dlgSave.Filter = "Panels-Pro XML Files (*.ppxml)|*.ppxml"

        pnlDialog.Controls.Add(tlpMessage)
        pnlDialog.Controls.SetChildIndex(tlpMessage, 0)
        AcceptButton = btnOK
        CancelButton = btnClose
        ClientSize = New Size(422, 240)
        Identifier = "NewSetup"
        Name = "dlgNewSetup"
        Text = LoadText("NewSetup")
        pnlDialog.ResumeLayout(False)
        tlpMessage.ResumeLayout(False)
        tlpMessage.PerformLayout()
        ResumeLayout(False)
    End Sub

    ''' <summary> The type picked in the list, Unknown when the list is not shown or holds none </summary>
    Private Function PickedType() As DeviceType
        If Not ShowType Then Return DeviceType.Unknown
        Dim tag = cmbType.SelectedTag
        If tag IsNot Nothing AndAlso TypeOf tag Is DeviceType Then Return DirectCast(tag, DeviceType)
        Return DeviceType.Unknown
    End Function

    ''' <summary> Saving to the database needs a name (and a type when asked) </summary>
    Private Sub UpdateButtons()
        btnOK.Enabled = txtName.Text.Trim().Length > 0 AndAlso (Not ShowType OrElse PickedType() <> DeviceType.Unknown)
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        UpdateButtons()
    End Sub

    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged
        UpdateButtons()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SetupName = txtName.Text.Trim()
        SaveXML = False
        SelectedType = PickedType()
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnXML_Click(sender As Object, e As EventArgs) Handles btnXML.Click
        If ShowType AndAlso PickedType() = DeviceType.Unknown Then Return
        dlgSave.FileName = txtName.Text.Trim()
        If dlgSave.ShowDialog(Me) <> DialogResult.OK Then Return
        SetupName = dlgSave.FileName
        SaveXML = True
        SelectedType = PickedType()
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary> A dialog closed any other way than by its two save buttons chose nothing </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        If DialogResult <> DialogResult.OK Then
            SelectedType = DeviceType.Unknown
            SetupName = ""
            SaveXML = False
        End If
        MyBase.OnFormClosed(e)
    End Sub

End Class
