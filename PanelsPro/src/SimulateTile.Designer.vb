<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SimulateTile
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.tlpItem = New Renriren.Controls.TableLayoutPanel()
        Me.imgItem = New Renriren.Controls.PictureBox()
        Me.lblItem = New Renriren.Controls.Label()
        Me.tlpButtons = New Renriren.Controls.TableLayoutPanel()
        Me.chkAlarm1 = New Renriren.Controls.CheckButton()
        Me.chkHiInfo = New Renriren.Controls.CheckButton()
        Me.chkAlarm2 = New Renriren.Controls.CheckButton()
        Me.chkLoInfo = New Renriren.Controls.CheckButton()
        Me.chkAlarm3 = New Renriren.Controls.CheckButton()
        Me.chkInhibit = New Renriren.Controls.CheckButton()
        Me.chkFault = New Renriren.Controls.CheckButton()
        Me.tlpItem.SuspendLayout()
        CType(Me.imgItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpItem
        '
        Me.tlpItem.AutoSize = True
        Me.tlpItem.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpItem.ColumnCount = 4
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpItem.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpItem.Controls.Add(Me.imgItem, 1, 0)
        Me.tlpItem.Controls.Add(Me.lblItem, 2, 0)
        Me.tlpItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpItem.Location = New System.Drawing.Point(0, 0)
        Me.tlpItem.Name = "tlpItem"
        Me.tlpItem.RowCount = 1
        Me.tlpItem.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpItem.Size = New System.Drawing.Size(239, 31)
        Me.tlpItem.TabIndex = 8
        '
        'imgItem
        '
        Me.imgItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imgItem.BackgroundImage = My.Resources.Resources.xgard
        Me.imgItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgItem.Image = Nothing
        Me.imgItem.Location = New System.Drawing.Point(32, 3)
        Me.imgItem.Name = "imgItem"
        Me.imgItem.Size = New System.Drawing.Size(24, 24)
        Me.imgItem.TabIndex = 8
        Me.imgItem.TabStop = False
        '
        'lblItem
        '
        Me.lblItem.AutoSize = True
        Me.lblItem.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblItem.Identifier = Nothing
        Me.lblItem.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblItem.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.lblItem.Location = New System.Drawing.Point(62, 0)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.OverrideColor = True
        Me.lblItem.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblItem.Prefix = Nothing
        Me.lblItem.Size = New System.Drawing.Size(77, 24)
        Me.lblItem.Suffix = Nothing
        Me.lblItem.TabIndex = 9
        Me.lblItem.Text = "[Detector]"
        '
        'tlpButtons
        '
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpButtons.ColumnCount = 7
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.Controls.Add(Me.chkAlarm1, 0, 0)
        Me.tlpButtons.Controls.Add(Me.chkHiInfo, 6, 0)
        Me.tlpButtons.Controls.Add(Me.chkAlarm2, 1, 0)
        Me.tlpButtons.Controls.Add(Me.chkLoInfo, 5, 0)
        Me.tlpButtons.Controls.Add(Me.chkAlarm3, 2, 0)
        Me.tlpButtons.Controls.Add(Me.chkInhibit, 4, 0)
        Me.tlpButtons.Controls.Add(Me.chkFault, 3, 0)
        Me.tlpButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpButtons.Location = New System.Drawing.Point(0, 31)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpButtons.Size = New System.Drawing.Size(239, 34)
        Me.tlpButtons.TabIndex = 7
        '
        'chkAlarm1
        '
        Me.chkAlarm1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkAlarm1.AutosizeWidthOnText = False
        Me.chkAlarm1.BackColor = System.Drawing.Color.Transparent
        Me.chkAlarm1.Checked = False
        Me.chkAlarm1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkAlarm1.Flash = False
        Me.chkAlarm1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkAlarm1.Identifier = Nothing
        Me.chkAlarm1.Image = Nothing
        Me.chkAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkAlarm1.Location = New System.Drawing.Point(3, 3)
        Me.chkAlarm1.MenuStyle = False
        Me.chkAlarm1.MinimumAutosizeWidth = 20
        Me.chkAlarm1.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkAlarm1.Name = "chkAlarm1"
        Me.chkAlarm1.PadAutosizeWidth = 5
        Me.chkAlarm1.Prefix = Nothing
        Me.chkAlarm1.Selected = False
        Me.chkAlarm1.Size = New System.Drawing.Size(28, 28)
        Me.chkAlarm1.Suffix = Nothing
        Me.chkAlarm1.TabIndex = 0
        Me.chkAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkHiInfo
        '
        Me.chkHiInfo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkHiInfo.AutosizeWidthOnText = False
        Me.chkHiInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkHiInfo.Checked = False
        Me.chkHiInfo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkHiInfo.Flash = False
        Me.chkHiInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkHiInfo.Identifier = Nothing
        Me.chkHiInfo.Image = Nothing
        Me.chkHiInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkHiInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkHiInfo.Location = New System.Drawing.Point(207, 3)
        Me.chkHiInfo.MenuStyle = False
        Me.chkHiInfo.MinimumAutosizeWidth = 20
        Me.chkHiInfo.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkHiInfo.Name = "chkHiInfo"
        Me.chkHiInfo.PadAutosizeWidth = 5
        Me.chkHiInfo.Prefix = Nothing
        Me.chkHiInfo.Selected = False
        Me.chkHiInfo.Size = New System.Drawing.Size(28, 28)
        Me.chkHiInfo.Suffix = Nothing
        Me.chkHiInfo.TabIndex = 6
        Me.chkHiInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkAlarm2
        '
        Me.chkAlarm2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkAlarm2.AutosizeWidthOnText = False
        Me.chkAlarm2.BackColor = System.Drawing.Color.Transparent
        Me.chkAlarm2.Checked = False
        Me.chkAlarm2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkAlarm2.Flash = False
        Me.chkAlarm2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkAlarm2.Identifier = Nothing
        Me.chkAlarm2.Image = Nothing
        Me.chkAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkAlarm2.Location = New System.Drawing.Point(37, 3)
        Me.chkAlarm2.MenuStyle = False
        Me.chkAlarm2.MinimumAutosizeWidth = 20
        Me.chkAlarm2.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkAlarm2.Name = "chkAlarm2"
        Me.chkAlarm2.PadAutosizeWidth = 5
        Me.chkAlarm2.Prefix = Nothing
        Me.chkAlarm2.Selected = False
        Me.chkAlarm2.Size = New System.Drawing.Size(28, 28)
        Me.chkAlarm2.Suffix = Nothing
        Me.chkAlarm2.TabIndex = 1
        Me.chkAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkLoInfo
        '
        Me.chkLoInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLoInfo.AutosizeWidthOnText = False
        Me.chkLoInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkLoInfo.Checked = False
        Me.chkLoInfo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkLoInfo.Flash = False
        Me.chkLoInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkLoInfo.Identifier = Nothing
        Me.chkLoInfo.Image = Nothing
        Me.chkLoInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkLoInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkLoInfo.Location = New System.Drawing.Point(173, 3)
        Me.chkLoInfo.MenuStyle = False
        Me.chkLoInfo.MinimumAutosizeWidth = 20
        Me.chkLoInfo.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkLoInfo.Name = "chkLoInfo"
        Me.chkLoInfo.PadAutosizeWidth = 5
        Me.chkLoInfo.Prefix = Nothing
        Me.chkLoInfo.Selected = False
        Me.chkLoInfo.Size = New System.Drawing.Size(28, 28)
        Me.chkLoInfo.Suffix = Nothing
        Me.chkLoInfo.TabIndex = 5
        Me.chkLoInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkAlarm3
        '
        Me.chkAlarm3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkAlarm3.AutosizeWidthOnText = False
        Me.chkAlarm3.BackColor = System.Drawing.Color.Transparent
        Me.chkAlarm3.Checked = False
        Me.chkAlarm3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkAlarm3.Flash = False
        Me.chkAlarm3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkAlarm3.Identifier = Nothing
        Me.chkAlarm3.Image = Nothing
        Me.chkAlarm3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkAlarm3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkAlarm3.Location = New System.Drawing.Point(71, 3)
        Me.chkAlarm3.MenuStyle = False
        Me.chkAlarm3.MinimumAutosizeWidth = 20
        Me.chkAlarm3.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkAlarm3.Name = "chkAlarm3"
        Me.chkAlarm3.PadAutosizeWidth = 5
        Me.chkAlarm3.Prefix = Nothing
        Me.chkAlarm3.Selected = False
        Me.chkAlarm3.Size = New System.Drawing.Size(28, 28)
        Me.chkAlarm3.Suffix = Nothing
        Me.chkAlarm3.TabIndex = 2
        Me.chkAlarm3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInhibit
        '
        Me.chkInhibit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkInhibit.AutosizeWidthOnText = False
        Me.chkInhibit.BackColor = System.Drawing.Color.Transparent
        Me.chkInhibit.Checked = False
        Me.chkInhibit.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkInhibit.Flash = False
        Me.chkInhibit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkInhibit.Identifier = Nothing
        Me.chkInhibit.Image = Nothing
        Me.chkInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkInhibit.Location = New System.Drawing.Point(139, 3)
        Me.chkInhibit.MenuStyle = False
        Me.chkInhibit.MinimumAutosizeWidth = 20
        Me.chkInhibit.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkInhibit.Name = "chkInhibit"
        Me.chkInhibit.PadAutosizeWidth = 5
        Me.chkInhibit.Prefix = Nothing
        Me.chkInhibit.Selected = False
        Me.chkInhibit.Size = New System.Drawing.Size(28, 28)
        Me.chkInhibit.Suffix = Nothing
        Me.chkInhibit.TabIndex = 4
        Me.chkInhibit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkFault
        '
        Me.chkFault.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFault.AutosizeWidthOnText = False
        Me.chkFault.BackColor = System.Drawing.Color.Transparent
        Me.chkFault.Checked = False
        Me.chkFault.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkFault.Flash = False
        Me.chkFault.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkFault.Identifier = Nothing
        Me.chkFault.Image = Nothing
        Me.chkFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Vortex_Lite
        Me.chkFault.Location = New System.Drawing.Point(105, 3)
        Me.chkFault.MenuStyle = False
        Me.chkFault.MinimumAutosizeWidth = 20
        Me.chkFault.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkFault.Name = "chkFault"
        Me.chkFault.PadAutosizeWidth = 5
        Me.chkFault.Prefix = Nothing
        Me.chkFault.Selected = False
        Me.chkFault.Size = New System.Drawing.Size(28, 28)
        Me.chkFault.Suffix = Nothing
        Me.chkFault.TabIndex = 3
        Me.chkFault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SimulateTile
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.tlpItem)
        Me.Controls.Add(Me.tlpButtons)
        Me.Name = "SimulateTile"
        Me.Size = New System.Drawing.Size(239, 65)
        Me.tlpItem.ResumeLayout(False)
        Me.tlpItem.PerformLayout()
        CType(Me.imgItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkAlarm1 As Renriren.Controls.CheckButton
    Friend WithEvents chkAlarm2 As Renriren.Controls.CheckButton
    Friend WithEvents chkAlarm3 As Renriren.Controls.CheckButton
    Friend WithEvents chkFault As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit As Renriren.Controls.CheckButton
    Friend WithEvents chkLoInfo As Renriren.Controls.CheckButton
    Friend WithEvents chkHiInfo As Renriren.Controls.CheckButton
    Friend WithEvents tlpButtons As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpItem As Renriren.Controls.TableLayoutPanel
    Friend WithEvents imgItem As Renriren.Controls.PictureBox
    Friend WithEvents lblItem As Renriren.Controls.Label
End Class
