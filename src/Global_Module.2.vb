' Computes 16-bit checksums over the module-level setting values, exports data to Excel or to a
' chosen file, and saves the X10 setting set as a text file. Each checksum adds a fixed list of
' settings into a 32-bit total, then keeps the one's complement of its low 16 bits. save_file_X10
' writes the same X10 settings that calculate_checksum_X10 sums, one per line, and puts that
' checksum on the last line. calculate_checksum covers a wider list of settings, including demand,
' protection groups, inputs and outputs.
Imports System.Runtime.InteropServices
Imports System.IO

Partial Module Global_Module

    '-- Demand --

    '-- Cold Load Pick Up --

    '-- I Low Group 1 --

    '-- I High Group 1 --

    '-- Ix High Group 1 --

    '-- EF Low Group 1--

    '-- EF High Group 1

    '-- Thermal Group 1 --

    '-- I Low Group 2 --

    '-- I High Group 2 --

    '-- Ix High Group 2 --

    '-- EF Low Group 2 --

    '-- EF High Group 2

    '-- Thermal Group 2 --

    '-- Inputs --

    '-- Outputs --

    '-- X10 --

    Public Function calculate_checksum_X10() As UShort
        ' The total is a 32-bit unsigned value, so a sum of many settings can pass 65535 and still
        ' keep its carries until the final mask cuts it to 16 bits.
        Dim checksum As UInt32 = 0

        ' The settings that go into this sum are the same ones save_file_X10 writes, in the same
        ' order. A setting added to the file but not to this sum would not be covered by the
        ' stored checksum.
        checksum = checksum + Freq
        checksum = checksum + Current

        checksum = checksum + SynTime
        checksum = checksum + DateFormat
        checksum = checksum + TimeFormat
        checksum = checksum + ChangeGrp
        checksum = checksum + SettingGrp
        checksum = checksum + LCDOnTime
        checksum = checksum + LCDBrightness
        checksum = checksum + RstScroll

        ' Each of the four leakage blocks adds seven values. The blocks are group 1 parts 1 and 2,
        ' then group 2 parts 1 and 2.
        checksum = checksum + LeakageYesNo_G1_P1
        checksum = checksum + InTripReset_G1_P1
        checksum = checksum + Sensitivity_G1_P1
        checksum = checksum + TimeDelay_G1_P1
        checksum = checksum + Alarm_G1_P1
        checksum = checksum + AlarmReset_G1_P1
        checksum = checksum + AlarmThreshold_G1_P1

        checksum = checksum + LeakageYesNo_G1_P2
        checksum = checksum + InTripReset_G1_P2
        checksum = checksum + Sensitivity_G1_P2
        checksum = checksum + TimeDelay_G1_P2
        checksum = checksum + Alarm_G1_P2
        checksum = checksum + AlarmReset_G1_P2
        checksum = checksum + AlarmThreshold_G1_P2

        checksum = checksum + LeakageYesNo_G2_P1
        checksum = checksum + InTripReset_G2_P1
        checksum = checksum + Sensitivity_G2_P1
        checksum = checksum + TimeDelay_G2_P1
        checksum = checksum + Alarm_G2_P1
        checksum = checksum + AlarmReset_G2_P1
        checksum = checksum + AlarmThreshold_G2_P1

        checksum = checksum + LeakageYesNo_G2_P2
        checksum = checksum + InTripReset_G2_P2
        checksum = checksum + Sensitivity_G2_P2
        checksum = checksum + TimeDelay_G2_P2
        checksum = checksum + Alarm_G2_P2
        checksum = checksum + AlarmReset_G2_P2
        checksum = checksum + AlarmThreshold_G2_P2

        checksum = checksum + Ip1Func
        checksum = checksum + Ip1Rst
        checksum = checksum + Ip1AuxTimer

        checksum = checksum + RelayFunc1
        checksum = checksum + RelayTripElement1

        checksum = checksum + RelayFunc2
        checksum = checksum + RelayTripStatus2
        checksum = checksum + RelayAlarmStatus2

        ' Inverts every bit and keeps only the low 16. For example, a total of 0x12345 becomes
        ' 0xFFFEDCBA after Not, and 0xDCBA after the mask. A total of zero gives 0xFFFF. The mask
        ' makes the value fit the UShort return type.
        checksum = (Not checksum) And &HFFFF
        Return checksum
    End Function

    ''' <summary>
    ''' Builds the same kind of checksum as calculate_checksum_X10, but over a different set of
    ''' settings. This set has TimeWindow and CT primaries and leaves out Current. Because addition
    ''' ignores order, only which settings are included changes the result.
    ''' </summary>
    Public Function calculate_checksum() As UShort
        Dim checksum As UInt32 = 0

        checksum = checksum + Freq
        checksum = checksum + TimeWindow
        checksum = checksum + LCTPri
        checksum = checksum + ECTPri

        checksum = checksum + SynTime
        checksum = checksum + DateFormat
        checksum = checksum + TimeFormat
        checksum = checksum + ChangeGrp
        checksum = checksum + SettingGrp
        checksum = checksum + LCDOnTime
        checksum = checksum + LCDBrightness
        checksum = checksum + RstScroll

        ' Demand and cold load pick up values come first. Then the six blocks for each of the two
        ' setting groups follow, in the same element order for group 1 and group 2.
        checksum = checksum + DmdYesNo
        checksum = checksum + IdmdThreshold
        checksum = checksum + tIdmdDly
        checksum = checksum + CLPULevel
        checksum = checksum + CLPUDelay
        checksum = checksum + CLPUElement

        checksum = checksum + ILowYesNo_G1
        checksum = checksum + ILowThreshold_G1
        checksum = checksum + ILowDlyType_G1
        checksum = checksum + ILowIDMTCurve_G1
        checksum = checksum + ILowTms_G1
        checksum = checksum + ILowDly_G1

        checksum = checksum + IHighYesNo_G1
        checksum = checksum + IHighThreshold_G1
        checksum = checksum + IHighDly_G1

        checksum = checksum + IxHighYesNo_G1
        checksum = checksum + IxHighSample_G1
        checksum = checksum + IxHighThreshold_G1
        checksum = checksum + IxHighDly_G1

        checksum = checksum + EFLowYesNo_G1
        checksum = checksum + EFLowThreshold_G1
        checksum = checksum + EFLowDlyType_G1
        checksum = checksum + EFLowIDMTCurve_G1
        checksum = checksum + EFLowTms_G1
        checksum = checksum + EFLowDly_G1

        checksum = checksum + EFHighYesNo_G1
        checksum = checksum + EFHighThreshold_G1
        checksum = checksum + EFHighDly_G1

        checksum = checksum + ThmlYesNo_G1
        checksum = checksum + ThmlThreshold_G1
        checksum = checksum + Thml_T_G1
        checksum = checksum + Thml_k_G1
        checksum = checksum + Thml_Trip_G1
        checksum = checksum + Thml_Alrm_G1

        checksum = checksum + ILowYesNo_G2
        checksum = checksum + ILowThreshold_G2
        checksum = checksum + ILowDlyType_G2
        checksum = checksum + ILowIDMTCurve_G2
        checksum = checksum + ILowTms_G2
        checksum = checksum + ILowDly_G2

        checksum = checksum + IHighYesNo_G2
        checksum = checksum + IHighThreshold_G2
        checksum = checksum + IHighDly_G2

        checksum = checksum + IxHighYesNo_G2
        checksum = checksum + IxHighSample_G2
        checksum = checksum + IxHighThreshold_G2
        checksum = checksum + IxHighDly_G2

        checksum = checksum + EFLowYesNo_G2
        checksum = checksum + EFLowThreshold_G2
        checksum = checksum + EFLowDlyType_G2
        checksum = checksum + EFLowIDMTCurve_G2
        checksum = checksum + EFLowTms_G2
        checksum = checksum + EFLowDly_G2

        checksum = checksum + EFHighYesNo_G2
        checksum = checksum + EFHighThreshold_G2
        checksum = checksum + EFHighDly_G2

        checksum = checksum + ThmlYesNo_G2
        checksum = checksum + ThmlThreshold_G2
        checksum = checksum + Thml_T_G2
        checksum = checksum + Thml_k_G2
        checksum = checksum + Thml_Trip_G2
        checksum = checksum + Thml_Alrm_G2

        ' Both inputs add five values each. Op1 adds only reset and link, after IRFYesNo. Op2 to
        ' Op4 each add five values, including a CBFP delay and its auxiliary flag.
        checksum = checksum + Ip1Func
        checksum = checksum + Ip1AuxTimer
        checksum = checksum + Ip1TCSDly
        checksum = checksum + Ip1Rst
        checksum = checksum + Ip1Blk

        checksum = checksum + Ip2Func
        checksum = checksum + Ip2AuxTimer
        checksum = checksum + Ip2TCSDly
        checksum = checksum + Ip2Rst
        checksum = checksum + Ip2Blk

        checksum = checksum + IRFYesNo
        checksum = checksum + Op1Rst
        checksum = checksum + Op1Link

        checksum = checksum + Op2Func
        checksum = checksum + Op2Rst
        checksum = checksum + Op2Link
        checksum = checksum + Op2CBFP_Dly
        checksum = checksum + Op2CBFP_InclAux

        checksum = checksum + Op3Func
        checksum = checksum + Op3Rst
        checksum = checksum + Op3Link
        checksum = checksum + Op3CBFP_Dly
        checksum = checksum + Op3CBFP_InclAux

        checksum = checksum + Op4Func
        checksum = checksum + Op4Rst
        checksum = checksum + Op4Link
        checksum = checksum + Op4CBFP_Dly
        checksum = checksum + Op4CBFP_InclAux

        ' Same complement-and-mask step as in calculate_checksum_X10, so a total of 0x12345 again
        ' yields 0xDCBA.
        checksum = (Not checksum) And &HFFFF
        Return checksum
    End Function

    ''' <summary>
    ''' Exports obj either straight to a running Excel or, when Excel is absent, to a file the user
    ''' picks. fGrid chooses the grid export methods over the general ones on both paths.
    ''' </summary>
    Public Sub sendToExcel(ByVal obj As Object, ByVal fGrid As Boolean)
        Dim excel As New Dorlaria.Common.Util.ExcelExporter
        Dim res As DialogResult
        Dim fileName As String
        Dim testKey As Microsoft.Win32.RegistryKey = Nothing
        Dim sfdlg As SaveFileDialog = New SaveFileDialog()

        ' An Excel install is detected only by the presence of the Excel.Application\CurVer key
        ' under HKEY_CLASSES_ROOT, opened read-only. Its value is never read.
        testKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Excel.Application\CurVer", False)
        If testKey Is Nothing Then
            ' Without Excel, nothing is exported unless the user answers Yes here and then
            ' confirms a file name.
            If MessageBox.Show("No Microsoft Excel installed on your computer. Do you want to save it to a file?", _
                    "Write registry", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then

                ' Excel formats are offered first and preselected by FilterIndex 1. The CSV and
                ' all-files options depend on the exporter to handle whatever extension is chosen.
                sfdlg.Filter = "Excel Files|*.xls;*.xlsx|CSV Files|*.csv|All Files|*.*"
                sfdlg.FilterIndex = 1
                res = sfdlg.ShowDialog()

                If res = Windows.Forms.DialogResult.OK Then
                    fileName = sfdlg.FileName
                    ' The same fGrid switch as the Excel path picks the file variant of the grid
                    ' or general export.
                    If fGrid Then
                        excel.ExportGridToFile(obj, fileName)
                    Else
                        excel.ExportToFileOnly(obj, fileName)
                    End If
                End If
            End If
        Else
            ' When Excel is present, the export goes straight to Excel and no file dialog is
            ' shown.
            If fGrid Then
                excel.ExportGridToExcel(obj)
            Else
                excel.ExportToExcel(obj)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 when the file is fully written, 0 when writing fails (after showing the error),
    ''' and 2 when no file name was chosen.
    ''' </summary>
    Public Function save_file_X10() As Integer
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.Filter = "Setting Files (*.dat)|*.dat"
        saveFileDialog1.RestoreDirectory = True
        saveFileDialog1.Title = "Save Setting File"

        ' The dialog result is not checked. Cancellation is detected instead by the file name
        ' staying empty on this new dialog.
        saveFileDialog1.ShowDialog()

        If saveFileDialog1.FileName <> "" Then
            Dim objWriter As System.IO.StreamWriter = Nothing
            Try
                ' Passing False as the append flag replaces any existing file instead of adding to
                ' it.
                objWriter = My.Computer.FileSystem.OpenTextFileWriter(saveFileDialog1.FileName, False)
                ' The two header lines come before the values. A reader of this format has to skip
                ' them before it reaches Freq.
                objWriter.WriteLine("X-Series V1.0 Setting File")
                objWriter.WriteLine("Please do not modify this file!")
                ' Each setting is written as its text form on its own line. The line order fixes
                ' each value's position in the file, so a reader must use the same order.
                objWriter.WriteLine(Freq)
                objWriter.WriteLine(Current)

                objWriter.WriteLine(SynTime)
                objWriter.WriteLine(DateFormat)
                objWriter.WriteLine(TimeFormat)
                objWriter.WriteLine(ChangeGrp)
                objWriter.WriteLine(SettingGrp)
                objWriter.WriteLine(LCDOnTime)
                objWriter.WriteLine(LCDBrightness)
                objWriter.WriteLine(RstScroll)

                objWriter.WriteLine(LeakageYesNo_G1_P1)
                objWriter.WriteLine(InTripReset_G1_P1)
                objWriter.WriteLine(Sensitivity_G1_P1)
                objWriter.WriteLine(TimeDelay_G1_P1)
                objWriter.WriteLine(Alarm_G1_P1)
                objWriter.WriteLine(AlarmReset_G1_P1)
                objWriter.WriteLine(AlarmThreshold_G1_P1)

                objWriter.WriteLine(LeakageYesNo_G1_P2)
                objWriter.WriteLine(InTripReset_G1_P2)
                objWriter.WriteLine(Sensitivity_G1_P2)
                objWriter.WriteLine(TimeDelay_G1_P2)
                objWriter.WriteLine(Alarm_G1_P2)
                objWriter.WriteLine(AlarmReset_G1_P2)
                objWriter.WriteLine(AlarmThreshold_G1_P2)

                objWriter.WriteLine(LeakageYesNo_G2_P1)
                objWriter.WriteLine(InTripReset_G2_P1)
                objWriter.WriteLine(Sensitivity_G2_P1)
                objWriter.WriteLine(TimeDelay_G2_P1)
                objWriter.WriteLine(Alarm_G2_P1)
                objWriter.WriteLine(AlarmReset_G2_P1)
                objWriter.WriteLine(AlarmThreshold_G2_P1)
                objWriter.WriteLine(LeakageYesNo_G2_P2)
                objWriter.WriteLine(InTripReset_G2_P2)
                objWriter.WriteLine(Sensitivity_G2_P2)
                objWriter.WriteLine(TimeDelay_G2_P2)
                objWriter.WriteLine(Alarm_G2_P2)
                objWriter.WriteLine(AlarmReset_G2_P2)
                objWriter.WriteLine(AlarmThreshold_G2_P2)

                objWriter.WriteLine(Ip1Func)
                objWriter.WriteLine(Ip1Rst)
                objWriter.WriteLine(Ip1AuxTimer)

                objWriter.WriteLine(RelayFunc1)
                objWriter.WriteLine(RelayTripElement1)

                objWriter.WriteLine(RelayFunc2)
                objWriter.WriteLine(RelayTripStatus2)
                objWriter.WriteLine(RelayAlarmStatus2)

                ' The checksum is the last line. It is computed from the current module values
                ' when the file is written, and those values are the ones written above.
                objWriter.WriteLine(calculate_checksum_X10)

                ' The writer is closed before 1 is returned, so the data is flushed before success
                ' is reported.
                objWriter.Close()
                save_file_X10 = 1
            Catch Exp As Exception
                'General exception
                If objWriter IsNot Nothing Then
                    ' Closing is tried again on failure, and any error from that close is
                    ' swallowed so that the original exception message is the one shown.
                    Try
                        objWriter.Close()
                    Catch
                    End Try
                End If
                ' Chr(13) puts the exception message on a new line under the fixed text.
                MsgBox("File cannot be saved!" + Chr(13) + Exp.Message, MsgBoxStyle.Exclamation)
                save_file_X10 = 0
            End Try
        Else
            ' An empty file name means the dialog was dismissed without a choice, so no file is
            ' touched.
            save_file_X10 = 2
        End If
    End Function

End Module
