' Drives a protective relay over the serial link from the main form and exports MerCs ELR alarm
' records to a file. Each device action follows the same order. If ReEntry is set, it returns at
' once, queuing a request flag when auto-update is ticked. Otherwise it opens the port, raises
' bypass_auto_update, retries a model check up to six times and retries one write frame up to six
' times. It then reports through Show_Status1 and clears bypass_auto_update and its request flag.
' ClearSelectedRq is shared by the MK2200L and MerCs ELR delete routines.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid of MK2200L alarm records; its current row supplies the record number that
    ''' ClearSelected_MK2200L deletes.
    ''' </summary>
    Friend WithEvents GridEX_AlarmRecMK2200L As Janus.Windows.GridEX.GridEX

    ''' <summary>
    ''' Set to 1 for the span of a reset or delete exchange and returned to 0 on each path that
    ''' reaches a status message.
    ''' </summary>
    Dim bypass_auto_update As Integer

    ''' <summary>
    ''' Pending reset: set to 1 when a reset arrives during ReEntry with auto-update ticked, and
    ''' cleared once a reset attempt ends.
    ''' </summary>
    Dim ResetMaxAvgRq As UInteger
    ''' <summary>
    ''' Pending delete, following the same pattern, shared by both delete routines.
    ''' </summary>
    Dim ClearSelectedRq As UInteger

#Region "Mer_cs Feeder"

    ''' <summary>
    ''' Sends a function-3 request for 8 units from address 0 to RelayAddress. Returns 1 when the
    ''' reply text equals the expected model string, 2 when the relay answered with different text,
    ''' and 0 when SendSerialData did not return 1, which callers treat as a retry.
    ''' </summary>
    Private Function check_model_MerCsELR() As Integer
        Dim tx_data(7) As Byte, l_result As Byte
        tx_data(0) = RelayAddress
        tx_data(1) = &H3
        tx_data(2) = 0
        tx_data(3) = 0
        tx_data(4) = 0
        tx_data(5) = 8
        tx_data(6) = 0
        tx_data(7) = 0
        l_result = SendSerialData(tx_data)
        If l_result = 1 Then
            Dim model As String
            ' Only rx_data(3) to rx_data(10) form the text, one character per byte; earlier bytes
            ' are skipped.
            model = Chr(rx_data(3)) & Chr(rx_data(4)) & Chr(rx_data(5)) & Chr(rx_data(6)) & Chr(rx_data(7)) & Chr(rx_data(8)) & Chr(rx_data(9)) & Chr(rx_data(10))
            If model = "00060100" Then
                Return 1
            Else
                Return 2
            End If
        Else
            Return 0
        End If
    End Function

#End Region

    ''' <summary>
    ''' x = 1 paints the message red for errors; any other value, including the default 0, leaves it
    ''' black.
    ''' </summary>
    Private Sub Show_Status1(ByVal Text As String, Optional ByVal x As Integer = 0)
        If x = 1 Then
            StatusLabel1.ForeColor = Color.Red
        Else
            StatusLabel1.ForeColor = Color.Black
        End If
        StatusLabel1.Text = Text
    End Sub

    Private Sub to_Write_Window_settings(ByVal caller As Object)
        Write_Window_settings_AutoUpdate(caller)
    End Sub

