Option Strict On
Option Explicit On
Imports Renriren.Controls
Imports Renriren.Device


''' <summary>
''' Status card for one fire channel, refreshed from the active gas monitor's operational status.
''' </summary>
Public Class GasMonitorFlamCard
    Implements IGasMonitorCardControl

    Private _Name As String
    Private _Inhibit As Boolean = False
    Private _ChannelEnabled As Boolean = True

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The heading is fixed here; ChannelName does not change it.
        lblName.Text = "Fire"
        lblAlarm.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lblFault.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lblOpen.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lblShort.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lblFire.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lblZone.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lbl1.ForeColor = GasMonitorScreenControl.GasMonitorBackground
        lbl2.ForeColor = GasMonitorScreenControl.GasMonitorBackground

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property ChannelName As String Implements IGasMonitorCardControl.ChannelName
        Get
            Return _Name
        End Get
        Set(value As String)
            ' Only stored; nothing on the card displays it.
            _Name = value
        End Set
    End Property

    Public Property Index As Integer Implements IGasMonitorCardControl.Index
        Get
            ' Return the channel index as an Integer.
            Dim idx As Integer = 0
            ' The label text is the only store of the index. Non-numeric text yields 0, so every
            ' Index - 1 lookup would use -1.
            Integer.TryParse(lblIndex.Text, idx)
            Return idx
        End Get
        Set(value As Integer)
            ' Index is 1-based: index 3 reads channel slot 2 of the monitor arrays.
            lblIndex.Text = value.ToString()
        End Set
    End Property

    Public Property Inhibit As Boolean Implements IGasMonitorCardControl.Inhibit
        Get
            Return _Inhibit
        End Get
        Set(value As Boolean)
            _Inhibit = value
            ' The inhibit section's Enabled state is what shows inhibit as on or off.
            InhibitSection.Enabled = value
        End Set
    End Property

    Public Property ChannelEnabled As Boolean Implements IGasMonitorCardControl.ChannelEnabled
        Get
            Return _ChannelEnabled
        End Get
        Set(value As Boolean)
            _ChannelEnabled = value
            ' Set the visibility of this channel.
            lblAlarm.Visible = value
            ' Only the headings and inhibit section are hidden; the alarm and fault indicators
            ' stay visible.
            lblFault.Visible = value
            InhibitSection.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Specific details are on the Gas Monitor detailed information page.  We need
    ''' to be able to call a simple Init to set up the channel.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Init() Implements IGasMonitorCardControl.Init
        ' Get the gas monitor instance.
        Dim gm As GasMonitor = CType(ActiveDevice, GasMonitor)

        ' Set enabled.
        ChannelEnabled = gm.GasMonitorConfiguration.Data.ChannelData(Index - 1).Enabled

        ' Grab the alarm threshold.
        Dim threshold As Single = gm.GasMonitorConfiguration.Data.ChannelData(Index - 1).Alarms.Level(0).Threshold

        ' Update the card.
        UpdateValues()
    End Sub

    ''' <summary>
    ''' This procedure called when the card values need to be updated.
    ''' </summary>
    ''' <remarks>The alarm can only be acknowledged at the panel</remarks>
    Public Sub UpdateValues() Implements IGasMonitorCardControl.UpdateValues
        ' Get the gas monitor instance.
        Dim gm As GasMonitor = CType(ActiveDevice, GasMonitor)

        ' Set the value.
        Inhibit = gm.GasMonitorOperational.InhibitStatus(Index - 1)
        ' Level 1 lights zone 1, level 2 lights zone 2, and level 3 lights both.
        Alm1.Alarm1 = gm.GasMonitorOperational.AlarmLevel1(Index - 1) Or gm.GasMonitorOperational.AlarmLevel3(Index - 1)
        Alm1.Alarm2 = gm.GasMonitorOperational.AlarmLevel1(Index - 1) Or gm.GasMonitorOperational.AlarmLevel3(Index - 1)
        Alm2.Alarm1 = gm.GasMonitorOperational.AlarmLevel2(Index - 1) Or gm.GasMonitorOperational.AlarmLevel3(Index - 1)
        Alm2.Alarm2 = gm.GasMonitorOperational.AlarmLevel2(Index - 1) Or gm.GasMonitorOperational.AlarmLevel3(Index - 1)
        ' One fault flag drives all four indicators, so short and open always show together.
        FltOpen1.Enabled = gm.GasMonitorOperational.FaultPresent(Index - 1)
        FltOpen2.Enabled = gm.GasMonitorOperational.FaultPresent(Index - 1)
        FltShort1.Enabled = gm.GasMonitorOperational.FaultPresent(Index - 1)
        FltShort2.Enabled = gm.GasMonitorOperational.FaultPresent(Index - 1)
    End Sub
End Class
