<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageRestore
    Inherits Renriren.Controls.ToolPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnBackup = New Renriren.Controls.Button()
        Me.btnRestore = New Renriren.Controls.Button()
        Me.tlpResult = New Renriren.Controls.TableLayoutPanel()
        Me.prcWorking = New Renriren.Controls.Processing()
        Me.lblWorking = New Renriren.Controls.Label()
        Me.imgResult = New System.Windows.Forms.PictureBox()
        Me.lblResult = New Renriren.Controls.Label()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.bgwPerform = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.tlpResult.SuspendLayout()
        CType(Me.imgResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.btnBackup, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnRestore, 1, 1)
        Me.tlpPage.Controls.Add(Me.tlpResult, 0, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Size = New System.Drawing.Size(555, 288)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInfo.AutoSize = True
        Me.tlpPage.SetColumnSpan(Me.lblInfo, 2)
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        Me.lblInfo.Location = New System.Drawing.Point(4, 69)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(546, 55)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Select whether you would like to Backup or Restore the calibration data from the " &
    "control panel."
        '
        'btnBackup
        '
        Me.btnBackup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackup.AutosizeWidthOnText = False
        Me.btnBackup.BackColor = System.Drawing.Color.Transparent
        Me.btnBackup.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnBackup.Flash = False
        Me.btnBackup.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnBackup.Identifier = Nothing
        Me.btnBackup.Image = Nothing
        Me.btnBackup.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        Me.btnBackup.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        Me.btnBackup.Location = New System.Drawing.Point(150, 127)
        Me.btnBackup.MenuStyle = False
        Me.btnBackup.MinimumAutosizeWidth = 20
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.PadAutosizeWidth = 5
        Me.btnBackup.Prefix = Nothing
        Me.btnBackup.Selected = False
        Me.btnBackup.Size = New System.Drawing.Size(124, 34)
        Me.btnBackup.Suffix = Nothing
        Me.btnBackup.TabIndex = 1
        Me.btnBackup.Text = "Backup"
        Me.btnBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRestore
        '
        Me.btnRestore.AutosizeWidthOnText = False
        Me.btnRestore.BackColor = System.Drawing.Color.Transparent
        Me.btnRestore.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRestore.Flash = False
        Me.btnRestore.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRestore.Identifier = Nothing
        Me.btnRestore.Image = Nothing
        Me.btnRestore.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        Me.btnRestore.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        Me.btnRestore.Location = New System.Drawing.Point(280, 127)
        Me.btnRestore.MenuStyle = False
        Me.btnRestore.MinimumAutosizeWidth = 20
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.PadAutosizeWidth = 5
        Me.btnRestore.Prefix = Nothing
        Me.btnRestore.Selected = False
        Me.btnRestore.Size = New System.Drawing.Size(124, 34)
        Me.btnRestore.Suffix = Nothing
        Me.btnRestore.TabIndex = 2
        Me.btnRestore.Text = "Restore"
        Me.btnRestore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpResult
        '
        Me.tlpResult.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tlpResult.AutoSize = True
        Me.tlpResult.ColumnCount = 2
        Me.tlpPage.SetColumnSpan(Me.tlpResult, 2)
        Me.tlpResult.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpResult.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpResult.Controls.Add(Me.prcWorking, 0, 0)
        Me.tlpResult.Controls.Add(Me.lblWorking, 1, 0)
        Me.tlpResult.Controls.Add(Me.imgResult, 0, 1)
        Me.tlpResult.Controls.Add(Me.lblResult, 1, 1)
        Me.tlpResult.Location = New System.Drawing.Point(228, 167)
        Me.tlpResult.Name = "tlpResult"
        Me.tlpResult.RowCount = 2
        Me.tlpResult.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResult.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpResult.Size = New System.Drawing.Size(99, 58)
        Me.tlpResult.TabIndex = 3
        Me.tlpResult.Visible = False
        '
        'prcWorking
        '
        Me.prcWorking.BackColor = System.Drawing.Color.Transparent
        Me.prcWorking.DontDraw = False
        Me.prcWorking.Dual = False
        Me.prcWorking.GradientColorA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcWorking.GradientColorB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcWorking.GradientColorDualA = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.prcWorking.GradientColorDualB = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.prcWorking.Location = New System.Drawing.Point(3, 3)
        Me.prcWorking.MinimumSize = New System.Drawing.Size(26, 26)
        Me.prcWorking.Name = "prcWorking"
        Me.prcWorking.Size = New System.Drawing.Size(26, 26)
        Me.prcWorking.TabIndex = 0
        Me.prcWorking.Text = "Processing1"
        Me.prcWorking.Thickness = 4
        '
        'lblWorking
        '
        Me.lblWorking.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWorking.AutoSize = True
        Me.lblWorking.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblWorking.Identifier = Nothing
        Me.lblWorking.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        Me.lblWorking.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        Me.lblWorking.Location = New System.Drawing.Point(35, 8)
        Me.lblWorking.Name = "lblWorking"
        Me.lblWorking.OverrideColor = True
        Me.lblWorking.Prefix = Nothing
        Me.lblWorking.Size = New System.Drawing.Size(61, 15)
        Me.lblWorking.Suffix = Nothing
        Me.lblWorking.TabIndex = 1
        Me.lblWorking.Text = "Working..."
        '
        'imgResult
        '
        Me.imgResult.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.imgResult.Location = New System.Drawing.Point(9, 35)
        Me.imgResult.Name = "imgResult"
        Me.imgResult.Size = New System.Drawing.Size(20, 20)
        Me.imgResult.TabIndex = 2
        Me.imgResult.TabStop = False
        '
        'lblResult
        '
        Me.lblResult.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblResult.AutoSize = True
        Me.lblResult.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblResult.Identifier = Nothing
        Me.lblResult.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        Me.lblResult.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        Me.lblResult.Location = New System.Drawing.Point(35, 37)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.OverrideColor = False
        Me.lblResult.Prefix = Nothing
        Me.lblResult.Size = New System.Drawing.Size(50, 15)
        Me.lblResult.Suffix = Nothing
        Me.lblResult.TabIndex = 3
        Me.lblResult.Text = "[Result]"
        '
        'dlgOpen
        '
        Me.dlgOpen.DefaultExt = "gmc"
        Me.dlgOpen.Filter = "Gasmonitor Calibration Files (*.gmc)|*.gmc"
        '
        'dlgSave
        '
        Me.dlgSave.DefaultExt = "gmc"
        Me.dlgSave.Filter = "Gasmonitor Calibration Files (*.gmc)|*.gmc"
        '
        'bgwPerform
        '
        '
        'ToolPageRestore
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "ToolPageRestore"
        Me.Size = New System.Drawing.Size(555, 288)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpResult.ResumeLayout(False)
        Me.tlpResult.PerformLayout()
        CType(Me.imgResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnBackup As Renriren.Controls.Button
    Friend WithEvents btnRestore As Renriren.Controls.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents bgwPerform As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpResult As Renriren.Controls.TableLayoutPanel
    Friend WithEvents prcWorking As Renriren.Controls.Processing
    Friend WithEvents lblWorking As Renriren.Controls.Label
    Friend WithEvents imgResult As System.Windows.Forms.PictureBox
    Friend WithEvents lblResult As Renriren.Controls.Label
End Class
