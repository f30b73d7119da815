Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.IO
Imports System.Threading

''' <summary>
''' Stand-in for the gas-detection panels on a serial line: one simulated panel per process,
''' reading requests on stdin and answering on stdout (socat puts it on a pseudo-terminal).
''' Usage: PanelSim gasmonitor [levels...] | vortex &lt;address&gt; [levels...] |
''' gasmaster2 &lt;address&gt; [levels...] | gasmaster3 &lt;address&gt; [levels...].
''' The levels are the gas readings of channels 1, 2, ... in each channel's own unit; a single
''' "@file" takes them from that file instead (space separated), read again whenever the file
''' changes while the panel runs, as when test gas is put on a detector.
''' </summary>
Public Module Program

	Public Function Main(args As String()) As Integer
		If args.Length = 0 Then Return Usage()
		Dim input As New ByteSource(Console.OpenStandardInput())
		Dim output As Stream = Console.OpenStandardOutput()
		Select Case args(0).ToLowerInvariant()
			Case "gasmonitor"
				Call New GasMonitorSim(Levels(args, 1)).Serve(input, output)
			Case "vortex"
				If args.Length < 2 Then Return Usage()
				Call New VortexSim(CByte(args(1)), Levels(args, 2)).Serve(input, output)
			Case "gasmaster2", "gasmaster3"
				If args.Length < 2 Then Return Usage()
				Call New GasmasterSim(CByte(args(1)), If(args(0).EndsWith("3"), 3, 2), Levels(args, 2)).Serve(input, output)
			Case Else
				Return Usage()
		End Select
		Return 0
	End Function

	Private Function Usage() As Integer
		Console.Error.WriteLine("usage: PanelSim gasmonitor [levels...] | vortex <address> [levels...] | gasmaster2 <address> [levels...] | gasmaster3 <address> [levels...]")
		Return 2
	End Function

	''' <summary>
	''' The channel levels from args(first) on, or from the file args(first) names after "@": 16 of
	''' them, the missing ones 0. The panel keeps this array, so a file's later levels reach it.
	''' </summary>
	Private Function Levels(args As String(), first As Integer) As Single()
		Dim result(15) As Single
		If args.Length = first + 1 AndAlso args(first).StartsWith("@") Then
			Dim file = args(first).Substring(1), stamp As Date
			Dim follow = Sub()
							 If IO.File.GetLastWriteTimeUtc(file) = stamp Then Return
							 stamp = IO.File.GetLastWriteTimeUtc(file)
							 Dim values = Parse(IO.File.ReadAllText(file).Split(CType(Nothing, Char()), StringSplitOptions.RemoveEmptyEntries))
							 Array.Copy(values, result, Math.Min(values.Length, 16))
						 End Sub
			follow()
			Call New Thread(Sub()
								Do
									Thread.Sleep(200)
									Try
										follow()
									Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is FormatException
										stamp = Nothing  ' half written: read it again
									End Try
								Loop
							End Sub) With {.IsBackground = True}.Start()
		Else
			Dim values = Parse(args.Skip(first))
			Array.Copy(values, result, Math.Min(values.Length, 16))
		End If
		Return result
	End Function

	Private Function Parse(items As IEnumerable(Of String)) As Single()
		Return items.Select(Function(s) Single.Parse(s, CultureInfo.InvariantCulture)).ToArray()
	End Function

End Module

''' <summary>
''' Bytes from a stream, read by a background thread so that the panels can wait with a timeout
''' (the gap that ends a broken frame).
''' </summary>
Public Class ByteSource
	''' <summary> Returned by ReadByte when no byte came within the timeout </summary>
	Public Const TimedOut As Integer = -1
	''' <summary> Returned by ReadByte once the stream has ended </summary>
	Public Const Ended As Integer = -2

	Private ReadOnly Queue As New BlockingCollection(Of Integer)

	Public Sub New(stream As Stream)
		Dim reader As New Thread(
			Sub()
				Dim buffer(4095) As Byte
				Do
					Dim n As Integer
					Try
						n = stream.Read(buffer, 0, buffer.Length)
					Catch ex As IOException
						n = 0
					End Try
					If n <= 0 Then Exit Do
					For i As Integer = 0 To n - 1
						Queue.Add(buffer(i))
					Next
				Loop
				Queue.Add(Ended)
			End Sub)
		reader.IsBackground = True
		reader.Start()
	End Sub

	''' <summary> The next byte, TimedOut after timeout ms (Timeout.Infinite waits), or Ended </summary>
	Public Function ReadByte(timeout As Integer) As Integer
		Dim b As Integer
		If Not Queue.TryTake(b, timeout) Then Return TimedOut
		If b = Ended Then Queue.Add(Ended)
		Return b
	End Function
End Class
