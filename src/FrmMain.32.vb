' Writes four output settings to a relay over the serial link, and reads, shows and deletes the
' relay's fault and event records. Each request is a byte frame sent through SendSerialData inside
' a bounded retry loop. A request succeeds only when a send returns 1, and any other outcome after
' the last attempt sends control to an error label that posts a status message. Readers fill the
' shared RCRD_* arrays from rx_data, Check_RCRD_Limits runs, and then one model-specific display
' routine turns those arrays into a one-column DataTable bound to GridEX1 for faults or GridEX3
' for events. The busy_reading flag stops a delete or read from starting while another read is
' running.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only after the model check and all four output frames succeed. It returns False
    ''' at the first failure, and the cursor is restored on both paths.
    ''' </summary>
    Private Function Output_to_Relay_X20() As Object
        Dim num As Integer
        Dim tmp_data() As Byte
        Dim high_byte As Byte, low_byte As Byte
        Dim modelCorrect As Boolean
        Dim i As Integer
        num = 0
        Output_to_Set_X20()
        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        modelCorrect = False

        ' Six model checks at most. A result of 1 accepts the relay. A result of 2 stops at once
        ' with num = 1 so the error path reports a wrong target. Any other result retries, and if
        ' all six attempts give neither value, num stays 0 and the generic "Write Error" is shown.
        For i = 0 To 5

            Dim result As Integer = check_model_X20()

            If result = 1 Then
                modelCorrect = True
                num = 0
                Exit For
            ElseIf result = 2 Then
                num = 1
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo write_err
        Show_Status1("Writing to Relay...", 0)
        '-----OUTPUT_1----
        ReDim tmp_data(12)
        ' The frame for output 1 has 13 bytes (0–12). Byte 3 is the only header byte that differs
        ' between outputs: 113, 117, 122 and 127 for outputs 1–4.
        tmp_data(0) = RelayAddress
        tmp_data(1) = 16
        tmp_data(2) = 2
        tmp_data(3) = 113
        tmp_data(4) = 0
        tmp_data(5) = 2
        tmp_data(6) = 4
        ' Byte 7 is never assigned and stays zero because ReDim creates a zero-filled array. The
        ' payload in bytes 7–10 is four bytes, which matches the 4 in byte 6.
        tmp_data(8) = Op1Rst

        Split_Int(Op1Link, high_byte, low_byte)
        tmp_data(9) = high_byte
        tmp_data(10) = low_byte

        ' The last two bytes are passed to SendSerialData as zeros.
        tmp_data(11) = 0
        tmp_data(12) = 0
        ' modelCorrect is reused here as the success flag for this send, so it must be reset to
        ' False before each retry loop.
        modelCorrect = False
        ' Eleven send attempts (0 To 10), compared with six for the model check.
        For i = 0 To 10
            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo write_err
        '-----OUTPUT_2----
        ReDim tmp_data(18)
        ' Outputs 2–4 use a 19-byte frame. Bytes 7, 9 and 13 stay zero from ReDim, and the ten
        ' payload bytes 7–16 match the 10 in byte 6.
        tmp_data(0) = RelayAddress
        tmp_data(1) = 16
        tmp_data(2) = 2
        tmp_data(3) = 117
        tmp_data(4) = 0
        tmp_data(5) = 5
        tmp_data(6) = 10
        tmp_data(8) = Op2Func
        tmp_data(10) = Op2Rst
        Split_Int(Op2Link, high_byte, low_byte)
        tmp_data(11) = high_byte
        tmp_data(12) = low_byte
        tmp_data(14) = Op2CBFP_InclAux
        Split_Int(Op2CBFP_Dly, high_byte, low_byte)
        tmp_data(15) = high_byte
        tmp_data(16) = low_byte
        tmp_data(17) = 0
        tmp_data(18) = 0
        modelCorrect = False
        For i = 0 To 10
            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo write_err
        '-----OUTPUT_3----
        ReDim tmp_data(18)
        ' This frame is identical to output 2 except for byte 3 and the Op3 fields.
        tmp_data(0) = RelayAddress
        tmp_data(1) = 16
        tmp_data(2) = 2
        tmp_data(3) = 122
        tmp_data(4) = 0
        tmp_data(5) = 5
        tmp_data(6) = 10
        tmp_data(8) = Op3Func
        tmp_data(10) = Op3Rst
        Split_Int(Op3Link, high_byte, low_byte)
        tmp_data(11) = high_byte
        tmp_data(12) = low_byte
        tmp_data(14) = Op3CBFP_InclAux
        Split_Int(Op3CBFP_Dly, high_byte, low_byte)
        tmp_data(15) = high_byte
        tmp_data(16) = low_byte
        tmp_data(17) = 0
        tmp_data(18) = 0
        modelCorrect = False
        For i = 0 To 10
            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo write_err
        '-----OUTPUT_4----
        ReDim tmp_data(18)
        ' This frame is identical to output 2 except for byte 3 and the Op4 fields.
        tmp_data(0) = RelayAddress
        tmp_data(1) = 16
        tmp_data(2) = 2
        tmp_data(3) = 127
        tmp_data(4) = 0
        tmp_data(5) = 5
        tmp_data(6) = 10
        tmp_data(8) = Op4Func
        tmp_data(10) = Op4Rst
        Split_Int(Op4Link, high_byte, low_byte)
        tmp_data(11) = high_byte
        tmp_data(12) = low_byte
        tmp_data(14) = Op4CBFP_InclAux
        Split_Int(Op4CBFP_Dly, high_byte, low_byte)
        tmp_data(15) = high_byte
        tmp_data(16) = low_byte
        tmp_data(17) = 0
        tmp_data(18) = 0
        modelCorrect = False
        For i = 0 To 10
            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo write_err
        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True

