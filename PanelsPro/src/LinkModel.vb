''' <summary>
''' Connects a source and target ModelItem with a VortexAlarmNotify type; Matches compares two links
''' on all three.
''' </summary>
Public Class LinkModel
    Inherits ModelItem
    Public Source As ModelItem
    Public Target As ModelItem
    Public Type As Renriren.Device.VortexEnums.VortexAlarmNotify

    Public Sub New(src As ModelItem, tgt As ModelItem, t As Renriren.Device.VortexEnums.VortexAlarmNotify)
        Source = src
        Target = tgt
        Type = t
    End Sub

    Public Function Matches(link As LinkModel) As Boolean

        ' Ends are compared by reference, so distinct items with equal Index never match.
        If link.Source IsNot Me.Source Then Return False
        If link.Target IsNot Me.Target Then Return False
        If link.Type <> Me.Type Then Return False
        Return True
    End Function
End Class
