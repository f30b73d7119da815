''' <summary>
''' A number box with an optional unit shown after the number (Text stays the bare number).
''' InitValue loads a value and clears IsChanged; a value outside the range is clamped into it and
''' marks the box InError. A later change of Value sets IsChanged.
''' </summary>
Public Class NumericUpDown
    Inherits System.Windows.Forms.NumericUpDown
    Implements System.ComponentModel.ISupportInitialize

    Private _unit As String = ""
    Private _inError As Boolean
    Private _normalBack As Color = Color.Empty
    Protected Loading As Boolean
    Private Initialising As Boolean

    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType
    Public Property IsChanged As Boolean

    ''' <summary>
    ''' True shows the box in the error colour.
    ''' </summary>
    Public Property InError As Boolean
        Get
            Return _inError
        End Get
        Set(value As Boolean)
            If value = _inError Then Exit Property
            If value Then
                _normalBack = BackColor
                BackColor = Color.MistyRose
            ElseIf Not _normalBack.IsEmpty Then
                BackColor = _normalBack
            End If
            _inError = value
        End Set
    End Property

    ''' <summary>
    ''' The unit written after the number, for example "s" or "%LEL".
    ''' </summary>
    Public Property UnitString As String
        Get
            Return _unit
        End Get
        Set(value As String)
            _unit = If(value, "")
            UpdateEditText()
        End Set
    End Property

    Public Sub Setup(decimalPlaces As Integer, min As Decimal, max As Decimal)
        Me.DecimalPlaces = decimalPlaces
        Minimum = min
        Maximum = max
    End Sub

    Public Sub InitValue(value As Object, Optional defaultValue As Object = Nothing)
        If value Is Nothing OrElse TypeOf value Is DBNull Then value = defaultValue
        Dim d = If(value Is Nothing, Minimum, Convert.ToDecimal(value))
        Loading = True
        Try
            InError = d < Minimum OrElse d > Maximum
            Me.Value = Math.Min(Maximum, Math.Max(Minimum, d))
        Finally
            Loading = False
        End Try
        IsChanged = False
    End Sub

    Protected Overrides Sub OnValueChanged(e As EventArgs)
        If Not Loading AndAlso IsHandleCreated Then
            IsChanged = True
            InError = False
        End If
        MyBase.OnValueChanged(e)
    End Sub

    ''' <summary>
    ''' The number without the unit.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Dim t = MyBase.Text
            If _unit <> "" AndAlso t.EndsWith(" " & _unit) Then t = t.Substring(0, t.Length - _unit.Length - 1)
            Return t
        End Get
        Set(value As String)
            MyBase.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The designers set the box up between BeginInit and EndInit; Mono rewrites its text in EndInit, and
    ''' no TextChanged goes out until the set-up is over (handlers read parents that are not set yet).
    ''' </summary>
    Public Shadows Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        Initialising = True
        MyBase.BeginInit()
    End Sub

    Public Shadows Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        MyBase.EndInit()
        Initialising = False
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        If Not Initialising Then MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub UpdateEditText()
        MyBase.UpdateEditText()
        ' The unit goes straight into the edit box: setting Text again would validate and update anew.
        ' The box takes that for typing (UserEdit), which would parse the old text over the next Value set.
        Dim edit = Controls.OfType(Of System.Windows.Forms.TextBox)().FirstOrDefault()
        If edit IsNot Nothing AndAlso _unit <> "" AndAlso Not edit.Text.EndsWith(" " & _unit) Then
            edit.Text = edit.Text & " " & _unit
            UserEdit = False
        End If
    End Sub

End Class
