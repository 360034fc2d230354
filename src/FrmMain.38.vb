Partial Public Class FrmMain
   Inherits Form

   ''' <summary>
   ''' Exports the records in slots 0 to 250 to a file the user picks. A name ending in "rtf" gives
   ''' an RTF table and any other name gives plain text. Shows "Export OK" or "Export Error", or no
   ''' status when no file name was chosen.
   ''' </summary>
   Private Sub writeToFile_X30Status()
      Dim fileDialog As New SaveFileDialog()

      ' Set options for dialog box.
      fileDialog.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
      fileDialog.RestoreDirectory = True
      fileDialog.Title = "Export Alarm Records"

      ' Call ShowDialog.
      fileDialog.ShowDialog()

      ' The dialog result is not read. A cancelled dialog leaves FileName empty, and the check
      ' below treats that as cancel.
      Dim objWriter As IO.StreamWriter
      Dim i, _result, sc_code As Integer
      Dim date_str, time_str, code_str, value_str As String
      Dim tempDate As Date

      ' Test result.
      If fileDialog.FileName <> "" Then
         ' A failure to open or write the file lands in the outer Catch, which shows the message
         ' and sets _result to 0.
         Try
            ' write to file
            If Strings.Right(fileDialog.FileName, 3) = "rtf" Then
               ' generate header
               tempDate = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
               ' With ASCII encoding, any non-ASCII character in the text is written as "?".
               objWriter = My.Computer.FileSystem.OpenTextFileWriter(fileDialog.FileName, False, System.Text.Encoding.ASCII)
               ' Font 0 is Arial for the title and font 1 is Times New Roman. Colour 1 is black
               ' and is used for borders and text.
               objWriter.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
               objWriter.WriteLine("{\colortbl ;\red0\green0\blue0;}")
               ' A4 page (11907 x 16840 twips) with 1.25 inch side margins and 1 inch top and
               ' bottom margins.
               objWriter.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
               objWriter.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Alarm Records\par")
               ' Export time to whole seconds. "/" and ":" in the format are replaced by the
               ' current culture's separators.
               objWriter.WriteLine("\b0\fs20 " & tempDate.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
               objWriter.WriteLine("\cf0\fs24\par")
               ' Row definition for the header row. Every table row needs its own \trowd before
               ' its cell definitions.
               objWriter.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
               ' Header row. Cell right edges at 567, 1843, 3261 and 6521 twips give the No, Date,
               ' Time and Event columns widths of 567, 1276, 1418 and 3260 twips. The 10-twip
               ' borders set the Event column apart. The trailing \trowd opens the first data row.
               objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")

               ' Fixed scan of slots 0 to 250. The row number written is slot + 1, so numbering
               ' follows slot positions even across empty slots.
               For i = 0 To 250
                  If RCRD_code(i) <> 0 Then
                     ' A record that throws here, for example through an out-of-range date field,
                     ' is left out without any message, and the export still reports OK.
                     Try
                        ' Conversion to Integer rounds, so subtracting 499.5 makes it act as a
                        ' floor. For 12345: 11.8455 rounds to 12 s, leaving 345 ms. Inputs 0 to
                        ' 59999 give 0 to 59 s and 0 to 999 ms.
                        sc_code = (RCRD_mSecond(i) - 499.5) / 1000
                        ' The Date constructor throws for any field out of range, such as month 0
                        ' or second 60, and the record is then dropped by the inner Catch.
                        tempDate = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), sc_code, RCRD_mSecond(i) - (sc_code * 1000))
                        date_str = tempDate.ToString("dd/MM/yy")
                        time_str = tempDate.ToString("HH:mm:ss.fff")
                        code_str = RECORD_CODE(RCRD_code(i))
                        value_str = ""
                        ' cek khusus untuk event di atas
                        If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                           ' For codes 21 and 22, bit 15 of the value adds "Trip".
                           If (RCRD_value(i) And &H8000) <> 0 Then
                              value_str = value_str & " Trip"
                           End If
                        ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                           ' For these codes, bits 0 to 2 add phases L1, L2 and L3. Several can be
                           ' set, and they are appended in that order.
                           If (RCRD_value(i) And &H1) <> 0 Then
                              value_str = value_str & " L1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              value_str = value_str & " L2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              value_str = value_str & " L3"
                           End If
                        ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                           ' For codes 28 and 29, bits 0 to 3 add R1 to R4 in order. All other
                           ' codes get no flags.
                           If (RCRD_value(i) And &H1) <> 0 Then
                              value_str = value_str & " R1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              value_str = value_str & " R2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              value_str = value_str & " R3"
                           End If
                           If (RCRD_value(i) And &H8) <> 0 Then
                              value_str = value_str & " R4"
                           End If
                        End If
                        ' A zero code in the next slot makes this the last row: it gets bottom
                        ' borders and closes the table with \pard ... \par. When slot 250 holds a
                        ' record, RCRD_code must reach index 251, otherwise the lookup throws and
                        ' the inner Catch drops the row.
                        If RCRD_code(i + 1) = 0 Then
                           objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & date_str & "\cell " & time_str & "\cell " & code_str & value_str & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                        Else
                           ' Middle row with no bottom border. The trailing \trowd opens the next
                           ' row.
                           objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & date_str & "\cell " & time_str & "\cell " & code_str & value_str & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                        End If
                     Catch ex As Exception

                     End Try
                  End If
               Next
               ' Closes the group opened by "{\rtf1".
               objWriter.WriteLine("}")
               objWriter.Close()
               _result = 1
            Else
               ' generate plain text 
               objWriter = My.Computer.FileSystem.OpenTextFileWriter(fileDialog.FileName, False, System.Text.Encoding.ASCII)
               tempDate = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
               objWriter.WriteLine("Alarm Records")
               objWriter.WriteLine(tempDate.ToString("dd/MM/yy HH:mm:ss"))
               objWriter.WriteLine("")
               For i = 0 To 250
                  If RCRD_code(i) <> 0 Then
                     Try
                        ' date_str builds the whole line, such as "3. 05/06/21 14:07:12.345, "
                        ' followed by the event text and flags.
                        date_str = (i + 1) & ". "
                        ' Same floor-by-rounding split of milliseconds as in the RTF branch.
                        sc_code = (RCRD_mSecond(i) - 499.5) / 1000
                        tempDate = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), sc_code, RCRD_mSecond(i) - (sc_code * 1000))
                        date_str = date_str & tempDate.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                        date_str = date_str & RECORD_CODE(RCRD_code(i))
                        ' cek khusus untuk event di atas
                        If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                           If (RCRD_value(i) And &H8000) <> 0 Then
                              date_str = date_str & " Trip"
                           End If
                        ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                           If (RCRD_value(i) And &H1) <> 0 Then
                              date_str = date_str & " L1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              date_str = date_str & " L2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              date_str = date_str & " L3"
                           End If
                        ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                           If (RCRD_value(i) And &H1) <> 0 Then
                              date_str = date_str & " R1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              date_str = date_str & " R2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              date_str = date_str & " R3"
                           End If
                           If (RCRD_value(i) And &H8) <> 0 Then
                              date_str = date_str & " R4"
                           End If
                        End If
                        objWriter.WriteLine(date_str)
                     Catch ex As Exception
                     End Try
                  End If
               Next
               objWriter.Close()
               _result = 1
            End If
         Catch ex As Exception
            MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
            ' objWriter is Nothing when opening failed, and this Try swallows the error from
            ' closing it.
            Try
               objWriter.Close()
            Catch
            End Try
            _result = 0
         End Try
      Else
         ' 2 means no file name was chosen, so no status is shown.
         _result = 2  ' Break
      End If
      If _result = 1 Then
         Show_Status1("Export OK", 0)
      ElseIf _result = 0 Then
         Show_Status1("Export Error", 1)
      End If
   End Sub

   ''' <summary>
   ''' Same export as writeToFile_X30Status, line for line, so a change to one belongs in both.
   ''' </summary>
   Private Sub writeToFile_X10Status()
      Dim fileDialog As New SaveFileDialog()

      ' Set options for dialog box.
      fileDialog.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
      fileDialog.RestoreDirectory = True
      fileDialog.Title = "Export Alarm Records"

      ' Call ShowDialog.
      fileDialog.ShowDialog()

      Dim objWriter As IO.StreamWriter
      Dim i, _result, sc_code As Integer
      Dim date_str, time_str, code_str, value_str As String
      Dim tempDate As Date

      ' Test result.
      If fileDialog.FileName <> "" Then
         Try
            ' write to file
            If Strings.Right(fileDialog.FileName, 3) = "rtf" Then
               ' generate header
               tempDate = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
               objWriter = My.Computer.FileSystem.OpenTextFileWriter(fileDialog.FileName, False, System.Text.Encoding.ASCII)
               objWriter.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
               objWriter.WriteLine("{\colortbl ;\red0\green0\blue0;}")
               objWriter.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
               objWriter.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Alarm Records\par")
               objWriter.WriteLine("\b0\fs20 " & tempDate.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
               objWriter.WriteLine("\cf0\fs24\par")
               objWriter.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
               objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")

               For i = 0 To 250
                  If RCRD_code(i) <> 0 Then
                     Try
                        ' Rounding acts as a floor here: 12345 gives 12 s and 345 ms.
                        sc_code = (RCRD_mSecond(i) - 499.5) / 1000
                        tempDate = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), sc_code, RCRD_mSecond(i) - (sc_code * 1000))
                        date_str = tempDate.ToString("dd/MM/yy")
                        time_str = tempDate.ToString("HH:mm:ss.fff")
                        code_str = ALARM_RECORD_CODE_X10(RCRD_code(i))
                        value_str = ""
                        ' cek khusus untuk event di atas
                        If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                           If (RCRD_value(i) And &H8000) <> 0 Then
                              value_str = value_str & " Trip"
                           End If
                        ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                           If (RCRD_value(i) And &H1) <> 0 Then
                              value_str = value_str & " L1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              value_str = value_str & " L2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              value_str = value_str & " L3"
                           End If
                        ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                           If (RCRD_value(i) And &H1) <> 0 Then
                              value_str = value_str & " R1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              value_str = value_str & " R2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              value_str = value_str & " R3"
                           End If
                           If (RCRD_value(i) And &H8) <> 0 Then
                              value_str = value_str & " R4"
                           End If
                        End If
                        ' A zero code in the next slot closes the table. RCRD_code must reach
                        ' index 251 when slot 250 holds a record.
                        If RCRD_code(i + 1) = 0 Then
                           objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & date_str & "\cell " & time_str & "\cell " & code_str & value_str & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                        Else
                           objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & date_str & "\cell " & time_str & "\cell " & code_str & value_str & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                        End If
                     Catch ex As Exception
                     End Try
                  End If
               Next
               objWriter.WriteLine("}")
               objWriter.Close()
               _result = 1
            Else
               ' generate plain text 
               objWriter = My.Computer.FileSystem.OpenTextFileWriter(fileDialog.FileName, False, System.Text.Encoding.ASCII)
               tempDate = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
               objWriter.WriteLine("Alarm Records")
               objWriter.WriteLine(tempDate.ToString("dd/MM/yy HH:mm:ss"))
               objWriter.WriteLine("")
               For i = 0 To 250
                  If RCRD_code(i) <> 0 Then
                     Try
                        date_str = (i + 1) & ". "
                        ' Same floor-by-rounding split of milliseconds as in the RTF branch.
                        sc_code = (RCRD_mSecond(i) - 499.5) / 1000
                        tempDate = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), sc_code, RCRD_mSecond(i) - (sc_code * 1000))
                        date_str = date_str & tempDate.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                        date_str = date_str & ALARM_RECORD_CODE_X10(RCRD_code(i))
                        ' cek khusus untuk event di atas
                        If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                           If (RCRD_value(i) And &H8000) <> 0 Then
                              date_str = date_str & " Trip"
                           End If
                        ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                           If (RCRD_value(i) And &H1) <> 0 Then
                              date_str = date_str & " L1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              date_str = date_str & " L2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              date_str = date_str & " L3"
                           End If
                        ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then
                           If (RCRD_value(i) And &H1) <> 0 Then
                              date_str = date_str & " R1"
                           End If
                           If (RCRD_value(i) And &H2) <> 0 Then
                              date_str = date_str & " R2"
                           End If
                           If (RCRD_value(i) And &H4) <> 0 Then
                              date_str = date_str & " R3"
                           End If
                           If (RCRD_value(i) And &H8) <> 0 Then
                              date_str = date_str & " R4"
                           End If
                        End If
                        objWriter.WriteLine(date_str)
                     Catch ex As Exception
                     End Try
                  End If
               Next
               objWriter.Close()
               _result = 1
            End If
         Catch ex As Exception
            MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
            Try
               ' objWriter is Nothing when opening failed, and this Try swallows the error from
               ' closing it.
               objWriter.Close()
            Catch

            End Try
            _result = 0
         End Try
      Else
         _result = 2  ' Break
      End If
      If _result = 1 Then
         Show_Status1("Export OK", 0)
      ElseIf _result = 0 Then
         Show_Status1("Export Error", 1)
      End If
   End Sub

End Class
