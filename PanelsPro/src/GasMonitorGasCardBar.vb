''' <summary>
''' Turns Value into a lit pattern on ten LEDs by scaling it between Min and Max to a whole level,
''' normally 0 to 10. Setting Value, Max or O2 recomputes the level at once, but setting Min only
''' stores it.
''' </summary>
Public Class GasMonitorGasCardBar
    Private Property Level() As Integer
        Set(ByVal value As Integer)
            _Level = value
            ' In O2 mode exactly one LED is lit, with LED1 covering levels 1 and below and LED10
            ' covering 10 and above; otherwise LEDs 1 through the level light as a bar.
            LED1.Enabled = If(O2, Level <= 1, _Level >= 1)
            LED2.Enabled = If(O2, Level = 2, _Level >= 2)
            LED3.Enabled = If(O2, Level = 3, _Level >= 3)
            LED4.Enabled = If(O2, Level = 4, _Level >= 4)
            LED5.Enabled = If(O2, Level = 5, _Level >= 5)
            LED6.Enabled = If(O2, Level = 6, _Level >= 6)
            LED7.Enabled = If(O2, Level = 7, _Level >= 7)
            LED8.Enabled = If(O2, Level = 8, _Level >= 8)
            LED9.Enabled = If(O2, Level = 9, _Level >= 9)
            LED10.Enabled = If(O2, Level >= 10, _Level >= 10)
        End Set
        Get
            Return _Level
        End Get
    End Property
    Private _Level As Integer

    Public Property O2 As Boolean
        Set(ByVal value As Boolean)
            _O2 = value
            Recalc()
        End Set
        Get
            Return _O2
        End Get
    End Property
    Private _O2 As Boolean = False

    Public Property Min As Double
        Set(ByVal value As Double)
            _Min = value
        End Set
        Get
            ' The stored minimum counts only in O2 mode; otherwise scaling starts from zero.
            Dim ref As Double = 0.0
            If O2 Then ref = _Min
            Return ref
        End Get
    End Property
    Private _Min As Double = 0.0

    Public Property Max As Double
        Set(ByVal value As Double)
            _Max = value
            Recalc()
        End Set
        Get
            Return _Max
        End Get
    End Property
    Private _Max As Double = 100.0

    Public Property Value As Double
        Set(ByVal value As Double)
            _Value = value
            Recalc()
        End Set
        Get
            Return _Value
        End Get
    End Property
    Private _Value As Double = 50.0

    Private Sub Recalc()
        ' CInt rounds halves to even, so Value 25 on 0–100 gives 2.5, then level 2.
        Level = CInt(((_Value - Min) / (_Max - Min)) * 10)
    End Sub
End Class
