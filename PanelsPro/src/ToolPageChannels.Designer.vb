<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ToolPageChannels
    Inherits Renriren.Controls.ToolPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.btnNext = New Renriren.Controls.Button()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnCancel = New Renriren.Controls.Button()
        Me.tlpChannels = New Renriren.Controls.TableLayoutPanel()
        Me.CheckBox16 = New Renriren.Controls.CheckBox()
        Me.CheckBox15 = New Renriren.Controls.CheckBox()
        Me.CheckBox14 = New Renriren.Controls.CheckBox()
        Me.CheckBox13 = New Renriren.Controls.CheckBox()
        Me.CheckBox12 = New Renriren.Controls.CheckBox()
        Me.CheckBox11 = New Renriren.Controls.CheckBox()
        Me.CheckBox10 = New Renriren.Controls.CheckBox()
        Me.CheckBox9 = New Renriren.Controls.CheckBox()
        Me.CheckBox8 = New Renriren.Controls.CheckBox()
        Me.CheckBox7 = New Renriren.Controls.CheckBox()
        Me.CheckBox6 = New Renriren.Controls.CheckBox()
        Me.CheckBox5 = New Renriren.Controls.CheckBox()
        Me.CheckBox4 = New Renriren.Controls.CheckBox()
        Me.CheckBox3 = New Renriren.Controls.CheckBox()
        Me.CheckBox2 = New Renriren.Controls.CheckBox()
        Me.CheckBox1 = New Renriren.Controls.CheckBox()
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
        Me.tlpPage.Controls.Add(Me.btnCancel, 0, 2)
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
        Me.btnNext.Enabled = False
        Me.btnNext.Flash = False
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = Nothing
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnNext.Location = New System.Drawing.Point(229, 181)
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
        Me.btnNext.Text = "Next"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Identifier = "PanelCalInfo"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblInfo.Location = New System.Drawing.Point(258, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(76, 55)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Info]"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = Nothing
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnCancel.Location = New System.Drawing.Point(595, 221)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(90, 34)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpChannels.Controls.Add(Me.CheckBox16, 3, 3)
        Me.tlpChannels.Controls.Add(Me.CheckBox15, 2, 3)
        Me.tlpChannels.Controls.Add(Me.CheckBox14, 1, 3)
        Me.tlpChannels.Controls.Add(Me.CheckBox13, 0, 3)
        Me.tlpChannels.Controls.Add(Me.CheckBox12, 3, 2)
        Me.tlpChannels.Controls.Add(Me.CheckBox11, 2, 2)
        Me.tlpChannels.Controls.Add(Me.CheckBox10, 1, 2)
        Me.tlpChannels.Controls.Add(Me.CheckBox9, 0, 2)
        Me.tlpChannels.Controls.Add(Me.CheckBox8, 3, 1)
        Me.tlpChannels.Controls.Add(Me.CheckBox7, 2, 1)
        Me.tlpChannels.Controls.Add(Me.CheckBox6, 1, 1)
        Me.tlpChannels.Controls.Add(Me.CheckBox5, 0, 1)
        Me.tlpChannels.Controls.Add(Me.CheckBox4, 3, 0)
        Me.tlpChannels.Controls.Add(Me.CheckBox3, 2, 0)
        Me.tlpChannels.Controls.Add(Me.CheckBox2, 1, 0)
        Me.tlpChannels.Controls.Add(Me.CheckBox1, 0, 0)
        Me.tlpChannels.Location = New System.Drawing.Point(104, 58)
        Me.tlpChannels.Name = "tlpChannels"
        Me.tlpChannels.RowCount = 4
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpChannels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpChannels.Size = New System.Drawing.Size(384, 100)
        Me.tlpChannels.TabIndex = 4
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Identifier = Nothing
        Me.CheckBox16.IsChanged = False
        Me.CheckBox16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox16.Location = New System.Drawing.Point(291, 78)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.PartnerLabel = Nothing
        Me.CheckBox16.Prefix = Nothing
        Me.CheckBox16.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox16.Suffix = Nothing
        Me.CheckBox16.TabIndex = 15
        Me.CheckBox16.Text = "CheckBox16"
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.CheckBox16.WordWrap = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Identifier = Nothing
        Me.CheckBox15.IsChanged = False
        Me.CheckBox15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox15.Location = New System.Drawing.Point(195, 78)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.PartnerLabel = Nothing
        Me.CheckBox15.Prefix = Nothing
        Me.CheckBox15.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox15.Suffix = Nothing
        Me.CheckBox15.TabIndex = 14
        Me.CheckBox15.Text = "CheckBox15"
        Me.CheckBox15.UseVisualStyleBackColor = True
        Me.CheckBox15.WordWrap = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Identifier = Nothing
        Me.CheckBox14.IsChanged = False
        Me.CheckBox14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox14.Location = New System.Drawing.Point(99, 78)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.PartnerLabel = Nothing
        Me.CheckBox14.Prefix = Nothing
        Me.CheckBox14.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox14.Suffix = Nothing
        Me.CheckBox14.TabIndex = 13
        Me.CheckBox14.Text = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.CheckBox14.WordWrap = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Identifier = Nothing
        Me.CheckBox13.IsChanged = False
        Me.CheckBox13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox13.Location = New System.Drawing.Point(3, 78)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.PartnerLabel = Nothing
        Me.CheckBox13.Prefix = Nothing
        Me.CheckBox13.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox13.Suffix = Nothing
        Me.CheckBox13.TabIndex = 12
        Me.CheckBox13.Text = "CheckBox13"
        Me.CheckBox13.UseVisualStyleBackColor = True
        Me.CheckBox13.WordWrap = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Identifier = Nothing
        Me.CheckBox12.IsChanged = False
        Me.CheckBox12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox12.Location = New System.Drawing.Point(291, 53)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.PartnerLabel = Nothing
        Me.CheckBox12.Prefix = Nothing
        Me.CheckBox12.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox12.Suffix = Nothing
        Me.CheckBox12.TabIndex = 11
        Me.CheckBox12.Text = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = True
        Me.CheckBox12.WordWrap = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Identifier = Nothing
        Me.CheckBox11.IsChanged = False
        Me.CheckBox11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox11.Location = New System.Drawing.Point(195, 53)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.PartnerLabel = Nothing
        Me.CheckBox11.Prefix = Nothing
        Me.CheckBox11.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox11.Suffix = Nothing
        Me.CheckBox11.TabIndex = 10
        Me.CheckBox11.Text = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.CheckBox11.WordWrap = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Identifier = Nothing
        Me.CheckBox10.IsChanged = False
        Me.CheckBox10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox10.Location = New System.Drawing.Point(99, 53)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.PartnerLabel = Nothing
        Me.CheckBox10.Prefix = Nothing
        Me.CheckBox10.Size = New System.Drawing.Size(90, 19)
        Me.CheckBox10.Suffix = Nothing
        Me.CheckBox10.TabIndex = 9
        Me.CheckBox10.Text = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        Me.CheckBox10.WordWrap = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Identifier = Nothing
        Me.CheckBox9.IsChanged = False
        Me.CheckBox9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox9.Location = New System.Drawing.Point(3, 53)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.PartnerLabel = Nothing
        Me.CheckBox9.Prefix = Nothing
        Me.CheckBox9.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox9.Suffix = Nothing
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        Me.CheckBox9.WordWrap = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Identifier = Nothing
        Me.CheckBox8.IsChanged = False
        Me.CheckBox8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox8.Location = New System.Drawing.Point(291, 28)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.PartnerLabel = Nothing
        Me.CheckBox8.Prefix = Nothing
        Me.CheckBox8.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox8.Suffix = Nothing
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.WordWrap = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Identifier = Nothing
        Me.CheckBox7.IsChanged = False
        Me.CheckBox7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox7.Location = New System.Drawing.Point(195, 28)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.PartnerLabel = Nothing
        Me.CheckBox7.Prefix = Nothing
        Me.CheckBox7.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox7.Suffix = Nothing
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox7.WordWrap = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Identifier = Nothing
        Me.CheckBox6.IsChanged = False
        Me.CheckBox6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox6.Location = New System.Drawing.Point(99, 28)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.PartnerLabel = Nothing
        Me.CheckBox6.Prefix = Nothing
        Me.CheckBox6.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox6.Suffix = Nothing
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.WordWrap = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Identifier = Nothing
        Me.CheckBox5.IsChanged = False
        Me.CheckBox5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox5.Location = New System.Drawing.Point(3, 28)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.PartnerLabel = Nothing
        Me.CheckBox5.Prefix = Nothing
        Me.CheckBox5.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox5.Suffix = Nothing
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.WordWrap = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Identifier = Nothing
        Me.CheckBox4.IsChanged = False
        Me.CheckBox4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox4.Location = New System.Drawing.Point(291, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.PartnerLabel = Nothing
        Me.CheckBox4.Prefix = Nothing
        Me.CheckBox4.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox4.Suffix = Nothing
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.WordWrap = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Identifier = Nothing
        Me.CheckBox3.IsChanged = False
        Me.CheckBox3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox3.Location = New System.Drawing.Point(195, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.PartnerLabel = Nothing
        Me.CheckBox3.Prefix = Nothing
        Me.CheckBox3.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox3.Suffix = Nothing
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.WordWrap = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Identifier = Nothing
        Me.CheckBox2.IsChanged = False
        Me.CheckBox2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox2.Location = New System.Drawing.Point(99, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.PartnerLabel = Nothing
        Me.CheckBox2.Prefix = Nothing
        Me.CheckBox2.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox2.Suffix = Nothing
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.WordWrap = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Identifier = Nothing
        Me.CheckBox1.IsChanged = False
        Me.CheckBox1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.CheckBox1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.CheckBox1.Location = New System.Drawing.Point(3, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.PartnerLabel = Nothing
        Me.CheckBox1.Prefix = Nothing
        Me.CheckBox1.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox1.Suffix = Nothing
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.WordWrap = False
        '
        'ToolPageChannels
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "ToolPageChannels"
        Me.Size = New System.Drawing.Size(688, 258)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpChannels.ResumeLayout(False)
        Me.tlpChannels.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents tlpChannels As Renriren.Controls.TableLayoutPanel
    Friend WithEvents CheckBox16 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox15 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox14 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox13 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox12 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox11 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox10 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox9 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox8 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox7 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox6 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox5 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox4 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox3 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox2 As Renriren.Controls.CheckBox
    Friend WithEvents CheckBox1 As Renriren.Controls.CheckBox
End Class
