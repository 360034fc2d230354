' Event handlers of the main form for several relay models. Each write button asks for
' confirmation, opens the serial port and asks the relay for write access through gotWriteAccess.
' Only then does it send one block of settings, with that model's buttons disabled during the
' transfer. Per-model timers first carry out pending request flags, which all models share, and
' then poll status. The auto-update check boxes turn those timers on and off and save the choice.
' The MerCsELR path checks the model, reads a status block and two record blocks, then fills the
' alarm-record grid and the status labels, while the rest keeps X30 protection controls enabled in
' step with their Yes boxes and routes export, help and remote trip by tab.
Imports System.IO
Imports System.Runtime.InteropServices

Imports Janus.Windows.GridEX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every write handler keeps one order: confirm, open the port, check write access, then
    ''' transfer with that model's buttons disabled. If the port does not open, nothing more happens
    ''' here. If access is refused, "Write Error" is shown and nothing is sent. Only the section
    ''' name and the transfer routine differ between the X10 handlers that follow.
    ''' </summary>
    Private Sub btnWriteConfSet_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteConfSet_X10.Click
        If (Confirm_write_setting("Configuration") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X10()
                    Configuration_to_Relay_X10()
                    Enable_buttons_X10()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the configuration write, sending protection group 1.
    ''' </summary>
    Private Sub btnWriteProGrp1Set_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_X10.Click
        If (Confirm_write_setting("Protection Group 1") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X10()
                    Protection_G1_to_Relay_X10()
                    Enable_buttons_X10()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, sending protection group 2.
    ''' </summary>
    Private Sub btnWriteProGrp2Set_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp2Set_X10.Click
        If (Confirm_write_setting("Protection Group 2") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X10()
                    Protection_G2_to_Relay_X10()
                    Enable_buttons_X10()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, sending the output settings.
    ''' </summary>
    Private Sub btnWriteOutputSet_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteOutputSet_X10.Click
        If (Confirm_write_setting("Output") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X10()
                    Output_to_Relay_X10()
                    Enable_buttons_X10()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' X15 counterpart of the X10 write handlers, using the X15 button set and the X15 transfer
    ''' routines in the same order.
    ''' </summary>
    Private Sub btnWriteConfSet_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteConfSet_X15.Click
        If (Confirm_write_setting("Configuration") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X15()
                    Configuration_to_Relay_X15()
                    Enable_buttons_X15()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    Private Sub btnWriteProGrp1Set_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_X15.Click
        If (Confirm_write_setting("Protection Group 1") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X15()
                    Protection_G1_to_Relay_X15()
                    Enable_buttons_X15()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    Private Sub btnWriteProGrp2Set_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp2Set_X15.Click
        If (Confirm_write_setting("Protection Group 2") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X15()
                    Protection_G2_to_Relay_X15()
                    Enable_buttons_X15()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    Private Sub btnWriteOutputSet_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteOutputSet_X15.Click
        If (Confirm_write_setting("Output") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X15()
                    Output_to_Relay_X15()
                    Enable_buttons_X15()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' SynTime is kept as 1 or 0 and saved to the window settings at once, so the choice persists
    ''' without a separate save step.
    ''' </summary>
    Private Sub ctrSynTime_X10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrSynTime_X10.CheckedChanged
        If (ctrSynTime_X10.Checked) Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        Write_Window_settings()
    End Sub

    ''' <summary>
    ''' Broadcasts the PC clock to the relays. The frame is rebuilt on each pass so every send
    ''' carries a fresh time stamp, and it is sent six times in a row. The first failed send stops
    ''' the loop and reports "Write Error".
    ''' </summary>
    Private Sub btnSynAllRelay_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_X10.Click
        Dim x1 As Byte, x2 As Byte
        Dim tx_data() As Byte
        Dim count As Integer = 0
        Dim i As Integer
        Dim res As Boolean
        ' The port is opened first, then write access is checked, as the write buttons do.
        If OpenSerialPort() = False Then
            Show_Status1("Write Error", 1)
            Exit Sub
        End If
        If gotWriteAccess() = False Then
            Show_Status1("Write Error", 1)
            Return
        End If

        ' The wait cursor and StopAutoUpdate come only after both checks pass, so a refused check
        ' leaves auto update running.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        StopAutoUpdate()
        For i = 0 To 5
            ' ReDim allocates a new 17-byte array, indexes 0 to 16, filled with zeros, so byte 7,
            ' which is never assigned, goes out as 0.
            ReDim tx_data(16)
            tx_data(0) = &H0
            tx_data(1) = &H10
            tx_data(2) = &H2
            tx_data(3) = &H6
            tx_data(4) = &H0
            tx_data(5) = &H4
            tx_data(6) = &H8
            ' Now is read once per pass so the date and time fields all come from the same
            ' instant.
            Dim sync_time As DateTime = Now
            ' The year travels as one byte holding its offset from 2000, so 2024 gives 24. A clock
            ' set before 2000 would give a negative value that a Byte cannot hold and would throw,
            ' so 10 is sent instead.
            If sync_time.Year < 2000 Then
                tx_data(8) = 10
            Else
                tx_data(8) = sync_time.Year - 2000
            End If
            tx_data(9) = sync_time.Month
            tx_data(10) = sync_time.Day
            tx_data(11) = sync_time.Hour

            tx_data(12) = sync_time.Minute
            ' Seconds and milliseconds are merged into one count before Split_Int gives the two
            ' bytes stored at 13 and 14. For example, 37 s 250 ms gives 37 * 1000 + 250 = 37250,
            ' and the largest possible value, 59999, fits in 16 bits.
            Split_Int(sync_time.Second * 1000 + sync_time.Millisecond, x1, x2)
            tx_data(13) = x1
            tx_data(14) = x2
            tx_data(15) = 0
            tx_data(16) = 0


            ' res is set back to True on each pass and the loop stops on the first result other
            ' than 1, so after the loop res is True only if all six sends succeeded.
            res = True
            If SendSerialData2(tx_data) <> 1 Then
                res = False
                Exit For
            End If
        Next

        ' The cursor is restored before the result is reported, on success and failure alike.
        Me.Cursor = System.Windows.Forms.Cursors.Default

        If res = False Then
            Show_Status1("Write Error", 1)
            Exit Sub
        End If

        Show_Status1("Synchronize date && time command sent", 0)

    End Sub

    ''' <summary>
    ''' The X15 sends the same broadcast, after the same write-access check, as the X10. The port
    ''' is opened first, as the write buttons do, so that the check can reach the relay.
    ''' </summary>
    Private Sub btnSynAllRelay_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_X15.Click
        If OpenSerialPort() Then btnSynAllRelay_X10_Click(sender, e)
    End Sub


    ''' <summary>
    ''' DateFormat and TimeFormat are single fields shared by the X10 and X15 tabs, so a format
    ''' chosen on either tab changes the setting for both. Only this tab's read date and time labels
    ''' are redrawn here.
    ''' </summary>
    Private Sub ctrDateFormat_X10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDateFormat_X10.SelectedIndexChanged
        DateFormat = ctrDateFormat_X10.SelectedIndex
        show_date_time(ctrReadDate_X10, ctrReadTime_X10)
    End Sub

    Private Sub ctrTimeFormat_X10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrTimeFormat_X10.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_X10.SelectedIndex
        show_date_time(ctrReadDate_X10, ctrReadTime_X10)
    End Sub

    Private Sub ctrDateFormat_X15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDateFormat_X15.SelectedIndexChanged
        DateFormat = ctrDateFormat_X15.SelectedIndex
        show_date_time(ctrReadDate_X15, ctrReadTime_X15)
    End Sub

    Private Sub ctrTimeFormat_X15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrTimeFormat_X15.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_X15.SelectedIndex
        show_date_time(ctrReadDate_X15, ctrReadTime_X15)
    End Sub

    ''' <summary>
    ''' This handles both EDM buttons. The monitor rate applies only while EDM is enabled.
    ''' </summary>
    Private Sub ctrEDM_Enable_X15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEDM_Enable_X15.CheckedChanged, ctrEDM_Disable_X15.CheckedChanged
        ' Both radio buttons raise CheckedChanged on one switch, and the result depends only on
        ' the Enable button, so the second call leaves the same state as the first.
        ctrMonitorRate_X15.Enabled = ctrEDM_Enable_X15.Checked
        Label275.Enabled = ctrEDM_Enable_X15.Checked
    End Sub

    Private Sub ctrChangeGrp_X10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrSettingGrp_X10.SelectedIndexChanged, ctrChangeGrp_X10.SelectedIndexChanged
        ' Both combo boxes are handled, but only the change-group choice decides the outcome: the
        ' setting-group combo and its label are usable only while that choice is "Menu".
        If (ctrChangeGrp_X10.SelectedItem = "Menu") Then
            ctrSettingGrp_X10.Enabled = True
            lblSettingGroup.Enabled = True
        Else
            ctrSettingGrp_X10.Enabled = False
            lblSettingGroup.Enabled = False
        End If
    End Sub

    Private Sub ctrIp1Type_X10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIp1Type_X10.SelectedIndexChanged
        ' Every optional control is hidden first, so each case only has to show what it needs.
        ' Indexes without a case, and case 2, leave all of them hidden.
        ctrIp1Trip_X10.Visible = False
        ctrIp1Alarm_X10.Visible = False
        ctrIp1OutputContact_X10.Visible = False
        lblTimerDelay_X10.Visible = False
        ctrIp1TimerDelay_X10.Visible = False
        Label133.Visible = False
        lblCBFDelay_X10.Visible = False
        lblTCSDelay_X10.Visible = False
        ctrIp1TCSDelay_X10.Visible = False
        Label132.Visible = False

        Select Case ctrIp1Type_X10.SelectedIndex
            Case 1 'Relay2 Trip
                ctrIp1Trip_X10.Visible = True
                ctrIp1Alarm_X10.Visible = True
                ctrIp1OutputContact_X10.Visible = True
                ' Showing the three check boxes also clears them, so selecting this type again
                ' always starts with none ticked.
                ctrIp1Trip_X10.Checked = False
                ctrIp1Alarm_X10.Checked = False
                ctrIp1OutputContact_X10.Checked = False
            Case 2  'PROTECTION OP PROBE DIS TCSP3(MI) DIS

            Case 6 'IIIO ELR OPERATION
                lblTimerDelay_X10.Visible = True
                ctrIp1TimerDelay_X10.Visible = True
                Label133.Visible = True
        End Select
    End Sub

    Private Sub ctrIp1TimerDelay_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIp1TimerDelay_X10.ValueChanged
        ' cn holds the value from the previous change. VarStep receives that old value together
        ' with the new value and the increment, and cn is updated only after the call, so the
        ' assignment must stay below it.
        VarStep(cn, ctrIp1TimerDelay_X10.Value, ctrIp1TimerDelay_X10.Increment)
        ctrIp1TimerDelay_X10.DecimalPlaces = DecimalPoint(ctrIp1TimerDelay_X10.Value)
        cn = ctrIp1TimerDelay_X10.Value
    End Sub


    Private Sub ctrIp1TCSDelay_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIp1TCSDelay_X10.ValueChanged
    End Sub


    Private Sub nudTimeDelay_G2_P2_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTimeDelay_G2_P2_X10.ValueChanged
        ' A zero delay shows the matching label and any other value hides it; the three handlers
        ' below do the same for their own group and P pairs.
        If nudTimeDelay_G2_P2_X10.Value = 0 Then
            lblTimeDelayG2_P2.Visible = True
        Else
            lblTimeDelayG2_P2.Visible = False
        End If
    End Sub

    Private Sub nudTimeDelay_G2_P1_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTimeDelay_G2_P1_X10.ValueChanged
        If nudTimeDelay_G2_P1_X10.Value = 0 Then
            lblTimeDelayG2_P1.Visible = True
        Else
            lblTimeDelayG2_P1.Visible = False
        End If
    End Sub

    Private Sub nudTimeDelay_G1_P1_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTimeDelay_G1_P1_X10.ValueChanged
        If nudTimeDelay_G1_P1_X10.Value = 0 Then
            lblTimeDelayG1_P1.Visible = True
        Else
            lblTimeDelayG1_P1.Visible = False
        End If
    End Sub

    Private Sub nudTimeDelay_G1_P2_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTimeDelay_G1_P2_X10.ValueChanged
        If nudTimeDelay_G1_P2_X10.Value = 0 Then
            lblTimeDelayG1_P2.Visible = True
        Else
            lblTimeDelayG1_P2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reads the relay's status word, trying up to six times and stopping at the first reply, and
    ''' stores it in the shared RlyStatus. Returns False when no reply arrives or when bit 10 of the
    ''' word is set. For example, &amp;H0401 has bit 10 (value 1024) set and gives False, while
    ''' &amp;H0001 gives True.
    ''' </summary>
    Public Function gotWriteAccess() As Boolean
        Dim tx_data() As Byte
        Dim Waccess As Boolean = False
        Dim count As Integer = 0
        Do
            tx_data = {RelayAddress, 3, 0, &H10, 0, 1, 0, 0}
            If (SendSerialData(tx_data) = 1) Then
                Waccess = True
                ' Bytes 3 and 4 of the last reply are combined into RlyStatus, which the status
                ' displays also read, so a successful check refreshes that field as a side effect.
                RlyStatus = Combine_byte(rx_data(3), rx_data(4))
                Exit Do
            End If
            count += 1
        Loop While count < 6

        If Waccess = False Then
            Return False
        End If

        If (RlyStatus And (1 << 10)) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Requests flagged elsewhere are carried out on the next tick in a fixed order: clear
    ''' selected, delete all, then trip. Only after that does the periodic status read run. The read
    ''' is skipped while bypass_auto_update is nonzero or ReEntry is set, but the requests above
    ''' still run in both cases.
    ''' </summary>
    Private Sub TimerX10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerX10.Tick
        If ClearSelectedRq Then
            ClearSelected_X10()
        End If

        If DeleteAllRcrdRq Then
            DeleteAllRCRD_X10()
        End If

        If ControlTripRq Then
            ControlTrip_X10()
        End If

        If bypass_auto_update = 0 Then
            If ReEntry Then Exit Sub
            ReadStatus_X10()
        End If

    End Sub


    ''' <summary>
    ''' Turning auto update on sets the interval from the spin box in seconds, so 5 becomes 5000 ms.
    ''' It then starts the timer, disables the manual update button and reads once straight away
    ''' instead of waiting a full interval. Turning it off stops the timer and re-enables the
    ''' button. The shared AutoUpdate flag is saved either way.
    ''' </summary>
    Private Sub ctrAutoUpdate_X10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_X10.CheckedChanged
        If (ctrAutoUpdate_X10.Checked) Then
            ' A Windows Forms Timer rejects an interval below 1 ms, so the interval control must
            ' not allow 0 here.
            TimerX10.Interval = ctrAutoUpdateInterval_X10.Value * 1000
            TimerX10.Enabled = True
            BtnUpdateStatus_X10.Enabled = False
            ReadStatus_X10()
            AutoUpdate = 1
        Else
            TimerX10.Enabled = False
            BtnUpdateStatus_X10.Enabled = True
            AutoUpdate = 0
        End If
        to_Write_Window_settings("AutoUpdate")
    End Sub

    Private Sub ctrAutoUpdateInterval_X10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdateInterval_X10.ValueChanged
        ' Seconds to milliseconds, as in ctrAutoUpdate_X10_CheckedChanged; the interval is saved.
        TimerX10.Interval = ctrAutoUpdateInterval_X10.Value * 1000
        to_Write_Window_settings("Interval")
    End Sub

    ''' <summary>
    ''' X15 twin of TimerX10_Tick. The request flags are the same shared fields, so whichever
    ''' model's timer is running carries out the requests.
    ''' </summary>
    Private Sub TimerX15_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerX15.Tick
        If ClearSelectedRq Then
            ClearSelected_X15()
        End If

        If DeleteAllRcrdRq Then
            DeleteAllRCRD_X15()
        End If

        If ControlTripRq Then
            ControlTrip_X15()
        End If

        If bypass_auto_update = 0 Then
            If ReEntry Then Exit Sub
            ReadStatus_X15()
        End If

    End Sub

    ''' <summary>
    ''' Same on/off pattern as the X10 check box, driving TimerX15 and the X15 update button.
    ''' </summary>
    Private Sub ctrAutoUpdate_X15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_X15.CheckedChanged
        If (ctrAutoUpdate_X15.Checked) Then
            TimerX15.Interval = ctrAutoUpdateInterval_X15.Value * 1000
            TimerX15.Enabled = True
            BtnUpdateStatus_X15.Enabled = False
            ReadStatus_X15()
            AutoUpdate = 1
        Else
            TimerX15.Enabled = False
            BtnUpdateStatus_X15.Enabled = True
            AutoUpdate = 0
        End If
        to_Write_Window_settings("AutoUpdate")
    End Sub


    ''' <summary>
    ''' Only the selected tab decides what is exported. Settings tabs call their model's save
    ''' routine, record tabs export their grid only when it has rows, and any other tab exports
    ''' nothing. An exception from any export is caught here and shown as an information box.
    ''' </summary>
    Private Sub tsbExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click

        Try
            If UiTab1.TabPages("MK2200L_Config").Selected Then
                saveToExcel_MK2200L()
            ElseIf UiTab1.TabPages("X30_Config").Selected Then
                saveToExcel_X30()
            ElseIf UiTab1.TabPages("X20_Config").Selected Then
                saveToExcel_X20()
            ElseIf UiTab1.TabPages("X10_Config").Selected Then
                saveToExcel_X10()
            ElseIf UiTab1.TabPages("FaultRecords").Selected Then
                If GridEX1.RecordCount > 0 Then
                    sendToExcel(GridEX1, True)
                Else
                    MessageBox.Show("There is no record to display!", "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            ElseIf UiTab1.TabPages("EventRecords").Selected Then
                If GridEX3.RecordCount > 0 Then
                    sendToExcel(GridEX3, True)
                Else
                    MessageBox.Show("There is no record to display!", "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Export to Excel", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Ticking Yes enables the threshold and delay-type controls and leaves the IDMT curve, Tms and
    ''' delay controls to ShowHideILow_G1_X30, which also runs when the delay type changes. Clearing
    ''' Yes disables all of them directly, because that routine is not called on this path.
    ''' </summary>
    Private Sub ctrILowYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowYes_G1_X30.CheckedChanged
        If ctrILowYes_G1_X30.Checked Then
            lblThreshold1_Grp1_X30.Enabled = True
            ctrILowThreshold_G1_X30.Enabled = True
            lbl_xlnGrp1_X30.Enabled = True
            lblDelayTypeGrp1_X30.Enabled = True
            ctrILowDlyType_G1_X30.Enabled = True
            ShowHideILow_G1_X30()
        Else
            lblThreshold1_Grp1_X30.Enabled = False
            ctrILowThreshold_G1_X30.Enabled = False
            lbl_xlnGrp1_X30.Enabled = False
            lblDelayTypeGrp1_X30.Enabled = False
            ctrILowDlyType_G1_X30.Enabled = False
            lblIDMTCurveGrp1_X30.Enabled = False
            ctrILowIDMTCurve_G1_X30.Enabled = False
            lbl_ktlGrp1_X30.Enabled = False
            ctrILowTms_G1_X30.Enabled = False
            lbl_tlGrp1_X30.Enabled = False
            ctrILowDly_G1_X30.Enabled = False
            lbl_secGrp1_X30.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each Yes check box enables or disables its whole group of labels and inputs together; the
    ''' group-2 handlers below mirror group 1 control for control.
    ''' </summary>
    Private Sub ctrIHighYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G1_X30.CheckedChanged
        If ctrIHighYes_G1_X30.Checked Then
            lblThreshold3Grp1_X30.Enabled = True
            ctrIHighThreshold_G1_X30.Enabled = True
            lbl_xln3Grp1_X30.Enabled = True
            lbl_tl3Grp1_X30.Enabled = True
            ctrIHighDly_G1_X30.Enabled = True
            lbl_sec3Grp1_X30.Enabled = True
        Else
            lblThreshold3Grp1_X30.Enabled = False
            ctrIHighThreshold_G1_X30.Enabled = False
            lbl_xln3Grp1_X30.Enabled = False
            lbl_tl3Grp1_X30.Enabled = False
            ctrIHighDly_G1_X30.Enabled = False
            lbl_sec3Grp1_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrThmlYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G1_X30.CheckedChanged
        If ctrThmlYes_G1_X30.Checked Then
            lbl_ThetaGrp1_X30.Enabled = True
            lblThreshold5Grp1_X30.Enabled = True
            ctrThmlThreshold_G1_X30.Enabled = True
            lbl_xln5Grp1_X30.Enabled = True
            lbl_TGrp1_X30.Enabled = True
            lbl_Theta1Grp1_X30.Enabled = True
            ctrThml_T_G1_X30.Enabled = True
            lblMinGrp1_X30.Enabled = True
            lbl_kGrp1_X30.Enabled = True
            ctrThml_k_G1_X30.Enabled = True
            lblTheta2Grp1_X30.Enabled = True
            lblTrpGrp1_X30.Enabled = True
            ctrThml_Trip_G1_X30.Enabled = True
            lblPercentageGrp1_X30.Enabled = True
            lblTheta3Grp1_X30.Enabled = True
            lblAlarmGrp1_X30.Enabled = True
            ctrThml_Alrm_G1_X30.Enabled = True
            lblPercentage1Grp1_X30.Enabled = True
        Else
            lbl_ThetaGrp1_X30.Enabled = False
            lblThreshold5Grp1_X30.Enabled = False
            ctrThmlThreshold_G1_X30.Enabled = False
            lbl_xln5Grp1_X30.Enabled = False
            lbl_TGrp1_X30.Enabled = False
            lbl_Theta1Grp1_X30.Enabled = False
            ctrThml_T_G1_X30.Enabled = False
            lblMinGrp1_X30.Enabled = False
            lbl_kGrp1_X30.Enabled = False
            ctrThml_k_G1_X30.Enabled = False
            lblTheta2Grp1_X30.Enabled = False
            lblTrpGrp1_X30.Enabled = False
            ctrThml_Trip_G1_X30.Enabled = False
            lblPercentageGrp1_X30.Enabled = False
            lblTheta3Grp1_X30.Enabled = False
            lblAlarmGrp1_X30.Enabled = False
            ctrThml_Alrm_G1_X30.Enabled = False
            lblPercentage1Grp1_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrIxHighYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G1_X30.CheckedChanged
        If ctrIxHighYes_G1_X30.Checked Then
            lblSampleGrp1_X30.Enabled = True
            ctrIxHighSample_G1_X30.Enabled = True
            lblThreshold4Grp1_X30.Enabled = True
            ctrIxHighThreshold_G1_X30.Enabled = True
            lbl_xln4Grp1_X30.Enabled = True
            lbl_tl4Grp1_X30.Enabled = True
            ctrIxHighDly_G1_X30.Enabled = True
            lbl_sec4Grp1_X30.Enabled = True
        Else
            lblSampleGrp1_X30.Enabled = False
            ctrIxHighSample_G1_X30.Enabled = False
            lblThreshold4Grp1_X30.Enabled = False
            ctrIxHighThreshold_G1_X30.Enabled = False
            lbl_xln4Grp1_X30.Enabled = False
            lbl_tl4Grp1_X30.Enabled = False
            ctrIxHighDly_G1_X30.Enabled = False
            lbl_sec4Grp1_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrILowDlyType_G1_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G1_X30.SelectedIndexChanged
        ShowHideILow_G1_X30()
    End Sub

    ''' <summary>
    ''' The demand threshold and delay controls follow the demand Yes box in the same all-on or
    ''' all-off way.
    ''' </summary>
    Private Sub ctrDmdYes_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDmdYes_X30.CheckedChanged
        If ctrDmdYes_X30.Checked Then
            lbl_ldemand_X30.Enabled = True
            ctrIdmdThreshold_X30.Enabled = True
            lbl_xln_X30.Enabled = True
            lbl_tldemand_X30.Enabled = True
            ctrtIdmdDly_X30.Enabled = True
            lbl_sec_X30.Enabled = True
        Else
            lbl_ldemand_X30.Enabled = False
            ctrIdmdThreshold_X30.Enabled = False
            lbl_xln_X30.Enabled = False
            lbl_tldemand_X30.Enabled = False
            ctrtIdmdDly_X30.Enabled = False
            lbl_sec_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrILowDlyType_G2_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G2_X30.SelectedIndexChanged
        ShowHideILow_G2_X30()
    End Sub

    ''' <summary>
    ''' Group-2 twin of the group-1 low-set handler, with ShowHideILow_G2_X30 deciding the
    ''' delay-dependent controls when Yes is ticked.
    ''' </summary>
    Private Sub ctrILowYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowYes_G2_X30.CheckedChanged
        If ctrILowYes_G2_X30.Checked Then
            lblThreshold1_Grp2_X30.Enabled = True
            ctrILowThreshold_G2_X30.Enabled = True
            lbl_xlnGrp2_X30.Enabled = True
            lblDelayTypeGrp2_X30.Enabled = True
            ctrILowDlyType_G2_X30.Enabled = True
            ShowHideILow_G2_X30()
        Else
            lblThreshold1_Grp2_X30.Enabled = False
            ctrILowThreshold_G2_X30.Enabled = False
            lbl_xlnGrp2_X30.Enabled = False
            lblDelayTypeGrp2_X30.Enabled = False
            ctrILowDlyType_G2_X30.Enabled = False
            lblIDMTCurveGrp2_X30.Enabled = False
            ctrILowIDMTCurve_G2_X30.Enabled = False
            lbl_ktlGrp2_X30.Enabled = False
            ctrILowTms_G2_X30.Enabled = False
            lbl_tlGrp2_X30.Enabled = False
            ctrILowDly_G2_X30.Enabled = False
            lbl_secGrp2_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrIHighYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G2_X30.CheckedChanged
        If ctrIHighYes_G2_X30.Checked Then
            lblThreshold3Grp2_X30.Enabled = True
            ctrIHighThreshold_G2_X30.Enabled = True
            lbl_xln3Grp2_X30.Enabled = True
            lbl_tl3Grp2_X30.Enabled = True
            ctrIHighDly_G2_X30.Enabled = True
            lbl_sec3Grp2_X30.Enabled = True
        Else
            lblThreshold3Grp2_X30.Enabled = False
            ctrIHighThreshold_G2_X30.Enabled = False
            lbl_xln3Grp2_X30.Enabled = False
            lbl_tl3Grp2_X30.Enabled = False
            ctrIHighDly_G2_X30.Enabled = False
            lbl_sec3Grp2_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrIxHighYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G2_X30.CheckedChanged
        If ctrIxHighYes_G2_X30.Checked Then
            lblSampleGrp2_X30.Enabled = True
            ctrIxHighSample_G2_X30.Enabled = True
            lblThreshold4Grp2_X30.Enabled = True
            ctrIxHighThreshold_G2_X30.Enabled = True
            lbl_xln4Grp2_X30.Enabled = True
            lbl_tl4Grp2_X30.Enabled = True
            ctrIxHighDly_G2_X30.Enabled = True
            lbl_sec4Grp2_X30.Enabled = True
        Else
            lblSampleGrp2_X30.Enabled = False
            ctrIxHighSample_G2_X30.Enabled = False
            lblThreshold4Grp2_X30.Enabled = False
            ctrIxHighThreshold_G2_X30.Enabled = False
            lbl_xln4Grp2_X30.Enabled = False
            lbl_tl4Grp2_X30.Enabled = False
            ctrIxHighDly_G2_X30.Enabled = False
            lbl_sec4Grp2_X30.Enabled = False
        End If

    End Sub

    Private Sub ctrThmlYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G2_X30.CheckedChanged
        If ctrThmlYes_G2_X30.Checked Then
            lbl_ThetaGrp2_X30.Enabled = True
            lblThreshold5Grp2_X30.Enabled = True
            ctrThmlThreshold_G2_X30.Enabled = True
            lbl_xln5Grp2_X30.Enabled = True
            lbl_TGrp2_X30.Enabled = True
            lbl_Theta1Grp2_X30.Enabled = True
            ctrThml_T_G2_X30.Enabled = True
            lblMinGrp2_X30.Enabled = True
            lbl_kGrp2_X30.Enabled = True
            ctrThml_k_G2_X30.Enabled = True
            lblTheta2Grp2_X30.Enabled = True
            lblTrpGrp2_X30.Enabled = True
            ctrThml_Trip_G2_X30.Enabled = True
            lblPercentageGrp2_X30.Enabled = True
            lblTheta3Grp2_X30.Enabled = True
            lblAlarmGrp2_X30.Enabled = True
            ctrThml_Alrm_G2_X30.Enabled = True
            lblPercentage1Grp2_X30.Enabled = True
        Else
            lbl_ThetaGrp2_X30.Enabled = False
            lblThreshold5Grp2_X30.Enabled = False
            ctrThmlThreshold_G2_X30.Enabled = False
            lbl_xln5Grp2_X30.Enabled = False
            lbl_TGrp2_X30.Enabled = False
            lbl_Theta1Grp2_X30.Enabled = False
            ctrThml_T_G2_X30.Enabled = False
            lblMinGrp2_X30.Enabled = False
            lbl_kGrp2_X30.Enabled = False
            ctrThml_k_G2_X30.Enabled = False
            lblTheta2Grp2_X30.Enabled = False
            lblTrpGrp2_X30.Enabled = False
            ctrThml_Trip_G2_X30.Enabled = False
            lblPercentageGrp2_X30.Enabled = False
            lblTheta3Grp2_X30.Enabled = False
            lblAlarmGrp2_X30.Enabled = False
            ctrThml_Alrm_G2_X30.Enabled = False
            lblPercentage1Grp2_X30.Enabled = False
        End If
    End Sub

    Private Sub UiTab1_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTab1.SelectedTabChanged
    End Sub


    ''' <summary>
    ''' Use this event to set the tooltip text of the column.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">Event Arguments. In e.Row you can access Row object and define custom cell value,</param>
    Private Sub GridEX1_FormattingRow(sender As System.Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow
        ' Only record rows get a tooltip; header and other row types are skipped. The tooltip
        ' repeats the full text of the single "Records" column, so the whole line can be read even
        ' where the column cuts it off.
        If (e.Row.RowType = RowType.Record) Then
            e.Row.Cells("Records").ToolTipText = e.Row.Cells("Records").Value.ToString()
        End If
    End Sub

    Private Sub ctrOp2CBFAlarm_X10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp2CBFAlarm_X10.CheckedChanged

    End Sub

    ''' <summary>
    ''' Bám vào sư kiện SelectionChanged để hiển thị chi tiết của record
    ''' đang được chọn trên GridEX,2013-06-20
    ''' Áp dung cho cả 2 tình huống: write record vào file và đọc record từ relay
    ''' </summary>

    Private Sub GridEX1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged
        ' LanreBex_ELR_Model = 1 sends the selection to the ELR detail view; any other value uses
        ' the general fault-record view.
        If LanreBex_ELR_Model = 1 Then
            showDetailFaultRecordMerCsELR()
        Else
            showDetailFaultRecord()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, opens the port and sends the reset message up to six times, stopping
    ''' at the first send that returns 1. Auto update is stopped and FailCount cleared before
    ''' sending. If all six sends fail, an error status is shown.
    ''' </summary>
    Private Sub tsbResetRelayPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbResetRelayPwd.Click
        Dim val1 As Integer
        Dim tx_data() As Byte
        Dim Wok As Boolean
        Dim i As Integer
        Dim count As Integer = 0

        val1 = 257     '1 + 256;
        ' 257 is OkCancel (1) plus DefaultButton2 (256), so Cancel is the default button and only
        ' OK goes ahead.
        If MsgBox("Reset relay password to 0000?", val1, "Confirm Reset Password") = MsgBoxResult.Ok Then

            If OpenSerialPort() = False Then
                Show_Status1("Write Error", 1)
                Exit Sub
            End If

            FailCount = 0

            StopAutoUpdate()

            Wok = False
            For i = 0 To 5
                tx_data = {RelayAddress, 6, 1, &H0, 7, 0, 0, 0}
                If SendSerialData(tx_data) = 1 Then
                    Wok = True
                    Exit For
                End If
            Next

            If Wok = False Then
                If count = 1 Then  'not correct serial number due to not change yet
                    Show_Status1("Error! Wrong target relay!", 1)
                    Exit Sub
                Else
                    Show_Status1("Write Error", 1)
                    Exit Sub
                End If
            End If

            If Wok Then
                Show_Status1("Reset Password OK", 0)
            End If

        End If


    End Sub

    ''' <summary>
    ''' The first visible status tab in this order decides which relay is tripped; any other tab
    ''' trips nothing. Cancel is the default button, as for the password reset.
    ''' </summary>
    Private Sub tsbRemoteTrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRemoteTrip.Click
        If MsgBox("Send remote trip command to relay?", 257, "Confirm Remote Trip") <> MsgBoxResult.Ok Then Exit Sub
        If UiTab1.TabPages("MK2200L_Status").TabVisible Then
            ControlTrip_MK2200L()
        ElseIf UiTab1.TabPages("X30_Status").TabVisible Then
            ControlTrip_X30()
        ElseIf UiTab1.TabPages("X20_Status").TabVisible Then
            ControlTrip_X20()
        ElseIf UiTab1.TabPages("X10_Status").TabVisible Then
            ControlTrip_X10()
        ElseIf UiTab1.TabPages("X15_Status").TabVisible Then
            ControlTrip_X15()
        End If
    End Sub

    ''' <summary>
    ''' The status topic opens only when the MK2200L status tab is both visible and selected.
    ''' Otherwise the first visible tab among configuration, fault records and event records picks
    ''' the topic, in that order, and the introduction opens when none is visible. The path is built
    ''' from Environment.CurrentDirectory, so it depends on the working directory rather than the
    ''' executable's folder.
    ''' </summary>
    Private Sub showHelpPage()
        Dim file As String
        file = Environment.CurrentDirectory & "\HelpFile\HSA-MK2200.chm"
        If UiTab1.TabPages("MK2200L_Status").TabVisible = True And UiTab1.TabPages("MK2200L_Status").Selected = True Then
            Help.ShowHelp(Me, file, "statusinfo.htm")
        Else
            If UiTab1.TabPages("MK2200L_Config").TabVisible = True Then
                Help.ShowHelp(Me, file, "relayconfig.htm")
            Else
                If UiTab1.TabPages("FaultRecords").TabVisible = True Then
                    Help.ShowHelp(Me, file, "faultrecord.htm")
                Else
                    If UiTab1.TabPages("EventRecords").TabVisible = True Then
                        Help.ShowHelp(Me, file, "eventrecord.htm")
                    Else
                        Help.ShowHelp(Me, file, "introduction.htm")
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub tsbHelp_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelp.ButtonClick
        showHelpPage()
    End Sub

    ''' <summary>
    ''' F1 on the form and the toolbar help button open the same topic through showHelpPage.
    ''' </summary>
    Private Sub FrmMain_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        showHelpPage()
    End Sub

    ''' <summary>
    ''' While ReEntry is set, a click does nothing, so a manual read cannot start while another read
    ''' is under way.
    ''' </summary>
    Private Sub BtnUpdateStatus_MerCs_ELR_Click(sender As System.Object, e As System.EventArgs) Handles BtnUpdateStatus_MerCs_ELR.Click
        If ReEntry Then Exit Sub
        ReadStatus_MerCs_ELR()
    End Sub


    ''' <summary>
    ''' Same sequence as ReadStatus_X10, with the MerCsELR model check, status layout, record
    ''' layout and display routines.
    ''' </summary>
    Private Sub ReadStatus_MerCs_ELR()
        ' throttle is Static, so it keeps counting failed reads across calls. A successful read
        ' sets it back to 0.
        Static throttle As Int32 = 0
        Dim SerialMsg() As Byte
        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        ' A port that cannot be opened jumps to WrongTarget with wrongTarget still 0, which
        ' reports "Read Error" and unticks auto update at once.
        If (OpenSerialPort() = False) Then GoTo WrongTarget
        FailCount = 0

        Show_Status1("Reading from Relay...", 0)

        'Check if correct device/model
        For i As Int32 = 0 To 5
            ' check_model_MerCsELR gives 1 for the right model and 2 for a wrong one; both end the
            ' loop, and any other result retries, up to six tries in all. Six tries without a 1 or
            ' 2 lead to ReadError.
            Dim check_model_res As Int32 = check_model_MerCsELR()
            If check_model_res = 1 Then
                targetOK = True
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        If targetOK = False Then
            If wrongTarget = 1 Then GoTo WrongTarget
            GoTo ReadError
        End If

        ' targetOK is reused as the success flag of each later step, so it is cleared before the
        ' status read.
        targetOK = False
        'Read Status
        For i As Int32 = 0 To 5
            SerialMsg = New Byte() {RelayAddress, 3, 0, 16, 0, 8, 0, 0}
            If SendSerialData(SerialMsg) = 1 Then
                targetOK = True
                ' Comm_to_Status_LanreBexELR runs only after a reply arrives, so if all six tries
                ' fail the status fields keep their earlier values.
                Comm_to_Status_LanreBexELR()
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo ReadError

        ' Step 15 over 0 to 15 runs exactly twice, with j = 0 and j = 15. A failure in either
        ' block goes to ReadError before anything is displayed.
        For j As Int32 = 0 To 15 Step 15
            targetOK = Read_record_LanreBexELR(j)
            If targetOK = False Then GoTo ReadError
        Next j

        RCRD_to_Display_MerCs_ELR()

        ' When forcestop is set after the records are shown, the status labels are skipped and
        ' "Read OK" is reported. Each path that sees forcestop clears it, including both error
        ' paths.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        End If

        Status_to_Display_MerCsELR()

        Show_Status1("Read OK", 0)
        throttle = 0
        Exit Sub

ReadError:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        End If

        Show_Status1("Read Error", 1)
        throttle = throttle + 1
        ' Three failures in a row raise throttle to 1, 2 and then 3. Only the third (3 > 2)
        ' unticks auto update, which stops Timer7 through ctrAutoUpdate_MerCsELR_CheckedChanged.
        If (throttle > 2) Then
            ctrAutoUpdate_MerCsELR.Checked = False
        End If
        Exit Sub

WrongTarget:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        End If
        If wrongTarget = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        ' A wrong model or a port that will not open stops auto update at once, without the
        ' three-failure allowance that read errors get.
        ctrAutoUpdate_MerCsELR.Checked = False
    End Sub

    ''' <summary>
    ''' Same as TimerX10_Tick except that there is no trip request; ControlTripRq is not looked at
    ''' here.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        If ClearSelectedRq Then
            ClearSelected_MerCsELR()
        End If

        If DeleteAllRcrdRq Then
            DeleteAllRCRD_MerCsELR()
        End If

        If bypass_auto_update = 0 Then
            If ReEntry Then Exit Sub
            ReadStatus_MerCs_ELR()
        End If

    End Sub

    ''' <summary>
    ''' Same on/off pattern as the X10 check box, driving Timer7 and the ELR update button; the
    ''' interval is again seconds times 1000.
    ''' </summary>
    Private Sub ctrAutoUpdate_MerCsELR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_MerCsELR.CheckedChanged
        If (ctrAutoUpdate_MerCsELR.Checked) Then
            Timer7.Interval = ctrAutoUpdateInterval_MerCsELR.Value * 1000
            Timer7.Enabled = True
            BtnUpdateStatus_MerCs_ELR.Enabled = False
            ReadStatus_MerCs_ELR()
            AutoUpdate = 1
        Else
            Timer7.Enabled = False
            BtnUpdateStatus_MerCs_ELR.Enabled = True
            AutoUpdate = 0
        End If
        to_Write_Window_settings("AutoUpdate")
    End Sub

    ''' <summary>
    ''' The ELR sends the same broadcast as the X15 (btnSynAllRelay_X15_Click).
    ''' </summary>
    Private Sub btnSynAllRelay_MerCsELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_MerCsELR.Click
        If OpenSerialPort() Then btnSynAllRelay_X10_Click(sender, e)
    End Sub

    Private Sub btnDeleteSelectedRCRD_MerCsELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_MerCsELR.Click
        ClearSelected_MerCsELR()
    End Sub

    Private Sub btnDeleteAllRCRD_MerCsELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_MerCsELR.Click
        DeleteAllRCRD_MerCsELR()
    End Sub

    ''' <summary>
    ''' Shows what Comm_to_Status_LanreBexELR left: the trip LED (hidden until the first read) and
    ''' the error bits of RlyStatus as Status_to_Display_X10 shows them, the relays, the leakage
    ''' current, the Io and tlo setting codes, and the DIPSW bits as Show_RCRD_value_MerCsELR reads
    ''' them. No status word tells a ZCT trip, so lblZipTrip_MerCsELR is left as it is.
    ''' </summary>
    Private Sub Status_to_Display_MerCsELR()
        lbl_TripLED_MerCsELR.Visible = True
        If (RlyLEDStatus And &H1UI) <> 0 Then
            lbl_TripLED_MerCsELR.Text = "TRIP"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
        Else
            lbl_TripLED_MerCsELR.Text = "NORMAL"
            lbl_TripLED_MerCsELR.BackColor = Color.Green
        End If
        lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        in_out_disp(lbl_Rly1_MerCsELR, (OutputStatus And &H1UI) <> 0)
        in_out_disp(lbl_Rly2_MerCsELR, (OutputStatus And &H2UI) <> 0)
        in_out_disp(lblEEPROM_MerCsELR, (RlyStatus And &H1UI) <> 0)
        in_out_disp(lblRTCError_MerCsELR, (RlyStatus And &H8UI) <> 0)
        lbl_CurrLeakage_MerCsELR.Text = Display_Format_MerCsELR(LeakageCurr)
        lbl_I0_Setting_MerCs.Text = mapIo_MerCsELR(I0)
        lbl_TL0_Setting_MerCsELR.Text = maptlo_MerCsELR(tlo)
        ' Bits &H20, &H40 and &H80 of DIPSW_Setting choose contact mode, frequency and detection
        ' mode, and a set bit gives the first text. For example, &HA0 gives Fail Safe, 50Hz and
        ' DFT.
        lblContactMode_MerCsELR.Text = If((DIPSW_Setting And &H20) <> 0, "Fail Safe", "Non Fail Safe")
        lblOperatingFreq_MerCsELR.Text = If((DIPSW_Setting And &H40) <> 0, "60Hz", "50Hz")
        lblCurrDetectionMode_MerCsELR.Text = If((DIPSW_Setting And &H80) <> 0, "DFT", "RMS")
    End Sub

    ''' <summary>
    ''' No table of the Io and tlo setting codes is known, so the setting code itself is shown.
    ''' </summary>
    Private Function mapIo_MerCsELR(ByVal v As UInt32) As String
        Return v.ToString()
    End Function
    Private Function maptlo_MerCsELR(ByVal v As UInt32) As String
        Return v.ToString()
    End Function

    ''' <summary>
    ''' Rebuilds the alarm-record grid from the RCRD_ arrays, producing one text line for each slot
    ''' whose RCRD_code is nonzero. Lines are numbered by slot, so gaps in the numbering mark empty
    ''' slots. The delete and export commands are then set from the grid's state.
    ''' </summary>
    Private Sub RCRD_to_Display_MerCs_ELR()
        Dim line As String
        Dim tempDate As Date
        Dim dt As New DataTable
        Dim i, k As Integer
        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(String))

        For i = 0 To TOTAL_ALARM_RCRD - 1
            If RCRD_code(i) Then
                ' Numbers below 10 get a leading space so they line up with two-digit ones: slot 0
                ' gives " 1. " and slot 9 gives "10. ".
                If i < 9 Then
                    line = " " & i + 1 & ". "
                Else
                    line = i + 1 & ". "
                End If

                Try
                    ' The stored year is an offset from 2000, so 24 becomes 2024. Fields that do
                    ' not form a real date, such as month 0, make the constructor throw, and the
                    ' Catch drops that one record while the loop goes on.
                    tempDate = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), RCRD_mSecond(i))
                    ' In a custom format string, "/" is the current culture's date separator. With
                    ' "/" as separator, 5 March 2024 14:07:09 gives "05/03/24 14:07:09".
                    line &= tempDate.ToString("dd/MM/yy HH:mm:ss") & ", " 'convert to text format
                    line &= RECORD_CODE_LanreBexELR(RCRD_code(i))
                    line &= Show_RCRD_value_MerCsELR(i, 0)
                    dt.Rows.Add(line)
                Catch ex As Exception
                    Continue For
                End Try

            End If
        Next
        ' Binding a new table replaces the previous list on every read, and MoveFirst then makes
        ' the first record current if there is one.
        GridEX_AlarmRecMerCsELR.SetDataBinding(dt, "")
        GridEX_AlarmRecMerCsELR.MoveFirst()
        GridEX_AlarmRecMerCsELR.Focus()

        ' Delete selected is offered only when a current row exists and is selected; an empty grid
        ' has no current row, so the command is off.
        If GridEX_AlarmRecMerCsELR.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_MerCsELR.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        Else
            If GridEX_AlarmRecMerCsELR.CurrentRow.Selected Then
                btnDeleteSelectedRCRD_MerCsELR.Enabled = True
                ClearSelectedToolStripMenuItem.Visible = True
            Else
                btnDeleteSelectedRCRD_MerCsELR.Enabled = False
                ClearSelectedToolStripMenuItem.Visible = False
            End If
        End If


        ' Delete all and export follow the record count, so both are off for an empty list and on
        ' as soon as one record is shown.
        If GridEX_AlarmRecMerCsELR.RecordCount > 0 Then
            btnDeleteAllRCRD_MerCsELR.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_MerCsELR.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

End Class
