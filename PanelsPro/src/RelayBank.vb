' Reports which of eight relay toggle buttons in one bank the user turns on. Each button's
' CheckedChanged goes to ItemClicked, which raises RelaySelected with the bank's Index and the
' button's Tag, and re-checks any button that is unchecked. SelectItem's clearing only holds while
' Updating is set, as inside a RelaySelected handler.
Imports Renriren.Controls

Public Class RelayBank

    ''' <summary>
    ''' Shared by every RelayBank, so while one handler runs, button changes in any bank raise
    ''' nothing and aren't reverted.
    ''' </summary>
    Private Shared Updating As Boolean = False

    Public Property Index As Integer

    Private ReadOnly Property chkRelay(ByVal idx As Integer) As CheckButton
        Get
            ' Any index outside 1 to 8 yields Nothing.
            Select Case idx
                Case 1
                    Return chkRelay1
                Case 2
                    Return chkRelay2
                Case 3
                    Return chkRelay3
                Case 4
                    Return chkRelay4
                Case 5
                    Return chkRelay5
                Case 6
                    Return chkRelay6
                Case 7
                    Return chkRelay7
                Case 8
                    Return chkRelay8

            End Select
            Return Nothing
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        For i = 1 To 8
            AddHandler chkRelay(i).CheckedChanged, AddressOf ItemClicked
        Next


        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Event RelaySelected As System.EventHandler(Of RelaySelectedEventArgs)
    Public Class RelaySelectedEventArgs
        Inherits EventArgs
        Public BankIndex As Integer
        Public RelayIndex As Integer

        Public Sub New(ByVal bank As Integer, ByVal relay As Integer)
            BankIndex = bank
            RelayIndex = relay
        End Sub
    End Class

    Public Sub SetCheck(ByVal idx As Integer)
        chkRelay(idx).Checked = True
    End Sub

    Public Sub ItemClicked(ByVal sender As Object, ByVal e As EventArgs)
        If Updating Then Exit Sub
        Updating = True
        Dim chk As CheckButton = CType(sender, CheckButton)
        If chk.Checked Then
            ' Each button's Tag must hold a value CInt can convert, used as the relay number.
            Dim eArg As New RelaySelectedEventArgs(Index, CInt(chk.Tag))
            RaiseEvent RelaySelected(sender, eArg)
        Else
            chk.Checked = True
        End If
        Updating = False
    End Sub

    Public Sub SelectItem(ByVal bank As Integer, ByVal relay As Integer)
        For i = 1 To 8
            Dim isrelay As Boolean
            ' The first = assigns; with Index 2, bank 2 and relay 5, only i = 5 gives True, so
            ' that button is left alone.
            isrelay = Index = bank And relay = i
            If Not isrelay Then
                Me.chkRelay(i).Checked = isrelay
            End If
        Next
    End Sub

End Class
