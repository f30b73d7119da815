' Declares the controls and fields of a partial page class that inherits
' Renriren.Controls.pgCalibrate, together with its Dispose override. The controls are six check
' boxes, two tab pages and labels: lblZero and lblGain with numbered copies 1 to 16, lblSvc with
' copies 1 to 16, and lblReading. None of them are created or placed here. Dispose releases the
' designer's component container before handing control to the base class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class pgCalibrate
    Inherits Renriren.Controls.pgCalibrate

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause in other parts of this partial class bind to these
    ''' controls' events. Reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents chk11 As Renriren.Controls.CheckBox
    Friend WithEvents chk12 As Renriren.Controls.CheckBox
    Friend WithEvents chk13 As Renriren.Controls.CheckBox
    Friend WithEvents chk14 As Renriren.Controls.CheckBox
    Friend WithEvents chk15 As Renriren.Controls.CheckBox
    Friend WithEvents chk16 As Renriren.Controls.CheckBox
    ''' <summary>
    ''' Each numbered zero label pairs with the gain label of the same number, from 1 to 16.
    ''' </summary>
    Friend WithEvents lblGain As Renriren.Controls.Label
    Friend WithEvents lblZero As Renriren.Controls.Label
    Friend WithEvents lblZero1 As Renriren.Controls.Label
    Friend WithEvents lblGain1 As Renriren.Controls.Label
    Friend WithEvents lblZero2 As Renriren.Controls.Label
    Friend WithEvents lblGain2 As Renriren.Controls.Label
    Friend WithEvents lblZero3 As Renriren.Controls.Label
    Friend WithEvents lblGain3 As Renriren.Controls.Label
    Friend WithEvents lblZero4 As Renriren.Controls.Label
    Friend WithEvents lblGain4 As Renriren.Controls.Label
    Friend WithEvents lblZero5 As Renriren.Controls.Label
    Friend WithEvents lblGain5 As Renriren.Controls.Label
    Friend WithEvents lblZero6 As Renriren.Controls.Label
    Friend WithEvents lblGain6 As Renriren.Controls.Label
    Friend WithEvents lblZero7 As Renriren.Controls.Label
    Friend WithEvents lblGain7 As Renriren.Controls.Label
    Friend WithEvents lblZero8 As Renriren.Controls.Label
    Friend WithEvents lblGain8 As Renriren.Controls.Label
    Friend WithEvents lblZero9 As Renriren.Controls.Label
    Friend WithEvents lblGain9 As Renriren.Controls.Label
    Friend WithEvents lblZero10 As Renriren.Controls.Label
    Friend WithEvents lblGain10 As Renriren.Controls.Label
    Friend WithEvents lblZero11 As Renriren.Controls.Label
    Friend WithEvents lblGain11 As Renriren.Controls.Label
    Friend WithEvents lblZero12 As Renriren.Controls.Label
    Friend WithEvents lblGain12 As Renriren.Controls.Label
    Friend WithEvents lblZero13 As Renriren.Controls.Label
    Friend WithEvents lblGain13 As Renriren.Controls.Label
    Friend WithEvents lblZero14 As Renriren.Controls.Label
    Friend WithEvents lblGain14 As Renriren.Controls.Label
    Friend WithEvents lblZero15 As Renriren.Controls.Label
    Friend WithEvents lblGain15 As Renriren.Controls.Label
    Friend WithEvents lblZero16 As Renriren.Controls.Label
    Friend WithEvents lblGain16 As Renriren.Controls.Label
    Friend WithEvents lblReading As Renriren.Controls.Label
    ''' <summary>
    ''' Both tab pages are typed as Renriren.Controls.TabPage, so they come from the same control
    ''' library as the labels.
    ''' </summary>
    Friend WithEvents tpRestore As Renriren.Controls.TabPage
    Friend WithEvents tpAoutCal As Renriren.Controls.TabPage
    Friend WithEvents lblSvc As Renriren.Controls.Label
    Friend WithEvents lblSvc16 As Renriren.Controls.Label
    Friend WithEvents lblSvc15 As Renriren.Controls.Label
    Friend WithEvents lblSvc14 As Renriren.Controls.Label
    Friend WithEvents lblSvc13 As Renriren.Controls.Label
    Friend WithEvents lblSvc12 As Renriren.Controls.Label
    Friend WithEvents lblSvc11 As Renriren.Controls.Label
    Friend WithEvents lblSvc10 As Renriren.Controls.Label
    Friend WithEvents lblSvc9 As Renriren.Controls.Label
    Friend WithEvents lblSvc8 As Renriren.Controls.Label
    Friend WithEvents lblSvc7 As Renriren.Controls.Label
    Friend WithEvents lblSvc6 As Renriren.Controls.Label
    Friend WithEvents lblSvc5 As Renriren.Controls.Label
    Friend WithEvents lblSvc4 As Renriren.Controls.Label
    Friend WithEvents lblSvc3 As Renriren.Controls.Label
    Friend WithEvents lblSvc2 As Renriren.Controls.Label
    Friend WithEvents lblSvc1 As Renriren.Controls.Label

    ''' <summary>
    ''' A class-level Dim is Private, and nothing in this part assigns it, so it stays Nothing until
    ''' other code sets it.
    ''' </summary>
    Dim RestoreContainer As Renriren.Controls.ToolContainer
    ''' <summary>
    ''' As a Single field it starts at 0 and keeps that value until a caller assigns it.
    ''' </summary>
    Public CalLevel As Single

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs even if releasing the components
        ' throws.
        Try
            ' disposing is False when the call comes from finalization, so the managed container
            ' is left alone. components is Nothing when no container was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class 'pgCalibrate
