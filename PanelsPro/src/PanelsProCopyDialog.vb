' Copy dialog whose constructor passes an optional show-type flag, defaulting to True, straight to
' the base constructor.
Imports Renriren.Controls

Public Class PanelsProCopyDialog

    Public Sub New(Optional _showType As Boolean = True)
        MyBase.New(_showType)
    End Sub

End Class
