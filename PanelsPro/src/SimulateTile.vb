''' <summary>
''' A simulation tile that copies a detector tile's index, model item, icon and header, and shows
''' check boxes for alarm, inhibit, fault and information states. The read-only flag properties
''' report those boxes directly. Toggling any box raises Changed, so a listener can re-read the
''' flags after each event.
''' </summary>
Public Class SimulateTile

    ''' <summary>
    ''' Carries no detail of which flag changed, so handlers must read every flag they need.
    ''' </summary>
    Public Event Changed As EventHandler

    Dim Index As Integer

    Public Property WorkingLocation As Point
    Public Property SourceLocation As Point
    Public Property TargetLocation As Point

    ''' <summary>
    ''' Each flag reads its check box at call time, giving the current UI state rather than a stored
    ''' copy.
    ''' </summary>
    Public ReadOnly Property Alarm1 As Boolean
        Get
            Return Me.chkAlarm1.Checked
        End Get
    End Property

    Public ReadOnly Property Alarm2 As Boolean
        Get
            Return Me.chkAlarm2.Checked
        End Get
    End Property

    Public ReadOnly Property Alarm3 As Boolean
        Get
            Return Me.chkAlarm3.Checked
        End Get
    End Property

    Public ReadOnly Property Inhibit As Boolean
        Get
            Return Me.chkInhibit.Checked
        End Get
    End Property

    Public ReadOnly Property Fault As Boolean
        Get
            Return Me.chkFault.Checked
        End Get
    End Property

    Public ReadOnly Property HiInfo As Boolean
        Get
            Return Me.chkHiInfo.Checked
        End Get
    End Property

    Public ReadOnly Property LoInfo As Boolean
        Get
            Return Me.chkLoInfo.Checked
        End Get
    End Property

    Public ModelItem As ModelItem

    Public Sub New(child As DetectorTile, device As Renriren.Device.Vortex)
        InitializeComponent()
        Me.Index = child.Index
        Me.ModelItem = child.ModelItem
        Me.imgItem.BackgroundImage = child.IconToDraw
        Me.lblItem.Text = child.Header
        Me.chkAlarm1.Image = My.Resources.ic_alarm1
        Me.chkAlarm2.Image = My.Resources.ic_alarm2
        Me.chkAlarm3.Image = My.Resources.ic_alarm3
        Me.chkInhibit.Image = Renriren.Controls.AppGlobalsModule.DarkImage(My.Resources.alarm_inhibit)
        Me.chkFault.Image = My.Resources.ic_error_red
        Me.chkHiInfo.Image = My.Resources.info_high
        Me.chkLoInfo.Image = My.Resources.info_low
    End Sub

    ''' <summary>
    ''' This single handler covers all seven boxes and fires on both checking and unchecking.
    ''' </summary>
    Private Sub CheckChanged(sender As Object, e As EventArgs) Handles chkAlarm1.CheckedChanged, chkAlarm2.CheckedChanged, chkAlarm3.CheckedChanged, chkFault.CheckedChanged, chkInhibit.CheckedChanged, chkLoInfo.CheckedChanged, chkHiInfo.CheckedChanged
        RaiseEvent Changed(Me, New EventArgs)
    End Sub

End Class
