Option Strict Off
Option Explicit On
Imports System.IO
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
Imports Janus.Windows.GridEX
Imports System.Text
Imports System.Math

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Subprocedures"
    ''' <summary>
    ''' Writes the non-empty fault slots 0 to 250 to a file the user picks. Names ending in
    ''' "rtf" get a table; all others get one text line per record. A failure inside one record
    ''' skips only that record, while any other failure shows a message and reports Export
    ''' Error.
    ''' </summary>
    Private Sub writeToFile_FaultRecords()
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim cancelexport, I, succeed, x_min, x_sec, x_msec As Integer
        Dim Sourcestring, Phasestring As String

        With SaveFileDialog1
            .Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            .RestoreDirectory = True
            .Title = "Export Event Records"
            ' The dialog result is not checked. On cancel, FileName stays "" on this new
            ' dialog, which is what the test below relies on.
            .ShowDialog()
        End With

        Dim myWriter As StreamWriter = Nothing
        Dim temptime As DateTime
        If SaveFileDialog1.FileName <> "" Then
            Try
                ' This test is case-sensitive, so a name ending in "RTF" takes the plain-text
                ' branch. Any other ending, including names saved under the All Files filter,
                ' also produces plain text.
                If VB.Right(SaveFileDialog1.FileName, 3) = "rtf" Then
                    ' The current time is truncated to whole seconds for the heading.
                    temptime = New DateTime(VB.DateAndTime.Now.Year, VB.DateAndTime.Now.Month, VB.DateAndTime.Now.Day, VB.DateAndTime.Now.Hour, VB.DateAndTime.Now.Minute, VB.DateAndTime.Now.Second)

                    ' Encoding.ASCII writes every character above 127 as "?". Texts from
                    ' Get_threshold and Get_source go into the RTF unescaped, so they must not
                    ' contain \, { or }, which RTF reads as control characters.
                    myWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.ASCII)
                    myWriter.WriteLine("{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    myWriter.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    ' This is landscape A4 in twips (1440 per inch): 16840 twips is 297 mm and
                    ' 11907 is 210 mm. With 1797-twip side margins the text width is 16840 -
                    ' 3594 = 13246 twips, just over the last column edge of 13236.
                    myWriter.WriteLine("\landscape\paperw16840\paperh11907\margl1797\margr1797\margt1440\margb1440\gutter0")
                    myWriter.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\cf1\lang1033\b\f0\fs28 Fault Records\par")
                    ' In .NET format strings, "/" and ":" are replaced by the current
                    ' culture's date and time separators, so the output can differ between
                    ' machines. The same applies to the record dates below.
                    myWriter.WriteLine("\b0\fs20 " & temptime.ToString("dd/MM/yy HH:mm:ss") & "\par")

                    myWriter.WriteLine("\cf0\fs24\par")
                    myWriter.WriteLine("\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' This is the header for 11 columns, where each \cellx gives a column's
                    ' right edge in twips from the margin. The \par after "Active" puts
                    ' "Group" on a second line of the same cell.
                    myWriter.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx381\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx1782\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx3183\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx4960\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx6142\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx7324\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx8507\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9689\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx10871\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx12053\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx13236\pard\intbl\cf1\b\f1\fs20 No\cell Date\cell Time\cell Threshold\cell Source\cell Magnitude\cell Active\par")
                    ' The header's \row is followed at once by \trowd. The loop's rows
                    ' therefore begin with cell definitions only and must not emit their own
                    ' opening \trowd.
                    myWriter.WriteLine("\cf0 Group\cell\cf1 IL1\cell IL2\cell IL3\cell Io\cell\row\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    For I = 0 To 250
                        ' A day of 0 marks an empty slot. This read sits outside the inner
                        ' Try, so the arrays must already be allocated. If one is Nothing, the
                        ' error reaches the outer Catch after the header has already been
                        ' written.
                        If RCRD_Day(I) <> 0 Then
                            Try
                                ' RCRD_mSecond holds milliseconds within the minute.
                                ' Subtracting 499.5 before CInt turns its round-to-nearest
                                ' into a floor. For example, 12345 gives (12345 - 499.5) /
                                ' 1000 = 11.8455, which rounds to 12 s, and 999 gives 0.4995,
                                ' which rounds to 0 s. The quotient can never end in exactly
                                ' .5, so banker's rounding never comes into play.
                                x_sec = CInt((RCRD_mSecond(I) - 499.5) / 1000)
                                ' This is the remainder after the whole seconds, so 12345
                                ' leaves 345 ms. A stored value of 60000 or more yields 60
                                ' seconds, which New Date rejects. The record then falls into
                                ' the inner Catch and gets no row.
                                x_msec = RCRD_mSecond(I) - (x_sec * 1000)
                                ' The year is stored as an offset from 2000. Any field out of
                                ' range, such as month 0 or 30 February, throws here and the
                                ' slot is skipped without a message. The No column shows the
                                ' slot index, not a running count, so skipped slots leave gaps
                                ' in the numbering.
                                temptime = New Date(RCRD_Year(I) + 2000, RCRD_Month(I), RCRD_Day(I), RCRD_Hour(I), RCRD_Minute(I), x_sec, x_msec)
                                Dim time1 As String = temptime.ToString("dd/MM/yy")
                                Dim time2 As String = temptime.ToString("HH:mm:ss.fff")
                                Dim time3 As String = "" & Get_threshold(I) & " Trip"
                                ' Concatenating with "" turns a Nothing result into an empty
                                ' string, so the test below catches both cases.
                                Sourcestring = "" & VB.LTrim(Get_source(I))
                                If Sourcestring = "" Then Sourcestring = "--"
                                Dim time4 As String
                                ' Thresholds 0 to 4 store the magnitude in hundredths of an
                                ' ampere, so 1234 is passed on as 12.34. Threshold 5 stores
                                ' tenths of a percent, so 125 becomes 12.5. Higher thresholds
                                ' carry no magnitude.
                                If RCRD_Threshold(I) < 5 Then
                                    time4 = Display_Format(RCRD_value(I) / 100) & "A"
                                ElseIf RCRD_Threshold(I) = 5 Then
                                    time4 = Display_Format(RCRD_value(I) / 10) & "%"
                                Else
                                    time4 = "--"
                                End If
                                Dim time5 As String
                                ' RCRD_Set_Grp is zero-based, so 0 is shown as group 1.
                                ' Thresholds of 6 and above show no group.
                                If RCRD_Threshold(I) < 6 Then
                                    time5 = CStr(RCRD_Set_Grp(I) + 1)
                                Else
                                    time5 = "--"
                                End If
                                ' Phase and residual currents are also stored in hundredths of
                                ' an ampere, so 250 is passed on as 2.5.
                                Dim IL1time As String = Display_Format(RCRD_IL1_Value(I) / 100) & "A"
                                Dim IL2time As String = Display_Format(RCRD_IL2_Value(I) / 100) & "A"
                                Dim IL3time As String = Display_Format(RCRD_IL3_Value(I) / 100) & "A"
                                Dim Iotime As String = Display_Format(RCRD_I0_Value(I) / 100) & "A"
                                ' A row whose next slot is empty is written as the table's
                                ' last row. It gets bottom borders and ends with \pard...\par
                                ' instead of opening the next \trowd. Filled slots are
                                ' therefore expected to be contiguous from index 0, since an
                                ' empty slot in between closes the table early. At I = 250
                                ' this reads index 251, so the arrays need 252 elements;
                                ' otherwise the index error sends record 251 into the inner
                                ' Catch.
                                If RCRD_Day(I + 1) = 0 Then
                                    myWriter.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx381\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx1782\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx3183\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx4960\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx6142\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx7324\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx8507\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9689\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx10871\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx12053\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx13236\pard\intbl " & CStr(I + 1) & "\cell " & time1 & "\cell " & time2 & "\cell " & time3 & "\cell " & Sourcestring & "\cell " & time4 & "\cell " & time5 & "\cell " & IL1time & "\cell " & IL2time & "\cell\cf0 " & IL3time & "\cell\cf1 " & Iotime & "\cell\row\pard\cf0\f0\fs24\par")
                                Else
                                    ' Middle rows carry only left and right cell borders, so
                                    ' horizontal lines appear only at the header and below the
                                    ' last row. The \b0 ends the bold started in the header.
                                    ' \trowd resets the row definition, so every row repeats
                                    ' the full \cellx list. These right edges must match the
                                    ' header's, or the columns misalign.
                                    myWriter.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx381\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx1782\clbrdrr\brdrw1\brdrs\brdrcf1\cellx3183\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx4960\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx6142\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx7324\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx8507\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx9689\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx10871\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx12053\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx13236\pard\intbl\b0 " & CStr(I + 1) & "\cell " & time1 & "\cell " & time2 & "\cell " & time3 & "\cell " & Sourcestring & "\cell " & time4 & "\cell " & time5 & "\cell " & IL1time & "\cell " & IL2time & "\cell " & IL3time & "\cell " & Iotime & "\cell\row\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If
                            Catch ex1 As Exception
                            End Try
                        End If
                    Next I

                    myWriter.WriteLine("}")
                    myWriter.Close()
                    succeed = 1
                Else
                    myWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.ASCII)
                    temptime = New DateTime(VB.DateAndTime.Now.Year, VB.DateAndTime.Now.Month, VB.DateAndTime.Now.Day, VB.DateAndTime.Now.Hour, VB.DateAndTime.Now.Minute, VB.DateAndTime.Now.Second)
                    myWriter.WriteLine("Fault Records")
                    ' Writing the Date directly uses the current culture's general format,
                    ' unlike the explicit pattern in the alarm export.
                    myWriter.WriteLine(temptime)
                    myWriter.WriteLine("")
                    For I = 0 To 250
                        If RCRD_Day(I) <> 0 Then
                            Try
                                Dim timetext As String = I + 1 & ". "
                                x_sec = CInt((RCRD_mSecond(I) - 499.5) / 1000)
                                x_msec = RCRD_mSecond(I) - (x_sec * 1000)
                                temptime = New Date(RCRD_Year(I) + 2000, RCRD_Month(I), RCRD_Day(I), RCRD_Hour(I), RCRD_Minute(I), x_sec, x_msec)
                                timetext = timetext & temptime.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                timetext = timetext & "" & Get_threshold(I) & " Trip"
                                Sourcestring = "" & VB.LTrim(Get_source(I)) & ""
                                If Sourcestring = "" Then Sourcestring = "-"
                                timetext = timetext & ", Source: " & Sourcestring
                                If RCRD_Threshold(I) < 5 Then
                                    Sourcestring = Display_Format(RCRD_value(I) / 100) & "A"
                                ElseIf RCRD_Threshold(I) = 5 Then
                                    Sourcestring = Display_Format(RCRD_value(I) / 10) & "%"
                                Else
                                    Sourcestring = "-"
                                End If
                                timetext = timetext & ", Magnitude: " & Sourcestring
                                If RCRD_Threshold(I) < 6 Then
                                    Sourcestring = CStr(RCRD_Set_Grp(I) + 1)
                                Else
                                    Sourcestring = "-"
                                End If
                                timetext = timetext & ", Active Group: " & Sourcestring
                                timetext = timetext & ", IL1: " & Display_Format(RCRD_IL1_Value(I) / 100) & "A"
                                timetext = timetext & ", IL2: " & Display_Format(RCRD_IL2_Value(I) / 100) & "A"
                                timetext = timetext & ", IL3: " & Display_Format(RCRD_IL3_Value(I) / 100) & "A"
                                timetext = timetext & ", Io: " & Display_Format(RCRD_I0_Value(I) / 100) & "A"
                                myWriter.WriteLine(timetext)
                            Catch ex1 As Exception

                            End Try
                        End If
                    Next I
                    myWriter.Close()
                    succeed = 1
                End If
            Catch Ex As Exception
                ' myWriter is Nothing if opening the file failed, and the empty Catch absorbs
                ' the error that Close then raises. Whatever was written before the failure
                ' stays on disk.
                MsgBox("File cannot be saved!" & vbCr & Ex.Message, MsgBoxStyle.Exclamation)
                Try
                    myWriter.Close()
                Catch
                End Try
                succeed = 0
            End Try
        Else
            succeed = 2
        End If
        ' A value of 1 means written and 0 means failed, with the message already shown. A
        ' value of 2 means cancelled and sets no status.
        If succeed = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf succeed = 0 Then
            Show_Status1("Export Error", 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the alarm slots with a nonzero code in the same two formats as the fault export,
    ''' adding the trip, phase or R1 to R4 flags taken from RCRD_value.
    ''' </summary>
    Private Sub writeToFile_MK2200LStatus()
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim x_min, x_sec, x_msec, I, succeed As Integer

        With SaveFileDialog1
            .Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            .RestoreDirectory = True
            .Title = "Export Alarm Records"
            .ShowDialog()
        End With

        Dim myWriter As StreamWriter = Nothing
        Dim temptime As DateTime
        If SaveFileDialog1.FileName <> "" Then
            Try
                If VB.Right(SaveFileDialog1.FileName, 3) = "rtf" Then
                    temptime = New DateTime(VB.DateAndTime.Now.Year, VB.DateAndTime.Now.Month, VB.DateAndTime.Now.Day, VB.DateAndTime.Now.Hour, VB.DateAndTime.Now.Minute, VB.DateAndTime.Now.Second)
                    myWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.ASCII)
                    myWriter.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    myWriter.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    ' This is portrait A4 in twips, 11907 wide by 16840 high. The text width
                    ' is 11907 - 3594 = 8313 twips, so the table ending at 6521 fits.
                    myWriter.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    myWriter.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Alarm Records\par")
                    myWriter.WriteLine("\b0\fs20 " & temptime.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
                    myWriter.WriteLine("\cf0\fs24\par")
                    myWriter.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' The table has four columns with right edges at 567, 1843, 3261 and 6521
                    ' twips. Borders are 5 twips wide, except the 10-twip lines around the
                    ' Event column. The header ends with \trowd, which opens the first data
                    ' row.
                    myWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    For I = 0 To 250
                        ' Alarm slots count as empty when the code is 0, not when the day is 0
                        ' as in the fault export.
                        If RCRD_code(I) <> 0 Then
                            Try
                                Dim x_sec_temp As Integer = CInt((RCRD_mSecond(I) - 499.5) / 1000)
                                Dim x_msec_temp As Integer = RCRD_mSecond(I) - (x_sec_temp * 1000)
                                temptime = New Date(RCRD_Year(I) + 2000, RCRD_Month(I), RCRD_Day(I), RCRD_Hour(I), RCRD_Minute(I), x_sec_temp, x_msec_temp)
                                Dim time1 As String = temptime.ToString("dd/MM/yy")
                                Dim time2 As String = temptime.ToString("HH:mm:ss.fff")
                                Dim time3 As String = "" & RECORD_CODE(CInt(RCRD_code(I)))
                                Dim time6 As String = ""
                                ' Codes 21 and 22 flag a trip in bit 15 of RCRD_value. Because
                                ' Option Strict is Off, the And result converts to Boolean, so
                                ' any nonzero result counts as True.
                                If (RCRD_code(I) = 21 Or RCRD_code(I) = 22) Then
                                    If RCRD_value(I) And &H8000 Then
                                        time6 = time6 & " Trip"
                                    End If
                                ElseIf (RCRD_code(I) = 1 Or RCRD_code(I) = 2 Or RCRD_code(I) = 3 Or RCRD_code(I) = 4 Or RCRD_code(I) = 5 Or RCRD_code(I) = 6 Or RCRD_code(I) = 32) Then
                                    If (RCRD_value(I) And &H1) Then
                                        time6 = time6 & " L1"
                                    End If
                                    If (RCRD_value(I) And &H2) Then
                                        time6 = time6 & " L2"
                                    End If
                                    If (RCRD_value(I) And &H4) Then
                                        time6 = time6 & " L3"
                                    End If
                                ElseIf (RCRD_code(I) = 28 Or RCRD_code(I) = 29) Then
                                    If (RCRD_value(I) And &H1) Then
                                        time6 = time6 & " R1"
                                    End If
                                    If (RCRD_value(I) And &H2) Then
                                        time6 = time6 & " R2"
                                    End If
                                    If (RCRD_value(I) And &H4) Then
                                        time6 = time6 & " R3"
                                    End If
                                    If (RCRD_value(I) And &H8) Then
                                        time6 = time6 & " R4"
                                    End If
                                End If
                                ' The last-row rule works as in the fault table, but here the
                                ' next slot's code decides instead of its day. This also reads
                                ' index 251.
                                If RCRD_code(I + 1) = 0 Then
                                    myWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & CStr(I + 1) & "\cell " & time1 & "\cell " & time2 & "\cell " & time3 & time6 & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                                Else
                                    myWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & CStr(I + 1) & "\cell " & time1 & "\cell " & time2 & "\cell " & time3 & time6 & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If
                            Catch ex1 As Exception
                            End Try
                        End If
                    Next I

                    myWriter.WriteLine("}")
                    myWriter.Close()
                    succeed = 1
                Else
                    myWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.ASCII)
                    temptime = New DateTime(VB.DateAndTime.Now.Year, VB.DateAndTime.Now.Month, VB.DateAndTime.Now.Day, VB.DateAndTime.Now.Hour, VB.DateAndTime.Now.Minute, VB.DateAndTime.Now.Second)
                    myWriter.WriteLine("Alarm Records")
                    myWriter.WriteLine(temptime.ToString("dd/MM/yy HH:mm:ss"))
                    myWriter.WriteLine("")
                    For I = 0 To 250
                        If RCRD_code(I) <> 0 Then
                            Try
                                Dim timetext As String = I + 1 & ". "
                                x_sec = CInt((RCRD_mSecond(I) - 499.5) / 1000)
                                x_msec = RCRD_mSecond(I) - (x_sec * 1000)
                                temptime = New Date(RCRD_Year(I) + 2000, RCRD_Month(I), RCRD_Day(I), RCRD_Hour(I), RCRD_Minute(I), x_sec, x_msec)
                                timetext = timetext & temptime.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                timetext = timetext & "" & RECORD_CODE(CInt(RCRD_code(I)))
                                If (RCRD_code(I) = 21 Or RCRD_code(I) = 22) Then
                                    If RCRD_value(I) And &H8000 Then
                                        timetext = timetext & " Trip"
                                    End If
                                ElseIf (RCRD_code(I) = 1 Or RCRD_code(I) = 2 Or RCRD_code(I) = 3 Or RCRD_code(I) = 4 Or RCRD_code(I) = 5 Or RCRD_code(I) = 6 Or RCRD_code(I) = 32) Then
                                    If (RCRD_value(I) And &H1) Then
                                        timetext = timetext & " L1"
                                    End If
                                    If (RCRD_value(I) And &H2) Then
                                        timetext = timetext & " L2"
                                    End If
                                    If (RCRD_value(I) And &H4) Then
                                        timetext = timetext & " L3"
                                    End If
                                ElseIf (RCRD_code(I) = 28 Or RCRD_code(I) = 29) Then
                                    If (RCRD_value(I) And &H1) Then
                                        timetext = timetext & " R1"
                                    End If
                                    If (RCRD_value(I) And &H2) Then
                                        timetext = timetext & " R2"
                                    End If
                                    If (RCRD_value(I) And &H4) Then
                                        timetext = timetext & " R3"
                                    End If
                                    If (RCRD_value(I) And &H8) Then
                                        timetext = timetext & " R4"
                                    End If
                                End If
                                myWriter.WriteLine(timetext)
                            Catch ex1 As Exception

                            End Try
                        End If
                    Next I
                    myWriter.Close()
                    succeed = 1
                End If
            Catch Ex As Exception
                MsgBox("File cannot be saved!" & vbCr & Ex.Message, MsgBoxStyle.Exclamation)
                Try
                    myWriter.Close()
                Catch
                End Try
                succeed = 0
            End Try
        Else
            succeed = 2
        End If
        If succeed = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf succeed = 0 Then
            Show_Status1("Export Error", 1)
        End If
    End Sub
#End Region

End Class
