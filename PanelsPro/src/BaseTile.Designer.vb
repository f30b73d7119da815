Partial Class BaseTile
    Inherits Control

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        SuspendLayout()
        ResumeLayout(False)

    End Sub

End Class
