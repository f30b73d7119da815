Partial Public Class GasMonitor
    ''' <summary> Bits of a channel's Flag byte </summary>
    Public Enum ChFlag As Byte
        ''' <summary> The channel is switched off (ChData.Enabled is Flag &lt;&gt; Disabled) </summary>
        Disabled = &H20
    End Enum
End Class
