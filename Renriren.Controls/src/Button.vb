''' <summary>
''' A themed button whose text comes from the active language. It can size its width to its text,
''' flash to draw attention, take a flat menu look and show itself as the selected one of a group.
''' </summary>
Public Class Button
    Inherits System.Windows.Forms.Button
    Implements ILocalised

    Private WithEvents tmrFlash As New System.Windows.Forms.Timer With {.Interval = 500}
    Private _autosize As Boolean
    Private _minWidth As Integer = 20
    Private _pad As Integer = 5
    Private _menuStyle As Boolean
    Private _selected As Boolean
    Private _flashOn As Boolean

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    ''' <summary>
    ''' True sets the width from the text (and image), never below MinimumAutosizeWidth.
    ''' </summary>
    Public Property AutosizeWidthOnText As Boolean
        Get
            Return _autosize
        End Get
        Set(value As Boolean)
            _autosize = value
            SizeToText()
        End Set
    End Property

    Public Property MinimumAutosizeWidth As Integer
        Get
            Return _minWidth
        End Get
        Set(value As Integer)
            _minWidth = value
            SizeToText()
        End Set
    End Property

    ''' <summary>
    ''' Extra width added to the measured text when AutosizeWidthOnText is set.
    ''' </summary>
    Public Property PadAutosizeWidth As Integer
        Get
            Return _pad
        End Get
        Set(value As Integer)
            _pad = value
            SizeToText()
        End Set
    End Property

    ''' <summary>
    ''' True makes the button blink between its colour and the theme's primary colour.
    ''' </summary>
    Public Property Flash As Boolean
        Get
            Return tmrFlash.Enabled
        End Get
        Set(value As Boolean)
            tmrFlash.Enabled = value
            If Not value Then
                _flashOn = False
                ApplyLook()
            End If
        End Set
    End Property

    ''' <summary>
    ''' A flat button without border, as in a menu or a side bar.
    ''' </summary>
    Public Property MenuStyle As Boolean
        Get
            Return _menuStyle
        End Get
        Set(value As Boolean)
            _menuStyle = value
            If value Then
                FlatStyle = System.Windows.Forms.FlatStyle.Flat
                FlatAppearance.BorderSize = 0
            End If
            ApplyLook()
        End Set
    End Property

    ''' <summary>
    ''' Shows the button as the chosen one (for example the page on show).
    ''' </summary>
    Public Property Selected As Boolean
        Get
            Return _selected
        End Get
        Set(value As Boolean)
            _selected = value
            ApplyLook()
        End Set
    End Property

    Private _normalBack As Color = Color.Empty
    Private _normalFore As Color = Color.Empty

    Private Sub ApplyLook()
        If _normalBack.IsEmpty Then
            _normalBack = BackColor
            _normalFore = ForeColor
        End If
        Dim theme = AppGlobals.ActiveColourTheme
        If (_selected OrElse _flashOn) AndAlso theme IsNot Nothing Then
            MyBase.BackColor = theme.Primary
            MyBase.ForeColor = Color.White
        Else
            MyBase.BackColor = _normalBack
            MyBase.ForeColor = _normalFore
        End If
    End Sub

    Public Overrides Property BackColor As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(value As Color)
            _normalBack = value
            MyBase.BackColor = value
            If _selected OrElse _flashOn Then ApplyLook()
        End Set
    End Property

    Public Overrides Property ForeColor As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(value As Color)
            _normalFore = value
            MyBase.ForeColor = value
            If _selected OrElse _flashOn Then ApplyLook()
        End Set
    End Property

    Private Sub tmrFlash_Tick(sender As Object, e As EventArgs) Handles tmrFlash.Tick
        _flashOn = Not _flashOn
        ApplyLook()
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        TakeDarkThemeColours(Me)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        SizeToText()
    End Sub

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        MyBase.OnFontChanged(e)
        SizeToText()
    End Sub

    Private Sub SizeToText()
        If Not _autosize Then Exit Sub
        Dim w = TextRenderer.MeasureText(Text, Font).Width + _pad
        If Image IsNot Nothing Then w += Image.Width + _pad
        Width = Math.Max(_minWidth, w)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then tmrFlash.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
