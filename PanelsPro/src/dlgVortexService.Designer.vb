<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgVortexService
    Inherits Renriren.Controls.Dialog

    'Form overrides dispose to clean up the component list.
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
        Me.bgwService = New System.ComponentModel.BackgroundWorker
        Me.lblInfo = New Renriren.Controls.Label
        Me.btnApply = New Renriren.Controls.Button
        Me.tlpNoSerial = New Renriren.Controls.TableLayoutPanel
        Me.dtpLast = New Renriren.Controls.DateTimePicker
        Me.pnlDialog.SuspendLayout()
        Me.tlpNoSerial.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        '
        'pnlDialog
        '
        Me.pnlDialog.BackColor = System.Drawing.SystemColors.Window
        Me.pnlDialog.Controls.Add(Me.tlpNoSerial)
        Me.pnlDialog.Size = New System.Drawing.Size(385, 253)
        Me.pnlDialog.Controls.SetChildIndex(Me.tlpNoSerial, 0)
        '
        'btnHelp
        '
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Identifier = ""
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(13, 10)
        Me.lblInfo.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(357, 68)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Enter the last service date below, then click 'Apply'."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnApply
        '
        Me.btnApply.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnApply.AutosizeWidthOnText = False
        Me.btnApply.BackColor = System.Drawing.Color.Transparent
        Me.btnApply.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnApply.Flash = False
        Me.btnApply.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnApply.Identifier = "Apply"
        Me.btnApply.Image = Nothing
        Me.btnApply.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnApply.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnApply.Location = New System.Drawing.Point(145, 156)
        Me.btnApply.MenuStyle = False
        Me.btnApply.MinimumAutosizeWidth = 20
        Me.btnApply.Name = "btnApply"
        Me.btnApply.PadAutosizeWidth = 5
        Me.btnApply.Prefix = Nothing
        Me.btnApply.Selected = False
        Me.btnApply.Size = New System.Drawing.Size(93, 34)
        Me.btnApply.Suffix = Nothing
        Me.btnApply.TabIndex = 6
        Me.btnApply.Text = "Apply"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpNoSerial
        '
        Me.tlpNoSerial.ColumnCount = 1
        Me.tlpNoSerial.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpNoSerial.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpNoSerial.Controls.Add(Me.btnApply, 0, 3)
        Me.tlpNoSerial.Controls.Add(Me.dtpLast, 0, 1)
        Me.tlpNoSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpNoSerial.Location = New System.Drawing.Point(0, 29)
        Me.tlpNoSerial.Name = "tlpNoSerial"
        Me.tlpNoSerial.Padding = New System.Windows.Forms.Padding(10)
        Me.tlpNoSerial.RowCount = 4
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpNoSerial.Size = New System.Drawing.Size(383, 222)
        Me.tlpNoSerial.TabIndex = 8
        '
        'dtpLast
        '
        Me.dtpLast.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpLast.IsChanged = False
        Me.dtpLast.IsReadOnly = False
        Me.dtpLast.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.dtpLast.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.dtpLast.Location = New System.Drawing.Point(91, 91)
        Me.dtpLast.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.dtpLast.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
        Me.dtpLast.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpLast.Name = "dtpLast"
        Me.dtpLast.Size = New System.Drawing.Size(200, 23)
        Me.dtpLast.TabIndex = 7
        '
        'dlgVortexService
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(385, 253)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.HideCloseButton = False
        Me.Identifier = ""
        Me.Name = "dlgVortexService"
        Me.Text = "Last Serviced Date"
        Me.TopMost = True
        Me.pnlDialog.ResumeLayout(False)
        Me.tlpNoSerial.ResumeLayout(False)
        Me.tlpNoSerial.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bgwService As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpNoSerial As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnApply As Renriren.Controls.Button
    Friend WithEvents dtpLast As Renriren.Controls.DateTimePicker
End Class
