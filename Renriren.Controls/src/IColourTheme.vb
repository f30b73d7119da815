''' <summary>
''' The colours the program draws with.
''' </summary>
Public Interface IColourTheme
    ''' <summary>
    ''' Every member is read-only, so the program changes its colours by swapping the whole theme
    ''' object (Label reads AppGlobals.ActiveColourTheme), not by editing one colour.
    ''' </summary>
    ReadOnly Property BackGround As Color
    ReadOnly Property ForeGround As Color
    ReadOnly Property SecondaryText As Color
    ReadOnly Property Primary As Color
    ReadOnly Property Border As Color
    ReadOnly Property Disabled As Color
    ReadOnly Property ErrorText As Color
    ''' <summary>
    ''' IsDark lets code tell the palettes apart without comparing colours: LightTheme answers False
    ''' and DarkTheme True.
    ''' </summary>
    ReadOnly Property IsDark As Boolean
End Interface

''' <summary>
''' Dark text on a light background.
''' </summary>
Public Class LightTheme
    Implements IColourTheme

    ''' <summary>
    ''' Color.FromArgb with three values (red, green, blue, each 0 to 255) makes a fully opaque
    ''' colour, and these initialisers run once per instance, so a theme's colours never change
    ''' after construction.
    ''' </summary>
    Public ReadOnly Property BackGround As Color = Color.FromArgb(247, 247, 247) Implements IColourTheme.BackGround
    ''' <summary>
    ''' A Label with OverrideColor copies ForeGround into its ForeColor only when its control is
    ''' created, so labels that already exist keep the colour they took then.
    ''' </summary>
    Public ReadOnly Property ForeGround As Color = Color.FromArgb(33, 33, 33) Implements IColourTheme.ForeGround
    Public ReadOnly Property SecondaryText As Color = Color.FromArgb(117, 117, 117) Implements IColourTheme.SecondaryText
    Public ReadOnly Property Primary As Color = Color.FromArgb(0, 102, 153) Implements IColourTheme.Primary
    Public ReadOnly Property Border As Color = Color.FromArgb(200, 200, 200) Implements IColourTheme.Border
    Public ReadOnly Property Disabled As Color = Color.FromArgb(170, 170, 170) Implements IColourTheme.Disabled
    Public ReadOnly Property ErrorText As Color = Color.FromArgb(198, 40, 40) Implements IColourTheme.ErrorText
    Public ReadOnly Property IsDark As Boolean = False Implements IColourTheme.IsDark
End Class

''' <summary>
''' Light text on a dark background.
''' </summary>
Public Class DarkTheme
    Implements IColourTheme

    ''' <summary>
    ''' DarkTheme has the same members as LightTheme, so either can stand behind IColourTheme
    ''' without other changes.
    ''' </summary>
    Public ReadOnly Property BackGround As Color = Color.FromArgb(45, 45, 48) Implements IColourTheme.BackGround
    Public ReadOnly Property ForeGround As Color = Color.FromArgb(230, 230, 230) Implements IColourTheme.ForeGround
    Public ReadOnly Property SecondaryText As Color = Color.FromArgb(160, 160, 160) Implements IColourTheme.SecondaryText
    Public ReadOnly Property Primary As Color = Color.FromArgb(0, 122, 204) Implements IColourTheme.Primary
    Public ReadOnly Property Border As Color = Color.FromArgb(85, 85, 90) Implements IColourTheme.Border
    Public ReadOnly Property Disabled As Color = Color.FromArgb(110, 110, 110) Implements IColourTheme.Disabled
    Public ReadOnly Property ErrorText As Color = Color.FromArgb(239, 83, 80) Implements IColourTheme.ErrorText
    Public ReadOnly Property IsDark As Boolean = True Implements IColourTheme.IsDark
End Class
