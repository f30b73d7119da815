Partial Class sumVortex
    Inherits Renriren.Controls.Page

    Friend WithEvents chkInhibit6 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit5 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit4 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit3 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit2 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit1 As Renriren.Controls.CheckButton
    Friend WithEvents chkInhibit12 As Renriren.Controls.CheckButton
    Friend WithEvents lblGasPro As Renriren.Controls.Label
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents lblVersion As Renriren.Controls.Label
    Friend WithEvents lblDeviceSerial As Renriren.Controls.Label
    Friend WithEvents lblDeviceVersion As Renriren.Controls.Label
    Friend WithEvents imgA1C2 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C2 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C2 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC2 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C1 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C1 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C1 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC1 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C3 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C3 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C3 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC3 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C4 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C4 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C4 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC4 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C5 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C5 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C5 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC5 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C6 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C6 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C6 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC6 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C7 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C7 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C7 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC7 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C8 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C8 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C8 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC8 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C9 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C9 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C9 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC9 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C10 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C10 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C10 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC10 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C11 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C11 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C11 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC11 As Renriren.Controls.PictureBox
    Friend WithEvents imgA1C12 As Renriren.Controls.PictureBox
    Friend WithEvents imgA2C12 As Renriren.Controls.PictureBox
    Friend WithEvents imgA3C12 As Renriren.Controls.PictureBox
    Friend WithEvents imgFC12 As Renriren.Controls.PictureBox
    Friend WithEvents lblSounderInhibit As Renriren.Controls.Label
    Friend WithEvents lblFaultInhibit As Renriren.Controls.Label
    Friend WithEvents lblAccept As Renriren.Controls.Label
    Friend WithEvents ledPowerHealthy As VortexLED
    Friend WithEvents lblPowerState As Renriren.Controls.Label
    Friend WithEvents lblDeviceState As Renriren.Controls.Label
    Friend WithEvents lblLastService As Renriren.Controls.Label
    Friend WithEvents lblLastServiceValue As Renriren.Controls.Label
    Friend WithEvents btnService As Renriren.Controls.Button

    Default Friend ReadOnly Property lblCh(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblCh1
                Case 2
                    Return lblCh2
                Case 3
                    Return lblCh3
                Case 4
                    Return lblCh4
                Case 5
                    Return lblCh5
                Case 6
                    Return lblCh6
                Case 7
                    Return lblCh7
                Case 8
                    Return lblCh8
                Case 9
                    Return lblCh9
                Case 10
                    Return lblCh10
                Case 11
                    Return lblCh11
                Case 12
                    Return lblCh12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property lblIdent(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1
                    Return lblIdent1
                Case 2
                    Return lblIdent2
                Case 3
                    Return lblIdent3
                Case 4
                    Return lblIdent4
                Case 5
                    Return lblIdent5
                Case 6
                    Return lblIdent6
                Case 7
                    Return lblIdent7
                Case 8
                    Return lblIdent8
                Case 9
                    Return lblIdent9
                Case 10
                    Return lblIdent10
                Case 11
                    Return lblIdent11
                Case 12
                    Return lblIdent12
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property
End Class
