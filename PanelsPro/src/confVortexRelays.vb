''' <summary>
''' Manages four relay-module panels for a Vortex device, with indexes 1 to 4 mapped to modRelay1 to
''' modRelay4 through the modRelay property. Init shows the panels up to NumberOfOutputModules and
''' initialises each shown panel with its index. LoadConfig and ToDataStructure run on all four
''' panels.
''' </summary>
Public Class confVortexRelays
    Private ReadOnly Property modRelay(idx As Integer) As OctaRelayConfig
        Get
            Select Case idx
                Case 1
                    Return modRelay1
                Case 2
                    Return modRelay2
                Case 3
                    Return modRelay3
                Case 4
                    Return modRelay4
            End Select

            ' Any index outside 1 to 4 returns Nothing, so a member call on the result would fail.
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property Vortex As Renriren.Device.Vortex
        Get
            Return Device
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()

        If Vortex IsNot Nothing Then
            For i = 1 To 4
                ' With two output modules, i = 1 and 2 are shown and initialised, while 3 and 4
                ' are hidden.
                Dim isVisible = (Vortex.VortexConfiguration.NumberOfOutputModules >= i)
                modRelay(i).Visible = isVisible
                If isVisible Then modRelay(i).Init(i, Me)
            Next
        End If
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        For i = 1 To 4
            modRelay(i).LoadConfig(dev)
        Next
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Unlike Init, this writes back from all four panels, including hidden ones.
        For i = 1 To 4
            modRelay(i).ToDataStructure()
        Next
    End Sub

End Class