' Every failure after the model check arrives here with num still 0, so only a model-check result
' of 2 produces the wrong-target message.
write_err:
        If num = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False

    End Function

    Private Sub lsbFaultRecords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Builds a phase list from the bit mask in RCRD_Source. This happens only for thresholds 0–4
    ''' or 9 and only when the mask is at most 7. For example, a source of 5 sets bits 1 and 4 and
    ''' returns " L1 L3". Each phase adds a leading space, and any other case returns "".
    ''' </summary>
    Public Function Get_source(ByVal x As Integer) As String
        Dim out As String = ""
        If RCRD_Threshold(x) < 5 Or RCRD_Threshold(x) = 9 Then
            If RCRD_Source(x) <= 7 Then
                If (RCRD_Source(x) And 1) <> 0 Then out = out & " L1"
                If (RCRD_Source(x) And 2) <> 0 Then out = out & " L2"
                If (RCRD_Source(x) And 4) <> 0 Then out = out & " L3"
            End If
        End If
        Return out
    End Function

    ''' <summary>
    ''' Each of these lookups maps a small code from an RCRD_* array at index x to display text. Any
    ''' code not listed returns an empty string rather than raising an error.
    ''' </summary>
    Public Function Get_Curr(ByVal x As Integer) As String
        Select Case RCRD_Curr(x)
            Case 0
                Return "RMS"
            Case 1
                Return "Fundamental"
        End Select
        Return ""
    End Function
    Public Function Get_Freq(ByVal x As Integer) As String
        Select Case RCRD_Freq(x)
            Case 0
                Return "50"
            Case 1
                Return "60"
        End Select
        Return ""
    End Function
    Public Function Get_Group(ByVal x As Integer) As String
        Select Case RCRD_Group(x)
            Case 0
                Return "Group 1"
            Case 1
                Return "Group 2"
        End Select
        Return ""
    End Function
    Public Function Get_RcdCode(ByVal x As Integer) As String
        Select Case RCRD_RcdCode(x)
            Case 0
                Return "None"
            Case 1
                Return "Leakage 1"
            Case 2
                Return "Leakage 2"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Threshold codes 0–10 map to trip names. Get_source and RCRD_to_Display_FaultRecords also
    ''' branch on these same numeric codes (below 5, 5 and 9), so renumbering them would change
    ''' both.
    ''' </summary>
    Public Function Get_threshold(ByVal x As Integer) As String
        Select Case RCRD_Threshold(x)
            Case 0
                Return "tI>"
            Case 1
                Return "tI>>"
            Case 2
                Return "tI>>>"
            Case 3
                Return "tIo>"
            Case 4
                Return "tIo>>"
            Case 5
                Return "Thermal OL"
            Case 6
                Return "tAux 1"
            Case 7
                Return "tAux 2"
            Case 8
                Return "TCS"
            Case 9
                Return "Idmnd>"
            Case 10
                Return "Remote"
        End Select
        Return ""
    End Function
    Private Sub btnDeleteSelectedRCRD_FaultRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_FaultRecords.Click
        DeleteSelectedRCRD_FaultRecords()
    End Sub
    ''' <summary>
    ''' Deletes the fault record selected in GridEX1 with a single frame, then reloads the fault
    ''' list. It exits at once if a read is in progress.
    ''' </summary>
    Private Sub DeleteSelectedRCRD_FaultRecords()
        Dim i As Integer
        Dim tmp_data() As Byte
        Dim result As Integer
        Dim num As Integer = 0
        If busy_reading Then Exit Sub
        If Not OpenSerialPort() Then GoTo Err
        StopAutoUpdate()
        FailCount = 0
        Dim modelCorrect As Boolean = False
        ' Six attempts. A reply of 80 also ends the loop, because it is accepted here and handled
        ' separately below.
        For i = 0 To 5
            ReDim tmp_data(7)
            tmp_data(0) = RelayAddress
            tmp_data(1) = 6
            tmp_data(2) = 1
            tmp_data(3) = 0
            ' Byte 4 is 8 for fault records and 9 for event records in the matching delete
            ' routines. Byte 5 carries the record number, and the delete-all handlers send 0
            ' there.
            tmp_data(4) = 8
            tmp_data(5) = Get_RecordNo(GridEX1)
            tmp_data(6) = 0
            tmp_data(7) = 0

            result = SendSerialData(tmp_data)
            If result = 1 Or result = 80 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo Err
        ' A reply of 80 is reported as a clear failure, and the grid is not reloaded.
        If result = 80 Then 'end of records
            Show_Status1("Clear Error", 1)
            Exit Sub
        End If
        ReadRecord_FaultRecords()
        Show_Status1("Clear OK", 0)
        Exit Sub
