''' <summary>
''' One section of a configuration page: a titled block of settings (the title, from the language
''' id Identifier, is drawn in the HeaderWidth-wide column on the left). Init fills the controls
''' from Device, LoadConfig from another device's setup, ToDataStructure writes the controls back into
''' Device. IsChanged is True while ForceChanged is set or any setting control inside the section was
''' edited since it was loaded; every edit of such a control is passed on to the page through
''' ChildItemChanged.
''' </summary>
Public Class ConfigSection
    Inherits UserControl
    Implements ILocalised

    Private _Identifier As String
    Private _HeaderWidth As Integer = 150
    Private _IsChanged As Boolean

    ''' <summary> Raised for every edit inside the section; the page re-evaluates its state </summary>
    Friend Event SectionChanged As EventHandler

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary> Language id of the section's title </summary>
    Public Property Identifier As String
        Get
            Return _Identifier
        End Get
        Set(value As String)
            _Identifier = value
            If Not String.IsNullOrEmpty(value) Then Text = Prefix & LoadText(value) & Suffix
        End Set
    End Property

    Public Property Prefix As String Implements ILocalised.Prefix
    Public Property Suffix As String Implements ILocalised.Suffix
    Public Property LicenseAction As LicenseManager.LicenseAction
    Public Property LicenseType As LicenseManager.LicenseType

    Private ReadOnly Property TextId As String Implements ILocalised.TextId
        Get
            Return Identifier
        End Get
    End Property

    ''' <summary> The device whose configuration the section shows </summary>
    Public Property Device As Renriren.Device.Device

    ''' <summary> The section's number in the device's configuration, collected by the page before a write </summary>
    Public Property SectionID As Integer

    ''' <summary> While True the section counts as changed whatever its controls hold </summary>
    Public Property ForceChanged As Boolean

    ''' <summary> True keeps the width the section was given when it sizes itself to its contents </summary>
    Public Property DisableAutosize As Boolean

    ''' <summary> Width of the title column on the left </summary>
    Public Property HeaderWidth As Integer
        Get
            Return _HeaderWidth
        End Get
        Set(value As Integer)
            _HeaderWidth = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' True when ForceChanged is set, the section was marked changed, or a setting control inside
    ''' it was edited since it was loaded. Setting False also clears the controls' marks.
    ''' </summary>
    Public Overridable Property IsChanged As Boolean
        Get
            Return ForceChanged OrElse _IsChanged OrElse ChildrenChanged(Me)
        End Get
        Set(value As Boolean)
            _IsChanged = value
            If Not value Then ClearChildren(Me)
        End Set
    End Property

    ''' <summary> Fills the section's controls from Device; the base starts unchanged </summary>
    Public Overridable Sub Init()
        _IsChanged = False
        If Not String.IsNullOrEmpty(_Identifier) Then Text = Prefix & LoadText(_Identifier) & Suffix
    End Sub

    ''' <summary> Shows the settings of another device's saved setup; the base section holds none </summary>
    Public Overridable Sub LoadConfig(dev As Renriren.Device.Device)
    End Sub

    ''' <summary> Writes the controls back into Device's configuration; the base section holds none </summary>
    Public Overridable Sub ToDataStructure()
    End Sub

    ''' <summary> ToDataStructure, reporting a failure instead of throwing; True when it succeeded </summary>
    Public Function TryToDataStructure() As Boolean
        Try
            ToDataStructure()
            Return True
        Catch ex As Exception
            AppGlobals.OutMsg(Text & ": " & ex.Message, False)
            Return False
        End Try
    End Function

    ''' <summary> A control inside the section was edited: tells the page </summary>
    Protected Sub ChildItemChanged(sender As Object, e As EventArgs)
        RaiseEvent SectionChanged(Me, e)
    End Sub

#Region "Tracking of the controls inside"
    Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
        MyBase.OnControlAdded(e)
        Track(e.Control)
    End Sub

    ''' <summary> Hooks the edit events of ctrl and of everything inside it, now and later </summary>
    Private Sub Track(ctrl As Control)
        If TypeOf ctrl Is ConfigSection Then
            RemoveHandler DirectCast(ctrl, ConfigSection).SectionChanged, AddressOf ChildItemChanged
            AddHandler DirectCast(ctrl, ConfigSection).SectionChanged, AddressOf ChildItemChanged
            Return
        End If
        If TypeOf ctrl Is System.Windows.Forms.CheckBox Then
            RemoveHandler DirectCast(ctrl, System.Windows.Forms.CheckBox).CheckedChanged, AddressOf ChildItemChanged
            AddHandler DirectCast(ctrl, System.Windows.Forms.CheckBox).CheckedChanged, AddressOf ChildItemChanged
        ElseIf TypeOf ctrl Is System.Windows.Forms.ComboBox Then
            RemoveHandler DirectCast(ctrl, System.Windows.Forms.ComboBox).SelectedIndexChanged, AddressOf ChildItemChanged
            AddHandler DirectCast(ctrl, System.Windows.Forms.ComboBox).SelectedIndexChanged, AddressOf ChildItemChanged
            RemoveHandler ctrl.TextChanged, AddressOf ChildItemChanged
            AddHandler ctrl.TextChanged, AddressOf ChildItemChanged
        ElseIf TypeOf ctrl Is System.Windows.Forms.NumericUpDown Then
            RemoveHandler DirectCast(ctrl, System.Windows.Forms.NumericUpDown).ValueChanged, AddressOf ChildItemChanged
            AddHandler DirectCast(ctrl, System.Windows.Forms.NumericUpDown).ValueChanged, AddressOf ChildItemChanged
        ElseIf TypeOf ctrl Is System.Windows.Forms.DateTimePicker Then
            RemoveHandler DirectCast(ctrl, System.Windows.Forms.DateTimePicker).ValueChanged, AddressOf ChildItemChanged
            AddHandler DirectCast(ctrl, System.Windows.Forms.DateTimePicker).ValueChanged, AddressOf ChildItemChanged
        ElseIf TypeOf ctrl Is TextBoxBase Then
            RemoveHandler ctrl.TextChanged, AddressOf ChildItemChanged
            AddHandler ctrl.TextChanged, AddressOf ChildItemChanged
        ElseIf TypeOf ctrl Is DataGridView Then
            ' A grid's edit box changes its text before the cell's value is committed.
            RemoveHandler DirectCast(ctrl, DataGridView).CellValueChanged, AddressOf ChildItemChanged
            AddHandler DirectCast(ctrl, DataGridView).CellValueChanged, AddressOf ChildItemChanged
        End If
        RemoveHandler ctrl.ControlAdded, AddressOf Inner_ControlAdded
        AddHandler ctrl.ControlAdded, AddressOf Inner_ControlAdded
        For Each c As Control In ctrl.Controls
            Track(c)
        Next
    End Sub

    Private Sub Inner_ControlAdded(sender As Object, e As ControlEventArgs)
        Track(e.Control)
    End Sub

    ''' <summary> True when a setting control inside parent (not inside a nested section) was edited </summary>
    Private Shared Function ChildrenChanged(parent As Control) As Boolean
        For Each c As Control In parent.Controls
            If TypeOf c Is ConfigSection Then
                If DirectCast(c, ConfigSection).IsChanged Then Return True
            ElseIf ControlChanged(c) OrElse ChildrenChanged(c) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Shared Function ControlChanged(c As Control) As Boolean
        If TypeOf c Is CheckBox Then Return DirectCast(c, CheckBox).IsChanged
        If TypeOf c Is ComboBox Then Return DirectCast(c, ComboBox).IsChanged
        If TypeOf c Is NumericUpDown Then Return DirectCast(c, NumericUpDown).IsChanged
        If TypeOf c Is TextBox Then Return DirectCast(c, TextBox).IsChanged
        If TypeOf c Is DateTimePicker Then Return DirectCast(c, DateTimePicker).IsChanged
        Return False
    End Function

    Private Shared Sub ClearChildren(parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is ConfigSection Then Continue For
            If TypeOf c Is CheckBox Then DirectCast(c, CheckBox).IsChanged = False
            If TypeOf c Is ComboBox Then DirectCast(c, ComboBox).IsChanged = False
            If TypeOf c Is NumericUpDown Then DirectCast(c, NumericUpDown).IsChanged = False
            If TypeOf c Is TextBox Then DirectCast(c, TextBox).IsChanged = False
            If TypeOf c Is DateTimePicker Then DirectCast(c, DateTimePicker).IsChanged = False
            ClearChildren(c)
        Next
    End Sub
#End Region

#Region "Drawing and size"
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        TakeDarkThemeColours(Me)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    ''' <summary> Draws the title in the header column and a line under the section </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim fore = If(AppGlobals.ActiveColourTheme IsNot Nothing, AppGlobals.ActiveColourTheme.ForeGround, ForeColor)
        Dim border = If(AppGlobals.ActiveColourTheme IsNot Nothing, AppGlobals.ActiveColourTheme.Border, SystemColors.ControlDark)
        Using f As New Font(Font, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(0, 0, _HeaderWidth, Math.Max(0, Height - 1)), fore,
                                  TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
        End Using
        Using p As New Pen(border)
            e.Graphics.DrawLine(p, 0, Height - 1, Width, Height - 1)
        End Using
    End Sub

    ''' <summary> With DisableAutosize the section sizes its height only </summary>
    Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
        Dim s = MyBase.GetPreferredSize(proposedSize)
        If DisableAutosize Then s.Width = Width
        Return s
    End Function
#End Region

End Class