#Region "Rst Max_avg '25'"

    ''' <summary>
    ''' Sends one function-6 frame with bytes 1, 0, 5, 0 to reset maximum and average values on the
    ''' MK2200L, then rereads status.
    ''' </summary>
    Private Sub RstMaxAvg_MK2200L()
        Dim tx_data(7) As Byte, l_result As Integer, RIX As Integer, ZIX As Integer
        Dim model_O_k As Boolean

        ' During another exchange the reset is not sent; with auto-update ticked it is queued in
        ' ResetMaxAvgRq, otherwise dropped.
        If ReEntry Then
            If ctrAutoUpdate_MK2200L.Checked = True Then
                ResetMaxAvgRq = 1
            End If
            Return
        End If

        ' If the port cannot open, nothing is changed, so bypass_auto_update and the request flag
        ' keep their values.
        If OpenSerialPort() = False Then
            Return
        End If
        bypass_auto_update = 1

        FailCount = 0

        'check model 
        l_result = 0
        model_O_k = False
        ' A match (1) stops with model_O_k set. A different model (2) stops at once with l_result
        ' = 1. No answer (0) tries again. If all six tries return 0, l_result stays 0 and the
        ' failure shows Write Error.
        For RIX = 0 To 5 '6 retries
            ZIX = check_model_1_Iraq_Dorlaria()
            If ZIX = 1 Then
                model_O_k = True
                l_result = 0
                Exit For
            ElseIf ZIX = 2 Then
                l_result = 1
                Exit For
            End If
        Next RIX

        If model_O_k = False Then
            GoTo cannot_write
        End If
        'end of check

        model_O_k = False
        ' model_O_k is reused as the write-success flag; only a SendSerialData result of 1 counts
        ' as accepted.
        For RIX = 0 To 5 '6 retries
            tx_data(0) = RelayAddress
            tx_data(1) = &H6
            tx_data(2) = 1
            tx_data(3) = 0
            tx_data(4) = 5
            tx_data(5) = 0
            tx_data(6) = 0
            tx_data(7) = 0
            If SendSerialData(tx_data) = 1 Then
                model_O_k = True
                Exit For
            End If
        Next RIX

        If model_O_k = False Then
            GoTo cannot_write
        End If

        ' Unlike the delete routines, the status is reread after a reset whether or not
        ' auto-update is ticked.
        ReadStatus_MK2200L()

        Show_Status1("Reset Maximum && Average OK", 0)
        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub
' Shared failure exit. Only a model check that saw another relay gives the wrong-target message;
' every other failure shows Write Error.
cannot_write:
        If l_result = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ResetMaxAvgRq = 0
    End Sub

#End Region

