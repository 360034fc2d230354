' Sends commands to the connected relay over the serial link from the main form: remote trip,
' thermal reset, clear records, clock sync and status reads. It also handles spin-box stepping,
' date/time display and saving per-model UI choices to the registry. Every command method follows
' the same path. It backs off while ReEntry is nonzero, opens the port, raises bypass_auto_update,
' confirms the model with up to six checks, sends one fixed frame with up to six tries, re-reads
' status, and clears the bypass and request flag on both exits. ReEntry, FailCount, RelayAddress,
' the read_* clock fields, DateFormat, TimeFormat and AutoUpdate are shared with the rest of the
' form.
Option Strict Off
Option Explicit On

Imports System.Threading
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Globalization
Imports System.Data.SqlClient
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set elsewhere in the form. When it is nonzero, the next VarStep or CTStep call skips its
    ''' boundary snap once and resets it to 0.
    ''' </summary>
    Dim key_pressed As Int32

    ''' <summary>
    ''' Set to 1 when a thermal reset is asked for during ReEntry while that tab's auto update is
    ''' checked. The reset methods clear it to 0 when they finish or fail.
    ''' </summary>
    Dim ResetThmlRq As UInt32
    ''' <summary>
    ''' Works like ResetThmlRq, but for the clear-all-records command of DeleteAllRCRD_MerCsELR.
    ''' </summary>
    Dim DeleteAllRcrdRq As UInt32

    ''' <summary>
    ''' Clears all stored records on the MerCs ELR relay, then re-reads its status so the display
    ''' matches the emptied relay.
    ''' </summary>
    Private Sub DeleteAllRCRD_MerCsELR()
        Dim retrys, checkmodel_success As Int32
        Dim cmd_buff() As Byte
        Dim err_code As Int32

        err_code = 0
        ' While another exchange holds ReEntry, nothing is sent. The call only leaves
        ' DeleteAllRcrdRq at 1, and only when auto update is on.
        If ReEntry <> 0 Then
            If ctrAutoUpdate_MerCsELR.Checked Then
                DeleteAllRcrdRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort = False Then GoTo show_err
        ' Stays at 1 for the whole exchange. Both the success path and show_err put it back to 0.
        bypass_auto_update = 1
        FailCount = 0

        checkmodel_success = 0
        ' The model check returns 1 for a match and 2 for a different model; any other value
        ' retries, for at most six checks. Example: returns of 0, 0, 1 succeed on the third pass
        ' with err_code reset to 0. An immediate 2 stops the loop with err_code 1, which selects
        ' the wrong-relay message.
        For retrys = 0 To 5
            err_code = check_model_MerCsELR()
            If err_code = 1 Then
                checkmodel_success = 1
                err_code = 0
                Exit For
            ElseIf err_code = 2 Then
                err_code = 1
                Exit For
            End If
        Next
        ' If every check returned something other than 1 or 2, err_code keeps that last value and
        ' show_err reports "Write Error".
        If checkmodel_success = 0 Then GoTo show_err

        checkmodel_success = 0
        For retrys = 0 To 5
            ' This frame differs from the thermal-reset and trip frames only in its fifth byte.
            ' SendSerialData must return 1 for a try to count.
            cmd_buff = New Byte() {RelayAddress, &H6, &H1, &H0, &HA, &H0, &H0, &H0}
            If SendSerialData(cmd_buff) = 1 Then
                checkmodel_success = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then
            GoTo show_err
        End If
        ' The status read runs only after a confirmed send, so the display reflects the relay's
        ' state after the command.
        ReadStatus_MerCs_ELR()
        Show_Status1("Clear All Command Sent")

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0

        Exit Sub

show_err:
        ' err_code is 1 only when the model check returned 2. A port that will not open, or a send
        ' that never succeeds, arrives here with 0.
        If err_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
    End Sub
    ''' <summary>
    ''' Sends the thermal-reset frame to an X30 relay. It uses the same check, send and status-read
    ''' sequence as the other command methods, with ResetThmlRq as its pending flag.
    ''' </summary>
    Private Sub RstThml_X30()
        Dim retrys, checkmodel_success As Int32
        Dim cmd_buff() As Byte
        Dim err_code As Int32

        err_code = 0
        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then
                ResetThmlRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort = False Then GoTo show_err
        bypass_auto_update = 1
        FailCount = 0

        checkmodel_success = 0
        For retrys = 0 To 5
            err_code = check_model_X30()
            If err_code = 1 Then
                checkmodel_success = 1
                err_code = 0
                Exit For
            ElseIf err_code = 2 Then
                err_code = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then GoTo show_err

        checkmodel_success = 0
        For retrys = 0 To 5
            ' The fifth byte selects the thermal reset. RstThml_MK2200L sends the identical frame.
            cmd_buff = New Byte() {RelayAddress, &H6, &H1, &H0, &H4, &H0, &H0, &H0}
            If SendSerialData(cmd_buff) = 1 Then
                checkmodel_success = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then
            GoTo show_err
        End If
        ReadStatus_X30()
        Show_Status1("Reset Thermal OK")

        bypass_auto_update = 0
        ResetThmlRq = 0

        Exit Sub

show_err:
        If err_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ResetThmlRq = 0
    End Sub
    ''' <summary>
    ''' Same thermal reset as RstThml_X30, but gated by the MK2200L auto-update box and using the
    ''' MK2200L model check and status read.
    ''' </summary>
    Private Sub RstThml_MK2200L()
        Dim retrys, checkmodel_success As Int32
        Dim cmd_buff() As Byte
        Dim err_code As Int32

        err_code = 0
        If ReEntry <> 0 Then
            If ctrAutoUpdate_MK2200L.Checked Then
                ResetThmlRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort = False Then GoTo show_err
        bypass_auto_update = 1
        FailCount = 0

        checkmodel_success = 0
        For retrys = 0 To 5
            err_code = check_model_1_Iraq_Dorlaria()
            If err_code = 1 Then
                checkmodel_success = 1
                err_code = 0
                Exit For
            ElseIf err_code = 2 Then
                err_code = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then GoTo show_err

        checkmodel_success = 0
        For retrys = 0 To 5
            cmd_buff = New Byte() {RelayAddress, &H6, &H1, &H0, &H4, &H0, &H0, &H0}
            If SendSerialData(cmd_buff) = 1 Then
                checkmodel_success = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then
            GoTo show_err
        End If
        ReadStatus_MK2200L()
        Show_Status1("Reset Thermal OK")

        bypass_auto_update = 0
        ResetThmlRq = 0

        Exit Sub

show_err:
        If err_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ResetThmlRq = 0
    End Sub
    ''' <summary>
    ''' Remote trip: the same flow as RstThml_X30, sending command 1. Each model runs it with its
    ''' own auto-update box, model check and status read.
    ''' </summary>
    Private Sub ControlTrip_MK2200L()
        ControlTrip(OCEF_RLY_MK2200L, ctrAutoUpdate_MK2200L)
    End Sub
    Private Sub ControlTrip_X30()
        ControlTrip(OCEF_RLY_X30, ctrAutoUpdate_X30)
    End Sub
    Private Sub ControlTrip_X20()
        ControlTrip(EF_RLY_X20, ctrAutoUpdate_X20)
    End Sub
    Private Sub ControlTrip_X10()
        ControlTrip(EL_RLY_X10, ctrAutoUpdate_X10)
    End Sub
    Private Sub ControlTrip_X15()
        ControlTrip(EL_RLY_X15_code, ctrAutoUpdate_X15)
    End Sub
    ''' <summary>
    ''' model picks both the model check and the status read. Any string matching none of the Case
    ''' constants falls to the X10 versions. All five models share the single ControlTripRq flag.
    ''' </summary>
    Private Sub ControlTrip(ByVal model As String, ByVal autoUpdateBox As CheckBox)
        Dim retrys, checkmodel_success As Int32
        Dim cmd_buff() As Byte
        Dim err_code As Int32

        err_code = 0
        If ReEntry <> 0 Then
            If autoUpdateBox.Checked Then
                ControlTripRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort = False Then GoTo show_err
        bypass_auto_update = 1
        FailCount = 0

        checkmodel_success = 0
        For retrys = 0 To 5
            ' The Select sits inside the retry loop, so every retry re-runs the same model's
            ' check.
            Select Case model
                Case OCEF_RLY_MK2200L : err_code = check_model_1_Iraq_Dorlaria()
                Case OCEF_RLY_X30 : err_code = check_model_X30()
                Case EF_RLY_X20 : err_code = check_model_X20()
                Case EL_RLY_X15_code : err_code = check_model_X15()
                Case Else : err_code = check_model_X10()
            End Select
            If err_code = 1 Then
                checkmodel_success = 1
                err_code = 0
                Exit For
            ElseIf err_code = 2 Then
                err_code = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then GoTo show_err

        checkmodel_success = 0
        For retrys = 0 To 5
            ' The fifth byte selects the trip. The other bytes match the reset and clear frames.
            cmd_buff = New Byte() {RelayAddress, &H6, &H1, &H0, &H1, &H0, &H0, &H0}
            If SendSerialData(cmd_buff) = 1 Then
                checkmodel_success = 1
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then
            GoTo show_err
        End If
        ' The status read is chosen with the same mapping as the model check, so a tab always
        ' reads back the model it just tripped.
        Select Case model
            Case OCEF_RLY_MK2200L : ReadStatus_MK2200L()
            Case OCEF_RLY_X30 : ReadStatus_X30()
            Case EF_RLY_X20 : ReadStatus_X20()
            Case EL_RLY_X15_code : ReadStatus_X15()
            Case Else : ReadStatus_X10()
        End Select
        Show_Status1("Remote Trip OK")

        bypass_auto_update = 0
        ControlTripRq = 0

        Exit Sub

show_err:
        If err_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ControlTripRq = 0
    End Sub

    Private Sub tsbAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAbout.Click
        AboutDialog()
    End Sub

    Private Sub ctrLCTPri_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrLCTPri_MK2200L.ValueChanged

    End Sub
    ''' <summary>
    ''' Sets the spin increment for values around 1000: steps of 1 below 1000 and 5 above. At
    ''' exactly 1000 the step follows the direction of the last move, so the next move continues at
    ''' the same granularity.
    ''' </summary>
    Private Sub CTStep(ByVal old_value As Single, ByRef new_value As Single, ByRef step_size As Single)
        Dim step_up As Int16
        If new_value > old_value Then
            step_up = True
        Else
            step_up = False
        End If

        ' For a spin-button move off 1000, the value is snapped. Example: at 1000 with increment
        ' 5, a down click gives 995, which becomes 999. An up click at increment 1 gives 1001,
        ' which becomes 1005.
        If key_pressed = 0 Then
            If old_value = 1000.0# Then
                If new_value < 1000.0# Then
                    new_value = 999.0#
                Else
                    new_value = 1005.0#
                End If
            End If
        Else
            key_pressed = 0
        End If

        ' Example: new_value 1005 gives step 5, and 999 gives step 1. Landing on 1000 while rising
        ' gives 5, and while falling gives 1.
        If new_value > 1000.0# Then
            step_size = 5.0#
        ElseIf new_value = 1000.0# Then
            If step_up = True Then
                step_size = 5.0#
            Else
                step_size = 1.0#
            End If
        Else
            step_size = 1.0#
        End If
    End Sub
    ''' <summary>
    ''' Rounds values above 1000 to the nearest multiple of 5, with a remainder of 3 or more going
    ''' up. Example: 1012 becomes 1010, and 1013 becomes 1015. Values of 1000 or less are left
    ''' untouched.
    ''' </summary>
    Private Sub StepRound(ByRef new_value As Single)
        Dim t As Single
        If new_value <= 1000.0# Then Exit Sub

        t = new_value Mod 5
        If t < 3 Then
            new_value = new_value - t
        Else
            new_value = new_value + (5 - t)
        End If
    End Sub
    Private Sub ctrECTPri_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrECTPri_MK2200L.ValueChanged

    End Sub

    ''' <summary>
    ''' Stores 1 or 0 in SynTime and saves it at once, under the value name of whichever config tab
    ''' is selected.
    ''' </summary>
    Private Sub ctrSynTime_MK2200L_CheckedChanged(sender As Object, e As EventArgs) Handles ctrSynTime_MK2200L.CheckedChanged
        If ctrSynTime_MK2200L.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        Write_Window_settings()
    End Sub
    ''' <summary>
    ''' Chooses the registry value name from the selected config tab. When none of the listed tabs
    ''' is selected, nothing is written.
    ''' </summary>
    Private Sub Write_Window_settings()
        Dim commit_flush As Boolean
        If UiTab1.TabPages("MK2200L_Config").Selected = True Then
            commit_flush = False
            WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "SynTime_X60", SynTime)
        ElseIf UiTab1.TabPages("X30_Config").Selected = True Then
            commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "SynTime_X30", SynTime)
        ElseIf UiTab1.TabPages("X20_Config").Selected = True Then
            commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "SynTime_X20", SynTime)
        ElseIf UiTab1.TabPages("X10_Config").Selected = True Then
            commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "SynTime_X10", SynTime)
        End If
    End Sub
    ''' <summary>
    ''' A caller equal to "Interval" saves the selected model's interval control. Any other caller
    ''' saves its auto-update checkbox state.
    ''' </summary>
    Private Sub Write_Window_settings_AutoUpdate(ByVal caller As Object)
        Dim commit_flush As Boolean

        ' A model's status tab and its config tab both map to the same pair of value names. MerCs
        ' ELR is matched only by its status tab.
        If UiTab1.TabPages("MK2200L_Status").Selected = True OrElse UiTab1.TabPages("MK2200L_Config").Selected = True Then
            If caller = "Interval" Then
                AutoUpdateInterval = ctrAutoUpdateInterval_MK2200L.Value
                commit_flush = False
                WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdateInterval_X60", AutoUpdateInterval)
            Else
                AutoUpdate = ctrAutoUpdate_MK2200L.Checked

                commit_flush = False
                WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdate_X60", AutoUpdate)
            End If
        ElseIf UiTab1.TabPages("X30_Status").Selected = True OrElse UiTab1.TabPages("X30_Config").Selected = True Then
            If caller = "Interval" Then
                AutoUpdateInterval = ctrAutoUpdateInterval_X30.Value
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdateInterval_X30", AutoUpdateInterval)
            Else
                AutoUpdate = ctrAutoUpdate_X30.Checked
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdate_X30", AutoUpdate)
            End If
        ElseIf UiTab1.TabPages("X20_Status").Selected = True OrElse UiTab1.TabPages("X20_Config").Selected = True Then
            If caller = "Interval" Then
                AutoUpdateInterval = ctrAutoUpdateInterval_X20.Value
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdateInterval_X20", AutoUpdateInterval)
            Else
                AutoUpdate = ctrAutoUpdate_X20.Checked
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdate_X20", AutoUpdate)
            End If
        ElseIf UiTab1.TabPages("X15_Status").Selected = True OrElse UiTab1.TabPages("X15_Config").Selected = True Then
            If caller = "Interval" Then
                AutoUpdateInterval = ctrAutoUpdateInterval_X15.Value
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdateInterval_X15", AutoUpdateInterval)
            Else
                AutoUpdate = ctrAutoUpdate_X15.Checked
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdate_X15", AutoUpdate)
            End If
        ElseIf UiTab1.TabPages("X10_Status").Selected = True OrElse UiTab1.TabPages("X10_Config").Selected = True Then
            If caller = "Interval" Then
                AutoUpdateInterval = ctrAutoUpdateInterval_X10.Value
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdateInterval_X10", AutoUpdateInterval)
            Else
                AutoUpdate = ctrAutoUpdate_X10.Checked
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdate_X10", AutoUpdate)
            End If
        ElseIf UiTab1.TabPages("MerCs_ELR_Status").Selected = True Then
            If caller = "Interval" Then
                AutoUpdateInterval = ctrAutoUpdateInterval_MerCsELR.Value
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdateInterval_MerCsELR", AutoUpdateInterval)
            Else
                AutoUpdate = ctrAutoUpdate_MerCsELR.Checked
                commit_flush = WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Dorlaria\X-Series\", "AutoUpdate_MerCsELR", AutoUpdate)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Broadcasts the PC clock to the relays in six consecutive write frames. It stops auto update
    ''' first so no status poll interleaves with the frames.
    ''' </summary>
    Private Sub btnSynAllRelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_MK2200L.Click
        Dim retrys As Int32
        Dim success As Boolean
        Dim cmd_buff() As Byte
        Dim syncHi, syncLo As Byte
        Dim i As Int32

        If OpenSerialPort = False Then
            Show_Status1("Write Error", 1)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        ' Each pass re-reads Now, so every frame carries the time at the moment it is sent.
        For i = 0 To 5
            ' ReDim with upper bound 16 gives 17 bytes, indices 0 to 16. Byte 7 is never assigned
            ' and stays 0.
            ReDim cmd_buff(16)
            cmd_buff(0) = 0
            cmd_buff(1) = 16 'data length
            cmd_buff(2) = 2  'write
            cmd_buff(3) = 6
            cmd_buff(4) = 0
            cmd_buff(5) = 4
            'synchronize date and time
            cmd_buff(6) = 8
            Dim sync_time As DateTime = Now
            ' Years before 2000 would make the year byte negative, so a fixed byte is sent for
            ' them instead.
            If sync_time.Year < 2000 Then
                cmd_buff(8) = &HA
            Else
                cmd_buff(8) = sync_time.Year - 2000
            End If

            cmd_buff(9) = sync_time.Month
            cmd_buff(10) = sync_time.Day
            cmd_buff(11) = sync_time.Hour
            cmd_buff(12) = sync_time.Minute
            ' Seconds and milliseconds are packed into one count for bytes 13 and 14. Example:
            ' 42.250 s gives 42*1000+250 = 42250. The largest possible count, 59999, still fits in
            ' two bytes.
            Split_Int(sync_time.Second * 1000 + sync_time.Millisecond, syncHi, syncLo)
            cmd_buff(13) = syncHi
            cmd_buff(14) = syncLo
            cmd_buff(15) = 0
            cmd_buff(16) = 0

            success = True

            ' success is reset to True each pass, so the result reflects the first failed send or
            ' the sixth good one.
            If SendSerialData2(cmd_buff) <> 1 Then
                success = False
                Exit For
            End If

        Next
        ' The cursor is restored on both outcomes. Auto update, stopped above, is not restarted in
        ' this method.
        Me.Cursor = Cursors.Default
        If success = True Then
            Show_Status1("Synchronize date && time command sent")
        Else
            Show_Status1("Write Error", 1)
        End If
    End Sub

    Private Sub ctrDateFormat_MK2200L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrDateFormat_MK2200L.SelectedIndexChanged
        DateFormat = ctrDateFormat_MK2200L.SelectedIndex
        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
    End Sub
    ''' <summary>
    ''' Convenience overload that passes the DateTime's Gregorian year, month and day to the
    ''' overload below.
    ''' </summary>
    Private Function getPersianDateYYYY_MM_DD(JulianDate As DateTime) As String
        Return getPersianDateYYYY_MM_DD(JulianDate.Year, JulianDate.Month, JulianDate.Day)
    End Function
    ''' <summary>
    ''' Converts a Gregorian date to the Persian calendar. It returns "year monthname day" with the
    ''' month name taken from pMonth, not a YYYY_MM_DD string.
    ''' </summary>
    Private Function getPersianDateYYYY_MM_DD(ByVal read_year As Object, ByVal read_month As Object, ByVal read_day As Object) As String
        Dim year_ As Integer
        Dim month_ As Integer
        Dim day_ As Integer
        Dim current As DateTime
        Dim pc As PersianCalendar
        Dim p_year As Integer
        Dim p_month As Integer
        Dim p_day As Integer


        year_ = CInt(read_year)
        month_ = CInt(read_month)
        day_ = CInt(read_day)
        ' The arguments are converted with CInt and must form a valid Gregorian date; otherwise
        ' the DateTime constructor throws.
        current = New DateTime(year_, month_, day_)
        pc = New PersianCalendar()
        p_year = pc.GetYear(current)
        p_month = pc.GetMonth(current)
        p_day = pc.GetDayOfMonth(current)

        ' Enum.Parse takes the month number as a string, so month 3 resolves to the pMonth member
        ' whose value is 3.
        Return String.Format("{0} {1} {2}", p_year, [Enum].Parse(GetType(pMonth), Convert.ToString(p_month)), p_day)

    End Function
    ''' <summary>
    ''' Writes the relay's last-read clock, held in the shared read_* fields, to the two labels.
    ''' Formatting follows DateFormat and TimeFormat.
    ''' </summary>
    Private Sub show_date_time(ByVal dateControl As System.Windows.Forms.Label, ByVal timeControl As System.Windows.Forms.Label)
        Dim samsi_date As String
        Dim kamari_date As String
        Dim hour_12 As Integer
        Dim time_am_pm As String
        Dim have_date As Boolean

        ' A zero read_year is treated as no date read yet, and both labels are blanked.
        have_date = read_year <> 0
        If have_date = True Then
            ' DateFormat 0 gives day/month/year, 1 gives month/day/year, and any other value gives
            ' the Persian form. The "0#" format pads to at least two digits, so 5 shows as 05.
            If DateFormat = False Then
                samsi_date = Format(read_day, "0#") & "/" & Format(read_month, "0#") & "/" & Format(read_year, "0#")

            ElseIf DateFormat = 1 Then
                samsi_date = Format(read_month, "0#") & "/" & Format(read_day, "0#") & "/" & Format(read_year, "0#")
            Else
                samsi_date = getPersianDateYYYY_MM_DD(read_year, read_month, read_day)

            End If
            hour_12 = read_hour
            ' TimeFormat 0 converts to 12-hour time. Example: hour 0 shows 12 AM, 12 shows 12 PM,
            ' and 15 shows 03 PM.
            If TimeFormat = False Then
                If hour_12 >= 12 Then
                    If hour_12 > 12 Then hour_12 = hour_12 - 12
                    time_am_pm = " PM"
                Else
                    If hour_12 = 0 Then hour_12 = 12
                    time_am_pm = " AM"
                End If
            End If
            ' In 24-hour mode time_am_pm is never assigned, so the string concatenation adds
            ' nothing.
            kamari_date = Format(hour_12, "0#") & ":" & Format(read_minute, "0#") & ":" & Format(read_sec, "0#") & time_am_pm

        Else
            samsi_date = ""
            kamari_date = ""
        End If
        dateControl.Text = samsi_date
        timeControl.Text = kamari_date
    End Sub

    Private Sub ctrTimeFormat_MK2200L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrTimeFormat_MK2200L.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_MK2200L.SelectedIndex
        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)

    End Sub
    ''' <summary>
    ''' Handles changes from both combo boxes. The setting-group picker is enabled only while the
    ''' change source is "Menu".
    ''' </summary>
    Private Sub ctrChangeGrp_MK2200L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrSettingGrp_MK2200L.SelectedIndexChanged, ctrChangeGrp_MK2200L.SelectedIndexChanged
        If ctrChangeGrp_MK2200L.SelectedItem = "Menu" Then
            ctrSettingGrp_MK2200L.Enabled = True
            lblSettingGroup.Enabled = True
        Else
            ctrSettingGrp_MK2200L.Enabled = False
            lblSettingGroup.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The Static old_value starts at 0 and holds the previous value between events, which VarStep
    ''' uses to tell the direction of a move.
    ''' </summary>
    Private Sub ctrCLPUDelay_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrCLPUDelay_MK2200L.ValueChanged
        Static old_value As Single
        VarStep(old_value, ctrCLPUDelay_MK2200L.Value, ctrCLPUDelay_MK2200L.Increment)
        ctrCLPUDelay_MK2200L.DecimalPlaces = DecimalPoint(ctrCLPUDelay_MK2200L.Value)
        old_value = ctrCLPUDelay_MK2200L.Value
    End Sub
    ''' <summary>
    ''' Precision matches VarStep's step zones: 2 places below 1, 1 place below 20, and 0 below
    ''' 1000. Values of 1000 or more leave the return at its default of 0.
    ''' </summary>
    Function DecimalPoint(ByVal value As Single) As Int32
        If value < 1.0# Then
            DecimalPoint = 2
        ElseIf value < 20.0# Then
            DecimalPoint = 1
        ElseIf value < 1000.0# Then
            DecimalPoint = 0
        End If
    End Function
    ''' <summary>
    ''' Sets a three-zone increment: 0.01 below 1, 0.1 from 1 to 20, and 1 above 20. On the exact
    ''' boundaries 1 and 20, the step depends on whether the value was rising.
    ''' </summary>
    Private Sub VarStep(ByVal old_value As Single, ByRef new_value As Single, ByRef step_size As Single)
        Dim step_up As Int16
        If new_value > old_value Then
            step_up = True
        Else
            step_up = False
        End If

        ' Snaps spin-button moves off a boundary into the new zone. Example: at 20 with increment
        ' 1, a down click gives 19, which becomes 19.9. At 1 with increment 0.01, an up click
        ' becomes 1.1.
        If key_pressed = 0 Then
            If old_value = 1.0# Then
                If new_value < 1.0# Then
                    new_value = 0.99#
                Else
                    new_value = 1.1#
                End If
            ElseIf old_value = 20.0# Then
                If new_value < 20.0# Then
                    new_value = 19.9#
                Else
                    new_value = 21.0#
                End If
            End If
        Else
            key_pressed = 0
        End If

        ' Example: 25 gives step 1, 5 gives 0.1, and 0.5 gives 0.01. Arriving at 20 from below
        ' gives 1, and arriving from above gives 0.1.
        If new_value > 20.0# Then
            step_size = 1.0#
        ElseIf new_value = 20.0# Then
            If step_up = True Then
                step_size = 1.0#
            Else
                step_size = 0.1#
            End If
        ElseIf new_value > 1.0# Then
            step_size = 0.1#
        ElseIf new_value = 1.0# Then
            If step_up = True Then
                step_size = 0.1#
            Else
                step_size = 0.01#
            End If
        Else
            step_size = 0.01#
        End If
    End Sub

    ''' <summary>
    ''' The demand threshold and delay controls, and their labels, are enabled only while demand is
    ''' switched on.
    ''' </summary>
    Private Sub ctrDmdYes_MK2200L_CheckedChanged(sender As Object, e As EventArgs) Handles ctrDmdYes_MK2200L.CheckedChanged
        If ctrDmdYes_MK2200L.Checked = True Then
            lbl_ldemand.Enabled = True
            ctrIdmdThreshold_MK2200L.Enabled = True
            lbl_xln.Enabled = True
            lbl_tldemand.Enabled = True
            ctrtIdmdDly_MK2200L.Enabled = True
            lbl_sec.Enabled = True
        Else
            lbl_ldemand.Enabled = False
            ctrIdmdThreshold_MK2200L.Enabled = False
            lbl_xln.Enabled = False
            lbl_tldemand.Enabled = False
            ctrtIdmdDly_MK2200L.Enabled = False
            lbl_sec.Enabled = False
        End If
    End Sub

    Private Sub ctrIdmdThreshold_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrIdmdThreshold_MK2200L.ValueChanged
        Static old_value As Single
        VarStep(old_value, ctrIdmdThreshold_MK2200L.Value, ctrIdmdThreshold_MK2200L.Increment)
        ctrIdmdThreshold_MK2200L.DecimalPlaces = DecimalPoint(ctrIdmdThreshold_MK2200L.Value)
        old_value = ctrIdmdThreshold_MK2200L.Value
    End Sub

    Private Sub ctrtIdmdDly_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrtIdmdDly_MK2200L.ValueChanged
        Static old_value As Single
        VarStep(old_value, ctrtIdmdDly_MK2200L.Value, ctrtIdmdDly_MK2200L.Increment)
        ctrtIdmdDly_MK2200L.DecimalPlaces = DecimalPoint(ctrtIdmdDly_MK2200L.Value)
        old_value = ctrtIdmdDly_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Checks the connected model with up to six tries, using the same return codes as the command
    ''' methods. It returns CInt of a Boolean, so success gives -1 and failure gives 0.
    ''' </summary>
    Private Function setDateFormat() As Int32
        Dim retrys As Int32
        Dim checkmodel_success As Boolean
        Dim err_code As Int32

        err_code = 0

        checkmodel_success = False
        For retrys = 0 To 5
            err_code = checkModel()
            If err_code = 1 Then
                checkmodel_success = True
                err_code = 0
                ' check_model runs only after checkModel has reported a match.
                check_model()

                Exit For
            ElseIf err_code = 2 Then
                err_code = 1
                Exit For
            End If
        Next
        If checkmodel_success = False Then
            If err_code = 1 Then
                Show_Status1("Error! Wrong target relay!", 1)
            Else
                Show_Status1("Read Error", 1)
            End If
        End If

        ' This device code forces the Persian date format whether or not the model check
        ' succeeded.
        If Device_code = "00020110" Then DateFormat = 2

        Return checkmodel_success
    End Function
    Private Sub BtnUpdateStatus_MK2200L_Click(sender As Object, e As EventArgs) Handles BtnUpdateStatus_MK2200L.Click
        ' Manual refresh is ignored while another serial exchange holds ReEntry.
        If ReEntry <> 0 Then
            Exit Sub
        End If
        ReadStatus_MK2200L()
    End Sub

    Private Sub btnRstMaxAvg_MK2200L_Click(sender As Object, e As EventArgs) Handles btnRstMaxAvg_MK2200L.Click
        RstMaxAvg_MK2200L()
    End Sub
    ''' <summary>
    ''' Turning auto update on starts Timer2, disables the manual refresh button and reads once
    ''' immediately. Turning it off reverses that. Either way, the choice is saved through
    ''' to_Write_Window_settings.
    ''' </summary>
    Private Sub ctrAutoUpdate_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_X30.CheckedChanged
        If ctrAutoUpdate_X30.Checked = True Then
            ' The interval control is in seconds and Timer2 counts milliseconds. Example: 5
            ' becomes 5000.
            Timer2.Interval = ctrAutoUpdateInterval_X30.Value * 1000
            Timer2.Enabled = True
            BtnUpdateStatus_X30.Enabled = False
            ReadStatus_X30()
            AutoUpdate = 1
        Else
            Timer2.Enabled = False
            BtnUpdateStatus_X30.Enabled = True
            AutoUpdate = False
        End If

        to_Write_Window_settings("AutoUpdate")
    End Sub

    Private Sub BtnUpdateStatus_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_X30.Click
        If ReEntry <> 0 Then
            Exit Sub
        End If

        ReadStatus_X30()
    End Sub
    ''' <summary>
    ''' Reads the X30 status block and two records and shows them. It keeps a failure count that
    ''' turns auto update off after repeated read errors.
    ''' </summary>
    Private Sub ReadStatus_X30()
        Dim retrys, checkmodel_success As Int32
        Dim cmd_buff() As Byte
        Dim i As Int32
        Dim err_code As Int32
        ' Persists across calls. It is reset only by a complete successful read and counts
        ' failures that reach show_err.
        Static update_fail_counter As Int32 = 0

        err_code = 0

        ' A port that will not open goes straight to show_err_stop, which turns auto update off at
        ' once.
        If OpenSerialPort = False Then GoTo show_err_stop

        FailCount = 0
        Show_Status1("Reading from Relay...")
        'General Status
        checkmodel_success = 0
        For retrys = 0 To 5
            err_code = check_model_X30()
            If err_code = 1 Then
                checkmodel_success = 1
                err_code = 0
                Exit For
            ElseIf err_code = 2 Then
                err_code = 1
                Exit For
            End If
        Next
        ' A wrong-model reply also uses show_err_stop. Other check failures go to the counted
        ' show_err path.
        If checkmodel_success = 0 Then
            If err_code = 1 Then
                GoTo show_err_stop
            End If
            GoTo show_err
        End If

        checkmodel_success = 0
        For retrys = 0 To 5
            cmd_buff = New Byte() {RelayAddress, &H3, &H0, &H10, &H0, &H1F, &H0, &H0}
            If SendSerialData(cmd_buff) = 1 Then
                checkmodel_success = 1
                ' The received status is parsed and limit-checked only after a send succeeds. A
                ' failed try leaves the previous status untouched.
                Comm_to_Status()
                Check_status_Limits()
                Exit For
            End If
        Next
        If checkmodel_success = 0 Then
            GoTo show_err
        End If

        If (RlyStatus And &H2000) <> 0 Then 'halfway starting
            If (RlyStatus And &H8000) <> 0 Then
                Force_read_rcrd = 1
            End If
        ElseIf (RlyStatus And &H4000) <> 0 Then
            Force_read_rcrd = 1
        End If
        Force_read_rcrd = 0
        ' Step 15 over 0 to 15 reads exactly two records, at 0 and 15. The first failure abandons
        ' the read.
        For i = 0 To 15 Step 15

            checkmodel_success = Read_record(i)

            If checkmodel_success = False Then
                GoTo show_err
            End If
        Next i

        Check_RCRD_Limits()

        RCRD_to_Display_X30()

        ' When forcestop is set, it is cleared and "Read OK" is reported without updating the
        ' status display. The error paths do the same.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK")
            Exit Sub
        End If

        Status_to_Display_X30()

        Show_Status1("Read OK")
        update_fail_counter = 0

        Exit Sub

show_err:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK")
            Exit Sub
        End If

        If err_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If


        ' Example: the third consecutive failure makes the counter 3, which unchecks
        ' ctrAutoUpdate_X30. Its CheckedChanged handler then stops Timer2.
        update_fail_counter = update_fail_counter + 1
        If update_fail_counter > 2 Then
            ctrAutoUpdate_X30.Checked = False
        End If

        Exit Sub

show_err_stop:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK")
            Exit Sub
        End If

        If err_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        ' This path does not touch update_fail_counter, so any failures already counted carry into
        ' later calls.
        ctrAutoUpdate_X30.Checked = False

    End Sub
End Class
