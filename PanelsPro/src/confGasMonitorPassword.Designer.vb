<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasMonitorPassword
    Inherits Renriren.Controls.ConfigSection

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.scrGasMon = New PanelsPro.GasMonitorScreenControl()
        Me.tlpPassword = New Renriren.Controls.TableLayoutPanel()
        Me.lblCurrentPassword = New Renriren.Controls.Label()
        Me.lblPassword = New Renriren.Controls.Label()
        Me.lblNew = New Renriren.Controls.Label()
        Me.btnNew = New Renriren.Controls.Button()
        Me.tlpScreen = New Renriren.Controls.TableLayoutPanel()
        Me.tlpPassword.SuspendLayout()
        Me.tlpScreen.SuspendLayout()
        Me.SuspendLayout()
        '
        'scrGasMon
        '
        Me.scrGasMon.AutoSize = True
        Me.scrGasMon.BackColor = System.Drawing.Color.Navy
        Me.scrGasMon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.scrGasMon.Enabled = False
        Me.scrGasMon.Location = New System.Drawing.Point(10, 10)
        Me.scrGasMon.Margin = New System.Windows.Forms.Padding(10)
        Me.scrGasMon.Name = "scrGasMon"
        Me.scrGasMon.Size = New System.Drawing.Size(273, 210)
        Me.scrGasMon.TabIndex = 0
        '
        'tlpPassword
        '
        Me.tlpPassword.AutoSize = True
        Me.tlpPassword.ColumnCount = 2
        Me.tlpPassword.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPassword.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPassword.Controls.Add(Me.lblCurrentPassword, 0, 0)
        Me.tlpPassword.Controls.Add(Me.lblPassword, 1, 0)
        Me.tlpPassword.Controls.Add(Me.lblNew, 1, 1)
        Me.tlpPassword.Controls.Add(Me.btnNew, 0, 1)
        Me.tlpPassword.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpPassword.Location = New System.Drawing.Point(160, 10)
        Me.tlpPassword.Name = "tlpPassword"
        Me.tlpPassword.Padding = New System.Windows.Forms.Padding(10)
        Me.tlpPassword.RowCount = 2
        Me.tlpPassword.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPassword.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPassword.Size = New System.Drawing.Size(292, 96)
        Me.tlpPassword.TabIndex = 1
        '
        'lblCurrentPassword
        '
        Me.lblCurrentPassword.AutoSize = True
        Me.lblCurrentPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCurrentPassword.Identifier = Nothing
        Me.lblCurrentPassword.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblCurrentPassword.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standalone
        Me.lblCurrentPassword.Location = New System.Drawing.Point(13, 10)
        Me.lblCurrentPassword.Name = "lblCurrentPassword"
        Me.lblCurrentPassword.OverrideColor = True
        Me.lblCurrentPassword.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.lblCurrentPassword.Prefix = Nothing
        Me.lblCurrentPassword.Size = New System.Drawing.Size(137, 36)
        Me.lblCurrentPassword.Suffix = Nothing
        Me.lblCurrentPassword.TabIndex = 0
        Me.lblCurrentPassword.Text = "Current Password:"
        Me.lblCurrentPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPassword.Identifier = Nothing
        Me.lblPassword.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblPassword.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standalone
        Me.lblPassword.Location = New System.Drawing.Point(156, 10)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.OverrideColor = True
        Me.lblPassword.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.lblPassword.Prefix = Nothing
        Me.lblPassword.Size = New System.Drawing.Size(123, 36)
        Me.lblPassword.Suffix = Nothing
        Me.lblPassword.TabIndex = 1
        Me.lblPassword.Text = "1 2 3 4"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNew
        '
        Me.lblNew.AutoSize = True
        Me.lblNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNew.Identifier = Nothing
        Me.lblNew.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblNew.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standalone
        Me.lblNew.Location = New System.Drawing.Point(156, 46)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.OverrideColor = True
        Me.lblNew.Prefix = Nothing
        Me.lblNew.Size = New System.Drawing.Size(123, 40)
        Me.lblNew.Suffix = Nothing
        Me.lblNew.TabIndex = 2
        Me.lblNew.Text = "[New Password]"
        Me.lblNew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNew
        '
        Me.btnNew.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNew.AutosizeWidthOnText = False
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNew.Identifier = Nothing
        Me.btnNew.Image = Nothing
        Me.btnNew.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnNew.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Standalone
        Me.btnNew.Location = New System.Drawing.Point(50, 49)
        Me.btnNew.MenuStyle = False
        Me.btnNew.MinimumAutosizeWidth = 20
        Me.btnNew.Name = "btnNew"
        Me.btnNew.PadAutosizeWidth = 5
        Me.btnNew.Prefix = Nothing
        Me.btnNew.Selected = False
        Me.btnNew.Size = New System.Drawing.Size(100, 34)
        Me.btnNew.Suffix = Nothing
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "New Password"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpScreen
        '
        Me.tlpScreen.AutoSize = True
        Me.tlpScreen.ColumnCount = 1
        Me.tlpScreen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpScreen.Controls.Add(Me.scrGasMon, 0, 0)
        Me.tlpScreen.Location = New System.Drawing.Point(458, 10)
        Me.tlpScreen.Name = "tlpScreen"
        Me.tlpScreen.RowCount = 1
        Me.tlpScreen.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpScreen.Size = New System.Drawing.Size(306, 236)
        Me.tlpScreen.TabIndex = 2
        '
        'confGasMonitorPassword
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPassword)
        Me.Controls.Add(Me.tlpScreen)
        Me.Identifier = "Password"
        Me.Name = "confGasMonitorPassword"
        Me.Size = New System.Drawing.Size(930, 272)
        Me.tlpPassword.ResumeLayout(False)
        Me.tlpPassword.PerformLayout()
        Me.tlpScreen.ResumeLayout(False)
        Me.tlpScreen.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents scrGasMon As GasMonitorScreenControl
    Friend WithEvents tlpPassword As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblCurrentPassword As Renriren.Controls.Label
    Friend WithEvents lblPassword As Renriren.Controls.Label
    Friend WithEvents lblNew As Renriren.Controls.Label
    Friend WithEvents btnNew As Renriren.Controls.Button
    Friend WithEvents tlpScreen As Renriren.Controls.TableLayoutPanel
End Class
