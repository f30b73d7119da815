Imports Renriren.Controls
Imports Renriren.Device

''' <summary>
''' The Service page: the active panel's service date and the button that opens its service dialog.
''' A Vortex shows when it was last serviced, a Gasmaster when its next service is due; a GasMonitor
''' keeps no service dates. A live panel is read first, a virtual one shows what it holds.
''' </summary>
Public Class pgServicing
    Inherits Renriren.Controls.Page

    Private lblTitle As Renriren.Controls.Label
    Private lblService As Renriren.Controls.Label
    Private WithEvents btnService As Renriren.Controls.Button
    Private WithEvents bgwRead As System.ComponentModel.BackgroundWorker

    Public Sub New()
        lblTitle = New Renriren.Controls.Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft}
        lblService = New Renriren.Controls.Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.MiddleLeft}
        btnService = New Renriren.Controls.Button With {.Text = "Service...", .Location = New Point(8, 72), .Size = New Size(120, 32)}
        bgwRead = New System.ComponentModel.BackgroundWorker
        Controls.Add(btnService)
        Controls.Add(lblService)
        Controls.Add(lblTitle)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        Dim dev As Device = ActiveDevice
        lblTitle.Text = If(dev Is Nothing, "", GetFriendlyName(dev.Type) & " " & dev.Serial)
        btnService.Visible = dev IsNot Nothing AndAlso (TypeOf dev Is Vortex OrElse TypeOf dev Is Gasmaster)
        If Not btnService.Visible Then
            lblService.Text = If(dev Is Nothing, "", "This panel keeps no service dates.")
        ElseIf dev.IsVirtual Then
            ShowDate(dev)
        ElseIf Not bgwRead.IsBusy Then
            lblService.Text = "Loading..."
            btnService.Enabled = False
            bgwRead.RunWorkerAsync(dev)
        End If
    End Sub

    ''' <summary>
    ''' Reads the live values the date comes from: the Vortex keeps its last service date with its
    ''' readings, the Gasmaster counts its due date in its configuration from the start of its uptime.
    ''' </summary>
    Private Sub bgwRead_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRead.DoWork
        Dim dev As Device = DirectCast(e.Argument, Device)
        Dim ok As Boolean = dev.GetMainOutput()
        If ok AndAlso TypeOf dev Is Gasmaster Then ok = dev.Configuration.ReadFromDevice()
        e.Result = If(ok, dev, Nothing)
    End Sub

    Private Sub bgwRead_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRead.RunWorkerCompleted
        Dim dev As Device = ActiveDevice
        ' A read for a panel that is no longer the active one is dropped.
        If dev Is Nothing OrElse Not btnService.Visible Then Exit Sub
        btnService.Enabled = True
        If e.Error Is Nothing AndAlso e.Result Is dev Then
            ShowDate(dev)
        Else
            lblService.Text = "The panel could not be read."
        End If
    End Sub

    Private Sub ShowDate(dev As Device)
        If TypeOf dev Is Vortex Then
            Dim last As Date = DirectCast(dev, Vortex).VortexOperational.LastServiceDate
            ' As on the Vortex summary, a date before 2000 or after today is not a real one.
            lblService.Text = "Last serviced: " & If(last < #01/01/2000# Or last > Today, "Unknown", last.ToString("dd/MMM/yyyy"))
        Else
            Dim g As Gasmaster = DirectCast(dev, Gasmaster)
            Dim dtStart As DateTime = DateTime.Now.AddSeconds(-g.GasmasterOperational.UpTime)
            lblService.Text = "Service due: " & dtStart.AddSeconds(g.GasmasterConfiguration.NextServiceDue).ToString("dd/MMM/yyyy")
        End If
    End Sub

    Private Sub btnService_Click(sender As Object, e As EventArgs) Handles btnService.Click
        Dim dev As Device = ActiveDevice
        If TypeOf dev Is Vortex Then
            Using dlg As New dlgVortexService(dev)
                dlg.ShowDialog()
            End Using
        Else
            Using dlg As New dlgGasmasterService(dev)
                dlg.ShowDialog()
            End Using
        End If
        ' The dialogs write the new date to the panel, so it is read again.
        Init()
    End Sub

End Class
