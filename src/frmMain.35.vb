' Partial form code that runs a serial-connected relay from the main window: it opens the port,
' replays queued relay commands and status polls from a timer, shows the details of a selected
' fault record, flashes an alarm label and exports event records to RTF or text. Timer3 is the
' hub: a command such as the X20 thermal reset sets its request flag when it cannot run at once,
' and a later tick calls it again before polling status. The ReEntry and bypass_auto_update flags
' are shared, so the periodic poll is skipped while a command holds the port. The RCRD_* arrays,
' indexed by record number minus one, feed both the detail grid and the export.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Enabled by enabledAlarmButton_MK2200L once the MK2200L alarm grid has a current row.
    ''' </summary>
    Friend WithEvents btnDeleteSelectedRCRD_MK2200L As System.Windows.Forms.Button
    ''' <summary>
    ''' Redrawn on each Timer6 tick through setAlarmLED while the MK2200L status tab is visible.
    ''' </summary>
    Friend WithEvents lbl_AlrmLED_MK2200L As System.Windows.Forms.Label

#Region "Private Variable"

#Region "Direct Connection Module"

#End Region

#Region "Record Setting Value"


    ''' <summary>
    ''' Request flag polled by Timer3_Tick: any nonzero value counts as True in the If there, so the
    ''' next tick calls ControlTrip_X20.
    ''' </summary>
    Private ControlTripRq As UInt32

#End Region


#End Region

#Region "Public Function"

    ''' <summary>
    ''' Returns True when the port is already open or opens now, and False after showing the error.
    ''' Settings are applied only while the port is closed, so new stop bits, port name, baud rate
    ''' or parity take effect only after it has been closed and reopened.
    ''' </summary>
    Public Function OpenSerialPort() As Boolean
        Try
            If Not SerialPort1.IsOpen Then
                ' StopBit, BaudRate and Parity are stored settings passed through SBIT, BRATE and
                ' PRITY to get the values the SerialPort properties take.
                SerialPort1.StopBits = SBIT(StopBit)
                SerialPort1.PortName = CommPort
                SerialPort1.BaudRate = BRATE(BaudRate)
                SerialPort1.Parity = PRITY(Parity)

                SerialPort1.Open()
            End If
        Catch ex As Exception

            ' On failure only the selected tab's auto-update box is unchecked; the tabs are tested
            ' in a fixed order and at most one is changed.
            If UiTab1.TabPages("MK2200L_Status").Selected Then
                ctrAutoUpdate_MK2200L.Checked = False
            ElseIf UiTab1.TabPages("X30_Status").Selected Then
                ctrAutoUpdate_X30.Checked = False
            ElseIf UiTab1.TabPages("X20_Status").Selected Then
                ctrAutoUpdate_X20.Checked = False
            ElseIf UiTab1.TabPages("X15_Status").Selected Then
                ctrAutoUpdate_X15.Checked = False
            ElseIf UiTab1.TabPages("X10_Status").Selected Then
                ctrAutoUpdate_X10.Checked = False
            ElseIf UiTab1.TabPages("MerCs_ELR_Status").Selected Then
                ctrAutoUpdate_MerCsELR.Checked = False
            End If

            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try

        Return True
    End Function
#End Region

#Region "Timer"
    ''' <summary>
    ''' Each tick first runs any pending request in a fixed order (max/avg reset, thermal reset,
    ''' clear selected, delete all, control trip), and only then polls status. The poll is skipped
    ''' while bypass_auto_update is set by a running command, or while ReEntry shows another
    ''' exchange is in progress.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If ResetMaxAvgRq Then
            RstMaxAvg_X20()
        End If

        If ResetThmlRq Then
            RstThml_X20()
        End If

        If ClearSelectedRq Then
            ClearSelected_X20()
        End If

        If DeleteAllRcrdRq Then
            DeleteAllRCRD_X20()
        End If

        If ControlTripRq Then
            ControlTrip_X20()
        End If

        ' The empty Then branch means nothing is polled while a command has set
        ' bypass_auto_update.
        If bypass_auto_update Then

        Else
            If ReEntry Then
            Else
                ReadStatus_X20()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the X20 thermal state in three steps: confirm the connected model, send the fixed
    ''' eight-byte write frame, then re-read status so the display shows the result. Every path that
    ''' gets past the ReEntry check clears bypass_auto_update and ResetThmlRq, so a failed attempt
    ''' is reported once rather than retried on every tick.
    ''' </summary>
    Private Sub RstThml_X20()
        Dim response As Boolean = False
        Dim j As Integer
        Dim i As Integer
        Dim v As Integer
        Dim msg_code As Integer = 0

        ' If another exchange is running, the request is left pending in ResetThmlRq only when
        ' auto-update is on, so Timer3 calls this again on a later tick; with auto-update off the
        ' click is dropped.
        If ReEntry Then
            If ctrAutoUpdate_X20.Checked Then
                ResetThmlRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort() = False Then
            GoTo Exit_Thml_X20
        End If

        ' Set before any traffic so that Timer3 skips its status poll while this command uses the
        ' port.
        bypass_auto_update = 1

        FailCount = 0

        response = False

        ' Up to six tries: check_model_X20 returning 1 means the right relay answered; 2 means a
        ' different relay answered, which ends the retries at once with msg_code 1; any other
        ' value tries again.
        For j = 0 To 5
            v = check_model_X20()
            If v = 1 Then
                response = True
                msg_code = 0
                Exit For
            ElseIf v = 2 Then
                msg_code = 1
                Exit For
            End If
        Next

        If response = False Then
            GoTo Exit_Thml_X20
        End If

        response = False
        ' The frame is rebuilt on each of up to six attempts; SendSerialData returning 1 is taken
        ' as success and ends the loop.
        For i = 0 To 5
            Dim WBuff() As Byte = {RelayAddress, 6, 1, 0, &H4, 0, 0, 0}
            If SendSerialData(WBuff) = 1 Then
                response = True
                Exit For
            End If
        Next

        If response = False Then
            GoTo Exit_Thml_X20
        End If

        ' Refreshes the status display before bypass_auto_update is cleared, so this read is not
        ' raced by the timer poll.
        ReadStatus_X20()

        Show_Status1("Reset Thermal OK", 0)

        bypass_auto_update = 0
        ResetThmlRq = 0

        Exit Sub

