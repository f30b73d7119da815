<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ToolPageVortexResult
    Inherits Renriren.Controls.ToolPage

    'Form overrides dispose to clean up the component list.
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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.btnNext = New Renriren.Controls.Button()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.tlpChannels = New Renriren.Controls.TableLayoutPanel()
        Me.lblResult4 = New Renriren.Controls.Label()
        Me.lblResult3 = New Renriren.Controls.Label()
        Me.lblResult2 = New Renriren.Controls.Label()
        Me.lblResult1 = New Renriren.Controls.Label()
        Me.lblResult12 = New Renriren.Controls.Label()
        Me.lblResult5 = New Renriren.Controls.Label()
        Me.lblResult6 = New Renriren.Controls.Label()
        Me.lblResult7 = New Renriren.Controls.Label()
        Me.lblResult8 = New Renriren.Controls.Label()
        Me.lblResult9 = New Renriren.Controls.Label()
        Me.lblResult11 = New Renriren.Controls.Label()
        Me.lblResult10 = New Renriren.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.tlpChannels.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 2
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.tlpChannels, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Size = New System.Drawing.Size(688, 258)
        Me.tlpPage.TabIndex = 0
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
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(277, 156)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(134, 38)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Finish"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(238, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(212, 55)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "The outcome for each channel:"
        '
        'tlpChannels
        '
        Me.tlpChannels.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpChannels.AutoSize = True
        Me.tlpChannels.ColumnCount = 4
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChannels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpChannels.Controls.Add(Me.lblResult4, 3, 0)
        Me.tlpChannels.Controls.Add(Me.lblResult3, 2, 0)
        Me.tlpChannels.Controls.Add(Me.lblResult2, 1, 0)
        Me.tlpChannels.Controls.Add(Me.lblResult1, 0, 0)
        Me.tlpChannels.Controls.Add(Me.lblResult12, 3, 2)
        Me.tlpChannels.Controls.Add(Me.lblResult5, 0, 1)
        Me.tlpChannels.Controls.Add(Me.lblResult6, 1, 1)
        Me.tlpChannels.Controls.Add(Me.lblResult7, 2, 1)
        Me.tlpChannels.Controls.Add(Me.lblResult8, 3, 1)
        Me.tlpChannels.Controls.Add(Me.lblResult9, 0, 2)
        Me.tlpChannels.Controls.Add(Me.lblResult11, 2, 2)
        Me.tlpChannels.Controls.Add(Me.lblResult10, 1, 2)
        Me.tlpChannels.Location = New System.Drawing.Point(230, 58)
        Me.tlpChannels.Name = "tlpChannels"
        Me.tlpChannels.RowCount = 3
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpChannels.Size = New System.Drawing.Size(228, 75)
        Me.tlpChannels.TabIndex = 4
        '
        'lblResult4
        '
        Me.lblResult4.AutoSize = True
        Me.lblResult4.Identifier = Nothing
        Me.lblResult4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult4.Location = New System.Drawing.Point(176, 5)
        Me.lblResult4.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult4.Name = "lblResult4"
        Me.lblResult4.OverrideColor = False
        Me.lblResult4.Prefix = Nothing
        Me.lblResult4.Size = New System.Drawing.Size(47, 15)
        Me.lblResult4.Suffix = Nothing
        Me.lblResult4.TabIndex = 4
        Me.lblResult4.Text = "[Result]"
        '
        'lblResult3
        '
        Me.lblResult3.AutoSize = True
        Me.lblResult3.Identifier = Nothing
        Me.lblResult3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult3.Location = New System.Drawing.Point(119, 5)
        Me.lblResult3.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult3.Name = "lblResult3"
        Me.lblResult3.OverrideColor = False
        Me.lblResult3.Prefix = Nothing
        Me.lblResult3.Size = New System.Drawing.Size(47, 15)
        Me.lblResult3.Suffix = Nothing
        Me.lblResult3.TabIndex = 3
        Me.lblResult3.Text = "[Result]"
        '
        'lblResult2
        '
        Me.lblResult2.AutoSize = True
        Me.lblResult2.Identifier = Nothing
        Me.lblResult2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult2.Location = New System.Drawing.Point(62, 5)
        Me.lblResult2.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.OverrideColor = False
        Me.lblResult2.Prefix = Nothing
        Me.lblResult2.Size = New System.Drawing.Size(47, 15)
        Me.lblResult2.Suffix = Nothing
        Me.lblResult2.TabIndex = 2
        Me.lblResult2.Text = "[Result]"
        '
        'lblResult1
        '
        Me.lblResult1.AutoSize = True
        Me.lblResult1.Identifier = Nothing
        Me.lblResult1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult1.Location = New System.Drawing.Point(5, 5)
        Me.lblResult1.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.OverrideColor = False
        Me.lblResult1.Prefix = Nothing
        Me.lblResult1.Size = New System.Drawing.Size(47, 15)
        Me.lblResult1.Suffix = Nothing
        Me.lblResult1.TabIndex = 1
        Me.lblResult1.Text = "[Result]"
        '
        'lblResult12
        '
        Me.lblResult12.AutoSize = True
        Me.lblResult12.Identifier = Nothing
        Me.lblResult12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult12.Location = New System.Drawing.Point(176, 55)
        Me.lblResult12.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult12.Name = "lblResult12"
        Me.lblResult12.OverrideColor = False
        Me.lblResult12.Prefix = Nothing
        Me.lblResult12.Size = New System.Drawing.Size(47, 15)
        Me.lblResult12.Suffix = Nothing
        Me.lblResult12.TabIndex = 12
        Me.lblResult12.Text = "[Result]"
        '
        'lblResult5
        '
        Me.lblResult5.AutoSize = True
        Me.lblResult5.Identifier = Nothing
        Me.lblResult5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult5.Location = New System.Drawing.Point(5, 30)
        Me.lblResult5.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult5.Name = "lblResult5"
        Me.lblResult5.OverrideColor = False
        Me.lblResult5.Prefix = Nothing
        Me.lblResult5.Size = New System.Drawing.Size(47, 15)
        Me.lblResult5.Suffix = Nothing
        Me.lblResult5.TabIndex = 5
        Me.lblResult5.Text = "[Result]"
        '
        'lblResult6
        '
        Me.lblResult6.AutoSize = True
        Me.lblResult6.Identifier = Nothing
        Me.lblResult6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult6.Location = New System.Drawing.Point(62, 30)
        Me.lblResult6.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult6.Name = "lblResult6"
        Me.lblResult6.OverrideColor = False
        Me.lblResult6.Prefix = Nothing
        Me.lblResult6.Size = New System.Drawing.Size(47, 15)
        Me.lblResult6.Suffix = Nothing
        Me.lblResult6.TabIndex = 6
        Me.lblResult6.Text = "[Result]"
        '
        'lblResult7
        '
        Me.lblResult7.AutoSize = True
        Me.lblResult7.Identifier = Nothing
        Me.lblResult7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult7.Location = New System.Drawing.Point(119, 30)
        Me.lblResult7.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult7.Name = "lblResult7"
        Me.lblResult7.OverrideColor = False
        Me.lblResult7.Prefix = Nothing
        Me.lblResult7.Size = New System.Drawing.Size(47, 15)
        Me.lblResult7.Suffix = Nothing
        Me.lblResult7.TabIndex = 7
        Me.lblResult7.Text = "[Result]"
        '
        'lblResult8
        '
        Me.lblResult8.AutoSize = True
        Me.lblResult8.Identifier = Nothing
        Me.lblResult8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult8.Location = New System.Drawing.Point(176, 30)
        Me.lblResult8.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult8.Name = "lblResult8"
        Me.lblResult8.OverrideColor = False
        Me.lblResult8.Prefix = Nothing
        Me.lblResult8.Size = New System.Drawing.Size(47, 15)
        Me.lblResult8.Suffix = Nothing
        Me.lblResult8.TabIndex = 8
        Me.lblResult8.Text = "[Result]"
        '
        'lblResult9
        '
        Me.lblResult9.AutoSize = True
        Me.lblResult9.Identifier = Nothing
        Me.lblResult9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult9.Location = New System.Drawing.Point(5, 55)
        Me.lblResult9.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult9.Name = "lblResult9"
        Me.lblResult9.OverrideColor = False
        Me.lblResult9.Prefix = Nothing
        Me.lblResult9.Size = New System.Drawing.Size(47, 15)
        Me.lblResult9.Suffix = Nothing
        Me.lblResult9.TabIndex = 9
        Me.lblResult9.Text = "[Result]"
        '
        'lblResult11
        '
        Me.lblResult11.AutoSize = True
        Me.lblResult11.Identifier = Nothing
        Me.lblResult11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult11.Location = New System.Drawing.Point(119, 55)
        Me.lblResult11.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult11.Name = "lblResult11"
        Me.lblResult11.OverrideColor = False
        Me.lblResult11.Prefix = Nothing
        Me.lblResult11.Size = New System.Drawing.Size(47, 15)
        Me.lblResult11.Suffix = Nothing
        Me.lblResult11.TabIndex = 11
        Me.lblResult11.Text = "[Result]"
        '
        'lblResult10
        '
        Me.lblResult10.AutoSize = True
        Me.lblResult10.Identifier = Nothing
        Me.lblResult10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblResult10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblResult10.Location = New System.Drawing.Point(62, 55)
        Me.lblResult10.Margin = New System.Windows.Forms.Padding(5)
        Me.lblResult10.Name = "lblResult10"
        Me.lblResult10.OverrideColor = False
        Me.lblResult10.Prefix = Nothing
        Me.lblResult10.Size = New System.Drawing.Size(47, 15)
        Me.lblResult10.Suffix = Nothing
        Me.lblResult10.TabIndex = 10
        Me.lblResult10.Text = "[Result]"
        '
        'ToolPageVortexResult
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageVortexResult"
        Me.Size = New System.Drawing.Size(688, 258)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpChannels.ResumeLayout(False)
        Me.tlpChannels.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents tlpChannels As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblResult4 As Renriren.Controls.Label
    Friend WithEvents lblResult3 As Renriren.Controls.Label
    Friend WithEvents lblResult2 As Renriren.Controls.Label
    Friend WithEvents lblResult1 As Renriren.Controls.Label
    Friend WithEvents lblResult12 As Renriren.Controls.Label
    Friend WithEvents lblResult5 As Renriren.Controls.Label
    Friend WithEvents lblResult6 As Renriren.Controls.Label
    Friend WithEvents lblResult7 As Renriren.Controls.Label
    Friend WithEvents lblResult8 As Renriren.Controls.Label
    Friend WithEvents lblResult9 As Renriren.Controls.Label
    Friend WithEvents lblResult11 As Renriren.Controls.Label
    Friend WithEvents lblResult10 As Renriren.Controls.Label
End Class
