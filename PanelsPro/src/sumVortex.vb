<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sumVortex
    Inherits Renriren.Controls.Page

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class is disposed even if disposing the component list
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' such as the component list must not be touched. The list is Nothing if the designer
            ' added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must run last and always. The base class releases the window handle and the
            ' child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Starts at 0 until it is set.
    ''' </summary>
    Private powerFlash As Integer       'This is the number of times for the flash to exist
    Private powerFlashValue As Integer  'This is a track of how long the led can flash for before going back to neutral
End Class
