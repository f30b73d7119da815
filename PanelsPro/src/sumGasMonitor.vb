Option Strict On
Imports System.ComponentModel
Imports System.Windows.Forms

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sumGasMonitor
    Inherits Renriren.Controls.Page

    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until other code in the class assigns a
    ''' container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents, so each time one of these picture box fields is reassigned, any Handles
    ''' clauses bound to it move from the old object to the new one; Friend makes them reachable
    ''' anywhere in this assembly.
    ''' </summary>
    Friend WithEvents imgIn6 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn7 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn8 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn9 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn10 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn11 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn12 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn13 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn14 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn15 As Renriren.Controls.PictureBox
    Friend WithEvents imgIn16 As Renriren.Controls.PictureBox

End Class
