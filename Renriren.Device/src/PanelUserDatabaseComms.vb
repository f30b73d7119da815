Public Class PanelUserDatabaseComms
	Inherits UserDatabaseComms

	''' <summary>
	''' Treat as singleton in association with Panels on the PC
	''' </summary>
	''' <param name="dbFactory">Optional database factory</param>
	''' <param name="devFactory">Optional device factory</param>
	Public Sub New(Optional dbFactory As IDatabaseConnectionFactory = Nothing, Optional devFactory As IDeviceFactory = Nothing)
		MyBase.New(dbFactory)

		' Falls back to a plain DeviceFactory when none is given.
		If devFactory Is Nothing Then
			Me.DevFactory = New DeviceFactory()
		Else
			Me.DevFactory = devFactory
		End If

		DatabasePath = UserDatabasePath
	End Sub

	''' <summary>
	''' Treat as singleton in association with Panels on the PC
	''' </summary>
	''' <param name="path">file path to the user database</param>
	''' <param name="dbFactory">Optional database factory</param>
	''' <param name="devFactory">Optional device factory</param>
	Public Sub New(path As String, Optional dbFactory As IDatabaseConnectionFactory = Nothing, Optional devFactory As IDeviceFactory = Nothing)
		Me.New(dbFactory, devFactory)

		' This is set after the chained constructor, so the given path replaces the one it
		' assigned.
		UserDatabasePath = path
		DatabasePath = path
	End Sub

	''' <summary>
	''' Return the specified device, not inferring a specific type
	''' </summary>
	''' <param name="name">The name of the requested device</param>
	''' <param name="type">What type of device to expect</param>
	Overrides Function GetDevice(name As String, type As DeviceType) As Device
		Dim result As Device = Nothing
		Dim id As Integer = -1

		' Existence is checked first, so a missing name throws NameNotFoundException even for
		' an unsupported type. A name that exists with an unlisted type throws
		' UnknownDeviceTypeException.
		If ExistsInDatabase(name, type, id) Then
			Select Case type
				Case DeviceType.Vortex
					result = DevFactory.GetDevice(Of Vortex)(name)

				Case DeviceType.GasMonitor
					result = DevFactory.GetDevice(Of GasMonitor)(name)

				Case DeviceType.GasmasterII
					result = DevFactory.GetDevice(Of GasmasterII)(name)

				Case DeviceType.GasmasterIII
					result = DevFactory.GetDevice(Of GasmasterIII)(name)

				Case Else
					Throw New UnknownDeviceTypeException()
			End Select

		Else
			Throw New NameNotFoundException(name)

		End If

		Return result

	End Function

End Class
