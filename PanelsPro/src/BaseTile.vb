' Defines the panel tiles for vote sources and vote receivers. VoteTile stores a link type and
' repaints when it changes, while the fault, sounder and group tiles pin that link type to a fixed
' value and ignore assignments. GroupTile and RelayTile implement IVoteReceiver: each keeps a
' required vote count that repaints on change and is drawn as a footer beside a darkened flag
' icon. Group tiles turn their vote block into a zero-based Index by subtracting 127. Relay tiles
' use the vote block's own value as Index and read the relay's identity from the device
' configuration at Index + 1.
Imports Renriren.Controls
Imports Renriren.Controls.AppGlobalsModule
Imports Renriren.Controls.ExtensionsModule
Imports Renriren.Device
Imports Renriren.Device.ConfigExtensionsModule
Imports Renriren.Device.DeviceExtensionsModule
Imports Renriren.Device.VortexEnums

Public Class VoteTile
    Inherits BaseTileInheritor
    ''' <summary>
    ''' Until a value is assigned, the tile reports ALARM_OFF.
    ''' </summary>
    Private _LinkType As VortexEnums.VortexAlarmNotify = VortexEnums.VortexAlarmNotify.ALARM_OFF

    ''' <summary>
    ''' The setter stores the value and calls Refresh so the tile repaints. Subclasses override this
    ''' property to return a fixed value.
    ''' </summary>
    Public Overridable Property LinkType As VortexEnums.VortexAlarmNotify
        Set(ByVal value As VortexEnums.VortexAlarmNotify)
            _LinkType = value
            Refresh()
        End Set
        Get
            Return _LinkType
        End Get
    End Property
End Class

Public Class FaultTile
    Inherits VoteTile
    Private Device As Device

    ''' <summary>
    ''' Always returns FAULT, and the empty setter discards assignments, so setting LinkType on this
    ''' tile changes nothing.
    ''' </summary>
    Public Overrides Property LinkType As VortexEnums.VortexAlarmNotify
        Set(ByVal value As VortexEnums.VortexAlarmNotify)
        End Set
        Get
            Return VortexEnums.VortexAlarmNotify.FAULT
        End Get
    End Property

    Public Sub New(dev As Device)
        InitializeComponent()
        Device = dev
        ' The renderer and the remove item's colour are set after InitializeComponent, because
        ' that call creates the menu and its items.
        cmuFault.Renderer = New RenrirenRenderer
        tsiRemove.ForeColor = ActiveColourTheme.SecondaryText
    End Sub


    Public Overrides ReadOnly Property Header As String
        Get
            Return "System Fault"
        End Get
    End Property

    Public Overrides ReadOnly Property Icon As Image
        Get
            Return My.Resources.ic_warning_black_24dp
        End Get
    End Property

    Private Sub tsiRemove_Click(sender As Object, e As EventArgs) Handles tsiRemove.Click
        PerformRemove()
    End Sub
End Class

Public Class SounderTile
    Inherits VoteTile
    Private Device As Device

    ''' <summary>
    ''' Always returns SystemSounder, and assignments are discarded as on FaultTile.
    ''' </summary>
    Public Overrides Property LinkType As VortexEnums.VortexAlarmNotify
        Set(ByVal value As VortexEnums.VortexAlarmNotify)
        End Set
        Get
            Return VortexEnums.VortexAlarmNotify.SystemSounder
        End Get
    End Property

    Public Sub New(dev As Device)
        InitializeComponent()
        Device = dev
        cmuSounder.Renderer = New RenrirenRenderer
        tsiRemove.ForeColor = ActiveColourTheme.SecondaryText
    End Sub


    Public Overrides ReadOnly Property Header As String
        Get
            Return "System Sounder"
        End Get
    End Property

    Public Overrides ReadOnly Property Icon As Image
        Get
            Return My.Resources.ic_volume_up_black_24dp
        End Get
    End Property

    Private Sub tsiRemove_Click(sender As Object, e As EventArgs) Handles tsiRemove.Click
        PerformRemove()
    End Sub
End Class