Err:
        Show_Status1("Clear Error", 1)
    End Sub

    ''' <summary>
    ''' Deletes every fault record after the user confirms. The dialog defaults to No, so pressing
    ''' Enter cancels.
    ''' </summary>
    Private Sub btnDeleteAllRCRD_FaultRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_FaultRecords.Click
        Dim i As Integer
        Dim tmp_data() As Byte
        Dim num As Integer = 0
        If busy_reading Then Exit Sub
        Dim msgStype As MsgBoxStyle = vbYesNo Or vbDefaultButton2
        Dim msgboxres As MsgBoxResult = MsgBox("Are you sure you want to clear ALL records?", msgStype, "Comfirm Record Clear")
        If msgboxres <> vbYes Then
            Exit Sub
        End If
        If Not OpenSerialPort() Then GoTo Err
        StopAutoUpdate()
        Dim modelCorrect As Boolean = False
        For i = 0 To 5

            ReDim tmp_data(7)
            tmp_data(0) = RelayAddress
            tmp_data(1) = 6
            tmp_data(2) = 1
            tmp_data(3) = 0
            tmp_data(4) = 8
            tmp_data(5) = 0
            tmp_data(6) = 0
            tmp_data(7) = 0

            ' Unlike the single-record delete, only a reply of 1 counts as success here, so a
            ' reply of 80 leads to "Clear Error".
            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo Err
        ReadRecord_FaultRecords()

        Show_Status1("Clear OK", 0)
        Exit Sub
