''' <summary>
''' Builds an outgoing frame. Bytes validates first and throws ArgumentException when the
''' command or the data length breaks the rules in ValidateData.
''' </summary>
Public Class Request
	Implements IMessage

	''' <summary>
	''' Specifies the request header in commands sent to Gasmacs
	''' </summary>
	ReadOnly Property FunctionHeader As IMessage.Header Implements IMessage.FunctionHeader
		Get
			Return IMessage.Header.Request
		End Get
	End Property

	Private _FunctionCode As IMessage.Command
	Public ReadOnly Property FunctionCode As IMessage.Command Implements IMessage.FunctionCode
		Get
			Return _FunctionCode
		End Get
	End Property

	Private _Data As Byte()
	Public ReadOnly Property Data As Byte() Implements IMessage.Data
		Get
			Return _Data
		End Get
	End Property

	''' <summary>
	''' Creates a new Request from a command and its data bytes.
	''' </summary>
	''' <param name="cmd">Command to send</param>
	''' <param name="data">Data bytes for the command</param>
	Public Sub New(ByVal cmd As IMessage.Command, ByVal data As Byte())
		_FunctionCode = cmd
		_Data = data
	End Sub

	''' <summary>
	''' Converts this Request object into a Byte() array 
	''' for sending to the Gasmaster.
	''' </summary>
	ReadOnly Property Bytes As Byte()
		Get
			If Not ValidateRequest() Then Throw New ArgumentException()

			' The whole frame must fit in 2048 bytes. nRequestLength counts the bytes written
			' before the terminator.
			Dim frame(2047) As Byte
			Dim nRequestLength As Integer = 0

			' 32 is a space placed between command and data, and it also turns on the CR
			' terminator. 0 turns both off.
			Dim separator As Byte = 32
			Select Case FunctionCode
				Case IMessage.Command.SpecialDefault
					' This frame has no header byte: "DLFE" then CR, 5 bytes in all.
					AddStringToArray(frame, 0, "DLFE", False)
					nRequestLength = 4
				Case IMessage.Command.SpecialRead
					' Sent as "ERDA", a space, the data, then CR, so 3 data bytes give a
					' 9-byte frame.
					AddStringToArray(frame, 0, "ERDA", False)
					nRequestLength = 4
				Case IMessage.Command.LogAcknowledge,
					 IMessage.Command.LogChecksumFail
					frame(0) = IMessage.Header.Request
					frame(1) = FunctionCode
					' This is set to 1, not 2, so the final crop keeps only the header and
					' code: 2 bytes with no CR.
					nRequestLength = 1
					separator = 0
				Case IMessage.Command.SpecialCalData,
					 IMessage.Command.SpecialConfigData,
					 IMessage.Command.SpecialTimeData
					' The data is sent raw, with no header or terminator. A separator of 0 keeps
					' the block from being appended again below.
					Data.CopyTo(frame, 0)
					' This is Length - 1 because the crop adds one, so 7 time bytes give a
					' 7-byte frame.
					nRequestLength = Data.Length - 1
					separator = 0
				Case Else
					frame(0) = IMessage.Header.Request
					frame(1) = FunctionCode
					' For example, Echo with one byte gives "!E", a space, the byte and CR, 5
					' bytes. TimeGet with no data gives "!T" and CR, 3 bytes.
					nRequestLength = 2
			End Select

			If Me.Data IsNot Nothing AndAlso separator <> 0 Then
				AddByteToArray(frame, nRequestLength, separator)
				Me.Data.CopyTo(frame, nRequestLength + 1)
				nRequestLength += 1 + Me.Data.Length
			End If

			If separator = 32 Then
				AddByteToArray(frame, nRequestLength, GasMon.NewLine)
			End If

			' The length is nRequestLength + 1 so it takes in the CR or, where there is none,
			' the last byte.
			Return CropArray(frame, 0, nRequestLength + 1, False)
		End Get
	End Property

	Public Function ValidateRequest() As Boolean
		If Not ValidateCommand() Then Return False
		If Not ValidateData() Then Return False

		Return True
	End Function

	''' <summary>
	''' Checks that Request.Command is a valid command as specifed in the Command ENUM
	''' </summary>
	Private Function ValidateCommand() As Boolean
		Dim result As Boolean = False

		' Check that given command is valid
		For Each cmd As Byte In [Enum].GetValues(GetType(IMessage.Command))
			If cmd = FunctionCode Then
				result = True
				Exit For
			End If
		Next

		Return result
	End Function

	''' <summary>
	''' Ensure that the associated data for the current
	''' message is above/below the expected length based
	''' upon the specified command.
	''' </summary>
	''' <returns>True is data is valid, else False</returns>
	Private Function ValidateData() As Boolean
		Dim result As Boolean = False

		' Every Command member is listed here. The first and third groups need data of any
		' length, and the last group must have none.
		Select Case FunctionCode
			Case IMessage.Command.Access,
				 IMessage.Command.AddressSet,
				 IMessage.Command.StatusAlarm,
				 IMessage.Command.StatusLevel
				result = (Me.Data IsNot Nothing)
			Case IMessage.Command.Echo
				result = (Me.Data IsNot Nothing AndAlso Me.Data.Length = 1)
			Case IMessage.Command.ChannelZero,
				 IMessage.Command.SpecialRead,
				 IMessage.Command.ChannelCal
				result = (Me.Data IsNot Nothing)
			Case IMessage.Command.SpecialTimeData
				' Time data is exactly 7 bytes.
				result = (Me.Data IsNot Nothing AndAlso Me.Data.Length = 7)
			Case IMessage.Command.SpecialCalData
				result = (Me.Data IsNot Nothing AndAlso Me.Data.Length = GasMonitor.CalData.Size)
			Case IMessage.Command.SpecialConfigData
				result = (Me.Data IsNot Nothing AndAlso Me.Data.Length = GasMonitor.GMData.Size)
			Case IMessage.Command.LogAcknowledge,
				 IMessage.Command.LogAbort,
				 IMessage.Command.LogChecksumFail,
				 IMessage.Command.LogClear,
				 IMessage.Command.LogRead,
				 IMessage.Command.ConfigGet,
				 IMessage.Command.ConfigSet,
				 IMessage.Command.SetCal,
				 IMessage.Command.SpecialDefault,
				 IMessage.Command.TimeGet,
				 IMessage.Command.TimeSet
				result = (Me.Data Is Nothing)
		End Select

		Return result
	End Function

	''' <summary>
	''' Specifies if the specified Command gets a Response 
	''' from the target device
	''' </summary>
	ReadOnly Property ResponseExpected As Boolean
		Get
			Dim result As Boolean = False

			' Access, AddressSet, LogAbort and SpecialDefault expect no reply.
			Select Case FunctionCode
				Case IMessage.Command.ChannelZero,
					 IMessage.Command.LogAcknowledge,
					 IMessage.Command.LogRead,
					 IMessage.Command.LogClear,
					 IMessage.Command.ChannelCal,
					 IMessage.Command.LogChecksumFail,
					 IMessage.Command.SpecialRead,
					 IMessage.Command.SpecialTimeData,
					 IMessage.Command.SpecialConfigData,
					 IMessage.Command.SpecialCalData,
					 IMessage.Command.ConfigGet,
					 IMessage.Command.ConfigSet,
					 IMessage.Command.Echo,
					 IMessage.Command.StatusAlarm,
					 IMessage.Command.StatusLevel,
					 IMessage.Command.TimeGet,
					 IMessage.Command.TimeSet,
					 IMessage.Command.SetCal
					result = True
			End Select

			Return result
		End Get
	End Property

	''' <summary>
	''' Provides the full message length including STX, ETX and checksum but not delimters.
	''' </summary>
	ReadOnly Property ResponseSize As Integer
		Get
			' 2 is the header plus the function code, which is the size of a reply with no
			' data.
			Dim result As Integer = 2

			Select Case FunctionCode
				Case IMessage.Command.SpecialRead
					' -1 marks a reply of variable length. StandardValidation skips the length
					' check for it.
					result = -1

				Case IMessage.Command.TimeGet
					result = 9
				Case IMessage.Command.TimeSet
					result = 2
				Case IMessage.Command.SpecialTimeData
					result = 2

				Case IMessage.Command.Echo
					result = 2

				Case IMessage.Command.LogClear
					result = 2
				Case IMessage.Command.LogAcknowledge,
					 IMessage.Command.LogChecksumFail,
					 IMessage.Command.LogRead
					result = 2

				Case IMessage.Command.StatusAlarm
					result = 14
				Case IMessage.Command.StatusLevel
					result = 66

				Case IMessage.Command.ConfigGet
					' This reply carries both the GMData and the CalData blocks after the
					' header and code.
					result = 2 + GasMonitor.GMData.Size + GasMonitor.CalData.Size
				Case IMessage.Command.ConfigSet
					result = 2
				Case IMessage.Command.SpecialConfigData
					result = 2

				Case IMessage.Command.SetCal
					result = 2
				Case IMessage.Command.SpecialCalData
					result = 2
				Case IMessage.Command.ChannelCal
					result = 2
				Case IMessage.Command.ChannelZero
					result = 2
			End Select

			Return result
		End Get
	End Property

	''' <summary>
	''' Perform the specific validate checks on responses from the Vortex
	''' </summary>
	Function ValidateResponse(response As Response) As Boolean
		Dim result As Boolean = True

		Select Case FunctionCode

			' These replies are accepted without even checking the header.
			Case IMessage.Command.SpecialRead,
			 IMessage.Command.SpecialDefault,
			 IMessage.Command.LogChecksumFail,
			 IMessage.Command.LogAcknowledge
				' These responses are accepted without validation

			Case IMessage.Command.ChannelCal
				' The panel may reply with a lowercase 'c', 'l' or 'z' instead of the command
				' letter. Both forms pass here, and Response.FunctionSuccess reports the
				' lowercase ones as failures.
				result = StandardValidation(response, New Byte() {GasMon.CalFail})

			Case IMessage.Command.LogRead
				result = StandardValidation(response, New Byte() {GasMon.LogFail})

               Case IMessage.Command.ChannelZero
                   result = StandardValidation(response, New Byte() {GasMon.ZeroFail})

               Case IMessage.Command.SpecialTimeData,
			 IMessage.Command.SpecialConfigData,
			 IMessage.Command.SpecialCalData
                   ' Acknowledge (Y) and Checksum Failure (N) are also accepted
                   result = StandardValidation(response, New Byte() {IMessage.Command.LogAcknowledge, IMessage.Command.LogChecksumFail})

               Case Else
                   result = StandardValidation(response)

           End Select

           Return result

       End Function

       ''' <summary>
       ''' Performs most common functional response verification steps
       ''' </summary>
       ''' <param name="response">Reponsed to be verified</param>
       ''' <param name="additionalFunctions">Array of possible additional function codes due to prior command</param>
       Private Function StandardValidation(response As Response, Optional additionalFunctions() As Byte = Nothing)
           Dim result As Boolean

           ' A reply must start with '*' (42).
           If response.FunctionHeader <> IMessage.Header.Response Then
               result = False

           Else
               ' Does the Response object have a function code matching this request?
               If additionalFunctions IsNot Nothing Then
                   ' Response can be a special set, or the original function type
                   result = False

                   ' Is the original function code
                   If response.FunctionCode = Me.FunctionCode Then
                       result = True

                   Else
                       For Each additionalFunction As Byte In additionalFunctions
                           If response.FunctionCode = additionalFunction Then
                               result = True
                               Exit For
                           End If
                       Next

                   End If

                   If Not result Then Return False

               Else
                   ' Response should be the same
                   If response.FunctionCode <> Me.FunctionCode Then Return False

               End If

               ' The Response object returned MUST be the same length as promised.
               ' This check does not apply to the SpecialReadback responses or log
               ' as these can be of different length.
               If (Me.FunctionCode <> IMessage.Command.SpecialRead And
                  Me.FunctionCode <> IMessage.Command.LogRead And
                  Me.FunctionCode <> IMessage.Command.LogAcknowledge And
                  Me.FunctionCode <> IMessage.Command.LogChecksumFail) AndAlso
                 response.Length <> Me.ResponseSize Then
                   Return False
               Else
                   result = True

               End If

           End If

           Return result
       End Function

   End Class
