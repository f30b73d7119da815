Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The Settings dialog's OK and the support log mailed after an error, as PanelsPro runs them.
''' </summary>
<Collection("AppGlobals")>
Public Class SettingsAndSupportLogTests
    Implements IDisposable

    Private ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "pps-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(WorkDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(WorkDir, True)
    End Sub

    <Fact>
    Public Sub SettingsDialogOkSavesWhatTheNextStartReadsBack()
        Dim file = Path.Combine(WorkDir, "Settings.xml")
        Dim saved = Renriren.Controls.AppGlobals.AppSettings
        Try
            Renriren.Controls.AppGlobals.AppSettings = New Renriren.Controls.Settings(file)
            Renriren.Controls.AppGlobals.AppSettings.SaveSetting("DontShow", "TimeCheck", "No")
            Using dlg As New PanelsPro.dlgSettings
                ' The user's edits. (Its Load, which fills the boxes, lists the Languages folder next to
                ' the running program: under dotnet test that is the test host's folder, which has none.)
                Dim find = Function(name As String) dlg.Controls.Find(name, True)(0)
                DirectCast(find("cmbLanguage"), ComboBox).Items.Add("English")
                find("cmbLanguage").Text = "English"
                find("txtCompany").Text = "Acme Gas Ltd"
                find("txtAddress").Text = "1 High St" & Environment.NewLine & "Town"
                find("txtOutput").Text = WorkDir
                DirectCast(find("chkStopScan"), CheckBox).Checked = True
                DirectCast(find("chkDontShow"), CheckBox).Checked = True
                GetType(PanelsPro.dlgSettings).GetMethod("btnOK_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, {find("btnOK"), EventArgs.Empty})
            End Using

            ' What the program reads at its next start.
            Dim back As New Renriren.Controls.Settings(file)
            Assert.Equal("Acme Gas Ltd", back.CompanyName)
            Assert.Equal("1 High St" & Convert.ToChar(10) & "Town", back.CompanyAddress)
            Assert.Equal(WorkDir, back.AutoSaveLogsFolder)
            Assert.True(back.StopScanOnFirst)
            Assert.Equal("English", back.Language)
            ' "Show again" forgot the answers given with "don't show again".
            Assert.DoesNotContain("DontShow", IO.File.ReadAllText(file))
        Finally
            Renriren.Controls.AppGlobals.AppSettings = saved
        End Try
    End Sub

    ''' <summary> Runs in a domain configured by PanelsPro's own configuration file </summary>
    Private Shared Sub LogAndSend()
        Renriren.Controls.AppGlobals.OutMsg(CStr(AppDomain.CurrentDomain.GetData("line")), False)
        Renriren.Controls.AppGlobals.SendSupportLogEmail(True)
    End Sub

    <Fact>
    Public Sub SupportLogIsMailedToThePickupFolderWithTheLogAttached()
        Dim line = "support log line " & Guid.NewGuid().ToString("N")
        Dim here = AppDomain.CurrentDomain.BaseDirectory
        Dim config = Path.Combine(here, "PanelsPro.exe.config")
        Dim pickup = XDocument.Load(config).Descendants("specifiedPickupDirectory").Single().Attribute("pickupDirectoryLocation").Value
        Dim started = Date.Now.AddSeconds(-1)

        Dim domain = AppDomain.CreateDomain("PanelsPro", Nothing, New AppDomainSetup With {.ApplicationBase = here, .ConfigurationFile = config})
        Try
            domain.SetData("line", line)
            domain.DoCallBack(AddressOf LogAndSend)
        Finally
            AppDomain.Unload(domain)
        End Try

        ' The newest mail whose attachment is this run's log.
        Dim mail = New DirectoryInfo(pickup).GetFiles("*.eml").Where(Function(f) f.LastWriteTime >= started).
            Select(Function(f) New With {f, .Log = Attachment(File.ReadAllText(f.FullName))}).Single(Function(m) m.Log.Contains(line))
        Dim text = File.ReadAllText(mail.f.FullName)
        mail.f.Delete()
        Assert.Contains("Subject: ", text)
        Assert.Contains("error report", text)
        Assert.Matches("filename=""?Support_\d{8}_\d{6}\.log", text)
    End Sub

    ''' <summary> The decoded text of the (base64) attachment of a mail file </summary>
    Private Shared Function Attachment(mail As String) As String
        Dim lines = mail.Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Dim start = Array.FindIndex(lines, Function(l) l.StartsWith("content-disposition: attachment", StringComparison.OrdinalIgnoreCase))
        If start < 0 Then Return ""
        Dim body = lines.Skip(start).SkipWhile(Function(l) l <> "").Skip(1).TakeWhile(Function(l) Not l.StartsWith("--") AndAlso l <> "")
        Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(String.Concat(body)))
    End Function

End Class
