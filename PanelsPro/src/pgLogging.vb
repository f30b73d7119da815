Imports Renriren.Controls
Imports Renriren.Device

''' <summary>
''' The Event Logging page. It is one page for every panel: each time it is shown it takes the
''' active panel, and the base hosts that panel family's logging page, made here.
''' </summary>
Public Class pgLogging
    Inherits Renriren.Controls.pgLogging

    Public Overrides Sub Init()
        SetDevice(Renriren.Controls.AppGlobals.ActiveDevice)
        MyBase.Init()
    End Sub

    ''' <summary>
    ''' The family's logging page, reporting to this page; Nothing for no device.
    ''' </summary>
    Protected Overrides Function CreateDevicePage(dev As Device) As Page
        If dev Is Nothing Then Return Nothing
        Select Case dev.Type
            Case DeviceType.GasMonitor
                Return New pgGasMonitorLogging With {.Logging = Me}
            Case DeviceType.Vortex
                Return New pgVortexLogging With {.Logging = Me}
            Case DeviceType.GasmasterII, DeviceType.GasmasterIII
                Return New pgGasmasterLogging With {.Logging = Me}
            Case Else
                ' Any device type not listed fails here, as on the configuration page.
                Throw New NotImplementedException
        End Select
    End Function

End Class
