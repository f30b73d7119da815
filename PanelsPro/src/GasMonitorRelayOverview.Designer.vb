<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasMonitorRelayOverview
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvRelays = New System.Windows.Forms.DataGridView()
        Me.tc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tc16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col1 = New Renriren.Controls.ListViewExColumn()
        Me.col2 = New Renriren.Controls.ListViewExColumn()
        Me.col3 = New Renriren.Controls.ListViewExColumn()
        Me.col4 = New Renriren.Controls.ListViewExColumn()
        Me.col5 = New Renriren.Controls.ListViewExColumn()
        Me.col6 = New Renriren.Controls.ListViewExColumn()
        Me.col7 = New Renriren.Controls.ListViewExColumn()
        Me.col8 = New Renriren.Controls.ListViewExColumn()
        Me.col9 = New Renriren.Controls.ListViewExColumn()
        Me.col10 = New Renriren.Controls.ListViewExColumn()
        Me.col11 = New Renriren.Controls.ListViewExColumn()
        Me.col12 = New Renriren.Controls.ListViewExColumn()
        Me.col13 = New Renriren.Controls.ListViewExColumn()
        Me.col14 = New Renriren.Controls.ListViewExColumn()
        Me.col15 = New Renriren.Controls.ListViewExColumn()
        Me.col16 = New Renriren.Controls.ListViewExColumn()
        CType(Me.dgvRelays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvRelays
        '
        Me.dgvRelays.AllowUserToAddRows = False
        Me.dgvRelays.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        Me.dgvRelays.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.dgvRelays.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRelays.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRelays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRelays.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tc1, Me.tc2, Me.tc3, Me.tc4, Me.tc5, Me.tc6, Me.tc7, Me.tc8, Me.tc9, Me.tc10, Me.tc11, Me.tc12, Me.tc13, Me.tc14, Me.tc15, Me.tc16})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRelays.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRelays.Location = New System.Drawing.Point(3, 3)
        Me.dgvRelays.Name = "dgvRelays"
        Me.dgvRelays.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRelays.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRelays.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.dgvRelays.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvRelays.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvRelays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvRelays.Size = New System.Drawing.Size(625, 424)
        Me.dgvRelays.TabIndex = 0
        '
        'tc1
        '
        Me.tc1.HeaderText = "1"
        Me.tc1.Name = "tc1"
        Me.tc1.Width = 30
        '
        'tc2
        '
        Me.tc2.HeaderText = "2"
        Me.tc2.Name = "tc2"
        Me.tc2.Width = 30
        '
        'tc3
        '
        Me.tc3.HeaderText = "3"
        Me.tc3.Name = "tc3"
        Me.tc3.Width = 30
        '
        'tc4
        '
        Me.tc4.HeaderText = "4"
        Me.tc4.Name = "tc4"
        Me.tc4.Width = 30
        '
        'tc5
        '
        Me.tc5.HeaderText = "5"
        Me.tc5.Name = "tc5"
        Me.tc5.Width = 30
        '
        'tc6
        '
        Me.tc6.HeaderText = "6"
        Me.tc6.Name = "tc6"
        Me.tc6.Width = 30
        '
        'tc7
        '
        Me.tc7.HeaderText = "7"
        Me.tc7.Name = "tc7"
        Me.tc7.Width = 30
        '
        'tc8
        '
        Me.tc8.HeaderText = "8"
        Me.tc8.Name = "tc8"
        Me.tc8.Width = 30
        '
        'tc9
        '
        Me.tc9.HeaderText = "9"
        Me.tc9.Name = "tc9"
        Me.tc9.Width = 30
        '
        'tc10
        '
        Me.tc10.HeaderText = "10"
        Me.tc10.Name = "tc10"
        Me.tc10.Width = 30
        '
        'tc11
        '
        Me.tc11.HeaderText = "11"
        Me.tc11.Name = "tc11"
        Me.tc11.Width = 30
        '
        'tc12
        '
        Me.tc12.HeaderText = "12"
        Me.tc12.Name = "tc12"
        Me.tc12.Width = 30
        '
        'tc13
        '
        Me.tc13.HeaderText = "13"
        Me.tc13.Name = "tc13"
        Me.tc13.Width = 30
        '
        'tc14
        '
        Me.tc14.HeaderText = "14"
        Me.tc14.Name = "tc14"
        Me.tc14.Width = 30
        '
        'tc15
        '
        Me.tc15.HeaderText = "15"
        Me.tc15.Name = "tc15"
        Me.tc15.Width = 30
        '
        'tc16
        '
        Me.tc16.HeaderText = "16"
        Me.tc16.Name = "tc16"
        Me.tc16.Width = 30
        '
        'col1
        '
        Me.col1.ColumnWidth = 30
        Me.col1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col1.HeaderWidth = 30
        Me.col1.ListView = Nothing
        Me.col1.Location = New System.Drawing.Point(0, 0)
        Me.col1.Name = "col1"
        Me.col1.Size = New System.Drawing.Size(0, 0)
        Me.col1.TabIndex = 0
        Me.col1.Text = "1"
        '
        'col2
        '
        Me.col2.ColumnWidth = 30
        Me.col2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col2.HeaderWidth = 30
        Me.col2.ListView = Nothing
        Me.col2.Location = New System.Drawing.Point(0, 0)
        Me.col2.Name = "col2"
        Me.col2.Size = New System.Drawing.Size(0, 0)
        Me.col2.TabIndex = 0
        Me.col2.Text = "2"
        '
        'col3
        '
        Me.col3.ColumnWidth = 30
        Me.col3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col3.HeaderWidth = 30
        Me.col3.ListView = Nothing
        Me.col3.Location = New System.Drawing.Point(0, 0)
        Me.col3.Name = "col3"
        Me.col3.Size = New System.Drawing.Size(0, 0)
        Me.col3.TabIndex = 0
        Me.col3.Text = "3"
        '
        'col4
        '
        Me.col4.ColumnWidth = 30
        Me.col4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col4.HeaderWidth = 30
        Me.col4.ListView = Nothing
        Me.col4.Location = New System.Drawing.Point(0, 0)
        Me.col4.Name = "col4"
        Me.col4.Size = New System.Drawing.Size(0, 0)
        Me.col4.TabIndex = 0
        Me.col4.Text = "4"
        '
        'col5
        '
        Me.col5.ColumnWidth = 30
        Me.col5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col5.HeaderWidth = 30
        Me.col5.ListView = Nothing
        Me.col5.Location = New System.Drawing.Point(0, 0)
        Me.col5.Name = "col5"
        Me.col5.Size = New System.Drawing.Size(0, 0)
        Me.col5.TabIndex = 0
        Me.col5.Text = "5"
        '
        'col6
        '
        Me.col6.ColumnWidth = 30
        Me.col6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col6.HeaderWidth = 30
        Me.col6.ListView = Nothing
        Me.col6.Location = New System.Drawing.Point(0, 0)
        Me.col6.Name = "col6"
        Me.col6.Size = New System.Drawing.Size(0, 0)
        Me.col6.TabIndex = 0
        Me.col6.Text = "6"
        '
        'col7
        '
        Me.col7.ColumnWidth = 30
        Me.col7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col7.HeaderWidth = 30
        Me.col7.ListView = Nothing
        Me.col7.Location = New System.Drawing.Point(0, 0)
        Me.col7.Name = "col7"
        Me.col7.Size = New System.Drawing.Size(0, 0)
        Me.col7.TabIndex = 0
        Me.col7.Text = "7"
        '
        'col8
        '
        Me.col8.ColumnWidth = 30
        Me.col8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col8.HeaderWidth = 30
        Me.col8.ListView = Nothing
        Me.col8.Location = New System.Drawing.Point(0, 0)
        Me.col8.Name = "col8"
        Me.col8.Size = New System.Drawing.Size(0, 0)
        Me.col8.TabIndex = 0
        Me.col8.Text = "8"
        '
        'col9
        '
        Me.col9.ColumnWidth = 30
        Me.col9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col9.HeaderWidth = 30
        Me.col9.ListView = Nothing
        Me.col9.Location = New System.Drawing.Point(0, 0)
        Me.col9.Name = "col9"
        Me.col9.Size = New System.Drawing.Size(0, 0)
        Me.col9.TabIndex = 0
        Me.col9.Text = "9"
        '
        'col10
        '
        Me.col10.ColumnWidth = 30
        Me.col10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col10.HeaderWidth = 30
        Me.col10.ListView = Nothing
        Me.col10.Location = New System.Drawing.Point(0, 0)
        Me.col10.Name = "col10"
        Me.col10.Size = New System.Drawing.Size(0, 0)
        Me.col10.TabIndex = 0
        Me.col10.Text = "10"
        '
        'col11
        '
        Me.col11.ColumnWidth = 30
        Me.col11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col11.HeaderWidth = 30
        Me.col11.ListView = Nothing
        Me.col11.Location = New System.Drawing.Point(0, 0)
        Me.col11.Name = "col11"
        Me.col11.Size = New System.Drawing.Size(0, 0)
        Me.col11.TabIndex = 0
        Me.col11.Text = "11"
        '
        'col12
        '
        Me.col12.ColumnWidth = 30
        Me.col12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col12.HeaderWidth = 30
        Me.col12.ListView = Nothing
        Me.col12.Location = New System.Drawing.Point(0, 0)
        Me.col12.Name = "col12"
        Me.col12.Size = New System.Drawing.Size(0, 0)
        Me.col12.TabIndex = 0
        Me.col12.Text = "12"
        '
        'col13
        '
        Me.col13.ColumnWidth = 30
        Me.col13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col13.HeaderWidth = 30
        Me.col13.ListView = Nothing
        Me.col13.Location = New System.Drawing.Point(0, 0)
        Me.col13.Name = "col13"
        Me.col13.Size = New System.Drawing.Size(0, 0)
        Me.col13.TabIndex = 0
        Me.col13.Text = "13"
        '
        'col14
        '
        Me.col14.ColumnWidth = 30
        Me.col14.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col14.HeaderWidth = 30
        Me.col14.ListView = Nothing
        Me.col14.Location = New System.Drawing.Point(0, 0)
        Me.col14.Name = "col14"
        Me.col14.Size = New System.Drawing.Size(0, 0)
        Me.col14.TabIndex = 0
        Me.col14.Text = "14"
        '
        'col15
        '
        Me.col15.ColumnWidth = 30
        Me.col15.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col15.HeaderWidth = 30
        Me.col15.ListView = Nothing
        Me.col15.Location = New System.Drawing.Point(0, 0)
        Me.col15.Name = "col15"
        Me.col15.Size = New System.Drawing.Size(0, 0)
        Me.col15.TabIndex = 0
        Me.col15.Text = "15"
        '
        'col16
        '
        Me.col16.ColumnWidth = 30
        Me.col16.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.col16.HeaderWidth = 30
        Me.col16.ListView = Nothing
        Me.col16.Location = New System.Drawing.Point(0, 0)
        Me.col16.Name = "col16"
        Me.col16.Size = New System.Drawing.Size(0, 0)
        Me.col16.TabIndex = 0
        Me.col16.Text = "16"
        '
        'GasMonitorRelayOverview
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.dgvRelays)
        Me.Name = "GasMonitorRelayOverview"
        Me.Size = New System.Drawing.Size(638, 432)
        CType(Me.dgvRelays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents col1 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col2 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col3 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col4 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col5 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col6 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col7 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col8 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col9 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col10 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col11 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col12 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col13 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col14 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col15 As Renriren.Controls.ListViewExColumn
    Friend WithEvents col16 As Renriren.Controls.ListViewExColumn
    Friend WithEvents dgvRelays As DataGridView
    Friend WithEvents tc1 As DataGridViewTextBoxColumn
    Friend WithEvents tc2 As DataGridViewTextBoxColumn
    Friend WithEvents tc3 As DataGridViewTextBoxColumn
    Friend WithEvents tc4 As DataGridViewTextBoxColumn
    Friend WithEvents tc5 As DataGridViewTextBoxColumn
    Friend WithEvents tc6 As DataGridViewTextBoxColumn
    Friend WithEvents tc7 As DataGridViewTextBoxColumn
    Friend WithEvents tc8 As DataGridViewTextBoxColumn
    Friend WithEvents tc9 As DataGridViewTextBoxColumn
    Friend WithEvents tc10 As DataGridViewTextBoxColumn
    Friend WithEvents tc11 As DataGridViewTextBoxColumn
    Friend WithEvents tc12 As DataGridViewTextBoxColumn
    Friend WithEvents tc13 As DataGridViewTextBoxColumn
    Friend WithEvents tc14 As DataGridViewTextBoxColumn
    Friend WithEvents tc15 As DataGridViewTextBoxColumn
    Friend WithEvents tc16 As DataGridViewTextBoxColumn
End Class
