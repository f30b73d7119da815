<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCreating
    Inherits Renriren.Controls.Dialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCreating))
        Me.prcWait = New Renriren.Controls.Processing()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.bgwCreate = New System.ComponentModel.BackgroundWorker()
        Me.pnlDialog.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDialog
        '
        Me.pnlDialog.Controls.Add(Me.lblInfo)
        Me.pnlDialog.Controls.Add(Me.prcWait)
        Me.pnlDialog.Size = New System.Drawing.Size(443, 240)
        Me.pnlDialog.Controls.SetChildIndex(Me.prcWait, 0)
        Me.pnlDialog.Controls.SetChildIndex(Me.lblInfo, 0)
        '
        'prcWait
        '
        Me.prcWait.BackColor = System.Drawing.Color.Transparent
        Me.prcWait.DontDraw = False
        Me.prcWait.Dual = False
        Me.prcWait.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcWait.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcWait.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcWait.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcWait.Location = New System.Drawing.Point(79, 91)
        Me.prcWait.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcWait.Name = "prcWait"
        Me.prcWait.Size = New System.Drawing.Size(68, 64)
        Me.prcWait.TabIndex = 3
        Me.prcWait.Text = "Processing1"
        Me.prcWait.Thickness = 8
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Identifier = "CreatingSetupPleaseWait"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Self
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Manufacture
        Me.lblInfo.Location = New System.Drawing.Point(179, 114)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(157, 15)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "Creating setup, please wait..."
        '
        'bgwCreate
        '
        '
        'dlgCreating
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 240)
        Me.ControlBox = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Identifier = "CreatingSetup"
        Me.Image = My.Resources.ic_settings_applications_black_18dp_small
        Me.Name = "dlgCreating"
        Me.Text = "Creating Setup..."
        Me.pnlDialog.ResumeLayout(False)
        Me.pnlDialog.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents prcWait As Renriren.Controls.Processing
    Friend WithEvents bgwCreate As System.ComponentModel.BackgroundWorker
End Class
