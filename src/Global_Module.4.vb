#Region "Imports"

Imports System.Math
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Threading.Thread
Imports System.Text.RegularExpressions
Imports Dorlaria.Common.Util
Imports System.Runtime.Serialization.Formatters.Binary

#End Region

Partial Module Global_Module

#Region "Public Variable"

#Region "System Configuration"
    'Physical
    'Clock
    'General
    'LCD
#End Region

#Region "Cold Load Pick-up"
    'CPU
    'Protection
#End Region

#Region "Protection G1"
    'Earth Fault
#End Region

#Region "Protection G2"
#End Region

#Region "Input"
    '1

#End Region

#Region "Output"
    '1

    '2
#End Region


#End Region

#Region "Save Parameter to Excel"

    ''' <summary>
    ''' Builds a two-column description/value table from the module settings in a fixed order and
    ''' hands it to sendToExcel. The only return value is 1.
    ''' </summary>
    Function saveToExcel_X20() As Integer
        Dim _saveFileDialog As New SaveFileDialog()
        ' The table is built and filled entirely within this call and is passed to sendToExcel
        ' only once every row has been added. Row order here is the order the settings appear in
        ' the sheet.
        Dim _Table As New DataTable

        ' Both columns are String, so every value, numbers included, reaches the spreadsheet as
        ' already-formatted text with its unit appended.
        With _Table
            .Columns.Clear()
            .Columns.Add("Description", GetType(String))
            .Columns.Add("Value", GetType(String))
        End With

        With _Table
            ' Removes any rows before filling, so the table starts empty and the two header rows
            ' below are the first data rows.
            .Clear()
            '=========================================================================================

            'Header
            '------------------------------------------------------------------------------------------
            .Rows.Add("Description", "Value")
            ' These are ordinary data rows, so the column names are repeated as the first row of
            ' values, followed by a row of dashes.
            .Rows.Add("-----------", "-----")

            'System Configuration
            '------------------------------------------------------------------------------------------
            If Freq = 0 Then
                ' Only 0 maps to 50; every non-zero code, not just 1, is reported as 60.
                .Rows.Add("Frequency", "50")
            Else
                .Rows.Add("Frequency", "60")
            End If

            ' Only 1 is reported as a window; every other value reads "Not Set".
            If TimeWindow = 1 Then
                .Rows.Add("TimeWindow", "1 minutes")
            Else
                .Rows.Add("TimeWindow", "Not Set")
            End If

            ' The CT primaries, unlike the hundredths-scaled fields below, are written unscaled,
            ' with only an ampere unit appended. A stored 400 reads "400 A".
            .Rows.Add("Line CT", LCTPri.ToString & " A")
            .Rows.Add("Earth/Ground", ECTPri.ToString & " A")

            If SynTime = 1 Then
                .Rows.Add("Synchronize with PC Time", "Yes")
            Else
                .Rows.Add("Synchronize with PC Time", "No")
            End If

            ' Each two-way setting in this block tests only for zero. Zero gives the first wording
            ' and any other value gives the second, so out-of-range codes still produce a row.
            If DateFormat = 0 Then
                .Rows.Add("Date Format", "DD/MM/YYYY")
            Else
                .Rows.Add("Date Format", "MM/DD/YYYY")
            End If

            If TimeFormat = 0 Then
                .Rows.Add("TimeFormat", "12-Hour")
            Else
                .Rows.Add("TimeFormat", "24-Hour")
            End If

            If ChangeGrp = 0 Then
                .Rows.Add("Change Group", "Menu")
            Else
                .Rows.Add("Change Group", "Input")
            End If

            If SettingGrp = 0 Then
                .Rows.Add("Setting Group", "1")
            Else
                .Rows.Add("Setting Group", "2")
            End If

            ' LCDOnTime is written as stored, in whole minutes, with no scaling.
            .Rows.Add("LCD on time", LCDOnTime.ToString & " min")

            ' Values 0 and 1 are named; anything above 1 is reported as High.
            If LCDBrightness = 0 Then
                .Rows.Add("LCD Brightness", "Low")
            ElseIf LCDBrightness = 1 Then
                .Rows.Add("LCD Brightness", "Medium")
            Else
                .Rows.Add("LCD Brightness", "High")
            End If

            If RstScroll = 0 Then
                .Rows.Add("Reset Key Scroll", "No")
            Else
                .Rows.Add("Reset Key Scroll", "Yes")
            End If

            '---------------------------------------------------------------------------------------------
            '
            '
            'Cold Load Pick-up
            '---------------------------------------------------------------------------------------------
            .Rows.Add("CPU Level", CLPULevel.ToString & " %")
            ' Durations, thresholds and multipliers are stored in hundredths. VB's "/" divides as
            ' Double, so a stored 250 becomes 2.5 and is then formatted with TwoDecimal.
            .Rows.Add("CPU Duration", ((CLPUDelay / 100).ToString(TwoDecimal) & " sec"))


            ' Mask 8 is bit 3 (Io>) and mask 16 is bit 4 (Io>>), as the CLPUElement declaration
            ' notes. Ip1Blk and both output link words use the same two bit positions.
            If (CLPUElement And 8) <> 0 Then
                .Rows.Add("tIo>", "Yes")
            Else
                .Rows.Add("tIo>", "No")
            End If

            If (CLPUElement And 16) <> 0 Then
                .Rows.Add("tIo>>", "Yes")
            Else
                .Rows.Add("tIo>>", "No")
            End If

            ' An empty description/value pair acts as a visual separator between sections in the
            ' sheet.
            .Rows.Add(String.Empty, String.Empty)
            '---------------------------------------------------------------------------------------------

            'Protection Group 1
            '---------------------------------------------------------------------------------------------
            .Rows.Add("Protection Group 1", String.Empty)
            'EF
            If EFLowYesNo_G1 = 0 Then
                ' The disabled branch always writes six rows. The enabled branch writes four for
                ' definite time and five for IDMT, or four if the curve code is unknown. The
                ' number of rows after this point therefore depends on the settings, and rows
                ' cannot be located by fixed position.
                .Rows.Add("Earth Fault Io>", "No")
                .Rows.Add("Io> Threshold", "None")
                .Rows.Add("Io> Delay Type", "None")
                .Rows.Add("Io> IDMT Curve", "None")
                .Rows.Add("ktIo>", "None")
                .Rows.Add("tIo>", "None")
            Else
                .Rows.Add("Earth Fault Io>", "Yes")
                ' Threshold is in hundredths of nominal current; a stored 120 is shown as 1.2 x
                ' ln.
                .Rows.Add("Io> Threshold", (EFLowThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
                ' Definite time reports only the fixed delay. IDMT reports the curve and the time
                ' multiplier instead, and EFLowDly is not shown.
                If EFLowDlyType_G1 = 0 Then
                    .Rows.Add("Io> Delay Type", "Definite Time")
                    ' A stored delay of 5 is written as 0.05 sec, and 3000 as 30.00 sec.
                    .Rows.Add("tIo>", ((EFLowDly_G1 / 100).ToString(TwoDecimal) & " sec"))
                Else
                    .Rows.Add("Io> Delay Type", "IDMT")
                    ' Curve codes run from 0 to 4. Any other code writes no curve row, but the
                    ' multiplier row still follows.
                    If EFLowIDMTCurve_G1 = 0 Then
                        .Rows.Add("Io> IDMT Curve", "Normal Inverse")
                    ElseIf EFLowIDMTCurve_G1 = 1 Then
                        .Rows.Add("Io> IDMT Curve", "Very Inverse")
                    ElseIf EFLowIDMTCurve_G1 = 2 Then
                        .Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                    ElseIf EFLowIDMTCurve_G1 = 3 Then
                        .Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                    ElseIf EFLowIDMTCurve_G1 = 4 Then
                        .Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                    End If
                    ' The time multiplier has no unit; a stored 10 is written as 0.10.
                    .Rows.Add("ktIo>", (EFLowTms_G1 / 100).ToString(TwoDecimal))
                End If
            End If

            ' The high-set element writes three rows in either branch, so its row count does not
            ' vary. Its label differs from the low-set one only by the extra ">" and the text as
            ' written.
            If EFHighYesNo_G1 = 0 Then
                .Rows.Add("Earth Fault Io>> ", "No")
                .Rows.Add("Io>> Threshold", "None")
                .Rows.Add("tIo>>", "None")
            Else
                .Rows.Add("Earth Fault Io>> ", "Yes")
                ' A stored 800 becomes 8.00 x ln; the delay below uses the same hundredths scale.
                .Rows.Add("Io>> Threshold", (EFHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
                .Rows.Add("tIo>>", ((EFHighDly_G1 / 100).ToString(TwoDecimal) & " sec"))
            End If
            '---------------------------------------------------------------------------------------------

            'Protection Group 2
            '---------------------------------------------------------------------------------------------
            .Rows.Add("Protection Group 2", String.Empty)
            'EF
            If EFLowYesNo_G2 = 0 Then
                ' Group 2 writes the same labels as Group 1. In the sheet, the two groups are told
                ' apart only by the "Protection Group" heading row above each.
                .Rows.Add("Earth Fault Io>", "No")
                .Rows.Add("Io> Threshold", "None")
                .Rows.Add("Io> Delay Type", "None")
                .Rows.Add("Io> IDMT Curve", "None")
                .Rows.Add("ktIo>", "None")
                .Rows.Add("tIo>", "None")
            Else
                .Rows.Add("Earth Fault Io>", "Yes")
                ' The _G2 fields are read here, and the scaling and branching match Group 1
                ' exactly. Any change to one group's rows has to be made to the other as well, or
                ' the sheets will diverge.
                .Rows.Add("Io> Threshold", (EFLowThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
                If EFLowDlyType_G2 = 0 Then
                    .Rows.Add("Io> Delay Type", "Definite Time")
                    .Rows.Add("tIo>", ((EFLowDly_G2 / 100).ToString(TwoDecimal) & " sec"))
                Else
                    .Rows.Add("Io> Delay Type", "IDMT")
                    If EFLowIDMTCurve_G2 = 0 Then
                        .Rows.Add("Io> IDMT Curve", "Normal Inverse")
                    ElseIf EFLowIDMTCurve_G2 = 1 Then
                        .Rows.Add("Io> IDMT Curve", "Very Inverse")
                    ElseIf EFLowIDMTCurve_G2 = 2 Then
                        .Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                    ElseIf EFLowIDMTCurve_G2 = 3 Then
                        .Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                    ElseIf EFLowIDMTCurve_G2 = 4 Then
                        .Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                    End If
                    .Rows.Add("ktIo>", (EFLowTms_G2 / 100).ToString(TwoDecimal))
                End If
            End If

            If EFHighYesNo_G2 = 0 Then
                .Rows.Add("Earth Fault Io>> ", "No")
                .Rows.Add("Io>> Threshold", "None")
                .Rows.Add("tIo>>", "None")
            Else
                .Rows.Add("Earth Fault Io>> ", "Yes")
                ' A stored 150 becomes 1.50 x ln; a stored 0 delay is written as 0.00 sec.
                .Rows.Add("Io>> Threshold", (EFHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
                .Rows.Add("tIo>>", ((EFHighDly_G2 / 100).ToString(TwoDecimal) & " sec"))
            End If
            '---------------------------------------------------------------------------------------------
            .Rows.Add(String.Empty, String.Empty)

            'Input
            '---------------------------------------------------------------------------------------------
            .Rows.Add("Input", String.Empty)

            'Input1
            If (Ip1Func And 127) = 0 Then
                ' The low seven bits (mask 127) hold the function code, 0 to 8, and bit 7 (mask
                ' 128) holds the polarity tested below. For example, Ip1Func = 131 gives 131 And
                ' 127 = 3, which is Reset, and 131 And 128 = 128, which is Active High. Codes 9 to
                ' 127 match no branch and write no function row.
                .Rows.Add("Input Function 1", "None")
            ElseIf (Ip1Func And 127) = 1 Then
                .Rows.Add("Input Function 1", "Aux 1")
                ' Aux and TCS timers are also in hundredths, but no unit is appended to them.
                .Rows.Add("Aux Timer 1", (Ip1AuxTimer / 100).ToString(TwoDecimal))
            ElseIf (Ip1Func And 127) = 2 Then
                .Rows.Add("Input Function 1", "Aux 2")
                ' Aux 1 and Aux 2 both read the same Ip1AuxTimer field, and only the row label
                ' changes with the function code.
                .Rows.Add("Aux Timer 2", (Ip1AuxTimer / 100).ToString(TwoDecimal))
            ElseIf (Ip1Func And 127) = 3 Then
                '---------------------------------------------------------------------------------------------
                .Rows.Add("Input Function 1", "Reset")
                ' Bit 0 resets trip/alarm and bit 1 resets the thermal state; the two are
                ' independent and may both be set.
                If (Ip1Rst And 1) <> 0 Then
                    .Rows.Add("Reset Trip / Alarm", "Yes")
                Else
                    .Rows.Add("Reset Trip / Alarm", "No")
                End If

                If (Ip1Rst And 2) <> 0 Then
                    ' The label text is written exactly as it appears here.
                    .Rows.Add("Reset Termal %", "Yes")
                Else
                    .Rows.Add("Reset Termal %", "No")
                End If
                '---------------------------------------------------------------------------------------------
            ElseIf (Ip1Func And 127) = 4 Then
                .Rows.Add("Input Function 1", "Blocking")
                ' Blocking reuses the element bit positions from CLPUElement: 8 for Io> and 16 for
                ' Io>>. Both rows are always written when the function is Blocking.
                If (Ip1Blk And 8) <> 0 Then
                    .Rows.Add("Block Io>", "Yes")
                Else
                    .Rows.Add("Block Io>", "No")
                End If

                If (Ip1Blk And 16) <> 0 Then
                    .Rows.Add("Block Io>>", "Yes")
                Else
                    .Rows.Add("Block Io>>", "No")
                End If
            ElseIf (Ip1Func And 127) = 5 Then
                .Rows.Add("Input Function 1", "TCS")
                ' The TCS delay is scaled by 100, so a stored 50 is written as 0.50.
                .Rows.Add("TCS Delay", (Ip1TCSDly / 100).ToString(TwoDecimal))
            ElseIf (Ip1Func And 127) = 6 Then
                ' The codes from here to 8 carry no extra parameter, so each writes only its
                ' function row.
                .Rows.Add("Input Function 1", "Selected Group")
            ElseIf (Ip1Func And 127) = 7 Then
                .Rows.Add("Input Function 1", "Cold Load Pick-up")
            ElseIf (Ip1Func And 127) = 8 Then
                .Rows.Add("Input Function 1", "Synchronize Clock")
            End If

            ' The polarity row is written for every code, including 0 (None) and codes that
            ' produced no function row, because it sits outside the code branches.
            If (Ip1Func And 128) <> 0 Then
                .Rows.Add("Function Type", "Active High")
            Else
                .Rows.Add("Function Type", "Active Low")
            End If

            '--------

            .Rows.Add(String.Empty, String.Empty)

            'Output
            '---------------------------------------------------------------------------------------------
            .Rows.Add("Output", String.Empty)

            'Output1
            '-------
            .Rows.Add("Function 1", "Trip")

            ' Output 1 link bits: 8 Io>, 16 Io>>, 64 Aux1, 1024 Remote. Output 2 uses 256 for
            ' Remote at its Trip function, so the masks are not interchangeable between outputs.
            If (Op1Link And 8) <> 0 Then
                .Rows.Add("Io>", "Yes")
            Else
                .Rows.Add("Io>", "No")
            End If

            If (Op1Link And 16) <> 0 Then
                .Rows.Add("Io>>", "Yes")
            Else
                .Rows.Add("Io>>", "No")
            End If

            If (Op1Link And 64) <> 0 Then
                .Rows.Add("Aux1", "Yes")
            Else
                .Rows.Add("Aux1", "No")
            End If

            ' Each link row tests one bit independently, so any combination of the four bits may
            ' be reported Yes. For example, Op1Link = 1048 is 1024 + 16 + 8, giving Io>, Io>> and
            ' Remote Yes and Aux1 No.
            If (Op1Link And 1024) <> 0 Then
                .Rows.Add("Remote", "Yes")
            Else
                .Rows.Add("Remote", "No")
            End If

            ' Only zero reads Manual; any non-zero value reads Auto.
            If Op1Rst = 0 Then
                .Rows.Add("Reset", "Manual")
            Else
                .Rows.Add("Reset", "Auto")
            End If

            ' IRFYesNo is an Integer rather than UInt32; only zero reads as No, so negative values
            ' read as Yes.
            If IRFYesNo = 0 Then
                ' The IRF row is listed under Output 1 and is written whatever the link bits are.
                .Rows.Add("IRF", "No")
            Else
                .Rows.Add("IRF", "Yes")
            End If

            'Output2
            '-------
            If Op2Func = 0 Then
                ' Op2Func codes run from 0 to 3. Any other code writes no function row and no link
                ' rows, but the Reset row below is still written.
                .Rows.Add("Function 2", "None")
            ElseIf Op2Func = 1 Then
                .Rows.Add("Function 2", "Start")
                ' In Start mode the Aux and TCS links are alarm bits: 64 Aux 1, 128 Aux 2, 512
                ' TCS.
                If (Op2Link And 8) <> 0 Then
                    ' Start mode writes five link rows, while Trip mode writes four. The first two
                    ' (Io>, Io>>) use the same masks in both modes.
                    .Rows.Add("Io>", "Yes")
                Else
                    .Rows.Add("Io>", "No")
                End If

                If (Op2Link And 16) <> 0 Then
                    .Rows.Add("Io>>", "Yes")
                Else
                    .Rows.Add("Io>>", "No")
                End If

                If (Op2Link And 64) <> 0 Then
                    .Rows.Add("Aux 1 (Alarm)", "Yes")
                Else
                    .Rows.Add("Aux 1 (Alarm)", "No")
                End If

                If (Op2Link And 128) <> 0 Then
                    .Rows.Add("Aux 2 (Alarm)", "Yes")
                Else
                    .Rows.Add("Aux 2 (Alarm)", "No")
                End If

                If (Op2Link And 512) <> 0 Then
                    .Rows.Add("TCS (Alarm)", "Yes")
                Else
                    .Rows.Add("TCS (Alarm)", "No")
                End If
            ElseIf Op2Func = 2 Then
                .Rows.Add("Function 2", "Trip")

                ' Trip mode reads Op2Link with masks 8, 16, 64 and 256. Bits 128 and 512, which
                ' Start mode reports, are not examined here, so they do not appear in the sheet
                ' while Op2Func is 2.
                If (Op2Link And 8) <> 0 Then
                    .Rows.Add("Io>", "Yes")
                Else
                    .Rows.Add("Io>", "No")
                End If

                If (Op2Link And 16) <> 0 Then
                    .Rows.Add("Io>>", "Yes")
                Else
                    .Rows.Add("Io>>", "No")
                End If

                If (Op2Link And 64) <> 0 Then
                    .Rows.Add("Aux 1", "Yes")
                Else
                    .Rows.Add("Aux 1", "No")
                End If

                If (Op2Link And 256) <> 0 Then
                    .Rows.Add("Remote", "Yes")
                Else
                    .Rows.Add("Remote", "No")
                End If
            ElseIf Op2Func = 3 Then
                .Rows.Add("Function 2", "CBFP")
                ' A stored delay of 20 is written as 0.20 sec.
                .Rows.Add("Delay", (Op2CBFP_Dly / 100).ToString(TwoDecimal) & " sec")
                ' Only the value 1 counts as including Aux; any other value reads No.
                If Op2CBFP_InclAux = 1 Then
                    .Rows.Add("Include Aux", "Yes")
                Else
                    .Rows.Add("Include Aux", "No")
                End If
            End If

            ' The Reset row sits outside the Op2Func branches, so it is written even when Function
            ' 2 is None. Zero reads Manual and any other value reads Auto.
            If Op2Rst = 0 Then
                .Rows.Add("Reset", "Manual")
            Else
                .Rows.Add("Reset", "Auto")
            End If
            ' The table is complete at this point; rows added after this call would not reach the
            ' spreadsheet.
            sendToExcel(_Table, False)

            ' The return sits inside the With block after sendToExcel, so it is reached only after
            ' that call has returned.
            Return 1
        End With

    End Function

#End Region

End Module