Exit_Thml_X20:
        ' msg_code is 1 only when the model check met the wrong relay; a port, model-check or
        ' write failure all fall through to the generic write error.
        If msg_code = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        bypass_auto_update = 0
        ResetThmlRq = 0
    End Sub

    ''' <summary>
    ''' Builds the one-column detail table for the record selected in GridEX1 and binds it to
    ''' GridEX2; an empty grid or a record number below 1 binds an empty table. Unlike
    ''' showDetailFaultRecord, RCRD_mSecond is passed straight in as the seconds field, so the
    ''' DateTime constructor needs it within 0 to 59 and throws for a record outside that range.
    ''' </summary>
    Private Sub showDetailFaultRecordMerCsELR()
        Dim nm As Integer
        Dim strLine As String

        Dim timeVal1 As DateTime

        Dim tbl As New DataTable

        tbl.Clear()
        tbl.Columns.Clear()
        tbl.Columns.Add("Records", GetType(String))

        If GridEX1.RecordCount <= 0 Then
            GridEX2.SetDataBinding(tbl, "")
            Exit Sub
        End If

        '获得RECORD,数组序号
        Dim selectedRecord As String
        Dim selectedRecordIndex As Integer

        selectedRecord = GridEX1.CurrentRow.Cells("Records").Value.ToString()
        Dim p As Integer
        p = selectedRecord.IndexOf(".")

        ' The record number is the text before the first "." of the Records cell, e.g. "12. ..."
        ' gives 12, which becomes array index 11.
        selectedRecordIndex = Convert.ToInt32(selectedRecord.Substring(0, p))
        selectedRecordIndex -= 1

        nm = selectedRecordIndex
        If nm < 0 Then
            GridEX2.SetDataBinding(tbl, "")
            Exit Sub
        End If

        btnDeleteSelectedRCRD_FaultRecords.Enabled = True
        ClearSelectedToolStripMenuItem.Visible = False

        '日期和时间
        timeVal1 = New DateTime(RCRD_Year(nm) + 2000, RCRD_Month(nm), RCRD_Day(nm), RCRD_Hour(nm), RCRD_Minute(nm), RCRD_mSecond(nm))
        strLine = "Date & Time: "
        strLine &= timeVal1.ToString("dd/MM/yy HH:mm:ss") & vbCrLf
        tbl.Rows.Add(strLine)

        ' The raw RCRD_value goes to Display_Format_MerCsELR unscaled and is labelled in mA.
        strLine = "Magnitude: " + Display_Format_MerCsELR(RCRD_value(nm)) + " mA" & vbCrLf
        tbl.Rows.Add(strLine)


        GridEX2.SetDataBinding(tbl, "")
    End Sub

    ''' <summary>
    ''' Fills GridEX2 with a one-column table describing the GridEX1 row, choosing the lines by
    ''' model: when check_model_X10 returns 1 it shows group, frequency, sensing, threshold, delay
    ''' and trip current; otherwise either magnitude only or threshold, source, magnitude and the
    ''' phase and residual currents.
    ''' </summary>
    Private Sub showDetailFaultRecord()
        Dim nm As Integer
        Dim strLine As String
        Dim sec As Integer
        Dim timeVal1 As DateTime

        ' A click that arrives while the model query below is on the line leaves the row to it.
        If ReEntry <> 0 Then Exit Sub
        Dim tbl As New DataTable

        tbl.Clear()
        tbl.Columns.Clear()
        tbl.Columns.Add("Records", GetType(String))

        If GridEX1.RecordCount <= 0 Then
            GridEX2.SetDataBinding(tbl, "")
            Exit Sub
        End If

        '获得RECORD,数组序号
        Dim selectedRecord As String
        Dim selectedRecordIndex As Integer

        selectedRecord = GridEX1.CurrentRow.Cells("Records").Value.ToString()
        Dim p As Integer
        p = selectedRecord.IndexOf(".")

        ' Record number is parsed from the text before the first ".", then made zero-based; a cell
        ' starting "0." gives -1 and shows an empty table.
        selectedRecordIndex = Convert.ToInt32(selectedRecord.Substring(0, p))
        selectedRecordIndex -= 1

        nm = selectedRecordIndex
        If nm < 0 Then
            GridEX2.SetDataBinding(tbl, "")
            Exit Sub
        End If

        btnDeleteSelectedRCRD_FaultRecords.Enabled = True
        ClearSelectedToolStripMenuItem.Visible = False

        '日期和时间
        sec = CInt((RCRD_mSecond(nm) - 499.5) / 1000)

        timeVal1 = New DateTime(RCRD_Year(nm) + 2000, RCRD_Month(nm), RCRD_Day(nm), RCRD_Hour(nm), RCRD_Minute(nm), sec, RCRD_mSecond(nm) - (sec * 1000))
        strLine = "Date & Time: "
        ' DateFormat 2 formats the date part with getPersianDateYYYY_MM_DD and keeps the time from
        ' timeVal1; any other value uses dd/MM/yy.
        If DateFormat = 2 Then
            strLine &= getPersianDateYYYY_MM_DD(timeVal1) & " " & timeVal1.ToString("HH:mm:ss.fff") & ", "
        Else
            strLine &= timeVal1.ToString("dd/MM/yy HH:mm:ss.fff") & vbCrLf
        End If
        tbl.Rows.Add(strLine)

        ' The model is queried every time a record is shown, so this display depends on the relay
        ' still answering at the moment of the click.
        Dim model As Integer = check_model_X10()
        If model = 1 Then
            '组号
            strLine = "Group: " + Get_Group(nm)
            tbl.Rows.Add(strLine)

            '频率，电流
            strLine = "Frequency: " + Get_Freq(nm) + "Hz"
            tbl.Rows.Add(strLine)

            strLine = "Sensing: " + Get_Curr(nm)
            tbl.Rows.Add(strLine)

            'Start current
            If RCRD_Sensitivity(nm) < 500 Then
                strLine = "In Threshold: " + CStr(RCRD_Sensitivity(nm)) + "mA"
                tbl.Rows.Add(strLine)
            Else
                strLine = "In Threshold: " + CStr(RCRD_Sensitivity(nm) / 1000) + "A"
                tbl.Rows.Add(strLine)
            End If

            'Time delay
            strLine = "Time Delay: " + CStr(RCRD_TimeDelay(nm) / 1000) + "s"
            tbl.Rows.Add(strLine)

            'trip current
            If RCRD_TripCurr(nm) < &HFFFF Then
                If RCRD_TripCurr(nm) < 500 Then
                    strLine = "In Trip: " + CStr(RCRD_TripCurr(nm)) + "mA"
                Else
                    strLine = "In Trip: " + CStr(RCRD_TripCurr(nm) / 1000) + "A"
                End If
            Else
                strLine = "In Trip: Overflow"
            End If
            tbl.Rows.Add(strLine)
        Else
            If LanreBex_ELR_Model Then
                ' Stored values are in hundredths of an ampere: 1234 reaches Display_Format as
                ' 12.34.
                strLine = "Magnitude: " + Display_Format(RCRD_value(nm) / 100) + "A" & vbCrLf
                tbl.Rows.Add(strLine)

            Else
                strLine = "Threshold: " + Get_threshold(nm)

                ' Threshold codes 0 to 4 show magnitude and setting group, adding the source only
                ' for codes other than 3 and 4; code 5 is a percentage in tenths (235 gives
                ' 23.5%); any higher code shows the threshold line alone.
                If RCRD_Threshold(nm) < 5 Then
                    If RCRD_Threshold(nm) <> 3 And RCRD_Threshold(nm) <> 4 Then
                        strLine = strLine & ", Source:" & Get_source(nm)
                    End If
                    tbl.Rows.Add(strLine)


                    strLine = "Magnitude: " + Display_Format(RCRD_value(nm) / 100) + "A" & vbCrLf
                    tbl.Rows.Add(strLine)

                    ' The setting group is stored zero-based, so 0 is shown as group 1.
                    strLine = "Active Setting Group: " + CStr(RCRD_Set_Grp(nm) + 1) & vbCrLf
                    tbl.Rows.Add(strLine)
                ElseIf RCRD_Threshold(nm) = 5 Then
                    strLine = "Magnitude: " + Display_Format(RCRD_value(nm) / 10) + "%" & vbCrLf
                    tbl.Rows.Add(strLine)

                    strLine = "Active Setting Group: " + CStr(RCRD_Set_Grp(nm) + 1) & vbCrLf
                    tbl.Rows.Add(strLine)
                Else
                    tbl.Rows.Add(strLine)

                End If

                ' The three phase currents and the residual current are shown for every threshold
                ' code in this branch, each in hundredths of an ampere.
                strLine = "IL1 Magnitude: " + Display_Format(RCRD_IL1_Value(nm) / 100) + "A" & vbCrLf
                tbl.Rows.Add(strLine)
                strLine = "IL2 Magnitude: " + Display_Format(RCRD_IL2_Value(nm) / 100) + "A" & vbCrLf
                tbl.Rows.Add(strLine)
                strLine = "IL3 Magnitude: " + Display_Format(RCRD_IL3_Value(nm) / 100) + "A" & vbCrLf
                tbl.Rows.Add(strLine)

                strLine = "Io Magnitude: " + Display_Format(RCRD_I0_Value(nm) / 100) + "A" & vbCrLf
                tbl.Rows.Add(strLine)

            End If


        End If

        GridEX2.SetDataBinding(tbl, "")
    End Sub
    ''' <summary>
    ''' LanreBex_ELR_Model equal to 1 selects the shorter milliampere detail layout; any other value
    ''' uses the full layout.
    ''' </summary>
    Private Sub GridEX1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX1.MouseClick
        If LanreBex_ELR_Model = 1 Then
            showDetailFaultRecordMerCsELR()
            Exit Sub
        End If
        showDetailFaultRecord()

    End Sub

    ''' <summary>
    ''' Enables the delete button once the alarm grid has a current row at a non-negative index; it
    ''' never disables the button, so it stays enabled after the selection is lost.
    ''' </summary>
    Private Sub enabledAlarmButton_MK2200L()
        If GridEX_AlarmRecMK2200L.CurrentRow Is Nothing Then
            Return
        End If

        Dim selectedRecordIndex As Integer = GridEX_AlarmRecMK2200L.CurrentRow.RowIndex
        If selectedRecordIndex < 0 Then
            Return
        End If

        btnDeleteSelectedRCRD_MK2200L.Enabled = True
    End Sub

    Private Sub enabledAlarmButton_X30()
        If GridEX_AlarmRecX30.CurrentRow Is Nothing Then
            Return
        End If

        Dim selectedRecordIndex As Integer = GridEX_AlarmRecX30.CurrentRow.RowIndex
        If selectedRecordIndex < 0 Then
            Return
        End If

        btnDeleteSelectedRCRD_X30.Enabled = True
    End Sub
    Private Sub enabledAlarmButton_X20()
        If GridEX_AlarmRecX20.CurrentRow Is Nothing Then
            Return
        End If

        Dim selectedRecordIndex As Integer = GridEX_AlarmRecX20.CurrentRow.RowIndex
        If selectedRecordIndex < 0 Then
            Return
        End If

        btnDeleteSelectedRCRD_X20.Enabled = True
    End Sub
    Private Sub GridEX_AlarmRecMK2200L_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecMK2200L.MouseClick
        enabledAlarmButton_MK2200L()
    End Sub
    Private Sub GridEX_AlarmRecX30_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecX30.MouseClick
        enabledAlarmButton_X30()
    End Sub

    Private Sub GridEX_AlarmRecX20_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecX20.MouseClick
        enabledAlarmButton_X20()
    End Sub

    Private Sub GridEX_AlarmRecMK2200L_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX_AlarmRecMK2200L.SelectionChanged
        enabledAlarmButton_MK2200L()
    End Sub

    Private Sub GridEX_AlarmRecX30_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX_AlarmRecX30.SelectionChanged
        enabledAlarmButton_X30()
    End Sub
    Private Sub GridEX_AlarmRecX20_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX_AlarmRecX20.SelectionChanged
        enabledAlarmButton_X20()
    End Sub
    ''' <summary>
    ''' Only the first visible status tab, tested in this fixed order, gets its alarm label updated
    ''' on each tick.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        If UiTab1.TabPages("MK2200L_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_MK2200L)
        ElseIf UiTab1.TabPages("X30_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X30)
        ElseIf UiTab1.TabPages("X20_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X20)
        ElseIf UiTab1.TabPages("X15_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X15)
        ElseIf UiTab1.TabPages("X10_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X10)
        ElseIf UiTab1.TabPages("MerCs_ELR_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_MerCsELR)
        End If


    End Sub

    ''' <summary>
    ''' alarm_LED 1 holds the label steady yellow with text; 2 swaps it between yellow and blank on
    ''' each call, so the Timer6 interval sets the flash rate; any other value leaves the label as
    ''' it was.
    ''' </summary>
    Private Sub setAlarmLED(ByRef label As Label)
        If alarm_LED = 1 Then
            label.Text = "ALARM/START"
            label.BackColor = Color.Yellow
        ElseIf alarm_LED = 2 Then
            ' The current background colour is the only state for the flash, so the next call does
            ' the reverse.
            If label.BackColor = Color.Yellow Then
                label.Text = ""
                label.BackColor = Color.WhiteSmoke
            Else
                label.Text = "ALARM/START"
                label.BackColor = Color.Yellow
            End If
        End If
    End Sub
