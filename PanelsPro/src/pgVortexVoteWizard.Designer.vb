<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgVortexVoteWizard
    Inherits Renriren.Controls.ConfigPage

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
        Me.components = New System.ComponentModel.Container()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.pnlCanvas = New Renriren.Controls.Panel()
        Me.confClassic = New PanelsPro.ClassicVoting()
        Me.voteCanvas = New PanelsPro.VortexVoteCanvas()
        Me.pnlSidebar = New Renriren.Controls.Panel()
        Me.tlpView = New System.Windows.Forms.TableLayoutPanel()
        Me.lblView = New Renriren.Controls.Label()
        Me.btnConfigure = New Renriren.Controls.CheckButton()
        Me.btnTable = New Renriren.Controls.CheckButton()
        Me.tvwView = New System.Windows.Forms.TreeView()
        Me.btnClassic = New Renriren.Controls.CheckButton()
        Me.btnSimulate = New Renriren.Controls.CheckButton()
        Me.btnOverview = New Renriren.Controls.CheckButton()
        Me.btnWheel = New Renriren.Controls.CheckButton()
        Me.btnList = New Renriren.Controls.CheckButton()
        Me.tlpTiles = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAddDetector = New Renriren.Controls.Button()
        Me.btnAddGroup = New Renriren.Controls.Button()
        Me.btnAddRelay = New Renriren.Controls.Button()
        Me.btnAddFault = New Renriren.Controls.Button()
        Me.btnAddSounder = New Renriren.Controls.Button()
        Me.btnClear = New Renriren.Controls.Button()
        Me.lblControls = New Renriren.Controls.Label()
        Me.tlpSelected = New Renriren.Controls.TableLayoutPanel()
        Me.pnlSelected = New Renriren.Controls.Panel()
        Me.lblSelected = New Renriren.Controls.Label()
        Me.ttInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlCanvas.SuspendLayout()
        Me.pnlSidebar.SuspendLayout()
        Me.tlpView.SuspendLayout()
        Me.tlpTiles.SuspendLayout()
        Me.tlpSelected.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCanvas
        '
        Me.pnlCanvas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCanvas.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.InfoColors
        Me.pnlCanvas.BorderBottom = True
        Me.pnlCanvas.BorderLeft = True
        Me.pnlCanvas.BorderRight = True
        Me.pnlCanvas.BorderTop = True
        Me.pnlCanvas.Controls.Add(Me.confClassic)
        Me.pnlCanvas.Controls.Add(Me.voteCanvas)
        Me.pnlCanvas.Controls.Add(Me.pnlSidebar)
        Me.pnlCanvas.Highlight = False
        Me.pnlCanvas.Location = New System.Drawing.Point(10, 10)
        Me.pnlCanvas.Margin = New System.Windows.Forms.Padding(10)
        Me.pnlCanvas.Name = "pnlCanvas"
        Me.pnlCanvas.Size = New System.Drawing.Size(782, 503)
        Me.pnlCanvas.TabIndex = 3
        '
        'confClassic
        '
        Me.confClassic.AutoSize = True
        Me.confClassic.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.confClassic.Location = New System.Drawing.Point(2, 69)
        Me.confClassic.Name = "confClassic"
        Me.confClassic.Size = New System.Drawing.Size(472, 444)
        Me.confClassic.TabIndex = 7
        '
        'voteCanvas
        '
        Me.voteCanvas.DeviceModel = Nothing
        Me.voteCanvas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.voteCanvas.Location = New System.Drawing.Point(269, 0)
        Me.voteCanvas.Mode = PanelsPro.VortexVoteCanvas.CanvasMode.Disabled
        Me.voteCanvas.Name = "voteCanvas"
        Me.voteCanvas.Size = New System.Drawing.Size(513, 503)
        Me.voteCanvas.TabIndex = 0
        Me.voteCanvas.View = PanelsPro.VortexVoteCanvas.ViewMode.Table
        Me.voteCanvas.WorkingModel = Nothing
        '
        'pnlSidebar
        '
        Me.pnlSidebar.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Transparent
        Me.pnlSidebar.BorderBottom = True
        Me.pnlSidebar.BorderLeft = True
        Me.pnlSidebar.BorderRight = True
        Me.pnlSidebar.BorderTop = True
        Me.pnlSidebar.Controls.Add(Me.tlpView)
        Me.pnlSidebar.Controls.Add(Me.tlpTiles)
        Me.pnlSidebar.Controls.Add(Me.tlpSelected)
        Me.pnlSidebar.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSidebar.Highlight = False
        Me.pnlSidebar.Location = New System.Drawing.Point(0, 0)
        Me.pnlSidebar.Name = "pnlSidebar"
        Me.pnlSidebar.Size = New System.Drawing.Size(269, 503)
        Me.pnlSidebar.TabIndex = 6
        '
        'tlpView
        '
        Me.tlpView.BackColor = System.Drawing.Color.Transparent
        Me.tlpView.ColumnCount = 12
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpView.Controls.Add(Me.lblView, 0, 0)
        Me.tlpView.Controls.Add(Me.btnConfigure, 0, 1)
        Me.tlpView.Controls.Add(Me.btnTable, 0, 3)
        Me.tlpView.Controls.Add(Me.tvwView, 0, 2)
        Me.tlpView.Controls.Add(Me.btnClassic, 9, 1)
        Me.tlpView.Controls.Add(Me.btnSimulate, 6, 1)
        Me.tlpView.Controls.Add(Me.btnOverview, 3, 1)
        Me.tlpView.Controls.Add(Me.btnWheel, 8, 3)
        Me.tlpView.Controls.Add(Me.btnList, 4, 3)
        Me.tlpView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpView.Location = New System.Drawing.Point(0, 0)
        Me.tlpView.Name = "tlpView"
        Me.tlpView.RowCount = 4
        Me.tlpView.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpView.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpView.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpView.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpView.Size = New System.Drawing.Size(269, 256)
        Me.tlpView.TabIndex = 4
        '
        'lblView
        '
        Me.lblView.AutoSize = True
        Me.lblView.BackColor = System.Drawing.Color.Transparent
        Me.tlpView.SetColumnSpan(Me.lblView, 12)
        Me.lblView.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblView.Identifier = Nothing
        Me.lblView.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblView.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.lblView.Location = New System.Drawing.Point(3, 0)
        Me.lblView.Name = "lblView"
        Me.lblView.OverrideColor = True
        Me.lblView.Prefix = Nothing
        Me.lblView.Size = New System.Drawing.Size(97, 19)
        Me.lblView.Suffix = Nothing
        Me.lblView.TabIndex = 5
        Me.lblView.Text = "View Options"
        '
        'btnConfigure
        '
        Me.btnConfigure.AutosizeWidthOnText = False
        Me.btnConfigure.BackColor = System.Drawing.Color.Transparent
        Me.btnConfigure.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnConfigure, 3)
        Me.btnConfigure.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnConfigure.Flash = False
        Me.btnConfigure.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnConfigure.Identifier = Nothing
        Me.btnConfigure.Image = Nothing
        Me.btnConfigure.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnConfigure.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnConfigure.Location = New System.Drawing.Point(3, 22)
        Me.btnConfigure.MenuStyle = False
        Me.btnConfigure.MinimumAutosizeWidth = 20
        Me.btnConfigure.Name = "btnConfigure"
        Me.btnConfigure.PadAutosizeWidth = 5
        Me.btnConfigure.Prefix = Nothing
        Me.btnConfigure.Selected = False
        Me.btnConfigure.Size = New System.Drawing.Size(61, 58)
        Me.btnConfigure.Suffix = Nothing
        Me.btnConfigure.TabIndex = 22
        Me.btnConfigure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnConfigure, "Configuration Mode")
        '
        'btnTable
        '
        Me.btnTable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTable.AutosizeWidthOnText = False
        Me.btnTable.BackColor = System.Drawing.Color.Transparent
        Me.btnTable.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnTable, 4)
        Me.btnTable.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnTable.Flash = False
        Me.btnTable.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnTable.Identifier = Nothing
        Me.btnTable.Image = Nothing
        Me.btnTable.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnTable.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnTable.Location = New System.Drawing.Point(25, 195)
        Me.btnTable.MenuStyle = False
        Me.btnTable.MinimumAutosizeWidth = 20
        Me.btnTable.Name = "btnTable"
        Me.btnTable.PadAutosizeWidth = 5
        Me.btnTable.Prefix = Nothing
        Me.btnTable.Selected = False
        Me.btnTable.Size = New System.Drawing.Size(61, 58)
        Me.btnTable.Suffix = Nothing
        Me.btnTable.TabIndex = 24
        Me.btnTable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnTable, "Table View")
        '
        'tvwView
        '
        Me.tlpView.SetColumnSpan(Me.tvwView, 12)
        Me.tvwView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwView.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tvwView.Location = New System.Drawing.Point(3, 86)
        Me.tvwView.Name = "tvwView"
        Me.tvwView.Size = New System.Drawing.Size(263, 103)
        Me.tvwView.TabIndex = 27
        '
        'btnClassic
        '
        Me.btnClassic.AutosizeWidthOnText = False
        Me.btnClassic.BackColor = System.Drawing.Color.Transparent
        Me.btnClassic.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnClassic, 3)
        Me.btnClassic.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnClassic.Flash = False
        Me.btnClassic.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnClassic.Identifier = Nothing
        Me.btnClassic.Image = Nothing
        Me.btnClassic.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnClassic.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnClassic.Location = New System.Drawing.Point(204, 22)
        Me.btnClassic.MenuStyle = False
        Me.btnClassic.MinimumAutosizeWidth = 20
        Me.btnClassic.Name = "btnClassic"
        Me.btnClassic.PadAutosizeWidth = 5
        Me.btnClassic.Prefix = Nothing
        Me.btnClassic.Selected = False
        Me.btnClassic.Size = New System.Drawing.Size(61, 58)
        Me.btnClassic.Suffix = Nothing
        Me.btnClassic.TabIndex = 28
        Me.btnClassic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnClassic, "Classic Mode")
        '
        'btnSimulate
        '
        Me.btnSimulate.AutosizeWidthOnText = False
        Me.btnSimulate.BackColor = System.Drawing.Color.Transparent
        Me.btnSimulate.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnSimulate, 3)
        Me.btnSimulate.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSimulate.Flash = False
        Me.btnSimulate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnSimulate.Identifier = Nothing
        Me.btnSimulate.Image = Nothing
        Me.btnSimulate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnSimulate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnSimulate.Location = New System.Drawing.Point(137, 22)
        Me.btnSimulate.MenuStyle = False
        Me.btnSimulate.MinimumAutosizeWidth = 20
        Me.btnSimulate.Name = "btnSimulate"
        Me.btnSimulate.PadAutosizeWidth = 5
        Me.btnSimulate.Prefix = Nothing
        Me.btnSimulate.Selected = False
        Me.btnSimulate.Size = New System.Drawing.Size(61, 58)
        Me.btnSimulate.Suffix = Nothing
        Me.btnSimulate.TabIndex = 23
        Me.btnSimulate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnSimulate, "Simulate Mode")
        '
        'btnOverview
        '
        Me.btnOverview.AutosizeWidthOnText = False
        Me.btnOverview.BackColor = System.Drawing.Color.Transparent
        Me.btnOverview.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnOverview, 3)
        Me.btnOverview.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOverview.Flash = False
        Me.btnOverview.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnOverview.Identifier = Nothing
        Me.btnOverview.Image = Nothing
        Me.btnOverview.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnOverview.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnOverview.Location = New System.Drawing.Point(70, 22)
        Me.btnOverview.MenuStyle = False
        Me.btnOverview.MinimumAutosizeWidth = 20
        Me.btnOverview.Name = "btnOverview"
        Me.btnOverview.PadAutosizeWidth = 5
        Me.btnOverview.Prefix = Nothing
        Me.btnOverview.Selected = False
        Me.btnOverview.Size = New System.Drawing.Size(61, 58)
        Me.btnOverview.Suffix = Nothing
        Me.btnOverview.TabIndex = 21
        Me.btnOverview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnOverview, "Overview Mode")
        '
        'btnWheel
        '
        Me.btnWheel.AutosizeWidthOnText = False
        Me.btnWheel.BackColor = System.Drawing.Color.Transparent
        Me.btnWheel.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnWheel, 4)
        Me.btnWheel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnWheel.Flash = False
        Me.btnWheel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnWheel.Identifier = Nothing
        Me.btnWheel.Image = Nothing
        Me.btnWheel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnWheel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnWheel.Location = New System.Drawing.Point(181, 195)
        Me.btnWheel.MenuStyle = False
        Me.btnWheel.MinimumAutosizeWidth = 20
        Me.btnWheel.Name = "btnWheel"
        Me.btnWheel.PadAutosizeWidth = 5
        Me.btnWheel.Prefix = Nothing
        Me.btnWheel.Selected = False
        Me.btnWheel.Size = New System.Drawing.Size(61, 58)
        Me.btnWheel.Suffix = Nothing
        Me.btnWheel.TabIndex = 26
        Me.btnWheel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnWheel, "Wheel View")
        '
        'btnList
        '
        Me.btnList.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnList.AutosizeWidthOnText = False
        Me.btnList.BackColor = System.Drawing.Color.Transparent
        Me.btnList.Checked = False
        Me.tlpView.SetColumnSpan(Me.btnList, 4)
        Me.btnList.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnList.Flash = False
        Me.btnList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnList.Identifier = Nothing
        Me.btnList.Image = Nothing
        Me.btnList.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnList.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnList.Location = New System.Drawing.Point(103, 195)
        Me.btnList.MenuStyle = False
        Me.btnList.MinimumAutosizeWidth = 20
        Me.btnList.Name = "btnList"
        Me.btnList.PadAutosizeWidth = 5
        Me.btnList.Prefix = Nothing
        Me.btnList.Selected = False
        Me.btnList.Size = New System.Drawing.Size(61, 58)
        Me.btnList.Suffix = Nothing
        Me.btnList.TabIndex = 25
        Me.btnList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnList, "Minimal View")
        '
        'tlpTiles
        '
        Me.tlpTiles.AutoSize = True
        Me.tlpTiles.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpTiles.BackColor = System.Drawing.Color.Transparent
        Me.tlpTiles.ColumnCount = 3
        Me.tlpTiles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTiles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTiles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTiles.Controls.Add(Me.btnAddDetector, 0, 1)
        Me.tlpTiles.Controls.Add(Me.btnAddGroup, 1, 1)
        Me.tlpTiles.Controls.Add(Me.btnAddRelay, 2, 1)
        Me.tlpTiles.Controls.Add(Me.btnAddFault, 0, 2)
        Me.tlpTiles.Controls.Add(Me.btnAddSounder, 1, 2)
        Me.tlpTiles.Controls.Add(Me.btnClear, 2, 2)
        Me.tlpTiles.Controls.Add(Me.lblControls, 0, 0)
        Me.tlpTiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpTiles.Location = New System.Drawing.Point(0, 256)
        Me.tlpTiles.Name = "tlpTiles"
        Me.tlpTiles.RowCount = 3
        Me.tlpTiles.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpTiles.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpTiles.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpTiles.Size = New System.Drawing.Size(269, 147)
        Me.tlpTiles.TabIndex = 3
        '
        'btnAddDetector
        '
        Me.btnAddDetector.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddDetector.AutosizeWidthOnText = False
        Me.btnAddDetector.BackColor = System.Drawing.Color.Transparent
        Me.btnAddDetector.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddDetector.Flash = False
        Me.btnAddDetector.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAddDetector.Identifier = Nothing
        Me.btnAddDetector.Image = Nothing
        Me.btnAddDetector.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnAddDetector.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnAddDetector.Location = New System.Drawing.Point(25, 22)
        Me.btnAddDetector.MenuStyle = False
        Me.btnAddDetector.MinimumAutosizeWidth = 20
        Me.btnAddDetector.Name = "btnAddDetector"
        Me.btnAddDetector.PadAutosizeWidth = 5
        Me.btnAddDetector.Prefix = Nothing
        Me.btnAddDetector.Selected = False
        Me.btnAddDetector.Size = New System.Drawing.Size(61, 58)
        Me.btnAddDetector.Suffix = Nothing
        Me.btnAddDetector.TabIndex = 1
        Me.btnAddDetector.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnAddDetector, "Add a Detector")
        '
        'btnAddGroup
        '
        Me.btnAddGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddGroup.AutosizeWidthOnText = False
        Me.btnAddGroup.BackColor = System.Drawing.Color.Transparent
        Me.btnAddGroup.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddGroup.Flash = False
        Me.btnAddGroup.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAddGroup.Identifier = Nothing
        Me.btnAddGroup.Image = Nothing
        Me.btnAddGroup.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnAddGroup.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnAddGroup.Location = New System.Drawing.Point(103, 22)
        Me.btnAddGroup.MenuStyle = False
        Me.btnAddGroup.MinimumAutosizeWidth = 20
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.PadAutosizeWidth = 5
        Me.btnAddGroup.Prefix = Nothing
        Me.btnAddGroup.Selected = False
        Me.btnAddGroup.Size = New System.Drawing.Size(61, 58)
        Me.btnAddGroup.Suffix = Nothing
        Me.btnAddGroup.TabIndex = 2
        Me.btnAddGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnAddGroup, "Add a Group")
        '
        'btnAddRelay
        '
        Me.btnAddRelay.AutosizeWidthOnText = False
        Me.btnAddRelay.BackColor = System.Drawing.Color.Transparent
        Me.btnAddRelay.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddRelay.Enabled = False
        Me.btnAddRelay.Flash = False
        Me.btnAddRelay.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAddRelay.Identifier = Nothing
        Me.btnAddRelay.Image = Nothing
        Me.btnAddRelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnAddRelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnAddRelay.Location = New System.Drawing.Point(181, 22)
        Me.btnAddRelay.MenuStyle = False
        Me.btnAddRelay.MinimumAutosizeWidth = 20
        Me.btnAddRelay.Name = "btnAddRelay"
        Me.btnAddRelay.PadAutosizeWidth = 5
        Me.btnAddRelay.Prefix = Nothing
        Me.btnAddRelay.Selected = False
        Me.btnAddRelay.Size = New System.Drawing.Size(61, 58)
        Me.btnAddRelay.Suffix = Nothing
        Me.btnAddRelay.TabIndex = 19
        Me.btnAddRelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnAddRelay, "Add a Relay")
        '
        'btnAddFault
        '
        Me.btnAddFault.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddFault.AutosizeWidthOnText = False
        Me.btnAddFault.BackColor = System.Drawing.Color.Transparent
        Me.btnAddFault.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddFault.Flash = False
        Me.btnAddFault.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAddFault.Identifier = Nothing
        Me.btnAddFault.Image = Nothing
        Me.btnAddFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnAddFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnAddFault.Location = New System.Drawing.Point(25, 86)
        Me.btnAddFault.MenuStyle = False
        Me.btnAddFault.MinimumAutosizeWidth = 20
        Me.btnAddFault.Name = "btnAddFault"
        Me.btnAddFault.PadAutosizeWidth = 5
        Me.btnAddFault.Prefix = Nothing
        Me.btnAddFault.Selected = False
        Me.btnAddFault.Size = New System.Drawing.Size(61, 58)
        Me.btnAddFault.Suffix = Nothing
        Me.btnAddFault.TabIndex = 17
        Me.btnAddFault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnAddFault, "Add System Fault")
        '
        'btnAddSounder
        '
        Me.btnAddSounder.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddSounder.AutosizeWidthOnText = False
        Me.btnAddSounder.BackColor = System.Drawing.Color.Transparent
        Me.btnAddSounder.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAddSounder.Flash = False
        Me.btnAddSounder.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAddSounder.Identifier = Nothing
        Me.btnAddSounder.Image = Nothing
        Me.btnAddSounder.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnAddSounder.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnAddSounder.Location = New System.Drawing.Point(103, 86)
        Me.btnAddSounder.MenuStyle = False
        Me.btnAddSounder.MinimumAutosizeWidth = 20
        Me.btnAddSounder.Name = "btnAddSounder"
        Me.btnAddSounder.PadAutosizeWidth = 5
        Me.btnAddSounder.Prefix = Nothing
        Me.btnAddSounder.Selected = False
        Me.btnAddSounder.Size = New System.Drawing.Size(61, 58)
        Me.btnAddSounder.Suffix = Nothing
        Me.btnAddSounder.TabIndex = 18
        Me.btnAddSounder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnAddSounder, "Add System Sounder")
        '
        'btnClear
        '
        Me.btnClear.AutosizeWidthOnText = False
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnClear.Flash = False
        Me.btnClear.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnClear.Identifier = Nothing
        Me.btnClear.Image = Nothing
        Me.btnClear.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.btnClear.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.btnClear.Location = New System.Drawing.Point(181, 86)
        Me.btnClear.MenuStyle = False
        Me.btnClear.MinimumAutosizeWidth = 20
        Me.btnClear.Name = "btnClear"
        Me.btnClear.PadAutosizeWidth = 5
        Me.btnClear.Prefix = Nothing
        Me.btnClear.Selected = False
        Me.btnClear.Size = New System.Drawing.Size(61, 58)
        Me.btnClear.Suffix = Nothing
        Me.btnClear.TabIndex = 7
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttInfo.SetToolTip(Me.btnClear, "Clear All Links")
        '
        'lblControls
        '
        Me.lblControls.AutoSize = True
        Me.lblControls.BackColor = System.Drawing.Color.Transparent
        Me.tlpTiles.SetColumnSpan(Me.lblControls, 3)
        Me.lblControls.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblControls.Identifier = Nothing
        Me.lblControls.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblControls.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.lblControls.Location = New System.Drawing.Point(3, 0)
        Me.lblControls.Name = "lblControls"
        Me.lblControls.OverrideColor = True
        Me.lblControls.Prefix = Nothing
        Me.lblControls.Size = New System.Drawing.Size(93, 19)
        Me.lblControls.Suffix = Nothing
        Me.lblControls.TabIndex = 0
        Me.lblControls.Text = "Tile Controls"
        '
        'tlpSelected
        '
        Me.tlpSelected.ColumnCount = 1
        Me.tlpSelected.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSelected.Controls.Add(Me.pnlSelected, 0, 1)
        Me.tlpSelected.Controls.Add(Me.lblSelected, 0, 0)
        Me.tlpSelected.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpSelected.Location = New System.Drawing.Point(0, 403)
        Me.tlpSelected.Name = "tlpSelected"
        Me.tlpSelected.RowCount = 2
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSelected.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSelected.Size = New System.Drawing.Size(269, 100)
        Me.tlpSelected.TabIndex = 5
        '
        'pnlSelected
        '
        Me.pnlSelected.BackColor = System.Drawing.Color.Transparent
        Me.pnlSelected.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.None
        Me.pnlSelected.BorderBottom = False
        Me.pnlSelected.BorderLeft = False
        Me.pnlSelected.BorderRight = False
        Me.pnlSelected.BorderTop = False
        Me.pnlSelected.Highlight = False
        Me.pnlSelected.Location = New System.Drawing.Point(0, 19)
        Me.pnlSelected.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSelected.Name = "pnlSelected"
        Me.pnlSelected.Size = New System.Drawing.Size(269, 81)
        Me.pnlSelected.TabIndex = 20
        '
        'lblSelected
        '
        Me.lblSelected.AutoSize = True
        Me.lblSelected.BackColor = System.Drawing.Color.Transparent
        Me.lblSelected.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSelected.Identifier = Nothing
        Me.lblSelected.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblSelected.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SMS
        Me.lblSelected.Location = New System.Drawing.Point(3, 0)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.OverrideColor = True
        Me.lblSelected.Prefix = Nothing
        Me.lblSelected.Size = New System.Drawing.Size(100, 19)
        Me.lblSelected.Suffix = Nothing
        Me.lblSelected.TabIndex = 4
        Me.lblSelected.Text = "Selected Item"
        '
        'pgVortexVoteWizard
        '
        Me.Controls.Add(Me.pnlCanvas)
        Me.Name = "pgVortexVoteWizard"
        Me.Size = New System.Drawing.Size(802, 523)
        Me.pnlCanvas.ResumeLayout(False)
        Me.pnlCanvas.PerformLayout()
        Me.pnlSidebar.ResumeLayout(False)
        Me.pnlSidebar.PerformLayout()
        Me.tlpView.ResumeLayout(False)
        Me.tlpView.PerformLayout()
        Me.tlpTiles.ResumeLayout(False)
        Me.tlpTiles.PerformLayout()
        Me.tlpSelected.ResumeLayout(False)
        Me.tlpSelected.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents voteCanvas As VortexVoteCanvas
    Friend WithEvents lblView As Renriren.Controls.Label
    Friend WithEvents lblSelected As Renriren.Controls.Label
    Friend WithEvents btnAddGroup As Renriren.Controls.Button
    Friend WithEvents btnAddDetector As Renriren.Controls.Button
    Friend WithEvents lblControls As Renriren.Controls.Label
    Friend WithEvents pnlCanvas As Renriren.Controls.Panel
    Friend WithEvents btnClear As Renriren.Controls.Button
    Friend WithEvents btnAddSounder As Renriren.Controls.Button
    Friend WithEvents btnAddFault As Renriren.Controls.Button
    Friend WithEvents btnAddRelay As Renriren.Controls.Button
    Friend WithEvents pnlSelected As Renriren.Controls.Panel
    Friend WithEvents btnSimulate As Renriren.Controls.CheckButton
    Friend WithEvents btnConfigure As Renriren.Controls.CheckButton
    Friend WithEvents btnOverview As Renriren.Controls.CheckButton
    Friend WithEvents btnWheel As Renriren.Controls.CheckButton
    Friend WithEvents btnList As Renriren.Controls.CheckButton
    Friend WithEvents btnTable As Renriren.Controls.CheckButton
    Friend WithEvents pnlSidebar As Renriren.Controls.Panel
    Friend WithEvents tlpView As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tvwView As System.Windows.Forms.TreeView
    Friend WithEvents tlpTiles As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpSelected As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnClassic As Renriren.Controls.CheckButton
    Friend WithEvents confClassic As PanelsPro.ClassicVoting
    Friend WithEvents ttInfo As System.Windows.Forms.ToolTip
End Class
