<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasMonitorRelayVoting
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
        Me.tlpView = New Renriren.Controls.TableLayoutPanel()
        Me.radOverview = New Renriren.Controls.RadioButton()
        Me.radClassic = New Renriren.Controls.RadioButton()
        Me.tlpRelays = New Renriren.Controls.TableLayoutPanel()
        Me.pnlClassic = New PanelsPro.GasMonitorRelayClassic()
        Me.pnlOverview = New PanelsPro.GasMonitorRelayOverview()
        Me.lblClassic = New Renriren.Controls.Label()
        Me.lblOverview = New Renriren.Controls.Label()
        Me.tlpView.SuspendLayout()
        Me.tlpRelays.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpView
        '
        Me.tlpView.AutoSize = True
        Me.tlpView.ColumnCount = 4
        Me.tlpRelays.SetColumnSpan(Me.tlpView, 2)
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpView.Controls.Add(Me.radClassic, 0, 0)
        Me.tlpView.Controls.Add(Me.radOverview, 2, 0)
        Me.tlpView.Controls.Add(Me.lblClassic, 1, 0)
        Me.tlpView.Controls.Add(Me.lblOverview, 3, 0)
        Me.tlpView.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpView.Location = New System.Drawing.Point(15, 15)
        Me.tlpView.Margin = New System.Windows.Forms.Padding(15, 15, 3, 3)
        Me.tlpView.Name = "tlpView"
        Me.tlpView.RowCount = 1
        Me.tlpView.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpView.Size = New System.Drawing.Size(286, 20)
        Me.tlpView.TabIndex = 1
        '
        'radOverview
        '
        Me.radOverview.AutoSize = True
        Me.radOverview.GroupName = "Group"
        Me.radOverview.GroupNameLevel = Renriren.Controls.RadioButton.Level.Base
        Me.radOverview.Identifier = Nothing
        Me.radOverview.IsChanged = False
        Me.radOverview.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.radOverview.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.radOverview.Location = New System.Drawing.Point(146, 3)
        Me.radOverview.Name = "radOverview"
        Me.radOverview.PartnerLabel = Me.lblOverview
        Me.radOverview.Prefix = Nothing
        Me.radOverview.Size = New System.Drawing.Size(15, 14)
        Me.radOverview.Suffix = Nothing
        Me.radOverview.TabIndex = 1
        Me.radOverview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radOverview.UseVisualStyleBackColor = True
        '
        'radClassic
        '
        Me.radClassic.AutoSize = True
        Me.radClassic.Checked = True
        Me.radClassic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.radClassic.GroupName = "Group"
        Me.radClassic.GroupNameLevel = Renriren.Controls.RadioButton.Level.Base
        Me.radClassic.Identifier = Nothing
        Me.radClassic.IsChanged = False
        Me.radClassic.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.radClassic.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.radClassic.Location = New System.Drawing.Point(3, 3)
        Me.radClassic.Name = "radClassic"
        Me.radClassic.PartnerLabel = Me.lblClassic
        Me.radClassic.Prefix = Nothing
        Me.radClassic.Size = New System.Drawing.Size(15, 14)
        Me.radClassic.Suffix = Nothing
        Me.radClassic.TabIndex = 0
        Me.radClassic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.radClassic.UseVisualStyleBackColor = True
        '
        'tlpRelays
        '
        Me.tlpRelays.AutoSize = True
        Me.tlpRelays.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpRelays.ColumnCount = 2
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRelays.Controls.Add(Me.tlpView, 0, 0)
        Me.tlpRelays.Controls.Add(Me.pnlClassic, 1, 1)
        Me.tlpRelays.Controls.Add(Me.pnlOverview, 0, 1)
        Me.tlpRelays.Location = New System.Drawing.Point(160, 0)
        Me.tlpRelays.Name = "tlpRelays"
        Me.tlpRelays.RowCount = 2
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRelays.Size = New System.Drawing.Size(1030, 474)
        Me.tlpRelays.TabIndex = 2
        '
        'pnlClassic
        '
        Me.pnlClassic.AutoSize = True
        Me.pnlClassic.Location = New System.Drawing.Point(640, 41)
        Me.pnlClassic.Name = "pnlClassic"
        Me.pnlClassic.Size = New System.Drawing.Size(387, 304)
        Me.pnlClassic.TabIndex = 2
        '
        'pnlOverview
        '
        Me.pnlOverview.AutoSize = True
        Me.pnlOverview.Location = New System.Drawing.Point(3, 41)
        Me.pnlOverview.Name = "pnlOverview"
        Me.pnlOverview.Size = New System.Drawing.Size(631, 430)
        Me.pnlOverview.TabIndex = 3
        '
        'lblClassic
        '
        Me.lblClassic.AutoSize = True
        Me.lblClassic.Identifier = Nothing
        Me.lblClassic.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblClassic.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblClassic.Location = New System.Drawing.Point(24, 0)
        Me.lblClassic.Name = "lblClassic"
        Me.lblClassic.OverrideColor = True
        Me.lblClassic.Prefix = Nothing
        Me.lblClassic.Size = New System.Drawing.Size(96, 19)
        Me.lblClassic.Suffix = Nothing
        Me.lblClassic.TabIndex = 2
        Me.lblClassic.Text = "Classic Mode"
        '
        'lblOverview
        '
        Me.lblOverview.AutoSize = True
        Me.lblOverview.Identifier = Nothing
        Me.lblOverview.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblOverview.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOverview.Location = New System.Drawing.Point(167, 0)
        Me.lblOverview.Name = "lblOverview"
        Me.lblOverview.OverrideColor = True
        Me.lblOverview.Prefix = Nothing
        Me.lblOverview.Size = New System.Drawing.Size(116, 19)
        Me.lblOverview.Suffix = Nothing
        Me.lblOverview.TabIndex = 3
        Me.lblOverview.Text = "Overview Mode"
        '
        'confGasMonitorRelayVoting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.tlpRelays)
        Me.Identifier = "RelayVoting"
        Me.Name = "confGasMonitorRelayVoting"
        Me.Padding = New System.Windows.Forms.Padding(160, 0, 0, 9)
        Me.Size = New System.Drawing.Size(1193, 545)
        Me.tlpView.ResumeLayout(False)
        Me.tlpView.PerformLayout()
        Me.tlpRelays.ResumeLayout(False)
        Me.tlpRelays.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpView As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpRelays As Renriren.Controls.TableLayoutPanel
    Friend WithEvents radOverview As Renriren.Controls.RadioButton
    Friend WithEvents radClassic As Renriren.Controls.RadioButton
    Friend WithEvents pnlClassic As GasMonitorRelayClassic
    Friend WithEvents pnlOverview As GasMonitorRelayOverview
    Friend WithEvents lblClassic As Renriren.Controls.Label
    Friend WithEvents lblOverview As Renriren.Controls.Label
End Class
