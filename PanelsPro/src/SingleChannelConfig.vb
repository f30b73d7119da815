''' <summary>
''' Sets up one module's configuration group: Init captions the group box from Index, so Index must
''' be assigned before Init, then runs InitCombos.
''' </summary>
Public Class SingleChannelConfig

    Private _Index As Integer

    Public Sub Init()
        grpChannel.Text = "Module " & Index.ToString
        For ctr As Integer = 1 To 4
        Next
        InitCombos()
    End Sub

    Private Sub InitCombos()
        For ctr As Integer = 1 To 4
        Next
    End Sub

    Private Sub InitCombo(ByVal combo As Renriren.Controls.ComboBox, ByVal enumType As Type)
        ' Clearing first lets repeated calls rebuild the list without duplicates; each enum member
        ' is added with its name as text and the value itself attached.
        combo.Items.Clear()

        For Each inst As Object In [Enum].GetValues(enumType)
            combo.AddItem(inst.ToString, inst)
        Next
    End Sub

    Public Property Index() As Integer
        Get
            Return _Index
        End Get
        Set(ByVal value As Integer)
            _Index = value
        End Set
    End Property
End Class
