<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VortexSelectedItem
    Inherits System.Windows.Forms.UserControl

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
        Me.tlpSelected = New Renriren.Controls.TableLayoutPanel()
        Me.imgItem = New System.Windows.Forms.PictureBox()
        Me.nudVotes = New System.Windows.Forms.NumericUpDown()
        Me.lblVotes = New System.Windows.Forms.Label()
        Me.lblIdentifier = New System.Windows.Forms.Label()
        Me.cmbIdentifier = New Renriren.Controls.ComboBox()
        Me.cmbTrigger = New Renriren.Controls.ComboBox()
        Me.tlpSelected.SuspendLayout()
        CType(Me.imgItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpSelected
        '
        Me.tlpSelected.AutoSize = True
        Me.tlpSelected.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpSelected.ColumnCount = 3
        Me.tlpSelected.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSelected.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSelected.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpSelected.Controls.Add(Me.imgItem, 0, 1)
        Me.tlpSelected.Controls.Add(Me.nudVotes, 2, 4)
        Me.tlpSelected.Controls.Add(Me.lblVotes, 1, 4)
        Me.tlpSelected.Controls.Add(Me.lblIdentifier, 1, 1)
        Me.tlpSelected.Controls.Add(Me.cmbIdentifier, 1, 2)
        Me.tlpSelected.Controls.Add(Me.cmbTrigger, 1, 3)
        Me.tlpSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSelected.Location = New System.Drawing.Point(0, 0)
        Me.tlpSelected.Name = "tlpSelected"
        Me.tlpSelected.RowCount = 6
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSelected.Size = New System.Drawing.Size(207, 106)
        Me.tlpSelected.TabIndex = 7
        '
        'imgItem
        '
        Me.imgItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imgItem.Location = New System.Drawing.Point(3, 25)
        Me.imgItem.Name = "imgItem"
        Me.tlpSelected.SetRowSpan(Me.imgItem, 4)
        Me.imgItem.Size = New System.Drawing.Size(56, 55)
        Me.imgItem.TabIndex = 0
        Me.imgItem.TabStop = False
        '
        'nudVotes
        '
        Me.nudVotes.Location = New System.Drawing.Point(157, 80)
        Me.nudVotes.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me.nudVotes.Name = "nudVotes"
        Me.nudVotes.Size = New System.Drawing.Size(42, 23)
        Me.nudVotes.TabIndex = 4
        Me.nudVotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVotes
        '
        Me.lblVotes.AutoSize = True
        Me.lblVotes.Location = New System.Drawing.Point(65, 83)
        Me.lblVotes.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblVotes.Name = "lblVotes"
        Me.lblVotes.Size = New System.Drawing.Size(86, 15)
        Me.lblVotes.TabIndex = 3
        Me.lblVotes.Text = "Required Votes"
        '
        'lblIdentifier
        '
        Me.lblIdentifier.AutoSize = True
        Me.tlpSelected.SetColumnSpan(Me.lblIdentifier, 2)
        Me.lblIdentifier.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblIdentifier.Location = New System.Drawing.Point(65, 0)
        Me.lblIdentifier.Name = "lblIdentifier"
        Me.lblIdentifier.Size = New System.Drawing.Size(80, 19)
        Me.lblIdentifier.TabIndex = 5
        Me.lblIdentifier.Text = "[Identifier]"
        '
        'cmbIdentifier
        '
        Me.tlpSelected.SetColumnSpan(Me.cmbIdentifier, 2)
        Me.cmbIdentifier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbIdentifier.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIdentifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIdentifier.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbIdentifier.FormattingEnabled = True
        Me.cmbIdentifier.IsChanged = False
        Me.cmbIdentifier.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbIdentifier.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbIdentifier.Location = New System.Drawing.Point(63, 20)
        Me.cmbIdentifier.Margin = New System.Windows.Forms.Padding(1, 1, 8, 1)
        Me.cmbIdentifier.Name = "cmbIdentifier"
        Me.cmbIdentifier.SelectedTag = Nothing
        Me.cmbIdentifier.Size = New System.Drawing.Size(136, 27)
        Me.cmbIdentifier.TabIndex = 9
        Me.cmbIdentifier.TextInputIsAllowed = False
        '
        'cmbTrigger
        '
        Me.tlpSelected.SetColumnSpan(Me.cmbTrigger, 2)
        Me.cmbTrigger.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTrigger.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTrigger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrigger.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmbTrigger.FormattingEnabled = True
        Me.cmbTrigger.IsChanged = False
        Me.cmbTrigger.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.cmbTrigger.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbTrigger.Location = New System.Drawing.Point(63, 49)
        Me.cmbTrigger.Margin = New System.Windows.Forms.Padding(1, 1, 8, 1)
        Me.cmbTrigger.Name = "cmbTrigger"
        Me.cmbTrigger.SelectedTag = Nothing
        Me.cmbTrigger.Size = New System.Drawing.Size(136, 27)
        Me.cmbTrigger.TabIndex = 10
        Me.cmbTrigger.TextInputIsAllowed = False
        '
        'VortexSelectedItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.tlpSelected)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "VortexSelectedItem"
        Me.Size = New System.Drawing.Size(207, 106)
        Me.tlpSelected.ResumeLayout(False)
        Me.tlpSelected.PerformLayout()
        CType(Me.imgItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgItem As PictureBox
    Friend WithEvents lblVotes As Label
    Friend WithEvents nudVotes As NumericUpDown
    Friend WithEvents lblIdentifier As Label
    Friend WithEvents tlpSelected As Renriren.Controls.TableLayoutPanel
    Friend WithEvents cmbIdentifier As Renriren.Controls.ComboBox
    Friend WithEvents cmbTrigger As Renriren.Controls.ComboBox
End Class
