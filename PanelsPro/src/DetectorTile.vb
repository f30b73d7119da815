' Shows one detector from a Vortex device's configuration as a vote tile. Setting Index looks up
' that detector's data, which then sets the header text and chooses a gas or fire icon. The
' constructor stores Device before setting Index, because the Index setter reads Device's
' configuration.
Imports System.Windows.Forms
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Panel
Public Class DetectorTile : Inherits VoteTile

    Dim Device As Vortex = Nothing
    Public Overrides Property Index As Integer
        Get
            Return MyBase.Index
        End Get
        Set
            MyBase.Index = Value
            ' An index of -1 leaves DetectorData unchanged, which is Nothing if no index was ever
            ' loaded.
            If Value <> -1 Then DetectorData = Device.VortexConfiguration.DetectorData(Index)
        End Set
    End Property
    Public Target As VortexEnums.VortexVoteBlock
    Dim DetectorData As Vortex.DetectorData = Nothing
    Public ReadOnly Property IsGas As Boolean
        Get
            Dim fRetVal = True
            ' A tile with no detector data counts as gas.
            If DetectorData IsNot Nothing Then fRetVal = DetectorData.Type = VortexEnums.VortexDetectorType.dtGas
            Return fRetVal
        End Get
    End Property

    Public Sub New(idx As Integer, dev As Renriren.Device.Device)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Device = dev
        ' Device must already be assigned here, because the Index setter reads its configuration.
        Index = idx

    End Sub
    Public Overrides ReadOnly Property Header As String
        Get
            Dim fRetVal = "Detector #" & Index.ToString
            If DetectorData IsNot Nothing Then
                ' Example: index 3 with identity "Boiler" gives "3: Boiler", while an identity of
                ' only spaces keeps "Detector #3".
                If DetectorData.Identity.Trim <> "" Then fRetVal = Index.ToString & ": " & DetectorData.Identity
            End If
            Return fRetVal
        End Get
    End Property
    Public Overrides ReadOnly Property Icon As Image
        Get
            Dim fRetVal As Image
            If IsGas Then
                fRetVal = My.Resources.XGard
            Else
                fRetVal = My.Resources.ic_whatshot_black
            End If
            Return fRetVal
        End Get
    End Property
End Class
