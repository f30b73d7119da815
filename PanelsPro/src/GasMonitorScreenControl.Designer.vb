<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorScreenControl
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
        Me.Label4 = New Renriren.Controls.Label()
        Me.Label3 = New Renriren.Controls.Label()
        Me.Label2 = New Renriren.Controls.Label()
        Me.Label1 = New Renriren.Controls.Label()
        Me.Button4 = New PanelsPro.GasMonitorButton()
        Me.Button3 = New PanelsPro.GasMonitorButton()
        Me.Button2 = New PanelsPro.GasMonitorButton()
        Me.Button1 = New PanelsPro.GasMonitorButton()
        Me.Screen = New PanelsPro.GasMonitorScreen()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.ForestGreen
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Identifier = Nothing
        Me.Label4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Label4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Label4.Location = New System.Drawing.Point(219, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.OverrideColor = False
        Me.Label4.Prefix = Nothing
        Me.Label4.Size = New System.Drawing.Size(19, 21)
        Me.Label4.Suffix = Nothing
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.ForestGreen
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Identifier = Nothing
        Me.Label3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Label3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Label3.Location = New System.Drawing.Point(219, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.OverrideColor = False
        Me.Label3.Prefix = Nothing
        Me.Label3.Size = New System.Drawing.Size(19, 21)
        Me.Label3.Suffix = Nothing
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.ForestGreen
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Identifier = Nothing
        Me.Label2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Label2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Label2.Location = New System.Drawing.Point(34, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.OverrideColor = False
        Me.Label2.Prefix = Nothing
        Me.Label2.Size = New System.Drawing.Size(19, 21)
        Me.Label2.Suffix = Nothing
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.ForestGreen
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Identifier = Nothing
        Me.Label1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Label1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Free
        Me.Label1.Location = New System.Drawing.Point(34, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.OverrideColor = False
        Me.Label1.Prefix = Nothing
        Me.Label1.Size = New System.Drawing.Size(19, 21)
        Me.Label1.Suffix = Nothing
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "1"
        '
        'Button4
        '
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button4.Location = New System.Drawing.Point(208, 159)
        Me.Button4.Name = "Button4"
        Me.Button4.Position = PanelsPro.GasMonitorButton.ButtonPosition.Bottom
        Me.Button4.Size = New System.Drawing.Size(40, 46)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Label4"
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button3.Location = New System.Drawing.Point(208, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Position = PanelsPro.GasMonitorButton.ButtonPosition.Top
        Me.Button3.Size = New System.Drawing.Size(40, 46)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Label3"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button2.Location = New System.Drawing.Point(23, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Position = PanelsPro.GasMonitorButton.ButtonPosition.Top
        Me.Button2.Size = New System.Drawing.Size(40, 46)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Label2"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button1.Location = New System.Drawing.Point(23, 159)
        Me.Button1.Name = "Button1"
        Me.Button1.Position = PanelsPro.GasMonitorButton.ButtonPosition.Bottom
        Me.Button1.Size = New System.Drawing.Size(40, 46)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Label1"
        '
        'Screen
        '
        Me.Screen.Location = New System.Drawing.Point(3, 39)
        Me.Screen.Name = "Screen"
        Me.Screen.Size = New System.Drawing.Size(265, 131)
        Me.Screen.TabIndex = 4
        Me.Screen.Text = "Label5"
        '
        'GasMonitorScreenControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Navy
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Screen)
        Me.Name = "GasMonitorScreenControl"
        Me.Size = New System.Drawing.Size(275, 213)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As GasMonitorButton
    Friend WithEvents Button2 As GasMonitorButton
    Friend WithEvents Button3 As GasMonitorButton
    Friend WithEvents Button4 As GasMonitorButton
    Friend WithEvents Screen As GasMonitorScreen
    Friend WithEvents Label1 As Renriren.Controls.Label
    Friend WithEvents Label2 As Renriren.Controls.Label
    Friend WithEvents Label3 As Renriren.Controls.Label
    Friend WithEvents Label4 As Renriren.Controls.Label

End Class
