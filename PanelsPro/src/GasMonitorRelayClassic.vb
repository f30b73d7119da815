Imports Renriren.Panel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GasMonitorRelayClassic
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so other managed objects
            ' such as the container are left alone.
            If disposing AndAlso components IsNot Nothing Then
                ' Only the component container and what was added to it are disposed here. The
                ' base call below runs in every case and disposes the control itself.
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on, so the base UserControl can tell an explicit
            ' Dispose from finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' rad_CheckedChanged takes the channel and vote from each radio's Tag, not from its name. A
    ''' Tag of "10.2" writes 2 into ChVote(9) of Relays(Index - 1), so renaming a radio changes
    ''' nothing but editing its Tag does.
    ''' </summary>
    Friend WithEvents rad10_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad10_1 As Renriren.Controls.RadioButton
    ''' <summary>
    ''' btnClear_Click checks radBtn(i, 0) for channels 1 to 16 and never writes ChVote itself, so
    ''' any vote change from clearing comes only through CheckedChanged, which returns early while
    ''' IsInit is set.
    ''' </summary>
    Friend WithEvents rad10_0 As Renriren.Controls.RadioButton
    Friend WithEvents tlpChan11 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents rad11_3 As Renriren.Controls.RadioButton
    Friend WithEvents rad11_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad11_1 As Renriren.Controls.RadioButton
    Friend WithEvents rad11_0 As Renriren.Controls.RadioButton
    Friend WithEvents tlpChan12 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents rad12_3 As Renriren.Controls.RadioButton
    Friend WithEvents rad12_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad12_1 As Renriren.Controls.RadioButton
    Friend WithEvents rad12_0 As Renriren.Controls.RadioButton
    Friend WithEvents tlpChan13 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents rad13_3 As Renriren.Controls.RadioButton
    Friend WithEvents rad13_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad13_1 As Renriren.Controls.RadioButton
    Friend WithEvents rad13_0 As Renriren.Controls.RadioButton
    Friend WithEvents tlpChan14 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents rad14_3 As Renriren.Controls.RadioButton
    Friend WithEvents rad14_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad14_1 As Renriren.Controls.RadioButton
    Friend WithEvents rad14_0 As Renriren.Controls.RadioButton
    Friend WithEvents tlpChan15 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents rad15_3 As Renriren.Controls.RadioButton
    Friend WithEvents rad15_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad15_1 As Renriren.Controls.RadioButton
    Friend WithEvents rad15_0 As Renriren.Controls.RadioButton
    Friend WithEvents tlpChan16 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents rad16_3 As Renriren.Controls.RadioButton
    Friend WithEvents rad16_2 As Renriren.Controls.RadioButton
    Friend WithEvents rad16_1 As Renriren.Controls.RadioButton
    Friend WithEvents rad16_0 As Renriren.Controls.RadioButton
    ''' <summary>
    ''' btnClear_Click sets this box back to checked as part of the clear.
    ''' </summary>
    Friend WithEvents chkOn As Renriren.Controls.CheckBox
    Friend WithEvents lblReq As Renriren.Controls.Label
    ''' <summary>
    ''' btnClear_Click resets this value to 1.
    ''' </summary>
    Friend WithEvents nudNum As Renriren.Controls.NumericUpDown
    Friend WithEvents btnPaste As Renriren.Controls.Button
    Friend WithEvents btnCopy As Renriren.Controls.Button
    Friend WithEvents Label1 As Renriren.Controls.Label
    Friend WithEvents nudRelay As Renriren.Controls.NumericUpDown
    ''' <summary>
    ''' The Handles btnClear.Click clause in the votes partial needs this field to be declared
    ''' WithEvents. Without WithEvents, that handler no longer compiles.
    ''' </summary>
    Friend WithEvents btnClear As Renriren.Controls.Button
End Class
