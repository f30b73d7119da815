''' <summary>
''' Writes single values into a caller-supplied byte buffer at a given index, for building gas
''' monitor messages. Four-byte values go through GMAddQuadToArray, which reverses BitConverter's
''' host-order bytes, and GMAddInt16ToArray reverses too, while GMAddUInt16ToArray and
''' GMAddBoolToArray keep host order. No method grows the buffer, so the caller sizes it.
''' </summary>
Module GasMon
    Public Const ChecksumPass As Byte = 89
    Public Const ChecksumFail As Byte = 78
    Public Const LogFail As Byte = 108
    Public Const CalFail As Byte = 99
    Public Const ZeroFail As Byte = 122
    Public Const NewLine As Byte = 13

    Public Sub GMAddFloatToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As Single)
        GMAddQuadToArray(bytes, insertIndex, BitConverter.GetBytes(value))
    End Sub

    ''' <summary>
    ''' On a little-endian host 258 (0x0102) is written as 01 02.
    ''' </summary>
    Public Sub GMAddInt16ToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As Short)
        Dim byteArray() As Byte = BitConverter.GetBytes(value)
        Array.Reverse(byteArray)
        Array.Copy(byteArray, 0, bytes, insertIndex, 2)
    End Sub

    ''' <summary>
    ''' Not reversed: on a little-endian host 258 is written as 02 01.
    ''' </summary>
    Public Sub GMAddUInt16ToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As UShort)
        Dim byteArray() As Byte = BitConverter.GetBytes(value)
        Array.Copy(byteArray, 0, bytes, insertIndex, 2)
    End Sub

    Public Sub GMAddBoolToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As Boolean)
        GMAddUInt16ToArray(bytes, insertIndex, If(value, 1, 0))
    End Sub

    Public Sub GMAddInt32ToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As Integer)
        GMAddQuadToArray(bytes, insertIndex, BitConverter.GetBytes(value))
    End Sub

    Public Sub GMAddUInt32ToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As UInteger)
        GMAddQuadToArray(bytes, insertIndex, BitConverter.GetBytes(value))
    End Sub
    ''' <summary>
    ''' GetBytes gives two bytes per Char and only the first is copied, so each character takes one
    ''' byte: the low byte of its UTF-16 code on a little-endian host.
    ''' </summary>
    Public Sub GMAddStringToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As String)
        Dim offset As Integer = 0
        Dim i As Integer
        For i = 0 To value.Length - 1
            Array.Copy(BitConverter.GetBytes(value(i)), 0, bytes, insertIndex + offset, 1)
            offset = offset + 1
        Next
    End Sub

    Public Sub GMAddByteToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value As Byte)
        bytes(insertIndex) = value
    End Sub

    ''' <summary>
    ''' Reverses the passed array in place, which is why callers pass a fresh GetBytes array.
    ''' </summary>
    Private Sub GMAddQuadToArray(ByRef bytes() As Byte, ByVal insertIndex As Integer, ByVal value() As Byte)
        Call Array.Reverse(value)
        Array.Copy(value, 0, bytes, insertIndex, 4)
    End Sub

    Public Function GMIntegerToString(ByVal value As Integer) As Byte()
        ' Three bytes fit decimal text of at most three characters, -99 to 999; 42 fills two of
        ' them before the CropArray call with the text length.
        Dim tmpArray(2) As Byte
        Dim tmpStr As String = value.ToString
        GMAddStringToArray(tmpArray, 0, tmpStr)
        tmpArray = AppGlobals.CropArray(tmpArray, 0, tmpStr.Length, False)
        Return tmpArray
    End Function
End Module
