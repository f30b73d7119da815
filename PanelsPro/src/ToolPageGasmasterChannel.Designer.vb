<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageGasmasterChannel
    Inherits Renriren.Controls.ToolPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel
        Me.lblInfo = New Renriren.Controls.Label
        Me.btnCancel = New Renriren.Controls.Button
        Me.tlpChannels = New Renriren.Controls.TableLayoutPanel
        Me.btnChan4 = New Renriren.Controls.Button
        Me.btnChan3 = New Renriren.Controls.Button
        Me.btnChan2 = New Renriren.Controls.Button
        Me.btnChan1 = New Renriren.Controls.Button
        Me.tlpPage.SuspendLayout()
        Me.tlpChannels.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.btnCancel, 0, 2)
        Me.tlpPage.Controls.Add(Me.tlpChannels, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Size = New System.Drawing.Size(543, 329)
        Me.tlpPage.TabIndex = 1
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Identifier = "PanelCalInfo"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(236, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(71, 53)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Info]"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = Nothing
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnCancel.Location = New System.Drawing.Point(226, 292)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(90, 34)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpChannels
        '
        Me.tlpChannels.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpChannels.AutoSize = True
        Me.tlpChannels.ColumnCount = 4
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpChannels.Controls.Add(Me.btnChan4, 3, 0)
        Me.tlpChannels.Controls.Add(Me.btnChan3, 2, 0)
        Me.tlpChannels.Controls.Add(Me.btnChan2, 1, 0)
        Me.tlpChannels.Controls.Add(Me.btnChan1, 0, 0)
        Me.tlpChannels.Location = New System.Drawing.Point(3, 56)
        Me.tlpChannels.Name = "tlpChannels"
        Me.tlpChannels.RowCount = 1
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpChannels.Size = New System.Drawing.Size(537, 61)
        Me.tlpChannels.TabIndex = 4
        '
        'btnChan4
        '
        Me.btnChan4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnChan4.AutosizeWidthOnText = False
        Me.btnChan4.BackColor = System.Drawing.Color.Transparent
        Me.btnChan4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnChan4.Flash = False
        Me.btnChan4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnChan4.Identifier = "Channel"
        Me.btnChan4.Image = Nothing
        Me.btnChan4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnChan4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnChan4.Location = New System.Drawing.Point(423, 20)
        Me.btnChan4.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnChan4.MenuStyle = False
        Me.btnChan4.MinimumAutosizeWidth = 20
        Me.btnChan4.Name = "btnChan4"
        Me.btnChan4.PadAutosizeWidth = 5
        Me.btnChan4.Prefix = Nothing
        Me.btnChan4.Selected = False
        Me.btnChan4.Size = New System.Drawing.Size(134, 38)
        Me.btnChan4.Suffix = " 4"
        Me.btnChan4.TabIndex = 18
        Me.btnChan4.Text = "[Channel]"
        Me.btnChan4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChan3
        '
        Me.btnChan3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnChan3.AutosizeWidthOnText = False
        Me.btnChan3.BackColor = System.Drawing.Color.Transparent
        Me.btnChan3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnChan3.Flash = False
        Me.btnChan3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnChan3.Identifier = "Channel"
        Me.btnChan3.Image = Nothing
        Me.btnChan3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnChan3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnChan3.Location = New System.Drawing.Point(283, 20)
        Me.btnChan3.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnChan3.MenuStyle = False
        Me.btnChan3.MinimumAutosizeWidth = 20
        Me.btnChan3.Name = "btnChan3"
        Me.btnChan3.PadAutosizeWidth = 5
        Me.btnChan3.Prefix = Nothing
        Me.btnChan3.Selected = False
        Me.btnChan3.Size = New System.Drawing.Size(134, 38)
        Me.btnChan3.Suffix = " 3"
        Me.btnChan3.TabIndex = 17
        Me.btnChan3.Text = "[Channel]"
        Me.btnChan3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChan2
        '
        Me.btnChan2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnChan2.AutosizeWidthOnText = False
        Me.btnChan2.BackColor = System.Drawing.Color.Transparent
        Me.btnChan2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnChan2.Flash = False
        Me.btnChan2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnChan2.Identifier = "Channel"
        Me.btnChan2.Image = Nothing
        Me.btnChan2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnChan2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnChan2.Location = New System.Drawing.Point(143, 20)
        Me.btnChan2.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnChan2.MenuStyle = False
        Me.btnChan2.MinimumAutosizeWidth = 20
        Me.btnChan2.Name = "btnChan2"
        Me.btnChan2.PadAutosizeWidth = 5
        Me.btnChan2.Prefix = Nothing
        Me.btnChan2.Selected = False
        Me.btnChan2.Size = New System.Drawing.Size(134, 38)
        Me.btnChan2.Suffix = " 2"
        Me.btnChan2.TabIndex = 16
        Me.btnChan2.Text = "[Channel]"
        Me.btnChan2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChan1
        '
        Me.btnChan1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnChan1.AutosizeWidthOnText = False
        Me.btnChan1.BackColor = System.Drawing.Color.Transparent
        Me.btnChan1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnChan1.Flash = False
        Me.btnChan1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnChan1.Identifier = "Channel"
        Me.btnChan1.Image = Nothing
        Me.btnChan1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnChan1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnChan1.Location = New System.Drawing.Point(3, 20)
        Me.btnChan1.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnChan1.MenuStyle = False
        Me.btnChan1.MinimumAutosizeWidth = 20
        Me.btnChan1.Name = "btnChan1"
        Me.btnChan1.PadAutosizeWidth = 5
        Me.btnChan1.Prefix = Nothing
        Me.btnChan1.Selected = False
        Me.btnChan1.Size = New System.Drawing.Size(134, 38)
        Me.btnChan1.Suffix = " 1"
        Me.btnChan1.TabIndex = 3
        Me.btnChan1.Text = "[Channel]"
        Me.btnChan1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolPageGasmasterChannel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "ToolPageGasmasterChannel"
        Me.Size = New System.Drawing.Size(543, 329)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpChannels.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents tlpChannels As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnChan4 As Renriren.Controls.Button
    Friend WithEvents btnChan3 As Renriren.Controls.Button
    Friend WithEvents btnChan2 As Renriren.Controls.Button
    Friend WithEvents btnChan1 As Renriren.Controls.Button

End Class
