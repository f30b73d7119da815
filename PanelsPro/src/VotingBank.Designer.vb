<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VotingBank
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.chanVote1 = New PanelsPro.VotingChannel()
        Me.chanVote2 = New PanelsPro.VotingChannel()
        Me.chanVote3 = New PanelsPro.VotingChannel()
        Me.chanVote4 = New PanelsPro.VotingChannel()
        Me.tlpBank = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpBank.SuspendLayout()
        Me.SuspendLayout()
        '
        'chanVote1
        '
        Me.chanVote1.AutoSize = True
        Me.chanVote1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.chanVote1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chanVote1.Location = New System.Drawing.Point(3, 3)
        Me.chanVote1.Name = "chanVote1"
        Me.chanVote1.Size = New System.Drawing.Size(1, 1)
        Me.chanVote1.TabIndex = 0
        '
        'chanVote2
        '
        Me.chanVote2.AutoSize = True
        Me.chanVote2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.chanVote2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chanVote2.Location = New System.Drawing.Point(9, 3)
        Me.chanVote2.Name = "chanVote2"
        Me.chanVote2.Size = New System.Drawing.Size(1, 1)
        Me.chanVote2.TabIndex = 1
        '
        'chanVote3
        '
        Me.chanVote3.AutoSize = True
        Me.chanVote3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.chanVote3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chanVote3.Location = New System.Drawing.Point(15, 3)
        Me.chanVote3.Name = "chanVote3"
        Me.chanVote3.Size = New System.Drawing.Size(1, 1)
        Me.chanVote3.TabIndex = 2
        '
        'chanVote4
        '
        Me.chanVote4.AutoSize = True
        Me.chanVote4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.chanVote4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chanVote4.Location = New System.Drawing.Point(21, 3)
        Me.chanVote4.Name = "chanVote4"
        Me.chanVote4.Size = New System.Drawing.Size(1, 1)
        Me.chanVote4.TabIndex = 3
        '
        'tlpBank
        '
        Me.tlpBank.AutoSize = True
        Me.tlpBank.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpBank.ColumnCount = 4
        Me.tlpBank.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpBank.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpBank.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpBank.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpBank.Controls.Add(Me.chanVote1, 0, 0)
        Me.tlpBank.Controls.Add(Me.chanVote2, 1, 0)
        Me.tlpBank.Controls.Add(Me.chanVote3, 2, 0)
        Me.tlpBank.Controls.Add(Me.chanVote4, 3, 0)
        Me.tlpBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBank.Location = New System.Drawing.Point(0, 0)
        Me.tlpBank.Name = "tlpBank"
        Me.tlpBank.RowCount = 1
        Me.tlpBank.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpBank.Size = New System.Drawing.Size(24, 6)
        Me.tlpBank.TabIndex = 4
        '
        'VotingBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpBank)
        Me.Name = "VotingBank"
        Me.Size = New System.Drawing.Size(24, 6)
        Me.tlpBank.ResumeLayout(False)
        Me.tlpBank.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chanVote1 As VotingChannel
    Friend WithEvents chanVote2 As VotingChannel
    Friend WithEvents chanVote3 As VotingChannel
    Friend WithEvents chanVote4 As VotingChannel
    Friend WithEvents tlpBank As TableLayoutPanel
End Class
