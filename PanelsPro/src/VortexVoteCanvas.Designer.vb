Partial Class VortexVoteCanvas

    Friend WithEvents tmrAnts As System.Windows.Forms.Timer

    Private components As System.ComponentModel.IContainer

    Friend WithEvents bgwPositionUpdater As System.ComponentModel.BackgroundWorker

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.bgwPositionUpdater = New System.ComponentModel.BackgroundWorker()
        Me.tmrAnts = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'bgwPositionUpdater
        '
        Me.bgwPositionUpdater.WorkerReportsProgress = True
        '
        'tmrAnts
        '
        Me.tmrAnts.Enabled = True
        Me.tmrAnts.Interval = 50
        Me.ResumeLayout(False)

    End Sub

End Class