Err:
        Show_Status1("Clear Error", 1)
    End Sub

    Private Sub BtnUpdateRecord_FaultRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateRecord_FaultRecords.Click
        ReadRecord_FaultRecords()
    End Sub
    ''' <summary>
    ''' Reads every fault record into the RCRD_* arrays and then picks a display routine by model.
    ''' busy_reading is set before the first read and cleared on both the success path and the error
    ''' path. The button and the cursor are restored the same way.
    ''' </summary>
    Private Sub ReadRecord_FaultRecords()
        Dim result As Boolean
        Dim i As Integer
        Dim num As Integer = 0
        If busy_reading Then Exit Sub
        If Not OpenSerialPort() Then GoTo Err
        StopAutoUpdate()
        BtnUpdateRecord_FaultRecords.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        busy_reading = True
        ' A zero from setDateFormat aborts the whole read.
        If setDateFormat() = 0 Then GoTo Err
        i = 0
        ' Ten calls to read_FaultRecord with starting indices 0, 5, …, 45. The first failure
        ' abandons the read.
        Do
            result = read_FaultRecord(i)
            If result = False Then GoTo Err
            i += 5

        Loop While i <= 45
        ' The limit check runs after all blocks are loaded and before any display routine formats
        ' the arrays.
        Check_RCRD_Limits()
        ' VB's Or evaluates both operands, so check_model_X10 and check_model_X15 always both run.
        ' The nested single-line Else belongs to the inner If, so LanreBex_ELR_Model is only
        ' consulted when neither check returns 1.
        If check_model_X10() = 1 Or check_model_X15() = 1 Then RCRD_to_Display_FaultRecords_X10() Else If LanreBex_ELR_Model = 1 Then RCRD_to_Display_FaultRecords_MerCsELR() Else RCRD_to_Display_FaultRecords()
        Show_Status1("Read OK", 0)
        BtnUpdateRecord_FaultRecords.Enabled = True
        Me.Cursor = Cursors.Default
        busy_reading = False
        Exit Sub
Err:
        Show_Status1("Read Error", 1)
        BtnUpdateRecord_FaultRecords.Enabled = True
        Me.Cursor = Cursors.Default
        busy_reading = False
    End Sub

    ''' <summary>
    ''' Lists each fault slot whose day is nonzero as "n. dd/MM/yy HH:mm:ss.fff, &lt;code text&gt;".
    ''' Row numbers come from the slot index, so empty slots leave gaps while num counts only the
    ''' rows actually shown.
    ''' </summary>
    Private Sub RCRD_to_Display_FaultRecords_X10()
        Dim i As Integer, num As Integer, second As Integer
        Dim f_dat As DateTime
        Dim temp2 As String
        Dim temp1 As String
        Dim Table As New DataTable
        Table.Clear()
        Table.Columns.Clear()
        Table.Columns.Add("Records", GetType(String))

        num = 0
        For i = 0 To TOTAL_FAULT_RCRD - 1

            If RCRD_Day(i) <> 0 Then
                ' Pads one-digit numbers with a space so that " 9. " and "10. " line up.
                If i < 9 Then
                    temp1 = " " + CStr(i + 1) + ". "
                Else
                    temp1 = CStr(i + 1) + ". "
                End If

                Try


                    ' The millisecond counter is split into whole seconds and a remainder.
                    ' Subtracting 499.5 makes CInt's rounding act as a floor for integer counts.
                    ' For example, 12345 gives 11.8455 → 12 s with 345 ms left, and 999 gives
                    ' 0.4995 → 0 s with 999 ms left, so the millisecond argument stays within
                    ' 0–999.
                    second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                    f_dat = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - (second * 1000))
                    temp1 = temp1 & f_dat.ToString("dd/MM/yy HH:mm:ss.fff") + ", " + Get_RcdCode(i)

                    Table.Rows.Add(temp1)

                    num = num + 1
                Catch
                    GoTo not_done
                End Try
            End If
not_done:
        Next i
        ' The table is rebuilt and rebound on every read, so the grid never holds rows from a
        ' previous read.
        GridEX1.SetDataBinding(Table, "")
        txtTotFaultRecords.Text = CStr(num)

        btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If Table.Rows.Count > 0 Then
            btnDeleteAllRCRD_FaultRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
            ' When rows exist, the click handler is called directly with a synthetic left click at
            ' (0, 0) and a vbNull sender. Delete-selected stays disabled until that handler or a
            ' later selection changes it.
            GridEX1_MouseClick(vbNull, New System.Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Left, 0, 0, 0, 0))
        Else
            btnDeleteAllRCRD_FaultRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The same listing as above, but each row ends with the record value formatted by
    ''' Display_Format_MerCsELR plus " mA". The timestamp has no milliseconds.
    ''' </summary>
    Private Sub RCRD_to_Display_FaultRecords_MerCsELR()
        Dim i As Integer, num As Integer, second As Integer
        Dim temp2 As String
        Dim temp1 As String
        Dim Table As New DataTable
        Table.Clear()
        Table.Columns.Clear()
        Table.Columns.Add("Records", GetType(String))


        num = 0
        For i = 0 To TOTAL_FAULT_RCRD - 1

            If RCRD_Day(i) <> 0 Then
                If i < 9 Then
                    temp1 = " " + CStr(i + 1) + ". "
                Else
                    temp1 = CStr(i + 1) + ". "
                End If

                Try


                    ' RCRD_mSecond is passed directly as the seconds argument, so a stored value
                    ' of 60 or more throws and the Catch skips the record.
                    Dim dt As DateTime = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), RCRD_mSecond(i))
                    temp1 &= dt.ToString("dd/MM/yy HH:mm:ss")

                    temp1 = temp1 & ", " & Display_Format_MerCsELR(RCRD_value(i)) & " mA"

                    Table.Rows.Add(temp1)

                    num = num + 1
                Catch
                    GoTo not_done
                End Try
            End If
