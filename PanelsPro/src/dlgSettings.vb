' Shows the shared AppSettings values in this form's controls when it loads. Browse buttons fill
' in the log folder and the logo image. On OK it checks both paths, writes the control values back
' into AppSettings, saves them and reapplies the display language; Cancel only closes. Multi-line
' report text is stored with bare line feeds and shown with the platform newline, so Load and OK
' convert it in opposite directions.
Imports Renriren.Controls.AppGlobalsModule
Imports System.IO

Public Class dlgSettings

    Private Sub dlgSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fails before any control is touched if the shared settings object has not been created.
        If AppSettings Is Nothing Then Throw New NullReferenceException

        'Initialise references to labels and buttons etc.: NB MUST be called here, NOT in InitComponent
        InitStrings()

        InitLicensing(chkKeepAlive)

        'Populate language collection
        cmbLanguage.Items.Clear()
        ' Replaces the list InitStrings built from the Languages folder, so the names returned by
        ' GetLanguages are the ones offered.
        For Each lang As String In Renriren.Controls.Language.GetLanguages
            cmbLanguage.Items.Add(lang)
        Next

        'Simple scanning settings
        chkScanOnStartup.Checked = AppSettings.ScanOnStartup
        chkStopScan.Checked = AppSettings.StopScanOnFirst

        'Other settings
        txtOutput.Text = AppSettings.AutoSaveLogsFolder
        cmbLanguage.Text = AppSettings.Language
        chkAutoFirst.Checked = AppSettings.AutoAcceptFirst
        chkDisableTransitions.Checked = AppSettings.DisableTransitions

        chkKeepAlive.Checked = AppSettings.KeepAlive
        ' Both radio buttons come from one flag, so exactly one of them starts checked.
        radCelsius.Checked = Not AppSettings.TemperatureFahrenheit
        radFahrenheit.Checked = AppSettings.TemperatureFahrenheit
        nudMaxLogs.Value = AppSettings.MaxLogFiles
        ' Index 0 is Light and 1 is Dark, matching the order InitStrings adds them; btnOK maps
        ' back with SelectedIndex = 1.
        cmbTheme.SelectedIndex = If(AppSettings.DarkTheme, 1, 0)
        chkUpdate.Checked = AppSettings.CheckForUpdates

        'Reports
        txtCompany.Text = AppSettings.CompanyName
        txtAddress.Text = AppSettings.CompanyAddress
        txtPhone.Text = AppSettings.CompanyPhone
        txtEmail.Text = AppSettings.CompanyEmail
        txtWebsite.Text = AppSettings.CompanyWebsite
        txtLogo.Text = AppSettings.CompanyLogoPath
        txtConformity.Text = AppSettings.CompanyConformity

        ' Stored text separates lines with char 10 alone, while a Windows TextBox breaks lines on
        ' CR+LF, so "Street\nTown" is shown as "Street\r\nTown".
        txtAddress.Text = txtAddress.Text.Replace(Convert.ToChar(10), Environment.NewLine)
        txtConformity.Text = txtConformity.Text.Replace(Convert.ToChar(10), Environment.NewLine)

        ' Always starts unchecked, so the reset happens only if the user ticks it in this session.
        chkDontShow.Checked = False

        Image = DarkImage(My.Resources.ic_settings_applications_black_18dp_small)

    End Sub

    Overrides Sub InitStrings()
        MyBase.InitStrings()

        'Populate theme collection
        cmbTheme.Items.Clear()
        cmbTheme.Items.Add(LoadStr("Light"))
        cmbTheme.Items.Add(LoadStr("Dark"))

        'Initialise ComboBox
        cmbLanguage.Items.Clear()
        Dim rootPath As String = System.IO.Path.Combine(Application.StartupPath, "Languages")
        Dim dirInfo As New System.IO.DirectoryInfo(rootPath)
        For Each fi As FileInfo In dirInfo.GetFiles("*.xml")
            cmbLanguage.Items.Add(fi.Name.Replace(".xml", ""))
        Next

    End Sub

    Private Sub btnOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutput.Click
        ' Cancelling the folder dialog leaves the current path as it was.
        If dlgFolder.ShowDialog = Windows.Forms.DialogResult.OK Then txtOutput.Text = dlgFolder.SelectedPath
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click

        'Validity checking
        If Not Directory.Exists(txtOutput.Text) Then
            ' Tab 0 holds the output folder; Exit Sub returns before any setting is written.
            RenrirenMessageBox(Me, "The selected output folder does not exist.", "Information", MessageBoxButtons.OK, Nothing, False, "")
            tcSettings.SelectedIndex = 0
            txtOutput.Focus()
            Exit Sub
        End If

        ' An empty logo path is accepted; only a non-empty path to a missing file is rejected, and
        ' tab 3 is shown.
        If txtLogo.Text <> "" AndAlso Not File.Exists(txtLogo.Text) Then
            RenrirenMessageBox(Me, "The selected image file does not exist.", "Information", MessageBoxButtons.OK, Nothing, False, "")
            tcSettings.SelectedIndex = 3
            txtLogo.Focus()
            Exit Sub
        End If

        'Simple scan settings
        AppSettings.ScanOnStartup = chkScanOnStartup.Checked
        AppSettings.StopScanOnFirst = chkStopScan.Checked

        'Standard settings
        AppSettings.AutoSaveLogsFolder = txtOutput.Text
        AppSettings.Language = cmbLanguage.Text
        AppSettings.AutoAcceptFirst = chkAutoFirst.Checked
        AppSettings.DisableTransitions = chkDisableTransitions.Checked
        AppSettings.CheckForUpdates = chkUpdate.Checked

        AppSettings.KeepAlive = chkKeepAlive.Checked
        AppSettings.TemperatureFahrenheit = radFahrenheit.Checked
        ' The NumericUpDown holds a Decimal, which CInt turns into the integer the setting needs.
        AppSettings.MaxLogFiles = CInt(nudMaxLogs.Value)
        AppSettings.DarkTheme = cmbTheme.SelectedIndex = 1

        'Reports
        AppSettings.CompanyName = txtCompany.Text
        ' Turns CR+LF back into a bare line feed so the stored form is what Load expects.
        AppSettings.CompanyAddress = txtAddress.Text.Replace(Environment.NewLine, Convert.ToChar(10))
        AppSettings.CompanyPhone = txtPhone.Text
        AppSettings.CompanyEmail = txtEmail.Text
        AppSettings.CompanyWebsite = txtWebsite.Text
        AppSettings.CompanyLogoPath = txtLogo.Text
        AppSettings.CompanyConformity = txtConformity.Text.Replace(Environment.NewLine, Convert.ToChar(10))

        AppSettings.SaveSettings()

        ' ResetDontShow runs only when the box is ticked.
        If chkDontShow.Checked Then AppSettings.ResetDontShow()

        'Change display language if required
        SetLanguage(AppSettings.Language)

        ' Reached only after both path checks pass and the settings have been saved.
        Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnLogo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogo.Click
        dlgOpen.DefaultExt = "jpg"
        ' The text before the bar is the localized label shown in the dialog; the patterns after
        ' it do the filtering.
        dlgOpen.Filter = LoadStr("Filter_Images") & " (*.jpg, *.png, *.bmp)|*.jpg;*.png;*.bmp"
        If dlgOpen.ShowDialog = DialogResult.OK Then txtLogo.Text = dlgOpen.FileName
    End Sub

End Class
