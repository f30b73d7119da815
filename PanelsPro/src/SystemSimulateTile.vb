' Holds sounder and fault check boxes whose ticked states are read through read-only properties.
' Toggling either box raises Changed, so a listener can read both states again. The three location
' points and ModelItem are stored here for callers to use.
Imports System.Windows.Forms
Imports Renriren.Controls
Imports Renriren.Device

Public Class SystemSimulateTile
    Public Event Changed As EventHandler
    Public Property WorkingLocation As Point
    Public Property SourceLocation As Point
    Public Property TargetLocation As Point

    Public ReadOnly Property Sounder As Boolean
        Get
            Return chkSounder.Checked
        End Get
    End Property
    Public ReadOnly Property Fault As Boolean
        Get
            Return chkFault.Checked
        End Get
    End Property
    Public ModelItem As ModelItem

    Public Sub New(device As Renriren.Device.Vortex)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        chkSounder.Image = DarkImage(My.Resources.Sounder)
        chkFault.Image = DarkImage(My.Resources.FaultTriangle)
    End Sub

    ''' <summary>
    ''' Both check boxes share this handler, so Changed does not say which one was toggled.
    ''' </summary>
    Private Sub CheckChanged(sender As Object, e As EventArgs) Handles chkSounder.CheckedChanged, chkFault.CheckedChanged
        RaiseEvent Changed(Me, New EventArgs)
    End Sub

End Class
