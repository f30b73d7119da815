' Shows and edits the relay voting settings of a gas monitor in a grid where each column is a
' relay and each row is a setting. Init fills the grid from a relay array and keeps a reference to
' that same array. Each cell edit is checked, corrected or coloured, and then written back into
' that array. Edited text turns Chocolate when it differs from the device's saved configuration.
' Init must run before any edit, because the device lookup goes through the parent control that
' Init sets.
Imports Renriren
Imports Renriren.Controls.AppGlobalsModule
Imports Renriren.Device


Public Class GasMonitorRelayOverview
    ''' <summary>
    ''' Holds 16 elements at first, but Init replaces it with the caller's array, so edits change
    ''' the caller's data directly.
    ''' </summary>
    Private RelayList(15) As GasMonitor.RelayData 'array storage
    ''' <summary>
    ''' Factor passed to Brighten for odd-indexed columns, both when the grid is built and when an
    ''' edit recolours a cell, so the striping stays the same.
    ''' </summary>
    Private DarkenAmount As Single = 0.9F
    Private ParentControl As confGasMonitorRelayVoting

    ''' <summary>
    ''' Works only after Init has set ParentControl.
    ''' </summary>
    Private ReadOnly Property Device As GasMonitor
        Get
            Return ParentControl.Device
        End Get
    End Property


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dgvRelays.Rows.Clear()
        ' There are 16 channel rows plus two setting rows; Init and the edit handler rely on the
        ' fixed indexes 16 and 17.
        Me.dgvRelays.Rows.Add(18)

        For r As Integer = 1 To 16
            dgvRelays.Rows(r - 1).HeaderCell.Value = "Channel " & r.ToString
        Next
        dgvRelays.Rows(16).HeaderCell.Value = "Normally On"
        dgvRelays.Rows(17).HeaderCell.Value = "Num. Required"


        Dim n As Integer = 1
        ' Column headers are numbered from 1, so column index 0 shows as R1.
        For Each col As DataGridViewColumn In dgvRelays.Columns
            col.HeaderText = "R" & n.ToString
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            n += 1
        Next

        SetColumnStyles()

    End Sub

    Private Sub SetColumnStyles()

        'darken background color of every oher column
        For n As Integer = 0 To dgvRelays.ColumnCount - 1
            ' Only odd column indexes (R2, R4, …) get the adjusted background.
            If n Mod 2 = 1 Then
                Dim col = dgvRelays.Columns(n)
                For i As Integer = 0 To dgvRelays.RowCount - 1
                    Dim nc = dgvRelays.Rows(i).Cells(n)
                    nc.Style.BackColor = nc.Style.BackColor.Brighten(DarkenAmount)
                Next
            End If
        Next


    End Sub
    Public Sub Init(par As confGasMonitorRelayVoting, relays() As GasMonitor.RelayData)
        ParentControl = par
        RelayList = relays


        ' If the first relay is Nothing the grid is left empty; otherwise at least 16 relays are
        ' expected.
        If relays.First IsNot Nothing Then
            For R As Integer = 1 To 16 'display each relay vote data
                Dim o As GasMonitor.RelayData = relays(R - 1)
                For c As Integer = 1 To 16
                    ' Row is the channel and column is the relay, so relays(2).ChVote(5) appears
                    ' under R3 in the Channel 6 row.
                    dgvRelays.Rows(c - 1).Cells(R - 1).Value = o.ChVote(c - 1)
                Next
                ' A RelaySense of 0 shows "N" and any other value shows "Y".
                dgvRelays.Rows(16).Cells(R - 1).Value = If(o.RelaySense = 0, "N", "Y")
                dgvRelays.Rows(17).Cells(R - 1).Value = o.VoteNum
            Next
        End If

    End Sub
    Private Sub dgvRelays_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRelays.CellValueChanged
        ' Header cells report an index of -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        Dim isValid As Boolean = False 'flag to denote if we saw a valid entry

        'determine new cell back color
        Dim cellColor As Color = Nothing

        Dim cell = dgvRelays.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Select Case e.RowIndex
            Case Is < 16 'channel vote 0-3
                Dim i = 0
                ' Bad input such as "5" is reset to 0. That assignment raises this event again,
                ' and the second pass colours the cell and stores the 0.
                If Integer.TryParse(cell.Value, i) AndAlso i <= 3 AndAlso i >= 0 Then
                    Select Case cell.Value
                        Case 0
                            cellColor = SystemColors.Window
                        Case 1
                            cellColor = Color.Gold
                        Case 2
                            cellColor = Color.DarkOrange
                        Case 3
                            cellColor = Color.Firebrick
                    End Select
                    isValid = True
                Else
                    cell.Value = 0
                End If

            Case 16 'relay sense Y, N
                Select Case cell.Value
                    Case "Y"
                        cellColor = Color.ForestGreen
                        isValid = True
                    Case "N"
                        cellColor = Color.Firebrick
                        isValid = True
                    ' Normalised values re-enter the handler and are then accepted by the "Y" or
                    ' "N" case.
                    Case "1", "y"
                        cell.Value = "Y"
                    Case "0", "n"
                        cell.Value = "N"
                    Case Else
                        cell.Value = "N"
                End Select

            Case 17 'vote num 1-16
                Dim i = 1
                ' Any out-of-range count, for example 20, is reset to 1, which is then stored on
                ' the next pass.
                If Integer.TryParse(cell.Value, i) AndAlso i <= 16 AndAlso i >= 1 Then
                    cellColor = Color.ForestGreen
                    isValid = True
                Else
                    cell.Value = 1
                End If
        End Select


        ' A colour is set only on valid paths, and the odd-column adjustment matches
        ' SetColumnStyles.
        If cellColor <> Nothing Then
            If e.ColumnIndex Mod 2 = 1 Then
                cellColor = cellColor.Brighten(DarkenAmount)
            End If
            cell.Style.BackColor = cellColor
        End If


        'update the relay data
        If isValid Then

            ' The saved relay for this column is the reference used to flag unsaved changes.
            Dim storedRelay As GasMonitor.RelayData = Device.GasMonitorConfiguration.Data.SystemData.Relay(e.ColumnIndex)
            Dim textColour As Color = Color.Black

            Select Case e.RowIndex
                Case Is < 16
                    ' The column index selects the relay and the row index selects the channel.
                    RelayList(e.ColumnIndex).ChVote(e.RowIndex) = Integer.Parse(cell.Value)
                    If RelayList(e.ColumnIndex).ChVote(e.RowIndex) <> storedRelay.ChVote(e.RowIndex) Then textColour = Color.Chocolate
                Case 16 'relay sense
                    RelayList(e.ColumnIndex).RelaySense = If(cell.Value = "Y", 1, 0)
                    If RelayList(e.ColumnIndex).RelaySense <> storedRelay.RelaySense Then textColour = Color.Chocolate
                Case 17 'vote num
                    RelayList(e.ColumnIndex).VoteNum = Integer.Parse(cell.Value)
                    If RelayList(e.ColumnIndex).VoteNum <> storedRelay.VoteNum Then textColour = Color.Chocolate
            End Select

            cell.Style.ForeColor = textColour
        End If

    End Sub

End Class
