Imports Renriren.Controls
Imports Renriren.Device

''' <summary>
''' The Summary page of one panel. It hosts the summary page of the panel's family: sumVortex,
''' sumGasmaster, or for a GasMonitor sumGasMonitor, or its card mimic while Mimic is ticked. The
''' hosted page gets the same Init, Deinit and SetDevice calls as this page.
''' </summary>
Public Class pgSummary
    Inherits Renriren.Controls.Page

    Private WithEvents chkMimic As Renriren.Controls.CheckBox
    Private pnlHost As System.Windows.Forms.Panel
    Private Shown As Boolean = False

    ''' <summary>
    ''' The hosted family page; Nothing until a device is set.
    ''' </summary>
    Public ReadOnly Property Summary As Renriren.Controls.Page

    Public Sub New()
        chkMimic = New Renriren.Controls.CheckBox With {.Text = "Mimic", .Dock = DockStyle.Top, .Visible = False}
        pnlHost = New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill}
        Controls.Add(pnlHost)
        Controls.Add(chkMimic)
    End Sub

    Public Overrides Sub SetDevice(dev As Device)
        MyBase.SetDevice(dev)
        chkMimic.Visible = dev IsNot Nothing AndAlso dev.Type = DeviceType.GasMonitor
        PickSummary()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        Shown = True
        If Summary IsNot Nothing Then Summary.Init()
    End Sub

    Public Overrides Sub Deinit()
        If Summary IsNot Nothing Then Summary.Deinit()
        Shown = False
        MyBase.Deinit()
    End Sub

    Private Sub chkMimic_CheckedChanged(sender As Object, e As EventArgs) Handles chkMimic.CheckedChanged
        PickSummary()
    End Sub

    ''' <summary>
    ''' Makes the family page the device needs unless it is already hosted, and passes the device on.
    ''' A page that is replaced while shown is deinitialised and the new one initialised.
    ''' </summary>
    Private Sub PickSummary()
        If Device Is Nothing Then Exit Sub
        Dim wanted As Type
        Select Case Device.Type
            Case DeviceType.GasMonitor
                wanted = If(chkMimic.Checked, GetType(sumGasMonitor_Mimic), GetType(sumGasMonitor))
            Case DeviceType.Vortex
                wanted = GetType(sumVortex)
            Case DeviceType.GasmasterII, DeviceType.GasmasterIII
                wanted = GetType(sumGasmaster)
            Case Else
                ' Any device type not listed fails here, as on the configuration page.
                Throw New NotImplementedException
        End Select

        If Summary Is Nothing OrElse Summary.GetType IsNot wanted Then
            If Summary IsNot Nothing Then
                If Shown Then Summary.Deinit()
                pnlHost.Controls.Remove(Summary)
                Summary.Dispose()
            End If
            _Summary = DirectCast(Activator.CreateInstance(wanted), Renriren.Controls.Page)
            _Summary.Dock = DockStyle.Fill
            _Summary.SetDevice(Device)
            pnlHost.Controls.Add(_Summary)
            If Shown Then _Summary.Init()
        Else
            Summary.SetDevice(Device)
        End If
    End Sub

End Class
