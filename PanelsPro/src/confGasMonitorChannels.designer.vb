Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confGasMonitorChannels
    Inherits Renriren.Controls.ConfigSection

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
        Me.pnlClassic = New PanelsPro.GasMonitorChannel()
        Me.SuspendLayout()
        '
        'pnlClassic
        '
        Me.pnlClassic.AutoSize = True
        Me.pnlClassic.Location = New System.Drawing.Point(160, 0)
        Me.pnlClassic.Name = "pnlClassic"
        Me.pnlClassic.Size = New System.Drawing.Size(498, 411)
        Me.pnlClassic.TabIndex = 0
        '
        'confGasMonitorChannels
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlClassic)
        Me.Name = "confGasMonitorChannels"
        Me.Padding = New System.Windows.Forms.Padding(160, 0, 0, 9)
        Me.Size = New System.Drawing.Size(794, 426)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlClassic As PanelsPro.GasMonitorChannel
End Class