Public Class GroupTile
    Inherits VoteTile
    Implements IVoteReceiver
    Private Device As Vortex


    Private _IsReceiver As Boolean
    Private _RequiredCount As Int32 = 0

    ''' <summary>
    ''' Always returns Relay_FromGroup, and assignments are discarded.
    ''' </summary>
    Public Overrides Property LinkType As VortexEnums.VortexAlarmNotify
        Set(ByVal value As VortexEnums.VortexAlarmNotify)
        End Set
        Get
            Return VortexEnums.VortexAlarmNotify.Relay_FromGroup
        End Get
    End Property


    Public Property IsReceiver As Boolean
        Set(ByVal value As Boolean)
            _IsReceiver = value
            ' The receiver menu offers Edit and Remove, while the voter menu is used when the
            ' group only votes. The menu swaps on every assignment.
            Me.ContextMenuStrip = If(IsReceiver, cmuGroupReceiver, cmuGroupVoter)
        End Set
        Get
            Return _IsReceiver
        End Get
    End Property


    Public ReadOnly Property VoteBlock As VortexEnums.VortexVoteBlock
        Get
            ' Reverses the constructor's offset. For example, Index 3 gives the vote block with
            ' numeric value 130.
            Return CType(Index + 127, VortexEnums.VortexVoteBlock)
        End Get
    End Property

    Public Sub New(idx As VortexVoteBlock, dev As Device)
        InitializeComponent()

        cmuGroupReceiver.Renderer = New RenrirenRenderer
        cmuGroupVoter.Renderer = New RenrirenRenderer

        tsiEdit.ForeColor = ActiveColourTheme.SecondaryText
        tsiRemove.ForeColor = ActiveColourTheme.SecondaryText

        Device = dev
        ' Stores a zero-based group number. For example, a block with value 130 gives Index 3, so
        ' Header shows "Group #3".
        Index = CInt(idx) - 127
    End Sub

    Public Overrides ReadOnly Property Header As String
        Get
            Return "Group #" & Index.ToString
        End Get
    End Property

    Public Overrides ReadOnly Property Icon As Image
        Get
            Return My.Resources.ic_folder_open
        End Get
    End Property

    ''' <summary>
    ''' The count is drawn in the footer by OnPaint, and the setter calls Refresh so a new value
    ''' appears at once.
    ''' </summary>
    Public Property RequiredVotes As Int32 Implements IVoteReceiver.RequiredVotes
        Set(ByVal value As Int32)
            _RequiredCount = value
            Refresh()
        End Set
        Get
            Return _RequiredCount
        End Get
    End Property


    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)

        ' Both the resource image and its darkened copy are disposed once the footer is drawn, so
        ' each paint builds and releases its own pair.
        Using srcImg As Image = My.Resources.ic_flag, flagImg As Image = DarkImage(srcImg)
            DrawFooter(e.Graphics, RequiredVotes.ToString, flagImg)
        End Using

    End Sub

    Private Sub tsiRemove_Click(sender As Object, e As EventArgs) Handles tsiRemove.Click
        PerformRemove()
    End Sub

    Private Sub tsiEdit_Click(sender As Object, e As EventArgs) Handles tsiEdit.Click
        ' The local flag is set first so the context menu switches to the receiver menu before the
        ' base class is told about the change.
        IsReceiver = True
        PerformSetReceiver(True)
    End Sub
End Class


Public Class RelayTile
    Inherits BaseTileInheritor
    Implements IVoteReceiver
    Private _Device As Vortex
    Private _VoteBlock As VortexEnums.VortexVoteBlock
    Private _SmallMode As Boolean = False
    ''' <summary>
    ''' Holds the upside-down relay icon, built on the first triggered paint and reused after that.
    ''' </summary>
    Private FlippedImage As Image = Nothing
    Private _RequiredCount As Int32 = 0

    Public Property Device As Vortex
        Set(ByVal value As Vortex)
            _Device = value
        End Set
        Get
            Return _Device
        End Get
    End Property

    Public Property VoteBlock As VortexEnums.VortexVoteBlock
        Set(ByVal value As VortexEnums.VortexVoteBlock)
            _VoteBlock = value
        End Set
        Get
            Return _VoteBlock
        End Get
    End Property

    Public ReadOnly Property Bank As Integer
        Get
            ' Eight vote blocks make one bank, numbered from 1. For example, value 10 gives
            ' Floor(1.25) + 1 = 2.
            Return Math.Floor(CDbl(VoteBlock) / 8) + 1
        End Get
    End Property


    Public Property SmallMode As Boolean
        Set(ByVal value As Boolean)
            If (value = _SmallMode) Then Exit Property

            _SmallMode = value
            ' Reassigning the size pushes the getter's result into MyBase.Size, so entering small
            ' mode resizes the control to 48 by 48.
            Me.Size = Me.Size
        End Set
        Get
            Return _SmallMode
        End Get
    End Property


    Public Overrides Property Size As Size
        Set(ByVal value As System.Drawing.Size)
            MyBase.Size = value
        End Set
        Get
            ' In small mode the reported size is a fixed 48 by 48, whatever size the base control
            ' has stored.
            If SmallMode Then
                Return New System.Drawing.Size(48, 48)
            Else
                Return MyBase.Size
            End If
        End Get
    End Property

    Private ReadOnly Property RelayData As Vortex.RelayData
        Get
            Dim data As Vortex.RelayData = Nothing
            ' Configuration entries are keyed from 1, so tile Index 0 reads entry 1. With no
            ' device or no entry, the property returns Nothing.
            If (Device IsNot Nothing) AndAlso (Device.VortexConfiguration.RelayData(Me.Index + 1) IsNot Nothing) Then
                data = Device.VortexConfiguration.RelayData(Me.Index + 1)
            End If
            Return data
        End Get
    End Property


    Public ReadOnly Property FullHeader As String
        Get
            Dim txt As String = ""
            ' A blank or whitespace identity falls back to the generic label. For example, Index 0
            ' with identity "Pump" gives "1: Pump", and Index 0 without an identity gives "Relay
            ' #1".
            If (RelayData IsNot Nothing) AndAlso (RelayData.Identity.Trim <> "") Then
                txt = (Me.Index + 1).ToString & ": " & RelayData.Identity
            Else
                txt = "Relay #" & (Me.Index + 1).ToString
            End If
            Return txt
        End Get
    End Property

    Public Overrides ReadOnly Property Header As String
        Get
            Dim txt As String = ""
            ' In small mode only the relay number is shown, because the 48-pixel tile leaves no
            ' room for the identity.
            If SmallMode Then
                txt = (Me.Index + 1).ToString
            Else
                txt = FullHeader
            End If
            Return txt
        End Get
    End Property

    Public Overrides ReadOnly Property Icon As Image
        Get
            If (IsTriggered) Then
                If (FlippedImage Is Nothing) Then
                    Dim orgImg As Bitmap
                    orgImg = My.Resources.ic_relays
                    Dim bmp As New Bitmap(48, 48)
                    ' Copies the 48 by 48 resource with its rows reversed, so row 0 of the copy is
                    ' row 47 of the source. This draws the relay icon upside down to show it is
                    ' triggered.
                    For i As Integer = 0 To 47
                        For j As Integer = 0 To 47
                            Dim c As Color = orgImg.GetPixel(i, 47 - j)
                            bmp.SetPixel(i, j, c)
                        Next
                    Next

                    FlippedImage = bmp
                End If
                Return FlippedImage
            Else
                Return My.Resources.ic_relays
            End If
        End Get
    End Property

    Public Property RequiredVotes As Int32 Implements IVoteReceiver.RequiredVotes
        Set(ByVal value As Int32)
            _RequiredCount = value
            Refresh()
        End Set
        Get
            Return _RequiredCount
        End Get
    End Property

    Sub New(item As VortexEnums.VortexVoteBlock, dev As Vortex)
        Device = dev
        SetItem(item)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)

        ' Small tiles skip the vote footer entirely.
        If Not SmallMode Then
            Using srcImg As Image = My.Resources.ic_flag, flagImg As Image = DarkImage(srcImg)
                DrawFooter(e.Graphics, RequiredVotes.ToString, flagImg)
            End Using
        End If

    End Sub

    Protected Overrides Sub DrawHeader(g As Graphics)
        If Not SmallMode Then
            MyBase.DrawHeader(g)
        Else
            ' Small mode draws the short header at a fixed 12-pixel bold font, placed 2 pixels
            ' from the top-left corner, instead of using the base header layout.
            Dim fontSize As Single = 12
            Using f As Font = New Font("Segoe UI", fontSize, FontStyle.Bold, GraphicsUnit.Pixel)
                Using b As New SolidBrush(ActiveColourTheme.ForeGround)
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
                    Dim sf As New Point(2, 2)
                    g.DrawString(Me.Header, f, b, sf)
                End Using
            End Using
        End If
    End Sub



    Public Sub SetItem(item As VortexEnums.VortexVoteBlock)
        ' Any block beyond Bank4Relay8 is rejected with an exception before Index is changed.
        If (item > VortexEnums.VortexVoteBlock.Bank4Relay8) Then
            Throw New Exception
        End If
        ' Index takes the enum's numeric value directly, with no offset, unlike GroupTile.
        Me.Index = item
    End Sub

End Class
