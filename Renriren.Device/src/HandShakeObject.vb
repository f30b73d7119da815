Imports System.Reflection
Imports System.Security.Cryptography

''' <summary>
''' The program proves itself to the device library by making one of these with the Base64 of the
''' SHA-1 of the bytes of its product name's hash code. Until a matching one is made, every link
''' refuses to talk (CommsProtocol.HandShake).
''' </summary>
Public Class HandShakeObject

    Private Shared _Verified As Boolean

    ''' <summary> True once a HandShakeObject with the right value has been made </summary>
    Friend Shared ReadOnly Property Verified As Boolean
        Get
            Return _Verified
        End Get
    End Property

    Public Sub New(value As String)
        If value IsNot Nothing AndAlso value = ExpectedValue() Then _Verified = True
    End Sub

    ''' <summary> The value the running program must give, from its product name </summary>
    Private Shared Function ExpectedValue() As String
        Dim asm = If(Assembly.GetEntryAssembly(), Assembly.GetCallingAssembly())
        Dim product = New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(asm).ProductName
        Using sha1 = New SHA1CryptoServiceProvider
            Return Convert.ToBase64String(sha1.ComputeHash(BitConverter.GetBytes(product.GetHashCode)))
        End Using
    End Function

End Class
