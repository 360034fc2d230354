' Turns the shared alarm-record arrays (RCRD_code, RCRD_value and the RCRD_ date fields) into
' one-column DataTables bound to the MK2200X-30, -10, -15 and -20 record grids, then sets the
' delete and export controls from the grid state. The reset, delete-one and delete-all commands
' share one sequence: defer through a request flag while ReEntry is nonzero, open the port, raise
' bypass_auto_update, confirm the model in up to six tries, send an eight-byte command in up to
' six tries, then refresh status and report through Show_Status1. ReadStatus_X20 reads the status
' block and two record batches before redrawing. The interval spinners drive Timer1 and Timer2 in
' seconds.
Imports System.IO.Ports
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.GridEX
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "MK2200X Methods (ANSI Format)"

#Region "MK2200X-30"
    ''' <summary>
    ''' Builds a fresh table on each call, so records gone from the arrays vanish from the grid. A
    ''' slot with code 0 is skipped but still counts in the numbering, so a shown row keeps its slot
    ''' number i+1.
    ''' </summary>
    Private Sub RCRD_to_Display_X30()
        ' st1 is the one-element value array handed to Rows.Add; it is overwritten for each
        ' record, and Rows.Add takes its values into the new row.
        Dim i As Integer, st1(0) As String, second As Integer
        Dim RecordX As New DataTable
        RecordX.Clear()
        RecordX.Columns.Clear()
        ' The single column holds the whole formatted line: number, timestamp, code name and
        ' decoded bits.
        RecordX.Columns.Add("Records", GetType(String))

        For i = 0 To TOTAL_ALARM_RCRD - 1
            If RCRD_code(i) = 0 Then GoTo next_rcrd

            ' Numbers 1 to 9 get a leading space so their dots line up with two-digit numbers:
            ' slot 0 gives " 1. " and slot 9 gives "10. ".
            If i < 9 Then
                st1(0) = " " & CStr(i + 1) & ". "
            Else
                st1(0) = CStr(i + 1) & ". "
            End If

            'convert to display
            
            Try
                ' RCRD_mSecond holds milliseconds within the minute; subtracting 499.5 before CInt
                ' rounds to nearest yields the whole seconds rounded down. Example: 12345 gives
                ' 11.8455, rounded to 12 seconds, leaving 345 ms; 12000 gives 11.5005, so 12
                ' seconds and 0 ms.
                second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                ' The year is stored as an offset from 2000. A field out of range, such as 60000
                ' ms or more (second 60) or a month of 0, makes the Date constructor throw, and
                ' the catch below drops that record from the grid without a message.
                Dim date1 As New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - second * 1000)
                ' In this custom format the slashes and colons are replaced by the current
                ' culture's date and time separators.
                st1(0) = st1(0) & date1.ToString("dd/MM/yy HH:mm:ss.fff") & ", "

                ' RECORD_CODE is indexed directly by the code; a code past its bounds throws and
                ' the record is dropped by the same catch.
                st1(0) = st1(0) & RECORD_CODE(RCRD_code(i))
                ' For codes 21 and 22 only bit 15 of RCRD_value is read, appending " Trip" when it
                ' is set.
                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                    If (RCRD_value(i) And &H8000UL) <> 0 Then st1(0) = st1(0) & " Trip"
                ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or _
                        RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 _
                        Or RCRD_code(i) = 32 Then
                    ' Bits 0 to 2 name L1 to L3, each appended when set; a value of 5 (bits 0 and
                    ' 2) gives " L1 L3".
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " L1"
                    If (RCRD_value(i) And &H2UL) <> 0 Then st1(0) = st1(0) & " L2"
                    If (RCRD_value(i) And &H4UL) <> 0 Then st1(0) = st1(0) & " L3"
                ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                    ' For codes 28 and 29, bits 0 to 3 append R1 to R4; a value of 6 gives " R2
                    ' R3".
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " R1"
                    If (RCRD_value(i) And &H2UL) <> 0 Then st1(0) = st1(0) & " R2"
                    If (RCRD_value(i) And &H4UL) <> 0 Then st1(0) = st1(0) & " R3"
                    If (RCRD_value(i) And &H8UL) <> 0 Then st1(0) = st1(0) & " R4"
                End If
                RecordX.Rows.Add(st1)
            Catch ex As Exception
                GoTo next_rcrd
            End Try
            
next_rcrd:
        Next
        ' Binding the new table replaces the previous rows; MoveFirst makes the first row current
        ' so the checks below can see it.
        GridEX_AlarmRecX30.SetDataBinding(RecordX, "")
        GridEX_AlarmRecX30.MoveFirst()
        GridEX_AlarmRecX30.Focus()

        ' The delete-selected button and the context-menu item are enabled only when a current row
        ' exists and is selected; an empty grid has no current row. ClearSelectedToolStripMenuItem
        ' and ExportRecordsToolStripMenuItem are shared by every variant's grid, so the last
        ' display routine to run decides their state.
        If GridEX_AlarmRecX30.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X30.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX30.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X30.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X30.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        ' Delete-all and export follow the row count, so both are disabled when every slot had
        ' code 0 or failed to convert.
        If GridEX_AlarmRecX30.RecordCount > 0 Then
            btnDeleteAllRCRD_X30.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X30.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only sets key_pressed to 1; the new value itself is handled in ValueChanged.
    ''' </summary>
    Private Sub ctrAutoUpdateInterval_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrAutoUpdateInterval_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrAutoUpdateInterval_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdateInterval_X30.ValueChanged
        ' VarStep receives the previous value, still held in l, together with the increment, so l
        ' must be updated only after this call and after DecimalPoint.
        VarStep(l, ctrAutoUpdateInterval_X30.Value, ctrAutoUpdateInterval_X30.Increment)
        ctrAutoUpdateInterval_X30.DecimalPlaces = DecimalPoint(ctrAutoUpdateInterval_X30.Value)
        l = ctrAutoUpdateInterval_X30.Value
        ' The spinner is in seconds and Timer2.Interval is in milliseconds: 2.5 becomes 2500.
        Timer2.Interval = ctrAutoUpdateInterval_X30.Value * 1000
        to_Write_Window_settings("Interval")
    End Sub
    Private Sub ctrAutoUpdateInterval_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrAutoUpdateInterval_MK2200L.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrAutoUpdateInterval_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdateInterval_MK2200L.ValueChanged
        ' Same sequence as the X30 handler, with m as the previous value and Timer1 as the timer:
        ' 0.5 seconds becomes 500 ms.
        VarStep(m, ctrAutoUpdateInterval_MK2200L.Value, ctrAutoUpdateInterval_MK2200L.Increment)
        ctrAutoUpdateInterval_MK2200L.DecimalPlaces = DecimalPoint(ctrAutoUpdateInterval_MK2200L.Value)
        m = ctrAutoUpdateInterval_MK2200L.Value
        Timer1.Interval = ctrAutoUpdateInterval_MK2200L.Value * 1000
        to_Write_Window_settings("Interval")
    End Sub
    Private Sub btnRstMaxAvg_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRstMaxAvg_X30.Click
        RstMaxAvg_X30()
    End Sub
    ''' <summary>
    ''' Resets the maximum and average values on an MK2200X-30. ClearSelected_X30, DeleteAllRCRD_X30
    ''' and the X20 versions use the same skeleton; only the model check, the command bytes and the
    ''' refresh call differ.
    ''' </summary>
    Private Sub RstMaxAvg_X30()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, modelResult As Integer

        ' While ReEntry is nonzero nothing is sent. The request is kept in ResetMaxAvgRq only when
        ' auto update is checked, and is otherwise dropped.
        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then ResetMaxAvgRq = 1
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo write_failed
        ' bypass_auto_update stays 1 from here through the command and the status refresh; both
        ' exits below set it back to 0.
        bypass_auto_update = 1

        FailCount = 0

        found_relay = False
        ' check_model_X30 is tried up to six times. A result of 1 confirms the model. A result of
        ' 2 means a different relay answered: retrying stops at once, and temp is set to 1 for the
        ' message below. Any other result tries again.
        For i = 0 To 5
            modelResult = check_model_X30()
            If modelResult = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf modelResult = 2 Then
                temp = 1
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed
        found_relay = False
        For i = 0 To 5
            ' Eight bytes: RelayAddress, &H6, &H1, &H0, then &H5 and &H0 for this reset. The
            ' delete commands put &HA in the fifth byte and the slot number or 0 in the sixth.
            ' Only a return of 1 from SendSerialData counts as success, within six tries.
            cmd = {RelayAddress, &H6, &H1, &H0, &H5, &H0, &H0, &H0}
            If SendSerialData(cmd) = 1 Then
                found_relay = True
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed

        ' Status is re-read while bypass_auto_update is still 1, before the flags are cleared.
        ReadStatus_X30()
        Show_Status1("Reset Maximum && Average OK")

        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub

' Reached when the port fails to open, the model is never confirmed, or all six sends fail; only a
' wrong-relay answer (temp = 1) gets its own message. The request flag is cleared here as well, so
' a failed deferred request is not kept.
write_failed:
        If temp = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ResetMaxAvgRq = 0
    End Sub
    Private Sub btnDeleteSelectedRCRD_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_X30.Click
        ' enabledAlarmButton_X30 runs after ClearSelected_X30 whichever way it ended, including
        ' when the request was only deferred.
        ClearSelected_X30()
        enabledAlarmButton_X30()
    End Sub
    ''' <summary>
    ''' Deletes the record in the grid's current slot. Unlike the reset, a send result of 80 also
    ''' ends the retries, and it is then reported as a failure with no status refresh.
    ''' </summary>
    Private Sub ClearSelected_X30()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, result As Integer

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then ClearSelectedRq = 1
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo write_failed
        bypass_auto_update = 1

        FailCount = 0

        found_relay = False
        For i = 0 To 5
            result = check_model_X30()
            If result = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf result = 2 Then
                temp = 1
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed
        found_relay = False
        For i = 0 To 5
            ' The sixth byte is the record's slot number, taken from the row text. Delete-all sends 0
            ' in that byte.
            cmd = {RelayAddress, &H6, &H1, &H0, &HA, Get_RecordNo(GridEX_AlarmRecX30), &H0, &H0}
            result = SendSerialData(cmd)
            ' 80 is accepted here so the loop stops retrying, but the branch below reports it as
            ' "Delete Record Failed".
            If result = 1 Or result = 80 Then
                found_relay = True
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed

        ClearSelectedRq = 0
        bypass_auto_update = 0

        If result = 80 Then
            Show_Status1("Delete Record Failed", 1)
        Else
            ' ReadStatus_X30 is called here only when auto update is off.
            If Not ctrAutoUpdate_X30.Checked Then ReadStatus_X30()
            Show_Status1("Delete 1 Record OK")
        End If
        Exit Sub

write_failed:
        If temp = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ClearSelectedRq = 0
    End Sub
    Private Sub btnDeleteAllRCRD_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_X30.Click
        DeleteAllRCRD_X30()
    End Sub
    ''' <summary>
    ''' Sends the same command as ClearSelected_X30 but with slot byte 0 instead of a slot number.
    ''' ReadStatus_X30 then runs unconditionally, and the message only says the command was sent.
    ''' </summary>
    Private Sub DeleteAllRCRD_X30()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, modelResult As Integer

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then DeleteAllRcrdRq = 1
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo write_failed
        bypass_auto_update = 1

        FailCount = 0

        found_relay = False
        For i = 0 To 5
            modelResult = check_model_X30()
            If modelResult = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf modelResult = 2 Then
                temp = 1
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed
        found_relay = False
        For i = 0 To 5
            cmd = {RelayAddress, &H6, &H1, &H0, &HA, &H0, &H0, &H0}
            If SendSerialData(cmd) = 1 Then
                found_relay = True
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed

        ReadStatus_X30()
        Show_Status1("Clear All Command Sent", 0)

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
        Exit Sub

write_failed:
        If temp = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
    End Sub
#End Region

#Region "MK2200X-20"
    Private Sub BtnUpdateStatus_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_X20.Click
        ' Unlike the write commands, a click while ReEntry is nonzero is dropped and no request
        ' flag is set.
        If ReEntry <> 0 Then Exit Sub
        ReadStatus_X20()
    End Sub
    ''' <summary>
    ''' Reads the status block, then the records, into the shared arrays and redraws the X20 tab.
    ''' comm_failCount is Static, so it counts read failures across calls until a full read
    ''' succeeds.
    ''' </summary>
    Private Sub ReadStatus_X20()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, modelResult As Integer
        Static comm_failCount As Integer = 0

        ' If the port will not open, control goes to relay_error, which turns auto update off on
        ' the first failure instead of counting it.
        If OpenSerialPort() = False Then GoTo relay_error

        FailCount = 0
        Show_Status1("Reading from Relay...")

        found_relay = False
        For i = 0 To 5
            modelResult = check_model_X20()
            If modelResult = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf modelResult = 2 Then
                temp = 1
                Exit For
            End If
        Next
        ' If six tries never confirmed the model and no wrong-relay answer came, control falls
        ' past End If into read_failed and counts as an ordinary read failure. A wrong relay goes
        ' to relay_error.
        If Not found_relay Then
            If temp = 1 Then GoTo relay_error
        Else
            found_relay = False
            For i = 0 To 5
                ' Status request: RelayAddress, &H3, &H0, &H10, &H0, &H1F and two zero bytes. On
                ' the first send that returns 1, Comm_to_Status and Check_status_Limits run before
                ' the loop exits.
                cmd = {RelayAddress, &H3, &H0, &H10, &H0, &H1F, &H0, &H0}
                If SendSerialData(cmd) = 1 Then
                    found_relay = True
                    Comm_to_Status()
                    Check_status_Limits()
                    Exit For
                End If
            Next
            If Not found_relay Then GoTo read_failed

            If RlyStatus And &H2000UL Then 'MK2200L-20R
                If RlyStatus And &H8000UL Then Force_read_rcrd = 1
            Else 'MK2200L-20
                If RlyStatus And &H4000UL Then Force_read_rcrd = 1
            End If
            Force_read_rcrd = 0
            ' Codes are zeroed first, as in ReadStatus_MK2200L: the grid and the export skip code 0,
            ' so slots the two reads below do not refill cannot show an earlier read's records.
            For i = 0 To 250
                RCRD_code(i) = 0
            Next
            ' Step 15 gives exactly two passes, j = 0 and j = 15, so Read_record is called with 0
            ' and then with 15. Either failure skips the redraw and goes to read_failed.
            For j As Integer = 0 To 15 Step 15
                found_relay = Read_record(j)
                If Not found_relay Then GoTo read_failed
            Next
            ' Records are checked and the grid is redrawn before the forcestop test, so a stop
            ' still shows the records but skips Status_to_Display_X20.
            Check_RCRD_Limits()
            RCRD_to_Display_X20()

            If forcestop = 1 Then
                forcestop = 0
                Show_Status1("Read OK")
                Exit Sub
            End If

            Status_to_Display_X20()

            Show_Status1("Read OK")
            ' Only a complete read resets the failure count.
            comm_failCount = 0
            Exit Sub
        End If

