''' <summary>
''' A device's configuration page: the host of its ConfigSections. TryInit fills a section from the
''' device; an edit in any section raises SectionsChanged (the page's IsChanged then tells whether
''' there is something to write); WriteToActive writes the changed sections to the device (a
''' virtual device to the database) and raises ActiveWriteFinished. Subclasses override the writes
''' for their family and assign Progress and Sections as they write.
''' </summary>
Public Class ConfigPage
    Inherits Page

    ''' <summary> The progress dialog of the running write </summary>
    Protected Progress As dlgProgress
    ''' <summary> The section IDs being written </summary>
    Protected Sections As List(Of Integer)

    Private DrawingControl As Control
    Private ReadOnly FailedSections As New HashSet(Of ConfigSection)

    ''' <summary> Raised when a section was edited or the changed state must be checked again </summary>
    Public Event SectionsChanged As EventHandler
    ''' <summary> Raised when a write to the device has finished </summary>
    Public Event ActiveWriteFinished As EventHandler

    ''' <summary> True when a visible section holds changes not yet written </summary>
    Public Overridable ReadOnly Property IsChanged As Boolean
        Get
            For Each s In GetSections(Me)
                If s.Visible AndAlso s.IsChanged Then Return True
            Next
            Return False
        End Get
    End Property

    ''' <summary> Shows the settings of another device's saved setup in every section </summary>
    Public Overridable Sub LoadConfig(dev As Renriren.Device.Device)
        For Each s In GetSections(Me)
            s.LoadConfig(dev)
        Next
        ChildSectionsChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Writes the changed, visible sections into the device and the device's configuration to the
    ''' panel (a virtual device's to the database). True when written.
    ''' </summary>
    Public Overridable Function WriteToActive() As Boolean
        Sections = New List(Of Integer)
        For Each s In GetSections(Me)
            If s.IsChanged AndAlso s.Visible Then
                s.TryToDataStructure()
                If Not Sections.Contains(s.SectionID) Then Sections.Add(s.SectionID)
            End If
        Next
        Dim ok As Boolean
        If Device.IsVirtual Then
            ok = Device.Configuration.WriteToDatabase(False)
        Else
            ok = Device.Configuration.WriteToDevice(Sections, Nothing)
        End If
        IndicateActiveWriteFinished()
        Return ok
    End Function

    ''' <summary>
    ''' Saves a copy of the configuration under name in the user database. Making the copy needs the
    ''' device's own type, so a page that offers copies overrides this; the base saves none.
    ''' </summary>
    Public Overridable Function WriteCopyToDatabase(name As String) As Boolean
        Return False
    End Function

    ''' <summary> Writes every section into the device and the configuration to the XML file name </summary>
    Public Overridable Function WriteCopyToXML(name As String) As Boolean
        For Each s In GetSections(Me)
            s.TryToDataStructure()
        Next
        Return Device.Configuration.WriteToXML(name)
    End Function

    ''' <summary> Shows the configuration as text, ready to print </summary>
    Public Overridable Function PrintConfig() As Boolean
        Using dlg As New dlgPrintDevice(Device.Configuration.WriteToText())
            dlg.ShowDialog(AppGlobals.MainForm)
        End Using
        Return True
    End Function

    ''' <summary> Resets the panel; only families that support it override this </summary>
    Public Overridable Function ResetDevice() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Gives section the page's device and fills it; a section that fails is reported and disabled
    ''' instead of stopping the page.
    ''' </summary>
    Protected Sub TryInit(section As ConfigSection)
        Try
            section.Device = Device
            section.Init()
            section.IsChanged = False
            If FailedSections.Remove(section) Then section.Enabled = True
        Catch ex As Exception
            FailedSections.Add(section)
            section.Enabled = False
            AppGlobals.OutMsg(section.Text & ": " & ex.Message, False)
        End Try
    End Sub

    ''' <summary> Has the pages' owner check the changed state again (after a load or write) </summary>
    Protected Sub ForceChangedCheck()
        RaiseEvent SectionsChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary> Tells the owner that a write to the device has finished </summary>
    Protected Sub IndicateActiveWriteFinished()
        RaiseEvent ActiveWriteFinished(Me, EventArgs.Empty)
    End Sub

    ''' <summary> A section (or other child) changed: passed on to the owner </summary>
    Protected Sub ChildSectionsChanged(sender As Object, e As EventArgs)
        RaiseEvent SectionsChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Stops ctrl (the page when Nothing) laying itself out until ResumeDrawing, so a reload of
    ''' many sections lays out and draws once.
    ''' </summary>
    Public Sub SuspendDrawing(Optional ctrl As Control = Nothing)
        If DrawingControl IsNot Nothing Then Return
        DrawingControl = If(ctrl, Me)
        DrawingControl.SuspendLayout()
    End Sub

    ''' <summary> Lays out and redraws what SuspendDrawing stopped (the page if nothing was) </summary>
    Public Sub ResumeDrawing()
        If DrawingControl IsNot Nothing Then
            DrawingControl.ResumeLayout(True)
            DrawingControl.Invalidate(True)
            DrawingControl = Nothing
        Else
            PerformLayout()
            Invalidate(True)
        End If
    End Sub

#Region "Sections"
    Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
        MyBase.OnControlAdded(e)
        Hook(e.Control)
    End Sub

    ''' <summary> Listens to the sections in ctrl (or ctrl itself), now and when added later </summary>
    Private Sub Hook(ctrl As Control)
        If TypeOf ctrl Is ConfigSection Then
            RemoveHandler DirectCast(ctrl, ConfigSection).SectionChanged, AddressOf ChildSectionsChanged
            AddHandler DirectCast(ctrl, ConfigSection).SectionChanged, AddressOf ChildSectionsChanged
            Return
        End If
        RemoveHandler ctrl.ControlAdded, AddressOf Inner_ControlAdded
        AddHandler ctrl.ControlAdded, AddressOf Inner_ControlAdded
        For Each c As Control In ctrl.Controls
            Hook(c)
        Next
    End Sub

    Private Sub Inner_ControlAdded(sender As Object, e As ControlEventArgs)
        Hook(e.Control)
    End Sub

    ''' <summary> The sections inside parent, outermost only </summary>
    Private Shared Iterator Function GetSections(parent As Control) As IEnumerable(Of ConfigSection)
        For Each c As Control In parent.Controls
            If TypeOf c Is ConfigSection Then
                Yield DirectCast(c, ConfigSection)
            Else
                For Each s In GetSections(c)
                    Yield s
                Next
            End If
        Next
    End Function
#End Region

End Class
