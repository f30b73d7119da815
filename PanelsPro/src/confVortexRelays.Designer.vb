<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confVortexRelays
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
        Me.modRelay1 = New PanelsPro.OctaRelayConfig()
        Me.modRelay2 = New PanelsPro.OctaRelayConfig()
        Me.modRelay3 = New PanelsPro.OctaRelayConfig()
        Me.modRelay4 = New PanelsPro.OctaRelayConfig()
        Me.SuspendLayout()
        '
        'modRelay1
        '
        Me.modRelay1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.modRelay1.Location = New System.Drawing.Point(160, 10)
        Me.modRelay1.MaximumSize = New System.Drawing.Size(740, 220)
        Me.modRelay1.MinimumSize = New System.Drawing.Size(740, 220)
        Me.modRelay1.Name = "modRelay1"
        Me.modRelay1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.modRelay1.Size = New System.Drawing.Size(740, 220)
        Me.modRelay1.TabIndex = 3
        '
        'modRelay2
        '
        Me.modRelay2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.modRelay2.Location = New System.Drawing.Point(160, 236)
        Me.modRelay2.MaximumSize = New System.Drawing.Size(740, 220)
        Me.modRelay2.MinimumSize = New System.Drawing.Size(740, 220)
        Me.modRelay2.Name = "modRelay2"
        Me.modRelay2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.modRelay2.Size = New System.Drawing.Size(740, 220)
        Me.modRelay2.TabIndex = 2
        '
        'modRelay3
        '
        Me.modRelay3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.modRelay3.Location = New System.Drawing.Point(160, 462)
        Me.modRelay3.MaximumSize = New System.Drawing.Size(740, 220)
        Me.modRelay3.MinimumSize = New System.Drawing.Size(740, 220)
        Me.modRelay3.Name = "modRelay3"
        Me.modRelay3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.modRelay3.Size = New System.Drawing.Size(740, 220)
        Me.modRelay3.TabIndex = 1
        '
        'modRelay4
        '
        Me.modRelay4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.modRelay4.Location = New System.Drawing.Point(160, 688)
        Me.modRelay4.MaximumSize = New System.Drawing.Size(740, 220)
        Me.modRelay4.MinimumSize = New System.Drawing.Size(740, 220)
        Me.modRelay4.Name = "modRelay4"
        Me.modRelay4.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.modRelay4.Size = New System.Drawing.Size(740, 220)
        Me.modRelay4.TabIndex = 0
        '
        'confVortexRelays
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.modRelay1)
        Me.Controls.Add(Me.modRelay2)
        Me.Controls.Add(Me.modRelay3)
        Me.Controls.Add(Me.modRelay4)
        Me.Identifier = "System"
        Me.Name = "confVortexRelays"
        Me.Size = New System.Drawing.Size(919, 934)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents modRelay4 As OctaRelayConfig
    Friend WithEvents modRelay3 As OctaRelayConfig
    Friend WithEvents modRelay2 As OctaRelayConfig
    Friend WithEvents modRelay1 As OctaRelayConfig
End Class