read_failed:
        ' With forcestop set, a failure is reported as "Read OK"; it is neither counted nor does
        ' it turn auto update off, and forcestop is cleared for the next read.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK")
            Exit Sub
        End If
        Show_Status1("Read Error", 1)

        ' Auto update is unchecked on the third consecutive failure: counts 1 and 2 only report an
        ' error, and 3 exceeds 2.
        comm_failCount = comm_failCount + 1
        If comm_failCount > 2 Then ctrAutoUpdate_X20.Checked = False
        Exit Sub

' Reached on a port-open failure or a wrong relay. Unless forcestop is set, auto update is turned
' off at once.
relay_error:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK")
        Else
            If temp = 1 Then
                Show_Status1("Error! Wrong target relay!", 1)
            Else
                Show_Status1("Read Error", 1)
            End If
            ctrAutoUpdate_X20.Checked = False
        End If
    End Sub
#End Region

#Region "MK2200X-10"
    ''' <summary>
    ''' Same layout as RCRD_to_Display_X30, but the code names come from ALARM_RECORD_CODE_X10, the
    ''' line bits stop at L1 and the R bits stop at R3.
    ''' </summary>
    Private Sub RCRD_to_Display_X10()
        Dim i As Integer, st1(0) As String, second As Integer
        Dim RecordX As New DataTable
        RecordX.Clear()
        RecordX.Columns.Clear()
        RecordX.Columns.Add("Records", GetType(String))

        For i = 0 To TOTAL_ALARM_RCRD - 1
            If RCRD_code(i) = 0 Then GoTo next_rcrd

            If i < 9 Then
                st1(0) = " " & CStr(i + 1) & ". "
            Else
                st1(0) = CStr(i + 1) & ". "
            End If

            'convert to display

            Try
                second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                Dim date1 As New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - second * 1000)
                st1(0) = st1(0) & date1.ToString("dd/MM/yy HH:mm:ss.fff") & ", "

                st1(0) = st1(0) & ALARM_RECORD_CODE_X10(RCRD_code(i))
                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                    If (RCRD_value(i) And &H8000UL) <> 0 Then st1(0) = st1(0) & " Trip"
                ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or _
                        RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 _
                        Or RCRD_code(i) = 32 Then
                    ' Only bit 0 is decoded for codes 1 to 6 and 32, so a value of 7 shows just "
                    ' L1".
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " L1"
                ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " R1"
                    If (RCRD_value(i) And &H2UL) <> 0 Then st1(0) = st1(0) & " R2"
                    If (RCRD_value(i) And &H4UL) <> 0 Then st1(0) = st1(0) & " R3"
                End If
                RecordX.Rows.Add(st1)
            Catch ex As Exception
                GoTo next_rcrd
            End Try

