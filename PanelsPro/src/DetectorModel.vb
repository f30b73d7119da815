''' <summary>
''' ModelItem whose constructor takes and stores its Index.
''' </summary>
Public Class DetectorModel
    Inherits ModelItem
    Public Sub New(idx As Integer)
        Me.Index = idx
    End Sub
End Class
