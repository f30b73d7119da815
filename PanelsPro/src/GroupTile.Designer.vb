Partial Class GroupTile
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmuGroupVoter As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmuGroupReceiver As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsiEdit As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiRemove As Renriren.Controls.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmuGroupVoter = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsiEdit = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiRemove = New Renriren.Controls.ToolStripMenuItem()
        Me.cmuGroupReceiver = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmuGroupVoter.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmuGroupVoter
        '
        Me.cmuGroupVoter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiEdit, Me.tsiRemove})
        Me.cmuGroupVoter.Name = "cmuGroupVoter"
        Me.cmuGroupVoter.Size = New System.Drawing.Size(118, 48)
        '
        'tsiEdit
        '
        Me.tsiEdit.Identifier = Nothing
        Me.tsiEdit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiEdit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiEdit.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.Default
        Me.tsiEdit.Name = "tsiEdit"
        Me.tsiEdit.Prefix = Nothing
        Me.tsiEdit.Size = New System.Drawing.Size(117, 22)
        Me.tsiEdit.Suffix = Nothing
        Me.tsiEdit.Text = "Edit"
        '
        'tsiRemove
        '
        Me.tsiRemove.Identifier = Nothing
        Me.tsiRemove.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiRemove.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiRemove.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.Default
        Me.tsiRemove.Name = "tsiRemove"
        Me.tsiRemove.Prefix = Nothing
        Me.tsiRemove.Size = New System.Drawing.Size(117, 22)
        Me.tsiRemove.Suffix = Nothing
        Me.tsiRemove.Text = "Remove"
        '
        'cmuGroupReceiver
        '
        Me.cmuGroupReceiver.Name = "cmuGroupReceiver"
        Me.cmuGroupReceiver.Size = New System.Drawing.Size(61, 4)
        '
        'GroupTile
        '
        Me.ContextMenuStrip = Me.cmuGroupVoter
        Me.cmuGroupVoter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