next_rcrd:
        Next
        GridEX_AlarmRecX10.SetDataBinding(RecordX, "")
        GridEX_AlarmRecX10.MoveFirst()
        GridEX_AlarmRecX10.Focus()

        If GridEX_AlarmRecX10.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X10.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX10.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X10.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X10.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        If GridEX_AlarmRecX10.RecordCount > 0 Then
            btnDeleteAllRCRD_X10.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X10.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub
#End Region

#Region "MK2200X-15"
    ''' <summary>
    ''' Identical to RCRD_to_Display_X10, including ALARM_RECORD_CODE_X10 and the L1 and R3 limits,
    ''' but bound to the X15 grid and its buttons.
    ''' </summary>
    Private Sub RCRD_to_Display_X15()
        Dim i As Integer, st1(0) As String, second As Integer
        Dim RecordX As New DataTable
        RecordX.Clear()
        RecordX.Columns.Clear()
        RecordX.Columns.Add("Records", GetType(String))

        For i = 0 To TOTAL_ALARM_RCRD - 1
            If RCRD_code(i) = 0 Then GoTo next_rcrd

            If i < 9 Then
                st1(0) = " " & CStr(i + 1) & ". "
            Else
                st1(0) = CStr(i + 1) & ". "
            End If

            'convert to display

            Try
                second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                Dim date1 As New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - second * 1000)
                st1(0) = st1(0) & date1.ToString("dd/MM/yy HH:mm:ss.fff") & ", "

                st1(0) = st1(0) & ALARM_RECORD_CODE_X10(RCRD_code(i))
                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                    If (RCRD_value(i) And &H8000UL) <> 0 Then st1(0) = st1(0) & " Trip"
                ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or _
                        RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 _
                        Or RCRD_code(i) = 32 Then
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " L1"
                ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " R1"
                    If (RCRD_value(i) And &H2UL) <> 0 Then st1(0) = st1(0) & " R2"
                    If (RCRD_value(i) And &H4UL) <> 0 Then st1(0) = st1(0) & " R3"
                End If
                RecordX.Rows.Add(st1)
            Catch ex As Exception
                GoTo next_rcrd
            End Try

