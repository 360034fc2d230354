' Exports the stored event records and fault records to a file the user chooses, either as an RTF
' table or as plain text lines. Both export methods follow the same path. A save dialog supplies
' the name, a name ending in "rtf" selects the RTF writer, and any other name selects plain text.
' Each method scans slots 0 to 250 of the per-record arrays (RCRD_code, RCRD_Year and the rest),
' rebuilds each record's timestamp as a Date, and writes one row or line per occupied slot. Each
' ends by reporting the outcome through Show_Status1, and nothing is reported when no file name
' was chosen.
Imports System.Windows
Imports System.Windows.Forms.VisualStyles
Imports System.IO


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region "Declarations"
    Private IL1 As UInt32
    Private IL2 As UInt32
    Private IL3 As UInt32
#End Region

    ''' <summary>
    ''' Writes one row per slot whose event code is non-zero, numbered by slot index plus one, with
    ''' the RECORD_CODE text followed by Show_RCRD_value. status ends as 1 after a completed write,
    ''' 0 after an exception while opening or writing the file, and 2 when no file name was chosen.
    ''' </summary>
    Private Sub writeToFile_EventRecords()
        ' export event record to file

        Dim savefile As New SaveFileDialog()
        savefile.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        savefile.RestoreDirectory = True
        savefile.Title = "Export Event Records"
        ' The dialog result is not checked; a cancel leaves FileName empty on this new dialog, and
        ' the test below turns that into status 2.
        savefile.ShowDialog()

        Dim sw As StreamWriter
        Dim status As Integer
        If savefile.FileName <> "" Then
            Try
                ' Only a name whose last three characters are "rtf" takes the RTF branch; .txt
                ' files and names picked under All Files go to the plain-text branch, whatever
                ' their extension.
                If Microsoft.VisualBasic.Right(savefile.FileName, 3) = "rtf" Then

                    Dim stime As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

                    ' Append is False, so an existing file is overwritten; ASCII encoding replaces
                    ' any non-ASCII character in the record text with "?".
                    sw = My.Computer.FileSystem.OpenTextFileWriter(savefile.FileName, False, System.Text.Encoding.ASCII)
                    ' RTF preamble: font 0 is Arial, font 1 is Times New Roman, and colour table
                    ' entry 1 (\cf1) is black, used below for text and cell borders.
                    sw.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    sw.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    ' Page size and margins are given in twips; width less than height gives a
                    ' portrait page.
                    sw.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    sw.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Event Records\par")
                    sw.WriteLine("\b0\fs20 " & stime.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
                    sw.WriteLine("\cf0\fs24\par")
                    sw.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' Header row of four fully bordered cells with right edges at 567, 1843, 3261
                    ' and 6521 twips; the line ends by opening the next row's \trowd, so each data
                    ' row only supplies its cell definitions and text.
                    sw.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")

                    ' Empty slots (code 0) are skipped rather than ending the scan.
                    For x As Integer = 0 To 250
                        If RCRD_code(x) <> 0 Then
                            Try
                                ' Assigning the Double to an Integer rounds it, and the 499.5
                                ' offset makes the result the whole seconds rounded down: mSecond
                                ' 12345 gives 11.8455, rounded to 12 s, leaving 345 ms; 11999
                                ' gives 11.4995, rounded to 11 s, leaving 999 ms.
                                Dim ssecond As Integer = (RCRD_mSecond(x) - 499.5) / 1000
                                ' Stored years are offsets from 2000; an invalid month, day or
                                ' time throws here, and the empty catch below drops only this
                                ' record.
                                Dim time As New Date(RCRD_Year(x) + 2000, RCRD_Month(x), RCRD_Day(x), RCRD_Hour(x), RCRD_Minute(x), ssecond, RCRD_mSecond(x) - ssecond * 1000)

                                Dim t1 As String = time.ToString("dd/MM/yy")
                                Dim t2 As String = time.ToString("HH:mm:ss.fff")
                                Dim eventcode As String = RECORD_CODE(RCRD_code(x))
                                ' The RTF export passes 1 as the second argument of
                                ' Show_RCRD_value, while the text export passes 0.
                                Dim Value As String = Show_RCRD_value(x, 1)

                                ' The next slot decides the row style: if its code is 0, this row
                                ' gets bottom borders and closes the table with \pard...\par;
                                ' otherwise it gets side borders only and opens the next row with
                                ' \trowd.
                                If RCRD_code(x + 1) = 0 Then
                                    sw.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & x + 1 & "\cell " & t1 & "\cell " & t2 & "\cell " & eventcode & Value & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                                Else

                                    sw.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & x + 1 & "\cell " & t1 & "\cell " & t2 & "\cell " & eventcode & Value & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")

                                End If

                            Catch ex As Exception

                            End Try
                        End If
                    Next
                    ' Closes the group opened by {\rtf1 in the preamble.
                    sw.WriteLine("}")
                    sw.Close()
                    status = 1
                Else

                    ' This text export writes UTF-16 (Encoding.Unicode), unlike the ASCII used for
                    ' the RTF file and for the fault text export.
                    sw = My.Computer.FileSystem.OpenTextFileWriter(savefile.FileName, False, System.Text.Encoding.Unicode)

                    Dim stime As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    sw.WriteLine("Event Records")
                    sw.WriteLine(stime.ToString("dd/MM/yy HH:mm:ss"))
                    sw.WriteLine("")

                    For x As Integer = 0 To 250
                        If RCRD_code(x) <> 0 Then
                            Try
                                ' Each line reads "n. dd/MM/yy HH:mm:ss.fff, " followed by the
                                ' event text and value, where n is the slot index plus one.
                                Dim a As String = CStr(x + 1) & ". "

                                Dim ssecond As Integer = (RCRD_mSecond(x) - 499.5) / 1000
                                Dim time As New Date(RCRD_Year(x) + 2000, RCRD_Month(x), RCRD_Day(x), RCRD_Hour(x), RCRD_Minute(x), ssecond, RCRD_mSecond(x) - ssecond * 1000)

                                a = a & time.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                a = a & RECORD_CODE(RCRD_code(x))
                                a = a & Show_RCRD_value(x, 0)
                                sw.WriteLine(a)
                            Catch ex As Exception

                            End Try
                        End If
                    Next

                    sw.Close()
                    status = 1
                End If
            Catch ex As Exception
                ' Reached only when opening, writing or closing the file fails; a failure on one
                ' record is swallowed inside the loop and never gets here.
                MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    ' If OpenTextFileWriter itself threw, sw was never assigned and Close throws
                    ' as well; the empty Catch absorbs that.
                    sw.Close()
                Catch

                End Try
                status = 0
            End Try
        Else
            status = 2
        End If
        ' Status 2 (no file chosen) passes both tests, so no status message is shown.
        If status = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf status = 0 Then
            Show_Status1("Export Error", 1)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as writeToFile_EventRecords, but a slot counts as occupied when its RCRD_Day is
    ''' non-zero. Each row carries Get_Group, Get_Freq with "Hz", Get_Curr, and RCRD_Sensitivity and
    ''' RCRD_TripCurr with "mA".
    ''' </summary>
    Private Sub writeToFile_FaultRecords_X10()
        ' export fault record to file
        ' x10 format


        Dim savefile As New SaveFileDialog()
        savefile.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        savefile.RestoreDirectory = True
        savefile.Title = "Export Event Records"
        savefile.ShowDialog()

        Dim sw As StreamWriter
        Dim status As Integer
        If savefile.FileName <> "" Then
            Try
                If Microsoft.VisualBasic.Right(savefile.FileName, 3) = "rtf" Then

                    Dim stime As New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

                    sw = My.Computer.FileSystem.OpenTextFileWriter(savefile.FileName, False, System.Text.Encoding.ASCII)
                    sw.WriteLine("{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    sw.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    ' Width and height are swapped relative to the event export and \landscape is
                    ' set, giving a landscape page for the wider table.
                    sw.WriteLine("\landscape\paperw16840\paperh11907\margl1797\margr1797\margt1440\margb1440\gutter0")
                    sw.WriteLine("{\*\generator MKTools;}\viewkind4\uc1\pard\cf1\lang1033\b\f0\fs28 Fault Records\par")

                    sw.WriteLine("\b0\fs20 " & stime.ToString("dd/MM/yy HH:mm:ss") & "\par")
                    sw.WriteLine("\cf0\fs24\par")

                    sw.WriteLine("\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' Defines eleven bordered cells with right edges from 381 to 13236 twips. The
                    ' seventh cell gets two paragraphs, "Active" here and "Group" on the next line
                    ' (in colour 0), and IL1, IL2, IL3 and Io fill the last four cells.
                    sw.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx381\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx1782\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx3183\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx4960\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx6142\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx7324\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx8507\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9689\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx10871\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx12053\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx13236\pard\intbl\cf1\b\f1\fs20 No\cell Date\cell Time\cell Threshold\cell Source\cell Magnitude\cell Active\par")

                    sw.WriteLine("\cf0 Group\cell\cf1 IL1\cell IL2\cell IL3\cell Io\cell\row\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")

                    For x As Integer = 0 To 250
                        ' Occupancy is tested on RCRD_Day, not on an event code; the last-row test
                        ' below checks RCRD_Day(x + 1) the same way.
                        If RCRD_Day(x) <> 0 Then

                            Try

                                ' Same rounding as the event export: mSecond 30700 gives 30.2005,
                                ' rounded to 30 s, leaving 700 ms.
                                Dim ssecond As Integer = (RCRD_mSecond(x) - 499.5) / 1000
                                Dim time As New Date(RCRD_Year(x) + 2000, RCRD_Month(x), RCRD_Day(x), RCRD_Hour(x), RCRD_Minute(x), ssecond, RCRD_mSecond(x) - ssecond * 1000)

                                Dim t1 As String = time.ToString("dd/MM/yy")
                                Dim t2 As String = time.ToString("HH:mm:ss.fff")

                                ' The group, frequency and current texts each get a leading space
                                ' before being placed in their cells.
                                Dim t3 As String = " " & Get_Group(x)
                                Dim t4 As String = " " & Get_Freq(x) & "Hz"
                                Dim t5 As String = " " & Get_Curr(x)
                                Dim t6 As String = CStr(RCRD_Sensitivity(x)) & "mA"
                                Dim t7 As String = CStr(RCRD_TripCurr(x)) & "mA"

                                ' A zero day in the next slot marks this as the final row: bottom
                                ' borders are added and the table is closed; otherwise the next
                                ' row is opened with \trowd.
                                If RCRD_Day(x + 1) = 0 Then
                                    sw.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx381\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx1782\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx3183\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx4960\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx6142\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx7324\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx8507\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9689\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx10871\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx12053\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx13236\pard\intbl " & x + 1 & "\cell " & t1 & "\cell " & t2 & "\cell " & t3 & "\cell " & t4 & "\cell " & t5 & "\cell " & t6 & "\cell " & t7 & "\cell\row\pard\cf0\f0\fs24\par")
                                Else
                                    sw.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx381\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx1782\clbrdrr\brdrw1\brdrs\brdrcf1\cellx3183\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx4960\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx6142\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx7324\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx8507\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx9689\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx10871\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx12053\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx13236\pard\intbl\b0 " & x + 1 & "\cell " & t1 & "\cell " & t2 & "\cell " & t3 & "\cell " & t4 & "\cell " & t5 & "\cell " & t6 & "\cell " & t7 & "\cell\row\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    Next

                    sw.WriteLine("}")
                    sw.Close()
                    status = 1
                Else
                    ' Unlike the event text export, this plain-text file is written in ASCII.
                    sw = My.Computer.FileSystem.OpenTextFileWriter(savefile.FileName, False, System.Text.Encoding.ASCII)


                    Dim stime As New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    sw.WriteLine("Fault Records")
                    ' Writing the Date directly uses the current culture's default format, not the
                    ' dd/MM/yy HH:mm:ss pattern used in the RTF stamp.
                    sw.WriteLine(stime)
                    sw.WriteLine("")

                    For x As Integer = 0 To 250
                        If RCRD_Day(x) <> 0 Then

                            Try
                                Dim a As String = CStr(x + 1) & ". "

                                Dim ssecond As Integer = (RCRD_mSecond(x) - 499.5) / 1000
                                Dim time As New Date(RCRD_Year(x) + 2000, RCRD_Month(x), RCRD_Day(x), RCRD_Hour(x), RCRD_Minute(x), ssecond, RCRD_mSecond(x) - ssecond * 1000)

                                a = a & time.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                ' Fields are appended in the RTF column order: time, group,
                                ' frequency, current, then sensitivity and trip current in mA.
                                a = a & " " & Get_Group(x)
                                a = a & " " & Get_Freq(x) & "Hz"
                                a = a & " " & Get_Curr(x)
                                a = a & ", " & CStr(RCRD_Sensitivity(x)) & "mA"
                                a = a & ", " & CStr(RCRD_TripCurr(x)) & "mA"
                                sw.WriteLine(a)
                            Catch ex As Exception

                            End Try
                        End If
                    Next

                    sw.Close()
                    status = 1
                End If
            Catch ex As Exception
                ' Any failure to open, write or close the file lands here; per-record failures are
                ' already swallowed inside the loop.
                MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    ' sw is unassigned if opening the file threw, so this Close may throw too, and
                    ' the empty Catch absorbs that.
                    sw.Close()
                Catch

                End Try
                status = 0
            End Try
        Else
            status = 2
        End If
        ' As in the event export, status 2 shows no message.
        If status = 1 Then
            Show_Status1("Export OK", 0)
        ElseIf status = 0 Then
            Show_Status1("Export Error", 1)
        End If
    End Sub

End Class
