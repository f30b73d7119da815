''' <summary>
''' Subclasses BaseTile, but reading Header or Icon throws NotImplementedException, so instances
''' supply neither.
''' </summary>
Public Class BaseTileInheritor
    Inherits BaseTile

    Public Overrides ReadOnly Property Header As String
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overrides ReadOnly Property Icon As Image
        Get
            Throw New NotImplementedException()
        End Get
    End Property
End Class
