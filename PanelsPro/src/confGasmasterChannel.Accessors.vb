' Gives indexed access to four numbered sets of per-channel controls, so a channel's name, type,
' range, unit, location and IntLow fields can be reached by channel number rather than by the
' numbered control names. It also returns the section's Device typed as a Gasmaster. Every indexed
' property here follows the same one-based mapping.
Imports Renriren.Device
Imports Renriren.Panel
Imports Renriren.Controls

Partial Public Class confGasmasterChannel
    Inherits Renriren.Controls.ConfigSection

    '**************************************************************************************************************
    ' Gasmaster config begin
    '**************************************************************************************************************

    ' DEFINES
#Region "Defines"
    ''' <summary>
    ''' Returns the inherited Device as a Gasmaster, so the Gasmaster members can be used on it
    ''' without a cast at each call site.
    ''' </summary>
    Private ReadOnly Property GM As Renriren.Device.Gasmaster
        Get
            Return Device
        End Get
    End Property
#End Region

    ' VARIABLES
#Region "Variables"
    ''' <summary>
    ''' Index 1 to 4 selects the matching numbered control, for example 3 gives txtName3; any other
    ''' value, such as 0 or 5, gives Nothing, and a member access on that result raises
    ''' NullReferenceException.
    ''' </summary>
    Private ReadOnly Property txtName(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            Select Case idx
                Case 1 : Return txtName1
                Case 2 : Return txtName2
                Case 3 : Return txtName3
                Case 4 : Return txtName4
                Case Else : Return Nothing
            End Select
        End Get

    End Property

    ''' <summary>
    ''' Uses the same 1 to 4 mapping as txtName, with Nothing for any index outside it.
    ''' </summary>
    Private ReadOnly Property cmbType(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return cmbType1
                Case 2 : Return cmbType2
                Case 3 : Return cmbType3
                Case 4 : Return cmbType4
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property nudRange(ByVal idx As Integer) As Renriren.Controls.NumericUpDown
        Get
            Select Case idx
                Case 1 : Return nudRange1
                Case 2 : Return nudRange2
                Case 3 : Return nudRange3
                Case 4 : Return nudRange4
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Out-of-range indexes give Nothing here as well, so callers need to stay within 1 to 4.
    ''' </summary>
    Private ReadOnly Property cmbUnit(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return cmbUnit1
                Case 2 : Return cmbUnit2
                Case 3 : Return cmbUnit3
                Case 4 : Return cmbUnit4
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property txtLoc(ByVal idx As Integer) As Renriren.Controls.TextBox
        Get
            Select Case idx
                Case 1 : Return txtLoc1
                Case 2 : Return txtLoc2
                Case 3 : Return txtLoc3
                Case 4 : Return txtLoc4
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    ''' <summary>
    ''' The last of the per-channel lookups, mapping 1 to 4 onto cmbIntLow1 to cmbIntLow4.
    ''' </summary>
    Private ReadOnly Property cmbIntLow(ByVal idx As Integer) As Renriren.Controls.ComboBox
        Get
            Select Case idx
                Case 1 : Return cmbIntLow1
                Case 2 : Return cmbIntLow2
                Case 3 : Return cmbIntLow3
                Case 4 : Return cmbIntLow4
                Case Else : Return Nothing
            End Select
        End Get
    End Property

#End Region


    '**************************************************************************************************************
    ' Gasmaster config end
    '**************************************************************************************************************

End Class
