''' <summary>
''' A frame starts with a header byte and then a command byte; these enums hold both as ASCII
''' codes.
''' </summary>
Public Interface IMessage
	''' <summary>
	''' Possible header values as the first byte in the message
	''' </summary>
	Enum Header As Byte
		Request = 33 'Asc("!")
		Response = 42 'Asc("*")
	End Enum

	''' <summary>
	''' All possible command characters send to or come from the Gasmaster.
	''' </summary>
	''' <remarks>
	''' All interaction with the Gasmaster takes place by an exchange of these letters as ASCII codes
	''' </remarks>
	Enum Command As Byte
		Access = Asc("A")
		AddressSet = Asc("D")
		Echo = Asc("E")
		SetCal = Asc("X")
		StatusLevel = Asc("R")
		StatusAlarm = Asc("O")
		TimeGet = Asc("T")
		TimeSet = Asc("K")
		ChannelCal = Asc("C")
		ChannelZero = Asc("Z")
		ConfigGet = Asc("G")
		ConfigSet = Asc("S")
		LogRead = Asc("L")
		LogClear = Asc("W")
		LogAcknowledge = Asc("Y")
		LogChecksumFail = Asc("N")
		LogAbort = Asc("Q")
		''' <summary>
		''' Special commands use digits, and Request sends some of them with no header byte.
		''' </summary>
		SpecialRead = Asc("1")
		SpecialDefault = Asc("2")
		SpecialTimeData = Asc("3")
		SpecialConfigData = Asc("4")
		SpecialCalData = Asc("5")
	End Enum

	ReadOnly Property FunctionHeader As Header
	ReadOnly Property FunctionCode As Command
	ReadOnly Property Data As Byte()

End Interface
