Imports System.Runtime.CompilerServices

''' <summary>
''' Dictionary helpers.
''' </summary>
Public Module ExtensionsModule

    ''' <summary>
    ''' The value stored under key; when there is none, a new TValue is stored and returned.
    ''' </summary>
    <Extension>
    Public Function GetOrCreate(Of TKey, TValue As New)(d As Dictionary(Of TKey, TValue), key As TKey) As TValue
        Dim value As TValue = Nothing
        If Not d.TryGetValue(key, value) Then
            value = New TValue()
            d.Add(key, value)
        End If
        Return value
    End Function

    ''' <summary>
    ''' The value stored under key, as a TNew; when there is none, a new TNew is stored and returned.
    ''' </summary>
    <Extension>
    Public Function GetOrCreate(Of TKey, TValue, TNew As {TValue, New})(d As Dictionary(Of TKey, TValue), key As TKey) As TNew
        Dim value As TValue = Nothing
        If d.TryGetValue(key, value) Then Return DirectCast(CObj(value), TNew)
        Dim created As New TNew()
        d.Add(key, created)
        Return created
    End Function

End Module