next_rcrd:
        Next
        GridEX_AlarmRecX15.SetDataBinding(RecordX, "")
        GridEX_AlarmRecX15.MoveFirst()
        GridEX_AlarmRecX15.Focus()

        If GridEX_AlarmRecX15.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X15.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX15.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X15.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X15.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        If GridEX_AlarmRecX15.RecordCount > 0 Then
            btnDeleteAllRCRD_X15.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X15.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub
#End Region

#Region "MK2200X-20"
    ''' <summary>
    ''' Unlike the other display routines, this scans only slots 0 to 49 instead of
    ''' TOTAL_ALARM_RCRD, so at most fifty rows appear. Code names come from RECORD_CODE, with L1 to
    ''' L3 and R1 to R4 decoded as for the X30.
    ''' </summary>
    Private Sub RCRD_to_Display_X20()
        Dim i As Integer, st1(0) As String, second As Integer
        Dim RecordX As New DataTable
        RecordX.Clear()
        RecordX.Columns.Clear()
        RecordX.Columns.Add("Records", GetType(String))

        For i = 0 To 49
            If RCRD_code(i) = 0 Then GoTo next_rcrd

            If i < 9 Then
                st1(0) = " " & CStr(i + 1) & ". "
            Else
                st1(0) = CStr(i + 1) & ". "
            End If

            'convert to display

            Try
                second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                Dim date1 As New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - second * 1000)
                st1(0) = st1(0) & date1.ToString("dd/MM/yy HH:mm:ss.fff") & ", "

                st1(0) = st1(0) & RECORD_CODE(RCRD_code(i))
                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                    If (RCRD_value(i) And &H8000UL) <> 0 Then st1(0) = st1(0) & " Trip"
                ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or _
                        RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 _
                        Or RCRD_code(i) = 32 Then
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " L1"
                    If (RCRD_value(i) And &H2UL) <> 0 Then st1(0) = st1(0) & " L2"
                    If (RCRD_value(i) And &H4UL) <> 0 Then st1(0) = st1(0) & " L3"
                ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                    If (RCRD_value(i) And &H1UL) <> 0 Then st1(0) = st1(0) & " R1"
                    If (RCRD_value(i) And &H2UL) <> 0 Then st1(0) = st1(0) & " R2"
                    If (RCRD_value(i) And &H4UL) <> 0 Then st1(0) = st1(0) & " R3"
                    If (RCRD_value(i) And &H8UL) <> 0 Then st1(0) = st1(0) & " R4"
                End If
                RecordX.Rows.Add(st1)
            Catch ex As Exception
                GoTo next_rcrd
            End Try

next_rcrd:
        Next
        GridEX_AlarmRecX20.SetDataBinding(RecordX, "")
        GridEX_AlarmRecX20.MoveFirst()
        GridEX_AlarmRecX20.Focus()

        If GridEX_AlarmRecX20.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X20.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX20.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X20.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X20.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        If GridEX_AlarmRecX20.RecordCount > 0 Then
            btnDeleteAllRCRD_X20.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X20.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub bthRstThml_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthRstThml_MK2200L.Click
        RstThml_MK2200L()
    End Sub
    Private Sub btnRstMaxAvg_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRstMaxAvg_X20.Click
        RstMaxAvg_X20()
    End Sub
    ''' <summary>
    ''' X20 copy of RstMaxAvg_X30: check_model_X20 replaces the model check and ReadStatus_X20
    ''' replaces the refresh, with the same command bytes and flags.
    ''' </summary>
    Private Sub RstMaxAvg_X20()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, modelResult As Integer

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked Then ResetMaxAvgRq = 1
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo write_failed
        bypass_auto_update = 1

        FailCount = 0

        found_relay = False
        For i = 0 To 5
            modelResult = check_model_X20()
            If modelResult = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf modelResult = 2 Then
                temp = 1
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed
        found_relay = False
        For i = 0 To 5
            cmd = {RelayAddress, &H6, &H1, &H0, &H5, &H0, &H0, &H0}
            If SendSerialData(cmd) = 1 Then
                found_relay = True
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed

        ' ReadStatus_X20 runs while bypass_auto_update is still 1. Its own failure path may
        ' uncheck ctrAutoUpdate_X20, yet the next line still reports the reset as OK.
        ReadStatus_X20()
        Show_Status1("Reset Maximum && Average OK")

        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub

write_failed:
        If temp = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ResetMaxAvgRq = 0
    End Sub
    Private Sub btnDeleteSelectedRCRD_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_X20.Click
        ClearSelected_X20()
        enabledAlarmButton_X20()
    End Sub
    ''' <summary>
    ''' X20 copy of ClearSelected_X30. It takes the slot number from GridEX_AlarmRecX20 and treats a
    ''' send result of 80 the same way.
    ''' </summary>
    Private Sub ClearSelected_X20()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, result As Integer

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked Then ClearSelectedRq = 1
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo write_failed
        bypass_auto_update = 1

        FailCount = 0

        found_relay = False
        For i = 0 To 5
            result = check_model_X20()
            If result = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf result = 2 Then
                temp = 1
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed
        found_relay = False
        For i = 0 To 5
            cmd = {RelayAddress, &H6, &H1, &H0, &HA, Get_RecordNo(GridEX_AlarmRecX20), &H0, &H0}
            result = SendSerialData(cmd)
            If result = 1 Or result = 80 Then
                found_relay = True
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed

        ClearSelectedRq = 0
        bypass_auto_update = 0

        If result = 80 Then
            Show_Status1("Delete Record Failed", 1)
        Else
            ' ReadStatus_X20 is called here only when auto update is off.
            If Not ctrAutoUpdate_X20.Checked Then ReadStatus_X20()
            Show_Status1("Delete 1 Record OK")
        End If
        Exit Sub

write_failed:
        If temp = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ClearSelectedRq = 0
    End Sub
    Private Sub btnDeleteAllRCRD_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_X20.Click
        DeleteAllRCRD_X20()
    End Sub
    ''' <summary>
    ''' X20 copy of DeleteAllRCRD_X30: slot byte 0, then an unconditional ReadStatus_X20.
    ''' </summary>
    Private Sub DeleteAllRCRD_X20()
        Dim cmd() As Byte, i As Integer, found_relay As Boolean, temp As Integer = 0, modelResult As Integer

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked Then DeleteAllRcrdRq = 1
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo write_failed
        bypass_auto_update = 1

        FailCount = 0

        found_relay = False
        For i = 0 To 5
            modelResult = check_model_X20()
            If modelResult = 1 Then
                found_relay = True
                temp = 0
                Exit For
            ElseIf modelResult = 2 Then
                temp = 1
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed
        found_relay = False
        For i = 0 To 5
            cmd = {RelayAddress, &H6, &H1, &H0, &HA, &H0, &H0, &H0}
            If SendSerialData(cmd) = 1 Then
                found_relay = True
                Exit For
            End If
        Next
        If Not found_relay Then GoTo write_failed

        ReadStatus_X20()
        Show_Status1("Clear All Command Sent", 0)

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
        Exit Sub

write_failed:
        If temp = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
    End Sub
    ''' <summary>
    ''' The KeyPress handlers for the two primary fields only set key_pressed to 1.
    ''' </summary>
    Private Sub ctrLCTPri_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrLCTPri_MK2200L.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrECTPri_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrECTPri_MK2200L.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrSynTime_MK2200L_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrSynTime_MK2200L.MouseHover
        ' The tooltip text is set again on every hover; Chr(13) separates its two sentences with a
        ' carriage return.
        ToolTip1.SetToolTip(ctrSynTime_MK2200L, "Click to enable PC date and time to be written to relay when" & Chr(13) & "Write Configuration Settings or Write All Settings is clicked")
    End Sub
    Private Sub btnSynAllRelay_MK2200L_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_MK2200L.MouseHover
        ToolTip1.SetToolTip(btnSynAllRelay_MK2200L, "Click to broadcast (write address 0) PC date and time to all relays")
    End Sub
#End Region

#End Region


End Class