#Region "Delete Selected Alarm Record(s)"
    ''' <summary>
    ''' The record number the current row of a record grid shows before its dot: " 3. 28/04/24 ..."
    ''' gives 3. The lists number rows by record slot and skip empty slots, so it can differ from
    ''' the row position.
    ''' </summary>
    Private Function Get_RecordNo(ByVal grid As Janus.Windows.GridEX.GridEX) As Integer
        ' Text before the first dot is converted, so " 3" becomes 3. A value with no dot makes
        ' IndexOf return -1 and Substring throw.
        Dim shown As String = grid.CurrentRow.Cells("Records").Value.ToString()
        Return CInt(shown.Substring(0, shown.IndexOf(".")))
    End Function

    ''' <summary>
    ''' Deletes the record on the current MK2200L grid row, then calls enabledAlarmButton_MK2200L.
    ''' </summary>
    Private Sub btnDeleteSelectedRCRD_MK2200L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_MK2200L.Click
        ClearSelected_MK2200L()
        enabledAlarmButton_MK2200L()
    End Sub

    ''' <summary>
    ''' Same sequence as RstMaxAvg_MK2200L, but the frame carries command 10 and the row's record
    ''' number. A SendSerialData result of 80 also ends the retries and is later reported as Delete
    ''' Record Failed instead of Write Error.
    ''' </summary>
    Private Sub ClearSelected_MK2200L()
        Dim tx_data(7) As Byte, l_result As Integer, RIX As Integer, ZIX As Integer
        Dim model_O_k As Boolean

        If ReEntry Then
            If ctrAutoUpdate_MK2200L.Checked = True Then
                ClearSelectedRq = 1
            End If
            Return
        End If

        If OpenSerialPort() = False Then
            Return
        End If
        bypass_auto_update = 1

        FailCount = 0

        'check model 
        l_result = 0
        model_O_k = False
        For RIX = 0 To 5 '6 retries
            ZIX = check_model_1_Iraq_Dorlaria()
            If ZIX = 1 Then
                model_O_k = True
                l_result = 0
                Exit For
            ElseIf ZIX = 2 Then
                l_result = 1
                Exit For
            End If
        Next RIX

        If model_O_k = False Then
            GoTo cannot_write
        End If
        'end of check

        model_O_k = False
        For RIX = 0 To 5 '6 retries
            tx_data(0) = RelayAddress
            tx_data(1) = &H6
            tx_data(2) = 1
            tx_data(3) = 0
            tx_data(4) = 10 'Delete selected alarm record(s)
            ' The record number shown at the start of the row, which counts slots from 1. Byte
            ' assignment throws OverflowException above 255.
            tx_data(5) = Get_RecordNo(GridEX_AlarmRecMK2200L)
            tx_data(6) = 0
            tx_data(7) = 0
            ' ZIX keeps the write result so the code after the loop can tell 1 from 80.
            ZIX = SendSerialData(tx_data)
            If ZIX = 1 Or ZIX = 80 Then
                model_O_k = True
                Exit For
            End If
        Next RIX

        If model_O_k = False Then
            GoTo cannot_write
        End If

        ' Both flags are cleared before the result 80 check, so the early exit below leaves them
        ' at 0.
        ClearSelectedRq = 0
        bypass_auto_update = 0
        If ZIX = 80 Then
            Show_Status1("Delete Record Failed", 1)
            Exit Sub
        End If
        ' Status is reread here only when auto-update is off.
        If ctrAutoUpdate_MK2200L.Checked = False Then
            ReadStatus_MK2200L()
        End If

        Show_Status1("Delete 1 Record OK", 0)

        Exit Sub
cannot_write:
        If l_result = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ClearSelectedRq = 0
    End Sub
#End Region

    ''' <summary>
    ''' Mirrors ClearSelected_MK2200L for the MerCs ELR page. It checks the model with
    ''' check_model_MerCsELR, reads the record number from GridEX_AlarmRecMerCsELR and rereads with
    ''' ReadStatus_MerCs_ELR.
    ''' </summary>
    Private Sub ClearSelected_MerCsELR()
        Dim tx_data(7) As Byte, l_result As Integer, RIX As Integer, ZIX As Integer
        Dim model_O_k As Boolean

        If ReEntry Then
            If ctrAutoUpdate_MerCsELR.Checked = True Then
                ClearSelectedRq = 1
            End If
            Return
        End If

        If OpenSerialPort() = False Then
            Return
        End If
        bypass_auto_update = 1

        FailCount = 0

        'check model 
        l_result = 0
        model_O_k = False
        For RIX = 0 To 5 '6 retries
            ZIX = check_model_MerCsELR()
            If ZIX = 1 Then
                model_O_k = True
                l_result = 0
                Exit For
            ElseIf ZIX = 2 Then
                l_result = 1
                Exit For
            End If
        Next RIX

        If model_O_k = False Then
            GoTo cannot_write
        End If
        'end of check

        model_O_k = False
        For RIX = 0 To 5 '6 retries
            tx_data(0) = RelayAddress
            tx_data(1) = &H6
            tx_data(2) = 1
            tx_data(3) = 0
            tx_data(4) = 10 'Delete selected alarm record(s)
            ' The number is parsed from the grid row's text and assigned straight into the byte,
            ' as in the MK2200L frame.
            tx_data(5) = Get_RecordNo(GridEX_AlarmRecMerCsELR)
            tx_data(6) = 0
            tx_data(7) = 0
            ZIX = SendSerialData(tx_data)
            If ZIX = 1 Or ZIX = 80 Then
                model_O_k = True
                Exit For
            End If
        Next RIX

        If model_O_k = False Then
            GoTo cannot_write
        End If

        ClearSelectedRq = 0

        bypass_auto_update = 0
        If ZIX = 80 Then
            Show_Status1("Delete Record Failed", 1)
            Exit Sub
        End If
        If ctrAutoUpdate_MerCsELR.Checked = False Then
            ReadStatus_MerCs_ELR()
        End If

        Show_Status1("Delete 1 Record OK", 0)

        Exit Sub