not_done:
        Next i
        GridEX1.SetDataBinding(Table, "")
        txtTotFaultRecords.Text = CStr(num)

        btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If Table.Rows.Count > 0 Then
            btnDeleteAllRCRD_FaultRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
            GridEX1_MouseClick(vbNull, New System.Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Left, 0, 0, 0, 0))
        Else
            btnDeleteAllRCRD_FaultRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' The general fault listing: timestamp, trip name plus " Trip", an optional phase list, and a
    ''' scaled value for current or thermal trips.
    ''' </summary>
    Private Sub RCRD_to_Display_FaultRecords()
        Dim i As Integer, num As Integer, second As Integer
        Dim f_dat As DateTime
        Dim temp2 As String
        Dim temp1 As String
        Dim Table As New DataTable
        Table.Clear()
        Table.Columns.Clear()
        Table.Columns.Add("Records", GetType(String))

        num = 0
        For i = 0 To TOTAL_FAULT_RCRD - 1

            If RCRD_Day(i) <> 0 Then
                If i < 9 Then
                    temp1 = " " + CStr(i + 1) + ". "
                Else
                    temp1 = CStr(i + 1) + ". "
                End If

                Try


                    second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                    f_dat = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - (second * 1000))

                    ' A DateFormat of 2 writes the date with getPersianDateYYYY_MM_DD followed by
                    ' the time of day. Every other setting uses dd/MM/yy.
                    If DateFormat = 2 Then
                        temp1 &= getPersianDateYYYY_MM_DD(f_dat) & " " & f_dat.ToString("HH:mm:ss.fff") & ", "
                    Else
                        temp1 = temp1 & f_dat.ToString("dd/MM/yy HH:mm:ss.fff") + ", "
                    End If

                    temp1 &= Get_threshold(i) & " Trip"
                    ' Get_source already starts with a space, so a non-empty phase list appears
                    ' after ",  " (two spaces), for example ",  L1 L2".
                    temp2 = Get_source(i)
                    If temp2 <> "" Then temp1 = temp1 & ", " & temp2
                    ' Thresholds 0–4 are in hundredths (a value of 1234 passes 12.34 to
                    ' Display_Format and gets "A"). Threshold 5 is in tenths (875 passes 87.5 and
                    ' gets "%"). All other thresholds show no value.
                    If RCRD_Threshold(i) < 5 Then
                        temp1 = temp1 & ", " & Display_Format(RCRD_value(i) / 100) & "A"
                    ElseIf RCRD_Threshold(i) = 5 Then
                        temp1 = temp1 & ", " & Display_Format(RCRD_value(i) / 10) & "%"

                    End If
                    Table.Rows.Add(temp1)

                    num = num + 1
                Catch
                    GoTo not_done
                End Try
            End If
not_done:
        Next i
        GridEX1.SetDataBinding(Table, "")
        txtTotFaultRecords.Text = CStr(num)

        btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If Table.Rows.Count > 0 Then
            btnDeleteAllRCRD_FaultRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
            GridEX1_MouseClick(vbNull, New System.Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Left, 0, 0, 0, 0))
        Else
            btnDeleteAllRCRD_FaultRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enables deletion of the current GridEX3 row. A negative RowIndex means no row is selected,
    ''' and the button is left unchanged.
    ''' </summary>
    Private Sub lsbEventRecords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer

        index = GridEX3.CurrentRow.RowIndex

        If index < 0 Then Exit Sub
        btnDeleteSelectedRCRD_EventRecords.Enabled = True
        ClearSelectedToolStripMenuItem.Visible = False
    End Sub

    Private Sub btnDeleteSelectedRCRD_EventRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_EventRecords.Click
        DeleteSelectedRCRD_EventRecords()
    End Sub

    ''' <summary>
    ''' The event-record counterpart of DeleteSelectedRCRD_FaultRecords. It uses record type 9 in
    ''' byte 4 and the selection from GridEX3, and treats a reply of 80 the same way.
    ''' </summary>
    Private Sub DeleteSelectedRCRD_EventRecords()
        Dim i As Integer
        Dim result As Integer
        Dim num As Integer = 0
        Dim tmp_data() As Byte
        If busy_reading Then Exit Sub
        If Not OpenSerialPort() Then GoTo Err
        StopAutoUpdate()
        FailCount = 0
        Dim modelCorrect As Boolean = False
        For i = 0 To 5

            ReDim tmp_data(7)
            tmp_data(0) = RelayAddress
            tmp_data(1) = 6
            tmp_data(2) = 1
            tmp_data(3) = 0
            tmp_data(4) = 9
            tmp_data(5) = Get_RecordNo(GridEX3)
            tmp_data(6) = 0
            tmp_data(7) = 0

            result = SendSerialData(tmp_data)
            If result = 1 Or result = 80 Then
                modelCorrect = True
                Exit For
            End If

        Next
        If Not modelCorrect Then GoTo Err


        If result = 80 Then 'end of records
            Show_Status1("Clear Error", 1)
            Exit Sub
        End If
        ReadRecord_EventRecords()
        Show_Status1("Clear OK", 0)
        Exit Sub
