Partial Class sumGasMonitor
    Inherits Renriren.Controls.Page

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        tlpPage = New Renriren.Controls.TableLayoutPanel()
        tlpData = New TableLayoutPanel()
        lblGasPro = New Renriren.Controls.Label()
        lblSerial = New Renriren.Controls.Label()
        lblDeviceSerial = New Renriren.Controls.Label()
        pnlReadings = New Renriren.Controls.Panel()
        tlpReadings = New Renriren.Controls.TableLayoutPanel()
        lblInhibit = New Renriren.Controls.Label()
        imgIn1 = New Renriren.Controls.PictureBox()
        imgIn2 = New Renriren.Controls.PictureBox()
        imgIn3 = New Renriren.Controls.PictureBox()
        imgIn4 = New Renriren.Controls.PictureBox()
        imgIn5 = New Renriren.Controls.PictureBox()
        imgIn6 = New Renriren.Controls.PictureBox()
        imgIn7 = New Renriren.Controls.PictureBox()
        imgIn8 = New Renriren.Controls.PictureBox()
        imgIn9 = New Renriren.Controls.PictureBox()
        imgIn10 = New Renriren.Controls.PictureBox()
        imgIn11 = New Renriren.Controls.PictureBox()
        imgIn12 = New Renriren.Controls.PictureBox()
        imgIn13 = New Renriren.Controls.PictureBox()
        imgIn14 = New Renriren.Controls.PictureBox()
        imgIn15 = New Renriren.Controls.PictureBox()
        imgIn16 = New Renriren.Controls.PictureBox()
        lblReading16 = New Renriren.Controls.Label()
        lblReading13 = New Renriren.Controls.Label()
        lblReading14 = New Renriren.Controls.Label()
        lblReading15 = New Renriren.Controls.Label()
        lblIdent14 = New Renriren.Controls.Label()
        lblIdent13 = New Renriren.Controls.Label()
        lblIdent15 = New Renriren.Controls.Label()
        lblIdent16 = New Renriren.Controls.Label()
        lblCh14 = New Renriren.Controls.Label()
        lblCh13 = New Renriren.Controls.Label()
        lblCh15 = New Renriren.Controls.Label()
        lblCh16 = New Renriren.Controls.Label()
        tlpAlarms2 = New Renriren.Controls.TableLayoutPanel()
        imgA1C2 = New Renriren.Controls.PictureBox()
        imgA2C2 = New Renriren.Controls.PictureBox()
        imgA3C2 = New Renriren.Controls.PictureBox()
        imgFC2 = New Renriren.Controls.PictureBox()
        lblAlarms = New Renriren.Controls.Label()
        lblReading = New Renriren.Controls.Label()
        lblCh1 = New Renriren.Controls.Label()
        tlpAlarms1 = New Renriren.Controls.TableLayoutPanel()
        imgA1C1 = New Renriren.Controls.PictureBox()
        imgA2C1 = New Renriren.Controls.PictureBox()
        imgA3C1 = New Renriren.Controls.PictureBox()
        imgFC1 = New Renriren.Controls.PictureBox()
        lblCh2 = New Renriren.Controls.Label()
        lblCh3 = New Renriren.Controls.Label()
        lblCh4 = New Renriren.Controls.Label()
        lblCh5 = New Renriren.Controls.Label()
        lblCh6 = New Renriren.Controls.Label()
        lblCh7 = New Renriren.Controls.Label()
        lblCh8 = New Renriren.Controls.Label()
        lblCh9 = New Renriren.Controls.Label()
        lblCh10 = New Renriren.Controls.Label()
        lblCh11 = New Renriren.Controls.Label()
        lblCh12 = New Renriren.Controls.Label()
        lblIdentity = New Renriren.Controls.Label()
        lblIdent1 = New Renriren.Controls.Label()
        lblIdent2 = New Renriren.Controls.Label()
        lblIdent3 = New Renriren.Controls.Label()
        lblIdent4 = New Renriren.Controls.Label()
        lblIdent5 = New Renriren.Controls.Label()
        lblIdent6 = New Renriren.Controls.Label()
        lblIdent7 = New Renriren.Controls.Label()
        lblIdent8 = New Renriren.Controls.Label()
        lblIdent9 = New Renriren.Controls.Label()
        lblIdent10 = New Renriren.Controls.Label()
        lblIdent11 = New Renriren.Controls.Label()
        lblIdent12 = New Renriren.Controls.Label()
        lblReading1 = New Renriren.Controls.Label()
        lblReading2 = New Renriren.Controls.Label()
        lblReading3 = New Renriren.Controls.Label()
        lblReading4 = New Renriren.Controls.Label()
        lblReading5 = New Renriren.Controls.Label()
        lblReading6 = New Renriren.Controls.Label()
        lblReading7 = New Renriren.Controls.Label()
        lblReading8 = New Renriren.Controls.Label()
        lblReading9 = New Renriren.Controls.Label()
        lblReading10 = New Renriren.Controls.Label()
        lblReading11 = New Renriren.Controls.Label()
        lblReading12 = New Renriren.Controls.Label()
        tlpAlarms3 = New Renriren.Controls.TableLayoutPanel()
        imgA1C3 = New Renriren.Controls.PictureBox()
        imgA2C3 = New Renriren.Controls.PictureBox()
        imgA3C3 = New Renriren.Controls.PictureBox()
        imgFC3 = New Renriren.Controls.PictureBox()
        tlpAlarms4 = New Renriren.Controls.TableLayoutPanel()
        imgA1C4 = New Renriren.Controls.PictureBox()
        imgA2C4 = New Renriren.Controls.PictureBox()
        imgA3C4 = New Renriren.Controls.PictureBox()
        imgFC4 = New Renriren.Controls.PictureBox()
        tlpAlarms5 = New Renriren.Controls.TableLayoutPanel()
        imgA1C5 = New Renriren.Controls.PictureBox()
        imgA2C5 = New Renriren.Controls.PictureBox()
        imgA3C5 = New Renriren.Controls.PictureBox()
        imgFC5 = New Renriren.Controls.PictureBox()
        tlpAlarms6 = New Renriren.Controls.TableLayoutPanel()
        imgA1C6 = New Renriren.Controls.PictureBox()
        imgA2C6 = New Renriren.Controls.PictureBox()
        imgA3C6 = New Renriren.Controls.PictureBox()
        imgFC6 = New Renriren.Controls.PictureBox()
        tlpAlarms7 = New Renriren.Controls.TableLayoutPanel()
        imgA1C7 = New Renriren.Controls.PictureBox()
        imgA2C7 = New Renriren.Controls.PictureBox()
        imgA3C7 = New Renriren.Controls.PictureBox()
        imgFC7 = New Renriren.Controls.PictureBox()
        tlpAlarms8 = New Renriren.Controls.TableLayoutPanel()
        imgA1C8 = New Renriren.Controls.PictureBox()
        imgA2C8 = New Renriren.Controls.PictureBox()
        imgA3C8 = New Renriren.Controls.PictureBox()
        imgFC8 = New Renriren.Controls.PictureBox()
        tlpAlarms9 = New Renriren.Controls.TableLayoutPanel()
        imgA1C9 = New Renriren.Controls.PictureBox()
        imgA2C9 = New Renriren.Controls.PictureBox()
        imgA3C9 = New Renriren.Controls.PictureBox()
        imgFC9 = New Renriren.Controls.PictureBox()
        tlpAlarms10 = New Renriren.Controls.TableLayoutPanel()
        imgA1C10 = New Renriren.Controls.PictureBox()
        imgA2C10 = New Renriren.Controls.PictureBox()
        imgA3C10 = New Renriren.Controls.PictureBox()
        imgFC10 = New Renriren.Controls.PictureBox()
        tlpAlarms11 = New Renriren.Controls.TableLayoutPanel()
        imgA1C11 = New Renriren.Controls.PictureBox()
        imgA2C11 = New Renriren.Controls.PictureBox()
        imgA3C11 = New Renriren.Controls.PictureBox()
        imgFC11 = New Renriren.Controls.PictureBox()
        tlpAlarms12 = New Renriren.Controls.TableLayoutPanel()
        imgA1C12 = New Renriren.Controls.PictureBox()
        imgA2C12 = New Renriren.Controls.PictureBox()
        imgA3C12 = New Renriren.Controls.PictureBox()
        imgFC12 = New Renriren.Controls.PictureBox()
        tlpAlarms13 = New Renriren.Controls.TableLayoutPanel()
        imgA1C13 = New Renriren.Controls.PictureBox()
        imgA2C13 = New Renriren.Controls.PictureBox()
        imgA3C13 = New Renriren.Controls.PictureBox()
        imgFC13 = New Renriren.Controls.PictureBox()
        tlpAlarms14 = New Renriren.Controls.TableLayoutPanel()
        imgA1C14 = New Renriren.Controls.PictureBox()
        imgA2C14 = New Renriren.Controls.PictureBox()
        imgA3C14 = New Renriren.Controls.PictureBox()
        imgFC14 = New Renriren.Controls.PictureBox()
        tlpAlarms15 = New Renriren.Controls.TableLayoutPanel()
        imgA1C15 = New Renriren.Controls.PictureBox()
        imgA2C15 = New Renriren.Controls.PictureBox()
        imgA3C15 = New Renriren.Controls.PictureBox()
        imgFC15 = New Renriren.Controls.PictureBox()
        tlpAlarms16 = New Renriren.Controls.TableLayoutPanel()
        imgA1C16 = New Renriren.Controls.PictureBox()
        imgA2C16 = New Renriren.Controls.PictureBox()
        imgA3C16 = New Renriren.Controls.PictureBox()
        imgFC16 = New Renriren.Controls.PictureBox()
        bgwRefresh = New ComponentModel.BackgroundWorker()
        tmrRefresh = New Timer(components)
        tmrFlash = New Timer(components)
        tlpPage.SuspendLayout()
        tlpData.SuspendLayout()
        pnlReadings.SuspendLayout()
        tlpReadings.SuspendLayout()
        CType(imgIn1, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn2, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn3, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn4, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn5, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn6, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn7, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn8, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn9, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn10, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn11, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn12, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn13, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn14, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn15, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgIn16, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms2.SuspendLayout()
        CType(imgA1C2, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C2, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C2, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC2, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms1.SuspendLayout()
        CType(imgA1C1, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C1, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C1, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC1, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms3.SuspendLayout()
        CType(imgA1C3, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C3, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C3, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC3, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms4.SuspendLayout()
        CType(imgA1C4, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C4, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C4, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC4, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms5.SuspendLayout()
        CType(imgA1C5, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C5, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C5, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC5, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms6.SuspendLayout()
        CType(imgA1C6, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C6, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C6, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC6, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms7.SuspendLayout()
        CType(imgA1C7, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C7, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C7, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC7, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms8.SuspendLayout()
        CType(imgA1C8, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C8, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C8, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC8, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms9.SuspendLayout()
        CType(imgA1C9, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C9, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C9, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC9, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms10.SuspendLayout()
        CType(imgA1C10, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C10, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C10, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC10, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms11.SuspendLayout()
        CType(imgA1C11, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C11, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C11, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC11, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms12.SuspendLayout()
        CType(imgA1C12, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C12, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C12, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC12, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms13.SuspendLayout()
        CType(imgA1C13, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C13, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C13, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC13, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms14.SuspendLayout()
        CType(imgA1C14, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C14, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C14, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC14, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms15.SuspendLayout()
        CType(imgA1C15, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C15, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C15, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC15, ComponentModel.ISupportInitialize).BeginInit()
        tlpAlarms16.SuspendLayout()
        CType(imgA1C16, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA2C16, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgA3C16, ComponentModel.ISupportInitialize).BeginInit()
        CType(imgFC16, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' tlpPage
        ' 
        tlpPage.ColumnCount = 4
        tlpPage.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        tlpPage.ColumnStyles.Add(New ColumnStyle())
        tlpPage.ColumnStyles.Add(New ColumnStyle())
        tlpPage.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        tlpPage.Controls.Add(tlpData, 1, 1)
        tlpPage.Controls.Add(pnlReadings, 1, 2)
        tlpPage.Dock = DockStyle.Fill
        tlpPage.Location = New Point(0, 0)
        tlpPage.Name = "tlpPage"
        tlpPage.RowCount = 4
        tlpPage.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        tlpPage.RowStyles.Add(New RowStyle())
        tlpPage.RowStyles.Add(New RowStyle())
        tlpPage.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        tlpPage.Size = New Size(1136, 600)
        tlpPage.TabIndex = 3
        ' 
        ' tlpData
        ' 
        tlpData.Anchor = AnchorStyles.Left
        tlpData.AutoSize = True
        tlpData.ColumnCount = 2
        tlpData.ColumnStyles.Add(New ColumnStyle())
        tlpData.ColumnStyles.Add(New ColumnStyle())
        tlpData.Controls.Add(lblGasPro, 0, 0)
        tlpData.Controls.Add(lblSerial, 0, 1)
        tlpData.Controls.Add(lblDeviceSerial, 1, 1)
        tlpData.Location = New Point(355, 43)
        tlpData.Name = "tlpData"
        tlpData.RowCount = 3
        tlpData.RowStyles.Add(New RowStyle())
        tlpData.RowStyles.Add(New RowStyle())
        tlpData.RowStyles.Add(New RowStyle())
        tlpData.Size = New Size(170, 53)
        tlpData.TabIndex = 6
        ' 
        ' lblGasPro
        ' 
        lblGasPro.Anchor = AnchorStyles.Top
        lblGasPro.AutoSize = True
        tlpData.SetColumnSpan(lblGasPro, 2)
        lblGasPro.Font = New Font("Segoe UI", 24F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Pixel, CByte(0))
        lblGasPro.Identifier = Nothing
        lblGasPro.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblGasPro.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblGasPro.Location = New Point(3, 0)
        lblGasPro.Name = "lblGasPro"
        lblGasPro.OverrideColor = True
        lblGasPro.Prefix = Nothing
        lblGasPro.Size = New Size(164, 32)
        lblGasPro.Suffix = Nothing
        lblGasPro.TabIndex = 0
        lblGasPro.Text = "GasMonitor+"
        ' 
        ' lblSerial
        ' 
        lblSerial.Anchor = AnchorStyles.Right
        lblSerial.AutoSize = True
        lblSerial.Font = New Font("Segoe UI", 16F, FontStyle.Regular, GraphicsUnit.Pixel)
        lblSerial.Identifier = "Name"
        lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblSerial.Location = New Point(3, 32)
        lblSerial.Name = "lblSerial"
        lblSerial.OverrideColor = True
        lblSerial.Prefix = Nothing
        lblSerial.Size = New Size(52, 21)
        lblSerial.Suffix = Nothing
        lblSerial.TabIndex = 1
        lblSerial.Text = "Name"
        ' 
        ' lblDeviceSerial
        ' 
        lblDeviceSerial.AutoSize = True
        lblDeviceSerial.Font = New Font("Segoe UI", 16F, FontStyle.Bold, GraphicsUnit.Pixel)
        lblDeviceSerial.Identifier = Nothing
        lblDeviceSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblDeviceSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblDeviceSerial.Location = New Point(61, 32)
        lblDeviceSerial.Name = "lblDeviceSerial"
        lblDeviceSerial.OverrideColor = True
        lblDeviceSerial.Prefix = Nothing
        lblDeviceSerial.Size = New Size(65, 21)
        lblDeviceSerial.Suffix = Nothing
        lblDeviceSerial.TabIndex = 3
        lblDeviceSerial.Text = "[Serial]"
        ' 
        ' pnlReadings
        ' 
        pnlReadings.Anchor = AnchorStyles.None
        pnlReadings.AutoSize = True
        pnlReadings.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Plain
        pnlReadings.BorderBottom = True
        pnlReadings.BorderLeft = True
        pnlReadings.BorderRight = True
        pnlReadings.BorderTop = True
        pnlReadings.Controls.Add(tlpReadings)
        pnlReadings.Highlight = False
        pnlReadings.Location = New Point(355, 102)
        pnlReadings.Name = "pnlReadings"
        pnlReadings.Size = New Size(425, 455)
        pnlReadings.TabIndex = 8
        ' 
        ' tlpReadings
        ' 
        tlpReadings.AutoSize = True
        tlpReadings.ColumnCount = 5
        tlpReadings.ColumnStyles.Add(New ColumnStyle())
        tlpReadings.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        tlpReadings.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        tlpReadings.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 100F))
        tlpReadings.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80F))
        tlpReadings.Controls.Add(lblInhibit, 4, 0)
        tlpReadings.Controls.Add(imgIn1, 4, 1)
        tlpReadings.Controls.Add(imgIn2, 4, 2)
        tlpReadings.Controls.Add(imgIn3, 4, 3)
        tlpReadings.Controls.Add(imgIn4, 4, 4)
        tlpReadings.Controls.Add(imgIn5, 4, 5)
        tlpReadings.Controls.Add(imgIn6, 4, 6)
        tlpReadings.Controls.Add(imgIn7, 4, 7)
        tlpReadings.Controls.Add(imgIn8, 4, 8)
        tlpReadings.Controls.Add(imgIn9, 4, 9)
        tlpReadings.Controls.Add(imgIn10, 4, 10)
        tlpReadings.Controls.Add(imgIn11, 4, 11)
        tlpReadings.Controls.Add(imgIn12, 4, 12)
        tlpReadings.Controls.Add(imgIn13, 4, 13)
        tlpReadings.Controls.Add(imgIn14, 4, 14)
        tlpReadings.Controls.Add(imgIn15, 4, 15)
        tlpReadings.Controls.Add(imgIn16, 4, 16)
        tlpReadings.Controls.Add(lblReading16, 2, 16)
        tlpReadings.Controls.Add(lblReading13, 2, 13)
        tlpReadings.Controls.Add(lblReading14, 2, 14)
        tlpReadings.Controls.Add(lblReading15, 2, 15)
        tlpReadings.Controls.Add(lblIdent14, 1, 14)
        tlpReadings.Controls.Add(lblIdent13, 1, 13)
        tlpReadings.Controls.Add(lblIdent15, 1, 15)
        tlpReadings.Controls.Add(lblIdent16, 1, 16)
        tlpReadings.Controls.Add(lblCh14, 0, 14)
        tlpReadings.Controls.Add(lblCh13, 0, 13)
        tlpReadings.Controls.Add(lblCh15, 0, 15)
        tlpReadings.Controls.Add(lblCh16, 0, 16)
        tlpReadings.Controls.Add(tlpAlarms2, 3, 2)
        tlpReadings.Controls.Add(lblAlarms, 3, 0)
        tlpReadings.Controls.Add(lblReading, 2, 0)
        tlpReadings.Controls.Add(lblCh1, 0, 1)
        tlpReadings.Controls.Add(tlpAlarms1, 3, 1)
        tlpReadings.Controls.Add(lblCh2, 0, 2)
        tlpReadings.Controls.Add(lblCh3, 0, 3)
        tlpReadings.Controls.Add(lblCh4, 0, 4)
        tlpReadings.Controls.Add(lblCh5, 0, 5)
        tlpReadings.Controls.Add(lblCh6, 0, 6)
        tlpReadings.Controls.Add(lblCh7, 0, 7)
        tlpReadings.Controls.Add(lblCh8, 0, 8)
        tlpReadings.Controls.Add(lblCh9, 0, 9)
        tlpReadings.Controls.Add(lblCh10, 0, 10)
        tlpReadings.Controls.Add(lblCh11, 0, 11)
        tlpReadings.Controls.Add(lblCh12, 0, 12)
        tlpReadings.Controls.Add(lblIdentity, 1, 0)
        tlpReadings.Controls.Add(lblIdent1, 1, 1)
        tlpReadings.Controls.Add(lblIdent2, 1, 2)
        tlpReadings.Controls.Add(lblIdent3, 1, 3)
        tlpReadings.Controls.Add(lblIdent4, 1, 4)
        tlpReadings.Controls.Add(lblIdent5, 1, 5)
        tlpReadings.Controls.Add(lblIdent6, 1, 6)
        tlpReadings.Controls.Add(lblIdent7, 1, 7)
        tlpReadings.Controls.Add(lblIdent8, 1, 8)
        tlpReadings.Controls.Add(lblIdent9, 1, 9)
        tlpReadings.Controls.Add(lblIdent10, 1, 10)
        tlpReadings.Controls.Add(lblIdent11, 1, 11)
        tlpReadings.Controls.Add(lblIdent12, 1, 12)
        tlpReadings.Controls.Add(lblReading1, 2, 1)
        tlpReadings.Controls.Add(lblReading2, 2, 2)
        tlpReadings.Controls.Add(lblReading3, 2, 3)
        tlpReadings.Controls.Add(lblReading4, 2, 4)
        tlpReadings.Controls.Add(lblReading5, 2, 5)
        tlpReadings.Controls.Add(lblReading6, 2, 6)
        tlpReadings.Controls.Add(lblReading7, 2, 7)
        tlpReadings.Controls.Add(lblReading8, 2, 8)
        tlpReadings.Controls.Add(lblReading9, 2, 9)
        tlpReadings.Controls.Add(lblReading10, 2, 10)
        tlpReadings.Controls.Add(lblReading11, 2, 11)
        tlpReadings.Controls.Add(lblReading12, 2, 12)
        tlpReadings.Controls.Add(tlpAlarms3, 3, 3)
        tlpReadings.Controls.Add(tlpAlarms4, 3, 4)
        tlpReadings.Controls.Add(tlpAlarms5, 3, 5)
        tlpReadings.Controls.Add(tlpAlarms6, 3, 6)
        tlpReadings.Controls.Add(tlpAlarms7, 3, 7)
        tlpReadings.Controls.Add(tlpAlarms8, 3, 8)
        tlpReadings.Controls.Add(tlpAlarms9, 3, 9)
        tlpReadings.Controls.Add(tlpAlarms10, 3, 10)
        tlpReadings.Controls.Add(tlpAlarms11, 3, 11)
        tlpReadings.Controls.Add(tlpAlarms12, 3, 12)
        tlpReadings.Controls.Add(tlpAlarms13, 3, 13)
        tlpReadings.Controls.Add(tlpAlarms14, 3, 14)
        tlpReadings.Controls.Add(tlpAlarms15, 3, 15)
        tlpReadings.Controls.Add(tlpAlarms16, 3, 16)
        tlpReadings.Dock = DockStyle.Fill
        tlpReadings.Location = New Point(0, 0)
        tlpReadings.Name = "tlpReadings"
        tlpReadings.Padding = New Padding(10)
        tlpReadings.RowCount = 17
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.RowStyles.Add(New RowStyle())
        tlpReadings.Size = New Size(425, 455)
        tlpReadings.TabIndex = 0
        ' 
        ' lblInhibit
        ' 
        lblInhibit.AutoSize = True
        lblInhibit.Dock = DockStyle.Fill
        lblInhibit.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        lblInhibit.Identifier = Nothing
        lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblInhibit.Location = New Point(338, 10)
        lblInhibit.Name = "lblInhibit"
        lblInhibit.OverrideColor = True
        lblInhibit.Prefix = Nothing
        lblInhibit.Size = New Size(74, 19)
        lblInhibit.Suffix = Nothing
        lblInhibit.TabIndex = 71
        lblInhibit.Text = "Inhibit"
        lblInhibit.TextAlign = ContentAlignment.MiddleLeft
        lblInhibit.Visible = False
        ' 
        ' imgIn1
        ' 
        imgIn1.Image = Nothing
        imgIn1.Location = New Point(355, 30)
        imgIn1.Margin = New Padding(20, 1, 1, 1)
        imgIn1.Name = "imgIn1"
        imgIn1.Size = New Size(23, 24)
        imgIn1.TabIndex = 70
        imgIn1.TabStop = False
        imgIn1.Visible = False
        ' 
        ' imgIn2
        ' 
        imgIn2.Image = Nothing
        imgIn2.Location = New Point(355, 56)
        imgIn2.Margin = New Padding(20, 1, 1, 1)
        imgIn2.Name = "imgIn2"
        imgIn2.Size = New Size(23, 24)
        imgIn2.TabIndex = 70
        imgIn2.TabStop = False
        imgIn2.Visible = False
        ' 
        ' imgIn3
        ' 
        imgIn3.Image = Nothing
        imgIn3.Location = New Point(355, 82)
        imgIn3.Margin = New Padding(20, 1, 1, 1)
        imgIn3.Name = "imgIn3"
        imgIn3.Size = New Size(23, 24)
        imgIn3.TabIndex = 70
        imgIn3.TabStop = False
        imgIn3.Visible = False
        ' 
        ' imgIn4
        ' 
        imgIn4.Image = Nothing
        imgIn4.Location = New Point(355, 108)
        imgIn4.Margin = New Padding(20, 1, 1, 1)
        imgIn4.Name = "imgIn4"
        imgIn4.Size = New Size(23, 24)
        imgIn4.TabIndex = 70
        imgIn4.TabStop = False
        imgIn4.Visible = False
        ' 
        ' imgIn5
        ' 
        imgIn5.Image = Nothing
        imgIn5.Location = New Point(355, 134)
        imgIn5.Margin = New Padding(20, 1, 1, 1)
        imgIn5.Name = "imgIn5"
        imgIn5.Size = New Size(23, 24)
        imgIn5.TabIndex = 70
        imgIn5.TabStop = False
        imgIn5.Visible = False
        ' 
        ' imgIn6
        ' 
        imgIn6.Image = Nothing
        imgIn6.Location = New Point(355, 160)
        imgIn6.Margin = New Padding(20, 1, 1, 1)
        imgIn6.Name = "imgIn6"
        imgIn6.Size = New Size(23, 24)
        imgIn6.TabIndex = 70
        imgIn6.TabStop = False
        imgIn6.Visible = False
        ' 
        ' imgIn7
        ' 
        imgIn7.Image = Nothing
        imgIn7.Location = New Point(355, 186)
        imgIn7.Margin = New Padding(20, 1, 1, 1)
        imgIn7.Name = "imgIn7"
        imgIn7.Size = New Size(23, 24)
        imgIn7.TabIndex = 70
        imgIn7.TabStop = False
        imgIn7.Visible = False
        ' 
        ' imgIn8
        ' 
        imgIn8.Image = Nothing
        imgIn8.Location = New Point(355, 212)
        imgIn8.Margin = New Padding(20, 1, 1, 1)
        imgIn8.Name = "imgIn8"
        imgIn8.Size = New Size(23, 24)
        imgIn8.TabIndex = 70
        imgIn8.TabStop = False
        imgIn8.Visible = False
        ' 
        ' imgIn9
        ' 
        imgIn9.Image = Nothing
        imgIn9.Location = New Point(355, 238)
        imgIn9.Margin = New Padding(20, 1, 1, 1)
        imgIn9.Name = "imgIn9"
        imgIn9.Size = New Size(23, 24)
        imgIn9.TabIndex = 70
        imgIn9.TabStop = False
        imgIn9.Visible = False
        ' 
        ' imgIn10
        ' 
        imgIn10.Image = Nothing
        imgIn10.Location = New Point(355, 264)
        imgIn10.Margin = New Padding(20, 1, 1, 1)
        imgIn10.Name = "imgIn10"
        imgIn10.Size = New Size(23, 24)
        imgIn10.TabIndex = 70
        imgIn10.TabStop = False
        imgIn10.Visible = False
        ' 
        ' imgIn11
        ' 
        imgIn11.Image = Nothing
        imgIn11.Location = New Point(355, 290)
        imgIn11.Margin = New Padding(20, 1, 1, 1)
        imgIn11.Name = "imgIn11"
        imgIn11.Size = New Size(23, 24)
        imgIn11.TabIndex = 70
        imgIn11.TabStop = False
        imgIn11.Visible = False
        ' 
        ' imgIn12
        ' 
        imgIn12.Image = Nothing
        imgIn12.Location = New Point(355, 316)
        imgIn12.Margin = New Padding(20, 1, 1, 1)
        imgIn12.Name = "imgIn12"
        imgIn12.Size = New Size(23, 24)
        imgIn12.TabIndex = 70
        imgIn12.TabStop = False
        imgIn12.Visible = False
        ' 
        ' imgIn13
        ' 
        imgIn13.Image = Nothing
        imgIn13.Location = New Point(355, 342)
        imgIn13.Margin = New Padding(20, 1, 1, 1)
        imgIn13.Name = "imgIn13"
        imgIn13.Size = New Size(23, 24)
        imgIn13.TabIndex = 70
        imgIn13.TabStop = False
        imgIn13.Visible = False
        ' 
        ' imgIn14
        ' 
        imgIn14.Image = Nothing
        imgIn14.Location = New Point(355, 368)
        imgIn14.Margin = New Padding(20, 1, 1, 1)
        imgIn14.Name = "imgIn14"
        imgIn14.Size = New Size(23, 24)
        imgIn14.TabIndex = 70
        imgIn14.TabStop = False
        imgIn14.Visible = False
        ' 
        ' imgIn15
        ' 
        imgIn15.Image = Nothing
        imgIn15.Location = New Point(355, 394)
        imgIn15.Margin = New Padding(20, 1, 1, 1)
        imgIn15.Name = "imgIn15"
        imgIn15.Size = New Size(23, 24)
        imgIn15.TabIndex = 70
        imgIn15.TabStop = False
        imgIn15.Visible = False
        ' 
        ' imgIn16
        ' 
        imgIn16.Image = Nothing
        imgIn16.Location = New Point(355, 420)
        imgIn16.Margin = New Padding(20, 1, 1, 1)
        imgIn16.Name = "imgIn16"
        imgIn16.Size = New Size(23, 24)
        imgIn16.TabIndex = 70
        imgIn16.TabStop = False
        imgIn16.Visible = False
        ' 
        ' lblReading16
        ' 
        lblReading16.AutoSize = True
        lblReading16.Dock = DockStyle.Fill
        lblReading16.Identifier = Nothing
        lblReading16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading16.Location = New Point(138, 419)
        lblReading16.Name = "lblReading16"
        lblReading16.OverrideColor = True
        lblReading16.Prefix = Nothing
        lblReading16.Size = New Size(94, 26)
        lblReading16.Suffix = Nothing
        lblReading16.TabIndex = 65
        lblReading16.Text = "[Reading]"
        lblReading16.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading13
        ' 
        lblReading13.AutoSize = True
        lblReading13.Dock = DockStyle.Fill
        lblReading13.Identifier = Nothing
        lblReading13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading13.Location = New Point(138, 341)
        lblReading13.Name = "lblReading13"
        lblReading13.OverrideColor = True
        lblReading13.Prefix = Nothing
        lblReading13.Size = New Size(94, 26)
        lblReading13.Suffix = Nothing
        lblReading13.TabIndex = 64
        lblReading13.Text = "[Reading]"
        lblReading13.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading14
        ' 
        lblReading14.AutoSize = True
        lblReading14.Dock = DockStyle.Fill
        lblReading14.Identifier = Nothing
        lblReading14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading14.Location = New Point(138, 367)
        lblReading14.Name = "lblReading14"
        lblReading14.OverrideColor = True
        lblReading14.Prefix = Nothing
        lblReading14.Size = New Size(94, 26)
        lblReading14.Suffix = Nothing
        lblReading14.TabIndex = 63
        lblReading14.Text = "[Reading]"
        lblReading14.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading15
        ' 
        lblReading15.AutoSize = True
        lblReading15.Dock = DockStyle.Fill
        lblReading15.Identifier = Nothing
        lblReading15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading15.Location = New Point(138, 393)
        lblReading15.Name = "lblReading15"
        lblReading15.OverrideColor = True
        lblReading15.Prefix = Nothing
        lblReading15.Size = New Size(94, 26)
        lblReading15.Suffix = Nothing
        lblReading15.TabIndex = 62
        lblReading15.Text = "[Reading]"
        lblReading15.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent14
        ' 
        lblIdent14.AutoSize = True
        lblIdent14.Dock = DockStyle.Fill
        lblIdent14.Identifier = Nothing
        lblIdent14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent14.Location = New Point(38, 367)
        lblIdent14.Name = "lblIdent14"
        lblIdent14.OverrideColor = True
        lblIdent14.Prefix = Nothing
        lblIdent14.Size = New Size(94, 26)
        lblIdent14.Suffix = Nothing
        lblIdent14.TabIndex = 61
        lblIdent14.Text = "[Identity]"
        lblIdent14.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent13
        ' 
        lblIdent13.AutoSize = True
        lblIdent13.Dock = DockStyle.Fill
        lblIdent13.Identifier = Nothing
        lblIdent13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent13.Location = New Point(38, 341)
        lblIdent13.Name = "lblIdent13"
        lblIdent13.OverrideColor = True
        lblIdent13.Prefix = Nothing
        lblIdent13.Size = New Size(94, 26)
        lblIdent13.Suffix = Nothing
        lblIdent13.TabIndex = 60
        lblIdent13.Text = "[Identity]"
        lblIdent13.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent15
        ' 
        lblIdent15.AutoSize = True
        lblIdent15.Dock = DockStyle.Fill
        lblIdent15.Identifier = Nothing
        lblIdent15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent15.Location = New Point(38, 393)
        lblIdent15.Name = "lblIdent15"
        lblIdent15.OverrideColor = True
        lblIdent15.Prefix = Nothing
        lblIdent15.Size = New Size(94, 26)
        lblIdent15.Suffix = Nothing
        lblIdent15.TabIndex = 59
        lblIdent15.Text = "[Identity]"
        lblIdent15.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent16
        ' 
        lblIdent16.AutoSize = True
        lblIdent16.Dock = DockStyle.Fill
        lblIdent16.Identifier = Nothing
        lblIdent16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent16.Location = New Point(38, 419)
        lblIdent16.Name = "lblIdent16"
        lblIdent16.OverrideColor = True
        lblIdent16.Prefix = Nothing
        lblIdent16.Size = New Size(94, 26)
        lblIdent16.Suffix = Nothing
        lblIdent16.TabIndex = 58
        lblIdent16.Text = "[Identity]"
        lblIdent16.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblCh14
        ' 
        lblCh14.AutoSize = True
        lblCh14.Dock = DockStyle.Fill
        lblCh14.Identifier = Nothing
        lblCh14.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh14.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh14.Location = New Point(13, 367)
        lblCh14.Name = "lblCh14"
        lblCh14.OverrideColor = True
        lblCh14.Prefix = Nothing
        lblCh14.Size = New Size(19, 26)
        lblCh14.Suffix = Nothing
        lblCh14.TabIndex = 57
        lblCh14.Text = "14"
        lblCh14.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh13
        ' 
        lblCh13.AutoSize = True
        lblCh13.Dock = DockStyle.Fill
        lblCh13.Identifier = Nothing
        lblCh13.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh13.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh13.Location = New Point(13, 341)
        lblCh13.Name = "lblCh13"
        lblCh13.OverrideColor = True
        lblCh13.Prefix = Nothing
        lblCh13.Size = New Size(19, 26)
        lblCh13.Suffix = Nothing
        lblCh13.TabIndex = 56
        lblCh13.Text = "13"
        lblCh13.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh15
        ' 
        lblCh15.AutoSize = True
        lblCh15.Dock = DockStyle.Fill
        lblCh15.Identifier = Nothing
        lblCh15.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh15.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh15.Location = New Point(13, 393)
        lblCh15.Name = "lblCh15"
        lblCh15.OverrideColor = True
        lblCh15.Prefix = Nothing
        lblCh15.Size = New Size(19, 26)
        lblCh15.Suffix = Nothing
        lblCh15.TabIndex = 55
        lblCh15.Text = "15"
        lblCh15.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh16
        ' 
        lblCh16.AutoSize = True
        lblCh16.Dock = DockStyle.Fill
        lblCh16.Identifier = Nothing
        lblCh16.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh16.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh16.Location = New Point(13, 419)
        lblCh16.Name = "lblCh16"
        lblCh16.OverrideColor = True
        lblCh16.Prefix = Nothing
        lblCh16.Size = New Size(19, 26)
        lblCh16.Suffix = Nothing
        lblCh16.TabIndex = 54
        lblCh16.Text = "16"
        lblCh16.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' tlpAlarms2
        ' 
        tlpAlarms2.AutoSize = True
        tlpAlarms2.ColumnCount = 4
        tlpAlarms2.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms2.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms2.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms2.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms2.Controls.Add(imgA1C2, 0, 0)
        tlpAlarms2.Controls.Add(imgA2C2, 1, 0)
        tlpAlarms2.Controls.Add(imgA3C2, 2, 0)
        tlpAlarms2.Controls.Add(imgFC2, 3, 0)
        tlpAlarms2.Location = New Point(235, 55)
        tlpAlarms2.Margin = New Padding(0)
        tlpAlarms2.Name = "tlpAlarms2"
        tlpAlarms2.RowCount = 1
        tlpAlarms2.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms2.Size = New Size(100, 26)
        tlpAlarms2.TabIndex = 43
        ' 
        ' imgA1C2
        ' 
        imgA1C2.Image = Nothing
        imgA1C2.Location = New Point(1, 1)
        imgA1C2.Margin = New Padding(1)
        imgA1C2.Name = "imgA1C2"
        imgA1C2.Size = New Size(24, 24)
        imgA1C2.TabIndex = 39
        imgA1C2.TabStop = False
        ' 
        ' imgA2C2
        ' 
        imgA2C2.Image = Nothing
        imgA2C2.Location = New Point(27, 1)
        imgA2C2.Margin = New Padding(1)
        imgA2C2.Name = "imgA2C2"
        imgA2C2.Size = New Size(23, 24)
        imgA2C2.TabIndex = 40
        imgA2C2.TabStop = False
        ' 
        ' imgA3C2
        ' 
        imgA3C2.Image = Nothing
        imgA3C2.Location = New Point(52, 1)
        imgA3C2.Margin = New Padding(1)
        imgA3C2.Name = "imgA3C2"
        imgA3C2.Size = New Size(23, 24)
        imgA3C2.TabIndex = 41
        imgA3C2.TabStop = False
        ' 
        ' imgFC2
        ' 
        imgFC2.Image = Nothing
        imgFC2.Location = New Point(77, 1)
        imgFC2.Margin = New Padding(1)
        imgFC2.Name = "imgFC2"
        imgFC2.Size = New Size(23, 24)
        imgFC2.TabIndex = 42
        imgFC2.TabStop = False
        ' 
        ' lblAlarms
        ' 
        lblAlarms.AutoSize = True
        lblAlarms.Dock = DockStyle.Fill
        lblAlarms.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        lblAlarms.Identifier = Nothing
        lblAlarms.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblAlarms.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblAlarms.Location = New Point(238, 10)
        lblAlarms.Name = "lblAlarms"
        lblAlarms.OverrideColor = True
        lblAlarms.Prefix = Nothing
        lblAlarms.Size = New Size(94, 19)
        lblAlarms.Suffix = Nothing
        lblAlarms.TabIndex = 38
        lblAlarms.Text = "Alarms"
        lblAlarms.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading
        ' 
        lblReading.AutoSize = True
        lblReading.Dock = DockStyle.Fill
        lblReading.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        lblReading.Identifier = Nothing
        lblReading.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading.Location = New Point(138, 10)
        lblReading.Name = "lblReading"
        lblReading.OverrideColor = True
        lblReading.Prefix = Nothing
        lblReading.Size = New Size(94, 19)
        lblReading.Suffix = Nothing
        lblReading.TabIndex = 25
        lblReading.Text = "Reading"
        lblReading.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblCh1
        ' 
        lblCh1.AutoSize = True
        lblCh1.Dock = DockStyle.Fill
        lblCh1.Identifier = Nothing
        lblCh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh1.Location = New Point(13, 29)
        lblCh1.Name = "lblCh1"
        lblCh1.OverrideColor = True
        lblCh1.Prefix = Nothing
        lblCh1.Size = New Size(19, 26)
        lblCh1.Suffix = Nothing
        lblCh1.TabIndex = 0
        lblCh1.Text = "1"
        lblCh1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' tlpAlarms1
        ' 
        tlpAlarms1.AutoSize = True
        tlpAlarms1.ColumnCount = 4
        tlpAlarms1.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms1.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms1.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms1.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms1.Controls.Add(imgA1C1, 0, 0)
        tlpAlarms1.Controls.Add(imgA2C1, 1, 0)
        tlpAlarms1.Controls.Add(imgA3C1, 2, 0)
        tlpAlarms1.Controls.Add(imgFC1, 3, 0)
        tlpAlarms1.Location = New Point(235, 29)
        tlpAlarms1.Margin = New Padding(0)
        tlpAlarms1.Name = "tlpAlarms1"
        tlpAlarms1.RowCount = 1
        tlpAlarms1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms1.Size = New Size(100, 26)
        tlpAlarms1.TabIndex = 9
        ' 
        ' imgA1C1
        ' 
        imgA1C1.Image = Nothing
        imgA1C1.Location = New Point(1, 1)
        imgA1C1.Margin = New Padding(1)
        imgA1C1.Name = "imgA1C1"
        imgA1C1.Size = New Size(24, 24)
        imgA1C1.TabIndex = 39
        imgA1C1.TabStop = False
        ' 
        ' imgA2C1
        ' 
        imgA2C1.Image = Nothing
        imgA2C1.Location = New Point(27, 1)
        imgA2C1.Margin = New Padding(1)
        imgA2C1.Name = "imgA2C1"
        imgA2C1.Size = New Size(23, 24)
        imgA2C1.TabIndex = 40
        imgA2C1.TabStop = False
        ' 
        ' imgA3C1
        ' 
        imgA3C1.Image = Nothing
        imgA3C1.Location = New Point(52, 1)
        imgA3C1.Margin = New Padding(1)
        imgA3C1.Name = "imgA3C1"
        imgA3C1.Size = New Size(23, 24)
        imgA3C1.TabIndex = 41
        imgA3C1.TabStop = False
        ' 
        ' imgFC1
        ' 
        imgFC1.Image = Nothing
        imgFC1.Location = New Point(77, 1)
        imgFC1.Margin = New Padding(1)
        imgFC1.Name = "imgFC1"
        imgFC1.Size = New Size(23, 24)
        imgFC1.TabIndex = 42
        imgFC1.TabStop = False
        ' 
        ' lblCh2
        ' 
        lblCh2.AutoSize = True
        lblCh2.Dock = DockStyle.Fill
        lblCh2.Identifier = Nothing
        lblCh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh2.Location = New Point(13, 55)
        lblCh2.Name = "lblCh2"
        lblCh2.OverrideColor = True
        lblCh2.Prefix = Nothing
        lblCh2.Size = New Size(19, 26)
        lblCh2.Suffix = Nothing
        lblCh2.TabIndex = 1
        lblCh2.Text = "2"
        lblCh2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh3
        ' 
        lblCh3.AutoSize = True
        lblCh3.Dock = DockStyle.Fill
        lblCh3.Identifier = Nothing
        lblCh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh3.Location = New Point(13, 81)
        lblCh3.Name = "lblCh3"
        lblCh3.OverrideColor = True
        lblCh3.Prefix = Nothing
        lblCh3.Size = New Size(19, 26)
        lblCh3.Suffix = Nothing
        lblCh3.TabIndex = 2
        lblCh3.Text = "3"
        lblCh3.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh4
        ' 
        lblCh4.AutoSize = True
        lblCh4.Dock = DockStyle.Fill
        lblCh4.Identifier = Nothing
        lblCh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh4.Location = New Point(13, 107)
        lblCh4.Name = "lblCh4"
        lblCh4.OverrideColor = True
        lblCh4.Prefix = Nothing
        lblCh4.Size = New Size(19, 26)
        lblCh4.Suffix = Nothing
        lblCh4.TabIndex = 3
        lblCh4.Text = "4"
        lblCh4.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh5
        ' 
        lblCh5.AutoSize = True
        lblCh5.Dock = DockStyle.Fill
        lblCh5.Identifier = Nothing
        lblCh5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh5.Location = New Point(13, 133)
        lblCh5.Name = "lblCh5"
        lblCh5.OverrideColor = True
        lblCh5.Prefix = Nothing
        lblCh5.Size = New Size(19, 26)
        lblCh5.Suffix = Nothing
        lblCh5.TabIndex = 4
        lblCh5.Text = "5"
        lblCh5.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh6
        ' 
        lblCh6.AutoSize = True
        lblCh6.Dock = DockStyle.Fill
        lblCh6.Identifier = Nothing
        lblCh6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh6.Location = New Point(13, 159)
        lblCh6.Name = "lblCh6"
        lblCh6.OverrideColor = True
        lblCh6.Prefix = Nothing
        lblCh6.Size = New Size(19, 26)
        lblCh6.Suffix = Nothing
        lblCh6.TabIndex = 5
        lblCh6.Text = "6"
        lblCh6.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh7
        ' 
        lblCh7.AutoSize = True
        lblCh7.Dock = DockStyle.Fill
        lblCh7.Identifier = Nothing
        lblCh7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh7.Location = New Point(13, 185)
        lblCh7.Name = "lblCh7"
        lblCh7.OverrideColor = True
        lblCh7.Prefix = Nothing
        lblCh7.Size = New Size(19, 26)
        lblCh7.Suffix = Nothing
        lblCh7.TabIndex = 6
        lblCh7.Text = "7"
        lblCh7.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh8
        ' 
        lblCh8.AutoSize = True
        lblCh8.Dock = DockStyle.Fill
        lblCh8.Identifier = Nothing
        lblCh8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh8.Location = New Point(13, 211)
        lblCh8.Name = "lblCh8"
        lblCh8.OverrideColor = True
        lblCh8.Prefix = Nothing
        lblCh8.Size = New Size(19, 26)
        lblCh8.Suffix = Nothing
        lblCh8.TabIndex = 7
        lblCh8.Text = "8"
        lblCh8.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh9
        ' 
        lblCh9.AutoSize = True
        lblCh9.Dock = DockStyle.Fill
        lblCh9.Identifier = Nothing
        lblCh9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh9.Location = New Point(13, 237)
        lblCh9.Name = "lblCh9"
        lblCh9.OverrideColor = True
        lblCh9.Prefix = Nothing
        lblCh9.Size = New Size(19, 26)
        lblCh9.Suffix = Nothing
        lblCh9.TabIndex = 8
        lblCh9.Text = "9"
        lblCh9.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh10
        ' 
        lblCh10.AutoSize = True
        lblCh10.Dock = DockStyle.Fill
        lblCh10.Identifier = Nothing
        lblCh10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh10.Location = New Point(13, 263)
        lblCh10.Name = "lblCh10"
        lblCh10.OverrideColor = True
        lblCh10.Prefix = Nothing
        lblCh10.Size = New Size(19, 26)
        lblCh10.Suffix = Nothing
        lblCh10.TabIndex = 9
        lblCh10.Text = "10"
        lblCh10.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh11
        ' 
        lblCh11.AutoSize = True
        lblCh11.Dock = DockStyle.Fill
        lblCh11.Identifier = Nothing
        lblCh11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh11.Location = New Point(13, 289)
        lblCh11.Name = "lblCh11"
        lblCh11.OverrideColor = True
        lblCh11.Prefix = Nothing
        lblCh11.Size = New Size(19, 26)
        lblCh11.Suffix = Nothing
        lblCh11.TabIndex = 10
        lblCh11.Text = "11"
        lblCh11.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblCh12
        ' 
        lblCh12.AutoSize = True
        lblCh12.Dock = DockStyle.Fill
        lblCh12.Identifier = Nothing
        lblCh12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblCh12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblCh12.Location = New Point(13, 315)
        lblCh12.Name = "lblCh12"
        lblCh12.OverrideColor = True
        lblCh12.Prefix = Nothing
        lblCh12.Size = New Size(19, 26)
        lblCh12.Suffix = Nothing
        lblCh12.TabIndex = 11
        lblCh12.Text = "12"
        lblCh12.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' lblIdentity
        ' 
        lblIdentity.AutoSize = True
        lblIdentity.Dock = DockStyle.Fill
        lblIdentity.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        lblIdentity.Identifier = Nothing
        lblIdentity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdentity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdentity.Location = New Point(38, 10)
        lblIdentity.Name = "lblIdentity"
        lblIdentity.OverrideColor = True
        lblIdentity.Prefix = Nothing
        lblIdentity.Size = New Size(94, 19)
        lblIdentity.Suffix = Nothing
        lblIdentity.TabIndex = 12
        lblIdentity.Text = "Identity"
        lblIdentity.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent1
        ' 
        lblIdent1.AutoSize = True
        lblIdent1.Dock = DockStyle.Fill
        lblIdent1.Identifier = Nothing
        lblIdent1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent1.Location = New Point(38, 29)
        lblIdent1.Name = "lblIdent1"
        lblIdent1.OverrideColor = True
        lblIdent1.Prefix = Nothing
        lblIdent1.Size = New Size(94, 26)
        lblIdent1.Suffix = Nothing
        lblIdent1.TabIndex = 13
        lblIdent1.Text = "[Identity]"
        lblIdent1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent2
        ' 
        lblIdent2.AutoSize = True
        lblIdent2.Dock = DockStyle.Fill
        lblIdent2.Identifier = Nothing
        lblIdent2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent2.Location = New Point(38, 55)
        lblIdent2.Name = "lblIdent2"
        lblIdent2.OverrideColor = True
        lblIdent2.Prefix = Nothing
        lblIdent2.Size = New Size(94, 26)
        lblIdent2.Suffix = Nothing
        lblIdent2.TabIndex = 14
        lblIdent2.Text = "[Identity]"
        lblIdent2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent3
        ' 
        lblIdent3.AutoSize = True
        lblIdent3.Dock = DockStyle.Fill
        lblIdent3.Identifier = Nothing
        lblIdent3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent3.Location = New Point(38, 81)
        lblIdent3.Name = "lblIdent3"
        lblIdent3.OverrideColor = True
        lblIdent3.Prefix = Nothing
        lblIdent3.Size = New Size(94, 26)
        lblIdent3.Suffix = Nothing
        lblIdent3.TabIndex = 15
        lblIdent3.Text = "[Identity]"
        lblIdent3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent4
        ' 
        lblIdent4.AutoSize = True
        lblIdent4.Dock = DockStyle.Fill
        lblIdent4.Identifier = Nothing
        lblIdent4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent4.Location = New Point(38, 107)
        lblIdent4.Name = "lblIdent4"
        lblIdent4.OverrideColor = True
        lblIdent4.Prefix = Nothing
        lblIdent4.Size = New Size(94, 26)
        lblIdent4.Suffix = Nothing
        lblIdent4.TabIndex = 16
        lblIdent4.Text = "[Identity]"
        lblIdent4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent5
        ' 
        lblIdent5.AutoSize = True
        lblIdent5.Dock = DockStyle.Fill
        lblIdent5.Identifier = Nothing
        lblIdent5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent5.Location = New Point(38, 133)
        lblIdent5.Name = "lblIdent5"
        lblIdent5.OverrideColor = True
        lblIdent5.Prefix = Nothing
        lblIdent5.Size = New Size(94, 26)
        lblIdent5.Suffix = Nothing
        lblIdent5.TabIndex = 17
        lblIdent5.Text = "[Identity]"
        lblIdent5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent6
        ' 
        lblIdent6.AutoSize = True
        lblIdent6.Dock = DockStyle.Fill
        lblIdent6.Identifier = Nothing
        lblIdent6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent6.Location = New Point(38, 159)
        lblIdent6.Name = "lblIdent6"
        lblIdent6.OverrideColor = True
        lblIdent6.Prefix = Nothing
        lblIdent6.Size = New Size(94, 26)
        lblIdent6.Suffix = Nothing
        lblIdent6.TabIndex = 18
        lblIdent6.Text = "[Identity]"
        lblIdent6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent7
        ' 
        lblIdent7.AutoSize = True
        lblIdent7.Dock = DockStyle.Fill
        lblIdent7.Identifier = Nothing
        lblIdent7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent7.Location = New Point(38, 185)
        lblIdent7.Name = "lblIdent7"
        lblIdent7.OverrideColor = True
        lblIdent7.Prefix = Nothing
        lblIdent7.Size = New Size(94, 26)
        lblIdent7.Suffix = Nothing
        lblIdent7.TabIndex = 19
        lblIdent7.Text = "[Identity]"
        lblIdent7.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent8
        ' 
        lblIdent8.AutoSize = True
        lblIdent8.Dock = DockStyle.Fill
        lblIdent8.Identifier = Nothing
        lblIdent8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent8.Location = New Point(38, 211)
        lblIdent8.Name = "lblIdent8"
        lblIdent8.OverrideColor = True
        lblIdent8.Prefix = Nothing
        lblIdent8.Size = New Size(94, 26)
        lblIdent8.Suffix = Nothing
        lblIdent8.TabIndex = 20
        lblIdent8.Text = "[Identity]"
        lblIdent8.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent9
        ' 
        lblIdent9.AutoSize = True
        lblIdent9.Dock = DockStyle.Fill
        lblIdent9.Identifier = Nothing
        lblIdent9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent9.Location = New Point(38, 237)
        lblIdent9.Name = "lblIdent9"
        lblIdent9.OverrideColor = True
        lblIdent9.Prefix = Nothing
        lblIdent9.Size = New Size(94, 26)
        lblIdent9.Suffix = Nothing
        lblIdent9.TabIndex = 21
        lblIdent9.Text = "[Identity]"
        lblIdent9.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent10
        ' 
        lblIdent10.AutoSize = True
        lblIdent10.Dock = DockStyle.Fill
        lblIdent10.Identifier = Nothing
        lblIdent10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent10.Location = New Point(38, 263)
        lblIdent10.Name = "lblIdent10"
        lblIdent10.OverrideColor = True
        lblIdent10.Prefix = Nothing
        lblIdent10.Size = New Size(94, 26)
        lblIdent10.Suffix = Nothing
        lblIdent10.TabIndex = 22
        lblIdent10.Text = "[Identity]"
        lblIdent10.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent11
        ' 
        lblIdent11.AutoSize = True
        lblIdent11.Dock = DockStyle.Fill
        lblIdent11.Identifier = Nothing
        lblIdent11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent11.Location = New Point(38, 289)
        lblIdent11.Name = "lblIdent11"
        lblIdent11.OverrideColor = True
        lblIdent11.Prefix = Nothing
        lblIdent11.Size = New Size(94, 26)
        lblIdent11.Suffix = Nothing
        lblIdent11.TabIndex = 23
        lblIdent11.Text = "[Identity]"
        lblIdent11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblIdent12
        ' 
        lblIdent12.AutoSize = True
        lblIdent12.Dock = DockStyle.Fill
        lblIdent12.Identifier = Nothing
        lblIdent12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblIdent12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblIdent12.Location = New Point(38, 315)
        lblIdent12.Name = "lblIdent12"
        lblIdent12.OverrideColor = True
        lblIdent12.Prefix = Nothing
        lblIdent12.Size = New Size(94, 26)
        lblIdent12.Suffix = Nothing
        lblIdent12.TabIndex = 24
        lblIdent12.Text = "[Identity]"
        lblIdent12.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading1
        ' 
        lblReading1.AutoSize = True
        lblReading1.Dock = DockStyle.Fill
        lblReading1.Identifier = Nothing
        lblReading1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading1.Location = New Point(138, 29)
        lblReading1.Name = "lblReading1"
        lblReading1.OverrideColor = True
        lblReading1.Prefix = Nothing
        lblReading1.Size = New Size(94, 26)
        lblReading1.Suffix = Nothing
        lblReading1.TabIndex = 26
        lblReading1.Text = "[Reading]"
        lblReading1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading2
        ' 
        lblReading2.AutoSize = True
        lblReading2.Dock = DockStyle.Fill
        lblReading2.Identifier = Nothing
        lblReading2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading2.Location = New Point(138, 55)
        lblReading2.Name = "lblReading2"
        lblReading2.OverrideColor = True
        lblReading2.Prefix = Nothing
        lblReading2.Size = New Size(94, 26)
        lblReading2.Suffix = Nothing
        lblReading2.TabIndex = 27
        lblReading2.Text = "[Reading]"
        lblReading2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading3
        ' 
        lblReading3.AutoSize = True
        lblReading3.Dock = DockStyle.Fill
        lblReading3.Identifier = Nothing
        lblReading3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading3.Location = New Point(138, 81)
        lblReading3.Name = "lblReading3"
        lblReading3.OverrideColor = True
        lblReading3.Prefix = Nothing
        lblReading3.Size = New Size(94, 26)
        lblReading3.Suffix = Nothing
        lblReading3.TabIndex = 28
        lblReading3.Text = "[Reading]"
        lblReading3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading4
        ' 
        lblReading4.AutoSize = True
        lblReading4.Dock = DockStyle.Fill
        lblReading4.Identifier = Nothing
        lblReading4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading4.Location = New Point(138, 107)
        lblReading4.Name = "lblReading4"
        lblReading4.OverrideColor = True
        lblReading4.Prefix = Nothing
        lblReading4.Size = New Size(94, 26)
        lblReading4.Suffix = Nothing
        lblReading4.TabIndex = 29
        lblReading4.Text = "[Reading]"
        lblReading4.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading5
        ' 
        lblReading5.AutoSize = True
        lblReading5.Dock = DockStyle.Fill
        lblReading5.Identifier = Nothing
        lblReading5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading5.Location = New Point(138, 133)
        lblReading5.Name = "lblReading5"
        lblReading5.OverrideColor = True
        lblReading5.Prefix = Nothing
        lblReading5.Size = New Size(94, 26)
        lblReading5.Suffix = Nothing
        lblReading5.TabIndex = 30
        lblReading5.Text = "[Reading]"
        lblReading5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading6
        ' 
        lblReading6.AutoSize = True
        lblReading6.Dock = DockStyle.Fill
        lblReading6.Identifier = Nothing
        lblReading6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading6.Location = New Point(138, 159)
        lblReading6.Name = "lblReading6"
        lblReading6.OverrideColor = True
        lblReading6.Prefix = Nothing
        lblReading6.Size = New Size(94, 26)
        lblReading6.Suffix = Nothing
        lblReading6.TabIndex = 31
        lblReading6.Text = "[Reading]"
        lblReading6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading7
        ' 
        lblReading7.AutoSize = True
        lblReading7.Dock = DockStyle.Fill
        lblReading7.Identifier = Nothing
        lblReading7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading7.Location = New Point(138, 185)
        lblReading7.Name = "lblReading7"
        lblReading7.OverrideColor = True
        lblReading7.Prefix = Nothing
        lblReading7.Size = New Size(94, 26)
        lblReading7.Suffix = Nothing
        lblReading7.TabIndex = 32
        lblReading7.Text = "[Reading]"
        lblReading7.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading8
        ' 
        lblReading8.AutoSize = True
        lblReading8.Dock = DockStyle.Fill
        lblReading8.Identifier = Nothing
        lblReading8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading8.Location = New Point(138, 211)
        lblReading8.Name = "lblReading8"
        lblReading8.OverrideColor = True
        lblReading8.Prefix = Nothing
        lblReading8.Size = New Size(94, 26)
        lblReading8.Suffix = Nothing
        lblReading8.TabIndex = 33
        lblReading8.Text = "[Reading]"
        lblReading8.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading9
        ' 
        lblReading9.AutoSize = True
        lblReading9.Dock = DockStyle.Fill
        lblReading9.Identifier = Nothing
        lblReading9.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading9.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading9.Location = New Point(138, 237)
        lblReading9.Name = "lblReading9"
        lblReading9.OverrideColor = True
        lblReading9.Prefix = Nothing
        lblReading9.Size = New Size(94, 26)
        lblReading9.Suffix = Nothing
        lblReading9.TabIndex = 34
        lblReading9.Text = "[Reading]"
        lblReading9.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading10
        ' 
        lblReading10.AutoSize = True
        lblReading10.Dock = DockStyle.Fill
        lblReading10.Identifier = Nothing
        lblReading10.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading10.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading10.Location = New Point(138, 263)
        lblReading10.Name = "lblReading10"
        lblReading10.OverrideColor = True
        lblReading10.Prefix = Nothing
        lblReading10.Size = New Size(94, 26)
        lblReading10.Suffix = Nothing
        lblReading10.TabIndex = 35
        lblReading10.Text = "[Reading]"
        lblReading10.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading11
        ' 
        lblReading11.AutoSize = True
        lblReading11.Dock = DockStyle.Fill
        lblReading11.Identifier = Nothing
        lblReading11.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading11.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading11.Location = New Point(138, 289)
        lblReading11.Name = "lblReading11"
        lblReading11.OverrideColor = True
        lblReading11.Prefix = Nothing
        lblReading11.Size = New Size(94, 26)
        lblReading11.Suffix = Nothing
        lblReading11.TabIndex = 36
        lblReading11.Text = "[Reading]"
        lblReading11.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblReading12
        ' 
        lblReading12.AutoSize = True
        lblReading12.Dock = DockStyle.Fill
        lblReading12.Identifier = Nothing
        lblReading12.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Ignore
        lblReading12.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Ignore
        lblReading12.Location = New Point(138, 315)
        lblReading12.Name = "lblReading12"
        lblReading12.OverrideColor = True
        lblReading12.Prefix = Nothing
        lblReading12.Size = New Size(94, 26)
        lblReading12.Suffix = Nothing
        lblReading12.TabIndex = 37
        lblReading12.Text = "[Reading]"
        lblReading12.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' tlpAlarms3
        ' 
        tlpAlarms3.AutoSize = True
        tlpAlarms3.ColumnCount = 4
        tlpAlarms3.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms3.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms3.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms3.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms3.Controls.Add(imgA1C3, 0, 0)
        tlpAlarms3.Controls.Add(imgA2C3, 1, 0)
        tlpAlarms3.Controls.Add(imgA3C3, 2, 0)
        tlpAlarms3.Controls.Add(imgFC3, 3, 0)
        tlpAlarms3.Location = New Point(235, 81)
        tlpAlarms3.Margin = New Padding(0)
        tlpAlarms3.Name = "tlpAlarms3"
        tlpAlarms3.RowCount = 1
        tlpAlarms3.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms3.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpAlarms3.Size = New Size(100, 26)
        tlpAlarms3.TabIndex = 44
        ' 
        ' imgA1C3
        ' 
        imgA1C3.Image = Nothing
        imgA1C3.Location = New Point(1, 1)
        imgA1C3.Margin = New Padding(1)
        imgA1C3.Name = "imgA1C3"
        imgA1C3.Size = New Size(24, 24)
        imgA1C3.TabIndex = 39
        imgA1C3.TabStop = False
        ' 
        ' imgA2C3
        ' 
        imgA2C3.Image = Nothing
        imgA2C3.Location = New Point(27, 1)
        imgA2C3.Margin = New Padding(1)
        imgA2C3.Name = "imgA2C3"
        imgA2C3.Size = New Size(23, 24)
        imgA2C3.TabIndex = 40
        imgA2C3.TabStop = False
        ' 
        ' imgA3C3
        ' 
        imgA3C3.Image = Nothing
        imgA3C3.Location = New Point(52, 1)
        imgA3C3.Margin = New Padding(1)
        imgA3C3.Name = "imgA3C3"
        imgA3C3.Size = New Size(23, 24)
        imgA3C3.TabIndex = 41
        imgA3C3.TabStop = False
        ' 
        ' imgFC3
        ' 
        imgFC3.Image = Nothing
        imgFC3.Location = New Point(77, 1)
        imgFC3.Margin = New Padding(1)
        imgFC3.Name = "imgFC3"
        imgFC3.Size = New Size(23, 24)
        imgFC3.TabIndex = 42
        imgFC3.TabStop = False
        ' 
        ' tlpAlarms4
        ' 
        tlpAlarms4.AutoSize = True
        tlpAlarms4.ColumnCount = 4
        tlpAlarms4.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms4.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms4.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms4.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms4.Controls.Add(imgA1C4, 0, 0)
        tlpAlarms4.Controls.Add(imgA2C4, 1, 0)
        tlpAlarms4.Controls.Add(imgA3C4, 2, 0)
        tlpAlarms4.Controls.Add(imgFC4, 3, 0)
        tlpAlarms4.Location = New Point(235, 107)
        tlpAlarms4.Margin = New Padding(0)
        tlpAlarms4.Name = "tlpAlarms4"
        tlpAlarms4.RowCount = 1
        tlpAlarms4.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms4.Size = New Size(100, 26)
        tlpAlarms4.TabIndex = 45
        ' 
        ' imgA1C4
        ' 
        imgA1C4.Image = Nothing
        imgA1C4.Location = New Point(1, 1)
        imgA1C4.Margin = New Padding(1)
        imgA1C4.Name = "imgA1C4"
        imgA1C4.Size = New Size(24, 24)
        imgA1C4.TabIndex = 39
        imgA1C4.TabStop = False
        ' 
        ' imgA2C4
        ' 
        imgA2C4.Image = Nothing
        imgA2C4.Location = New Point(27, 1)
        imgA2C4.Margin = New Padding(1)
        imgA2C4.Name = "imgA2C4"
        imgA2C4.Size = New Size(23, 24)
        imgA2C4.TabIndex = 40
        imgA2C4.TabStop = False
        ' 
        ' imgA3C4
        ' 
        imgA3C4.Image = Nothing
        imgA3C4.Location = New Point(52, 1)
        imgA3C4.Margin = New Padding(1)
        imgA3C4.Name = "imgA3C4"
        imgA3C4.Size = New Size(23, 24)
        imgA3C4.TabIndex = 41
        imgA3C4.TabStop = False
        ' 
        ' imgFC4
        ' 
        imgFC4.Image = Nothing
        imgFC4.Location = New Point(77, 1)
        imgFC4.Margin = New Padding(1)
        imgFC4.Name = "imgFC4"
        imgFC4.Size = New Size(23, 24)
        imgFC4.TabIndex = 42
        imgFC4.TabStop = False
        ' 
        ' tlpAlarms5
        ' 
        tlpAlarms5.AutoSize = True
        tlpAlarms5.ColumnCount = 4
        tlpAlarms5.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms5.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms5.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms5.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms5.Controls.Add(imgA1C5, 0, 0)
        tlpAlarms5.Controls.Add(imgA2C5, 1, 0)
        tlpAlarms5.Controls.Add(imgA3C5, 2, 0)
        tlpAlarms5.Controls.Add(imgFC5, 3, 0)
        tlpAlarms5.Location = New Point(235, 133)
        tlpAlarms5.Margin = New Padding(0)
        tlpAlarms5.Name = "tlpAlarms5"
        tlpAlarms5.RowCount = 1
        tlpAlarms5.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms5.Size = New Size(100, 26)
        tlpAlarms5.TabIndex = 46
        ' 
        ' imgA1C5
        ' 
        imgA1C5.Image = Nothing
        imgA1C5.Location = New Point(1, 1)
        imgA1C5.Margin = New Padding(1)
        imgA1C5.Name = "imgA1C5"
        imgA1C5.Size = New Size(24, 24)
        imgA1C5.TabIndex = 39
        imgA1C5.TabStop = False
        ' 
        ' imgA2C5
        ' 
        imgA2C5.Image = Nothing
        imgA2C5.Location = New Point(27, 1)
        imgA2C5.Margin = New Padding(1)
        imgA2C5.Name = "imgA2C5"
        imgA2C5.Size = New Size(23, 24)
        imgA2C5.TabIndex = 40
        imgA2C5.TabStop = False
        ' 
        ' imgA3C5
        ' 
        imgA3C5.Image = Nothing
        imgA3C5.Location = New Point(52, 1)
        imgA3C5.Margin = New Padding(1)
        imgA3C5.Name = "imgA3C5"
        imgA3C5.Size = New Size(23, 24)
        imgA3C5.TabIndex = 41
        imgA3C5.TabStop = False
        ' 
        ' imgFC5
        ' 
        imgFC5.Image = Nothing
        imgFC5.Location = New Point(77, 1)
        imgFC5.Margin = New Padding(1)
        imgFC5.Name = "imgFC5"
        imgFC5.Size = New Size(23, 24)
        imgFC5.TabIndex = 42
        imgFC5.TabStop = False
        ' 
        ' tlpAlarms6
        ' 
        tlpAlarms6.AutoSize = True
        tlpAlarms6.ColumnCount = 4
        tlpAlarms6.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms6.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms6.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms6.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms6.Controls.Add(imgA1C6, 0, 0)
        tlpAlarms6.Controls.Add(imgA2C6, 1, 0)
        tlpAlarms6.Controls.Add(imgA3C6, 2, 0)
        tlpAlarms6.Controls.Add(imgFC6, 3, 0)
        tlpAlarms6.Location = New Point(235, 159)
        tlpAlarms6.Margin = New Padding(0)
        tlpAlarms6.Name = "tlpAlarms6"
        tlpAlarms6.RowCount = 1
        tlpAlarms6.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms6.Size = New Size(100, 26)
        tlpAlarms6.TabIndex = 47
        ' 
        ' imgA1C6
        ' 
        imgA1C6.Image = Nothing
        imgA1C6.Location = New Point(1, 1)
        imgA1C6.Margin = New Padding(1)
        imgA1C6.Name = "imgA1C6"
        imgA1C6.Size = New Size(24, 24)
        imgA1C6.TabIndex = 39
        imgA1C6.TabStop = False
        ' 
        ' imgA2C6
        ' 
        imgA2C6.Image = Nothing
        imgA2C6.Location = New Point(27, 1)
        imgA2C6.Margin = New Padding(1)
        imgA2C6.Name = "imgA2C6"
        imgA2C6.Size = New Size(23, 24)
        imgA2C6.TabIndex = 40
        imgA2C6.TabStop = False
        ' 
        ' imgA3C6
        ' 
        imgA3C6.Image = Nothing
        imgA3C6.Location = New Point(52, 1)
        imgA3C6.Margin = New Padding(1)
        imgA3C6.Name = "imgA3C6"
        imgA3C6.Size = New Size(23, 24)
        imgA3C6.TabIndex = 41
        imgA3C6.TabStop = False
        ' 
        ' imgFC6
        ' 
        imgFC6.Image = Nothing
        imgFC6.Location = New Point(77, 1)
        imgFC6.Margin = New Padding(1)
        imgFC6.Name = "imgFC6"
        imgFC6.Size = New Size(23, 24)
        imgFC6.TabIndex = 42
        imgFC6.TabStop = False
        ' 
        ' tlpAlarms7
        ' 
        tlpAlarms7.AutoSize = True
        tlpAlarms7.ColumnCount = 4
        tlpAlarms7.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms7.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms7.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms7.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms7.Controls.Add(imgA1C7, 0, 0)
        tlpAlarms7.Controls.Add(imgA2C7, 1, 0)
        tlpAlarms7.Controls.Add(imgA3C7, 2, 0)
        tlpAlarms7.Controls.Add(imgFC7, 3, 0)
        tlpAlarms7.Location = New Point(235, 185)
        tlpAlarms7.Margin = New Padding(0)
        tlpAlarms7.Name = "tlpAlarms7"
        tlpAlarms7.RowCount = 1
        tlpAlarms7.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms7.Size = New Size(100, 26)
        tlpAlarms7.TabIndex = 48
        ' 
        ' imgA1C7
        ' 
        imgA1C7.Image = Nothing
        imgA1C7.Location = New Point(1, 1)
        imgA1C7.Margin = New Padding(1)
        imgA1C7.Name = "imgA1C7"
        imgA1C7.Size = New Size(24, 24)
        imgA1C7.TabIndex = 39
        imgA1C7.TabStop = False
        ' 
        ' imgA2C7
        ' 
        imgA2C7.Image = Nothing
        imgA2C7.Location = New Point(27, 1)
        imgA2C7.Margin = New Padding(1)
        imgA2C7.Name = "imgA2C7"
        imgA2C7.Size = New Size(23, 24)
        imgA2C7.TabIndex = 40
        imgA2C7.TabStop = False
        ' 
        ' imgA3C7
        ' 
        imgA3C7.Image = Nothing
        imgA3C7.Location = New Point(52, 1)
        imgA3C7.Margin = New Padding(1)
        imgA3C7.Name = "imgA3C7"
        imgA3C7.Size = New Size(23, 24)
        imgA3C7.TabIndex = 41
        imgA3C7.TabStop = False
        ' 
        ' imgFC7
        ' 
        imgFC7.Image = Nothing
        imgFC7.Location = New Point(77, 1)
        imgFC7.Margin = New Padding(1)
        imgFC7.Name = "imgFC7"
        imgFC7.Size = New Size(23, 24)
        imgFC7.TabIndex = 42
        imgFC7.TabStop = False
        ' 
        ' tlpAlarms8
        ' 
        tlpAlarms8.AutoSize = True
        tlpAlarms8.ColumnCount = 4
        tlpAlarms8.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms8.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms8.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms8.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms8.Controls.Add(imgA1C8, 0, 0)
        tlpAlarms8.Controls.Add(imgA2C8, 1, 0)
        tlpAlarms8.Controls.Add(imgA3C8, 2, 0)
        tlpAlarms8.Controls.Add(imgFC8, 3, 0)
        tlpAlarms8.Location = New Point(235, 211)
        tlpAlarms8.Margin = New Padding(0)
        tlpAlarms8.Name = "tlpAlarms8"
        tlpAlarms8.RowCount = 1
        tlpAlarms8.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms8.Size = New Size(100, 26)
        tlpAlarms8.TabIndex = 49
        ' 
        ' imgA1C8
        ' 
        imgA1C8.Image = Nothing
        imgA1C8.Location = New Point(1, 1)
        imgA1C8.Margin = New Padding(1)
        imgA1C8.Name = "imgA1C8"
        imgA1C8.Size = New Size(24, 24)
        imgA1C8.TabIndex = 39
        imgA1C8.TabStop = False
        ' 
        ' imgA2C8
        ' 
        imgA2C8.Image = Nothing
        imgA2C8.Location = New Point(27, 1)
        imgA2C8.Margin = New Padding(1)
        imgA2C8.Name = "imgA2C8"
        imgA2C8.Size = New Size(23, 24)
        imgA2C8.TabIndex = 40
        imgA2C8.TabStop = False
        ' 
        ' imgA3C8
        ' 
        imgA3C8.Image = Nothing
        imgA3C8.Location = New Point(52, 1)
        imgA3C8.Margin = New Padding(1)
        imgA3C8.Name = "imgA3C8"
        imgA3C8.Size = New Size(23, 24)
        imgA3C8.TabIndex = 41
        imgA3C8.TabStop = False
        ' 
        ' imgFC8
        ' 
        imgFC8.Image = Nothing
        imgFC8.Location = New Point(77, 1)
        imgFC8.Margin = New Padding(1)
        imgFC8.Name = "imgFC8"
        imgFC8.Size = New Size(23, 24)
        imgFC8.TabIndex = 42
        imgFC8.TabStop = False
        ' 
        ' tlpAlarms9
        ' 
        tlpAlarms9.AutoSize = True
        tlpAlarms9.ColumnCount = 4
        tlpAlarms9.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms9.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms9.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms9.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms9.Controls.Add(imgA1C9, 0, 0)
        tlpAlarms9.Controls.Add(imgA2C9, 1, 0)
        tlpAlarms9.Controls.Add(imgA3C9, 2, 0)
        tlpAlarms9.Controls.Add(imgFC9, 3, 0)
        tlpAlarms9.Location = New Point(235, 237)
        tlpAlarms9.Margin = New Padding(0)
        tlpAlarms9.Name = "tlpAlarms9"
        tlpAlarms9.RowCount = 1
        tlpAlarms9.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms9.Size = New Size(100, 26)
        tlpAlarms9.TabIndex = 50
        ' 
        ' imgA1C9
        ' 
        imgA1C9.Image = Nothing
        imgA1C9.Location = New Point(1, 1)
        imgA1C9.Margin = New Padding(1)
        imgA1C9.Name = "imgA1C9"
        imgA1C9.Size = New Size(24, 24)
        imgA1C9.TabIndex = 39
        imgA1C9.TabStop = False
        ' 
        ' imgA2C9
        ' 
        imgA2C9.Image = Nothing
        imgA2C9.Location = New Point(27, 1)
        imgA2C9.Margin = New Padding(1)
        imgA2C9.Name = "imgA2C9"
        imgA2C9.Size = New Size(23, 24)
        imgA2C9.TabIndex = 40
        imgA2C9.TabStop = False
        ' 
        ' imgA3C9
        ' 
        imgA3C9.Image = Nothing
        imgA3C9.Location = New Point(52, 1)
        imgA3C9.Margin = New Padding(1)
        imgA3C9.Name = "imgA3C9"
        imgA3C9.Size = New Size(23, 24)
        imgA3C9.TabIndex = 41
        imgA3C9.TabStop = False
        ' 
        ' imgFC9
        ' 
        imgFC9.Image = Nothing
        imgFC9.Location = New Point(77, 1)
        imgFC9.Margin = New Padding(1)
        imgFC9.Name = "imgFC9"
        imgFC9.Size = New Size(23, 24)
        imgFC9.TabIndex = 42
        imgFC9.TabStop = False
        ' 
        ' tlpAlarms10
        ' 
        tlpAlarms10.AutoSize = True
        tlpAlarms10.ColumnCount = 4
        tlpAlarms10.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms10.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms10.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms10.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms10.Controls.Add(imgA1C10, 0, 0)
        tlpAlarms10.Controls.Add(imgA2C10, 1, 0)
        tlpAlarms10.Controls.Add(imgA3C10, 2, 0)
        tlpAlarms10.Controls.Add(imgFC10, 3, 0)
        tlpAlarms10.Location = New Point(235, 263)
        tlpAlarms10.Margin = New Padding(0)
        tlpAlarms10.Name = "tlpAlarms10"
        tlpAlarms10.RowCount = 1
        tlpAlarms10.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms10.Size = New Size(100, 26)
        tlpAlarms10.TabIndex = 51
        ' 
        ' imgA1C10
        ' 
        imgA1C10.Image = Nothing
        imgA1C10.Location = New Point(1, 1)
        imgA1C10.Margin = New Padding(1)
        imgA1C10.Name = "imgA1C10"
        imgA1C10.Size = New Size(24, 24)
        imgA1C10.TabIndex = 39
        imgA1C10.TabStop = False
        ' 
        ' imgA2C10
        ' 
        imgA2C10.Image = Nothing
        imgA2C10.Location = New Point(27, 1)
        imgA2C10.Margin = New Padding(1)
        imgA2C10.Name = "imgA2C10"
        imgA2C10.Size = New Size(23, 24)
        imgA2C10.TabIndex = 40
        imgA2C10.TabStop = False
        ' 
        ' imgA3C10
        ' 
        imgA3C10.Image = Nothing
        imgA3C10.Location = New Point(52, 1)
        imgA3C10.Margin = New Padding(1)
        imgA3C10.Name = "imgA3C10"
        imgA3C10.Size = New Size(23, 24)
        imgA3C10.TabIndex = 41
        imgA3C10.TabStop = False
        ' 
        ' imgFC10
        ' 
        imgFC10.Image = Nothing
        imgFC10.Location = New Point(77, 1)
        imgFC10.Margin = New Padding(1)
        imgFC10.Name = "imgFC10"
        imgFC10.Size = New Size(23, 24)
        imgFC10.TabIndex = 42
        imgFC10.TabStop = False
        ' 
        ' tlpAlarms11
        ' 
        tlpAlarms11.AutoSize = True
        tlpAlarms11.ColumnCount = 4
        tlpAlarms11.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms11.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms11.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms11.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms11.Controls.Add(imgA1C11, 0, 0)
        tlpAlarms11.Controls.Add(imgA2C11, 1, 0)
        tlpAlarms11.Controls.Add(imgA3C11, 2, 0)
        tlpAlarms11.Controls.Add(imgFC11, 3, 0)
        tlpAlarms11.Location = New Point(235, 289)
        tlpAlarms11.Margin = New Padding(0)
        tlpAlarms11.Name = "tlpAlarms11"
        tlpAlarms11.RowCount = 1
        tlpAlarms11.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms11.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpAlarms11.Size = New Size(100, 26)
        tlpAlarms11.TabIndex = 52
        ' 
        ' imgA1C11
        ' 
        imgA1C11.Image = Nothing
        imgA1C11.Location = New Point(1, 1)
        imgA1C11.Margin = New Padding(1)
        imgA1C11.Name = "imgA1C11"
        imgA1C11.Size = New Size(24, 24)
        imgA1C11.TabIndex = 39
        imgA1C11.TabStop = False
        ' 
        ' imgA2C11
        ' 
        imgA2C11.Image = Nothing
        imgA2C11.Location = New Point(27, 1)
        imgA2C11.Margin = New Padding(1)
        imgA2C11.Name = "imgA2C11"
        imgA2C11.Size = New Size(23, 24)
        imgA2C11.TabIndex = 40
        imgA2C11.TabStop = False
        ' 
        ' imgA3C11
        ' 
        imgA3C11.Image = Nothing
        imgA3C11.Location = New Point(52, 1)
        imgA3C11.Margin = New Padding(1)
        imgA3C11.Name = "imgA3C11"
        imgA3C11.Size = New Size(23, 24)
        imgA3C11.TabIndex = 41
        imgA3C11.TabStop = False
        ' 
        ' imgFC11
        ' 
        imgFC11.Image = Nothing
        imgFC11.Location = New Point(77, 1)
        imgFC11.Margin = New Padding(1)
        imgFC11.Name = "imgFC11"
        imgFC11.Size = New Size(23, 24)
        imgFC11.TabIndex = 42
        imgFC11.TabStop = False
        ' 
        ' tlpAlarms12
        ' 
        tlpAlarms12.AutoSize = True
        tlpAlarms12.ColumnCount = 4
        tlpAlarms12.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms12.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms12.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms12.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms12.Controls.Add(imgA1C12, 0, 0)
        tlpAlarms12.Controls.Add(imgA2C12, 1, 0)
        tlpAlarms12.Controls.Add(imgA3C12, 2, 0)
        tlpAlarms12.Controls.Add(imgFC12, 3, 0)
        tlpAlarms12.Location = New Point(235, 315)
        tlpAlarms12.Margin = New Padding(0)
        tlpAlarms12.Name = "tlpAlarms12"
        tlpAlarms12.RowCount = 1
        tlpAlarms12.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms12.Size = New Size(100, 26)
        tlpAlarms12.TabIndex = 53
        ' 
        ' imgA1C12
        ' 
        imgA1C12.Image = Nothing
        imgA1C12.Location = New Point(1, 1)
        imgA1C12.Margin = New Padding(1)
        imgA1C12.Name = "imgA1C12"
        imgA1C12.Size = New Size(24, 24)
        imgA1C12.TabIndex = 39
        imgA1C12.TabStop = False
        ' 
        ' imgA2C12
        ' 
        imgA2C12.Image = Nothing
        imgA2C12.Location = New Point(27, 1)
        imgA2C12.Margin = New Padding(1)
        imgA2C12.Name = "imgA2C12"
        imgA2C12.Size = New Size(23, 24)
        imgA2C12.TabIndex = 40
        imgA2C12.TabStop = False
        ' 
        ' imgA3C12
        ' 
        imgA3C12.Image = Nothing
        imgA3C12.Location = New Point(52, 1)
        imgA3C12.Margin = New Padding(1)
        imgA3C12.Name = "imgA3C12"
        imgA3C12.Size = New Size(23, 24)
        imgA3C12.TabIndex = 41
        imgA3C12.TabStop = False
        ' 
        ' imgFC12
        ' 
        imgFC12.Image = Nothing
        imgFC12.Location = New Point(77, 1)
        imgFC12.Margin = New Padding(1)
        imgFC12.Name = "imgFC12"
        imgFC12.Size = New Size(23, 24)
        imgFC12.TabIndex = 42
        imgFC12.TabStop = False
        ' 
        ' tlpAlarms13
        ' 
        tlpAlarms13.AutoSize = True
        tlpAlarms13.ColumnCount = 4
        tlpAlarms13.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms13.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms13.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms13.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms13.Controls.Add(imgA1C13, 0, 0)
        tlpAlarms13.Controls.Add(imgA2C13, 1, 0)
        tlpAlarms13.Controls.Add(imgA3C13, 2, 0)
        tlpAlarms13.Controls.Add(imgFC13, 3, 0)
        tlpAlarms13.Location = New Point(235, 341)
        tlpAlarms13.Margin = New Padding(0)
        tlpAlarms13.Name = "tlpAlarms13"
        tlpAlarms13.RowCount = 1
        tlpAlarms13.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms13.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpAlarms13.Size = New Size(100, 26)
        tlpAlarms13.TabIndex = 66
        ' 
        ' imgA1C13
        ' 
        imgA1C13.Image = Nothing
        imgA1C13.Location = New Point(1, 1)
        imgA1C13.Margin = New Padding(1)
        imgA1C13.Name = "imgA1C13"
        imgA1C13.Size = New Size(24, 24)
        imgA1C13.TabIndex = 39
        imgA1C13.TabStop = False
        ' 
        ' imgA2C13
        ' 
        imgA2C13.Image = Nothing
        imgA2C13.Location = New Point(27, 1)
        imgA2C13.Margin = New Padding(1)
        imgA2C13.Name = "imgA2C13"
        imgA2C13.Size = New Size(23, 24)
        imgA2C13.TabIndex = 40
        imgA2C13.TabStop = False
        ' 
        ' imgA3C13
        ' 
        imgA3C13.Image = Nothing
        imgA3C13.Location = New Point(52, 1)
        imgA3C13.Margin = New Padding(1)
        imgA3C13.Name = "imgA3C13"
        imgA3C13.Size = New Size(23, 24)
        imgA3C13.TabIndex = 41
        imgA3C13.TabStop = False
        ' 
        ' imgFC13
        ' 
        imgFC13.Image = Nothing
        imgFC13.Location = New Point(77, 1)
        imgFC13.Margin = New Padding(1)
        imgFC13.Name = "imgFC13"
        imgFC13.Size = New Size(23, 24)
        imgFC13.TabIndex = 42
        imgFC13.TabStop = False
        ' 
        ' tlpAlarms14
        ' 
        tlpAlarms14.AutoSize = True
        tlpAlarms14.ColumnCount = 4
        tlpAlarms14.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms14.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms14.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms14.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms14.Controls.Add(imgA1C14, 0, 0)
        tlpAlarms14.Controls.Add(imgA2C14, 1, 0)
        tlpAlarms14.Controls.Add(imgA3C14, 2, 0)
        tlpAlarms14.Controls.Add(imgFC14, 3, 0)
        tlpAlarms14.Location = New Point(235, 367)
        tlpAlarms14.Margin = New Padding(0)
        tlpAlarms14.Name = "tlpAlarms14"
        tlpAlarms14.RowCount = 1
        tlpAlarms14.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms14.Size = New Size(100, 26)
        tlpAlarms14.TabIndex = 67
        ' 
        ' imgA1C14
        ' 
        imgA1C14.Image = Nothing
        imgA1C14.Location = New Point(1, 1)
        imgA1C14.Margin = New Padding(1)
        imgA1C14.Name = "imgA1C14"
        imgA1C14.Size = New Size(24, 24)
        imgA1C14.TabIndex = 39
        imgA1C14.TabStop = False
        ' 
        ' imgA2C14
        ' 
        imgA2C14.Image = Nothing
        imgA2C14.Location = New Point(27, 1)
        imgA2C14.Margin = New Padding(1)
        imgA2C14.Name = "imgA2C14"
        imgA2C14.Size = New Size(23, 24)
        imgA2C14.TabIndex = 40
        imgA2C14.TabStop = False
        ' 
        ' imgA3C14
        ' 
        imgA3C14.Image = Nothing
        imgA3C14.Location = New Point(52, 1)
        imgA3C14.Margin = New Padding(1)
        imgA3C14.Name = "imgA3C14"
        imgA3C14.Size = New Size(23, 24)
        imgA3C14.TabIndex = 41
        imgA3C14.TabStop = False
        ' 
        ' imgFC14
        ' 
        imgFC14.Image = Nothing
        imgFC14.Location = New Point(77, 1)
        imgFC14.Margin = New Padding(1)
        imgFC14.Name = "imgFC14"
        imgFC14.Size = New Size(23, 24)
        imgFC14.TabIndex = 42
        imgFC14.TabStop = False
        ' 
        ' tlpAlarms15
        ' 
        tlpAlarms15.AutoSize = True
        tlpAlarms15.ColumnCount = 4
        tlpAlarms15.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms15.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms15.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms15.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms15.Controls.Add(imgA1C15, 0, 0)
        tlpAlarms15.Controls.Add(imgA2C15, 1, 0)
        tlpAlarms15.Controls.Add(imgA3C15, 2, 0)
        tlpAlarms15.Controls.Add(imgFC15, 3, 0)
        tlpAlarms15.Location = New Point(235, 393)
        tlpAlarms15.Margin = New Padding(0)
        tlpAlarms15.Name = "tlpAlarms15"
        tlpAlarms15.RowCount = 1
        tlpAlarms15.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms15.Size = New Size(100, 26)
        tlpAlarms15.TabIndex = 68
        ' 
        ' imgA1C15
        ' 
        imgA1C15.Image = Nothing
        imgA1C15.Location = New Point(1, 1)
        imgA1C15.Margin = New Padding(1)
        imgA1C15.Name = "imgA1C15"
        imgA1C15.Size = New Size(24, 24)
        imgA1C15.TabIndex = 39
        imgA1C15.TabStop = False
        ' 
        ' imgA2C15
        ' 
        imgA2C15.Image = Nothing
        imgA2C15.Location = New Point(27, 1)
        imgA2C15.Margin = New Padding(1)
        imgA2C15.Name = "imgA2C15"
        imgA2C15.Size = New Size(23, 24)
        imgA2C15.TabIndex = 40
        imgA2C15.TabStop = False
        ' 
        ' imgA3C15
        ' 
        imgA3C15.Image = Nothing
        imgA3C15.Location = New Point(52, 1)
        imgA3C15.Margin = New Padding(1)
        imgA3C15.Name = "imgA3C15"
        imgA3C15.Size = New Size(23, 24)
        imgA3C15.TabIndex = 41
        imgA3C15.TabStop = False
        ' 
        ' imgFC15
        ' 
        imgFC15.Image = Nothing
        imgFC15.Location = New Point(77, 1)
        imgFC15.Margin = New Padding(1)
        imgFC15.Name = "imgFC15"
        imgFC15.Size = New Size(23, 24)
        imgFC15.TabIndex = 42
        imgFC15.TabStop = False
        ' 
        ' tlpAlarms16
        ' 
        tlpAlarms16.AutoSize = True
        tlpAlarms16.ColumnCount = 4
        tlpAlarms16.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms16.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms16.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms16.ColumnStyles.Add(New ColumnStyle())
        tlpAlarms16.Controls.Add(imgA1C16, 0, 0)
        tlpAlarms16.Controls.Add(imgA2C16, 1, 0)
        tlpAlarms16.Controls.Add(imgA3C16, 2, 0)
        tlpAlarms16.Controls.Add(imgFC16, 3, 0)
        tlpAlarms16.Location = New Point(235, 419)
        tlpAlarms16.Margin = New Padding(0)
        tlpAlarms16.Name = "tlpAlarms16"
        tlpAlarms16.RowCount = 1
        tlpAlarms16.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tlpAlarms16.Size = New Size(100, 26)
        tlpAlarms16.TabIndex = 69
        ' 
        ' imgA1C16
        ' 
        imgA1C16.Image = Nothing
        imgA1C16.Location = New Point(1, 1)
        imgA1C16.Margin = New Padding(1)
        imgA1C16.Name = "imgA1C16"
        imgA1C16.Size = New Size(24, 24)
        imgA1C16.TabIndex = 39
        imgA1C16.TabStop = False
        ' 
        ' imgA2C16
        ' 
        imgA2C16.Image = Nothing
        imgA2C16.Location = New Point(27, 1)
        imgA2C16.Margin = New Padding(1)
        imgA2C16.Name = "imgA2C16"
        imgA2C16.Size = New Size(23, 24)
        imgA2C16.TabIndex = 40
        imgA2C16.TabStop = False
        ' 
        ' imgA3C16
        ' 
        imgA3C16.Image = Nothing
        imgA3C16.Location = New Point(52, 1)
        imgA3C16.Margin = New Padding(1)
        imgA3C16.Name = "imgA3C16"
        imgA3C16.Size = New Size(23, 24)
        imgA3C16.TabIndex = 41
        imgA3C16.TabStop = False
        ' 
        ' imgFC16
        ' 
        imgFC16.Image = Nothing
        imgFC16.Location = New Point(77, 1)
        imgFC16.Margin = New Padding(1)
        imgFC16.Name = "imgFC16"
        imgFC16.Size = New Size(23, 24)
        imgFC16.TabIndex = 42
        imgFC16.TabStop = False
        ' 
        ' tmrRefresh
        ' 
        tmrRefresh.Interval = 2500
        ' 
        ' tmrFlash
        ' 
        tmrFlash.Interval = 500
        ' 
        ' sumGasMonitor
        ' 
        AutoScaleMode = AutoScaleMode.None
        Controls.Add(tlpPage)
        Name = "sumGasMonitor"
        Size = New Size(1136, 600)
        tlpPage.ResumeLayout(False)
        tlpPage.PerformLayout()
        tlpData.ResumeLayout(False)
        tlpData.PerformLayout()
        pnlReadings.ResumeLayout(False)
        pnlReadings.PerformLayout()
        tlpReadings.ResumeLayout(False)
        tlpReadings.PerformLayout()
        CType(imgIn1, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn2, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn3, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn4, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn5, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn6, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn7, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn8, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn9, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn10, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn11, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn12, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn13, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn14, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn15, ComponentModel.ISupportInitialize).EndInit()
        CType(imgIn16, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms2.ResumeLayout(False)
        CType(imgA1C2, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C2, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C2, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC2, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms1.ResumeLayout(False)
        CType(imgA1C1, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C1, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C1, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC1, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms3.ResumeLayout(False)
        CType(imgA1C3, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C3, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C3, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC3, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms4.ResumeLayout(False)
        CType(imgA1C4, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C4, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C4, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC4, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms5.ResumeLayout(False)
        CType(imgA1C5, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C5, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C5, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC5, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms6.ResumeLayout(False)
        CType(imgA1C6, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C6, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C6, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC6, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms7.ResumeLayout(False)
        CType(imgA1C7, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C7, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C7, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC7, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms8.ResumeLayout(False)
        CType(imgA1C8, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C8, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C8, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC8, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms9.ResumeLayout(False)
        CType(imgA1C9, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C9, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C9, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC9, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms10.ResumeLayout(False)
        CType(imgA1C10, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C10, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C10, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC10, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms11.ResumeLayout(False)
        CType(imgA1C11, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C11, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C11, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC11, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms12.ResumeLayout(False)
        CType(imgA1C12, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C12, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C12, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC12, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms13.ResumeLayout(False)
        CType(imgA1C13, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C13, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C13, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC13, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms14.ResumeLayout(False)
        CType(imgA1C14, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C14, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C14, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC14, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms15.ResumeLayout(False)
        CType(imgA1C15, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C15, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C15, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC15, ComponentModel.ISupportInitialize).EndInit()
        tlpAlarms16.ResumeLayout(False)
        CType(imgA1C16, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA2C16, ComponentModel.ISupportInitialize).EndInit()
        CType(imgA3C16, ComponentModel.ISupportInitialize).EndInit()
        CType(imgFC16, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
End Class
