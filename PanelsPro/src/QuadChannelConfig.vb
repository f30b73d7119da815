' Designer-generated partial user control that declares fourteen labels as WithEvents fields, a
' reference to a parent confVortexChannel control and a First flag, and releases its component
' container when disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class QuadChannelConfig
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblInterpreLow As Renriren.Controls.Label
    Friend WithEvents lblChan4 As Renriren.Controls.Label
    Friend WithEvents lblUnits As Renriren.Controls.Label
    Friend WithEvents lblChan3 As Renriren.Controls.Label
    Friend WithEvents lblRange As Renriren.Controls.Label
    Friend WithEvents lblType As Renriren.Controls.Label
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblEnabled As Renriren.Controls.Label
    Friend WithEvents lblAlarmOne As Renriren.Controls.Label
    Friend WithEvents lblAlarmOneDir As Renriren.Controls.Label
    Friend WithEvents lblAlarmTwo As Renriren.Controls.Label
    Friend WithEvents lblAlarmTwoDir As Renriren.Controls.Label
    Friend WithEvents lblAlarmThree As Renriren.Controls.Label
    Friend WithEvents lblAlarmThreeDir As Renriren.Controls.Label

    ''' <summary>
    ''' Starts as Nothing, so code that reaches the parent through this field has to handle the
    ''' unset case.
    ''' </summary>
    Private ParentControl As confVortexChannel = Nothing

    Private First As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose (disposing True) and only when
            ' the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This is in Finally so the base control is disposed even when releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