#End Region

#Region "MouseClick"
    ''' <summary>
    ''' Right-click opens the shared context menu at the pointer, with Clear Selected hidden and
    ''' Export shown. Export is enabled only when this grid has records; nothing here disables it,
    ''' so it keeps whatever state it had before.
    ''' </summary>
    Private Sub GridEX1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX1.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            ContextMenuStrip1.Show(GridEX1, New Point(e.X, e.Y))
        End If

    End Sub

    Private Sub GridEX2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX2.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            ContextMenuStrip1.Show(GridEX2, New Point(e.X, e.Y))
        End If

    End Sub

    Private Sub GridEX3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX3.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX3.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            ContextMenuStrip1.Show(GridEX3, New Point(e.X, e.Y))
        End If

    End Sub
    Private Sub GridEX_AlarmRecMK2200L_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecMK2200L.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX_AlarmRecMK2200L.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            ContextMenuStrip1.Show(GridEX_AlarmRecMK2200L, New Point(e.X, e.Y))
        End If

    End Sub

    Private Sub GridEX_AlarmRecX30_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecX30.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX_AlarmRecX30.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            ContextMenuStrip1.Show(GridEX_AlarmRecX30, New Point(e.X, e.Y))
        End If

    End Sub


    Private Sub GridEX_AlarmRecX20_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecX20.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX_AlarmRecX20.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            ContextMenuStrip1.Show(GridEX_AlarmRecX20, New Point(e.X, e.Y))
        End If

    End Sub

#End Region


#Region "write to file"

    ''' <summary>
    ''' Exports every non-empty event record (slots 0 to 250 with a nonzero RCRD_code) as an RTF
    ''' table or as plain text, picked by the file name. Cancelling the dialog leaves the name
    ''' empty, sets export_flag 2 and shows no status; 1 reports success and 0 failure.
    ''' </summary>
    Private Sub writeToFile_EventRecords_X10()
        Dim SFD As New SaveFileDialog
        SFD.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        SFD.RestoreDirectory = True
        SFD.Title = "Export Event Records"
        SFD.ShowDialog()

        Dim file As IO.StreamWriter
        Dim export_flag As Integer
        Dim total_record_num As Integer
        Dim lineToWrite As String
        Dim sec As Integer
        Dim time_str As DateTime = Nothing

        Dim strdate As String
        Dim strtime As String
        Dim strevent As String
        Dim strdata As String

        If SFD.FileName <> "" Then
            Try
                ' The test is on the last three characters and is case-sensitive, so "log.RTF" or
                ' a name with no extension is written as Unicode text instead.
                If Microsoft.VisualBasic.Right(SFD.FileName, 3) = "rtf" Then
                    ' Export time is built field by field from Now, which drops the fractional
                    ' seconds.
                    time_str = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, DateAndTime.Now.Hour, DateAndTime.Now.Minute, DateAndTime.Now.Second)
                    ' RTF is written with ASCII encoding; the header sets up fonts, a colour
                    ' table, A4 page margins in twips and a bold title with the export time.
                    file = My.Computer.FileSystem.OpenTextFileWriter(SFD.FileName, False, System.Text.Encoding.ASCII)
                    file.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    file.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    file.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    file.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Event Records\par")
                    file.WriteLine("\b0\fs20 " + time_str.ToString("dd/MM/yy HH:mm:ss") + "\f1\par")

                    file.WriteLine("\cf0\fs24\par")

                    file.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' Heading row of the four-column table (No, Date, Time, Event); the \cellx
                    ' values are the right edges of the columns in twips.
                    file.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")


                    For total_record_num = 0 To 250
                        ' A zero code marks an empty slot, which is skipped, so row numbers can
                        ' have gaps; the number written is the slot index plus one.
                        If RCRD_code(total_record_num) Then
                            Try
                                ' Same floor split of milliseconds into seconds and remainder as
                                ' in showDetailFaultRecord.
                                sec = CInt((RCRD_mSecond(total_record_num) - 499.5) / 1000)

                                time_str = New DateTime(RCRD_Year(total_record_num) + 2000, RCRD_Month(total_record_num), RCRD_Day(total_record_num), RCRD_Hour(total_record_num), RCRD_Minute(total_record_num), sec, RCRD_mSecond(total_record_num) - (sec * 1000))

                                strdate = time_str.ToString("dd/MM/yy")
                                strtime = time_str.ToString("HH:mm:ss.fff")

                                strevent = RECORD_CODE_X10(RCRD_code(total_record_num))
                                strdata = Show_RCRD_value_X10(total_record_num, 1)

                                ' When the next slot is empty this row is treated as the last: it
                                ' gets bottom borders and closes the table with a paragraph;
                                ' otherwise a new row definition is opened for the following
                                ' record.
                                If RCRD_code(total_record_num + 1) = 0 Then

                                    file.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " + CStr(total_record_num + 1) + "\cell " + strdate + "\cell " + strtime + "\cell " + strevent + strdata + "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")

                                Else
                                    file.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " + CStr(total_record_num + 1) + "\cell " + strdate + "\cell " + strtime + "\cell " + strevent + strdata + "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If

                            Catch ex As Exception
                            End Try

                        End If
                    Next

                    ' Closes the RTF group opened by the first header line.
                    file.WriteLine("}")
                    file.Close()
                    export_flag = 1

                Else
                    ' Any other file name gets Unicode text: a title, the export time, a blank
                    ' line, then one line per record.
                    file = My.Computer.FileSystem.OpenTextFileWriter(SFD.FileName, False, System.Text.Encoding.Unicode)
                    time_str = New DateTime(DateAndTime.Now.Year, DateAndTime.Now.Month, DateAndTime.Now.Day, DateAndTime.Now.Hour, DateAndTime.Now.Minute, DateAndTime.Now.Second)

                    file.WriteLine("Event Records")
                    file.WriteLine(time_str.ToString("dd/MM/yy HH:mm:ss"))
                    file.WriteLine("")

                    For total_record_num = 0 To 250
                        If RCRD_code(total_record_num) Then
                            Try
                                ' Lines start with the slot number in the "12. " form that
                                ' showDetailFaultRecord parses back into an index.
                                lineToWrite = CStr(total_record_num + 1) + ". "

                                sec = CInt((RCRD_mSecond(total_record_num) - 499.5) / 1000)

                                time_str = New DateTime(RCRD_Year(total_record_num) + 2000, RCRD_Month(total_record_num), RCRD_Day(total_record_num), RCRD_Hour(total_record_num), RCRD_Minute(total_record_num), sec, RCRD_mSecond(total_record_num) - (sec * 1000))
                                lineToWrite = lineToWrite + time_str.ToString("dd/MM/yy HH:mm:ss.fff") + ", "

                                lineToWrite = lineToWrite + RECORD_CODE_X10(RCRD_code(total_record_num))

                                ' The second argument to Show_RCRD_value_X10 is 0 here and 1 in
                                ' the RTF branch.
                                lineToWrite = lineToWrite + Show_RCRD_value_X10(total_record_num, 0)

                                file.WriteLine(lineToWrite)
                            Catch ex As Exception
                            End Try
                        End If
                    Next

                    file.Close()
                    export_flag = 1
                End If

            Catch ex As Exception
                MsgBox("File cannot be saved!" + vbCr + ex.Message, MsgBoxStyle.Exclamation)
                ' The writer may not have been opened yet, so any error from closing it is
                ' ignored.
                Try
                    file.Close()
                Catch exe As Exception
                End Try
                export_flag = 0
            End Try

        Else
            export_flag = 2
        End If

        If export_flag = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf export_flag = 0 Then
            Show_Status1("Export Error", 1)
        End If

    End Sub
#End Region


End Class
