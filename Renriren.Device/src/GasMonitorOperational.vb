Partial Public Class GasMonitor
    Public Class OperationalData
        Inherits Device.OperationalData

        ''Additional to base
        Private ReadOnly Property GMComms() As GasMonitorComms
            Get
                Return DirectCast(Parent, GasMonitor).GMComms
            End Get
        End Property

        ''' <summary>
        ''' Holds values for indices 9 to 16.
        ''' </summary>
        Private _Value As Single() = New Single(8 - 1) {}

        Default Public Overrides Property Value(ByVal idx As Integer) As Single
            Get
                ' Indices up to 8 go to the base. Index 9 maps to _Value(0) and 16 to _Value(7);
                ' anything above 16 throws.
                If idx <= 8 Then
                    Return MyBase.Value(idx)
                Else
                    Return Me._Value(idx - 9)
                End If
            End Get
            Set(ByVal value As Single)
                If idx <= 8 Then
                    MyBase.Value(idx) = value
                Else
                    Me._Value(idx - 9) = value
                End If
            End Set
        End Property

        Public Property AlarmLevel1() As BitArray = New BitArray(16)
        Public Property AlarmLevel2() As BitArray = New BitArray(16)
        Public Property AlarmLevel3() As BitArray = New BitArray(16)
        Public Property FaultPresent() As BitArray = New BitArray(16)
        Public Property CardFaultStatus() As BitArray = New BitArray(16)
        Public Property InhibitStatus() As BitArray = New BitArray(16)


        Public Sub New(ByVal dev As Device)
            MyBase.New(dev)
        End Sub

        ''' <summary>Private method to return a formatted BitArray </summary>
        ''' <param name="array">BitArray</param>
        ''' <param name="bytes">Returned as Modbus data</param>
        ''' <remarks></remarks>
        Private Sub SetBitArray(ByRef array As BitArray, ByVal bytes() As Byte)
            ' Bit 7 of each byte becomes the lowest index, so bytes &H80, &H01 set bits 0 and 15.
            Dim b1 As New BitArray(New Byte() {bytes(0)})
            Dim b2 As New BitArray(New Byte() {bytes(1)})
            BitArrayReverse(b1)
            BitArrayReverse(b2)
            BitArrayCopy(b1, array, 0)
            BitArrayCopy(b2, array, 8)
        End Sub

        ''' <summary>Private method to reverse the bit orientation within the BitArray</summary>
        ''' <param name="array">BitArray to reverse</param>
        ''' <remarks></remarks>
        Private Sub BitArrayReverse(ByRef array As BitArray)
            Dim length As Integer = array.Length
            For i As Integer = 0 To (length \ 2) - 1
                Dim cp As Boolean = array(i)
                array(i) = array(length - i - 1)
                array(length - i - 1) = cp
            Next i
        End Sub

        ''' <summary>Private method to copy bits from a BitArray</summary>
        ''' <param name="src">BitArray to copy bits from</param>
        ''' <param name="dst">BitArray to copy bits to </param>
        ''' <param name="offset">Offset from the start of the target</param>
        ''' <remarks></remarks>
        Private Sub BitArrayCopy(ByVal src As BitArray, ByRef dst As BitArray, ByVal offset As Integer)
            For i As Integer = 0 To src.Length - 1
                dst(i + offset) = src(i)
            Next i
        End Sub

        ''' <summary>Breaks down the channel information</summary>
        ''' <param name="channel">Specifies which channel you are interested in </param>
        ''' <returns>ChannelInfo object containing the relevent information</returns>
        Public Function GetChannelInfo(ByVal channel As Integer) As ChannelInfo
            Dim ci As ChannelInfo = Nothing

            ' Virtual devices get an all-zero result without using comms. A failed command returns
            ' Nothing.
            If Parent.IsVirtual Then
                ci = New ChannelInfo With {.ADC = 0, .Gain = 0, .Span = 0, .Value = 0, .Zero = 0}
            Else
                If GMComms.Command(IMessage.Command.Access, GMIntegerToString(Parent.ModbusAddress), 1) = False Then
                    Return Nothing
                Else
                    If GMComms.Command(IMessage.Command.SpecialRead, GMIntegerToString(channel), 1) = False Then
                        Return Nothing
                    Else
                        ci = New ChannelInfo(System.Text.Encoding.ASCII.GetString(GMComms.ResultData))
                    End If
                End If
            End If

            Return ci
        End Function

        Public Class ChannelInfo
            Public Sub New()
            End Sub

            Public Sub New(ByVal str As String)
                ''We want
                '' cordata=XXX.XXE+0X rawdata=XXXXX zero=XXXXX gain=X.XXXXE+00 span=XXX.X, processing the line endings - a pain!!!
                RawString = str
                ' Fields must arrive in the order cordata, rawdata, zero, gain, span. Trim removes
                ' the whitespace and line-break characters left after the split. rawdata and zero
                ' must fit in a UInt16.
                Dim bits() As String = RawString.Split(Environment.NewLine)

                Me.Value = Single.Parse(bits(0).Replace("cordata=", "").Trim(), System.Globalization.CultureInfo.InvariantCulture)
                Me.ADC = UInt16.Parse(bits(1).Replace("rawdata=", "").Trim())
                Me.Zero = UInt16.Parse(bits(2).Replace("zero=", "").Trim())
                Me.Gain = Single.Parse(bits(3).Replace("gain=", "").Trim(), System.Globalization.CultureInfo.InvariantCulture)
                Me.Span = Single.Parse(bits(4).Replace("span=", "").Trim(), System.Globalization.CultureInfo.InvariantCulture)
            End Sub

            Public RawString As String
            Public Value As Single
            Public ADC As UInt16
            Public Zero As UInt16
            Public Gain As Single
            Public Span As Single
        End Class

    End Class
End Class
