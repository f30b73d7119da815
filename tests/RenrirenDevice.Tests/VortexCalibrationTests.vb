Imports System.IO
Imports Renriren.Device
Imports Xunit

''' <summary>
''' Vortex calibration against the panel stand-in: the cal backup file and how a zero or span
''' reading is judged before anything is written to the panel.
''' </summary>
<Collection("Serial")>
Public Class VortexCalibrationTests

    <Fact>
    Public Sub CalBackupRestoresThePanel()
        Dim file = Path.Combine(Path.GetTempPath(), "vxc-" & Guid.NewGuid().ToString("N") & ".vxc")
        Using panel As New SimulatedPanel("vortex 5")
            Dim cal = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).VortexConfiguration.Cal
            Assert.True(cal.ReadFromDevice())
            Assert.True(cal.ToFile(file))
            cal.ZeroLevel(3) = 170
            cal.ScaleFactor(3) = 190
            Assert.True(cal.WriteToDevice())
            Assert.True(cal.FromFile(file))
            Assert.True(cal.WriteToDevice())

            Dim again = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600).VortexConfiguration.Cal
            Assert.True(again.ReadFromDevice())
            Assert.Equal({160S, 200S}, {again.ZeroLevel(3), again.ScaleFactor(3)})
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ZeroAndSpanReadingsAreJudged()
        Using panel As New SimulatedPanel("vortex 5")
            ' Channel 1: a gas detector on 0 to 100 zeroed at 173, its raw counts set here.
            Dim vx = panel.Factory().GetDevice(Of Vortex)(panel.Port, 5, 9600)
            vx.VortexConfiguration.DetectorData(1).ZeroLevel = 173
            Dim judge = Function(raw As Short, level As Single)
                            vx.VortexOperational.RawGas(1) = raw
                            Return If(level = 0, vx.ZeroLevelOK(1), vx.CalLevelOK(1, level))
                        End Function
            ' Zero: 3 to 5 mA (raw 120 to 200). Span: above 7.2 mA and a gain from 180 to 220.
            Assert.Equal(VortexEnums.VortexCalResult.Pass, judge(173, 0))
            Assert.Equal(VortexEnums.VortexCalResult.FailAbove5mA, judge(480, 0))
            Assert.Equal(VortexEnums.VortexCalResult.FailBelow3mA, judge(100, 0))
            Assert.Equal(VortexEnums.VortexCalResult.Pass, judge(480, 50))
            Assert.Equal(VortexEnums.VortexCalResult.FailFactorBelow180, judge(480, 20))
            Assert.Equal(VortexEnums.VortexCalResult.FailFactorAbove220, judge(480, 60))
            Assert.Equal(VortexEnums.VortexCalResult.FailBelow7Pt2mA, judge(250, 50))
        End Using
    End Sub
End Class
