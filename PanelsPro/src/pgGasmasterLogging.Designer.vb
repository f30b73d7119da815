Imports Renriren.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class pgGasmasterLogging
    Inherits Page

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
        Me.bgwRead = New System.ComponentModel.BackgroundWorker()
        Me.grpControls = New Renriren.Controls.GroupBox()
        Me.tlpLogging = New Renriren.Controls.TableLayoutPanel()
        Me.btnRead = New Renriren.Controls.Button()
        Me.prgLogs = New Renriren.Controls.ProgressBar()
        Me.btnAbort = New Renriren.Controls.Button()
        Me.lblState = New Renriren.Controls.Label()
        Me.bgwStore = New System.ComponentModel.BackgroundWorker()
        Me.grpControls.SuspendLayout()
        Me.tlpLogging.SuspendLayout()
        Me.SuspendLayout()
        '
        'bgwRead
        '
        Me.bgwRead.WorkerReportsProgress = True
        Me.bgwRead.WorkerSupportsCancellation = True
        '
        'grpControls
        '
        Me.grpControls.AutoSize = True
        Me.grpControls.Collapsable = False
        Me.grpControls.Collapsed = False
        Me.grpControls.Controls.Add(Me.tlpLogging)
        Me.grpControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpControls.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.grpControls.Identifier = Nothing
        Me.grpControls.ListStyle = False
        Me.grpControls.Location = New System.Drawing.Point(0, 0)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Prefix = Nothing
        Me.grpControls.Size = New System.Drawing.Size(306, 107)
        Me.grpControls.Suffix = Nothing
        Me.grpControls.TabIndex = 5
        Me.grpControls.TabStop = False
        Me.grpControls.Text = "Controls"
        '
        'tlpLogging
        '
        Me.tlpLogging.AutoSize = True
        Me.tlpLogging.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpLogging.ColumnCount = 3
        Me.tlpLogging.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpLogging.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpLogging.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpLogging.Controls.Add(Me.btnRead, 0, 0)
        Me.tlpLogging.Controls.Add(Me.prgLogs, 0, 2)
        Me.tlpLogging.Controls.Add(Me.btnAbort, 1, 0)
        Me.tlpLogging.Controls.Add(Me.lblState, 0, 1)
        Me.tlpLogging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLogging.Location = New System.Drawing.Point(3, 19)
        Me.tlpLogging.Name = "tlpLogging"
        Me.tlpLogging.RowCount = 3
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogging.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpLogging.Size = New System.Drawing.Size(300, 85)
        Me.tlpLogging.TabIndex = 4
        '
        'btnRead
        '
        Me.btnRead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRead.AutosizeWidthOnText = False
        Me.btnRead.BackColor = System.Drawing.Color.Transparent
        Me.btnRead.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRead.Flash = False
        Me.btnRead.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRead.Identifier = Nothing
        Me.btnRead.Image = Nothing
        Me.btnRead.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnRead.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unprotected
        Me.btnRead.Location = New System.Drawing.Point(3, 3)
        Me.btnRead.MenuStyle = False
        Me.btnRead.MinimumAutosizeWidth = 20
        Me.btnRead.Name = "btnRead"
        Me.btnRead.PadAutosizeWidth = 5
        Me.btnRead.Prefix = Nothing
        Me.btnRead.Selected = False
        Me.btnRead.Size = New System.Drawing.Size(93, 24)
        Me.btnRead.Suffix = Nothing
        Me.btnRead.TabIndex = 0
        Me.btnRead.Text = "Read"
        Me.btnRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgLogs
        '
        Me.prgLogs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgLogs.BackColor = System.Drawing.Color.Transparent
        Me.tlpLogging.SetColumnSpan(Me.prgLogs, 3)
        Me.prgLogs.HasBorder = False
        Me.prgLogs.Identifier = Nothing
        Me.prgLogs.Location = New System.Drawing.Point(3, 58)
        Me.prgLogs.Max = 1600
        Me.prgLogs.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Continuous
        Me.prgLogs.Name = "prgLogs"
        Me.prgLogs.Prefix = Nothing
        Me.prgLogs.Size = New System.Drawing.Size(294, 24)
        Me.prgLogs.Suffix = Nothing
        Me.prgLogs.TabIndex = 2
        Me.prgLogs.Value = 0
        '
        'btnAbort
        '
        Me.btnAbort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbort.AutosizeWidthOnText = False
        Me.btnAbort.BackColor = System.Drawing.Color.Transparent
        Me.btnAbort.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAbort.Flash = False
        Me.btnAbort.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAbort.Identifier = Nothing
        Me.btnAbort.Image = Nothing
        Me.btnAbort.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnAbort.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unprotected
        Me.btnAbort.Location = New System.Drawing.Point(102, 3)
        Me.btnAbort.MenuStyle = False
        Me.btnAbort.MinimumAutosizeWidth = 20
        Me.btnAbort.Name = "btnAbort"
        Me.btnAbort.PadAutosizeWidth = 5
        Me.btnAbort.Prefix = Nothing
        Me.btnAbort.Selected = False
        Me.btnAbort.Size = New System.Drawing.Size(94, 24)
        Me.btnAbort.Suffix = Nothing
        Me.btnAbort.TabIndex = 3
        Me.btnAbort.Text = "Cancel"
        Me.btnAbort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblState.Identifier = Nothing
        Me.lblState.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblState.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unprotected
        Me.lblState.Location = New System.Drawing.Point(3, 30)
        Me.lblState.Name = "lblState"
        Me.lblState.OverrideColor = True
        Me.lblState.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblState.Prefix = Nothing
        Me.lblState.Size = New System.Drawing.Size(41, 25)
        Me.lblState.Suffix = Nothing
        Me.lblState.TabIndex = 4
        Me.lblState.Text = "[State]"
        '
        'bgwStore
        '
        '
        'pgGasmasterLogging
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.grpControls)
        Me.Name = "pgGasmasterLogging"
        Me.Size = New System.Drawing.Size(306, 301)
        Me.grpControls.ResumeLayout(False)
        Me.grpControls.PerformLayout()
        Me.tlpLogging.ResumeLayout(False)
        Me.tlpLogging.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnRead As Renriren.Controls.Button
    Friend WithEvents bgwRead As System.ComponentModel.BackgroundWorker
    Friend WithEvents prgLogs As Renriren.Controls.ProgressBar
    Friend WithEvents btnAbort As Renriren.Controls.Button
    Friend WithEvents tlpLogging As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblState As Renriren.Controls.Label
    Friend WithEvents grpControls As Renriren.Controls.GroupBox
    Friend WithEvents bgwStore As System.ComponentModel.BackgroundWorker
End Class
