' Lets the user choose which analog output channel to work on. Init hides the button of each
' channel that the device configuration marks as NotFitted, and installs a new AoutDataContainer
' in the container. Each channel button stores its number in that data before moving to the next
' page, where the output page reads it.
Option Explicit On
Option Strict On

Imports Renriren.Controls
Imports Renriren.Device

Public Class ToolPageGasmasterChannel
    Inherits ToolPage

#Region "Declarations + Properties"

    Private ReadOnly Property Data As AoutDataContainer
        Get
            Return DirectCast(Container.Data, AoutDataContainer)
        End Get
    End Property

    ''' <summary>
    ''' Maps channel numbers 1 to 4 onto the four buttons; any other number gives Nothing.
    ''' </summary>
    Private ReadOnly Property btnChan(ByVal idx As Integer) As Button
        Get
            Select Case idx
                Case 1 : Return btnChan1
                Case 2 : Return btnChan2
                Case 3 : Return btnChan3
                Case 4 : Return btnChan4
            End Select
            Return Nothing
        End Get
    End Property
#End Region

#Region "Standard Methods"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Overrides Sub Init()

        ' ChannelData is zero-based, hence idx - 1. This assumes Gasmaster.Channels is at most 4,
        ' because btnChan returns Nothing beyond that.
        For idx As Integer = 1 To Gasmaster.Channels
            Dim channelData As GasmasterChannelData = DirectCast(ActiveDevice, Gasmaster).GasmasterConfiguration.ChannelData(idx - 1)
            btnChan(idx).Visible = (channelData.Type <> GasmasterChannelTypes.NotFitted)
        Next

        ' Replaces any earlier collection with one holding a new AoutDataContainer, whose Channel
        ' starts at 0.
        Container.DataContainers = New System.Collections.ObjectModel.Collection(Of ToolDataContainer)
        Container.DataContainers.Add(New AoutDataContainer)

    End Sub

#End Region

#Region "Button Clicks"

    Private Sub btnChan1_Click(sender As System.Object, e As System.EventArgs) Handles btnChan1.Click
        Data.Channel = 1
        OnNextPage()
    End Sub

    Private Sub btnChan2_Click(sender As Object, e As System.EventArgs) Handles btnChan2.Click
        Data.Channel = 2
        OnNextPage()
    End Sub

    Private Sub btnChan3_Click(sender As Object, e As System.EventArgs) Handles btnChan3.Click
        Data.Channel = 3
        OnNextPage()
    End Sub

    Private Sub btnChan4_Click(sender As Object, e As System.EventArgs) Handles btnChan4.Click
        Data.Channel = 4
        OnNextPage()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        OnCancel()
    End Sub

#End Region

End Class