Err:
        Show_Status1("Clear Error", 1)
    End Sub

    ''' <summary>
    ''' Deletes every event record after a confirmation that defaults to No. As with faults, only a
    ''' reply of 1 counts as success.
    ''' </summary>
    Private Sub btnDeleteAllRCRD_EventRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_EventRecords.Click
        Dim i As Integer
        Dim tmp_data() As Byte
        Dim num As Integer = 0
        If busy_reading Then Exit Sub
        Dim msgStype As MsgBoxStyle = vbYesNo Or vbDefaultButton2
        Dim msgboxres As MsgBoxResult = MsgBox("Are you sure you want to clear ALL records?", msgStype, "Comfirm Record Clear")
        If msgboxres <> vbYes Then
            Exit Sub
        End If

        If Not OpenSerialPort() Then GoTo err1

        StopAutoUpdate()
        Dim modelCorrect As Boolean = False
        For i = 0 To 5

            ReDim tmp_data(7)
            tmp_data(0) = RelayAddress
            tmp_data(1) = 6
            tmp_data(2) = 1
            tmp_data(3) = 0
            tmp_data(4) = 9
            tmp_data(5) = 0
            tmp_data(6) = 0
            tmp_data(7) = 0

            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo err1

        ReadRecord_EventRecords()
        Show_Status1("Clear OK", 0)
        Exit Sub
err1:
        Show_Status1("Clear Error", 1)

    End Sub

    ''' <summary>
    ''' ReadRecord_EventRecords does not check busy_reading itself, so every caller guards it first.
    ''' </summary>
    Private Sub BtnUpdateRecord_EventRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateRecord_EventRecords.Click
        If busy_reading Then Exit Sub
        ReadRecord_EventRecords()

    End Sub

    ''' <summary>
    ''' Loads all event records in blocks of 16, fetches the final block with a separate request,
    ''' and then displays them by model. It shares busy_reading, the button and cursor handling, and
    ''' the error label pattern with the fault reader.
    ''' </summary>
    Private Sub ReadRecord_EventRecords()
        Dim i As Integer
        Dim tmp_data() As Byte
        Dim result As Boolean
        Dim num As Integer = 0
        ' Clears the codes for slots 0–250 first. The event displays show only slots with a
        ' nonzero code, so a shorter read cannot leave stale entries visible.
        For i = 0 To 250
            RCRD_code(i) = 0

        Next
        If Not OpenSerialPort() Then GoTo Err

        StopAutoUpdate()
        BtnUpdateRecord_EventRecords.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        busy_reading = True
        ' Unlike the fault reader, this ignores the result of setDateFormat.
        setDateFormat()
        ' Fifteen block reads start at 0, 16, …, 224, and each parses 16 records, which fills
        ' slots 0–239. The largest start, 224, still fits in the single byte of the request.
        For i = 0 To 224 Step 16
            ' This uses the LanreBex_ELR_Model flag to pick the parse layout, while the display
            ' choice below calls check_model_MerCsELR(). Both must agree for the fields to land in
            ' the right arrays.
            If LanreBex_ELR_Model Then result = Read_EventRecord_MerCsELR(i) Else result = Read_EventRecord(i)
            If result = False Then GoTo Err
        Next
        Dim modelCorrect As Boolean = False
        For i = 0 To 5
            ReDim tmp_data(7)
            ' This request has a fixed start of 240 and a different length byte. Its reply is
            ' parsed by the *_last routine, chosen by the same model flag.
            tmp_data(0) = RelayAddress
            tmp_data(1) = 3
            tmp_data(2) = 32
            tmp_data(3) = 240
            tmp_data(4) = 0
            tmp_data(5) = 60
            tmp_data(6) = 0
            tmp_data(7) = 0
            If SendSerialData(tmp_data) = 1 Then
                modelCorrect = True
                If LanreBex_ELR_Model Then Comm_to_EventRCRD_last_MerCsELR() Else Comm_to_EventRCRD_last()
                Exit For
            End If
        Next
        If Not modelCorrect Then GoTo Err

        Check_RCRD_Limits()
        ' The same evaluation rules apply as in the fault reader: both X10 and X15 checks run
        ' because Or is not short-circuited, and the ELR display is tried only when neither
        ' returns 1.
        If check_model_X10() = 1 Or check_model_X15() = 1 Then RCRD_to_Display_EventRecords_X10() Else If check_model_MerCsELR() = 1 Then RCRD_to_Display_EventRecords_MerCsELR() Else RCRD_to_Display_EventRecords()

        Show_Status1("Read OK", 0)
        BtnUpdateRecord_EventRecords.Enabled = True
        Me.Cursor = Cursors.Default
        busy_reading = False
        Exit Sub
