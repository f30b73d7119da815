<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorGasCardBar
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
        Me.tlpPanel = New Renriren.Controls.TableLayoutPanel()
        Me.LED10 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED9 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED8 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED7 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED6 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED5 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED4 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED3 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED2 = New PanelsPro.GasMonitorGasCardLED()
        Me.LED1 = New PanelsPro.GasMonitorGasCardLED()
        Me.tlpPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPanel
        '
        Me.tlpPanel.AutoSize = True
        Me.tlpPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpPanel.ColumnCount = 1
        Me.tlpPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPanel.Controls.Add(Me.LED10, 0, 0)
        Me.tlpPanel.Controls.Add(Me.LED9, 0, 1)
        Me.tlpPanel.Controls.Add(Me.LED8, 0, 2)
        Me.tlpPanel.Controls.Add(Me.LED7, 0, 3)
        Me.tlpPanel.Controls.Add(Me.LED6, 0, 4)
        Me.tlpPanel.Controls.Add(Me.LED5, 0, 5)
        Me.tlpPanel.Controls.Add(Me.LED4, 0, 6)
        Me.tlpPanel.Controls.Add(Me.LED3, 0, 7)
        Me.tlpPanel.Controls.Add(Me.LED2, 0, 8)
        Me.tlpPanel.Controls.Add(Me.LED1, 0, 9)
        Me.tlpPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPanel.Location = New System.Drawing.Point(0, 0)
        Me.tlpPanel.Name = "tlpPanel"
        Me.tlpPanel.RowCount = 11
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanel.Size = New System.Drawing.Size(30, 208)
        Me.tlpPanel.TabIndex = 0
        '
        'LED10
        '
        Me.LED10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED10.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED10.Location = New System.Drawing.Point(3, 1)
        Me.LED10.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED10.Name = "LED10"
        Me.LED10.Size = New System.Drawing.Size(24, 12)
        Me.LED10.TabIndex = 4
        Me.LED10.TabStop = False
        '
        'LED9
        '
        Me.LED9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED9.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED9.Location = New System.Drawing.Point(3, 14)
        Me.LED9.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED9.Name = "LED9"
        Me.LED9.Size = New System.Drawing.Size(24, 12)
        Me.LED9.TabIndex = 3
        Me.LED9.TabStop = False
        '
        'LED8
        '
        Me.LED8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED8.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED8.Location = New System.Drawing.Point(3, 27)
        Me.LED8.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED8.Name = "LED8"
        Me.LED8.Size = New System.Drawing.Size(24, 12)
        Me.LED8.TabIndex = 5
        Me.LED8.TabStop = False
        '
        'LED7
        '
        Me.LED7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED7.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED7.Location = New System.Drawing.Point(3, 40)
        Me.LED7.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED7.Name = "LED7"
        Me.LED7.Size = New System.Drawing.Size(24, 12)
        Me.LED7.TabIndex = 6
        Me.LED7.TabStop = False
        '
        'LED6
        '
        Me.LED6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED6.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED6.Location = New System.Drawing.Point(3, 53)
        Me.LED6.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED6.Name = "LED6"
        Me.LED6.Size = New System.Drawing.Size(24, 12)
        Me.LED6.TabIndex = 7
        Me.LED6.TabStop = False
        '
        'LED5
        '
        Me.LED5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED5.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED5.Location = New System.Drawing.Point(3, 66)
        Me.LED5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED5.Name = "LED5"
        Me.LED5.Size = New System.Drawing.Size(24, 12)
        Me.LED5.TabIndex = 8
        Me.LED5.TabStop = False
        '
        'LED4
        '
        Me.LED4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED4.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED4.Location = New System.Drawing.Point(3, 79)
        Me.LED4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED4.Name = "LED4"
        Me.LED4.Size = New System.Drawing.Size(24, 12)
        Me.LED4.TabIndex = 9
        Me.LED4.TabStop = False
        '
        'LED3
        '
        Me.LED3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED3.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED3.Location = New System.Drawing.Point(3, 92)
        Me.LED3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED3.Name = "LED3"
        Me.LED3.Size = New System.Drawing.Size(24, 12)
        Me.LED3.TabIndex = 10
        Me.LED3.TabStop = False
        '
        'LED2
        '
        Me.LED2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED2.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED2.Location = New System.Drawing.Point(3, 105)
        Me.LED2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED2.Name = "LED2"
        Me.LED2.Size = New System.Drawing.Size(24, 12)
        Me.LED2.TabIndex = 11
        Me.LED2.TabStop = False
        '
        'LED1
        '
        Me.LED1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LED1.ForeColor = System.Drawing.Color.GreenYellow
        Me.LED1.Location = New System.Drawing.Point(3, 118)
        Me.LED1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 0)
        Me.LED1.Name = "LED1"
        Me.LED1.Size = New System.Drawing.Size(24, 12)
        Me.LED1.TabIndex = 12
        Me.LED1.TabStop = False
        '
        'GasMonitorBar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPanel)
        Me.Name = "GasMonitorBar"
        Me.Size = New System.Drawing.Size(30, 208)
        Me.tlpPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpPanel As Renriren.Controls.TableLayoutPanel
    Friend WithEvents LED10 As GasMonitorGasCardLED
    Friend WithEvents LED9 As GasMonitorGasCardLED
    Friend WithEvents LED8 As GasMonitorGasCardLED
    Friend WithEvents LED7 As GasMonitorGasCardLED
    Friend WithEvents LED6 As GasMonitorGasCardLED
    Friend WithEvents LED5 As GasMonitorGasCardLED
    Friend WithEvents LED4 As GasMonitorGasCardLED
    Friend WithEvents LED3 As GasMonitorGasCardLED
    Friend WithEvents LED2 As GasMonitorGasCardLED
    Friend WithEvents LED1 As GasMonitorGasCardLED
End Class
