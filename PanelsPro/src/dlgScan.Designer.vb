<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class dlgScan
    Inherits Renriren.Controls.Dialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgScan))
        Me.nudMBEnd = New Renriren.Controls.NumericUpDown()
        Me.nudMBStart = New Renriren.Controls.NumericUpDown()
        Me.cmbDeviceType = New Renriren.Controls.ComboBox()
        Me.cmbCOM = New Renriren.Controls.ComboBox()
        Me.lblDeviceType = New Renriren.Controls.Label()
        Me.lblCOM = New Renriren.Controls.Label()
        Me.lblAddress = New Renriren.Controls.Label()
        Me.tlpReporting = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnOK = New Renriren.Controls.Button()
        Me.pnlDialog.SuspendLayout()
        CType(Me.nudMBEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMBStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpReporting.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDialog
        '
        Me.pnlDialog.Controls.Add(Me.tlpReporting)
        Me.pnlDialog.Size = New System.Drawing.Size(443, 240)
        Me.pnlDialog.Controls.SetChildIndex(Me.tlpReporting, 0)
        '
        'nudMBEnd
        '
        Me.nudMBEnd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudMBEnd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMBEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMBEnd.ForeColor = System.Drawing.Color.Black
        Me.nudMBEnd.InError = False
        Me.nudMBEnd.IsChanged = False
        Me.nudMBEnd.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.nudMBEnd.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.nudMBEnd.Location = New System.Drawing.Point(266, 121)
        Me.nudMBEnd.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudMBEnd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMBEnd.Name = "nudMBEnd"
        Me.nudMBEnd.Size = New System.Drawing.Size(69, 23)
        Me.nudMBEnd.TabIndex = 3
        Me.nudMBEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMBEnd.UnitString = ""
        Me.nudMBEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudMBStart
        '
        Me.nudMBStart.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMBStart.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMBStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMBStart.ForeColor = System.Drawing.Color.Black
        Me.nudMBStart.InError = False
        Me.nudMBStart.IsChanged = False
        Me.nudMBStart.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.nudMBStart.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.nudMBStart.Location = New System.Drawing.Point(182, 121)
        Me.nudMBStart.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.nudMBStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMBStart.Name = "nudMBStart"
        Me.nudMBStart.Size = New System.Drawing.Size(75, 23)
        Me.nudMBStart.TabIndex = 1
        Me.nudMBStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMBStart.UnitString = ""
        Me.nudMBStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbDeviceType
        '
        Me.tlpReporting.SetColumnSpan(Me.cmbDeviceType, 2)
        Me.cmbDeviceType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDeviceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeviceType.FormattingEnabled = True
        Me.cmbDeviceType.IsChanged = False
        Me.cmbDeviceType.Items.AddRange(New Object() {"Gasmaster (II / III)", "Gasmonitor", "Vortex"})
        Me.cmbDeviceType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.cmbDeviceType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.cmbDeviceType.Location = New System.Drawing.Point(180, 64)
        Me.cmbDeviceType.Name = "cmbDeviceType"
        Me.cmbDeviceType.SelectedTag = Nothing
        Me.cmbDeviceType.Size = New System.Drawing.Size(155, 24)
        Me.cmbDeviceType.TabIndex = 27
        Me.cmbDeviceType.TextInputIsAllowed = False
        '
        'cmbCOM
        '
        Me.tlpReporting.SetColumnSpan(Me.cmbCOM, 2)
        Me.cmbCOM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCOM.FormattingEnabled = True
        Me.cmbCOM.IsChanged = False
        Me.cmbCOM.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.cmbCOM.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.cmbCOM.Location = New System.Drawing.Point(180, 91)
        Me.cmbCOM.Name = "cmbCOM"
        Me.cmbCOM.SelectedTag = Nothing
        Me.cmbCOM.Size = New System.Drawing.Size(155, 24)
        Me.cmbCOM.TabIndex = 28
        Me.cmbCOM.TextInputIsAllowed = False
        '
        'lblDeviceType
        '
        Me.lblDeviceType.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDeviceType.AutoSize = True
        Me.lblDeviceType.Identifier = ""
        Me.lblDeviceType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.lblDeviceType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.lblDeviceType.Location = New System.Drawing.Point(103, 67)
        Me.lblDeviceType.Name = "lblDeviceType"
        Me.lblDeviceType.OverrideColor = True
        Me.lblDeviceType.Prefix = Nothing
        Me.lblDeviceType.Size = New System.Drawing.Size(71, 15)
        Me.lblDeviceType.Suffix = Nothing
        Me.lblDeviceType.TabIndex = 29
        Me.lblDeviceType.Text = "Device Type"
        '
        'lblCOM
        '
        Me.lblCOM.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCOM.AutoSize = True
        Me.lblCOM.Identifier = ""
        Me.lblCOM.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.lblCOM.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.lblCOM.Location = New System.Drawing.Point(114, 95)
        Me.lblCOM.Name = "lblCOM"
        Me.lblCOM.OverrideColor = True
        Me.lblCOM.Prefix = Nothing
        Me.lblCOM.Size = New System.Drawing.Size(60, 15)
        Me.lblCOM.Suffix = Nothing
        Me.lblCOM.TabIndex = 30
        Me.lblCOM.Text = "COM Port"
        '
        'lblAddress
        '
        Me.lblAddress.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Identifier = ""
        Me.lblAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.lblAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.lblAddress.Location = New System.Drawing.Point(89, 125)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.OverrideColor = True
        Me.lblAddress.Prefix = Nothing
        Me.lblAddress.Size = New System.Drawing.Size(85, 15)
        Me.lblAddress.Suffix = Nothing
        Me.lblAddress.TabIndex = 31
        Me.lblAddress.Text = "Address Range"
        '
        'tlpReporting
        '
        Me.tlpReporting.ColumnCount = 3
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpReporting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReporting.Controls.Add(Me.lblDeviceType, 0, 1)
        Me.tlpReporting.Controls.Add(Me.nudMBEnd, 2, 3)
        Me.tlpReporting.Controls.Add(Me.lblAddress, 0, 3)
        Me.tlpReporting.Controls.Add(Me.nudMBStart, 1, 3)
        Me.tlpReporting.Controls.Add(Me.cmbDeviceType, 1, 1)
        Me.tlpReporting.Controls.Add(Me.cmbCOM, 1, 2)
        Me.tlpReporting.Controls.Add(Me.lblCOM, 0, 2)
        Me.tlpReporting.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpReporting.Controls.Add(Me.btnOK, 1, 4)
        Me.tlpReporting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReporting.Location = New System.Drawing.Point(0, 29)
        Me.tlpReporting.Name = "tlpReporting"
        Me.tlpReporting.Padding = New System.Windows.Forms.Padding(20)
        Me.tlpReporting.RowCount = 5
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpReporting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpReporting.Size = New System.Drawing.Size(441, 209)
        Me.tlpReporting.TabIndex = 32
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.tlpReporting.SetColumnSpan(Me.lblInfo, 3)
        Me.lblInfo.Identifier = ""
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.lblInfo.Location = New System.Drawing.Point(82, 33)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(276, 15)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 33
        Me.lblInfo.Text = "Select your required scan options, then click 'Scan'."
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutosizeWidthOnText = False
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOK.Flash = True
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnOK.Identifier = ""
        Me.btnOK.Image = Nothing
        Me.btnOK.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unset
        Me.btnOK.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unset
        Me.btnOK.Location = New System.Drawing.Point(180, 156)
        Me.btnOK.MenuStyle = False
        Me.btnOK.MinimumAutosizeWidth = 20
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PadAutosizeWidth = 5
        Me.btnOK.Prefix = Nothing
        Me.btnOK.Selected = False
        Me.btnOK.Size = New System.Drawing.Size(80, 30)
        Me.btnOK.Suffix = Nothing
        Me.btnOK.TabIndex = 34
        Me.btnOK.Text = "Scan"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 240)
        Me.ControlBox = False
        Me.HideCloseButton = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Identifier = ""
        Me.Image = My.Resources.Resources.ic_settings_applications_black_18dp_small
        Me.Name = "dlgScan"
        Me.Text = "Define Scan Settings"
        Me.pnlDialog.ResumeLayout(False)
        CType(Me.nudMBEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMBStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpReporting.ResumeLayout(False)
        Me.tlpReporting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nudMBEnd As Renriren.Controls.NumericUpDown
    Friend WithEvents nudMBStart As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbCOM As Renriren.Controls.ComboBox
    Friend WithEvents cmbDeviceType As Renriren.Controls.ComboBox
    Friend WithEvents lblCOM As Renriren.Controls.Label
    Friend WithEvents lblDeviceType As Renriren.Controls.Label
    Friend WithEvents lblAddress As Renriren.Controls.Label
    Friend WithEvents tlpReporting As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnOK As Renriren.Controls.Button
End Class
