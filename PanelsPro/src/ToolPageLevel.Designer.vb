<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolPageLevel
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
        Me.nudValue = New Renriren.Controls.NumericUpDown()
        Me.btnNext = New Renriren.Controls.Button()
        Me.btnCancel = New Renriren.Controls.Button()
        Me.tlpPage.SuspendLayout()
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.nudValue, 0, 1)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.btnCancel, 1, 2)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(607, 288)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unlicensed
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(6, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(456, 85)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Enter the gas level you wish to calibrate with." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When you have a" & _
    "pplied this gas level to each of the selected channels and the readings have sett" & _
    "led, click 'Next'."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudValue
        '
        Me.nudValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.nudValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudValue.DecimalPlaces = 2
        Me.nudValue.ForeColor = System.Drawing.Color.Black
        Me.nudValue.InError = False
        Me.nudValue.IsChanged = False
        Me.nudValue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unlicensed
        Me.nudValue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudValue.Location = New System.Drawing.Point(174, 88)
        Me.nudValue.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudValue.Name = "nudValue"
        Me.nudValue.Size = New System.Drawing.Size(120, 20)
        Me.nudValue.TabIndex = 1
        Me.nudValue.UnitString = ""
        Me.nudValue.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = False
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = Nothing
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unlicensed
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(161, 131)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(20)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(145, 34)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "Next"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = Nothing
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Unlicensed
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnCancel.Location = New System.Drawing.Point(471, 251)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(133, 34)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolPageLevel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "ToolPageLevel"
        Me.Size = New System.Drawing.Size(607, 288)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents nudValue As Renriren.Controls.NumericUpDown
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents btnCancel As Renriren.Controls.Button
End Class
