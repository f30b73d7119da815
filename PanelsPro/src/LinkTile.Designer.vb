Partial Class LinkTile
    Inherits VoteTile

    Friend WithEvents mnuLink As ContextMenuStrip
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tsiChangeItem As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiRemove As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiChangeTrigger As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiAlarmOne As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiAlarmTwo As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiAlarmThree As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiInhibit As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiFault As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiHiInfo As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiLoInfo As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiEdit As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiReverse As Renriren.Controls.ToolStripMenuItem
    Friend WithEvents tsiSep As System.Windows.Forms.ToolStripSeparator

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.mnuLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsiChangeItem = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiChangeTrigger = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiAlarmOne = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiAlarmTwo = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiAlarmThree = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiInhibit = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiFault = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiHiInfo = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiLoInfo = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiSep = New System.Windows.Forms.ToolStripSeparator()
        Me.tsiEdit = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiReverse = New Renriren.Controls.ToolStripMenuItem()
        Me.tsiRemove = New Renriren.Controls.ToolStripMenuItem()
        Me.mnuLink.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuLink
        '
        Me.mnuLink.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiChangeItem, Me.tsiChangeTrigger, Me.tsiSep, Me.tsiEdit, Me.tsiReverse, Me.tsiRemove})
        Me.mnuLink.Name = "mnuDetector"
        Me.mnuLink.Size = New System.Drawing.Size(164, 120)
        '
        'tsiChangeItem
        '
        Me.tsiChangeItem.Identifier = Nothing
        Me.tsiChangeItem.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiChangeItem.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiChangeItem.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiChangeItem.Name = "tsiChangeItem"
        Me.tsiChangeItem.Prefix = Nothing
        Me.tsiChangeItem.Size = New System.Drawing.Size(163, 22)
        Me.tsiChangeItem.Suffix = Nothing
        Me.tsiChangeItem.Text = "Change Detector"
        '
        'tsiChangeTrigger
        '
        Me.tsiChangeTrigger.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiAlarmOne, Me.tsiAlarmTwo, Me.tsiAlarmThree, Me.tsiInhibit, Me.tsiFault, Me.tsiHiInfo, Me.tsiLoInfo})
        Me.tsiChangeTrigger.Identifier = Nothing
        Me.tsiChangeTrigger.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiChangeTrigger.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiChangeTrigger.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiChangeTrigger.Name = "tsiChangeTrigger"
        Me.tsiChangeTrigger.Prefix = Nothing
        Me.tsiChangeTrigger.Size = New System.Drawing.Size(163, 22)
        Me.tsiChangeTrigger.Suffix = Nothing
        Me.tsiChangeTrigger.Text = "Trigger"
        '
        'tsiAlarmOne
        '
        Me.tsiAlarmOne.Identifier = Nothing
        Me.tsiAlarmOne.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiAlarmOne.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiAlarmOne.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiAlarmOne.Name = "tsiAlarmOne"
        Me.tsiAlarmOne.Prefix = Nothing
        Me.tsiAlarmOne.ShortcutKeyDisplayString = "Num 1"
        Me.tsiAlarmOne.Size = New System.Drawing.Size(182, 22)
        Me.tsiAlarmOne.Suffix = Nothing
        Me.tsiAlarmOne.Tag = "1"
        Me.tsiAlarmOne.Text = "Alarm One"
        '
        'tsiAlarmTwo
        '
        Me.tsiAlarmTwo.Identifier = Nothing
        Me.tsiAlarmTwo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiAlarmTwo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiAlarmTwo.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiAlarmTwo.Name = "tsiAlarmTwo"
        Me.tsiAlarmTwo.Prefix = Nothing
        Me.tsiAlarmTwo.ShortcutKeyDisplayString = "Num 2"
        Me.tsiAlarmTwo.Size = New System.Drawing.Size(182, 22)
        Me.tsiAlarmTwo.Suffix = Nothing
        Me.tsiAlarmTwo.Tag = "2"
        Me.tsiAlarmTwo.Text = "Alarm Two"
        '
        'tsiAlarmThree
        '
        Me.tsiAlarmThree.Identifier = Nothing
        Me.tsiAlarmThree.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiAlarmThree.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiAlarmThree.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiAlarmThree.Name = "tsiAlarmThree"
        Me.tsiAlarmThree.Prefix = Nothing
        Me.tsiAlarmThree.ShortcutKeyDisplayString = "Num 3"
        Me.tsiAlarmThree.Size = New System.Drawing.Size(182, 22)
        Me.tsiAlarmThree.Suffix = Nothing
        Me.tsiAlarmThree.Tag = "3"
        Me.tsiAlarmThree.Text = "Alarm Three"
        '
        'tsiInhibit
        '
        Me.tsiInhibit.Identifier = Nothing
        Me.tsiInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiInhibit.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiInhibit.Name = "tsiInhibit"
        Me.tsiInhibit.Prefix = Nothing
        Me.tsiInhibit.ShortcutKeyDisplayString = "Num 4"
        Me.tsiInhibit.Size = New System.Drawing.Size(182, 22)
        Me.tsiInhibit.Suffix = Nothing
        Me.tsiInhibit.Tag = "4"
        Me.tsiInhibit.Text = "Inhibit"
        '
        'tsiFault
        '
        Me.tsiFault.Identifier = Nothing
        Me.tsiFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiFault.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiFault.Name = "tsiFault"
        Me.tsiFault.Prefix = Nothing
        Me.tsiFault.ShortcutKeyDisplayString = "Num 5"
        Me.tsiFault.Size = New System.Drawing.Size(182, 22)
        Me.tsiFault.Suffix = Nothing
        Me.tsiFault.Tag = "5"
        Me.tsiFault.Text = "Fault"
        '
        'tsiHiInfo
        '
        Me.tsiHiInfo.Identifier = Nothing
        Me.tsiHiInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiHiInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiHiInfo.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiHiInfo.Name = "tsiHiInfo"
        Me.tsiHiInfo.Prefix = Nothing
        Me.tsiHiInfo.ShortcutKeyDisplayString = "Num 6"
        Me.tsiHiInfo.Size = New System.Drawing.Size(182, 22)
        Me.tsiHiInfo.Suffix = Nothing
        Me.tsiHiInfo.Tag = "6"
        Me.tsiHiInfo.Text = "Hi Info"
        '
        'tsiLoInfo
        '
        Me.tsiLoInfo.Identifier = Nothing
        Me.tsiLoInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiLoInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiLoInfo.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiLoInfo.Name = "tsiLoInfo"
        Me.tsiLoInfo.Prefix = Nothing
        Me.tsiLoInfo.ShortcutKeyDisplayString = "Num 7"
        Me.tsiLoInfo.Size = New System.Drawing.Size(182, 22)
        Me.tsiLoInfo.Suffix = Nothing
        Me.tsiLoInfo.Tag = "7"
        Me.tsiLoInfo.Text = "Lo Info"
        '
        'tsiSep
        '
        Me.tsiSep.Name = "tsiSep"
        Me.tsiSep.Size = New System.Drawing.Size(160, 6)
        '
        'tsiEdit
        '
        Me.tsiEdit.Identifier = Nothing
        Me.tsiEdit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiEdit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiEdit.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiEdit.Name = "tsiEdit"
        Me.tsiEdit.Prefix = Nothing
        Me.tsiEdit.Size = New System.Drawing.Size(163, 22)
        Me.tsiEdit.Suffix = Nothing
        Me.tsiEdit.Text = "Edit"
        '
        'tsiReverse
        '
        Me.tsiReverse.Identifier = Nothing
        Me.tsiReverse.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiReverse.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiReverse.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiReverse.Name = "tsiReverse"
        Me.tsiReverse.Prefix = Nothing
        Me.tsiReverse.Size = New System.Drawing.Size(163, 22)
        Me.tsiReverse.Suffix = Nothing
        Me.tsiReverse.Text = "Reverse"
        '
        'tsiRemove
        '
        Me.tsiRemove.Identifier = Nothing
        Me.tsiRemove.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.tsiRemove.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.tsiRemove.MenuButtonType = Renriren.Controls.MenuPanel.MenuButtonType.None
        Me.tsiRemove.Name = "tsiRemove"
        Me.tsiRemove.Prefix = Nothing
        Me.tsiRemove.Size = New System.Drawing.Size(163, 22)
        Me.tsiRemove.Suffix = Nothing
        Me.tsiRemove.Text = "Remove"
        '
        'LinkTile
        '
        Me.ContextMenuStrip = Me.mnuLink
        Me.mnuLink.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
