<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgConfiguration
    Inherits Renriren.Controls.pgConfiguration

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlSections.SuspendLayout()
        Me.SuspendLayout()
        '
        'pgConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Name = "pgConfiguration"
        Me.pnlSections.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
