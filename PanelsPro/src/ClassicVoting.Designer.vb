<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClassicVoting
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
        Me.tlpConfig1 = New Renriren.Controls.TableLayoutPanel()
        Me.SelectRelay = New PanelsPro.SelectRelay()
        Me.VoteLogic = New PanelsPro.SingleVotingLogic()
        Me.tlpConfig1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig1
        '
        Me.tlpConfig1.AutoSize = True
        Me.tlpConfig1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig1.ColumnCount = 1
        Me.tlpConfig1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig1.Controls.Add(Me.SelectRelay, 0, 0)
        Me.tlpConfig1.Controls.Add(Me.VoteLogic, 0, 1)
        Me.tlpConfig1.Location = New System.Drawing.Point(3, 3)
        Me.tlpConfig1.Name = "tlpConfig1"
        Me.tlpConfig1.Padding = New System.Windows.Forms.Padding(20, 10, 0, 0)
        Me.tlpConfig1.RowCount = 2
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig1.Size = New System.Drawing.Size(466, 438)
        Me.tlpConfig1.TabIndex = 2
        '
        'SelectRelay
        '
        Me.SelectRelay.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SelectRelay.AutoSize = True
        Me.SelectRelay.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SelectRelay.Location = New System.Drawing.Point(25, 13)
        Me.SelectRelay.Name = "SelectRelay"
        Me.SelectRelay.Size = New System.Drawing.Size(436, 184)
        Me.SelectRelay.TabIndex = 0
        '
        'VoteLogic
        '
        Me.VoteLogic.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.VoteLogic.AutoSize = True
        Me.VoteLogic.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VoteLogic.Location = New System.Drawing.Point(23, 203)
        Me.VoteLogic.Name = "VoteLogic"
        Me.VoteLogic.Size = New System.Drawing.Size(440, 232)
        Me.VoteLogic.TabIndex = 1
        '
        'ClassicVoting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpConfig1)
        Me.Name = "ClassicVoting"
        Me.Size = New System.Drawing.Size(472, 444)
        Me.tlpConfig1.ResumeLayout(False)
        Me.tlpConfig1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig1 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents SelectRelay As SelectRelay
    Friend WithEvents VoteLogic As SingleVotingLogic

End Class
