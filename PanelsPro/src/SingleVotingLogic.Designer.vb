<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SingleVotingLogic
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
        Me.tlpLogic = New Renriren.Controls.TableLayoutPanel()
        Me.bankVote3 = New PanelsPro.VotingBank()
        Me.bankVote2 = New PanelsPro.VotingBank()
        Me.bankVote1 = New PanelsPro.VotingBank()
        Me.tlpVotes = New Renriren.Controls.TableLayoutPanel()
        Me.lblOf = New Renriren.Controls.Label()
        Me.lblSounder = New Renriren.Controls.Label()
        Me.lblSysFault = New Renriren.Controls.Label()
        Me.lblLinkTo = New Renriren.Controls.Label()
        Me.lblLoInfo = New Renriren.Controls.Label()
        Me.lblHiInfo = New Renriren.Controls.Label()
        Me.lblFault = New Renriren.Controls.Label()
        Me.lblInhibit = New Renriren.Controls.Label()
        Me.lblAlarm3 = New Renriren.Controls.Label()
        Me.lblAlarm2 = New Renriren.Controls.Label()
        Me.lblAlarm1 = New Renriren.Controls.Label()
        Me.lblAlarmType = New Renriren.Controls.Label()
        Me.lblVoteCount = New Renriren.Controls.Label()
        Me.chkFault = New Renriren.Controls.CheckBox()
        Me.chkSounder = New Renriren.Controls.CheckBox()
        Me.nudVoteCount = New Renriren.Controls.NumericUpDown()
        Me.tlpLogic.SuspendLayout()
        Me.tlpVotes.SuspendLayout()
        CType(Me.nudVoteCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpLogic
        '
        Me.tlpLogic.AutoSize = True
        Me.tlpLogic.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpLogic.ColumnCount = 3
        Me.tlpVotes.SetColumnSpan(Me.tlpLogic, 4)
        Me.tlpLogic.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLogic.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLogic.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpLogic.Controls.Add(Me.bankVote3, 0, 0)
        Me.tlpLogic.Controls.Add(Me.bankVote2, 0, 0)
        Me.tlpLogic.Controls.Add(Me.bankVote1, 0, 0)
        Me.tlpLogic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLogic.Location = New System.Drawing.Point(74, 0)
        Me.tlpLogic.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpLogic.Name = "tlpLogic"
        Me.tlpLogic.RowCount = 1
        Me.tlpVotes.SetRowSpan(Me.tlpLogic, 8)
        Me.tlpLogic.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogic.Size = New System.Drawing.Size(360, 160)
        Me.tlpLogic.TabIndex = 0
        '
        'bankVote3
        '
        Me.bankVote3.AutoSize = True
        Me.bankVote3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bankVote3.Index = 3
        Me.bankVote3.Location = New System.Drawing.Point(15, 3)
        Me.bankVote3.Name = "bankVote3"
        Me.bankVote3.Size = New System.Drawing.Size(0, 0)
        Me.bankVote3.TabIndex = 2
        '
        'bankVote2
        '
        Me.bankVote2.AutoSize = True
        Me.bankVote2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bankVote2.Index = 2
        Me.bankVote2.Location = New System.Drawing.Point(9, 3)
        Me.bankVote2.Name = "bankVote2"
        Me.bankVote2.Size = New System.Drawing.Size(0, 0)
        Me.bankVote2.TabIndex = 1
        '
        'bankVote1
        '
        Me.bankVote1.AutoSize = True
        Me.bankVote1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bankVote1.Index = 1
        Me.bankVote1.Location = New System.Drawing.Point(3, 3)
        Me.bankVote1.Name = "bankVote1"
        Me.bankVote1.Size = New System.Drawing.Size(0, 0)
        Me.bankVote1.TabIndex = 0
        '
        'tlpVotes
        '
        Me.tlpVotes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpVotes.ColumnCount = 5
        Me.tlpVotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpVotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpVotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpVotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpVotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpVotes.Controls.Add(Me.lblOf, 3, 9)
        Me.tlpVotes.Controls.Add(Me.lblSounder, 4, 8)
        Me.tlpVotes.Controls.Add(Me.lblSysFault, 2, 8)
        Me.tlpVotes.Controls.Add(Me.lblLinkTo, 0, 8)
        Me.tlpVotes.Controls.Add(Me.lblLoInfo, 0, 7)
        Me.tlpVotes.Controls.Add(Me.tlpLogic, 1, 0)
        Me.tlpVotes.Controls.Add(Me.lblHiInfo, 0, 6)
        Me.tlpVotes.Controls.Add(Me.lblFault, 0, 5)
        Me.tlpVotes.Controls.Add(Me.lblInhibit, 0, 4)
        Me.tlpVotes.Controls.Add(Me.lblAlarm3, 0, 3)
        Me.tlpVotes.Controls.Add(Me.lblAlarm2, 0, 2)
        Me.tlpVotes.Controls.Add(Me.lblAlarm1, 0, 1)
        Me.tlpVotes.Controls.Add(Me.lblAlarmType, 0, 0)
        Me.tlpVotes.Controls.Add(Me.lblVoteCount, 0, 9)
        Me.tlpVotes.Controls.Add(Me.chkFault, 1, 8)
        Me.tlpVotes.Controls.Add(Me.chkSounder, 3, 8)
        Me.tlpVotes.Controls.Add(Me.nudVoteCount, 1, 9)
        Me.tlpVotes.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpVotes.Location = New System.Drawing.Point(3, 3)
        Me.tlpVotes.Name = "tlpVotes"
        Me.tlpVotes.RowCount = 10
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpVotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpVotes.Size = New System.Drawing.Size(434, 226)
        Me.tlpVotes.TabIndex = 1
        '
        'lblOf
        '
        Me.lblOf.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblOf.AutoSize = True
        Me.tlpVotes.SetColumnSpan(Me.lblOf, 2)
        Me.lblOf.Identifier = Nothing
        Me.lblOf.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblOf.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblOf.Location = New System.Drawing.Point(184, 200)
        Me.lblOf.Name = "lblOf"
        Me.lblOf.OverrideColor = True
        Me.lblOf.Prefix = Nothing
        Me.lblOf.Size = New System.Drawing.Size(28, 15)
        Me.lblOf.Suffix = Nothing
        Me.lblOf.TabIndex = 15
        Me.lblOf.Text = "of X"
        '
        'lblSounder
        '
        Me.lblSounder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSounder.AutoSize = True
        Me.lblSounder.Identifier = Nothing
        Me.lblSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblSounder.Location = New System.Drawing.Point(218, 172)
        Me.lblSounder.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblSounder.Name = "lblSounder"
        Me.lblSounder.OverrideColor = True
        Me.lblSounder.Prefix = Nothing
        Me.lblSounder.Size = New System.Drawing.Size(92, 15)
        Me.lblSounder.Suffix = Nothing
        Me.lblSounder.TabIndex = 13
        Me.lblSounder.Text = "System Sounder"
        '
        'lblSysFault
        '
        Me.lblSysFault.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSysFault.AutoSize = True
        Me.lblSysFault.Identifier = Nothing
        Me.lblSysFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblSysFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblSysFault.Location = New System.Drawing.Point(104, 172)
        Me.lblSysFault.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblSysFault.Name = "lblSysFault"
        Me.lblSysFault.OverrideColor = True
        Me.lblSysFault.Prefix = Nothing
        Me.lblSysFault.Size = New System.Drawing.Size(74, 15)
        Me.lblSysFault.Suffix = Nothing
        Me.lblSysFault.TabIndex = 12
        Me.lblSysFault.Text = "System Fault"
        '
        'lblLinkTo
        '
        Me.lblLinkTo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblLinkTo.AutoSize = True
        Me.lblLinkTo.Identifier = Nothing
        Me.lblLinkTo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblLinkTo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblLinkTo.Location = New System.Drawing.Point(25, 172)
        Me.lblLinkTo.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblLinkTo.Name = "lblLinkTo"
        Me.lblLinkTo.OverrideColor = True
        Me.lblLinkTo.Prefix = Nothing
        Me.lblLinkTo.Size = New System.Drawing.Size(46, 15)
        Me.lblLinkTo.Suffix = Nothing
        Me.lblLinkTo.TabIndex = 8
        Me.lblLinkTo.Text = "Link To"
        '
        'lblLoInfo
        '
        Me.lblLoInfo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblLoInfo.AutoSize = True
        Me.lblLoInfo.Identifier = Nothing
        Me.lblLoInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblLoInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblLoInfo.Location = New System.Drawing.Point(18, 142)
        Me.lblLoInfo.Name = "lblLoInfo"
        Me.lblLoInfo.OverrideColor = True
        Me.lblLoInfo.Prefix = Nothing
        Me.lblLoInfo.Size = New System.Drawing.Size(53, 15)
        Me.lblLoInfo.Suffix = Nothing
        Me.lblLoInfo.TabIndex = 7
        Me.lblLoInfo.Text = "Low Info"
        '
        'lblHiInfo
        '
        Me.lblHiInfo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblHiInfo.AutoSize = True
        Me.lblHiInfo.Identifier = Nothing
        Me.lblHiInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblHiInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblHiInfo.Location = New System.Drawing.Point(28, 122)
        Me.lblHiInfo.Name = "lblHiInfo"
        Me.lblHiInfo.OverrideColor = True
        Me.lblHiInfo.Prefix = Nothing
        Me.lblHiInfo.Size = New System.Drawing.Size(43, 15)
        Me.lblHiInfo.Suffix = Nothing
        Me.lblHiInfo.TabIndex = 6
        Me.lblHiInfo.Text = "Hi Info"
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFault.AutoSize = True
        Me.lblFault.Identifier = Nothing
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblFault.Location = New System.Drawing.Point(38, 102)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = True
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(33, 15)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 5
        Me.lblFault.Text = "Fault"
        '
        'lblInhibit
        '
        Me.lblInhibit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblInhibit.AutoSize = True
        Me.lblInhibit.Identifier = Nothing
        Me.lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblInhibit.Location = New System.Drawing.Point(30, 82)
        Me.lblInhibit.Name = "lblInhibit"
        Me.lblInhibit.OverrideColor = True
        Me.lblInhibit.Prefix = Nothing
        Me.lblInhibit.Size = New System.Drawing.Size(41, 15)
        Me.lblInhibit.Suffix = Nothing
        Me.lblInhibit.TabIndex = 4
        Me.lblInhibit.Text = "Inhibit"
        '
        'lblAlarm3
        '
        Me.lblAlarm3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAlarm3.AutoSize = True
        Me.lblAlarm3.Identifier = Nothing
        Me.lblAlarm3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblAlarm3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblAlarm3.Location = New System.Drawing.Point(23, 62)
        Me.lblAlarm3.Name = "lblAlarm3"
        Me.lblAlarm3.OverrideColor = True
        Me.lblAlarm3.Prefix = Nothing
        Me.lblAlarm3.Size = New System.Drawing.Size(48, 15)
        Me.lblAlarm3.Suffix = Nothing
        Me.lblAlarm3.TabIndex = 3
        Me.lblAlarm3.Text = "Alarm 3"
        '
        'lblAlarm2
        '
        Me.lblAlarm2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAlarm2.AutoSize = True
        Me.lblAlarm2.Identifier = Nothing
        Me.lblAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblAlarm2.Location = New System.Drawing.Point(23, 42)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.OverrideColor = True
        Me.lblAlarm2.Prefix = Nothing
        Me.lblAlarm2.Size = New System.Drawing.Size(48, 15)
        Me.lblAlarm2.Suffix = Nothing
        Me.lblAlarm2.TabIndex = 2
        Me.lblAlarm2.Text = "Alarm 2"
        '
        'lblAlarm1
        '
        Me.lblAlarm1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAlarm1.AutoSize = True
        Me.lblAlarm1.Identifier = Nothing
        Me.lblAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblAlarm1.Location = New System.Drawing.Point(23, 22)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.OverrideColor = True
        Me.lblAlarm1.Prefix = Nothing
        Me.lblAlarm1.Size = New System.Drawing.Size(48, 15)
        Me.lblAlarm1.Suffix = Nothing
        Me.lblAlarm1.TabIndex = 1
        Me.lblAlarm1.Text = "Alarm 1"
        '
        'lblAlarmType
        '
        Me.lblAlarmType.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAlarmType.AutoSize = True
        Me.lblAlarmType.Identifier = Nothing
        Me.lblAlarmType.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblAlarmType.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblAlarmType.Location = New System.Drawing.Point(3, 2)
        Me.lblAlarmType.Name = "lblAlarmType"
        Me.lblAlarmType.OverrideColor = True
        Me.lblAlarmType.Prefix = Nothing
        Me.lblAlarmType.Size = New System.Drawing.Size(68, 15)
        Me.lblAlarmType.Suffix = Nothing
        Me.lblAlarmType.TabIndex = 0
        Me.lblAlarmType.Text = "Alarm Type"
        Me.lblAlarmType.Visible = False
        '
        'lblVoteCount
        '
        Me.lblVoteCount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblVoteCount.AutoSize = True
        Me.lblVoteCount.Identifier = Nothing
        Me.lblVoteCount.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.lblVoteCount.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.lblVoteCount.Location = New System.Drawing.Point(4, 200)
        Me.lblVoteCount.Name = "lblVoteCount"
        Me.lblVoteCount.OverrideColor = True
        Me.lblVoteCount.Prefix = Nothing
        Me.lblVoteCount.Size = New System.Drawing.Size(67, 15)
        Me.lblVoteCount.Suffix = Nothing
        Me.lblVoteCount.TabIndex = 9
        Me.lblVoteCount.Text = "Vote Count"
        '
        'chkFault
        '
        Me.chkFault.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFault.AutoSize = True
        Me.chkFault.Identifier = Nothing
        Me.chkFault.IsChanged = False
        Me.chkFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.chkFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.chkFault.Location = New System.Drawing.Point(83, 173)
        Me.chkFault.Margin = New System.Windows.Forms.Padding(9, 13, 3, 3)
        Me.chkFault.Name = "chkFault"
        Me.chkFault.PartnerLabel = Me.lblSysFault
        Me.chkFault.Prefix = Nothing
        Me.chkFault.Size = New System.Drawing.Size(15, 14)
        Me.chkFault.Suffix = Nothing
        Me.chkFault.TabIndex = 10
        Me.chkFault.UseVisualStyleBackColor = True
        Me.chkFault.WordWrap = False
        '
        'chkSounder
        '
        Me.chkSounder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkSounder.AutoSize = True
        Me.chkSounder.Identifier = Nothing
        Me.chkSounder.IsChanged = False
        Me.chkSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.chkSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.chkSounder.Location = New System.Drawing.Point(197, 173)
        Me.chkSounder.Margin = New System.Windows.Forms.Padding(16, 13, 3, 3)
        Me.chkSounder.Name = "chkSounder"
        Me.chkSounder.PartnerLabel = Me.lblSounder
        Me.chkSounder.Prefix = Nothing
        Me.chkSounder.Size = New System.Drawing.Size(15, 14)
        Me.chkSounder.Suffix = Nothing
        Me.chkSounder.TabIndex = 11
        Me.chkSounder.UseVisualStyleBackColor = True
        Me.chkSounder.WordWrap = False
        '
        'nudVoteCount
        '
        Me.nudVoteCount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.nudVoteCount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudVoteCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpVotes.SetColumnSpan(Me.nudVoteCount, 2)
        Me.nudVoteCount.ForeColor = System.Drawing.Color.Black
        Me.nudVoteCount.InError = False
        Me.nudVoteCount.IsChanged = False
        Me.nudVoteCount.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Request
        Me.nudVoteCount.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Type0
        Me.nudVoteCount.Location = New System.Drawing.Point(124, 197)
        Me.nudVoteCount.Margin = New System.Windows.Forms.Padding(9, 5, 3, 3)
        Me.nudVoteCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudVoteCount.Name = "nudVoteCount"
        Me.nudVoteCount.Size = New System.Drawing.Size(54, 23)
        Me.nudVoteCount.TabIndex = 14
        Me.nudVoteCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudVoteCount.UnitString = ""
        Me.nudVoteCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SingleVotingLogic
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpVotes)
        Me.DoubleBuffered = True
        Me.Name = "SingleVotingLogic"
        Me.Size = New System.Drawing.Size(440, 232)
        Me.tlpLogic.ResumeLayout(False)
        Me.tlpLogic.PerformLayout()
        Me.tlpVotes.ResumeLayout(False)
        Me.tlpVotes.PerformLayout()
        CType(Me.nudVoteCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpLogic As Renriren.Controls.TableLayoutPanel
    Friend WithEvents bankVote1 As VotingBank
    Friend WithEvents bankVote3 As VotingBank
    Friend WithEvents bankVote2 As VotingBank
    Friend WithEvents tlpVotes As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblOf As Renriren.Controls.Label
    Friend WithEvents lblSounder As Renriren.Controls.Label
    Friend WithEvents lblSysFault As Renriren.Controls.Label
    Friend WithEvents lblLinkTo As Renriren.Controls.Label
    Friend WithEvents lblLoInfo As Renriren.Controls.Label
    Friend WithEvents lblHiInfo As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents lblInhibit As Renriren.Controls.Label
    Friend WithEvents lblAlarm3 As Renriren.Controls.Label
    Friend WithEvents lblAlarm2 As Renriren.Controls.Label
    Friend WithEvents lblAlarm1 As Renriren.Controls.Label
    Friend WithEvents lblAlarmType As Renriren.Controls.Label
    Friend WithEvents lblVoteCount As Renriren.Controls.Label
    Friend WithEvents chkFault As Renriren.Controls.CheckBox
    Friend WithEvents chkSounder As Renriren.Controls.CheckBox
    Friend WithEvents nudVoteCount As Renriren.Controls.NumericUpDown
End Class
