Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Net.Mail

''' <summary>
''' What the whole program shares: the active device, the settings, the colour theme, the licence,
''' the main window and the language, with the message box, the output messages and the support log.
''' The settings, licence, language and theme are ready on first use.
''' </summary>
Public NotInheritable Class AppGlobals

    Private Const SupportFrom As String = "panelspro@localhost"
    Private Const SupportTo As String = "support@renriren.example"

    Private Shared ReadOnly LogLock As New Object
    Private Shared _logStarted As Boolean

    Private Sub New()
    End Sub

    Public Shared Property ActiveDevice As Renriren.Device.Device
    Public Shared Property AppSettings As Settings = New Settings()
    Public Shared Property LicenseManager As LicenseManager = New LicenseManager()
    Public Shared Property ActiveLanguage As Language = New Language(AppSettings.Language)
    Public Shared Property ActiveColourTheme As IColourTheme = If(AppSettings.DarkTheme, CType(New DarkTheme(), IColourTheme), New LightTheme())
    Public Shared Property MainForm As frmMain

    Private Shared _userDatabase As UserDatabaseComms

    ''' <summary>
    ''' The user database (setups and saved logs): the main window's, opened on first use, unless set.
    ''' </summary>
    Friend Shared Property UserDatabase As UserDatabaseComms
        Get
            If _userDatabase Is Nothing AndAlso MainForm IsNot Nothing Then _userDatabase = MainForm.OpenUserDatabase()
            Return _userDatabase
        End Get
        Set(value As UserDatabaseComms)
            _userDatabase = value
        End Set
    End Property

    ''' <summary>
    ''' The folder of the support log files.
    ''' </summary>
    Friend Shared ReadOnly Property LogFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Renriren", "PanelsPro", "Logs")

    ''' <summary>
    ''' This run's support log file.
    ''' </summary>
    Friend Shared ReadOnly Property SupportLogPath As String = Path.Combine(LogFolder, "Support_" & Date.Now.ToString("yyyyMMdd_HHmmss") & ".log")

    ''' <summary>
    ''' Shows a message box and returns the button pressed. header "DEFAULT" means the program's
    ''' title. With dontshow the box offers "don't show again": once ticked, the answer given is
    ''' saved under dontshowID and returned from then on without showing the box (until the user
    ''' resets those answers in the settings).
    ''' </summary>
    Public Shared Function RenrirenMessageBox(text As String, header As String, type As MessageBoxButtons, img As Image, dontshow As Boolean, dontshowID As String) As DialogResult
        Return RenrirenMessageBox(MainForm, text, header, type, img, dontshow, dontshowID)
    End Function

    Public Shared Function RenrirenMessageBox(parent As IWin32Window, text As String, header As String, type As MessageBoxButtons, img As Image, dontshow As Boolean, dontshowID As String) As DialogResult
        Dim remember = dontshow AndAlso Not String.IsNullOrEmpty(dontshowID)
        If remember Then
            Dim saved = AppSettings.GetDontShow(dontshowID)
            If saved IsNot Nothing Then Return CType([Enum].Parse(GetType(DialogResult), saved), DialogResult)
        End If
        If header Is Nothing OrElse header = "DEFAULT" Then header = If(MainForm IsNot Nothing, MainForm.Text, Application.ProductName)
        Using box As New MessageDialog(text, header, type, img, remember)
            Dim ctrl = TryCast(parent, Control)
            Dim result = If(parent Is Nothing OrElse (ctrl IsNot Nothing AndAlso Not ctrl.Visible), box.ShowDialog(), box.ShowDialog(parent))
            If remember AndAlso box.DontShowAgain Then AppSettings.SetDontShow(dontshowID, result.ToString())
            Return result
        End Using
    End Function

    Public Shared Sub DoEvents()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Writes a line to the main window's message area and to the support log. With loadStr, str is
    ''' a language id whose text is written.
    ''' </summary>
    Public Shared Sub OutMsg(str As String, loadStr As Boolean)
        Dim text = If(loadStr AndAlso ActiveLanguage IsNot Nothing, ActiveLanguage.LoadString(str), str)
        Dim line = Date.Now.ToString("HH:mm:ss") & "  " & text
        WriteSupportLog(line)
        If MainForm IsNot Nothing Then MainForm.AddOutput(line)
    End Sub

    ''' <summary>
    ''' Appends a line to this run's support log; the first line also drops the oldest log files
    ''' beyond the number the settings allow.
    ''' </summary>
    Private Shared Sub WriteSupportLog(line As String)
        SyncLock LogLock
            Directory.CreateDirectory(LogFolder)
            If Not _logStarted Then
                _logStarted = True
                Dim old = Directory.GetFiles(LogFolder, "Support_*.log").OrderByDescending(Function(f) f).Skip(Math.Max(0, AppSettings.MaxLogFiles - 1))
                For Each f In old
                    File.Delete(f)
                Next
            End If
            File.AppendAllText(SupportLogPath, Date.Now.ToString("yyyy-MM-dd ") & line & Environment.NewLine)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Mails this run's support log to the support team through the SMTP settings of the program's
    ''' configuration file. afterError marks it as the report of an error the program could not handle.
    ''' </summary>
    Public Shared Sub SendSupportLogEmail(afterError As Boolean)
        Using msg As New MailMessage(SupportFrom, SupportTo)
            msg.Subject = Application.ProductName & If(afterError, " error report", " support log")
            msg.Body = Application.ProductName & " " & Application.ProductVersion & Environment.NewLine &
                       Environment.OSVersion.ToString() & Environment.NewLine &
                       If(afterError, "The program closed after an error it could not handle.", "Support log requested.")
            Dim log As Byte() = {}
            SyncLock LogLock
                If File.Exists(SupportLogPath) Then log = File.ReadAllBytes(SupportLogPath)
            End SyncLock
            msg.Attachments.Add(New Attachment(New MemoryStream(log), Path.GetFileName(SupportLogPath), "text/plain"))
            Using client As New SmtpClient()
                ' Mono's client takes no delivery method or pickup folder from the configuration file, so they are set from it here.
                Dim config = TryCast(Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), Net.Configuration.SmtpSection)
                If config IsNot Nothing AndAlso config.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory Then
                    client.DeliveryMethod = config.DeliveryMethod
                    client.PickupDirectoryLocation = config.SpecifiedPickupDirectory.PickupDirectoryLocation
                End If
                ' A pickup folder (mail written as files) must exist before the message goes in.
                If Not String.IsNullOrEmpty(client.PickupDirectoryLocation) Then Directory.CreateDirectory(client.PickupDirectoryLocation)
                client.Send(msg)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Locks (True) or frees the main window's menu and side bar while a long job runs.
    ''' </summary>
    Public Shared Sub SetUILock(b As Boolean)
        If MainForm IsNot Nothing Then MainForm.SetUILock(b)
    End Sub

    ''' <summary>
    ''' A gradient brush over area in the theme colours of a button look, at the given angle and alpha.
    ''' </summary>
    Public Shared Function GenerateGradientBackground(area As Rectangle, type As ButtonStyleType, angle As Single, alpha As Integer) As Brush
        Dim theme = If(ActiveColourTheme, New LightTheme())
        Dim a, b As Color
        Select Case type
            Case ButtonStyleType.Highlight
                a = theme.Primary.Brighten(1.5F) : b = theme.Primary.Brighten(1.2F)
            Case ButtonStyleType.Pressed
                a = theme.Primary.Brighten(0.8F) : b = theme.Primary.Brighten(0.6F)
            Case ButtonStyleType.Disabled
                a = theme.Disabled.Brighten(1.1F) : b = theme.Disabled
            Case ButtonStyleType.Label
                a = theme.BackGround : b = theme.BackGround.Brighten(0.95F)
            Case ButtonStyleType.Border
                a = theme.Border : b = theme.Border.Brighten(0.8F)
            Case Else
                a = theme.Primary.Brighten(1.2F) : b = theme.Primary
        End Select
        If area.Width <= 0 OrElse area.Height <= 0 Then area = New Rectangle(area.Location, New Size(Math.Max(1, area.Width), Math.Max(1, area.Height)))
        Return New LinearGradientBrush(area, Color.FromArgb(alpha, a), Color.FromArgb(alpha, b), angle)
    End Function

End Class
