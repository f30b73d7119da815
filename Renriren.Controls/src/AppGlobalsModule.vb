Imports System.Drawing.Imaging
Imports System.Runtime.CompilerServices

''' <summary>
''' Image and colour helpers, and the display names of the device types.
''' </summary>
Public Module AppGlobalsModule

    ''' <summary>
    ''' The image as it should be drawn in the active theme: unchanged in a light theme, with its
    ''' colours inverted (light on dark) in a dark theme. Nothing stays Nothing.
    ''' </summary>
    Public Function DarkImage(img As Image) As Image
        If img Is Nothing OrElse AppGlobals.ActiveColourTheme Is Nothing OrElse Not AppGlobals.ActiveColourTheme.IsDark Then Return img
        Dim bmp As New Bitmap(img.Width, img.Height)
        Dim invert As New ColorMatrix(New Single()() {
            New Single() {-1, 0, 0, 0, 0},
            New Single() {0, -1, 0, 0, 0},
            New Single() {0, 0, -1, 0, 0},
            New Single() {0, 0, 0, 1, 0},
            New Single() {1, 1, 1, 0, 1}})
        Using g = Graphics.FromImage(bmp), attrs As New ImageAttributes()
            attrs.SetColorMatrix(invert)
            g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attrs)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' In a dark theme, a colour that c was given for the light theme (the designers' dark text or
    ''' light background) gives way to the theme's colours that c's container passes on. A light
    ''' theme keeps every colour.
    ''' </summary>
    Friend Sub TakeDarkThemeColours(c As Control)
        If AppGlobals.ActiveColourTheme Is Nothing OrElse Not AppGlobals.ActiveColourTheme.IsDark Then Exit Sub
        If c.ForeColor.GetBrightness() < 0.5F Then c.ForeColor = Color.Empty
        If c.BackColor.A = 255 AndAlso c.BackColor.GetBrightness() > 0.5F Then c.BackColor = Color.Empty
    End Sub

    ''' <summary>
    ''' Multiplies the red, green and blue of c by factor (above 1 lighter, below 1 darker), capped
    ''' at 255; alpha is kept.
    ''' </summary>
    <Extension>
    Public Function Brighten(c As Color, factor As Single) As Color
        Return Color.FromArgb(c.A, Scale(c.R, factor), Scale(c.G, factor), Scale(c.B, factor))
    End Function

    Private Function Scale(v As Byte, factor As Single) As Integer
        Return CInt(Math.Max(0, Math.Min(255, v * factor)))
    End Function

    ''' <summary>
    ''' The name of a device type as shown to the user.
    ''' </summary>
    Public Function GetFriendlyName(t As DeviceType) As String
        Select Case t
            Case DeviceType.GasMonitor
                Return "Gasmonitor"
            Case DeviceType.Vortex
                Return "Vortex"
            Case DeviceType.GasmasterII
                Return "Gasmaster II"
            Case DeviceType.GasmasterIII
                Return "Gasmaster III"
            Case Else
                Return t.ToString()
        End Select
    End Function

End Module
