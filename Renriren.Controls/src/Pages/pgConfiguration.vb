''' <summary>
''' Base of the configuration and voting pages. A strip of actions sits above pnlSections, which
''' hosts the device's ConfigPage (ActiveConfigPage, set by the subclass) with scrVertical to scroll
''' it: load a saved setup into the page, save a copy, write to the panel (enabled while the page
''' holds changes), reset the panel and print. Each button calls an Overridable handler (or the
''' page's PrintConfig/ResetDevice); the page's SectionsChanged and ActiveWriteFinished events reach
''' ActiveConfigPage_SectionsChanged and ActiveWrite_Finished.
''' </summary>
Public Class pgConfiguration
    Inherits Page

    Protected WithEvents ActiveConfigPage As ConfigPage
    Protected WithEvents btnLoad As Button
    Protected WithEvents btnSaveCopy As Button
    Protected WithEvents btnSave As Button
    Protected WithEvents btnReset As Button
    Private WithEvents btnPrint As Button
    Protected lblLoad As Label
    Protected lblSaveCopy As Label
    Protected lblSave As Label
    Protected lblReset As Label
    Private ReadOnly lblPrint As Label
    Protected pnlSections As Panel
    Protected scrVertical As ScrollBarEx

    Public Sub New()
        SuspendLayout()
        btnLoad = NewButton("Open")
        lblLoad = NewLabel("LoadSetup")
        btnSaveCopy = NewButton("Copy")
        lblSaveCopy = NewLabel("SaveCopy")
        btnSave = NewButton("Write")
        btnSave.Enabled = False
        lblSave = NewLabel("SaveToPanel")
        btnReset = NewButton("Reset")
        lblReset = NewLabel("ResetPanel")
        btnPrint = NewButton("Print")
        lblPrint = NewLabel("PrintConfiguration")

        Dim strip As New FlowLayoutPanel With {.Name = "pnlActions", .Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(5)}
        For Each pair In {New Control() {btnLoad, lblLoad}, New Control() {btnSaveCopy, lblSaveCopy}, New Control() {btnSave, lblSave},
                          New Control() {btnReset, lblReset}, New Control() {btnPrint, lblPrint}}
            strip.Controls.Add(pair(0))
            strip.Controls.Add(pair(1))
        Next

        pnlSections = New Panel With {.Name = "pnlSections", .Dock = DockStyle.Fill}
        scrVertical = New ScrollBarEx With {.Name = "scrVertical", .Dock = DockStyle.Right}
        ' Print is offered only for a page that prints something of its own: the base ConfigPage.PrintConfig
        ' prints the configuration's text, which only the families whose pages override it write.
        AddHandler pnlSections.ControlAdded, Sub(s, e)
                                                  Dim prints = e.Control.GetType().GetMethod("PrintConfig").DeclaringType IsNot GetType(ConfigPage)
                                                  btnPrint.Visible = prints
                                                  lblPrint.Visible = prints
                                              End Sub

        Controls.Add(pnlSections)
        Controls.Add(scrVertical)
        Controls.Add(strip)
        ResumeLayout(False)
    End Sub

    Private Shared Function NewButton(id As String) As Button
        Return New Button With {.Identifier = id, .Text = LoadText(id), .AutosizeWidthOnText = True, .MinimumAutosizeWidth = 80,
                                .Height = 30, .Margin = New Padding(3, 3, 3, 3)}
    End Function

    Private Shared Function NewLabel(id As String) As Label
        Return New Label With {.Identifier = id, .Text = LoadText(id), .AutoSize = True, .Margin = New Padding(0, 10, 20, 3)}
    End Function

    ''' <summary> Loads a saved setup of the device's type into the page </summary>
    Protected Overridable Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Using dlg As New dlgOpenSetup(Device.Type)
            dlg.Factory = Device.Factory
            If dlg.ShowDialog(AppGlobals.MainForm) = DialogResult.OK AndAlso dlg.Device IsNot Nothing Then
                ActiveConfigPage.LoadConfig(dlg.Device)
            End If
        End Using
    End Sub

    ''' <summary> Saves a copy of the page's configuration to the database or a file </summary>
    Protected Overridable Sub btnSaveCopy_Click(sender As Object, e As EventArgs) Handles btnSaveCopy.Click
        Using dlg As New dlgNewSetup(False)
            dlg.Factory = Device.Factory
            If dlg.ShowDialog(AppGlobals.MainForm) = DialogResult.OK Then
                If dlg.SaveXML Then
                    ActiveConfigPage.WriteCopyToXML(dlg.SetupName)
                Else
                    ActiveConfigPage.WriteCopyToDatabase(dlg.SetupName)
                End If
            End If
        End Using
    End Sub

    ''' <summary> Writes the page's changes to the panel (a virtual device to the database) </summary>
    Protected Overridable Sub btnWriteToSetup_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ActiveConfigPage.WriteToActive()
    End Sub

    ''' <summary> Writing is offered while the page holds changes </summary>
    Protected Overridable Sub ActiveConfigPage_SectionsChanged(sender As Object, e As EventArgs) Handles ActiveConfigPage.SectionsChanged
        btnSave.Enabled = ActiveConfigPage.IsChanged
    End Sub

    ''' <summary> After a write the page shows what the panel now holds </summary>
    Protected Overridable Sub ActiveWrite_Finished(sender As Object, e As EventArgs) Handles ActiveConfigPage.ActiveWriteFinished
        btnSave.Enabled = ActiveConfigPage.IsChanged
    End Sub

    ''' <summary> Resets the panel after the user confirms, then fills the page again </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If ActiveConfigPage Is Nothing Then Return
        If AppGlobals.RenrirenMessageBox(LoadText("ResetPanel") & "?", "Confirm", MessageBoxButtons.YesNo, Nothing, False, "") <> DialogResult.Yes Then Return
        If ActiveConfigPage.ResetDevice() Then ActiveConfigPage.Init()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If ActiveConfigPage IsNot Nothing Then ActiveConfigPage.PrintConfig()
    End Sub

End Class
