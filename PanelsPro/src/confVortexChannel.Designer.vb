<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confVortexChannel
    Inherits Renriren.Controls.ConfigSection

    'Component overrides dispose to clean up the component list.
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

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlModule1 = New PanelsPro.QuadChannelConfig()
        Me.pnlModule2 = New PanelsPro.QuadChannelConfig()
        Me.pnlModule3 = New PanelsPro.QuadChannelConfig()
        Me.SuspendLayout()
        '
        'pnlModule1
        '
        Me.pnlModule1.AutoSize = True
        Me.pnlModule1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlModule1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.pnlModule1.Index = 1
        Me.pnlModule1.Location = New System.Drawing.Point(160, 10)
        Me.pnlModule1.Name = "pnlModule1"
        Me.pnlModule1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.pnlModule1.Size = New System.Drawing.Size(480, 505)
        Me.pnlModule1.TabIndex = 0
        '
        'pnlModule2
        '
        Me.pnlModule2.AutoSize = True
        Me.pnlModule2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlModule2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.pnlModule2.Index = 2
        Me.pnlModule2.Location = New System.Drawing.Point(646, 10)
        Me.pnlModule2.Name = "pnlModule2"
        Me.pnlModule2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.pnlModule2.Size = New System.Drawing.Size(480, 505)
        Me.pnlModule2.TabIndex = 1
        '
        'pnlModule3
        '
        Me.pnlModule3.AutoSize = True
        Me.pnlModule3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlModule3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.pnlModule3.Index = 3
        Me.pnlModule3.Location = New System.Drawing.Point(160, 521)
        Me.pnlModule3.Name = "pnlModule3"
        Me.pnlModule3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.pnlModule3.Size = New System.Drawing.Size(480, 505)
        Me.pnlModule3.TabIndex = 1
        '
        'confVortexChannel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlModule1)
        Me.Controls.Add(Me.pnlModule2)
        Me.Controls.Add(Me.pnlModule3)
        Me.Identifier = "System"
        Me.Name = "confVortexChannel"
        Me.Size = New System.Drawing.Size(1572, 1052)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlModule1 As QuadChannelConfig
    Friend WithEvents pnlModule2 As QuadChannelConfig
    Friend WithEvents pnlModule3 As QuadChannelConfig
End Class
