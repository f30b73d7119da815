' Displays one gas monitor channel as a card with a name label, a level bar, three alarm LEDs, and
' fault and inhibit indicators. Init reads the channel's configuration from the active device,
' shows or hides the card's sections, sets the bar's range from the alarm thresholds, and then
' calls UpdateValues. UpdateValues copies the live status into the properties, and their setters
' switch the LEDs and move the bar. Index must be set before either method, because both use it to
' pick the channel.
Imports Renriren

Public Class GasMonitorGasCard
    Implements IGasMonitorCardControl


    Private _Name As String

    ''' <summary>
    ''' Three elements, 0 to 2, holding alarms 1 to 3.
    ''' </summary>
    Private _Alarm(2) As Boolean
    Private _Inhibit As Boolean
    Private _Fault As Boolean

    Private _ChannelEnabled As Boolean


#Region "Properties"
    Public Property ChannelName As String Implements IGasMonitorCardControl.ChannelName
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value

            ' The name appears only while the channel is enabled. ChannelEnabled applies the same
            ' rule, so ChannelName and ChannelEnabled can be set in either order.
            If ChannelEnabled = True Then
                lblName.Text = _Name
            Else
                lblName.Text = ""
            End If
        End Set
    End Property

    Public Property Index As Integer Implements IGasMonitorCardControl.Index
        Get
            Dim tmp As Integer = 0

            ' TryParse leaves tmp at 0 when the label text is not an integer.
            Int32.TryParse(lblIndex.Text, tmp)

            Return tmp
        End Get
        Set(value As Integer)
            lblIndex.Text = value.ToString()
        End Set
    End Property


    Default Public Property Alarm(idx As Integer) As Boolean
        Get
            ' Alarm numbers are one-based. Reads outside 1 to 3 return False, and writes outside
            ' that range are ignored.
            If (idx > 0) And (idx <= 3) Then
                Return _Alarm(idx - 1)
            End If

            Return False

        End Get
        Set(value As Boolean)

            If (idx > 0) And (idx <= 3) Then
                _Alarm(idx - 1) = value
                ' AlarmLED returns Nothing outside 1 to 3, but the range check above keeps that
                ' case from reaching this line.
                AlarmLED(idx).Enabled = value
            End If

        End Set
    End Property

    Private ReadOnly Property AlarmLED(idx As Integer) As GasMonitorGasCardLED
        Get
            Select Case idx
                Case 1 : Return imgA1
                Case 2 : Return imgA2
                Case 3 : Return imgA3
            End Select
            Return Nothing
        End Get
    End Property
    Public Property Inhibit As Boolean Implements IGasMonitorCardControl.Inhibit
        Get
            Return _Inhibit
        End Get
        Set(value As Boolean)
            _Inhibit = value

            InhibitSection.Enabled = value
        End Set
    End Property
    Public ReadOnly Property Alarm1() As Boolean
        Get
            Return Alarm(1)
        End Get
    End Property

    Public ReadOnly Property Alarm2() As Boolean
        Get
            Return Alarm(2)
        End Get
    End Property

    Public ReadOnly Property Alarm3() As Boolean
        Get
            Return Alarm(3)
        End Get
    End Property

    Public Property Fault() As Boolean
        Get
            Return _Fault
        End Get
        Set(value As Boolean)
            _Fault = value

            LEDFault.Enabled = value
        End Set
    End Property

    Public Property Max() As Double
        Get
            Return lvlBar.Max
        End Get
        Set(val As Double)
            lvlBar.Max = val
        End Set
    End Property

    Public Property Level() As Double
        Get
            Return lvlBar.Value
        End Get
        Set(val As Double)
            lvlBar.Value = val
        End Set
    End Property

    Public Property ChannelEnabled As Boolean Implements IGasMonitorCardControl.ChannelEnabled
        Get
            Return _ChannelEnabled

        End Get
        Set(value As Boolean)
            _ChannelEnabled = value

            ' Same label rule as the ChannelName setter, so it uses the stored _Name even if the
            ' name was set first.
            If ChannelEnabled = True Then
                lblName.Text = _Name
            Else
                lblName.Text = ""
            End If

            ' Disabling the channel hides the indicator sections but leaves their stored flags and
            ' the bar value unchanged.
            lblAlarm.Visible = value
            GasSection.Visible = value
            FaultSection.Visible = value

            lblFault.Visible = value

            InhibitSection.Visible = value

        End Set
    End Property
#End Region


    Public Sub Init() Implements IGasMonitorCardControl.Init
        Dim d As Device.GasMonitor = ActiveDevice

        ChannelEnabled = d.GasMonitorConfiguration.Data.ChannelData(Index - 1).Enabled

        ChannelName = d.GasMonitorConfiguration.Data.ChannelData(Index - 1).Name

        'Special code for when the channel is an O2 channel
        If d.GasMonitorConfiguration.Data.ChannelData(Index - 1).IsOxygen = Device.GasMonitorGasChannelData.ChannelType.IsOxygen Then
            ' Thresholds below 20.9 raise the bar's minimum, and the rest lower its maximum. For
            ' example, thresholds 18, 19.5 and 23.5 give a bar from 19.5 to 23.5. With no
            ' threshold below 20.9 the minimum stays 0, and with none at or above it the maximum
            ' stays 100.
            Dim minLevel As Single = 0.0F
            Dim maxLevel As Single = 100.0F
            For i = 0 To 2
                Dim lvl As Single = d.GasMonitorConfiguration.Data.ChannelData(Index - 1).Alarms.Level(i).Threshold

                If lvl < 20.9 Then
                    If lvl > minLevel Then
                        minLevel = lvl
                    End If
                Else
                    If lvl < maxLevel Then
                        maxLevel = lvl
                    End If
                End If
            Next

            lvlBar.Min = minLevel
            lvlBar.Max = maxLevel
        Else
            ' The bar tops out at the lowest threshold. For example, thresholds 10, 20 and 50 give
            ' a bar from 0 to 10.
            Dim maxLevel As Single = Single.MaxValue

            For i = 0 To 2
                Dim lvl As Single = d.GasMonitorConfiguration.Data.ChannelData(Index - 1).Alarms.Level(i).Threshold
                If lvl < maxLevel Then
                    maxLevel = lvl
                End If
            Next

            lvlBar.Min = 0.0F
            ' When the lowest threshold is zero or negative, 0.1 is used so the bar's maximum
            ' stays above its minimum of zero.
            lvlBar.Max = If(maxLevel <= 0.0F, 0.1, maxLevel)

        End If

        ' Clears any earlier level before UpdateValues loads the live reading.
        lvlBar.Value = 0

        UpdateValues()
    End Sub

    ''' <summary>
    ''' Shows the panel's last reading, alarm levels, fault and inhibit for this card's channel.
    ''' </summary>
    Public Sub UpdateValues() Implements IGasMonitorCardControl.UpdateValues
        Dim d As Device.GasMonitor = ActiveDevice

        ' Value is indexed by channel number, the status bits from zero.
        Level = d.GasMonitorOperational.Value(Index)
        Alarm(1) = d.GasMonitorOperational.AlarmLevel1(Index - 1)
        Alarm(2) = d.GasMonitorOperational.AlarmLevel2(Index - 1)
        Alarm(3) = d.GasMonitorOperational.AlarmLevel3(Index - 1)
        Fault = d.GasMonitorOperational.FaultPresent(Index - 1)
        Inhibit = d.GasMonitorOperational.InhibitStatus(Index - 1)
    End Sub

End Class
