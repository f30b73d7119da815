Partial Class FaultTile
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmuFault As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsiRemove As Renriren.Controls.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmuFault = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsiRemove = New Renriren.Controls.ToolStripMenuItem()
        Me.cmuFault.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmuFault
        '
        Me.cmuFault.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiRemove})
        Me.cmuFault.Name = "cmuFault"
        Me.cmuFault.Size = New System.Drawing.Size(118, 26)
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
        'FaultTile
        '
        Me.ContextMenuStrip = Me.cmuFault
        Me.cmuFault.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
