<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemSimulateTile
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.tlpItem = New Renriren.Controls.TableLayoutPanel()
        Me.lblItem = New Renriren.Controls.Label()
        Me.tlpButtons = New Renriren.Controls.TableLayoutPanel()
        Me.chkSounder = New Renriren.Controls.CheckButton()
        Me.chkFault = New Renriren.Controls.CheckButton()
        Me.tlpItem.SuspendLayout()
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
        'lblItem
        '
        Me.lblItem.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblItem.AutoSize = True
        Me.lblItem.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblItem.Identifier = Nothing
        Me.lblItem.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NotSet
        Me.lblItem.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSet
        Me.lblItem.Location = New System.Drawing.Point(67, 0)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.OverrideColor = True
        Me.lblItem.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblItem.Prefix = Nothing
        Me.lblItem.Size = New System.Drawing.Size(103, 24)
        Me.lblItem.Suffix = Nothing
        Me.lblItem.TabIndex = 9
        Me.lblItem.Text = "System Events"
        '
        'tlpButtons
        '
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpButtons.ColumnCount = 7
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.Controls.Add(Me.chkSounder, 4, 0)
        Me.tlpButtons.Controls.Add(Me.chkFault, 3, 0)
        Me.tlpButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpButtons.Location = New System.Drawing.Point(0, 31)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpButtons.Size = New System.Drawing.Size(239, 34)
        Me.tlpButtons.TabIndex = 7
        '
        'chkSounder
        '
        Me.chkSounder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSounder.AutosizeWidthOnText = False
        Me.chkSounder.BackColor = System.Drawing.Color.Transparent
        Me.chkSounder.Checked = False
        Me.chkSounder.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkSounder.Flash = False
        Me.chkSounder.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkSounder.Identifier = Nothing
        Me.chkSounder.Image = Nothing
        Me.chkSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NotSet
        Me.chkSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSet
        Me.chkSounder.Location = New System.Drawing.Point(122, 3)
        Me.chkSounder.MenuStyle = False
        Me.chkSounder.MinimumAutosizeWidth = 20
        Me.chkSounder.MinimumSize = New System.Drawing.Size(28, 28)
        Me.chkSounder.Name = "chkSounder"
        Me.chkSounder.PadAutosizeWidth = 5
        Me.chkSounder.Prefix = Nothing
        Me.chkSounder.Selected = False
        Me.chkSounder.Size = New System.Drawing.Size(28, 28)
        Me.chkSounder.Suffix = Nothing
        Me.chkSounder.TabIndex = 4
        Me.chkSounder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.chkFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NotSet
        Me.chkFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSet
        Me.chkFault.Location = New System.Drawing.Point(88, 3)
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
        'SystemSimulateTile
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.tlpItem)
        Me.Controls.Add(Me.tlpButtons)
        Me.Name = "SystemSimulateTile"
        Me.Size = New System.Drawing.Size(239, 65)
        Me.tlpItem.ResumeLayout(False)
        Me.tlpItem.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkFault As Renriren.Controls.CheckButton
    Friend WithEvents chkSounder As Renriren.Controls.CheckButton
    Friend WithEvents tlpButtons As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpItem As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblItem As Renriren.Controls.Label

End Class
