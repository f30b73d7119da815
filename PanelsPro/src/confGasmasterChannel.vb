' Holds the controls of a configuration section derived from Renriren.Controls.ConfigSection, laid
' out as four numbered channels. Each channel has a low-alarm row with a level, a hysteresis value
' and five combo boxes, a high-alarm row with a level and three combo boxes, and a pell type combo
' box. The constructor calls InitializeComponent, which by the designer convention creates and
' arranges these fields, so they stay Nothing until it returns. Page links the section to a
' pgGasmasterConfiguration, and IsInit is a flag that is already True while the controls are being
' built.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class confGasmasterChannel
    Inherits Renriren.Controls.ConfigSection

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees MyBase.Dispose still runs if disposing the component container
        ' throws, so base-class cleanup is never skipped.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone; components is Nothing when no non-visual components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are numbered 1 to 4, one per channel, so the same suffix across the groups marks
    ''' the same channel's row.
    ''' </summary>
    Friend WithEvents lblAlarmLowChan1 As Renriren.Controls.Label
    Friend WithEvents lblAlarmLowChan2 As Renriren.Controls.Label
    Friend WithEvents lblAlarmLowChan3 As Renriren.Controls.Label
    Friend WithEvents lblAlarmLowChan4 As Renriren.Controls.Label
    Friend WithEvents nudAlarmLowLevel1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowLevel2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowLevel3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowLevel4 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowHysteresis1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowHysteresis2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowHysteresis3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmLowHysteresis4 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbAlarmLowSense1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSense2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSense3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSense4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowType1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowType2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowType3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowType4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowEner1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowEner2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowEner3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowEner4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSilence1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSilence2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSilence3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmLowSilence4 As Renriren.Controls.ComboBox
    ''' <summary>
    ''' Unlike the low-alarm group, the high-alarm group has no hysteresis or silence controls, so
    ''' per-channel code written for low alarms cannot be copied across unchanged.
    ''' </summary>
    Friend WithEvents tlpAlarmHigh As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAlarmHighLevel As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighEner As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighSense As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighType As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighChan1 As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighChan2 As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighChan3 As Renriren.Controls.Label
    Friend WithEvents lblAlarmHighChan4 As Renriren.Controls.Label
    Friend WithEvents nudAlarmHighLevel1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmHighLevel2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmHighLevel3 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudAlarmHighLevel4 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbAlarmHighSense1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighSense2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighSense3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighSense4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighType1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighType2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighType3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighType4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighEner1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighEner2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighEner3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbAlarmHighEner4 As Renriren.Controls.ComboBox
    ''' <summary>
    ''' These are declared in reverse channel order, which has no effect on layout because field
    ''' order is not used for placement.
    ''' </summary>
    Friend WithEvents cmbPellType4 As Renriren.Controls.ComboBox
    Friend WithEvents cmbPellType3 As Renriren.Controls.ComboBox
    Friend WithEvents cmbPellType2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbPellType1 As Renriren.Controls.ComboBox
    Friend WithEvents lblInputScaleLimit As Renriren.Controls.Label

    ''' <summary>
    ''' Nothing in this class assigns Page, so it stays Nothing until outside code sets it.
    ''' </summary>
    Public Page As pgGasmasterConfiguration
    ''' <summary>
    ''' Field initializers run before the constructor body, so IsInit is already True while
    ''' InitializeComponent runs; nothing in this class sets it to False.
    ''' </summary>
    Private IsInit As Boolean = True

    ''' <summary>
    ''' InitializeComponent has to run before anything touches the WithEvents fields, because they
    ''' are Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
