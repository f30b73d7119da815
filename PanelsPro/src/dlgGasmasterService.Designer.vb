<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGasmasterService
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
        Me.bgwService = New System.ComponentModel.BackgroundWorker()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnApply = New Renriren.Controls.Button()
        Me.tlpNoSerial = New Renriren.Controls.TableLayoutPanel()
        Me.dtpNextDue = New Renriren.Controls.DateTimePicker()
        Me.tlpAlsoSetLast = New Renriren.Controls.TableLayoutPanel()
        Me.chkSetLast = New Renriren.Controls.CheckBox()
        Me.lblSetLast = New Renriren.Controls.Label()
        Me.pnlDialog.SuspendLayout()
        Me.tlpNoSerial.SuspendLayout()
        Me.tlpAlsoSetLast.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDialog
        '
        Me.pnlDialog.BackColor = System.Drawing.SystemColors.Window
        Me.pnlDialog.Controls.Add(Me.tlpNoSerial)
        Me.pnlDialog.Size = New System.Drawing.Size(385, 253)
        Me.pnlDialog.Controls.SetChildIndex(Me.tlpNoSerial, 0)
        '
        'bgwService
        '
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Identifier = ""
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(13, 10)
        Me.lblInfo.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(357, 55)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Enter the next service due date below, then click 'Apply'." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.btnApply.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.btnApply.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnApply.Location = New System.Drawing.Point(145, 162)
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
        Me.tlpNoSerial.Controls.Add(Me.dtpNextDue, 0, 1)
        Me.tlpNoSerial.Controls.Add(Me.tlpAlsoSetLast, 0, 2)
        Me.tlpNoSerial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpNoSerial.Location = New System.Drawing.Point(0, 29)
        Me.tlpNoSerial.Name = "tlpNoSerial"
        Me.tlpNoSerial.Padding = New System.Windows.Forms.Padding(10)
        Me.tlpNoSerial.RowCount = 4
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpNoSerial.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpNoSerial.Size = New System.Drawing.Size(383, 222)
        Me.tlpNoSerial.TabIndex = 8
        '
        'dtpNextDue
        '
        Me.dtpNextDue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dtpNextDue.IsChanged = False
        Me.dtpNextDue.IsReadOnly = False
        Me.dtpNextDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.dtpNextDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.dtpNextDue.Location = New System.Drawing.Point(91, 78)
        Me.dtpNextDue.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.dtpNextDue.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
        Me.dtpNextDue.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpNextDue.Name = "dtpNextDue"
        Me.dtpNextDue.Size = New System.Drawing.Size(200, 23)
        Me.dtpNextDue.TabIndex = 7
        '
        'tlpAlsoSetLast
        '
        Me.tlpAlsoSetLast.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpAlsoSetLast.AutoSize = True
        Me.tlpAlsoSetLast.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpAlsoSetLast.ColumnCount = 2
        Me.tlpAlsoSetLast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlsoSetLast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlsoSetLast.Controls.Add(Me.chkSetLast, 0, 0)
        Me.tlpAlsoSetLast.Controls.Add(Me.lblSetLast, 1, 0)
        Me.tlpAlsoSetLast.Location = New System.Drawing.Point(34, 124)
        Me.tlpAlsoSetLast.Name = "tlpAlsoSetLast"
        Me.tlpAlsoSetLast.RowCount = 1
        Me.tlpAlsoSetLast.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlsoSetLast.Size = New System.Drawing.Size(314, 20)
        Me.tlpAlsoSetLast.TabIndex = 8
        '
        'chkSetLast
        '
        Me.chkSetLast.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSetLast.AutoSize = True
        Me.chkSetLast.Checked = True
        Me.chkSetLast.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetLast.Identifier = Nothing
        Me.chkSetLast.IsChanged = False
        Me.chkSetLast.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.chkSetLast.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.chkSetLast.Location = New System.Drawing.Point(3, 3)
        Me.chkSetLast.Name = "chkSetLast"
        Me.chkSetLast.PartnerLabel = Me.lblSetLast
        Me.chkSetLast.Prefix = Nothing
        Me.chkSetLast.Size = New System.Drawing.Size(15, 14)
        Me.chkSetLast.Suffix = Nothing
        Me.chkSetLast.TabIndex = 0
        Me.chkSetLast.UseVisualStyleBackColor = True
        Me.chkSetLast.WordWrap = False
        '
        'lblSetLast
        '
        Me.lblSetLast.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSetLast.AutoSize = True
        Me.lblSetLast.Identifier = Nothing
        Me.lblSetLast.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblSetLast.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblSetLast.Location = New System.Drawing.Point(24, 2)
        Me.lblSetLast.Name = "lblSetLast"
        Me.lblSetLast.OverrideColor = True
        Me.lblSetLast.Prefix = Nothing
        Me.lblSetLast.Size = New System.Drawing.Size(287, 15)
        Me.lblSetLast.Suffix = Nothing
        Me.lblSetLast.TabIndex = 1
        Me.lblSetLast.Text = "Set the current time as 'Last Service Date' in event log"
        '
        'dlgGasmasterService
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(385, 253)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.HideCloseButton = False
        Me.Identifier = ""
        Me.Name = "dlgGasmasterService"
        Me.Text = "Service Due Date"
        Me.TopMost = True
        Me.pnlDialog.ResumeLayout(False)
        Me.tlpNoSerial.ResumeLayout(False)
        Me.tlpNoSerial.PerformLayout()
        Me.tlpAlsoSetLast.ResumeLayout(False)
        Me.tlpAlsoSetLast.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bgwService As System.ComponentModel.BackgroundWorker
    Friend WithEvents tlpNoSerial As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnApply As Renriren.Controls.Button
    Friend WithEvents dtpNextDue As Renriren.Controls.DateTimePicker
    Friend WithEvents tlpAlsoSetLast As Renriren.Controls.TableLayoutPanel
    Friend WithEvents chkSetLast As Renriren.Controls.CheckBox
    Friend WithEvents lblSetLast As Renriren.Controls.Label

End Class
