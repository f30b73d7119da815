' Loads and saves Gasmaster configuration for a page made of a channel section and a system
' section, doing device and database work on background workers. Init disables the page and starts
' bgwInit, which reads from the database for a virtual device and from the hardware otherwise.
' When that finishes, both sections are filled and the page is enabled again. WriteToActive copies
' changed, visible sections into the data and collects their IDs in the shared Sections list.
' bgwWrite uses that list to choose what to send while a modal progress dialog is shown, and then
' the page reloads. The copy methods send the edits to another device record or to an XML file
' instead.
Imports System.Threading
Imports System.ComponentModel
Imports Renriren.Controls
Imports Renriren.Device

Public Class pgGasmasterConfiguration
    Inherits ConfigPage
    Private ReadOnly Property GM As Gasmaster
        Get
            Return DirectCast(Device, Gasmaster)
        End Get
    End Property

    Public Overrides Sub Init()
        Enabled = False

        InitStrings()
        MyBase.Init()

        Channels.SectionID = Gasmaster.ConfigurationData.SectionID.Channels
        Sys.SectionID = Gasmaster.ConfigurationData.SectionID.System

        ' RunWorkerAsync throws if the worker is still running, so a load that is already in
        ' progress is left to finish.
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()
    End Sub

    Private Sub bgwInit_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwInit.DoWork
        ' A thread's name can be set only once and pooled threads are reused, so a thread is named
        ' only if it has no name yet.
        If Thread.CurrentThread.Name = vbNullString Then Thread.CurrentThread.Name = Name & " [Init]"

        If Device.IsVirtual Then
            e.Result = GM.Configuration.ReadFromDatabase
        Else
            e.Result = GM.Configuration.ReadFromDevice
        End If
    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        ' Drawing stays suspended until both sections are filled. The ResumeDrawing call below
        ' pairs with this one.
        SuspendDrawing(Nothing)

        TryInit(Channels)
        TryInit(Sys)

        ' The channel section calls ResumeDrawing on this page after a sensor type changes.
        Channels.Page = Me

        Enabled = True
        ForceChangedCheck()
        ResumeDrawing()
    End Sub

    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress
        Enabled = False

        Sections = New List(Of Integer)
        For Each c In Controls
            If TypeOf c Is ConfigSection Then
                Dim Section = DirectCast(c, ConfigSection)
                If Section IsNot Nothing AndAlso Section.IsChanged And Section.Visible Then
                    Section.TryToDataStructure()
                    ' Several sections may share one section ID, so each ID is listed only once.
                    If Not Sections.Contains(Section.SectionID) Then _
                                     Sections.Add(Section.SectionID)
                End If
            End If
        Next

        'additional sections that are double ups for the same section ID
        If Sys.ProdChanged Then Sections.Add(Gasmaster.ConfigurationData.SectionID.Product)

        'handle special cases
        If Sys.LanguageChanged Then
            Sections.Add(Gasmaster.ConfigurationData.SectionID.Language)
            Device.Language = Sys.GetLanguage
            'store selection if not English
            If Not Device.Language.Name.Contains("English") Then GM.GasmasterConfiguration.SelectedLanguage = 1
        End If

        Progress.InitProgress(Sections.Count, LoadStr("WritingToDevice"))
        bgwWrite.RunWorkerAsync()
        ' ShowDialog blocks until the progress dialog closes, so the reload below starts only
        ' after writing has ended.
        Progress.ShowDialog()

        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()
        Return True
    End Function

    Public Overrides Function PrintConfig() As Boolean
        Dim doc = Device.Configuration.WriteToDocument()

        Using p As New dlgPrintDocument(doc)
            p.ShowDialog(MainForm)
        End Using

        Return True
    End Function

    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean
        Dim GMCopy = New DeviceFactory().GetDevice(Of Gasmaster)(name, Device)

        For Each c As Control In Controls
            If TypeOf c Is ConfigSection Then
                Dim cs = DirectCast(c, ConfigSection)
                ' Each section is pointed at the copy only long enough to write its controls into
                ' it, and is then pointed back at the page's own device.
                cs.Device = GMCopy
                cs.TryToDataStructure()
                cs.Device = Device
            End If
        Next

        Return GMCopy.Configuration.WriteToDatabase(False)
    End Function

    Public Overrides Function WriteCopyToXML(name As String) As Boolean
        For Each c As Control In Controls
            ' Unlike the database copy, this writes the edits into the page's own device
            ' configuration before exporting it.
            If TypeOf c Is ConfigSection Then DirectCast(c, ConfigSection).TryToDataStructure()
        Next

        Return Device.Configuration.WriteToXML(name)
    End Function

    Public Overrides Sub LoadConfig(dev As Device)
        Sys.LoadConfig(dev)
        Channels.LoadConfig(dev)
    End Sub

    Private Sub bgwWrite_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwWrite.DoWork
        e.Result = False

        If Device.IsVirtual Then
            If Not Device.Configuration.WriteToDatabase(False) Then Return
        Else
            'device - write language if changed
            If Sections.Contains(Gasmaster.ConfigurationData.SectionID.Language) AndAlso Not Device.Language.WriteToDevice(Nothing, Nothing) Then Return
            If Sections.Contains(Gasmaster.ConfigurationData.SectionID.OEM) AndAlso Not GM.OEMLanguage.WriteToDevice(Nothing, Nothing) Then Return

            If Not Device.Configuration.WriteToDevice(Sections, bgwWrite) Then Return
        End If

        e.Result = True
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        Dim result As String = ""
        ' Result is read only when Error is Nothing, because reading it after the worker threw
        ' raises an exception.
        Dim ok As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)
        If ok Then result = "Completed" Else result = "Failed"
        Progress.SetResult(result, ok)
    End Sub
End Class
