' Renders a 250-slot store of event records, held in parallel arrays indexed by slot (RCRD_code,
' RCRD_value, RCRD_Year through RCRD_mSecond), as text rows in a grid, and fills slots 240–249
' from the received buffer rx_data. The Comm_to_* routines copy ten 12-byte entries into the last
' ten slots. The display routines then scan every slot, build a numbered, timestamped line from a
' code name and a value description, and bind the result to GridEX3. There are two parallel
' flavours: the _MerCsELR routines use their own entry byte layout, whole-second timestamps and
' their own code and value decoders. The plain routines use millisecond timestamps and an optional
' Persian date.
#Region "Imports"

Imports Janus.Windows.GridEX

#End Region

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each display refresh hides the ClearSelected item, and enables ExportRecords only when at
    ''' least one row was produced.
    ''' </summary>
    Friend WithEvents ClearSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Records Global Parameter"

#End Region

#Region "Let to Read Event Records from uploaded command"

    ''' <summary>
    ''' Timestamps here have whole-second resolution: RCRD_mSecond is passed directly as the seconds
    ''' argument, so it must lie in 0–59 for the record to appear.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords_MerCsELR()
        Dim i, j, ii As Integer
        Dim Rcrd_no As String
        Dim dt As DataTable = New DataTable

        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(String))

        j = 0

        ' A slot whose code is 0 is treated as empty; the GoTo jumps to the label at the loop end,
        ' acting like Continue For, so later slots are still scanned.
        For i = 0 To 249

            If RCRD_code(i) = 0 Then GoTo END_CAhR

            '----- Creat Record No In Term Of String  ------------------------------
            If i < 9 Then
                ' Pads the 1-based record number to three characters so the numbers line up; for
                ' example, i=4 gives "  5. ", i=41 gives " 42. " and i=199 gives "200. ".
                Rcrd_no = "  " & CStr(i + 1) & ". "

            ElseIf i < 99 Then
                Rcrd_no = " " + CStr(i + 1) & ". "

            Else
                Rcrd_no = CStr(i + 1) & ". "
            End If

            Dim d As Date
            ' The stored year is an offset from 2000. Any invalid component (month 0, day 31 in a
            ' 30-day month, second 60 or more) makes the Date constructor throw, and the empty
            ' Catch drops that record from both the grid and the count.
            Try
                d = New Date(2000 + RCRD_Year(i), RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), RCRD_mSecond(i))
                ' In .NET custom formats "/" is replaced by the current culture's date separator,
                ' so the separator shown can vary with machine settings.
                Rcrd_no += d.ToString("dd/MM/yy HH:mm:ss") & ", "
                Rcrd_no += RECORD_CODE_LanreBexELR(RCRD_code(i))
                Rcrd_no += Show_RCRD_value_MerCsELR(i, 0)
                ' j is incremented only after a row is added, so it always equals dt.Rows.Count.
                dt.Rows.Add(Rcrd_no)
                j += 1

            Catch ex As Exception
            End Try

END_CAhR:
        Next
        ' An empty data member binds the table itself. A new table is built on each call, so the
        ' grid's previous contents are replaced rather than appended to.
        Me.GridEX3.SetDataBinding(dt, "")
        Me.txtTotEventRecords.Text = CStr(j)
        ' Delete-selected is switched off on every rebind; nothing in this routine turns it back
        ' on.
        Me.btnDeleteSelectedRCRD_EventRecords.Enabled = False

        Me.ClearSelectedToolStripMenuItem.Visible = False
        ' Delete-all and export are only available when the scan produced at least one valid row.
        If dt.Rows.Count > 0 Then
            Me.btnDeleteAllRCRD_EventRecords.Enabled = True
            Me.ExportRecordsToolStripMenuItem.Enabled = True
        Else
            Me.btnDeleteAllRCRD_EventRecords.Enabled = False
            Me.ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same scan-and-bind flow as the _MerCsELR routine, but RCRD_mSecond is split into seconds and
    ''' milliseconds, and RECORD_CODE and Show_RCRD_value are used for the text.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords()
        Dim i, j As Integer
        Dim Rcrd_no As String
        Dim dt As DataTable = New DataTable

        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(String))

        j = 0

        For i = 0 To 249

            If RCRD_code(i) = 0 Then GoTo END_CAhR

            '----- Creat Record No In Term Of String  ------------------------------
            If i < 9 Then
                Rcrd_no = "  " & CStr(i + 1) & ". "

            ElseIf i < 99 Then
                Rcrd_no = " " + CStr(i + 1) & ". "

            Else
                Rcrd_no = CStr(i + 1) & ". "
            End If

            Dim d As Date
            Try
                Dim second As Integer
                ' Equals floor(ms/1000) for non-negative values: because the millisecond count is
                ' an integer, the shifted quotient never lands exactly on .5, so CInt's rounding
                ' never ties. For example, 12345 gives 11.8455, which rounds to 12, leaving 345
                ' ms; 999 gives 0 s and 999 ms; 1000 gives 1 s and 0 ms. A count of 60000 or more
                ' yields a second of 60 or more, and the record is dropped by the Catch.
                second = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                d = New Date(2000 + RCRD_Year(i), RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), second, RCRD_mSecond(i) - second * 1000)

                ' When DateFormat equals 2, the date part comes from getPersianDateYYYY_MM_DD in
                ' year-month-day order. Otherwise it is day/month/two-digit-year. Both keep
                ' millisecond precision on the time.
                If DateFormat = 2 Then
                    Rcrd_no += getPersianDateYYYY_MM_DD(d) + " " + d.ToString("HH:mm:ss.fff") & ", "
                Else
                    Rcrd_no += d.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                End If
                Rcrd_no += RECORD_CODE(RCRD_code(i))
                Rcrd_no += Show_RCRD_value(i, 0)
                dt.Rows.Add(Rcrd_no)
                j += 1

            Catch ex As Exception
            End Try

