' Picks the device class by the root element name of a device's XML configuration file and builds
' it through the generic GetDevice overload.
Imports System.IO

Public Class PanelFactory
	Inherits DeviceFactory

	Public Overrides Function GetDevice(xmlPath As FileInfo) As Device
		Dim newDevice As Device = Nothing

		Select Case New ConfigXmlDocument(xmlPath).GetRoot()
			Case "GasmasterII"
				newDevice = GetDevice(Of GasmasterII)(xmlPath)

			Case "GasmasterIII"
				newDevice = GetDevice(Of GasmasterIII)(xmlPath)

			Case "Vortex"
				newDevice = GetDevice(Of Vortex)(xmlPath)

			Case "GasMonitor"
				newDevice = GetDevice(Of GasMonitor)(xmlPath)

		End Select

		' A root name matching no case returns Nothing rather than throwing.
		Return newDevice

	End Function

End Class