cannot_write:
        If l_result = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        bypass_auto_update = 0
        ClearSelectedRq = 0
    End Sub

    ''' <summary>
    ''' LanreBex_ELR_Model = 1 selects the MerCs ELR exporter; any other value uses the Export
    ''' Records menu handler.
    ''' </summary>
    Private Sub tsbExportRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportRecords.Click
        If LanreBex_ELR_Model = 1 Then
            ExportRecordsMerCsELR()
        Else
            ExportRecords()
        End If
    End Sub

    ' The status pages' alarm records, written by the Export Records menu's writer of the page shown.
    Private Sub ExportRecords()
        ExportRecordsToolStripMenuItem_Click(tsbExportRecords, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Writes each RCRD_ slot from index 0 to 250 whose code is nonzero. The output is either an
    ''' RTF table with No, Date, Time and Event columns or numbered text lines. done records the
    ''' outcome: 1 written, 0 failed, 2 no file chosen, which shows no status.
    ''' </summary>
    Private Sub ExportRecordsMerCsELR()
        Dim cSVdialog As New SaveFileDialog
        Dim i, done As Integer
        Dim sw As IO.StreamWriter
        Dim yyString, hhString, desString, trippedByString As String
        Dim dtValue As DateTime
        Dim s As String
        cSVdialog.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        cSVdialog.RestoreDirectory = True
        cSVdialog.Title = "Export Alarm Records"
        ' The dialog result is not checked; an empty FileName afterwards is what skips the export.
        cSVdialog.ShowDialog()
        If cSVdialog.FileName <> "" Then
            Try
                ' Only names whose last three characters are rtf get the RTF table; every other
                ' name gets plain text.
                If Microsoft.VisualBasic.Right(cSVdialog.FileName, 3) = "rtf" Then
                    ' The export timestamp keeps whole seconds only.
                    dtValue = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    sw = My.Computer.FileSystem.OpenTextFileWriter(cSVdialog.FileName, False, System.Text.Encoding.ASCII)
                    Dim s1 As String
                    sw.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    sw.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    sw.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    sw.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Alarm Records\par")
                    sw.WriteLine("\b0\fs20 " & dtValue.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
                    sw.WriteLine("\cf0\fs24\par")
                    sw.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' Header row of the table; the cell right edges sit at 567, 1843, 3261 and
                    ' 6521 twips.
                    s1 = "\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3"
                    sw.WriteLine(s1)
                    done = 0
                    ' Rows are numbered i + 1, so numbering follows the slot, and slots with code
                    ' 0 are skipped.
                    For i = 0 To 250
                        If RCRD_code(i) <> 0 Then
                            Try
                                ' RCRD_mSecond fills the seconds field. Stored fields that make an
                                ' invalid date throw, and the inner Catch drops only that row.
                                dtValue = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), RCRD_mSecond(i))
                                yyString = dtValue.ToString("dd/MM/yy")
                                hhString = dtValue.ToString("HH:mm:ss")
                                desString = RECORD_CODE_LanreBexELR(RCRD_code(i))

                                trippedByString = ""

                                ' The next slot's code picks the row style. With codes only in
                                ' slots 0 and 1, slot 0 sees a nonzero code and opens another row
                                ' definition. Slot 1 sees code(2) = 0 and writes the
                                ' bottom-bordered last row that closes the table.
                                If RCRD_code(i + 1) = 0 Then
                                    sw.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & (i + 1) & "\cell " & yyString & "\cell " & hhString & "\cell " & desString & trippedByString & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                                Else
                                    sw.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & (i + 1) & "\cell " & yyString & "\cell " & hhString & "\cell " & desString & trippedByString & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If

                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    sw.WriteLine("}")
                    sw.Close()
                    done = 1
                Else
                    sw = My.Computer.FileSystem.OpenTextFileWriter(cSVdialog.FileName, False, System.Text.Encoding.ASCII)
                    dtValue = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    sw.WriteLine("Alarm Records")
                    sw.WriteLine(dtValue.ToString("dd/MM/yy HH:mm:ss"))

                    sw.WriteLine("")

                    ' Each line reads "N. dd/MM/yy HH:mm:ss, event", where N is the slot index
                    ' plus one.
                    For i = 0 To 250
                        If RCRD_code(i) <> 0 Then
                            Try
                                s = ((i + 1).ToString & ". ")
                                dtValue = New DateTime(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), RCRD_mSecond(i))
                                s = s & dtValue.ToString("dd/MM/yy HH:mm:ss") & ", "

                                s = s & RECORD_CODE_LanreBexELR(RCRD_code(i))

                                sw.WriteLine(s)

                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    sw.Close()
                    done = 1
                End If
            Catch ex As Exception
                ' Any failure opening or writing the file shows its message. The writer is then
                ' closed if possible, with the inner Catch covering a writer that was never
                ' opened.
                MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    sw.Close()
                Catch
                End Try
                done = 0
            End Try
        Else
            done = 2
        End If
        If done = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf done = 0 Then
            Show_Status1("Export Error", 1)
        End If
    End Sub

End Class
