''' <summary>
''' Shows and drives up to three input-module panels for a Vortex device, based on
''' NumberOfInputModules in the device's configuration. Init hides the panels above that count and
''' initialises only the fitted ones. CompleteInit and ToDataStructure likewise act only on fitted
''' panels, while LoadConfig passes the device to all three panels. The Vortex property returns the
''' base Device as a Vortex. When Device is Nothing, every step except LoadConfig skips the
''' per-module work.
''' </summary>
Public Class confVortexChannel

    Private ReadOnly Property Vortex As Renriren.Device.Vortex
        Get
            Return Device
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        If (Device IsNot Nothing) Then
            Dim config = Vortex.VortexConfiguration
            If config.NumberOfInputModules >= 1 Then pnlModule1.Init(Me)
            If config.NumberOfInputModules >= 2 Then pnlModule2.Init(Me)
            If config.NumberOfInputModules >= 3 Then pnlModule3.Init(Me)
            ' Visibility is set for all three panels, so a panel left over from a larger
            ' configuration is hidden again; with two modules, panels 1 and 2 are shown and panel
            ' 3 is hidden.
            pnlModule1.Visible = config.NumberOfInputModules >= 1
            pnlModule2.Visible = config.NumberOfInputModules >= 2
            pnlModule3.Visible = config.NumberOfInputModules >= 3
        End If
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        ' No module-count check here, so hidden panels also receive the device.
        pnlModule1.LoadConfig(dev)
        pnlModule2.LoadConfig(dev)
        pnlModule3.LoadConfig(dev)
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Only panels for fitted input modules write back, so unfitted modules leave their settings untouched.
        If (Device IsNot Nothing) Then
            Dim config = Vortex.VortexConfiguration
            If config.NumberOfInputModules >= 1 Then pnlModule1.ToDataStructure()
            If config.NumberOfInputModules >= 2 Then pnlModule2.ToDataStructure()
            If config.NumberOfInputModules >= 3 Then pnlModule3.ToDataStructure()
        End If
    End Sub

    Public Sub CompleteInit()
        If (Device IsNot Nothing) Then
            Dim config = Vortex.VortexConfiguration

            If config.NumberOfInputModules >= 1 Then pnlModule1.CompleteInit()
            If config.NumberOfInputModules >= 2 Then pnlModule2.CompleteInit()
            If config.NumberOfInputModules >= 3 Then pnlModule3.CompleteInit()
        End If
    End Sub
End Class
