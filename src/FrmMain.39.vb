' Exports the alarm records held in the shared RCRD_ arrays to an RTF table or a plain text list,
' sends the Export Records menu command to the writer for whichever status or record tab is
' visible, and runs the serial exchanges behind the X10 and X15 status pages. Most relay
' operations here follow one order: open the port, confirm the model with up to six tries of
' check_model_X10 or check_model_X15, send a fixed request with retries, then re-read status so
' the page shows the relay's new state. When ReEntry is set, the handlers do nothing, except that
' record commands made while auto-update is on are kept in request flags. bypass_auto_update is
' held at 1 while a record command talks to the relay. Status text goes through Show_Status1, with
' 0 passed for success messages and 1 for errors.
Imports Dorlaria.Common.Util

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for a file name and writes the non-empty slots 0 to 250 of the RCRD_ arrays, either as
    ''' an RTF document holding a four-column table or as numbered text lines. A name ending in
    ''' lower-case "rtf" selects RTF and anything else selects plain text. export_result ends as 1
    ''' on success, 0 after an exception and 2 when no name was chosen.
    ''' </summary>
    Private Sub writeToFile_X20Status()
        Dim scf As New SaveFileDialog
        Dim filenm As String

        scf.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        scf.RestoreDirectory = True
        scf.Title = "Export Alarm Records"
        ' The dialog result is not checked. A cancelled dialog leaves FileName empty, and the test
        ' below treats that as no export.
        scf.ShowDialog()
        filenm = scf.FileName

        Dim export_result As Int32
        Dim objWriter As IO.StreamWriter

        If filenm <> "" Then
            Try
                ' The extension test is case-sensitive, so a name ending in ".RTF" is written as
                ' plain text.
                If Microsoft.VisualBasic.Right(filenm, 3) = "rtf" Then
                    ' Building the Date from its parts keeps whole seconds and drops the
                    ' milliseconds of Now.
                    Dim RCRDtime As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second) 'Adds current moment
                    ' ASCII encoding writes any non-ASCII character in the event text as "?".
                    ' False as the second argument overwrites an existing file instead of
                    ' appending.
                    objWriter = My.Computer.FileSystem.OpenTextFileWriter(filenm, False, System.Text.Encoding.ASCII)

                    ' Fixed RTF header: a font table with Arial as f0 and Times New Roman as f1, a
                    ' colour table whose entry cf1 is black, and A4 page size and margins in
                    ' twips. Then a bold 14 pt title (\fs counts half-points) and the export time.
                    objWriter.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    objWriter.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    objWriter.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    objWriter.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Alarm Records\par")
                    objWriter.WriteLine("\b0\fs20 " & RCRDtime.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
                    objWriter.WriteLine("\cf0\fs24\par")

                    objWriter.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' Header row. The cell right edges at 567, 1843, 3261 and 6521 twips give
                    ' column widths of 567, 1276, 1418 and 3260 twips for No, Date, Time and
                    ' Event. The line ends by opening the next row definition, which each data row
                    ' completes.
                    objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' A slot with code 0 is empty and skipped. The row number written is i + 1, so
                    ' it keeps the slot position even when earlier slots are empty.
                    For i As Int32 = 0 To 250
                        If Not (RCRD_code(i) = 0) Then
                            Try
                                ' Splits the milliseconds within the minute into whole seconds and
                                ' a remainder. Subtracting 499.5 before the rounding Int32
                                ' conversion makes it round down. For example, 12345 gives
                                ' 11.8455, which rounds to 12 seconds and leaves 345 ms; 12999
                                ' gives 12.4995, which is still 12 seconds, with 999 ms.
                                Dim mSecond As Int32 = (RCRD_mSecond(i) - 499.5) / 1000
                                ' Years are stored as an offset from 2000. Fields that make no
                                ' valid date throw, and the empty Catch below drops only that row.
                                Dim totaldate As Date = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), mSecond, RCRD_mSecond(i) - (mSecond * 1000))
                                Dim date_str As String = totaldate.ToString("dd/MM/yy")
                                Dim time_str As String = totaldate.ToString("HH:mm:ss.fff")
                                Dim event_str As String = "               "  'Line Up event with 15 spaces
                                Dim indication_str As String = ""
                                ' RECORD_CODE maps the code to the event text, and the indication
                                ' suffix is appended after it.
                                event_str = RECORD_CODE(RCRD_code(i))
                                ' Codes 21 and 22 add " Trip" when bit 15 (&H8000) of the value is
                                ' set. Codes 1 to 6 and 32 name phases L1 to L3 from bits 0 to 2,
                                ' and codes 28 and 29 name R1 to R4 from bits 0 to 3. For example,
                                ' code 2 with value 5 gives " L1 L3". Other codes get no suffix.
                                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then  ' Event Tripped/Cleared
                                    If (RCRD_value(i) And &H8000) Then
                                        indication_str &= " Trip"
                                    End If
                                ElseIf (RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32) Then 'Group A14~A19, Group F14~F19, Group S14~S15
                                    If (RCRD_value(i) And &H1) Then
                                        indication_str &= " L1"
                                    End If
                                    If (RCRD_value(i) And &H2) Then
                                        indication_str &= " L2"
                                    End If
                                    If (RCRD_value(i) And &H4) Then
                                        indication_str &= " L3"
                                    End If
                                ElseIf (RCRD_code(i) = 28 Or RCRD_code(i) = 29) Then  'Group P, O (Normal Open/Close)
                                    If (RCRD_value(i) And &H1) Then
                                        indication_str &= " R1"
                                    End If
                                    If (RCRD_value(i) And &H2) Then
                                        indication_str &= " R2"
                                    End If
                                    If (RCRD_value(i) And &H4) Then
                                        indication_str &= " R3"
                                    End If
                                    If (RCRD_value(i) And &H8) Then
                                        indication_str &= " R4"
                                    End If
                                End If
                                ' A zero code in the next slot marks this as the last row: it gets
                                ' bottom borders, and the table is closed with a plain paragraph.
                                ' Otherwise the row has side borders only and the line opens the
                                ' next row definition. This reads slot i + 1, up to slot 251.
                                If RCRD_code(i + 1) = 0 Then
                                    objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & date_str & "\cell " & time_str & "\cell " & event_str & indication_str & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                                Else
                                    objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & date_str & "\cell " & time_str & "\cell " & event_str & indication_str & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next i

                    ' Closes the RTF group opened on the first header line.
                    objWriter.WriteLine("}")

                    objWriter.Close()
                    export_result = 1
                Else
                    ' Plain text branch: a title, the export time and a blank line. Then one line
                    ' per record: the number, a period, the dd/MM/yy HH:mm:ss.fff time, a comma,
                    ' and the event text with its suffix.
                    objWriter = My.Computer.FileSystem.OpenTextFileWriter(filenm, False, System.Text.Encoding.ASCII)
                    Dim RCRDtime As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second) 'Adds current moment
                    objWriter.WriteLine("Alarm Records")
                    objWriter.WriteLine(RCRDtime.ToString("dd/MM/yy HH:mm:ss"))
                    objWriter.WriteLine("")

                    For i As Int32 = 0 To 250
                        If Not (RCRD_code(i) = 0) Then
                            Try
                                Dim record_str As String = (i + 1).ToString & ". "
                                ' Same round-down split of milliseconds as in the RTF branch; an
                                ' invalid date again drops only this line.
                                Dim mSecond As Int32 = (RCRD_mSecond(i) - 499.5) / 1000
                                Dim totaldate As Date = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), mSecond, RCRD_mSecond(i) - (mSecond * 1000))
                                record_str &= totaldate.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                record_str &= RECORD_CODE(RCRD_code(i))
                                ' Same suffix rules as the RTF branch, appended directly to the
                                ' line.
                                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then  ' Event Tripped/Cleared
                                    If (RCRD_value(i) And &H8000) Then
                                        record_str &= " Trip"
                                    End If
                                ElseIf (RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32) Then 'Group A14~A19, Group F14~F19, Group S14~S15
                                    If (RCRD_value(i) And &H1) Then
                                        record_str &= " L1"
                                    End If
                                    If (RCRD_value(i) And &H2) Then
                                        record_str &= " L2"
                                    End If
                                    If (RCRD_value(i) And &H4) Then
                                        record_str &= " L3"
                                    End If
                                ElseIf (RCRD_code(i) = 28 Or RCRD_code(i) = 29) Then  'Group P, O (Normal Open/Close)
                                    If (RCRD_value(i) And &H1) Then
                                        record_str &= " R1"
                                    End If
                                    If (RCRD_value(i) And &H2) Then
                                        record_str &= " R2"
                                    End If
                                    If (RCRD_value(i) And &H4) Then
                                        record_str &= " R3"
                                    End If
                                    If (RCRD_value(i) And &H8) Then
                                        record_str &= " R4"
                                    End If
                                End If
                                objWriter.WriteLine(record_str)
                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    objWriter.Close()
                    export_result = 1
                End If
            Catch ex As Exception
                ' Any failure to open or write lands here. If the open failed, objWriter is still
                ' Nothing, so Close sits in its own empty Try.
                MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    objWriter.Close()
                Catch
                End Try
                export_result = 0
            End Try
        Else
            export_result = 2
        End If

        ' Only outcomes 1 and 0 post a status; a cancelled dialog (2) leaves the status text
        ' unchanged.
        If export_result = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf export_result = 0 Then
            Show_Status1("Export Error", 1)
        End If

    End Sub

    ''' <summary>
    ''' Exports the records of the first visible tab, in the order tested here. For the two record
    ''' tabs, check_model_X10 picks the writer: 1 selects the X10 writers, 2 the others, and any
    ''' other result exports nothing.
    ''' </summary>
    Private Sub ExportRecordsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportRecordsToolStripMenuItem.Click
        If UiTab1.TabPages("MK2200L_Status").TabVisible Then
            writeToFile_MK2200LStatus()
        ElseIf UiTab1.TabPages("X30_Status").TabVisible Then
            writeToFile_X30Status()
        ElseIf UiTab1.TabPages("X20_Status").TabVisible Then
            writeToFile_X20Status()
        ElseIf UiTab1.TabPages("X10_Status").TabVisible Then
            writeToFile_X10Status()
        ElseIf UiTab1.TabPages("FaultRecords").TabVisible Then
            Dim tempRes As Int32 = check_model_X10()
            If tempRes = 1 Then
                writeToFile_FaultRecords_X10()
            ElseIf tempRes = 2 Then
                writeToFile_FaultRecords()
            End If

        ElseIf UiTab1.TabPages("EventRecords").TabVisible Then
            Dim tempRes As Int32 = check_model_X10()
            If tempRes = 1 Then
                writeToFile_EventRecords_X10()
            ElseIf tempRes = 2 Then
                writeToFile_EventRecords()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads status and records from an X10 relay and refreshes the page. The Static throttle
    ''' counts read errors since the last success and turns auto-update off on the third one in a
    ''' row. A port that fails to open, or a wrong model, turns auto-update off at once. Each error
    ''' or stop path that finds forcestop set clears it and reports "Read OK".
    ''' </summary>
    Private Sub ReadStatus_X10()
        Static throttle As Int32 = 0
        Dim SerialMsg(7) As Byte

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        ' A failed open goes to WrongTarget with wrongTarget still 0. That path reports "Read
        ' Error" and turns auto-update off.
        If (OpenSerialPort() = False) Then GoTo WrongTarget
        FailCount = 0

        Show_Status1("Reading from Relay...", 0)

        'Check if correct device/model
        For i As Int32 = 0 To 5
            ' Up to six tries. Result 1 accepts the relay, 2 means a wrong model and stops
            ' retrying, and any other result tries again.
            Dim check_model_res As Int32 = check_model_X10()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        ' Six tries with neither 1 nor 2 count as an ordinary read error, which disables
        ' auto-update only after repeated failures.
        If targetOK = False Then
            If wrongTarget = 1 Then GoTo WrongTarget
            GoTo ReadError
        End If

        targetOK = False
        'Read Status
        For i As Int32 = 0 To 5
            ' Request bytes: the relay address, function 3 (read), start register 0*256+16 = 16, a
            ' count of 0*256+8 = 8 registers, and two trailing bytes left zero. The decode and
            ' limit check run only when SendSerialData returns 1, with up to six attempts.
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 3
            SerialMsg(2) = 0
            SerialMsg(3) = 16 'Start Address
            SerialMsg(4) = 0
            SerialMsg(5) = 8
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            If SendSerialData(SerialMsg) = 1 Then
                targetOK = True
                Comm_to_Status_X10()
                Check_status_Limits_X10()
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo ReadError

        If (RlyStatus And &H2000) Then 'Event occur
            If (RlyStatus And &H8000) Then ' Event Read
                Force_read_rcrd = 1
            End If
        Else 'Alarm occur
            If (RlyStatus And &H4000) Then 'Alarm Read
                Force_read_rcrd = 1
            End If
        End If
        Force_read_rcrd = 0

        ' j takes 0 and then 15, so Read_record is called twice. Either call failing aborts with a
        ' read error before anything is displayed.
        For j As Int32 = 0 To 15 Step 15
            targetOK = Read_record(j)
            If targetOK = False Then GoTo ReadError
        Next j

        ' Records are checked and shown before the status values. If forcestop is set at this
        ' point, the record grid is updated but Status_to_Display_X10 is skipped.
        Check_RCRD_Limits()
        RCRD_to_Display_X10()

        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        End If

        Status_to_Display_X10()

        Show_Status1("Read OK", 0)
        ' A success clears the error count, so only consecutive failures disable auto-update.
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
        ' throttle > 2 is first true on the third consecutive error.
        If (throttle > 2) Then
            ctrAutoUpdate_X10.Checked = False
        End If
        Exit Sub

WrongTarget:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        Else
            If wrongTarget = 1 Then
                Show_Status1("Error! Wrong target relay!", 1)
            Else
                Show_Status1("Read Error", 1)
            End If
            ctrAutoUpdate_X10.Checked = False
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as ReadStatus_X10, using the X15 model check, decode, limit and display
    ''' routines, its own Static throttle and the X15 auto-update box.
    ''' </summary>
    Private Sub ReadStatus_X15()
        Static throttle As Int32 = 0
        Dim SerialMsg(7) As Byte

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        If (OpenSerialPort() = False) Then GoTo WrongTarget
        FailCount = 0

        Show_Status1("Reading from Relay...", 0)

        'Check if correct device/model
        For i As Int32 = 0 To 5
            Dim check_model_res As Int32 = check_model_X15()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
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

        targetOK = False
        'Read Status
        For i As Int32 = 0 To 5
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 3
            SerialMsg(2) = 0
            SerialMsg(3) = 16 'Start Address
            SerialMsg(4) = 0
            SerialMsg(5) = 8
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            If SendSerialData(SerialMsg) = 1 Then
                targetOK = True
                Comm_to_Status_X15()
                Check_status_Limits_X15()
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo ReadError

        If (RlyStatus And &H2000) Then 'Event occur
            If (RlyStatus And &H8000) Then ' Event Read
                Force_read_rcrd = 1
            End If
        Else 'Alarm occur
            If (RlyStatus And &H4000) Then 'Alarm Read
                Force_read_rcrd = 1
            End If
        End If
        Force_read_rcrd = 0

        For j As Int32 = 0 To 15 Step 15
            targetOK = Read_record(j)
            If targetOK = False Then GoTo ReadError
        Next j

        Check_RCRD_Limits()
        RCRD_to_Display_X15()

        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        End If

        Status_to_Display_X15()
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
        If (throttle > 2) Then
            ctrAutoUpdate_X15.Checked = False
        End If
        Exit Sub

WrongTarget:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Exit Sub
        Else
            If wrongTarget = 1 Then
                Show_Status1("Error! Wrong target relay!", 1)
            Else
                Show_Status1("Read Error", 1)
            End If
            ctrAutoUpdate_X15.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub BtnUpdateStatus_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_X15.Click
        ' Does nothing while ReEntry is set.
        If ReEntry Then Exit Sub
        ReadStatus_X15()
    End Sub

    ''' <summary>
    ''' Remote EDM change from the X15 status page. The button is enabled as remote trip is
    ''' (enabledStatusSetting) and the write goes through gotWriteAccess as the X15 writes do.
    ''' The relay's EDM setting (0x0217) is read, and after the user confirms the other value is
    ''' written as Configuration_to_Relay_X15 writes EDM; then the status is re-read.
    ''' </summary>
    Private Sub tsbRemoteEDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRemoteEDM.Click
        Dim tx_data() As Byte
        Dim i As Integer
        Dim res As Integer = 0

        If ReEntry Then Exit Sub
        ' Without an open port or write access, res is still 0, so the error path shows "Write
        ' Error".
        If OpenSerialPort() = False OrElse gotWriteAccess() = False Then GoTo WriteError

        'Check if correct device/model
        For i = 0 To 5
            ' Stops at the first non-zero result. A result of 2 leads to the wrong-target message
            ' below, and any value other than 1 or 2 shows "Write Error".
            res = check_model_X15()
            If res <> 0 Then Exit For
        Next i
        If res <> 1 Then GoTo WriteError

        res = 0
        For i = 0 To 5
            ' Reads one register at 2*256+23 = 535. rx_data(4) is taken as its low byte, the byte
            ' where the write below puts EDM.
            tx_data = {RelayAddress, 3, 2, 23, 0, 1, 0, 0}
            If SendSerialData(tx_data) = 1 Then
                res = 1
                EDM = rx_data(4)
                Exit For
            End If
        Next i
        If res = 0 Then GoTo WriteError

        ' Style 257 is OKCancel (1) plus default button 2 (256), so Enter chooses Cancel. Any
        ' answer but OK leaves without writing and without a status message.
        If MsgBox("Turn EDM " & If(EDM = 0, "on", "off") & "?", 257, "Confirm Remote EDM") <> MsgBoxResult.Ok Then Exit Sub
        ' Toggles the value: 0 becomes 1, and any non-zero value becomes 0.
        EDM = If(EDM = 0, 1, 0)

        res = 0
        ' Up to eleven attempts. Bytes: the address, function 16, register 535, a count of 1, a
        ' byte count of 2, the value as 0 then EDM, and two trailing zero bytes.
        For i = 0 To 10
            ' One register at 2*256+23 = 535, EDM in its low byte.
            tx_data = {RelayAddress, 16, 2, 23, 0, 1, 2, 0, EDM, 0, 0}
            If SendSerialData(tx_data) = 1 Then
                res = 1
                Exit For
            End If
        Next i
        If res = 0 Then GoTo WriteError

        ' The re-read posts its own status, which the message below then replaces.
        ReadStatus_X15()
        Show_Status1("Remote EDM " & If(EDM = 0, "Off", "On") & " OK", 0)
        Exit Sub

WriteError:
        If res = 2 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
    End Sub

    Private Sub BtnUpdateStatus_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_X10.Click
        If ReEntry Then Exit Sub
        ' Does nothing while ReEntry is set.
        ReadStatus_X10()
    End Sub

    ''' <summary>
    ''' Writes the Input settings after the user confirms and write access is granted. The X10
    ''' buttons are disabled around Input_to_Relay_X10 and re-enabled after it returns. A port that
    ''' fails to open gives no message here.
    ''' </summary>
    Private Sub btnWriteInputSet_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteInputSet_X10.Click
        If (Confirm_write_setting("Input") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X10()
                    Input_to_Relay_X10()
                    Enable_buttons_X10()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' X15 counterpart of the Input write, using the X15 button helpers.
    ''' </summary>
    Private Sub btnWriteInputSet_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteInputSet_X15.Click
        If (Confirm_write_setting("Input") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                If gotWriteAccess() Then
                    Disble_buttons_X15()
                    Input_to_Relay_X15()
                    Enable_buttons_X15()
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
    End Sub

    Private Sub btnRstMaxAvg_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RstMaxAvg_X10()
    End Sub

    ''' <summary>
    ''' Sends the reset command for maximum and average values to an X10 relay, then re-reads
    ''' status. While ReEntry is set, the request is kept in ResetMaxAvgRq only when auto-update is
    ''' running, and is dropped otherwise. Both exits clear ResetMaxAvgRq and bypass_auto_update.
    ''' </summary>
    Private Sub RstMaxAvg_X10()
        Dim SerialMsg(7) As Byte

        If ReEntry Then
            If ctrAutoUpdate_X10.Checked Then
                ResetMaxAvgRq = 1
            End If
            Exit Sub
        End If

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        If (OpenSerialPort() = False) Then GoTo WriteError
        ' Stays at 1 for the whole command, including the follow-up ReadStatus_X10.
        bypass_auto_update = 1

        FailCount = 0
        'Check if correct device/model
        For i As Int32 = 0 To 5
            Dim check_model_res As Int32 = check_model_X10()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        ' Any model-check failure goes to WriteError, where wrongTarget picks the message.
        If targetOK = False Then GoTo WriteError

        targetOK = False
        For i As Int32 = 0 To 5
            ' Function 6 to register 1*256+0 = 256, with 5 in byte 4 and 0 in byte 5, up to six
            ' attempts.
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 6
            SerialMsg(2) = 1
            SerialMsg(3) = 0
            SerialMsg(4) = 5
            SerialMsg(5) = 0
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            If SendSerialData(SerialMsg) = 1 Then
                targetOK = True
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        ' The message below replaces the text ReadStatus_X10 posts, whatever the outcome of that
        ' read.
        Call ReadStatus_X10()
        Show_Status1("Reset Maximum && Average OK", 0)

        bypass_auto_update = 0
        ResetMaxAvgRq = 0

        Exit Sub
WriteError:
        If wrongTarget = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        bypass_auto_update = 0
        ResetMaxAvgRq = 0

    End Sub

    ''' <summary>
    ''' Deletes the selected record, then re-enables the delete button if the grid still has a
    ''' current row.
    ''' </summary>
    Private Sub btnDeleteSelectedRCRD_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_X10.Click
        ClearSelected_X10()
        enabledAlarmButton_X10()
    End Sub

    ''' <summary>
    ''' Sends command 10 with the selected record number to delete one record on an X10 relay.
    ''' Deferral through ClearSelectedRq while ReEntry is set works as in RstMaxAvg_X10.
    ''' </summary>
    Private Sub ClearSelected_X10()
        Dim SerialMsg(7) As Byte

        If ReEntry Then
            If ctrAutoUpdate_X10.Checked Then
                ClearSelectedRq = 1
            End If
            Exit Sub
        End If

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        If (OpenSerialPort() = False) Then GoTo WriteError
        bypass_auto_update = 1

        FailCount = 0
        'Check if correct device/model
        For i As Int32 = 0 To 5
            Dim check_model_res As Int32 = check_model_X10()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        Dim sendres As Int32
        targetOK = False
        For i As Int32 = 0 To 5
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 6
            SerialMsg(2) = 1
            SerialMsg(3) = 0
            SerialMsg(4) = 10 'Address 10, delete records
            ' The record number shown at the start of the row; relay record numbers start at 1 and 0
            ' is used for delete all. A current row must exist, and the number must stay within 255
            ' or the Byte assignment overflows.
            SerialMsg(5) = Get_RecordNo(GridEX_AlarmRecX10)
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            ' Besides 1, a result of 80 also ends the retries. It is treated as an answer
            ' reporting that the delete failed.
            sendres = SendSerialData(SerialMsg)
            If sendres = 1 Or sendres = 80 Then
                targetOK = True
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        ' The request flags are cleared before the check for 80, so a failed delete is not
        ' repeated later.
        ClearSelectedRq = 0
        bypass_auto_update = 0

        If sendres = 80 Then 'Delete Record Failed
            Show_Status1("Delete Record Failed", 1)
            Exit Sub
        End If

        ' Re-reads only when auto-update is off.
        If Not (ctrAutoUpdate_X10.Checked) Then
            ReadStatus_X10()
        End If

        Show_Status1("Delete 1 Record OK", 0)
        Exit Sub

WriteError:
        If wrongTarget = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        bypass_auto_update = 0
        ClearSelectedRq = 0
    End Sub

    Private Sub btnDeleteSelectedRCRD_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_X15.Click
        ClearSelected_X15()
        enabledAlarmButton_X15()
    End Sub

    ''' <summary>
    ''' X15 copy of ClearSelected_X10, using the X15 grid, model check and auto-update box.
    ''' </summary>
    Private Sub ClearSelected_X15()
        Dim SerialMsg(7) As Byte

        If ReEntry Then
            If ctrAutoUpdate_X15.Checked Then
                ClearSelectedRq = 1
            End If
            Exit Sub
        End If

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        If (OpenSerialPort() = False) Then GoTo WriteError
        bypass_auto_update = 1

        FailCount = 0
        'Check if correct device/model
        For i As Int32 = 0 To 5
            Dim check_model_res As Int32 = check_model_X15()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        Dim sendres As Int32
        targetOK = False
        For i As Int32 = 0 To 5
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 6
            SerialMsg(2) = 1
            SerialMsg(3) = 0
            SerialMsg(4) = 10 'Address 10, delete records
            SerialMsg(5) = Get_RecordNo(GridEX_AlarmRecX15)
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            sendres = SendSerialData(SerialMsg)
            If sendres = 1 Or sendres = 80 Then
                targetOK = True
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        ClearSelectedRq = 0
        bypass_auto_update = 0

        If sendres = 80 Then 'Delete Record Failed
            Show_Status1("Delete Record Failed", 1)
            Exit Sub
        End If

        If Not (ctrAutoUpdate_X15.Checked) Then
            ReadStatus_X15()
        End If

        Show_Status1("Delete 1 Record OK", 0)
        Exit Sub

WriteError:
        If wrongTarget = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        bypass_auto_update = 0
        ClearSelectedRq = 0
    End Sub

    ''' <summary>
    ''' Enables the delete button when the grid has a current row with a non-negative index. It
    ''' never disables the button.
    ''' </summary>
    Private Sub enabledAlarmButton_X10()
        If GridEX_AlarmRecX10.CurrentRow Is Nothing Then Exit Sub
        Dim rowIndex As Integer = GridEX_AlarmRecX10.CurrentRow.RowIndex

        If (rowIndex >= 0) Then
            btnDeleteSelectedRCRD_X10.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as enabledAlarmButton_X10, for the X15 grid and button.
    ''' </summary>
    Private Sub enabledAlarmButton_X15()
        If GridEX_AlarmRecX15.CurrentRow Is Nothing Then Exit Sub
        Dim rowIndex As Integer = GridEX_AlarmRecX15.CurrentRow.RowIndex

        If (rowIndex >= 0) Then
            btnDeleteSelectedRCRD_X15.Enabled = True
        End If
    End Sub

    Private Sub btnDeleteAllRCRD_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_X10.Click
        DeleteAllRCRD_X10()
    End Sub

    ''' <summary>
    ''' Deletes every record on an X10 relay by sending command 10 with record number 0. Deferral
    ''' through DeleteAllRcrdRq and the clearing of flags on both exits follow RstMaxAvg_X10.
    ''' </summary>
    Private Sub DeleteAllRCRD_X10()
        Dim SerialMsg(7) As Byte

        If ReEntry Then
            If ctrAutoUpdate_X10.Checked Then
                DeleteAllRcrdRq = 1
            End If
            Exit Sub
        End If

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        If (OpenSerialPort() = False) Then GoTo WriteError
        bypass_auto_update = 1

        FailCount = 0
        'Check if correct device/model
        For i As Int32 = 0 To 5
            Dim check_model_res As Int32 = check_model_X10()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        targetOK = False
        'Clear All
        For i As Int32 = 0 To 5
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 6
            SerialMsg(2) = 1
            SerialMsg(3) = 0
            ' Byte 5 = 0 selects all records, where ClearSelected_X10 sends a record number.
            SerialMsg(4) = 10
            SerialMsg(5) = 0
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            If SendSerialData(SerialMsg) = 1 Then
                targetOK = True
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        ' Re-reads so the record grid reflects the relay. The message below then replaces the
        ' status posted by the read.
        Call ReadStatus_X10()
        Show_Status1("Clear All Command Sent", 0)

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0

        Exit Sub
WriteError:
        If wrongTarget = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
    End Sub

    Private Sub btnDeleteAllRCRD_X15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_X15.Click
        DeleteAllRCRD_X15()
    End Sub

    ''' <summary>
    ''' X15 copy of DeleteAllRCRD_X10, using the X15 model check, re-read and auto-update box.
    ''' </summary>
    Private Sub DeleteAllRCRD_X15()
        Dim SerialMsg(7) As Byte

        If ReEntry Then
            If ctrAutoUpdate_X15.Checked Then
                DeleteAllRcrdRq = 1
            End If
            Exit Sub
        End If

        Dim targetOK As Boolean = False
        Dim wrongTarget As Int32 = 0

        If (OpenSerialPort() = False) Then GoTo WriteError
        bypass_auto_update = 1

        FailCount = 0
        'Check if correct device/model
        For i As Int32 = 0 To 5
            Dim check_model_res As Int32 = check_model_X15()
            If check_model_res = 1 Then
                targetOK = True
                wrongTarget = 0
                Exit For
            ElseIf check_model_res = 2 Then
                wrongTarget = 1
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        targetOK = False
        'Clear All
        For i As Int32 = 0 To 5
            SerialMsg(0) = RelayAddress
            SerialMsg(1) = 6
            SerialMsg(2) = 1
            SerialMsg(3) = 0
            SerialMsg(4) = 10
            SerialMsg(5) = 0
            SerialMsg(6) = 0
            SerialMsg(7) = 0
            If SendSerialData(SerialMsg) = 1 Then
                targetOK = True
                Exit For
            End If
        Next i

        If targetOK = False Then GoTo WriteError

        Call ReadStatus_X15()
        Show_Status1("Clear All Command Sent", 0)

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0

        Exit Sub
WriteError:
        If wrongTarget = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
    End Sub

End Class
