''' <summary>
''' Represents a response object from the Gasmaster
''' </summary>
Public Class Response
	Implements IMessage

	''' <summary>
	''' All Gasmaster responses should begin with the HeaderResponse character indicating
	''' that the message was received correctly and that NAK and ACK should not be considered.
	''' </summary>
	ReadOnly Property FunctionHeader As IMessage.Header Implements IMessage.FunctionHeader
		Get
			' RawBytes must hold at least 2 bytes, because FunctionHeader and FunctionCode
			' index them directly.
			Return CType(RawBytes(0), IMessage.Header)
		End Get
	End Property

	''' <summary>
	''' Responses should contain a Command Char which repeats the Command Char of the 
	''' Request object if successful.
	''' </summary>
	ReadOnly Property FunctionCode As IMessage.Command Implements IMessage.FunctionCode
		Get
			Return CType(RawBytes(1), IMessage.Command)
		End Get
	End Property

	''' <summary>
	''' Some functions return * for success and a different Command Char for failure.
	''' eg. the SetAddress, Access and SetTime commands should repeat the Command Char 
	''' if successful and 'space' if failure.
	''' </summary>
	ReadOnly Property FunctionSuccess As Boolean
		Get
			Dim result As Boolean = True

			Select Case FunctionCode
				Case IMessage.Command.SpecialCalData,
				 IMessage.Command.SpecialConfigData,
				 IMessage.Command.SpecialTimeData
					result = (RawBytes(0) = IMessage.Header.Response And RawBytes(1) = IMessage.Command.LogAcknowledge)

				' Here the reply code equals FunctionCode, so success rests only on the header
				' being '*'.
				Case IMessage.Command.ConfigSet,
					 IMessage.Command.SetCal
					result = (RawBytes(0) = IMessage.Header.Response And RawBytes(1) = Me.FunctionCode)

				' The lowercase codes and 'N' are the panel's failure replies.
				Case IMessage.Command.LogChecksumFail, GasMon.CalFail, GasMon.LogFail, GasMon.ZeroFail
					result = False
			End Select

			Return result
		End Get
	End Property

	''' <summary>
	''' The contained response data
	''' </summary>
	ReadOnly Property Data As Byte() Implements IMessage.Data
		Get
			Dim result As Byte() = Nothing

			If RawBytes.Length > 2 Then
				' Data is everything after the header and code, so a 2-byte reply gives
				' Nothing.
				result = CropArray(RawBytes, 2, Me.Length - 2, False)
			End If

			Return result
		End Get
	End Property

	''' <summary>
	''' Provides the full message length including STX, ETX and checksum but not delimiters.
	''' </summary>
	ReadOnly Property Length As Integer
		Get
			Return RawBytes.Length
		End Get
	End Property

	''' <summary>
	''' This holds the array passed to New, not a copy, so later changes to that array show
	''' here.
	''' </summary>
	Public RawBytes() As Byte

	''' <summary>
	''' Create new Response object from a given byte array
	''' </summary>
	''' <param name="raw">byte array containing Response content</param>
	Public Sub New(ByVal raw() As Byte)
		Me.RawBytes = raw
	End Sub

End Class