Err:
        Show_Status1("Read Error", 1)
        BtnUpdateRecord_EventRecords.Enabled = True
        Me.Cursor = Cursors.Default
        busy_reading = False


    End Sub

    ''' <summary>
    ''' Requests one block of event records starting at rec_no with up to six attempts. On the first
    ''' reply of 1 it parses rx_data with the ELR layout, and it returns False if every attempt
    ''' fails.
    ''' </summary>
    Private Function Read_EventRecord_MerCsELR(ByVal rec_no As Integer) As Boolean
        Dim tmp_data() As Byte
        Dim r As Integer
        Dim ret_val As Boolean = False

        For r = 0 To 5

            ReDim tmp_data(7)
            tmp_data(0) = RelayAddress
            tmp_data(1) = 3
            tmp_data(2) = 32
            ' rec_no is stored into a Byte, so a value above 255 raises an overflow exception
            ' instead of being sent.
            tmp_data(3) = rec_no
            tmp_data(4) = 0
            tmp_data(5) = 96
            tmp_data(6) = 0
            tmp_data(7) = 0
            If SendSerialData(tmp_data) = 1 Then
                ret_val = True
                Comm_to_EventRCRD_MerCsELR(rec_no)
                Exit For
            End If
        Next

        Return ret_val
    End Function

    ''' <summary>
    ''' Identical to Read_EventRecord_MerCsELR except that the reply is parsed with the standard
    ''' layout.
    ''' </summary>
    Private Function Read_EventRecord(ByVal rec_no As Integer) As Boolean
        Dim tmp_data() As Byte
        Dim r As Integer
        Dim ret_val As Boolean = False

        For r = 0 To 5

            ReDim tmp_data(7)
            tmp_data(0) = RelayAddress
            tmp_data(1) = 3
            tmp_data(2) = 32
            tmp_data(3) = rec_no
            tmp_data(4) = 0
            tmp_data(5) = 96
            tmp_data(6) = 0
            tmp_data(7) = 0
            If SendSerialData(tmp_data) = 1 Then
                ret_val = True
                Comm_to_EventRCRD(rec_no)
                Exit For
            End If
        Next

        Return ret_val
    End Function

    ''' <summary>
    ''' Unpacks 16 records of 12 bytes each from rx_data into slots rec_no to rec_no + 15. In this
    ''' layout the code and value come first (offsets 3–6), offset 7 is skipped, and the date, time
    ''' and 2-byte milliseconds follow (8–14). For example, record 1 reads its code from bytes 15–16
    ''' and its milliseconds from 25–26.
    ''' </summary>
    Private Sub Comm_to_EventRCRD_MerCsELR(ByVal rec_no As Integer)
        For i As Integer = 0 To 15

            RCRD_code(i + rec_no) = Combine_byte(rx_data(3 + i * 12), rx_data(4 + i * 12))
            RCRD_value(i + rec_no) = Combine_byte(rx_data(5 + i * 12), rx_data(6 + i * 12))
            RCRD_Year(i + rec_no) = rx_data(8 + i * 12)
            RCRD_Month(i + rec_no) = rx_data(9 + i * 12)
            RCRD_Day(i + rec_no) = rx_data(10 + i * 12)
            RCRD_Hour(i + rec_no) = rx_data(11 + i * 12)
            RCRD_Minute(i + rec_no) = rx_data(12 + i * 12)
            RCRD_mSecond(i + rec_no) = CInt(Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12)))
        Next
    End Sub
    ''' <summary>
    ''' Same 12-byte stride as the ELR layout, but the date and time come first (offsets 4–10) and
    ''' the code and value last (11–14), with offset 3 skipped. Record 15 therefore reads up to byte
    ''' 194 in either layout.
    ''' </summary>
    Private Sub Comm_to_EventRCRD(ByVal rec_no As Integer)

        For i As Integer = 0 To 15

            RCRD_Year(i + rec_no) = rx_data(4 + i * 12)
            RCRD_Month(i + rec_no) = rx_data(5 + i * 12)
            RCRD_Day(i + rec_no) = rx_data(6 + i * 12)
            RCRD_Hour(i + rec_no) = rx_data(7 + i * 12)
            RCRD_Minute(i + rec_no) = rx_data(8 + i * 12)
            RCRD_mSecond(i + rec_no) = CInt(Combine_byte(rx_data(9 + i * 12), rx_data(10 + i * 12)))
            RCRD_code(i + rec_no) = Combine_byte(rx_data(11 + i * 12), rx_data(12 + i * 12))
            RCRD_value(i + rec_no) = Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12))

        Next
    End Sub

    ''' <summary>
    ''' Lists event slots 0–249 whose code is nonzero, with a timestamp and the text from
    ''' RECORD_CODE_X10 and Show_RCRD_value_X10. Unlike the fault displays, it does not simulate a
    ''' grid click afterwards.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords_X10()
        Dim i As Integer, num As Integer, second As Integer
        Dim f_dat As DateTime
        Dim temp1 As String
        Dim Table As New DataTable
        Table.Clear()
        Table.Columns.Clear()
        Table.Columns.Add("Records", GetType(String))

        num = 0
        For i = 0 To 249

            If RCRD_code(i) <> 0 Then
                ' Pads to three characters so that numbers 1–250 align: "  9. ", " 99. ", "100. ".
                If i < 9 Then
                    temp1 = "  " + CStr(i + 1) + ". "
                ElseIf i < 99 Then
                    temp1 = " " + CStr(i + 1) + ". "
                Else
                    temp1 = CStr(i + 1) + ". "
                End If

                Try

                    ' Uses the same floor-style seconds and milliseconds split as the fault
                    ' display. A record whose date fields cannot form a valid DateTime is skipped
                    ' by the Catch.
                    second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                    f_dat = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - (second * 1000))
                    temp1 = temp1 & f_dat.ToString("dd/MM/yy HH:mm:ss.fff") + ", "

                    temp1 += RECORD_CODE_X10(RCRD_code(i))
                    temp1 += Show_RCRD_value_X10(i, 0)

                    Table.Rows.Add(temp1)

                    num = num + 1
                Catch
                    GoTo not_done
                End Try
            End If