END_CAhR:
        Next
        Me.GridEX3.SetDataBinding(dt, "")
        Me.txtTotEventRecords.Text = CStr(j)
        Me.btnDeleteSelectedRCRD_EventRecords.Enabled = False

        Me.ClearSelectedToolStripMenuItem.Visible = False
        If dt.Rows.Count > 0 Then
            Me.btnDeleteAllRCRD_EventRecords.Enabled = True
            Me.ExportRecordsToolStripMenuItem.Enabled = True
        Else
            Me.btnDeleteAllRCRD_EventRecords.Enabled = False
            Me.ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Turns a record code and value into a suffix by comparing against named constants in order,
    ''' so the first matching branch wins if two constants are equal. Most codes choose between a
    ''' pair of words depending on whether the value equals DEACTIVE_RECORD or ACTIVE_RECORD. Any
    ''' other value, or an unmatched code, yields an empty string.
    ''' </summary>
    Private Function Show_RCRD_value_X10(ByVal x As Integer, ByVal rtf As Integer) As String
        Dim txt_value As String = ""

        If RCRD_code(x) = ON_OFF_RECORD_START_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " dropoff"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " pickup"
            End If
        ElseIf RCRD_code(x) = ON_OFF_REMOTE_CONTROL_START_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " dropoff"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " pickup"
            End If
        ElseIf RCRD_code(x) = ON_OFF_FAULT_CONTACT_START_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " fault reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " fault"
            End If
        ElseIf RCRD_code(x) = ON_OFF_UNDER_FREQ_START_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " dropoff"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " pickup"
            End If
        ElseIf RCRD_code(x) = ON_OFF_BUCH_START_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " dropoff"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " pickup"
            End If
        ElseIf RCRD_code(x) = ON_OFF_CB_FAIL_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SEF_TRIP_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_EF_TRIP_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_PLC_TRIP_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_EXT_TRIP_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_INTR_CIRCUIT_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_UNDER_FREQ_TRIP_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " trip reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " trip"
            End If
        ElseIf RCRD_code(x) = ON_OFF_TR_TEMP_TRIP_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_TRIGGER_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " de-energise"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " energise"
            End If
        ElseIf RCRD_code(x) = ON_OFF_FREQ_LATCH_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " unlatch"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " latch"
            End If
        ElseIf RCRD_code(x) = ON_OFF_WARN_TEMP_LATCH_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " de-energise"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " energise"
            End If
        ElseIf RCRD_code(x) = ON_OFF_TR_TEMP_LATCH_SEC Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " unlatch"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " latch"
            End If
        ElseIf RCRD_code(x) = ON_OFF_TRIGER Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " de-energise"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " energise"
            End If
        ElseIf RCRD_code(x) = ON_OFF_FREQ_LATCH Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " unlatch"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " latch"
            End If
        ElseIf RCRD_code(x) = ON_OFF_WARM_TEMP_LATCH Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " de-energise"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " energise"
            End If
        ElseIf RCRD_code(x) = ON_OFF_CB_OPEN_CLOSE_LATCH Then
            ' This code is decoded with CB_OPEN_RECORD and CB_CLOSE_RECORD instead of the active
            ' and inactive constants.
            If RCRD_value(x) = CB_OPEN_RECORD Then
                txt_value += " open"
            ElseIf RCRD_value(x) = CB_CLOSE_RECORD Then
                txt_value += " close"
            End If
        ElseIf RCRD_code(x) = ON_OFF_TR_TEMP_TRIP_LATCH Then
            ' This code and ON_OFF_GROUP_CH below add no suffix at all, whatever the value.
            txt_value += ""
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM1 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm reset"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM2 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM3 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM4 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM5 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM6 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM7 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM8 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM9 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM10 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM11 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM12 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM13 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM14 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM15 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_SETFC_ALARM16 Then
            If RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value += " alarm cleared"
            ElseIf RCRD_value(x) = ACTIVE_RECORD Then
                txt_value += " alarm"
            End If
        ElseIf RCRD_code(x) = ON_OFF_GROUP_CH Then
            txt_value += ""
        ElseIf RCRD_code(x) = ON_OFF_GROUP_SETTING_CH_IN1 Then
            ' The value is zero-based and shown one-based: 0 displays " 1" and 1 displays " 2";
            ' other values add nothing.
            If RCRD_value(x) = &H0 Then
                txt_value += " 1"
            ElseIf RCRD_value(x) = &H1 Then
                txt_value += " 2"
            End If
        ElseIf RCRD_code(x) = ON_OFF_CLSC_CH Then
            If RCRD_value(x) = &H0 Then
                txt_value += " - 50Hz"
            ElseIf RCRD_value(x) = &H1 Then
                txt_value += " - 60Hz"
            End If
        ElseIf RCRD_code(x) = UNDER_FREQUENCY_CH Then ''  Under Frequency
            ' "X4" gives four upper-case hex digits, zero-padded; for example, a value of 26
            ' produces " - register 001AH".
            txt_value += " - register " + RCRD_value(x).ToString("X4") + "H"
        ElseIf RCRD_code(x) = FREQUENCY_PROTECTION_TRIP_CHECK_CH Then ''  Frequency Protection Trip Check
            txt_value += " - register " + RCRD_value(x).ToString("X4") + "H"
        ElseIf RCRD_code(x) = CEF_PROTECTION_TRIP_CHECK_CH Then ''  CEF Check
            ' The CEF and EDM branches assign a prefix rather than appending. txt_value is still
            ' empty at this point, so the result is just the word, for example "Local ".
            If RCRD_value(x) = CEF_LOCAL_CNTRL_CH Then
                txt_value = "Local " + txt_value
            ElseIf RCRD_value(x) = CEF_REMOTE_CNTRL_CH Then
                txt_value = "Remote " + txt_value
            End If
        ElseIf RCRD_code(x) = CEF_PROTECTION_ALARM_CHECK_CH Then ''  CEF Check
            If RCRD_value(x) = CEF_LOCAL_CNTRL_CH Then
                txt_value = "Local acknowledge alarm" + txt_value
            ElseIf RCRD_value(x) = CEF_REMOTE_CNTRL_CH Then
                txt_value = "Remote acknowledge alarm" + txt_value
            End If
        ElseIf RCRD_code(x) = EDM_PROTECTION_CHECK_CH Then ''  EDM Check
            If RCRD_value(x) = ACTIVE_RECORD Then
                txt_value = "EDM alarm pickup" + txt_value
            ElseIf RCRD_value(x) = DEACTIVE_RECORD Then
                txt_value = "EDM alarm reset" + txt_value
            End If
        End If

        ' Assigning to the function name sets its return value.
        Show_RCRD_value_X10 = txt_value
    End Function
    ''' <summary>
    ''' Value decoder for the _MerCsELR display. The first seven codes are matched but deliberately
    ''' add nothing, so their rows show only the code name. I/O and TLO changes are translated by
    ''' mapIo_MerCsELR and maptlo_MerCsELR. The OPTO code unpacks a bit-field byte.
    ''' </summary>
    Private Function Show_RCRD_value_MerCsELR(ByVal x As Integer, ByVal rtf As Integer) As String
        Dim temp1 As UInt32
        Dim txt_value As String = ""


        If RCRD_code(x) = ON_OFF_SERVER_LOGON Then
        ElseIf RCRD_code(x) = ON_OFF_SERVER_LOGON_REJECTED Then

        ElseIf RCRD_code(x) = ON_OFF_LOGOFF Then

        ElseIf RCRD_code(x) = ON_OFF_DISCONNECT Then

        ElseIf RCRD_code(x) = ON_OFF_PARAMETER_CHANGE Then

        ElseIf RCRD_code(x) = ON_OFF_RESET_SGNL Then

        ElseIf RCRD_code(x) = ON_OFF_SELFTEST Then

        ElseIf RCRD_code(x) = ON_OFF_IO_CHANGE Then
            txt_value = txt_value + " " + mapIo_MerCsELR(RCRD_value(x))

        ElseIf RCRD_code(x) = ON_OFF_TLO_CHANGE Then
            txt_value = txt_value + " " + maptlo_MerCsELR(RCRD_value(x))
        ElseIf RCRD_code(x) = ON_OFF_OPTO Then
            ' Bits 5, 6 and 7 (&H20, &H40, &H80) each choose between a pair of words, and a text
            ' is written whether the bit is set or clear.
            If (RCRD_value(x) And &H20) <> 0 Then
                txt_value = txt_value + ", Fail Safe"
            Else
                txt_value = txt_value + ", Non Fail Safe"
            End If

            If (RCRD_value(x) And &H40) <> 0 Then
                txt_value = txt_value + ", 60Hz"
            Else
                txt_value = txt_value + ", 50Hz"
            End If

            If (RCRD_value(x) And &H80) <> 0 Then
                txt_value = txt_value + ", DFT"
            Else
                txt_value = txt_value + ", RMS"
            End If

            ' Rebuilds bits 0–4 as a number, equivalent to value And &H1F, in the range 0–31, with
            ' 0 reported as OFF. For example, &HA5 (128+32+5) yields ", Fail Safe, 50Hz, DFT,
            ' Relay Address is 5".
            temp1 = 0
            If (RCRD_value(x) And &H1) <> 0 Then
                temp1 = temp1 + 1
            End If
            If (RCRD_value(x) And &H2) <> 0 Then
                temp1 = temp1 + 2
            End If
            If (RCRD_value(x) And &H4) <> 0 Then
                temp1 = temp1 + 4
            End If
            If (RCRD_value(x) And &H8) <> 0 Then
                temp1 = temp1 + 8
            End If
            If (RCRD_value(x) And &H10) <> 0 Then
                temp1 = temp1 + 16
            End If

            If temp1 = 0 Then
                txt_value = txt_value + ", Relay Address is OFF"
            Else
                txt_value = txt_value + ", Relay Address is " & temp1
            End If

        End If


        Show_RCRD_value_MerCsELR = txt_value

    End Function
    ''' <summary>
    ''' Value decoder for the plain display, matching numeric code literals. VB names are
    ''' case-insensitive, so the local string rcrd_value hides the field array; the array is
    ''' therefore reached through Me.RCRD_value.
    ''' </summary>
    Private Function Show_RCRD_value(ByVal x As Integer, ByVal rtf As Integer) As String

        Dim rcrd_value As String = ""

        ' For these two codes only bit 15 is examined, and nothing is added when it is clear.
        If RCRD_code(x) = 21 Or RCRD_code(x) = 22 Then
            If (Me.RCRD_value(x) And &H8000) <> 0 Then
                rcrd_value = rcrd_value + " Trip"
            End If
        ElseIf RCRD_code(x) = 1 Or RCRD_code(x) = 2 Or RCRD_code(x) = 3 Or RCRD_code(x) = 4 Or RCRD_code(x) = 5 Or RCRD_code(x) = 6 Or RCRD_code(x) = 32 Then
            ' Bits 0–2 name phases in ascending order; for example, a value of 5 (bits 0 and 2)
            ' gives " L1 L3".
            If (Me.RCRD_value(x) And &H1) <> 0 Then
                rcrd_value = rcrd_value + " L1"
            End If
            If (Me.RCRD_value(x) And &H2) <> 0 Then
                rcrd_value = rcrd_value + " L2"
            End If
            If (Me.RCRD_value(x) And &H4) <> 0 Then
                rcrd_value = rcrd_value + " L3"
            End If

        ElseIf RCRD_code(x) = 28 Or RCRD_code(x) = 29 Then
            ' Bits 0–3 map to R1–R4; for example, a value of &HA gives " R2 R4".
            If (Me.RCRD_value(x) And &H1) <> 0 Then
                rcrd_value = rcrd_value + " R1"
            End If
            If (Me.RCRD_value(x) And &H2) <> 0 Then
                rcrd_value = rcrd_value + " R2"
            End If
            If (Me.RCRD_value(x) And &H4) <> 0 Then
                rcrd_value = rcrd_value + " R3"
            End If
            If (Me.RCRD_value(x) And &H8) <> 0 Then
                rcrd_value = rcrd_value + " R4"
            End If

        ElseIf RCRD_code(x) = 20 Then
            ' The stored group index is zero-based, so a value of 0 is shown as " Group 1".
            rcrd_value = rcrd_value + " Group " + CStr(Me.RCRD_value(x) + 1)

        ElseIf RCRD_code(x) = 30 Or RCRD_code(x) = 31 Then
            ' " Input" is appended even when neither bit 0 nor bit 1 is set.
            rcrd_value = rcrd_value + " Input"
            If (Me.RCRD_value(x) And &H1) <> 0 Then
                rcrd_value = rcrd_value + " 1"
            End If
            If (Me.RCRD_value(x) And &H2) <> 0 Then
                rcrd_value = rcrd_value + " 2"
            End If

        ElseIf RCRD_code(x) = 14 Then
            Dim old_add As Integer
            ' For code 14 the value is a setting address. Its position in SETTING_ADD selects the
            ' text from SETTING_STRING, or from SETTING_STRING_RTF when rtf is non-zero. An
            ' address that is not found adds nothing. Both display routines pass rtf = 0.
            old_add = map_setting_string(CInt(Me.RCRD_value(x)))
            If old_add <> -1 Then
                If rtf = 0 Then
                    rcrd_value = rcrd_value + " " + SETTING_STRING(old_add)
                Else
                    rcrd_value = rcrd_value + " " + SETTING_STRING_RTF(old_add)
                End If
            End If
        End If

        Show_RCRD_value = rcrd_value
    End Function

    ''' <summary>
    ''' Linear search returning the first index whose entry equals set_add, so duplicate addresses
    ''' resolve to the earliest one. It returns -1 when there is no match or the array is empty,
    ''' since rec_len is then -1 and the loop never runs.
    ''' </summary>
    Private Function map_setting_string(ByVal set_add As Integer) As Integer
        Dim rec_len, k As Integer
        rec_len = SETTING_ADD.Length - 1

        For k = 0 To rec_len
            If set_add = SETTING_ADD(k) Then
                Return k
            End If
        Next

        Return -1
    End Function
    ''' <summary>
    ''' Copies ten 12-byte entries from rx_data into slots 240–249, overwriting whatever was there.
    ''' Entry i starts at 3 + 12*i. Its byte offsets are: code at 0–1, value at 2–3, year through
    ''' minute at 5–9, and the time count at 10–11. Offset 4 is not read. For example, entry 2
    ''' starts at byte 27 and its year is at byte 32. rx_data must hold at least 123 bytes, or
    ''' indexing throws.
    ''' </summary>
    Private Sub Comm_to_EventRCRD_last_MerCsELR()
        Dim i As Integer
        Dim RCRD_add As Integer = 240

        For i = 0 To 9
            RCRD_code(i + RCRD_add) = Combine_byte(rx_data(3 + i * 12), rx_data(4 + i * 12))
            RCRD_value(i + RCRD_add) = Combine_byte(rx_data(5 + i * 12), rx_data(6 + i * 12))
            RCRD_Year(i + RCRD_add) = rx_data(8 + i * 12)
            RCRD_Month(i + RCRD_add) = rx_data(9 + i * 12)
            RCRD_Day(i + RCRD_add) = rx_data(10 + i * 12)
            RCRD_Hour(i + RCRD_add) = rx_data(11 + i * 12)
            RCRD_Minute(i + RCRD_add) = rx_data(12 + i * 12)
            ' The display routine for this layout uses this count as whole seconds.
            RCRD_mSecond(i + RCRD_add) = CInt(Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12)))
        Next
    End Sub
    ''' <summary>
    ''' Fills slots 240–249 using the other entry layout. Entry i starts at 4 + 12*i, with year
    ''' through minute at offsets 0–4, the millisecond count at 5–6, the code at 7–8 and the value
    ''' at 9–10. The highest index read is 122, so rx_data needs at least 123 bytes.
    ''' </summary>
    Private Sub Comm_to_EventRCRD_last()
        Dim i As Integer
        Dim RCRD_add As Integer = 240

        For i = 0 To 9
            RCRD_Year(i + RCRD_add) = rx_data(4 + i * 12)
            RCRD_Month(i + RCRD_add) = rx_data(5 + i * 12)
            RCRD_Day(i + RCRD_add) = rx_data(6 + i * 12)
            RCRD_Hour(i + RCRD_add) = rx_data(7 + i * 12)
            RCRD_Minute(i + RCRD_add) = rx_data(8 + i * 12)
            RCRD_mSecond(i + RCRD_add) = CInt(Combine_byte(rx_data(9 + i * 12), rx_data(10 + i * 12)))
            RCRD_code(i + RCRD_add) = Combine_byte(rx_data(11 + i * 12), rx_data(12 + i * 12))
            RCRD_value(i + RCRD_add) = Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12))
        Next
    End Sub

    ''' <summary>
    ''' Uses the same entry layout and writes the same slots 240–249 as Comm_to_EventRCRD_last, so
    ''' either routine leaves the arrays in the same state for the same buffer.
    ''' </summary>
    Private Sub Comm_to_RCRD_last()
        Dim i As Integer
        Dim RCRD_add As Integer = 240

        For i = 0 To 9
            RCRD_Year(i + RCRD_add) = rx_data(4 + i * 12)
            RCRD_Month(i + RCRD_add) = rx_data(5 + i * 12)
            RCRD_Day(i + RCRD_add) = rx_data(6 + i * 12)
            RCRD_Hour(i + RCRD_add) = rx_data(7 + i * 12)
            RCRD_Minute(i + RCRD_add) = rx_data(8 + i * 12)
            RCRD_mSecond(i + RCRD_add) = CInt(Combine_byte(rx_data(9 + i * 12), rx_data(10 + i * 12)))
            RCRD_code(i + RCRD_add) = Combine_byte(rx_data(11 + i * 12), rx_data(12 + i * 12))
            RCRD_value(i + RCRD_add) = Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12))
        Next
    End Sub

#End Region

End Class
