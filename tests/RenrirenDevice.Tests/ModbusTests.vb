Imports System.IO
Imports Renriren.Device
Imports Xunit

''' <summary> The Modbus RTU rules the panel links rest on, and a link over a pty pair </summary>
<Collection("Serial")>
Public Class ModbusTests

    ''' <summary>
    ''' Frame layout: address 1, function 3, start register 0 as two bytes high first, count 10 as
    ''' two bytes, then CRC low byte C5 and high byte CD.
    ''' </summary>
    <Fact>
    Public Sub ReadRequestCarriesTheStandardCrcLowByteFirst()
        ' 01 03 00 00 00 0A is the textbook frame whose CRC-16/Modbus is 0xCDC5.
        Assert.Equal(New Byte() {1, 3, 0, 0, 0, 10, &HC5, &HCD}, ModbusComms.BuildReadRequest(1, 0, 10))
    End Sub

    <Fact>
    Public Sub ExceptionReplyGivesItsCodeAndFails()
        Dim request = ModbusComms.BuildReadRequest(5, 100, 2)
        Dim code As Byte
        ' In Modbus an exception reply sets the top bit of the function code: 3 becomes 0x83. The
        ' byte after it, 2, is the exception code handed back through code.
        Assert.False(ModbusComms.ValidateReply(request, ModbusComms.AddCRC({5, &H83, 2}), code))
        Assert.Equal(CByte(2), code)
        ' A reply with a broken CRC is refused without a code.
        Dim bad = ModbusComms.AddCRC({5, 3, 2, 0, 7})
        ' XOR with FF flips every bit of the CRC's high byte, so the check cannot match.
        bad(bad.Length - 1) = CByte(bad(bad.Length - 1) Xor &HFF)
        Assert.False(ModbusComms.ValidateReply(request, bad, code))
        ' code is 0 here even though the previous call set it to 2.
        Assert.Equal(CByte(0), code)
    End Sub

    <Fact>
    Public Sub ReadOverAPortSendsTheFrameAndParsesTheReplyBigEndian()
        ' The handshake object must exist before a ModbusComms is built. The last test shows
        ' construction failing without it.
        PtyPair.HandShake()
        Using pty As New PtyPair(), panel = pty.OpenPanelSide()
            Dim link As New ModbusComms(9600, pty.End1, 5, New PtyConnectionFactory(pty.End1))
            ' seen(7) has upper bound 7, so it holds the 8-byte read frame.
            Dim seen(7) As Byte
            Dim slave = Threading.Tasks.Task.Run(
                Sub()
                    Dim got = 0
                    Do While got < 8
                        ' A read may return fewer bytes than asked, so the loop keeps reading
                        ' until all 8 bytes are in.
                        got += panel.Read(seen, got, 8 - got)
                    Loop
                    ' Reply: address 5, function 3, byte count 4, then registers 0x1234 and
                    ' 0xFFFE.
                    Dim reply = ModbusComms.AddCRC({5, 3, 4, &H12, &H34, &HFF, &HFE})
                    panel.Write(reply, 0, reply.Length)
                    panel.Flush()
                End Sub)
            Assert.True(link.ReadRegisters(3000, 2))
            ' Waiting on the slave makes sure seen is fully filled before it is compared.
            slave.Wait(5000)
            Assert.Equal(ModbusComms.BuildReadRequest(5, 3000, 2), seen)
            Assert.Equal(New Byte() {&H12, &H34, &HFF, &HFE}, link.ResultBytes)
            ' The bytes at offset 2 are FF FE. Read big-endian as a signed 16-bit value, that is
            ' -2.
            Assert.Equal(-2S, AppGlobals.Int16FromBytes(link.ResultBytes, 2))
        End Using
    End Sub

    <Fact>
    Public Sub PortWithNothingAnsweringTimesOut()
        PtyPair.HandShake()
        Using pty As New PtyPair(), panel = pty.OpenPanelSide()
            Dim link As New ModbusComms(9600, pty.End1, 5, New PtyConnectionFactory(pty.End1)) With {.Timeout = 200}
            Dim watch = Stopwatch.StartNew()
            ' Nothing reads the panel side, so no reply ever comes and the write must fail.
            Assert.False(link.WriteRegisters(16, {3, 0}))
            ' The elapsed time must be at least the 200 ms Timeout and bounded above at 5 s.
            Assert.InRange(watch.ElapsedMilliseconds, 200, 5000)
        End Using
    End Sub

    <Fact>
    Public Sub LinkIsRefusedUntilTheProgramHasShakenHands()
        ' A fresh application domain has no HandShakeObject yet.
        Dim domain = AppDomain.CreateDomain("no-handshake", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' The probe is created inside the new domain. Because it inherits MarshalByRefObject,
            ' the call runs there through a proxy.
            Dim probe = CType(domain.CreateInstanceAndUnwrap(GetType(HandShakeProbe).Assembly.FullName, GetType(HandShakeProbe).FullName), HandShakeProbe)
            ' The port is never reached. The expected result is the handshake exception's type
            ' name, not "opened".
            Assert.Equal(GetType(HandShakeException).FullName, probe.TryOpen("/dev/ttyUSB9"))
        Finally
            ' Unloading in Finally frees the extra domain even when the assertion fails.
            AppDomain.Unload(domain)
        End Try
    End Sub
End Class

''' <summary> Runs in another application domain: opens a link and names what was thrown </summary>
Public Class HandShakeProbe
    Inherits MarshalByRefObject

    Public Function TryOpen(port As String) As String
        Try
            Dim link As New ModbusComms(9600, port, 1, New PtyConnectionFactory(port))
            Return "opened"
        Catch ex As Exception
            ' Only the type name, a string, goes back across the domain boundary.
            Return ex.GetType().FullName
        End Try
    End Function
End Class
