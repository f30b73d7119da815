Imports Renriren.Controls

Partial Class PanelsProCopyDialog
    Inherits dlgNewSetup

    Protected Overrides Sub InitializeComponent()
        tlpMessage = New Renriren.Controls.TableLayoutPanel()
        btnXML = New Renriren.Controls.Button()
        lblName = New Renriren.Controls.Label()
        cmbType = New Renriren.Controls.ComboBox()
        lblMessage = New Renriren.Controls.Label()
        txtName = New Renriren.Controls.TextBox()
        btnOK = New Renriren.Controls.Button()
        dlgSave = New System.Windows.Forms.SaveFileDialog()
        pnlDialog.SuspendLayout()
        tlpMessage.SuspendLayout()
        SuspendLayout()
        '
        'pnlDialog
        '
        pnlDialog.Controls.Add(tlpMessage)
        pnlDialog.Size = New System.Drawing.Size(422, 240)
        pnlDialog.Controls.SetChildIndex(tlpMessage, 0)
        '
        'tlpMessage
        '
        tlpMessage.ColumnCount = 2
        tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        tlpMessage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        tlpMessage.Controls.Add(btnXML, 0, 4)
        tlpMessage.Controls.Add(lblName, 0, 2)
        tlpMessage.Controls.Add(cmbType, 0, 1)
        tlpMessage.Controls.Add(lblMessage, 0, 0)
        tlpMessage.Controls.Add(txtName, 0, 3)
        tlpMessage.Controls.Add(btnOK, 1, 4)
        tlpMessage.Dock = System.Windows.Forms.DockStyle.Fill
        tlpMessage.Location = New System.Drawing.Point(0, 29)
        tlpMessage.Name = "tlpMessage"
        tlpMessage.RowCount = 5
        tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        tlpMessage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        tlpMessage.Size = New System.Drawing.Size(420, 209)
        tlpMessage.TabIndex = 1
        '
        'btnXML
        '
        btnXML.Anchor = System.Windows.Forms.AnchorStyles.Left
        btnXML.AutosizeWidthOnText = False
        btnXML.BackColor = System.Drawing.Color.Transparent
        btnXML.DialogResult = System.Windows.Forms.DialogResult.None
        btnXML.Flash = False
        btnXML.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        btnXML.Identifier = "SaveToLocalFile"
        btnXML.Image = Nothing
        btnXML.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        btnXML.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        btnXML.Location = New System.Drawing.Point(15, 168)
        btnXML.Margin = New System.Windows.Forms.Padding(15, 3, 15, 3)
        btnXML.MenuStyle = False
        btnXML.MinimumAutosizeWidth = 20
        btnXML.Name = "btnXML"
        btnXML.PadAutosizeWidth = 5
        btnXML.Prefix = Nothing
        btnXML.Selected = False
        btnXML.Size = New System.Drawing.Size(120, 30)
        btnXML.Suffix = Nothing
        btnXML.TabIndex = 4
        btnXML.Text = "[SaveToLocalFile]"
        btnXML.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        lblName.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        lblName.AutoSize = True
        tlpMessage.SetColumnSpan(lblName, 2)
        lblName.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        lblName.Identifier = "NewSetupName"
        lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        lblName.Location = New System.Drawing.Point(132, 102)
        lblName.Margin = New System.Windows.Forms.Padding(3, 20, 3, 10)
        lblName.Name = "lblName"
        lblName.OverrideColor = True
        lblName.Prefix = Nothing
        lblName.Size = New System.Drawing.Size(156, 15)
        lblName.Suffix = Nothing
        lblName.TabIndex = 2
        lblName.Text = "[NewSetupName]"
        '
        'cmbType
        '
        cmbType.Anchor = System.Windows.Forms.AnchorStyles.Top
        tlpMessage.SetColumnSpan(cmbType, 2)
        cmbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbType.FormattingEnabled = True
        cmbType.IsChanged = False
        cmbType.Items.AddRange(New Object() {"XgardIQ"})
        cmbType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        cmbType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        cmbType.Location = New System.Drawing.Point(128, 54)
        cmbType.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        cmbType.Name = "cmbType"
        cmbType.SelectedTag = Nothing
        cmbType.Size = New System.Drawing.Size(164, 24)
        cmbType.TabIndex = 1
        cmbType.TextInputIsAllowed = False
        '
        'lblMessage
        '
        lblMessage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        lblMessage.AutoSize = True
        tlpMessage.SetColumnSpan(lblMessage, 2)
        lblMessage.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        lblMessage.Identifier = "NewSetupInfo"
        lblMessage.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        lblMessage.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        lblMessage.Location = New System.Drawing.Point(50, 24)
        lblMessage.Margin = New System.Windows.Forms.Padding(3, 20, 3, 10)
        lblMessage.Name = "lblMessage"
        lblMessage.OverrideColor = True
        lblMessage.Prefix = Nothing
        lblMessage.Size = New System.Drawing.Size(320, 15)
        lblMessage.Suffix = Nothing
        lblMessage.TabIndex = 0
        lblMessage.Text = "[NewSetupInfo]"
        '
        'txtName
        '
        txtName.Anchor = System.Windows.Forms.AnchorStyles.None
        txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        tlpMessage.SetColumnSpan(txtName, 2)
        txtName.Identifier = Nothing
        txtName.IsChanged = False
        txtName.IsError = False
        txtName.IsReadOnly = False
        txtName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        txtName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        txtName.Location = New System.Drawing.Point(128, 132)
        txtName.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        txtName.MaxLength = 32
        txtName.Name = "txtName"
        txtName.Prefix = Nothing
        txtName.Size = New System.Drawing.Size(164, 23)
        txtName.Suffix = Nothing
        txtName.TabIndex = 3
        '
        'btnOK
        '
        btnOK.Anchor = System.Windows.Forms.AnchorStyles.Right
        btnOK.AutosizeWidthOnText = False
        btnOK.BackColor = System.Drawing.Color.Transparent
        btnOK.DialogResult = System.Windows.Forms.DialogResult.None
        btnOK.Enabled = False
        btnOK.Flash = False
        btnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        btnOK.Identifier = "SaveToDatabase"
        btnOK.Image = Nothing
        btnOK.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        btnOK.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        btnOK.Location = New System.Drawing.Point(315, 168)
        btnOK.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        btnOK.MenuStyle = False
        btnOK.MinimumAutosizeWidth = 20
        btnOK.Name = "btnOK"
        btnOK.PadAutosizeWidth = 5
        btnOK.Prefix = Nothing
        btnOK.Selected = False
        btnOK.Size = New System.Drawing.Size(120, 30)
        btnOK.Suffix = Nothing
        btnOK.TabIndex = 0
        btnOK.Text = "[SaveToDatabase]"
        btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgSave
        '
        dlgSave.Filter = "Panels-Pro XML Files (*.ppxml)|*.ppxml"
        '
        'dlgNewSetup
        '
        AcceptButton = btnOK
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        CancelButton = btnClose
        ClientSize = New System.Drawing.Size(422, 240)
        HideCloseButton = False
        Identifier = "NewSetup"
        Name = "dlgNewSetup"
        Text = "[NewSetup]"
        pnlDialog.ResumeLayout(False)
        tlpMessage.ResumeLayout(False)
        tlpMessage.PerformLayout()
        ResumeLayout(False)

    End Sub
End Class
