' Builds a two-column Description/Value table of the X30 settings held in shared variables and
' passes it to sendToExcel. A single function walks the settings in a fixed order: general
' options, cold-load pick-up elements, demand alarm, protection groups 1 and 2, input 1, then
' outputs 1 and 2. Each stored code becomes display text: flags become Yes/No, enumerations become
' names, and values kept in hundredths are divided by 100. The function only reads the shared
' variables, so they must already hold the values to export before it is called.
Imports System.Data.SqlClient
Imports System.IO
Imports Dorlaria.Common.Util
Imports GaldeVan.frmMain

Partial Module Global_Module
    'X30
    Public Function saveToExcel_X30() As Integer
        Dim sfdlg As New SaveFileDialog
        Dim bsb As StreamWriter
        Dim dt As New DataTable

        ' Rows are added in display order, so the order of the Add calls below is the order of
        ' lines in the exported sheet. The row count is not fixed, because disabled elements and
        ' alternative branches add different numbers of rows.
        dt.Columns.Clear()
        dt.Columns.Add("Description", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        dt.Clear()
        ' The heading and the dash underline are plain data rows, so sendToExcel receives them as
        ' the first two rows of the table and not only as column names.
        dt.Rows.Add("Description", "Value")
        dt.Rows.Add("-----------", "-----")
        'general
        If Freq = 0 Then
            dt.Rows.Add("Frequency", "50")
        Else
            dt.Rows.Add("Frequency", "60")
        End If
        ' Only the value 1 is recognised. Zero or any other code prints Not Set.
        If TimeWindow = 1 Then
            dt.Rows.Add("TimeWindow", "1 minutes")
        Else
            dt.Rows.Add("TimeWindow", "Not Set")
        End If
        ' The CT primaries are printed as stored with A appended, unlike the many fields below
        ' that are kept in hundredths and divided by 100.
        dt.Rows.Add("Line CT", LCTPri.ToString & " A")
        dt.Rows.Add("Earth/Ground", ECTPri.ToString & " A")
        If SynTime = 1 Then
            dt.Rows.Add("Synchronize with PC Time", "Yes")
        Else
            dt.Rows.Add("Synchronize with PC Time", "No")
        End If
        ' Each of these two-way settings treats 0 as the first choice and any non-zero value as
        ' the second. An out-of-range code never raises an error here; it is simply shown as the
        ' second option.
        If DateFormat = 0 Then
            dt.Rows.Add("Date Format", "DD/MM/YYYY")
        Else
            dt.Rows.Add("Date Format", "MM/DD/YYYY")
        End If
        If TimeFormat = 0 Then
            dt.Rows.Add("TimeFormat", "12-Hour")
        Else
            dt.Rows.Add("TimeFormat", "24-Hour")
        End If
        If ChangeGrp = 0 Then
            dt.Rows.Add("Change Group", "Menu")
        Else
            dt.Rows.Add("Change Group", "Input")
        End If
        If SettingGrp = 0 Then
            dt.Rows.Add("Setting Group", "1")
        Else
            dt.Rows.Add("Setting Group", "2")
        End If

        ' The LCD on time is printed as stored, with min appended and no scaling.
        dt.Rows.Add("LCD on time", LCDOnTime.ToString & " min")
        ' This is a three-way choice: 0 is Low, 1 is Medium, and anything else, including
        ' out-of-range codes, is shown as High.
        If LCDBrightness = 0 Then
            dt.Rows.Add("LCD Brightness", "Low")
        ElseIf LCDBrightness = 1 Then
            dt.Rows.Add("LCD Brightness", "Medium")
        Else
            dt.Rows.Add("LCD Brightness", "High")
        End If
        If RstScroll = 0 Then
            dt.Rows.Add("Reset Key Scroll", "No")
        Else
            dt.Rows.Add("Reset Key Scroll", "Yes")
        End If
        ' The level is printed as stored. The duration is held in hundredths of a second, so a
        ' stored 250 becomes 2.5 and is then formatted with TwoDecimal as seconds.
        dt.Rows.Add("CPU Level", CLPULevel.ToString & " %")
        dt.Rows.Add("CPU Duration", (CLPUDelay / 100).ToString(TwoDecimal) & " sec")

        ' CLPUElement is a bit mask with one bit per element, &H1 through &H20. And on integers
        ' yields an integer, and a non-zero result is taken as True, so each bit is tested on its
        ' own. For example, a mask of &H9 marks tI> and tIo> Yes and the other four No.
        If CLPUElement And &H1 Then
            dt.Rows.Add("tI>", "Yes")
        Else
            dt.Rows.Add("tI>", "No")
        End If
        If CLPUElement And &H2 Then
            dt.Rows.Add("tI>>", "Yes")
        Else
            dt.Rows.Add("tI>>", "No")
        End If
        If CLPUElement And &H4 Then
            dt.Rows.Add("tI>>>", "Yes")
        Else
            dt.Rows.Add("tI>>>", "No")
        End If
        If CLPUElement And &H8 Then
            dt.Rows.Add("tIo>", "Yes")
        Else
            dt.Rows.Add("tIo>", "No")
        End If
        If CLPUElement And &H10 Then
            dt.Rows.Add("tIo>>", "Yes")
        Else
            dt.Rows.Add("tIo>>", "No")
        End If
        If CLPUElement And &H20 Then
            dt.Rows.Add("Thermal overload", "Yes")
        Else
            dt.Rows.Add("Thermal overload", "No")
        End If
        ' When the demand alarm is off, its threshold and delay rows are still written as None, so
        ' this section has three rows either way.
        If DmdYesNo = 0 Then
            dt.Rows.Add("Demand Alarm", "No")
            dt.Rows.Add("Demand Threshold", "None")
            dt.Rows.Add("Demand Delay", "None")
        Else
            dt.Rows.Add("Demand Alarm", "Yes")
            ' Threshold and delay are stored in hundredths, so a stored 120 becomes 1.2 times
            ' nominal and a stored 500 becomes 5 seconds.
            dt.Rows.Add("Demand Threshold", (IdmdThreshold / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("Demand Delay", (tIdmdDly / 100).ToString(TwoDecimal) & " sec")
        End If

        'GROUP 1
        dt.Rows.Add(String.Empty, String.Empty)
        ' Each element in this group first writes an enabled flag row. A disabled element fills
        ' every possible row with None, but an enabled one writes only the rows for the branch it
        ' takes.
        dt.Rows.Add("Protection Group 1", String.Empty)
        If ILowYesNo_G1 = 0 Then
            dt.Rows.Add("Phase Overcurrent I>", "No")
            dt.Rows.Add("I> Threshold", "None")
            dt.Rows.Add("I> Delay Type", "None")
            dt.Rows.Add("I> IDMT Curve", "None")
            dt.Rows.Add("ktI>", "None")
            dt.Rows.Add("tI>", "None")
        Else
            dt.Rows.Add("Phase Overcurrent I>", "Yes")
            dt.Rows.Add("I> Threshold", (ILowThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            ' Delay type 0 is definite time and writes only the tI> delay. Any other value is IDMT
            ' and writes the curve and ktI> rows instead, so tI> is absent in the IDMT case.
            If ILowDlyType_G1 = 0 Then
                dt.Rows.Add("I> Delay Type", "Definite Time")
                dt.Rows.Add("tI>", (ILowDly_G1 / 100).ToString(TwoDecimal) & " sec")
            Else
                dt.Rows.Add("I> Delay Type", "IDMT")
                ' Curve codes 0 to 4 are named. A code above 4 adds no curve row at all, though
                ' ktI> is still written after it.
                If ILowIDMTCurve_G1 = 0 Then
                    dt.Rows.Add("I> IDMT Curve", "Normal Inverse")
                ElseIf ILowIDMTCurve_G1 = 1 Then
                    dt.Rows.Add("I> IDMT Curve", "Very Inverse")
                ElseIf ILowIDMTCurve_G1 = 2 Then
                    dt.Rows.Add("I> IDMT Curve", "Extremely Inverse")
                ElseIf ILowIDMTCurve_G1 = 3 Then
                    dt.Rows.Add("I> IDMT Curve", "Long-Time Inverse")
                ElseIf ILowIDMTCurve_G1 = 4 Then
                    dt.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                ' The time multiplier is stored in hundredths and shown without a unit, so a
                ' stored 10 becomes 0.1.
                dt.Rows.Add("ktI>", (ILowTms_G1 / 100).ToString(TwoDecimal))
            End If
        End If

        ' I>> has no delay-type choice. When enabled, it always writes a threshold and a definite
        ' delay, both divided by 100.
        If IHighYesNo_G1 = 0 Then
            dt.Rows.Add("Phase Overcurrent I>>", "No")
            dt.Rows.Add("I>> Threshold", "None")
            dt.Rows.Add("tI>>", "None")
        Else
            dt.Rows.Add("Phase Overcurrent I>>", "Yes")
            dt.Rows.Add("I>> Threshold", (IHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("tI>>", (IHighDly_G1 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' I>>> adds a sample flag, tested as zero versus non-zero, ahead of its threshold and
        ' delay.
        If IxHighYesNo_G1 = 0 Then
            dt.Rows.Add("Phase Overcurrent I>>>", "No")
            dt.Rows.Add("I>> Sample", "None")
            dt.Rows.Add("I>> Threshold", "None")
            dt.Rows.Add("tI>>", "None")
        Else
            dt.Rows.Add("Phase Overcurrent I>>>", "Yes")
            If (IxHighSample_G1 = 0) Then
                dt.Rows.Add("I>> Sample", "No")
            Else
                dt.Rows.Add("I>> Sample", "Yes")
            End If

            dt.Rows.Add("I>> Threshold", (IxHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("tI>>", (IxHighDly_G1 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' The earth-fault Io> element uses the same branch layout as I>. Definite time writes
        ' tIo>, while IDMT writes the curve and ktIo> rows, using the same curve codes 0 to 4.
        If EFLowYesNo_G1 = 0 Then
            dt.Rows.Add("Earth Fault Io>", "No")
            dt.Rows.Add("Io> Threshold", "None")
            dt.Rows.Add("Io> Delay Type", "None")
            dt.Rows.Add("Io> IDMT Curve", "None")
            dt.Rows.Add("ktIo>", "None")
            dt.Rows.Add("tIo>", "None")
        Else
            dt.Rows.Add("Earth Fault Io>", "Yes")
            dt.Rows.Add("Io> Threshold", (EFLowThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            If EFLowDlyType_G1 = 0 Then
                dt.Rows.Add("Io> Delay Type", "Definite Time")
                dt.Rows.Add("tIo>", (EFLowDly_G1 / 100).ToString(TwoDecimal) & " sec")
            Else
                dt.Rows.Add("Io> Delay Type", "IDMT")
                If EFLowIDMTCurve_G1 = 0 Then
                    dt.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                ElseIf EFLowIDMTCurve_G1 = 1 Then
                    dt.Rows.Add("Io> IDMT Curve", "Very Inverse")
                ElseIf EFLowIDMTCurve_G1 = 2 Then
                    dt.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                ElseIf EFLowIDMTCurve_G1 = 3 Then
                    dt.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                ElseIf EFLowIDMTCurve_G1 = 4 Then
                    dt.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                dt.Rows.Add("ktIo>", (EFLowTms_G1 / 100).ToString(TwoDecimal))
            End If
        End If

        ' Io>> mirrors I>>: when enabled it writes a threshold and delay in hundredths, and when
        ' disabled it writes None rows.
        If EFHighYesNo_G1 = 0 Then
            dt.Rows.Add("Earth Fault Io>> ", "No")
            dt.Rows.Add("Io>> Threshold", "None")
            dt.Rows.Add("tIo>>", "None")
        Else
            dt.Rows.Add("Earth Fault Io>> ", "Yes")
            dt.Rows.Add("Io>> Threshold", (EFHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("tIo>>", (EFHighDly_G1 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' The threshold is the only scaled field in this block. The time constant, k, trip and
        ' alarm percentages are printed as stored, with their units appended.
        If ThmlYesNo_G1 = 0 Then
            dt.Rows.Add("Thermal Overload", "No")
            dt.Rows.Add("Iq> Threshold", "None")
            dt.Rows.Add("Tq", "None")
            dt.Rows.Add("k>", "None")
            dt.Rows.Add("Trip", "None")
            dt.Rows.Add("Alarm", "None")
        Else
            dt.Rows.Add("Thermal Overload", "Yes")
            dt.Rows.Add("Iq> Threshold", (ThmlThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("Tq", Thml_T_G1.ToString & " min")
            dt.Rows.Add("k>", Thml_k_G1.ToString)
            dt.Rows.Add("Trip", Thml_Trip_G1.ToString & " %")
            dt.Rows.Add("Alarm", Thml_Alrm_G1.ToString & " %")
        End If

        'GROUP 2
        dt.Rows.Add(String.Empty, String.Empty)
        ' Group 2 repeats the group 1 logic row for row but reads the _G2 variables. A label or
        ' branch change in one group must be copied to the other to keep both sections aligned.
        dt.Rows.Add("Protection Group 2", String.Empty)
        If ILowYesNo_G2 = 0 Then
            dt.Rows.Add("Phase Overcurrent I>", "No")
            dt.Rows.Add("I> Threshold", "None")
            dt.Rows.Add("I> Delay Type", "None")
            dt.Rows.Add("I> IDMT Curve", "None")
            dt.Rows.Add("ktI>", "None")
            dt.Rows.Add("tI>", "None")
        Else
            dt.Rows.Add("Phase Overcurrent I>", "Yes")
            dt.Rows.Add("I> Threshold", (ILowThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            If ILowDlyType_G2 = 0 Then
                dt.Rows.Add("I> Delay Type", "Definite Time")
                dt.Rows.Add("tI>", (ILowDly_G2 / 100).ToString(TwoDecimal) & " sec")
            Else
                dt.Rows.Add("I> Delay Type", "IDMT")
                If ILowIDMTCurve_G2 = 0 Then
                    dt.Rows.Add("I> IDMT Curve", "Normal Inverse")
                ElseIf ILowIDMTCurve_G2 = 1 Then
                    dt.Rows.Add("I> IDMT Curve", "Very Inverse")
                ElseIf ILowIDMTCurve_G2 = 2 Then
                    dt.Rows.Add("I> IDMT Curve", "Extremely Inverse")
                ElseIf ILowIDMTCurve_G2 = 3 Then
                    dt.Rows.Add("I> IDMT Curve", "Long-Time Inverse")
                ElseIf ILowIDMTCurve_G2 = 4 Then
                    dt.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                dt.Rows.Add("ktI>", (ILowTms_G2 / 100).ToString(TwoDecimal))
            End If
        End If

        If IHighYesNo_G2 = 0 Then
            dt.Rows.Add("Phase Overcurrent I>>", "No")
            dt.Rows.Add("I>> Threshold", "None")
            dt.Rows.Add("tI>>", "None")
        Else
            dt.Rows.Add("Phase Overcurrent I>>", "Yes")
            dt.Rows.Add("I>> Threshold", (IHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("tI>>", (IHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If

        If IxHighYesNo_G2 = 0 Then
            dt.Rows.Add("Phase Overcurrent I>>>", "No")
            dt.Rows.Add("I>> Sample", "None")
            dt.Rows.Add("I>> Threshold", "None")
            dt.Rows.Add("tI>>", "None")
        Else
            dt.Rows.Add("Phase Overcurrent I>>>", "Yes")
            If (IxHighSample_G2 = 0) Then
                dt.Rows.Add("I>> Sample", "No")
            Else
                dt.Rows.Add("I>> Sample", "Yes")
            End If
            dt.Rows.Add("I>> Threshold", (IxHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("tI>>", (IxHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If
        If EFLowYesNo_G2 = 0 Then
            dt.Rows.Add("Earth Fault Io>", "No")
            dt.Rows.Add("Io> Threshold", "None")
            dt.Rows.Add("Io> Delay Type", "None")
            dt.Rows.Add("Io> IDMT Curve", "None")
            dt.Rows.Add("ktIo>", "None")
            dt.Rows.Add("tIo>", "None")
        Else
            dt.Rows.Add("Earth Fault Io>", "Yes")
            dt.Rows.Add("Io> Threshold", (EFLowThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            If EFLowDlyType_G2 = 0 Then
                dt.Rows.Add("Io> Delay Type", "Definite Time")
                dt.Rows.Add("tIo>", (EFLowDly_G2 / 100).ToString(TwoDecimal) & " sec")
            Else
                dt.Rows.Add("Io> Delay Type", "IDMT")
                If EFLowIDMTCurve_G2 = 0 Then
                    dt.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                ElseIf EFLowIDMTCurve_G2 = 1 Then
                    dt.Rows.Add("Io> IDMT Curve", "Very Inverse")
                ElseIf EFLowIDMTCurve_G2 = 2 Then
                    dt.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                ElseIf EFLowIDMTCurve_G2 = 3 Then
                    dt.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                ElseIf EFLowIDMTCurve_G2 = 4 Then
                    dt.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                dt.Rows.Add("ktIo>", (EFLowTms_G2 / 100).ToString(TwoDecimal))
            End If
        End If

        If EFHighYesNo_G2 = 0 Then
            dt.Rows.Add("Earth Fault Io>> ", "No")
            dt.Rows.Add("Io>> Threshold", "None")
            dt.Rows.Add("tIo>>", "None")
        Else
            dt.Rows.Add("Earth Fault Io>> ", "Yes")
            dt.Rows.Add("Io>> Threshold", (EFHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("tIo>>", (EFHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If

        If ThmlYesNo_G2 = 0 Then
            dt.Rows.Add("Thermal Overload", "No")
            dt.Rows.Add("Iq> Threshold", "None")
            dt.Rows.Add("Tq", "None")
            dt.Rows.Add("k>", "None")
            dt.Rows.Add("Trip", "None")
            dt.Rows.Add("Alarm", "None")
        Else
            dt.Rows.Add("Thermal Overload", "Yes")
            ' This block uses the same scaling as group 1: the threshold is divided by 100, and
            ' the time constant, k and percentages are printed as stored.
            dt.Rows.Add("Iq> Threshold", (ThmlThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            dt.Rows.Add("Tq", Thml_T_G2.ToString & " min")
            dt.Rows.Add("k>", Thml_k_G2.ToString)
            dt.Rows.Add("Trip", Thml_Trip_G2.ToString & " %")
            dt.Rows.Add("Alarm", Thml_Alrm_G2.ToString & " %")
        End If

        'input section
        dt.Rows.Add(String.Empty, String.Empty)
        dt.Rows.Add("Input", String.Empty)

        ' The low seven bits (&H7F) of Ip1Func select the input function, and bit &H80 separately
        ' selects the active level. A stored &H83 is therefore read as function 3, Reset, with
        ' Active High. Codes 9 to 127 match no branch and add no function row, but the Function
        ' Type row is still written.
        If (Ip1Func And &H7F) = 0 Then
            dt.Rows.Add("Input Function 1", "None")
        ElseIf (Ip1Func And &H7F) = 1 Then
            dt.Rows.Add("Input Function 1", "Aux 1")
            ' Both Aux choices read the same Ip1AuxTimer, which is stored in hundredths and shown
            ' without a unit.
            dt.Rows.Add("Aux Timer 1", (Ip1AuxTimer / 100).ToString(TwoDecimal))
        ElseIf (Ip1Func And &H7F) = 2 Then
            dt.Rows.Add("Input Function 1", "Aux 2")
            dt.Rows.Add("Aux Timer 2", (Ip1AuxTimer / 100).ToString(TwoDecimal))
        ElseIf (Ip1Func And &H7F) = 3 Then
            dt.Rows.Add("Input Function 1", "Reset")
            ' Ip1Rst is a two-bit mask: &H1 selects the trip/alarm reset and &H2 selects the
            ' thermal reset. Either bit, both, or neither may be set.
            If (Ip1Rst And &H1) Then
                dt.Rows.Add("Reset Trip / Alarm", "Yes")
            Else
                dt.Rows.Add("Reset Trip / Alarm", "No")
            End If
            If (Ip1Rst And &H2) Then
                dt.Rows.Add("Reset Termal %", "Yes")
            Else
                dt.Rows.Add("Reset Termal %", "No")
            End If
        ElseIf (Ip1Func And &H7F) = 4 Then
            dt.Rows.Add("Input Function 1", "Blocking")

            ' Ip1Blk uses the same bit order as CLPUElement, &H1 for I> through &H20 for thermal
            ' overload. For example, a mask of &H3 shows I> and I>> blocked and the other four
            ' not.
            If (Ip1Blk And &H1) Then
                dt.Rows.Add("Block I>", "Yes")
            Else
                dt.Rows.Add("Block I>", "No")
            End If
            If (Ip1Blk And &H2) Then
                dt.Rows.Add("Block I>>", "Yes")
            Else
                dt.Rows.Add("Block I>>", "No")
            End If
            If (Ip1Blk And &H4) Then
                dt.Rows.Add("Block I>>>", "Yes")
            Else
                dt.Rows.Add("Block I>>>", "No")
            End If
            If (Ip1Blk And &H8) Then
                dt.Rows.Add("Block Io>", "Yes")
            Else
                dt.Rows.Add("Block Io>", "No")
            End If
            If (Ip1Blk And &H10) Then
                dt.Rows.Add("Block Io>>", "Yes")
            Else
                dt.Rows.Add("Block Io>>", "No")
            End If
            If (Ip1Blk And &H20) Then
                dt.Rows.Add("Block Termal Overload", "Yes")
            Else
                dt.Rows.Add("Block Termal Overload", "No")
            End If

        ElseIf (Ip1Func And &H7F) = 5 Then
            dt.Rows.Add("Input Function 1", "TCS")
            ' The TCS delay is stored in hundredths and shown without a unit, so a stored 50
            ' becomes 0.5.
            dt.Rows.Add("TCS Delay", (Ip1TCSDly / 100).ToString(TwoDecimal))
        ElseIf (Ip1Func And &H7F) = 6 Then
            dt.Rows.Add("Input Function 1", "Selected Group")
        ElseIf (Ip1Func And &H7F) = 7 Then
            dt.Rows.Add("Input Function 1", "Cold Load Pick-up")
        ElseIf (Ip1Func And &H7F) = 8 Then
            dt.Rows.Add("Input Function 1", "Synchronize Clock")
        End If
        ' This test sits after the function chain, so the active level is reported for every
        ' function code, including None and unmatched codes.
        If (Ip1Func And &H80) Then
            dt.Rows.Add("Function Type", "Active High")
        Else
            dt.Rows.Add("Function Type", "Active Low")
        End If

        'output section
        dt.Rows.Add(String.Empty, String.Empty)
        dt.Rows.Add("Output", String.Empty)
        ' Output 1 is always labelled Trip. Its function is not read from a variable; only its
        ' links, reset mode and IRF flag are.
        dt.Rows.Add("Function 1", "Trip")
        ' Op1Link bits &H1 to &H80 follow the order I>, I>>, I>>>, Io>, Io>>, thermal, Aux1, Aux2.
        ' Bit &H400 is reported as Remote.
        If (Op1Link And &H1) Then
            dt.Rows.Add("I>", "Yes")
        Else
            dt.Rows.Add("I>", "No")
        End If
        If (Op1Link And &H2) Then
            dt.Rows.Add("I>>", "Yes")
        Else
            dt.Rows.Add("I>>", "No")
        End If
        If (Op1Link And &H4) Then
            dt.Rows.Add("I>>>", "Yes")
        Else
            dt.Rows.Add("I>>>", "No")
        End If
        If (Op1Link And &H8) Then
            dt.Rows.Add("Io>", "Yes")
        Else
            dt.Rows.Add("Io>", "No")
        End If
        If (Op1Link And &H10) Then
            dt.Rows.Add("Io>>", "Yes")
        Else
            dt.Rows.Add("Io>>", "No")
        End If
        If (Op1Link And &H20) Then
            dt.Rows.Add("Termal OL", "Yes")
        Else
            dt.Rows.Add("Termal OL", "No")
        End If
        If (Op1Link And &H40) Then
            dt.Rows.Add("Aux1", "Yes")
        Else
            dt.Rows.Add("Aux1", "No")
        End If
        If (Op1Link And &H80) Then
            dt.Rows.Add("Aux2", "Yes")
        Else
            dt.Rows.Add("Aux2", "No")
        End If
        If (Op1Link And &H400) Then
            dt.Rows.Add("Remote", "Yes")
        Else
            dt.Rows.Add("Remote", "No")
        End If

        ' Reset mode and IRF are zero versus non-zero tests: 0 gives Manual and No, and anything
        ' else gives Auto and Yes.
        If Op1Rst = 0 Then
            dt.Rows.Add("Reset", "Manual")
        Else
            dt.Rows.Add("Reset", "Auto")
        End If
        If IRFYesNo = 0 Then
            dt.Rows.Add("IRF", "No")
        Else
            dt.Rows.Add("IRF", "Yes")
        End If


        ' Output 2 has a selectable function: 0 is None, 1 is Start, 2 is Trip and 3 is CBFP. Any
        ' other code adds no function rows, but the Reset row below is still written.
        If Op2Func = 0 Then
            dt.Rows.Add("Function 2", "None")
        ElseIf Op2Func = 1 Then
            dt.Rows.Add("Function 2", "Start")
            ' Under Start, Op2Link bits &H1 to &H80 follow the same element order as output 1,
            ' with the thermal and aux rows labelled as alarms. Bit &H200 is read as TCS and &H400
            ' as Demand.
            If (Op2Link And &H1) Then
                dt.Rows.Add("I>", "Yes")
            Else
                dt.Rows.Add("I>", "No")
            End If
            If (Op2Link And &H2) Then
                dt.Rows.Add("I>>", "Yes")
            Else
                dt.Rows.Add("I>>", "No")
            End If
            If (Op2Link And &H4) Then
                dt.Rows.Add("I>>>", "Yes")
            Else
                dt.Rows.Add("I>>>", "No")
            End If
            If (Op2Link And &H8) Then
                dt.Rows.Add("Io>", "Yes")
            Else
                dt.Rows.Add("Io>", "No")
            End If
            If (Op2Link And &H10) Then
                dt.Rows.Add("Io>>", "Yes")
            Else
                dt.Rows.Add("Io>>", "No")
            End If
            If (Op2Link And &H20) Then
                dt.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                dt.Rows.Add("Thermal OL (Alarm)", "No")
            End If
            If (Op2Link And &H40) Then
                dt.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                dt.Rows.Add("Aux 1 (Alarm)", "No")
            End If
            If (Op2Link And &H80) Then
                dt.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                dt.Rows.Add("Aux 2 (Alarm)", "No")
            End If
            If (Op2Link And &H200) Then
                dt.Rows.Add("TCS (Alarm)", "Yes")
            Else
                dt.Rows.Add("TCS (Alarm)", "No")
            End If
            If (Op2Link And &H400) Then
                dt.Rows.Add("Demand (Alarm)", "Yes")
            Else
                dt.Rows.Add("Demand (Alarm)", "No")
            End If
        ElseIf Op2Func = 2 Then
            dt.Rows.Add("Function 2", "Trip")
            ' Under Trip, the same low eight bits are read, but Remote is taken from &H100 here,
            ' not from &H400 as for output 1.
            If (Op2Link And &H1) Then
                dt.Rows.Add("I>", "Yes")
            Else
                dt.Rows.Add("I>", "No")
            End If
            If (Op2Link And &H2) Then
                dt.Rows.Add("I>>", "Yes")
            Else
                dt.Rows.Add("I>>", "No")
            End If
            If (Op2Link And &H4) Then
                dt.Rows.Add("I>>>", "Yes")
            Else
                dt.Rows.Add("I>>>", "No")
            End If
            If (Op2Link And &H8) Then
                dt.Rows.Add("Io>", "Yes")
            Else
                dt.Rows.Add("Io>", "No")
            End If
            If (Op2Link And &H10) Then
                dt.Rows.Add("Io>>", "Yes")
            Else
                dt.Rows.Add("Io>>", "No")
            End If
            If (Op2Link And &H20) Then
                dt.Rows.Add("Thermal OL", "Yes")
            Else
                dt.Rows.Add("Thermal OL", "No")
            End If
            If (Op2Link And &H40) Then
                dt.Rows.Add("Aux 1", "Yes")
            Else
                dt.Rows.Add("Aux 1", "No")
            End If
            If (Op2Link And &H80) Then
                dt.Rows.Add("Aux 2", "Yes")
            Else
                dt.Rows.Add("Aux 2", "No")
            End If
            If (Op2Link And &H100) Then
                dt.Rows.Add("Remote", "Yes")
            Else
                dt.Rows.Add("Remote", "No")
            End If
        ElseIf Op2Func = 3 Then
            dt.Rows.Add("Function 2", "CBFP")
            ' The CBFP delay is stored in hundredths of a second. Include Aux is Yes only for the
            ' exact value 1, while the other flags in this method accept any non-zero value.
            dt.Rows.Add("Delay", (Op2CBFP_Dly / 100).ToString(TwoDecimal) & " sec")
            If (Op2CBFP_InclAux = 1) Then
                dt.Rows.Add("Include Aux", "Yes")
            Else
                dt.Rows.Add("Include Aux", "No")
            End If
        End If
        ' This row is written after every Op2Func branch, so output 2 always ends with a Reset
        ' row, even when its function code matched nothing.
        If (Op2Rst = 0) Then
            dt.Rows.Add("Reset", "Manual")
        Else
            dt.Rows.Add("Reset", "Auto")
        End If

        ' The finished table goes to sendToExcel. The function then returns 1 whenever that call
        ' returns without throwing, so the return value does not reflect what the export produced.
        sendToExcel(dt, False)
        Return 1
    End Function
    'X30

End Module