not_done:
        Next i
        GridEX3.SetDataBinding(Table, "")
        txtTotEventRecords.Text = CStr(num)

        btnDeleteSelectedRCRD_EventRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If Table.Rows.Count > 0 Then
            btnDeleteAllRCRD_EventRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_EventRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Produces exactly the same rows and button states as RCRD_to_Display_EventRecords_X10,
    ''' including the use of RECORD_CODE_X10.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords_X15()
        Dim i As Integer, num As Integer, second As Integer
        Dim f_dat As DateTime
        Dim temp1 As String
        Dim Table As New DataTable
        Table.Clear()
        Table.Columns.Clear()
        Table.Columns.Add("Records", GetType(String))

        num = 0
        For i = 0 To 249

            If RCRD_code(i) <> 0 Then
                If i < 9 Then
                    temp1 = "  " + CStr(i + 1) + ". "
                ElseIf i < 99 Then
                    temp1 = " " + CStr(i + 1) + ". "
                Else
                    temp1 = CStr(i + 1) + ". "
                End If

                Try

                    second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                    f_dat = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - (second * 1000))
                    temp1 = temp1 & f_dat.ToString("dd/MM/yy HH:mm:ss.fff") + ", "

                    temp1 += RECORD_CODE_X10(RCRD_code(i))
                    temp1 += Show_RCRD_value_X10(i, 0)

                    Table.Rows.Add(temp1)

                    num = num + 1
                Catch
                    GoTo not_done
                End Try
            End If
not_done:
        Next i
        GridEX3.SetDataBinding(Table, "")
        txtTotEventRecords.Text = CStr(num)

        btnDeleteSelectedRCRD_EventRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If Table.Rows.Count > 0 Then
            btnDeleteAllRCRD_EventRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_EventRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

End Class
