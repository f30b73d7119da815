''' <summary>
''' Shows the outcome of a calibration run for twelve channels, one label per channel. Init reads
''' the per-channel selection flags and result codes from the container's calibration page, then
''' sets each label's visibility, message text and colour. The default indexed property turns a
''' channel number into its label. The Next button leaves the page through OnCancel.
''' </summary>
Public Class ToolPageVortexResult

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Maps channel numbers 1 to 12 onto the designer labels. Any other index returns Nothing, so
    ''' callers must stay within that range or the member access in Init would throw.
    ''' </summary>
    Default Friend ReadOnly Property lblResult(idx As Integer) As Renriren.Controls.Label
        Get
            Dim lbl As Renriren.Controls.Label
            Select Case idx
                Case 1
                    lbl = lblResult1
                Case 2
                    lbl = lblResult2
                Case 3
                    lbl = lblResult3
                Case 4
                    lbl = lblResult4
                Case 5
                    lbl = lblResult5
                Case 6
                    lbl = lblResult6
                Case 7
                    lbl = lblResult7
                Case 8
                    lbl = lblResult8
                Case 9
                    lbl = lblResult9
                Case 10
                    lbl = lblResult10
                Case 11
                    lbl = lblResult11
                Case 12
                    lbl = lblResult12
                Case Else
                    lbl = Nothing
            End Select
            Return lbl
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds all twelve labels on every call. CType throws if Container.CalPage is not a
    ''' pgCalibrate.
    ''' </summary>
    Public Overrides Sub Init()

        MyBase.Init()

        Dim dev As Renriren.Device.Vortex = AppGlobalsModule.ActiveDevice

        ' Ch is 1-based for the labels, text and ChannelSelected, but ProcessResult is zero-based,
        ' hence Ch - 1. For example, channel 3 reads ProcessResult(2) and writes to lblResult3.
        For Ch = 1 To 12

            ' Unselected channels are hidden, but their text and colour are still set below.
            Me.lblResult(Ch).Visible = CType(Container.CalPage, pgCalibrate).ChannelSelected(Ch)

            Select Case CType(Container.CalPage, pgCalibrate).ProcessResult(Ch - 1)
                Case Renriren.Device.VortexEnums.VortexCalResult.Pass
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Passed"

                Case Renriren.Device.VortexEnums.VortexCalResult.CommsFail
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, Comms Failure"

                Case Renriren.Device.VortexEnums.VortexCalResult.mA1_Hi
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, mA Signal Above 1mA"

                Case Renriren.Device.VortexEnums.VortexCalResult.mA5_Hi
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, mA Signal Above 5mA"

                Case Renriren.Device.VortexEnums.VortexCalResult.mA0_Lo
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, mA Signal Below 0mA"

                Case Renriren.Device.VortexEnums.VortexCalResult.mA10_Lo
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, mA Signal Below 10mA"

                Case Renriren.Device.VortexEnums.VortexCalResult.mA3_Lo
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, mA Signal Below 3mA"

                Case Renriren.Device.VortexEnums.VortexCalResult.mA7_2_Lo
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, mA Signal Below 7.2mA"

                ' Unstable-high results get the same message as gain-high, and unstable-low
                ' results the same as gain-low below.
                Case Renriren.Device.VortexEnums.VortexCalResult.Zero_GainHigh, Renriren.Device.VortexEnums.VortexCalResult.Zero_UnstableHigh
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, gain high"

                Case Renriren.Device.VortexEnums.VortexCalResult.Zero_GainLow, Renriren.Device.VortexEnums.VortexCalResult.Zero_UnstableLow
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed, gain low"

                ' Any result code not listed above, including unlisted failure codes, shows a
                ' plain "Failed".
                Case Else
                    Me.lblResult(Ch).Text = $"{Ch.ToString()}: Failed"
            End Select

            ' Reads the result again: only Pass is shown in ForestGreen, and every other code uses
            ' the theme's error colour, matching the text branches.
            Me.lblResult(Ch).ForeColor = If(CType(Container.CalPage, pgCalibrate).ProcessResult(Ch - 1) = Renriren.Device.VortexEnums.VortexCalResult.Pass, Drawing.Color.ForestGreen, AppGlobalsModule.ActiveColourTheme.ErrorText)

        Next

    End Sub

    ''' <summary>
    ''' Next ends the page through OnCancel rather than moving to a further step.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Me.OnCancel()
    End Sub

End Class
