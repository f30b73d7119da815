' Lets the user view and replace the gas monitor's four-entry password. Init loads the stored
' password into Code and shows it. Pressing New enables the on-screen monitor buttons, and each
' press fills the next slot until four are entered and the change is reported. IsChanged compares
' Code with the device data, and ToDataStructure writes a copy back.
Imports Renriren.NativeMethods
Imports Renriren.Device


Public Class confGasMonitorPassword

    ''' <summary>
    ''' Four button codes: the device password after Init, then overwritten slot by slot during
    ''' entry.
    ''' </summary>
    Private Code(3) As Byte

    ''' <summary>
    ''' Next Code slot to fill; btnNew resets it to 0.
    ''' </summary>
    Dim Index As Integer

    Public Overrides Sub Init()
        MyBase.Init()

        With DirectCast(Device, GasMonitor)

            Dim s As String = ""
            For n As Integer = 0 To 3
                Code(n) = .GasMonitorConfiguration.Data.SystemData.Password(n)
                s += ButtonCodeToText(Code(n)) + " "
            Next
            lblPassword.Text = s

        End With
    End Sub
    Public Overrides Property IsChanged As Boolean
        Get
            If Device Is Nothing Then Return False

            With DirectCast(Device, GasMonitor)
                Dim b As Boolean = False
                For n As Integer = 0 To 3
                    If Not Code(n) = .GasMonitorConfiguration.Data.SystemData.Password(n) Then
                        b = True
                    End If
                Next
                Return b
            End With
        End Get
        Set(value As Boolean)
            MyBase.IsChanged = value
        End Set
    End Property
    ''' <summary>
    ''' Button codes are single bits: 1, 2, 4 and 8 map to "1" to "4", so code 4 shows "3". Any
    ''' other value gives an empty string.
    ''' </summary>
    Private Function ButtonCodeToText(i As Integer) As String
        Dim s As String = ""
        Select Case i
            Case 1 : s = "1"
            Case 2 : s = "2"
            Case 4 : s = "3"
            Case 8 : s = "4"
            Case Else
        End Select
        Return s
    End Function
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        lblNew.Text = "X X X X"
        Index = 0
        btnNew.Enabled = False
        scrGasMon.Enabled = True
    End Sub
    Private Sub scrGasMon_ButtonPressed(sender As Object, e As GasMonitorScreenControl.ButtonPressedEventArgs) Handles scrGasMon.ButtonPressed
        ' The screen is disabled after the fourth press, which keeps Index within 0 to 3 here.
        Code(Index) = e.Number
        Index += 1
        Dim s As String = ""
        For n As Integer = 0 To 3
            If n < Index Then
                s += ButtonCodeToText(Code(n)) + " "
            Else
                s += "X "
            End If
        Next
        lblNew.Text = s

        If Index >= 4 Then
            scrGasMon.Enabled = False
            btnNew.Enabled = True

            MyBase.ChildItemChanged(Me, New EventArgs)
        End If
    End Sub

    Public Overrides Sub ToDataStructure()

        ' Clone gives the device its own array, so a later entry changes only Code until this runs
        ' again.
        DirectCast(Device, GasMonitor).GasMonitorConfiguration.Data.SystemData.Password = DirectCast(Code.Clone(), Byte())

    End Sub


End Class
