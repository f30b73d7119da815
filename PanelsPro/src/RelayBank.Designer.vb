<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelayBank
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
        Me.tlpRelays = New Renriren.Controls.TableLayoutPanel
        Me.chkRelay1 = New Renriren.Controls.CheckButton
        Me.chkRelay2 = New Renriren.Controls.CheckButton
        Me.chkRelay3 = New Renriren.Controls.CheckButton
        Me.chkRelay5 = New Renriren.Controls.CheckButton
        Me.chkRelay4 = New Renriren.Controls.CheckButton
        Me.chkRelay6 = New Renriren.Controls.CheckButton
        Me.chkRelay7 = New Renriren.Controls.CheckButton
        Me.chkRelay8 = New Renriren.Controls.CheckButton
        Me.tlpRelays.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpRelays
        '
        Me.tlpRelays.AutoSize = True
        Me.tlpRelays.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpRelays.ColumnCount = 8
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpRelays.Controls.Add(Me.chkRelay1, 0, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay2, 1, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay3, 2, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay5, 4, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay4, 3, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay6, 5, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay7, 6, 0)
        Me.tlpRelays.Controls.Add(Me.chkRelay8, 7, 0)
        Me.tlpRelays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRelays.Location = New System.Drawing.Point(0, 0)
        Me.tlpRelays.Name = "tlpRelays"
        Me.tlpRelays.RowCount = 1
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRelays.Size = New System.Drawing.Size(320, 40)
        Me.tlpRelays.TabIndex = 0
        '
        'chkRelay1
        '
        Me.chkRelay1.AutosizeWidthOnText = False
        Me.chkRelay1.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay1.Checked = False
        Me.chkRelay1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay1.Flash = False
        Me.chkRelay1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay1.Identifier = Nothing
        Me.chkRelay1.Image = Nothing
        Me.chkRelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay1.Location = New System.Drawing.Point(3, 3)
        Me.chkRelay1.MenuStyle = False
        Me.chkRelay1.MinimumAutosizeWidth = 20
        Me.chkRelay1.Name = "chkRelay1"
        Me.chkRelay1.PadAutosizeWidth = 5
        Me.chkRelay1.Prefix = Nothing
        Me.chkRelay1.Selected = False
        Me.chkRelay1.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay1.Suffix = Nothing
        Me.chkRelay1.TabIndex = 0
        Me.chkRelay1.Tag = "1"
        Me.chkRelay1.Text = "1"
        Me.chkRelay1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay2
        '
        Me.chkRelay2.AutosizeWidthOnText = False
        Me.chkRelay2.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay2.Checked = False
        Me.chkRelay2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay2.Flash = False
        Me.chkRelay2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay2.Identifier = Nothing
        Me.chkRelay2.Image = Nothing
        Me.chkRelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay2.Location = New System.Drawing.Point(43, 3)
        Me.chkRelay2.MenuStyle = False
        Me.chkRelay2.MinimumAutosizeWidth = 20
        Me.chkRelay2.Name = "chkRelay2"
        Me.chkRelay2.PadAutosizeWidth = 5
        Me.chkRelay2.Prefix = Nothing
        Me.chkRelay2.Selected = False
        Me.chkRelay2.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay2.Suffix = Nothing
        Me.chkRelay2.TabIndex = 1
        Me.chkRelay2.Tag = "2"
        Me.chkRelay2.Text = "2"
        Me.chkRelay2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay3
        '
        Me.chkRelay3.AutosizeWidthOnText = False
        Me.chkRelay3.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay3.Checked = False
        Me.chkRelay3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay3.Flash = False
        Me.chkRelay3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay3.Identifier = Nothing
        Me.chkRelay3.Image = Nothing
        Me.chkRelay3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay3.Location = New System.Drawing.Point(83, 3)
        Me.chkRelay3.MenuStyle = False
        Me.chkRelay3.MinimumAutosizeWidth = 20
        Me.chkRelay3.Name = "chkRelay3"
        Me.chkRelay3.PadAutosizeWidth = 5
        Me.chkRelay3.Prefix = Nothing
        Me.chkRelay3.Selected = False
        Me.chkRelay3.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay3.Suffix = Nothing
        Me.chkRelay3.TabIndex = 3
        Me.chkRelay3.Tag = "3"
        Me.chkRelay3.Text = "3"
        Me.chkRelay3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay5
        '
        Me.chkRelay5.AutosizeWidthOnText = False
        Me.chkRelay5.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay5.Checked = False
        Me.chkRelay5.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay5.Flash = False
        Me.chkRelay5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay5.Identifier = Nothing
        Me.chkRelay5.Image = Nothing
        Me.chkRelay5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay5.Location = New System.Drawing.Point(163, 3)
        Me.chkRelay5.MenuStyle = False
        Me.chkRelay5.MinimumAutosizeWidth = 20
        Me.chkRelay5.Name = "chkRelay5"
        Me.chkRelay5.PadAutosizeWidth = 5
        Me.chkRelay5.Prefix = Nothing
        Me.chkRelay5.Selected = False
        Me.chkRelay5.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay5.Suffix = Nothing
        Me.chkRelay5.TabIndex = 4
        Me.chkRelay5.Tag = "5"
        Me.chkRelay5.Text = "5"
        Me.chkRelay5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay4
        '
        Me.chkRelay4.AutosizeWidthOnText = False
        Me.chkRelay4.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay4.Checked = False
        Me.chkRelay4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay4.Flash = False
        Me.chkRelay4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay4.Identifier = Nothing
        Me.chkRelay4.Image = Nothing
        Me.chkRelay4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay4.Location = New System.Drawing.Point(123, 3)
        Me.chkRelay4.MenuStyle = False
        Me.chkRelay4.MinimumAutosizeWidth = 20
        Me.chkRelay4.Name = "chkRelay4"
        Me.chkRelay4.PadAutosizeWidth = 5
        Me.chkRelay4.Prefix = Nothing
        Me.chkRelay4.Selected = False
        Me.chkRelay4.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay4.Suffix = Nothing
        Me.chkRelay4.TabIndex = 2
        Me.chkRelay4.Tag = "4"
        Me.chkRelay4.Text = "4"
        Me.chkRelay4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay6
        '
        Me.chkRelay6.AutosizeWidthOnText = False
        Me.chkRelay6.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay6.Checked = False
        Me.chkRelay6.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay6.Flash = False
        Me.chkRelay6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay6.Identifier = Nothing
        Me.chkRelay6.Image = Nothing
        Me.chkRelay6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay6.Location = New System.Drawing.Point(203, 3)
        Me.chkRelay6.MenuStyle = False
        Me.chkRelay6.MinimumAutosizeWidth = 20
        Me.chkRelay6.Name = "chkRelay6"
        Me.chkRelay6.PadAutosizeWidth = 5
        Me.chkRelay6.Prefix = Nothing
        Me.chkRelay6.Selected = False
        Me.chkRelay6.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay6.Suffix = Nothing
        Me.chkRelay6.TabIndex = 5
        Me.chkRelay6.Tag = "6"
        Me.chkRelay6.Text = "6"
        Me.chkRelay6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay7
        '
        Me.chkRelay7.AutosizeWidthOnText = False
        Me.chkRelay7.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay7.Checked = False
        Me.chkRelay7.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay7.Flash = False
        Me.chkRelay7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay7.Identifier = Nothing
        Me.chkRelay7.Image = Nothing
        Me.chkRelay7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay7.Location = New System.Drawing.Point(243, 3)
        Me.chkRelay7.MenuStyle = False
        Me.chkRelay7.MinimumAutosizeWidth = 20
        Me.chkRelay7.Name = "chkRelay7"
        Me.chkRelay7.PadAutosizeWidth = 5
        Me.chkRelay7.Prefix = Nothing
        Me.chkRelay7.Selected = False
        Me.chkRelay7.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay7.Suffix = Nothing
        Me.chkRelay7.TabIndex = 6
        Me.chkRelay7.Tag = "7"
        Me.chkRelay7.Text = "7"
        Me.chkRelay7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRelay8
        '
        Me.chkRelay8.AutosizeWidthOnText = False
        Me.chkRelay8.BackColor = System.Drawing.Color.Transparent
        Me.chkRelay8.Checked = False
        Me.chkRelay8.DialogResult = System.Windows.Forms.DialogResult.None
        Me.chkRelay8.Flash = False
        Me.chkRelay8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.chkRelay8.Identifier = Nothing
        Me.chkRelay8.Image = Nothing
        Me.chkRelay8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Disabled
        Me.chkRelay8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkRelay8.Location = New System.Drawing.Point(283, 3)
        Me.chkRelay8.MenuStyle = False
        Me.chkRelay8.MinimumAutosizeWidth = 20
        Me.chkRelay8.Name = "chkRelay8"
        Me.chkRelay8.PadAutosizeWidth = 5
        Me.chkRelay8.Prefix = Nothing
        Me.chkRelay8.Selected = False
        Me.chkRelay8.Size = New System.Drawing.Size(34, 34)
        Me.chkRelay8.Suffix = Nothing
        Me.chkRelay8.TabIndex = 7
        Me.chkRelay8.Tag = "8"
        Me.chkRelay8.Text = "8"
        Me.chkRelay8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RelayBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpRelays)
        Me.Name = "RelayBank"
        Me.Size = New System.Drawing.Size(320, 40)
        Me.tlpRelays.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpRelays As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkRelay1 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay2 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay3 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay5 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay4 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay6 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay7 As Renriren.Controls.CheckButton
    Friend WithEvents chkRelay8 As Renriren.Controls.CheckButton

End Class
