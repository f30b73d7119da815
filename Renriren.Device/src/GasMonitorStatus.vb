Partial Public Class GasMonitor
    Partial Public Class OperationalData

        ''' <summary>
        ''' Reads the live state of all 16 channels: Access, then StatusLevel (16 levels, big-endian
        ''' singles, into Value(1..16)) and StatusAlarm (six 16-bit masks, in the order AlarmLevel1,
        ''' AlarmLevel2, AlarmLevel3, FaultPresent, CardFaultStatus, InhibitStatus). False when any
        ''' command fails; the arrays then keep their last values.
        ''' </summary>
        Public Overrides Function ReadFromDevice() As Boolean
            If Parent.IsVirtual Then Return True
            If Not GMComms.Command(IMessage.Command.Access, Parent.ModbusAddress) Then Return False

            If Not GMComms.Command(IMessage.Command.StatusLevel, 0) Then Return False
            Dim levels() As Byte = GMComms.ResultData
            If levels Is Nothing OrElse levels.Length < 64 Then Return False
            For ch As Integer = 1 To 16
                Value(ch) = FloatFromBytes(levels, (ch - 1) * 4)
            Next

            If Not GMComms.Command(IMessage.Command.StatusAlarm, 0) Then Return False
            Dim masks() As Byte = GMComms.ResultData
            If masks Is Nothing OrElse masks.Length < 12 Then Return False
            Dim arrays = {AlarmLevel1, AlarmLevel2, AlarmLevel3, FaultPresent, CardFaultStatus, InhibitStatus}
            For i As Integer = 0 To arrays.Length - 1
                SetBitArray(arrays(i), CropArray(masks, i * 2, 2))
            Next
            Return True
        End Function

    End Class
End Class
