''' <summary>
''' A progress bar whose caption id comes from the active language. Max is the bar's Maximum; Mode
''' picks the bar style (Marquee/MarqueeStart run the moving bar).
''' </summary>
Public Class ProgressBar
    Inherits System.Windows.Forms.ProgressBar
    Implements ILocalised

    Public Enum ProgressBarMode
        Auto
        Continuous
        Percent
        Marquee
        MarqueeStart
    End Enum

    Private _mode As ProgressBarMode = ProgressBarMode.Auto

    Public Sub New()
        ' The logging pages' designers give the bar a transparent background.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property Identifier As String
    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property HasBorder As Boolean

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    Public Property Max As Integer
        Get
            Return Maximum
        End Get
        Set(value As Integer)
            Maximum = value
        End Set
    End Property

    Public Property Mode As ProgressBarMode
        Get
            Return _mode
        End Get
        Set(value As ProgressBarMode)
            _mode = value
            Select Case value
                Case ProgressBarMode.Marquee, ProgressBarMode.MarqueeStart
                    Style = ProgressBarStyle.Marquee
                Case ProgressBarMode.Continuous, ProgressBarMode.Percent
                    Style = ProgressBarStyle.Continuous
                Case Else
                    Style = ProgressBarStyle.Blocks
            End Select
        End Set
    End Property

End Class
