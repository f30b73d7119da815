''' <summary>
''' Draws menus and context menus in the colours of the active colour theme.
''' </summary>
Public Class RenrirenRenderer
    Inherits ToolStripProfessionalRenderer

    Public Sub New()
        ' The base renderer paints with the colours of the nested table; RoundedEdges off gives
        ' square corners.
        MyBase.New(New ThemeColorTable())
        RoundedEdges = False
    End Sub

    Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
        ' With no active theme, the text colour is left to the base renderer.
        If AppGlobals.ActiveColourTheme IsNot Nothing Then
            ' Mono greys the menu bar while a dialog is open; in a dark theme the pressed item that opened it stays light
            Dim light = e.Item.Enabled OrElse (e.Item.Pressed AndAlso AppGlobals.ActiveColourTheme.IsDark)
            ' Enabled items get the theme's foreground; disabled ones get its Disabled colour,
            ' unless the dark-theme pressed case applies.
            e.TextColor = If(light, AppGlobals.ActiveColourTheme.ForeGround, AppGlobals.ActiveColourTheme.Disabled)
        End If
        ' The base call draws the text in the colour chosen above.
        MyBase.OnRenderItemText(e)
    End Sub

    ''' <summary>
    ''' Every getter reads the theme when it is called, so a change of theme shows at the next paint
    ''' without a new renderer.
    ''' </summary>
    Private Class ThemeColorTable
        Inherits ProfessionalColorTable

        Private ReadOnly Property Theme As IColourTheme
            Get
                ' With no active theme, a fresh light theme supplies the colours on each read.
                Return If(AppGlobals.ActiveColourTheme, New LightTheme())
            End Get
        End Property

        ''' <summary> The menu bar and its pressed item: the theme's colours in a dark theme, the system's in a light one </summary>
        Public Overrides ReadOnly Property MenuStripGradientBegin As Color
            Get
                ' Begin and end are the same colour, so in a dark theme the bar is flat rather
                ' than a gradient.
                Return If(Theme.IsDark, Theme.BackGround, MyBase.MenuStripGradientBegin)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd As Color
            Get
                Return If(Theme.IsDark, Theme.BackGround, MyBase.MenuStripGradientEnd)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientBegin As Color
            Get
                ' In a dark theme the pressed item uses the hover colour, so pressed and hovered
                ' items look the same.
                Return If(Theme.IsDark, MenuItemSelected, MyBase.MenuItemPressedGradientBegin)
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemPressedGradientEnd As Color
            Get
                Return If(Theme.IsDark, MenuItemSelected, MyBase.MenuItemPressedGradientEnd)
            End Get
        End Property

        ''' <summary> Mono paints the menu bar's pressed item with the tool strip gradient and its hovered item with the button one </summary>
        Public Overrides ReadOnly Property ToolStripGradientBegin As Color
            Get
                ' In a dark theme both tool strip and button gradients return the hover colour, so
                ' Mono's pressed and hovered menu-bar items match the menus.
                Return If(Theme.IsDark, MenuItemSelected, MyBase.ToolStripGradientBegin)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripGradientEnd As Color
            Get
                Return If(Theme.IsDark, MenuItemSelected, MyBase.ToolStripGradientEnd)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientBegin As Color
            Get
                Return If(Theme.IsDark, MenuItemSelected, MyBase.ButtonSelectedGradientBegin)
            End Get
        End Property

        Public Overrides ReadOnly Property ButtonSelectedGradientEnd As Color
            Get
                Return If(Theme.IsDark, MenuItemSelected, MyBase.ButtonSelectedGradientEnd)
            End Get
        End Property

        Public Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                ' Drop-down menus take the theme background in light and dark themes alike.
                Return Theme.BackGround
            End Get
        End Property

        ''' <summary>
        ''' All three margin stops return the background, so the image margin blends into the
        ''' drop-down.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                Return Theme.BackGround
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return Theme.BackGround
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return Theme.BackGround
            End Get
        End Property

        Public Overrides ReadOnly Property MenuBorder As Color
            Get
                ' Menu borders and separators share the theme's Border colour.
                Return Theme.Border
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemBorder As Color
            Get
                ' The outline of a highlighted item uses the theme's primary colour.
                Return Theme.Primary
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelected As Color
            Get
                ' The factor is 0.7 for a dark theme and 1.6 for a light one; many dark-theme
                ' getters above return this value, so changing it moves every highlight at once.
                Return Theme.Primary.Brighten(If(Theme.IsDark, 0.7F, 1.6F))
            End Get
        End Property

        Public Overrides ReadOnly Property SeparatorDark As Color
            Get
                Return Theme.Border
            End Get
        End Property
    End Class

End Class
