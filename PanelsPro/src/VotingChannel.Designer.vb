<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VotingChannel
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

    Friend WithEvents tlpChannel As Renriren.Controls.TableLayoutPanel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpChannel = New Renriren.Controls.TableLayoutPanel()
        Me.lblIndex = New Renriren.Controls.Label()
        Me.chkAlarm1 = New Renriren.Controls.CheckBox()
        Me.chkAlarm2 = New Renriren.Controls.CheckBox()
        Me.chkAlarm3 = New Renriren.Controls.CheckBox()
        Me.chkInhibit = New Renriren.Controls.CheckBox()
        Me.chkFault = New Renriren.Controls.CheckBox()
        Me.chkHiInfo = New Renriren.Controls.CheckBox()
        Me.chkLoInfo = New Renriren.Controls.CheckBox()
        Me.tlpChannel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpChannel
        '
        Me.tlpChannel.AutoSize = True
        Me.tlpChannel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpChannel.ColumnCount = 1
        Me.tlpChannel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChannel.Controls.Add(Me.lblIndex, 0, 0)
        Me.tlpChannel.Controls.Add(Me.chkAlarm1, 0, 1)
        Me.tlpChannel.Controls.Add(Me.chkAlarm2, 0, 2)
        Me.tlpChannel.Controls.Add(Me.chkAlarm3, 0, 3)
        Me.tlpChannel.Controls.Add(Me.chkInhibit, 0, 4)
        Me.tlpChannel.Controls.Add(Me.chkFault, 0, 5)
        Me.tlpChannel.Controls.Add(Me.chkHiInfo, 0, 6)
        Me.tlpChannel.Controls.Add(Me.chkLoInfo, 0, 7)
        Me.tlpChannel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpChannel.Location = New System.Drawing.Point(0, 0)
        Me.tlpChannel.Name = "tlpChannel"
        Me.tlpChannel.RowCount = 8
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannel.Size = New System.Drawing.Size(45, 153)
        Me.tlpChannel.TabIndex = 0
        '
        'lblIndex
        '
        Me.lblIndex.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Identifier = Nothing
        Me.lblIndex.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.lblIndex.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.lblIndex.Location = New System.Drawing.Point(3, 0)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.OverrideColor = True
        Me.lblIndex.Prefix = Nothing
        Me.lblIndex.Size = New System.Drawing.Size(39, 13)
        Me.lblIndex.Suffix = Nothing
        Me.lblIndex.TabIndex = 0
        Me.lblIndex.Text = "[Index]"
        '
        'chkAlarm1
        '
        Me.chkAlarm1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkAlarm1.AutoSize = True
        Me.chkAlarm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAlarm1.Identifier = Nothing
        Me.chkAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkAlarm1.Location = New System.Drawing.Point(15, 16)
        Me.chkAlarm1.Name = "chkAlarm1"
        Me.chkAlarm1.PartnerLabel = Nothing
        Me.chkAlarm1.Prefix = Nothing
        Me.chkAlarm1.Size = New System.Drawing.Size(15, 14)
        Me.chkAlarm1.Suffix = Nothing
        Me.chkAlarm1.TabIndex = 1
        Me.chkAlarm1.UseVisualStyleBackColor = False
        Me.chkAlarm1.WordWrap = False
        '
        'chkAlarm2
        '
        Me.chkAlarm2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkAlarm2.AutoSize = True
        Me.chkAlarm2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAlarm2.Identifier = Nothing
        Me.chkAlarm2.IsChanged = False
        Me.chkAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkAlarm2.Location = New System.Drawing.Point(15, 36)
        Me.chkAlarm2.Name = "chkAlarm2"
        Me.chkAlarm2.PartnerLabel = Nothing
        Me.chkAlarm2.Prefix = Nothing
        Me.chkAlarm2.Size = New System.Drawing.Size(15, 14)
        Me.chkAlarm2.Suffix = Nothing
        Me.chkAlarm2.TabIndex = 2
        Me.chkAlarm2.UseVisualStyleBackColor = False
        Me.chkAlarm2.WordWrap = False
        '
        'chkAlarm3
        '
        Me.chkAlarm3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkAlarm3.AutoSize = True
        Me.chkAlarm3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAlarm3.Identifier = Nothing
        Me.chkAlarm3.IsChanged = False
        Me.chkAlarm3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkAlarm3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkAlarm3.Location = New System.Drawing.Point(15, 56)
        Me.chkAlarm3.Name = "chkAlarm3"
        Me.chkAlarm3.PartnerLabel = Nothing
        Me.chkAlarm3.Prefix = Nothing
        Me.chkAlarm3.Size = New System.Drawing.Size(15, 14)
        Me.chkAlarm3.Suffix = Nothing
        Me.chkAlarm3.TabIndex = 3
        Me.chkAlarm3.UseVisualStyleBackColor = False
        Me.chkAlarm3.WordWrap = False
        '
        'chkInhibit
        '
        Me.chkInhibit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkInhibit.AutoSize = True
        Me.chkInhibit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkInhibit.Identifier = Nothing
        Me.chkInhibit.IsChanged = False
        Me.chkInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkInhibit.Location = New System.Drawing.Point(15, 76)
        Me.chkInhibit.Name = "chkInhibit"
        Me.chkInhibit.PartnerLabel = Nothing
        Me.chkInhibit.Prefix = Nothing
        Me.chkInhibit.Size = New System.Drawing.Size(15, 14)
        Me.chkInhibit.Suffix = Nothing
        Me.chkInhibit.TabIndex = 4
        Me.chkInhibit.UseVisualStyleBackColor = False
        Me.chkInhibit.WordWrap = False
        '
        'chkFault
        '
        Me.chkFault.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkFault.AutoSize = True
        Me.chkFault.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkFault.Identifier = Nothing
        Me.chkFault.IsChanged = False
        Me.chkFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkFault.Location = New System.Drawing.Point(15, 96)
        Me.chkFault.Name = "chkFault"
        Me.chkFault.PartnerLabel = Nothing
        Me.chkFault.Prefix = Nothing
        Me.chkFault.Size = New System.Drawing.Size(15, 14)
        Me.chkFault.Suffix = Nothing
        Me.chkFault.TabIndex = 5
        Me.chkFault.UseVisualStyleBackColor = False
        Me.chkFault.WordWrap = False
        '
        'chkHiInfo
        '
        Me.chkHiInfo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkHiInfo.AutoSize = True
        Me.chkHiInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkHiInfo.Identifier = Nothing
        Me.chkHiInfo.IsChanged = False
        Me.chkHiInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkHiInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkHiInfo.Location = New System.Drawing.Point(15, 116)
        Me.chkHiInfo.Name = "chkHiInfo"
        Me.chkHiInfo.PartnerLabel = Nothing
        Me.chkHiInfo.Prefix = Nothing
        Me.chkHiInfo.Size = New System.Drawing.Size(15, 14)
        Me.chkHiInfo.Suffix = Nothing
        Me.chkHiInfo.TabIndex = 6
        Me.chkHiInfo.UseVisualStyleBackColor = False
        Me.chkHiInfo.WordWrap = False
        '
        'chkLoInfo
        '
        Me.chkLoInfo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkLoInfo.AutoSize = True
        Me.chkLoInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkLoInfo.Identifier = Nothing
        Me.chkLoInfo.IsChanged = False
        Me.chkLoInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.NONE
        Me.chkLoInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.STANDARD
        Me.chkLoInfo.Location = New System.Drawing.Point(15, 136)
        Me.chkLoInfo.Name = "chkLoInfo"
        Me.chkLoInfo.PartnerLabel = Nothing
        Me.chkLoInfo.Prefix = Nothing
        Me.chkLoInfo.Size = New System.Drawing.Size(15, 14)
        Me.chkLoInfo.Suffix = Nothing
        Me.chkLoInfo.TabIndex = 7
        Me.chkLoInfo.UseVisualStyleBackColor = False
        Me.chkLoInfo.WordWrap = False
        '
        'VotingChannel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpChannel)
        Me.Name = "VotingChannel"
        Me.Size = New System.Drawing.Size(45, 153)
        Me.tlpChannel.ResumeLayout(False)
        Me.tlpChannel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkLoInfo As Renriren.Controls.CheckBox
    Friend WithEvents chkHiInfo As Renriren.Controls.CheckBox
    Friend WithEvents chkFault As Renriren.Controls.CheckBox
    Friend WithEvents chkInhibit As Renriren.Controls.CheckBox
    Friend WithEvents chkAlarm3 As Renriren.Controls.CheckBox
    Friend WithEvents chkAlarm2 As Renriren.Controls.CheckBox
    Friend WithEvents lblIndex As Renriren.Controls.Label
    Friend WithEvents chkAlarm1 As Renriren.Controls.CheckBox
End Class
