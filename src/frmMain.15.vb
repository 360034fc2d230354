' Reads event records, fault records and live status from a relay over the serial link, and
' unpacks the reply bytes into the form's shared RCRD arrays and status fields. Each reader builds
' an eight-byte request around RelayAddress and passes it to SendSerialData. When that returns 1,
' the reader hands rx_data to a parser whose byte layout matches the detected model. Model probes
' compare an eight-character text taken from rx_data against known codes, and that result steers
' which request and layout are used. The limit routines then act on the values the parsers left
' behind: they clamp status fields, or zero the code of records whose timestamp is out of range.
Imports System
Imports System.Data.OleDb
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Filled from bytes 13-14 of the status reply in Comm_to_Status and capped at 9999 by
    ''' Check_status_Limits.
    ''' </summary>
    Dim ThermalState As UInt32

    ''' <summary>
    ''' Per-phase maximums come from the four-byte groups at bytes 31-42 of the status reply. Like
    ''' the averages below, Check_status_Limits caps them at 99999999.
    ''' </summary>
    Dim IL1_Max As UInt32
    Dim IL2_Max As UInt32
    Dim IL3_Max As UInt32

    ''' <summary>
    ''' Averages come from the four-byte groups at bytes 47-58 of the same reply.
    ''' </summary>
    Dim IL1_Avg As UInt32
    Dim IL2_Avg As UInt32
    Dim IL3_Avg As UInt32

    ''' <summary>
    ''' Line_Freq comes from bytes 63-64 and is capped at 10000. DIPSW_Setting and tlo are set only
    ''' by Comm_to_Status_LanreBexELR, from the single bytes 12 and 16.
    ''' </summary>
    Dim Line_Freq As UInt32
    Dim DIPSW_Setting As UInt32
    Dim tlo As UInt32

    ''' <summary>
    ''' Zeroes RCRD_code for any slot from 0 to 250 whose timestamp is out of range, so that slot
    ''' then looks like one that never held a code. Slots whose code is already zero are skipped.
    ''' </summary>
    Private Sub Check_RCRD_Limits()
        Dim idx As Integer

        For idx = 0 To 250
            If RCRD_code(idx) <> 0 Then

                ' Example: Month 13, Hour 24 or Minute 60 clears the code, and so does Month 0.
                ' Day 0 passes, because only upper bounds are tested for the day and the time
                ' fields. mSecond may run up to 59999.
                If RCRD_Year(idx) > 199 Or RCRD_Month(idx) < 1 Or RCRD_Month(idx) > 12 Or RCRD_Day(idx) > 31 Or RCRD_Hour(idx) > 23 _
                    Or RCRD_Minute(idx) > 59 Or RCRD_mSecond(idx) > 59999 Then
                    RCRD_code(idx) = 0
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Chooses a model probe from the model flags, and the first flag that is set wins. A result of
    ''' 1 means the reply matched; read_FaultRecord only sends its record request on 1.
    ''' </summary>
    Private Function checkModel() As Integer

        If LanreBex_ELR_Model Then
            Return check_model_MerCsELR()
        ElseIf LanreBex_MK1000L_Model Or X10_Model Then
            Return check_model_X10()
        ElseIf MK2200L_Model Then
            Return check_model_1_Iraq_Dorlaria()
        Else
            ' Default path: when the X20 probe gets a reply with another code (2), check_model_X30
            ' is asked, and it always returns 1. So this path returns 1 for any reply and 0 only
            ' when X20 got no reply.
            Dim model As Integer = check_model_X20()
            If (model = 2) Then model = check_model_X30()
            Return model
        End If
    End Function

    ''' <summary>
    ''' Reads five fault records starting at rec_no into the RCRD arrays. Each of up to six attempts
    ''' first runs checkModel, which sends its own request, so one call can put many frames on the
    ''' line. Returns True only after a record reply has been parsed.
    ''' </summary>
    Private Function read_FaultRecord(ByVal rec_no As Integer) As Boolean
        Dim buffer() As Byte
        Dim count As Integer
        Dim ret_val As Boolean = False
        ' An attempt whose model probe does not return 1 is spent without sending the record
        ' request. Exit For stops after the first parsed reply.
        For count = 0 To 5
            Dim modelCheck As Integer = checkModel()

            If LanreBex_ELR_Model Then
                If (modelCheck = 1) Then

                    ' CByte throws OverflowException unless rec_no is 0-255. The sixth byte is
                    ' paired with its parser: 25 here, &H32 for the MK1000L and X10 layouts, and
                    ' &H50 for the default layout.
                    buffer = {RelayAddress, 3, &H10S, CByte(rec_no), 0, 25, 0, 0}
                    If SendSerialData(buffer) = 1 Then
                        ret_val = True
                        Comm_to_FaultRCRD_LanreBexELR(rec_no)
                        Exit For
                    End If
                End If

            ElseIf LanreBex_MK1000L_Model Then
                If modelCheck = 1 Then

                    buffer = {RelayAddress, 3, &H10S, CByte(rec_no), 0, &H32, 0, 0}
                    If SendSerialData(buffer) = 1 Then
                        ret_val = True
                        Comm_to_FaultRCRD_MK1000L(rec_no)
                        Exit For
                    End If
                End If

            Else
                ' This branch probes with check_model_X10 on every attempt, on top of checkModel,
                ' to choose between the X10 layout and the default one. Both choices still require
                ' modelCheck to be 1.
                Dim modelX10 As Integer = check_model_X10()
                If modelX10 = 1 Then
                    If modelCheck = 1 Then
                        buffer = {RelayAddress, 3, &H10S, CByte(rec_no), 0, &H32, 0, 0}
                        If SendSerialData(buffer) = 1 Then
                            ret_val = True
                            Comm_to_FaultRCRD_X10(rec_no)
                            Exit For
                        End If
                    End If
                Else
                    If modelCheck = 1 Then
                        buffer = {RelayAddress, 3, &H10S, CByte(rec_no), 0, &H50, 0, 0}
                        If SendSerialData(buffer) = 1 Then
                            ret_val = True
                            Comm_to_FaultRCRD(rec_no)
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

        Return ret_val
    End Function

    ''' <summary>
    ''' MK1000L layout: five records of 20 (&amp;H14) bytes, the first starting at offset 4.
    ''' Example: count = 2 gives base 40, so Year is at 44 and TripCurr comes from 61-62.
    ''' RCRD_TimeDelay is not set here.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD_MK1000L(ByVal rec_no As Integer)

        Dim record_no, count As Integer

        For count = 0 To 4
            record_no = count + rec_no
            RCRD_Year(record_no) = rx_data(&H4 + count * &H14)
            RCRD_Month(record_no) = rx_data(&H5 + count * &H14)
            RCRD_Day(record_no) = rx_data(&H6 + count * &H14)
            RCRD_Hour(record_no) = rx_data(&H7 + count * &H14)
            RCRD_Minute(record_no) = rx_data(&H8 + count * &H14)
            RCRD_mSecond(record_no) = Combine_byte(rx_data(&H9 + count * &H14), rx_data(&HA + count * &H14))
            RCRD_RcdCode(record_no) = Combine_byte(rx_data(&HB + count * &H14), rx_data(&HC + count * &H14))
            RCRD_Group(record_no) = Combine_byte(rx_data(&HD + count * &H14), rx_data(&HE + count * &H14))
            ' Here Freq and Curr are two-byte values; the X10 layout reads them as single bytes.
            RCRD_Freq(record_no) = Combine_byte(rx_data(&HF + count * &H14), rx_data(&H10 + count * &H14))
            RCRD_Curr(record_no) = Combine_byte(rx_data(&H11 + count * &H14), rx_data(&H12 + count * &H14))
            RCRD_Sensitivity(record_no) = Combine_byte(rx_data(&H13 + count * &H14), rx_data(&H14 + count * &H14))
            RCRD_TripCurr(record_no) = Combine_byte(rx_data(&H15 + count * &H14), rx_data(&H16 + count * &H14))
        Next
    End Sub

    ''' <summary>
    ''' Same stride and start as the MK1000L layout, but Freq and Curr are single bytes at &amp;HF
    ''' and &amp;H10. That leaves &amp;H13-&amp;H14 for RCRD_TimeDelay, while Sensitivity moves to
    ''' &amp;H11-&amp;H12.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD_X10(ByVal rec_no As Integer)

        Dim record_no, count As Integer

        For count = 0 To 4
            record_no = count + rec_no
            RCRD_Year(record_no) = rx_data(&H4 + count * &H14)
            RCRD_Month(record_no) = rx_data(&H5 + count * &H14)
            RCRD_Day(record_no) = rx_data(&H6 + count * &H14)
            RCRD_Hour(record_no) = rx_data(&H7 + count * &H14)
            RCRD_Minute(record_no) = rx_data(&H8 + count * &H14)
            RCRD_mSecond(record_no) = Combine_byte(rx_data(&H9 + count * &H14), rx_data(&HA + count * &H14))
            RCRD_RcdCode(record_no) = Combine_byte(rx_data(&HB + count * &H14), rx_data(&HC + count * &H14))
            RCRD_Group(record_no) = Combine_byte(rx_data(&HD + count * &H14), rx_data(&HE + count * &H14))
            RCRD_Freq(record_no) = rx_data(&HF + count * &H14)
            RCRD_Curr(record_no) = rx_data(&H10 + count * &H14)
            RCRD_Sensitivity(record_no) = Combine_byte(rx_data(&H11 + count * &H14), rx_data(&H12 + count * &H14))
            RCRD_TimeDelay(record_no) = Combine_byte(rx_data(&H13 + count * &H14), rx_data(&H14 + count * &H14))
            RCRD_TripCurr(record_no) = Combine_byte(rx_data(&H15 + count * &H14), rx_data(&H16 + count * &H14))
        Next
    End Sub

    ''' <summary>
    ''' ELR fault layout: 10-byte records, with the value at offsets 3-4 and the timestamp from 6;
    ''' byte 5 of each record is not read. Example: count = 4 gives base 40, so the value is at
    ''' 43-44, Year at 46 and mSecond at 51-52. The other RCRD arrays keep their earlier contents.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD_LanreBexELR(ByVal rec_no As Integer)

        Dim record_no, count As Integer

        For count = 0 To 4
            record_no = count + rec_no
            RCRD_value(record_no) = Combine_byte(rx_data(&H3 + count * 10), rx_data(&H4 + count * 10))
            RCRD_Year(record_no) = rx_data(&H6 + count * 10)
            RCRD_Month(record_no) = rx_data(&H7 + count * 10)
            RCRD_Day(record_no) = rx_data(&H8 + count * 10)
            RCRD_Hour(record_no) = rx_data(&H9 + count * 10)
            RCRD_Minute(record_no) = rx_data(&HA + count * 10)
            RCRD_mSecond(record_no) = Combine_byte(rx_data(&HB + count * 10), rx_data(&HC + count * 10))
        Next
    End Sub
    ''' <summary>
    ''' Default fault layout: 32-byte records from offset 4, with four single-byte fields followed
    ''' by five four-byte values joined by Combine_4byte. Example: count = 1 gives base 32, so Year
    ''' is at 36, RCRD_value comes from 47-50 and I0 from 63-66.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD(ByVal rec_no As Integer)

        Dim record_no, count As Integer

        For count = 0 To 4
            record_no = count + rec_no
            RCRD_Year(record_no) = rx_data(&H4 + count * &H20)
            RCRD_Month(record_no) = rx_data(&H5 + count * &H20)
            RCRD_Day(record_no) = rx_data(&H6 + count * &H20)
            RCRD_Hour(record_no) = rx_data(&H7 + count * &H20)
            RCRD_Minute(record_no) = rx_data(&H8 + count * &H20)
            RCRD_mSecond(record_no) = Combine_byte(rx_data(&H9 + count * &H20), rx_data(&HA + count * &H20))
            RCRD_Type(record_no) = rx_data(&HB + count * &H20)
            RCRD_Set_Grp(record_no) = rx_data(&HC + count * &H20)
            RCRD_Source(record_no) = rx_data(&HD + count * &H20)
            RCRD_Threshold(record_no) = rx_data(&HE + count * &H20)
            RCRD_value(record_no) = Combine_4byte(rx_data(&HF + count * &H20), rx_data(&H10 + count * &H20), rx_data(&H11 + count * &H20), rx_data(&H12 + count * &H20))
            RCRD_IL1_Value(record_no) = Combine_4byte(rx_data(&H13 + count * &H20), rx_data(&H14 + count * &H20), rx_data(&H15 + count * &H20), rx_data(&H16 + count * &H20))
            RCRD_IL2_Value(record_no) = Combine_4byte(rx_data(&H17 + count * &H20), rx_data(&H18 + count * &H20), rx_data(&H19 + count * &H20), rx_data(&H1A + count * &H20))
            RCRD_IL3_Value(record_no) = Combine_4byte(rx_data(&H1B + count * &H20), rx_data(&H1C + count * &H20), rx_data(&H1D + count * &H20), rx_data(&H1E + count * &H20))
            RCRD_I0_Value(record_no) = Combine_4byte(rx_data(&H1F + count * &H20), rx_data(&H20 + count * &H20), rx_data(&H21 + count * &H20), rx_data(&H22 + count * &H20))
        Next
    End Sub

    ''' <summary>
    ''' Reads fifteen event records starting at rec_no, with no model probe. Returns False only if
    ''' all six sends fail to return 1.
    ''' </summary>
    Private Function Read_record_LanreBexELR(ByVal rec_no As Integer) As Boolean
        Dim buffer() As Byte
        Dim count As Integer
        Dim ret_val As Boolean = False
        For count = 0 To 5

            ' The request is the same as in Read_record, but the reply is parsed with the
            ' LanreBexELR layout, where code and value come before the timestamp.
            buffer = {RelayAddress, 3, &H30S, CByte(rec_no), 0, &H5AS, 0, 0}
            If SendSerialData(buffer) = 1 Then
                ret_val = True
                Comm_to_RCRD_LanreBexELR(rec_no)
                Exit For
            End If
        Next

        Return ret_val
    End Function
    ''' <summary>
    ''' Same request and retry rule as Read_record_LanreBexELR, but the reply goes to Comm_to_RCRD.
    ''' </summary>
    Private Function Read_record(ByVal rec_no As Integer) As Boolean
        Dim buffer() As Byte
        Dim count As Integer
        Dim ret_val As Boolean = False
        For count = 0 To 5

            buffer = {RelayAddress, 3, &H30S, CByte(rec_no), 0, &H5AS, 0, 0}
            If SendSerialData(buffer) = 1 Then
                ret_val = True
                Comm_to_RCRD(rec_no)
                Exit For
            End If
        Next

        Return ret_val
    End Function

    ''' <summary>
    ''' Fifteen records of 12 bytes: code at 3-4, value at 5-6 and timestamp at 8-14, with offset 7
    ''' not read. Example: count = 14 gives base 168, so the code is at 171-172 and mSecond at
    ''' 181-182.
    ''' </summary>
    Private Sub Comm_to_RCRD_LanreBexELR(ByVal rec_no As Integer)

        Dim record_no, count As Integer

        For count = 0 To 14
            record_no = count + rec_no
            RCRD_code(record_no) = Combine_byte(rx_data(&H3 + count * &HC), rx_data(&H4 + count * &HC))
            RCRD_value(record_no) = Combine_byte(rx_data(&H5 + count * &HC), rx_data(&H6 + count * &HC))
            RCRD_Year(record_no) = rx_data(&H8 + count * &HC)
            RCRD_Month(record_no) = rx_data(&H9 + count * &HC)
            RCRD_Day(record_no) = rx_data(&HA + count * &HC)
            RCRD_Hour(record_no) = rx_data(&HB + count * &HC)
            RCRD_Minute(record_no) = rx_data(&HC + count * &HC)
            RCRD_mSecond(record_no) = Combine_byte(rx_data(&HD + count * &HC), rx_data(&HE + count * &HC))

        Next
    End Sub
    ''' <summary>
    ''' Fifteen records of 12 bytes with the timestamp at 4-10. Example: count = 1 gives base 12, so
    ''' Year is at 16, the code at 23-24 and the value at 25-26.
    ''' </summary>
    Private Sub Comm_to_RCRD(ByVal rec_no As Integer)

        Dim record_no, count As Integer

        For count = 0 To 14
            record_no = count + rec_no
            RCRD_Year(record_no) = rx_data(&H4 + count * &HC)
            RCRD_Month(record_no) = rx_data(&H5 + count * &HC)
            RCRD_Day(record_no) = rx_data(&H6 + count * &HC)
            RCRD_Hour(record_no) = rx_data(&H7 + count * &HC)
            RCRD_Minute(record_no) = rx_data(&H8 + count * &HC)
            RCRD_mSecond(record_no) = Combine_byte(rx_data(&H9 + count * &HC), rx_data(&HA + count * &HC))
            ' In this layout the code and value follow the timestamp. In the LanreBexELR layout
            ' they come before it.
            RCRD_code(record_no) = Combine_byte(rx_data(&HB + count * &HC), rx_data(&HC + count * &HC))
            RCRD_value(record_no) = Combine_byte(rx_data(&HD + count * &HC), rx_data(&HE + count * &HC))
        Next
    End Sub

    ''' <summary>
    ''' Single-byte fields are taken from the even offsets 6-18, and the two-byte values from 3-4
    ''' and 13-14. Check_status_Limits_X10 caps the single-byte fields afterwards.
    ''' </summary>
    Sub Comm_to_Status_X10()

        RlyStatus = Combine_byte(rx_data(3), rx_data(4))

        RlyLEDStatus = rx_data(6)
        InputStatus = rx_data(8)
        OutputStatus = rx_data(10)
        ActiveGroup = rx_data(12)
        LeakageCurr = Combine_byte(rx_data(13), rx_data(14))
        AlarmStatus = rx_data(16)
        TripStatus = rx_data(18)
    End Sub

    ''' <summary>
    ''' Same byte layout as Comm_to_Status_X10; the matching caps are in Check_status_Limits_X15.
    ''' </summary>
    Sub Comm_to_Status_X15()
        RlyStatus = Combine_byte(rx_data(3), rx_data(4))

        RlyLEDStatus = rx_data(6)
        InputStatus = rx_data(8)
        OutputStatus = rx_data(10)
        ActiveGroup = rx_data(12)
        LeakageCurr = Combine_byte(rx_data(13), rx_data(14))
        AlarmStatus = rx_data(16)
        TripStatus = rx_data(18)
    End Sub

    ''' <summary>
    ''' The ELR reply has no input, group, alarm or trip bytes, so those fields keep earlier values.
    ''' Output is at byte 8, leakage at 9-10, and I0 is read as a single byte at 14.
    ''' </summary>
    Sub Comm_to_Status_LanreBexELR()
        RlyStatus = Combine_byte(rx_data(3), rx_data(4))

        RlyLEDStatus = rx_data(6)

        OutputStatus = rx_data(8)

        LeakageCurr = Combine_byte(rx_data(9), rx_data(10))
        DIPSW_Setting = rx_data(12)
        I0 = rx_data(14)
        tlo = rx_data(16)
    End Sub
    ''' <summary>
    ''' Full status: twelve four-byte values fill bytes 15-62 (present, maximum and average per
    ''' channel), and the frequency follows at 63-64.
    ''' </summary>
    Sub Comm_to_Status()
        RlyStatus = Combine_byte(rx_data(3), rx_data(4))

        RlyLEDStatus = rx_data(6)
        InputStatus = rx_data(8)
        OutputStatus = rx_data(10)
        ActiveGroup = rx_data(12)
        ThermalState = Combine_byte(rx_data(13), rx_data(14))
        IL1 = Combine_4byte(rx_data(15), rx_data(16), rx_data(17), rx_data(18))
        IL2 = Combine_4byte(rx_data(19), rx_data(20), rx_data(21), rx_data(22))
        IL3 = Combine_4byte(rx_data(23), rx_data(24), rx_data(25), rx_data(26))
        I0 = Combine_4byte(rx_data(27), rx_data(28), rx_data(29), rx_data(30))
        ' Present readings of 3 or less are shown as zero; maximums and averages are not trimmed
        ' this way.
        If IL1 <= 3 Then IL1 = 0
        If IL2 <= 3 Then IL2 = 0
        If IL3 <= 3 Then IL3 = 0
        If I0 <= 3 Then I0 = 0

        IL1_Max = Combine_4byte(rx_data(31), rx_data(32), rx_data(33), rx_data(34))
        IL2_Max = Combine_4byte(rx_data(35), rx_data(36), rx_data(37), rx_data(38))
        IL3_Max = Combine_4byte(rx_data(39), rx_data(40), rx_data(41), rx_data(42))
        I0_Max = Combine_4byte(rx_data(43), rx_data(44), rx_data(45), rx_data(46))

        IL1_Avg = Combine_4byte(rx_data(47), rx_data(48), rx_data(49), rx_data(50))
        IL2_Avg = Combine_4byte(rx_data(51), rx_data(52), rx_data(53), rx_data(54))
        IL3_Avg = Combine_4byte(rx_data(55), rx_data(56), rx_data(57), rx_data(58))
        I0_Avg = Combine_4byte(rx_data(59), rx_data(60), rx_data(61), rx_data(62))

        Line_Freq = Combine_byte(rx_data(63), rx_data(64))

    End Sub
    ''' <summary>
    ''' Out-of-range values are clamped to the highest allowed value rather than rejected. Example:
    ''' InputStatus 7 becomes 3, and TripStatus &amp;H21 becomes &amp;H20.
    ''' </summary>
    Private Sub Check_status_Limits_X10()

        ''''''''''''Check limit''''''''''
        If RlyLEDStatus > 15 Then RlyLEDStatus = 15
        If InputStatus > 3 Then InputStatus = 3
        If OutputStatus > 15 Then OutputStatus = 15
        If ActiveGroup > 1 Then ActiveGroup = 1
        If AlarmStatus > &H10 Then AlarmStatus = &H10
        If TripStatus > &H20 Then TripStatus = &H20
        ''''''''''''''''''''''''''''''''''

    End Sub
    ''' <summary>
    ''' Same caps as Check_status_Limits_X10.
    ''' </summary>
    Private Sub Check_status_Limits_X15()

        ''''''''''''Check limit''''''''''
        If RlyLEDStatus > 15 Then RlyLEDStatus = 15
        If InputStatus > 3 Then InputStatus = 3
        If OutputStatus > 15 Then OutputStatus = 15
        If ActiveGroup > 1 Then ActiveGroup = 1
        If AlarmStatus > &H10 Then AlarmStatus = &H10
        If TripStatus > &H20 Then TripStatus = &H20
        ''''''''''''''''''''''''''''''''''

    End Sub
    ''' <summary>
    ''' Clamps the fields filled by Comm_to_Status. Example: a Line_Freq of 12000 becomes 10000, and
    ''' IL1 at 100000000 becomes 99999999.
    ''' </summary>
    Private Sub Check_status_Limits()


        ''''''''''''Check limit''''''''''
        If RlyLEDStatus > 15 Then RlyLEDStatus = 15
        If InputStatus > 3 Then InputStatus = 3
        If OutputStatus > 15 Then OutputStatus = 15
        If ActiveGroup > 1 Then ActiveGroup = 1
        If ThermalState > 9999 Then ThermalState = 9999
        If IL1 > 99999999 Then IL1 = 99999999
        If IL2 > 99999999 Then IL2 = 99999999
        If IL3 > 99999999 Then IL3 = 99999999
        If I0 > 99999999 Then I0 = 99999999

        If IL1_Max > 99999999 Then IL1_Max = 99999999
        If IL2_Max > 99999999 Then IL2_Max = 99999999
        If IL3_Max > 99999999 Then IL3_Max = 99999999
        If I0_Max > 99999999 Then I0_Max = 99999999

        If IL1_Avg > 99999999 Then IL1_Avg = 99999999
        If IL2_Avg > 99999999 Then IL2_Avg = 99999999
        If IL3_Avg > 99999999 Then IL3_Avg = 99999999
        If I0_Avg > 99999999 Then I0_Avg = 99999999

        If Line_Freq > 10000 Then Line_Freq = 10000
        ''''''''''''''''''''''''''''''''''

    End Sub

    ''' <summary>
    ''' Sends a request with count 4 and builds eight characters from rx_data 3-10. Returns 1 for
    ''' the four accepted codes, 2 for any other reply and 0 when there is no reply. Device_code
    ''' keeps the code for "00020110" and "00020100", and is cleared for the other two accepted
    ''' codes.
    ''' </summary>
    Private Function check_model_1_Iraq_Dorlaria() As Integer

        Dim buffer() As Byte
        Dim model_str As String
        buffer = {RelayAddress, 3, &H0S, &H0S, &H0S, 4, 0, 0}

        If SendSerialData(buffer) = 1 Then
            model_str = Chr(rx_data(3)) & Chr(rx_data(4)) & Chr(rx_data(5)) & Chr(rx_data(6)) & Chr(rx_data(7)) & Chr(rx_data(8)) & Chr(rx_data(9)) & Chr(rx_data(10))
            If (model_str = "00020110" Or model_str = "00020100" Or model_str = "00020000" Or model_str = "00020102") Then
                If (model_str = "00020110") Then
                    Device_code = "00020110"
                ElseIf (model_str = "00020100") Then
                    Device_code = "00020100"
                Else
                    Device_code = ""
                End If
                Return 1
            Else
                Return 2
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Always returns 1, so the default path of checkModel never yields 2.
    ''' </summary>
    Private Function check_model_X30() As Integer
        Return 1
    End Function
    ''' <summary>
    ''' Sends a request with count 8 and accepts either "00060000" or "00060100"; any other reply
    ''' gives 2, and no reply gives 0.
    ''' </summary>
    Private Function check_model_X10() As Integer

        Dim buffer() As Byte
        Dim model_str As String
        buffer = {RelayAddress, 3, &H0S, &H0S, &H0S, 8, 0, 0}

        If SendSerialData(buffer) = 1 Then
            model_str = Chr(rx_data(3)) & Chr(rx_data(4)) & Chr(rx_data(5)) & Chr(rx_data(6)) & Chr(rx_data(7)) & Chr(rx_data(8)) & Chr(rx_data(9)) & Chr(rx_data(10))

            If (model_str = "00060000" Or model_str = "00060100") Then
                Return 1
            Else
                Return 2
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Same request as check_model_X10, but it accepts only "00060100", so "00060000" gives 2 here.
    ''' </summary>
    Private Function check_model_X15() As Integer

        Dim buffer() As Byte
        Dim model_str As String
        buffer = {RelayAddress, 3, &H0S, &H0S, &H0S, 8, 0, 0}

        If SendSerialData(buffer) = 1 Then
            model_str = Chr(rx_data(3)) & Chr(rx_data(4)) & Chr(rx_data(5)) & Chr(rx_data(6)) & Chr(rx_data(7)) & Chr(rx_data(8)) & Chr(rx_data(9)) & Chr(rx_data(10))

            If (model_str = "00060100") Then
                Return 1
            Else
                Return 2
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Sends a request with count 4 and accepts only "00050000". A result of 2 makes checkModel
    ''' fall through to check_model_X30.
    ''' </summary>
    Private Function check_model_X20() As Integer

        Dim buffer() As Byte
        Dim model_str As String
        buffer = {RelayAddress, 3, &H0S, &H0S, &H0S, 4, 0, 0}

        If SendSerialData(buffer) = 1 Then
            model_str = Chr(rx_data(3)) & Chr(rx_data(4)) & Chr(rx_data(5)) & Chr(rx_data(6)) & Chr(rx_data(7)) & Chr(rx_data(8)) & Chr(rx_data(9)) & Chr(rx_data(10))

            If (model_str = "00050000") Then
                Return 1
            Else
                Return 2
            End If
        End If
        Return 0
    End Function

End Class
