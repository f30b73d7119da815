''' <summary>
''' The base of the program's windows (the main window and the dialogs), drawn in the colour theme.
''' </summary>
Public Class Container
    Inherits Form

    Public Sub New()
        Font = New Font("Segoe UI", 12.0F, FontStyle.Regular, GraphicsUnit.Pixel)
        If AppGlobals.ActiveColourTheme IsNot Nothing Then
            BackColor = AppGlobals.ActiveColourTheme.BackGround
            ForeColor = AppGlobals.ActiveColourTheme.ForeGround
        End If
    End Sub

    ''' <summary>
    ''' A window keeps the size its designer gave it: a designer's font that measures larger than the
    ''' window's would otherwise shrink it until its last rows have no room.
    ''' </summary>
    Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
    End Sub

End Class
