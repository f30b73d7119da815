<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectRelay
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
        Me.tlpModules = New Renriren.Controls.TableLayoutPanel()
        Me.lblModule4 = New Renriren.Controls.Label()
        Me.lblModule3 = New Renriren.Controls.Label()
        Me.lblModule2 = New Renriren.Controls.Label()
        Me.bank1 = New PanelsPro.RelayBank()
        Me.bank2 = New PanelsPro.RelayBank()
        Me.bank3 = New PanelsPro.RelayBank()
        Me.bank4 = New PanelsPro.RelayBank()
        Me.lblModule1 = New Renriren.Controls.Label()
        Me.tlpModules.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpModules
        '
        Me.tlpModules.AutoSize = True
        Me.tlpModules.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpModules.ColumnCount = 2
        Me.tlpModules.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpModules.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpModules.Controls.Add(Me.lblModule4, 0, 3)
        Me.tlpModules.Controls.Add(Me.lblModule3, 0, 2)
        Me.tlpModules.Controls.Add(Me.lblModule2, 0, 1)
        Me.tlpModules.Controls.Add(Me.bank1, 1, 0)
        Me.tlpModules.Controls.Add(Me.bank2, 1, 1)
        Me.tlpModules.Controls.Add(Me.bank3, 1, 2)
        Me.tlpModules.Controls.Add(Me.bank4, 1, 3)
        Me.tlpModules.Controls.Add(Me.lblModule1, 0, 0)
        Me.tlpModules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpModules.Location = New System.Drawing.Point(0, 0)
        Me.tlpModules.Name = "tlpModules"
        Me.tlpModules.RowCount = 4
        Me.tlpModules.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModules.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModules.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModules.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpModules.Size = New System.Drawing.Size(436, 184)
        Me.tlpModules.TabIndex = 0
        '
        'lblModule4
        '
        Me.lblModule4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblModule4.AutoSize = True
        Me.lblModule4.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblModule4.Identifier = Nothing
        Me.lblModule4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ShowAlways
        Me.lblModule4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblModule4.Location = New System.Drawing.Point(3, 151)
        Me.lblModule4.Name = "lblModule4"
        Me.lblModule4.OverrideColor = True
        Me.lblModule4.Prefix = Nothing
        Me.lblModule4.Size = New System.Drawing.Size(104, 19)
        Me.lblModule4.Suffix = Nothing
        Me.lblModule4.TabIndex = 7
        Me.lblModule4.Text = "Relay Module 4"
        '
        'lblModule3
        '
        Me.lblModule3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblModule3.AutoSize = True
        Me.lblModule3.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblModule3.Identifier = Nothing
        Me.lblModule3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ShowAlways
        Me.lblModule3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblModule3.Location = New System.Drawing.Point(3, 105)
        Me.lblModule3.Name = "lblModule3"
        Me.lblModule3.OverrideColor = True
        Me.lblModule3.Prefix = Nothing
        Me.lblModule3.Size = New System.Drawing.Size(104, 19)
        Me.lblModule3.Suffix = Nothing
        Me.lblModule3.TabIndex = 6
        Me.lblModule3.Text = "Relay Module 3"
        '
        'lblModule2
        '
        Me.lblModule2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblModule2.AutoSize = True
        Me.lblModule2.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblModule2.Identifier = Nothing
        Me.lblModule2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ShowAlways
        Me.lblModule2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblModule2.Location = New System.Drawing.Point(3, 59)
        Me.lblModule2.Name = "lblModule2"
        Me.lblModule2.OverrideColor = True
        Me.lblModule2.Prefix = Nothing
        Me.lblModule2.Size = New System.Drawing.Size(104, 19)
        Me.lblModule2.Suffix = Nothing
        Me.lblModule2.TabIndex = 5
        Me.lblModule2.Text = "Relay Module 2"
        '
        'bank1
        '
        Me.bank1.AutoSize = True
        Me.bank1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bank1.Index = 1
        Me.bank1.Location = New System.Drawing.Point(113, 3)
        Me.bank1.Name = "bank1"
        Me.bank1.Size = New System.Drawing.Size(320, 40)
        Me.bank1.TabIndex = 0
        '
        'bank2
        '
        Me.bank2.AutoSize = True
        Me.bank2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bank2.Index = 2
        Me.bank2.Location = New System.Drawing.Point(113, 49)
        Me.bank2.Name = "bank2"
        Me.bank2.Size = New System.Drawing.Size(320, 40)
        Me.bank2.TabIndex = 1
        '
        'bank3
        '
        Me.bank3.AutoSize = True
        Me.bank3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bank3.Index = 3
        Me.bank3.Location = New System.Drawing.Point(113, 95)
        Me.bank3.Name = "bank3"
        Me.bank3.Size = New System.Drawing.Size(320, 40)
        Me.bank3.TabIndex = 2
        '
        'bank4
        '
        Me.bank4.AutoSize = True
        Me.bank4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.bank4.Index = 4
        Me.bank4.Location = New System.Drawing.Point(113, 141)
        Me.bank4.Name = "bank4"
        Me.bank4.Size = New System.Drawing.Size(320, 40)
        Me.bank4.TabIndex = 3
        '
        'lblModule1
        '
        Me.lblModule1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblModule1.AutoSize = True
        Me.lblModule1.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblModule1.Identifier = Nothing
        Me.lblModule1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ShowAlways
        Me.lblModule1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblModule1.Location = New System.Drawing.Point(3, 13)
        Me.lblModule1.Name = "lblModule1"
        Me.lblModule1.OverrideColor = True
        Me.lblModule1.Prefix = Nothing
        Me.lblModule1.Size = New System.Drawing.Size(104, 19)
        Me.lblModule1.Suffix = Nothing
        Me.lblModule1.TabIndex = 4
        Me.lblModule1.Text = "Relay Module 1"
        '
        'SelectRelay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpModules)
        Me.Name = "SelectRelay"
        Me.Size = New System.Drawing.Size(436, 184)
        Me.tlpModules.ResumeLayout(False)
        Me.tlpModules.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpModules As Renriren.Controls.TableLayoutPanel
    Friend WithEvents bank1 As RelayBank
    Friend WithEvents lblModule4 As Renriren.Controls.Label
    Friend WithEvents lblModule3 As Renriren.Controls.Label
    Friend WithEvents lblModule2 As Renriren.Controls.Label
    Friend WithEvents bank2 As RelayBank
    Friend WithEvents bank3 As RelayBank
    Friend WithEvents bank4 As RelayBank
    Friend WithEvents lblModule1 As Renriren.Controls.Label
End Class
