''' <summary>
''' Turns clicks on four buttons into a single ButtonPressed event and holds the shared colours that
''' GasMonitorButton and GasMonitorScreen read when painting. Changing a colour field affects every
''' instance, but only at its next repaint; BackColor keeps the copy taken in the constructor.
''' </summary>
Public Class GasMonitorScreenControl

    Public Shared GasMonitorGrey As Color = Color.Gainsboro
    Public Shared GasMonitorBackground As Color = Color.Navy
    Public Shared GasMonitorForeground As Color = Color.SteelBlue
    Public Shared GasMonitorBorder As Color = Color.Lavender

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BackColor = GasMonitorBackground

    End Sub

#Region "Events"

    Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Number As Integer

        Sub New(num As Integer)
            Number = num
        End Sub
    End Class

    Public Event ButtonPressed As EventHandler(Of ButtonPressedEventArgs)

    ''' <summary>
    ''' Each handler sends a distinct power of two: 1, 2, 4 and 8 for Button1 to Button4.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(2))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(1))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(4))
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        RaiseEvent ButtonPressed(Me, New ButtonPressedEventArgs(8))
    End Sub

#End Region 'Events

End Class
