' Maps a channel number from 1 to 16 onto the matching control in each per-channel group on the
' calibration page: check boxes, colour boxes and four kinds of labels. Each of the six read-only
' properties is a Select Case over the same index, so one number reaches all of a channel's
' controls. A loop such as For i = 1 To 16 can therefore visit every control in a group. Any index
' outside 1 to 16 yields Nothing rather than an exception, so callers must test the result before
' using it. The properties hold no state of their own and only read the existing control fields.
Imports Renriren.Device.XA80

Partial Public Class pgCalibrate
    Inherits Renriren.Controls.pgCalibrate
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns the check box for channel idx; for example, chkChan(3) gives chk3. The index is
    ''' 1-based, so both 0 and 17 fall through to Nothing.
    ''' </summary>
    Private ReadOnly Property chkChan(ByVal idx As Integer) As Renriren.Controls.CheckBox
        Get
            ' These cases must stay in step with the five properties below, since the same idx
            ' picks one channel's controls across every group.
            Select Case idx
                Case 1 : Return chk1
                Case 2 : Return chk2
                Case 3 : Return chk3
                Case 4 : Return chk4
                Case 5 : Return chk5
                Case 6 : Return chk6
                Case 7 : Return chk7
                Case 8 : Return chk8
                Case 9 : Return chk9
                Case 10 : Return chk10
                Case 11 : Return chk11
                Case 12 : Return chk12
                Case 13 : Return chk13
                Case 14 : Return chk14
                Case 15 : Return chk15
                Case 16 : Return chk16
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Returns the colour box of channel idx using the same 1-to-16 mapping; for example,
    ''' colChan(16) gives col16, and any index beyond that range gives Nothing.
    ''' </summary>
    Private ReadOnly Property colChan(ByVal idx As Integer) As Renriren.Controls.ColourBox
        Get
            Select Case idx
                Case 1 : Return col1
                Case 2 : Return col2
                Case 3 : Return col3
                Case 4 : Return col4
                Case 5 : Return col5
                Case 6 : Return col6
                Case 7 : Return col7
                Case 8 : Return col8
                Case 9 : Return col9
                Case 10 : Return col10
                Case 11 : Return col11
                Case 12 : Return col12
                Case 13 : Return col13
                Case 14 : Return col14
                Case 15 : Return col15
                Case 16 : Return col16
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Returns the lblSvc control of channel idx; the property name differs from the field names,
    ''' so lblSvcChan(5) is lblSvc5.
    ''' </summary>
    Private ReadOnly Property lblSvcChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return lblSvc1
                Case 2 : Return lblSvc2
                Case 3 : Return lblSvc3
                Case 4 : Return lblSvc4
                Case 5 : Return lblSvc5
                Case 6 : Return lblSvc6
                Case 7 : Return lblSvc7
                Case 8 : Return lblSvc8
                Case 9 : Return lblSvc9
                Case 10 : Return lblSvc10
                Case 11 : Return lblSvc11
                Case 12 : Return lblSvc12
                Case 13 : Return lblSvc13
                Case 14 : Return lblSvc14
                Case 15 : Return lblSvc15
                Case 16 : Return lblSvc16
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Returns the per-channel label lblChanN for channel idx; for example, lblChan(12) gives
    ''' lblChan12. The property shares its prefix with the fields but takes an argument, so the two
    ''' are not interchangeable.
    ''' </summary>
    Private ReadOnly Property lblChan(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return lblChan1
                Case 2 : Return lblChan2
                Case 3 : Return lblChan3
                Case 4 : Return lblChan4
                Case 5 : Return lblChan5
                Case 6 : Return lblChan6
                Case 7 : Return lblChan7
                Case 8 : Return lblChan8
                Case 9 : Return lblChan9
                Case 10 : Return lblChan10
                Case 11 : Return lblChan11
                Case 12 : Return lblChan12
                Case 13 : Return lblChan13
                Case 14 : Return lblChan14
                Case 15 : Return lblChan15
                Case 16 : Return lblChan16
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Returns lblValueN for channel idx by the same mapping, or Nothing outside 1 to 16.
    ''' </summary>
    Private ReadOnly Property lblValue(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return lblValue1
                Case 2 : Return lblValue2
                Case 3 : Return lblValue3
                Case 4 : Return lblValue4
                Case 5 : Return lblValue5
                Case 6 : Return lblValue6
                Case 7 : Return lblValue7
                Case 8 : Return lblValue8
                Case 9 : Return lblValue9
                Case 10 : Return lblValue10
                Case 11 : Return lblValue11
                Case 12 : Return lblValue12
                Case 13 : Return lblValue13
                Case 14 : Return lblValue14
                Case 15 : Return lblValue15
                Case 16 : Return lblValue16
                Case Else : Return Nothing
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Returns the lblZero label for channel idx, so lblZeroVal(7) is lblZero7. As with the others,
    ''' an out-of-range index such as -1 yields Nothing, and setting a property on that result would
    ''' throw a NullReferenceException.
    ''' </summary>
    Private ReadOnly Property lblZeroVal(ByVal idx As Integer) As Renriren.Controls.Label
        Get
            Select Case idx
                Case 1 : Return lblZero1
                Case 2 : Return lblZero2
                Case 3 : Return lblZero3
                Case 4 : Return lblZero4
                Case 5 : Return lblZero5
                Case 6 : Return lblZero6
                Case 7 : Return lblZero7
                Case 8 : Return lblZero8
                Case 9 : Return lblZero9
                Case 10 : Return lblZero10
                Case 11 : Return lblZero11
                Case 12 : Return lblZero12
                Case 13 : Return lblZero13
                Case 14 : Return lblZero14
                Case 15 : Return lblZero15
                Case 16 : Return lblZero16
                Case Else : Return Nothing
            End Select
        End Get
    End Property
End Class
