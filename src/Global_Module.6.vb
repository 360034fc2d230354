' Builds a settings report for a device with overcurrent, earth-fault and thermal-overload
' protection. It reads module-level setting variables and turns each one into a description and
' value string pair in a two-column DataTable, then hands the table to sendToExcel. The method
' takes no arguments, so the report shows whatever the shared variables hold at the moment of the
' call; they must already be filled. Raw values are decoded in three ways: zero-versus-nonzero or
' small integer codes picked by If chains, scaled integers divided by 100 and formatted with
' TwoDecimal, and bit masks tested one bit at a time. Rows are appended strictly in report order:
' general settings, protection group 1, protection group 2, inputs, then outputs, with blank and
' heading rows between sections.
Partial Module Global_Module
    ''' <summary>
    ''' Reaches its Return with the constant 1 whatever the settings are. The row count is not
    ''' fixed, because enabled functions add different rows from disabled ones and several codes add
    ''' no row at all. Nothing downstream should address report lines by row position.
    ''' </summary>
    Public Function saveToExcel_MK2200L() As Integer
        Dim sfd As New SaveFileDialog
        Dim file As IO.StreamWriter
        ' Holds the whole report. Both columns are typed String, so every number is already
        ' formatted to text here and reaches the sheet as text.
        Dim tabel As New DataTable

        tabel.Columns.Clear()
        ' Column order matters: every Rows.Add below passes the description first and the value
        ' second, matching this order.
        tabel.Columns.Add("Description", GetType(String))
        tabel.Columns.Add("Value", GetType(String))
        ' On a freshly created table these clears change nothing; they only make sure the table
        ' starts as an empty two-column shape before any rows are added.
        tabel.Clear()


        ' The column names and an underline are added again as the first two ordinary data rows,
        ' so they appear inside the data itself and not only as column captions.
        tabel.Rows.Add("Description", "Value")
        tabel.Rows.Add("-----------", "-----")
        ' Only 0 means 50; every other value, such as 1 or 255, is reported as 60. Most flags
        ' below use the same two-way pattern of zero against anything else.
        If Freq = 0 Then
            tabel.Rows.Add("Frequency", "50")
        Else
            tabel.Rows.Add("Frequency", "60")
        End If

        ' This test runs the other way: only exactly 1 gives '1 minutes', while 0 or any other
        ' value such as 2 prints 'Not Set'.
        If TimeWindow = 1 Then
            tabel.Rows.Add("TimeWindow", "1 minutes")
        Else
            tabel.Rows.Add("TimeWindow", "Not Set")
        End If
        ' Primary CT currents are printed as stored, with no scaling, so LCTPri = 400 yields '400
        ' A'.
        tabel.Rows.Add("Line CT", LCTPri.ToString & " A")
        tabel.Rows.Add("Earth/Ground", ECTPri.ToString & " A")
        ' Only exactly 1 prints Yes; 0 and any other value, for example 2, print No.
        If SynTime = 1 Then
            tabel.Rows.Add("Synchronize with PC Time", "Yes")
        Else
            tabel.Rows.Add("Synchronize with PC Time", "No")
        End If

        ' A stored 0 selects day-first order; every nonzero value falls to month-first.
        If DateFormat = 0 Then
            tabel.Rows.Add("Date Format", "DD/MM/YYYY")
        Else
            tabel.Rows.Add("Date Format", "MM/DD/YYYY")
        End If
        ' 0 is 12-hour and any nonzero value is 24-hour.
        If TimeFormat = 0 Then
            tabel.Rows.Add("TimeFormat", "12-Hour")
        Else
            tabel.Rows.Add("TimeFormat", "24-Hour")
        End If
        ' 0 reports the group change source as Menu; any other value reports Input.
        If ChangeGrp = 0 Then
            tabel.Rows.Add("Change Group", "Menu")
        Else
            tabel.Rows.Add("Change Group", "Input")
        End If
        ' The active group is stored zero-based: 0 prints '1' and any nonzero value prints '2'.
        If SettingGrp = 0 Then
            tabel.Rows.Add("Setting Group", "1")
        Else
            tabel.Rows.Add("Setting Group", "2")
        End If
        ' On-time is printed as stored in minutes, with no division.
        tabel.Rows.Add("LCD on time", LCDOnTime.ToString & " min")
        ' This is a three-way decode: 0 Low, 1 Medium, and every other value High, so 2 and 7 both
        ' print High.
        If LCDBrightness = 0 Then
            tabel.Rows.Add("LCD Brightness", "Low")
        ElseIf LCDBrightness = 1 Then
            tabel.Rows.Add("LCD Brightness", "Medium")
        Else
            tabel.Rows.Add("LCD Brightness", "High")
        End If
        ' 0 prints No and any other value prints Yes, which is the reverse wording order of the
        ' Freq test but the same zero-versus-nonzero rule.
        If RstScroll = 0 Then
            tabel.Rows.Add("Reset Key Scroll", "No")
        Else
            tabel.Rows.Add("Reset Key Scroll", "Yes")
        End If
        ' The level is a raw percentage printed unscaled; 150 appears as '150 %'.
        tabel.Rows.Add("CPU Level", CLPULevel.ToString & " %")
        ' The delay is stored in hundredths of a second. VB '/' is floating-point division, so 250
        ' becomes 2.5 before TwoDecimal formatting and 5 becomes 0.05 instead of truncating to 0.
        ' The same divide-by-100 rule applies to every threshold, delay and multiplier below.
        tabel.Rows.Add("CPU Duration", (CLPUDelay / 100).ToString(TwoDecimal) & " sec")


        ' CLPUElement is a bit set with one bit per element: 1 tI>, 2 tI>>, 4 tI>>>, 8 tIo>, 16
        ' tIo>>, 32 thermal overload. Each bit is tested on its own, so 5 (1+4) gives Yes for tI>
        ' and tI>>> and No for the other four. Bits above 32 are never looked at.
        If (CLPUElement And 1) <> 0 Then
            tabel.Rows.Add("tI>", "Yes")

        Else
            tabel.Rows.Add("tI>", "No")

        End If
        If (CLPUElement And 2) <> 0 Then
            tabel.Rows.Add("tI>>", "Yes")

        Else
            tabel.Rows.Add("tI>>", "No")

        End If
        If (CLPUElement And 4) <> 0 Then
            tabel.Rows.Add("tI>>>", "Yes")

        Else
            tabel.Rows.Add("tI>>>", "No")
        End If

        If (CLPUElement And 8) <> 0 Then
            tabel.Rows.Add("tIo>", "Yes")
        Else
            tabel.Rows.Add("tIo>", "No")
        End If


        If (CLPUElement And 16) <> 0 Then
            tabel.Rows.Add("tIo>>", "Yes")

        Else

            tabel.Rows.Add("tIo>>", "No")
        End If


        If (CLPUElement And 32) <> 0 Then
            tabel.Rows.Add("Thermal overload", "Yes")

        Else

            tabel.Rows.Add("Thermal overload", "No")

        End If

        ' When the demand alarm is off, the threshold and delay rows are still written with
        ' 'None', so the same three labels appear in both cases.
        If DmdYesNo = 0 Then
            tabel.Rows.Add("Demand Alarm", "No")
            tabel.Rows.Add("Demand Threshold", "None")
            tabel.Rows.Add("Demand Delay", "None")
        Else
            tabel.Rows.Add("Demand Alarm", "Yes")
            ' The threshold is scaled by 100 like the delays: IdmdThreshold = 120 becomes 1.2
            ' before formatting, followed by ' x ln'.
            tabel.Rows.Add("Demand Threshold", (IdmdThreshold / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("Demand Delay", (tIdmdDly / 100).ToString(TwoDecimal) & " sec")
        End If
        ' Blank row that visually separates the sections in the exported sheet; the same pattern
        ' precedes each later heading.
        tabel.Rows.Add(String.Empty, String.Empty)

        '==================== PROTECTION GROUP 1 ==========================
        tabel.Rows.Add("Protection Group 1", String.Empty)

        ' A disabled I> writes six placeholder rows. An enabled I> writes the threshold and delay
        ' type, then either the tI> delay for definite time (four rows in all) or the curve and
        ' ktI> for IDMT (up to five rows). The Group 1 block therefore changes length with the
        ' settings.
        If ILowYesNo_G1 = 0 Then
            tabel.Rows.Add("Phase Overcurrent I>", "No")
            tabel.Rows.Add("I> Threshold", "None")
            tabel.Rows.Add("I> Delay Type", "None")
            tabel.Rows.Add("I> IDMT Curve", "None")
            tabel.Rows.Add("ktI>", "None")
            tabel.Rows.Add("tI>", "None")
        Else

            tabel.Rows.Add("Phase Overcurrent I>", "Yes")
            tabel.Rows.Add("I> Threshold", (ILowThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            ' Only 0 selects definite time; any other delay-type value is treated as IDMT.
            If ILowDlyType_G1 = 0 Then
                tabel.Rows.Add("I> Delay Type", "Definite Time")
                ' In definite-time mode no curve or ktI> row is written; ILowDly_G1 = 30 becomes
                ' 0.3 sec.
                tabel.Rows.Add("tI>", (ILowDly_G1 / 100).ToString(TwoDecimal) & " sec")

            Else
                tabel.Rows.Add("I> Delay Type", "IDMT")

                ' Curve codes 0 to 4 each have a label. Any other code writes no curve row at all,
                ' while the ktI> row below is still added.
                If ILowIDMTCurve_G1 = 0 Then
                    tabel.Rows.Add("I> IDMT Curve", "Normal Inverse")

                ElseIf ILowIDMTCurve_G1 = 1 Then
                    tabel.Rows.Add("I> IDMT Curve", "Very Inverse")

                ElseIf ILowIDMTCurve_G1 = 2 Then
                    tabel.Rows.Add("I> IDMT Curve", "Extremely Inverse")

                ElseIf ILowIDMTCurve_G1 = 3 Then
                    tabel.Rows.Add("I> IDMT Curve", "Long-Time Inverse")

                ElseIf ILowIDMTCurve_G1 = 4 Then
                    tabel.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")

                End If
                ' The time multiplier is divided by 100 like the delays but carries no unit, so 15
                ' becomes 0.15.
                tabel.Rows.Add("ktI>", (ILowTms_G1 / 100).ToString(TwoDecimal))

            End If

        End If



        ' I>> has no delay-type choice, so both branches write exactly three rows.
        If IHighYesNo_G1 = 0 Then
            tabel.Rows.Add("Phase Overcurrent I>>", "No")
            tabel.Rows.Add("I>> Threshold", "None")
            tabel.Rows.Add("tI>>", "None")
        Else
            tabel.Rows.Add("Phase Overcurrent I>>", "Yes")
            ' Threshold and delay are both hundredths: IHighThreshold_G1 = 800 gives 8, and
            ' IHighDly_G1 = 10 gives 0.1 sec.
            tabel.Rows.Add("I>> Threshold", (IHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("tI>>", (IHighDly_G1 / 100).ToString(TwoDecimal) & " sec")

        End If

        ' Both branches write four rows. In the enabled branch the sample flag shows No for 0 and
        ' Yes for any other value.
        If IxHighYesNo_G1 = 0 Then
            tabel.Rows.Add("Phase Overcurrent I>>>", "No")
            tabel.Rows.Add("I>> Sample", "None")
            tabel.Rows.Add("I>> Threshold", "None")
            tabel.Rows.Add("tI>>", "None")
        Else
            tabel.Rows.Add("Phase Overcurrent I>>>", "Yes")
            If IxHighSample_G1 = 0 Then
                tabel.Rows.Add("I>> Sample", "No")
            Else
                tabel.Rows.Add("I>> Sample", "Yes")
            End If

            ' Scaled by 100 in the same way as the I>> stage, but read from the IxHigh*_G1
            ' variables.
            tabel.Rows.Add("I>> Threshold", (IxHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("tI>>", (IxHighDly_G1 / 100).ToString(TwoDecimal) & " sec")

        End If


        ' Earth fault Io> uses the same layout, the same placeholder set and the same code
        ' decoding as phase I>, driven by the EFLow*_G1 variables.
        If EFLowYesNo_G1 = 0 Then
            tabel.Rows.Add("Earth Fault Io>", "No")
            tabel.Rows.Add("Io> Threshold", "None")
            tabel.Rows.Add("Io> Delay Type", "None")
            tabel.Rows.Add("Io> IDMT Curve", "None")
            tabel.Rows.Add("ktIo>", "None")
            tabel.Rows.Add("tIo>", "None")

        Else
            tabel.Rows.Add("Earth Fault Io>", "Yes")
            tabel.Rows.Add("Io> Threshold", (EFLowThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")

            ' As with I>, only 0 is definite time; the tIo> row is written only on this branch and
            ' ktIo> only on the IDMT branch.
            If EFLowDlyType_G1 = 0 Then
                tabel.Rows.Add("Io> Delay Type", "Definite Time")
                tabel.Rows.Add("tIo>", (EFLowDly_G1 / 100).ToString(TwoDecimal) & " sec")
            Else
                tabel.Rows.Add("Io> Delay Type", "IDMT")

                ' Uses the same five curve codes as phase I>; a code outside 0 to 4 adds no curve
                ' row.
                If EFLowIDMTCurve_G1 = 0 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                ElseIf EFLowIDMTCurve_G1 = 1 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Very Inverse")
                ElseIf EFLowIDMTCurve_G1 = 2 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                ElseIf EFLowIDMTCurve_G1 = 3 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                ElseIf EFLowIDMTCurve_G1 = 4 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                tabel.Rows.Add("ktIo>", (EFLowTms_G1 / 100).ToString(TwoDecimal))
            End If
        End If

        ' A single-stage definite-time element: three rows in either branch, with the values read
        ' from EFHigh*_G1.
        If EFHighYesNo_G1 = 0 Then
            tabel.Rows.Add("Earth Fault Io>> ", "No")
            tabel.Rows.Add("Io>> Threshold", "None")
            tabel.Rows.Add("tIo>>", "None")
        Else
            tabel.Rows.Add("Earth Fault Io>> ", "Yes")
            tabel.Rows.Add("Io>> Threshold", (EFHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("tIo>>", (EFHighDly_G1 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' Disabled writes five 'None' rows after the heading row, and enabled writes five values,
        ' so this block is always six rows long.
        If ThmlYesNo_G1 = 0 Then
            tabel.Rows.Add("Thermal Overload", "No")
            tabel.Rows.Add("Iq> Threshold", "None")
            tabel.Rows.Add("Tq", "None")
            tabel.Rows.Add("k>", "None")
            tabel.Rows.Add("Trip", "None")
            tabel.Rows.Add("Alarm", "None")
        Else
            tabel.Rows.Add("Thermal Overload", "Yes")
            ' Only the threshold is divided by 100. Tq, k, trip and alarm are printed as stored,
            ' so Thml_Trip_G1 = 110 shows as '110 %'. The '+' on the following lines concatenates
            ' strings exactly like '&'.
            tabel.Rows.Add("Iq> Threshold", (ThmlThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("Tq", Thml_T_G1.ToString + " min")
            tabel.Rows.Add("k>", Thml_k_G1.ToString)
            tabel.Rows.Add("Trip", Thml_Trip_G1.ToString + " %")
            tabel.Rows.Add("Alarm", Thml_Alrm_G1.ToString + " %")
        End If

        '================== PROTECTION GROUP 2 ========================================
        tabel.Rows.Add(String.Empty, String.Empty)
        ' Group 2 repeats Group 1's rows and labels exactly, reading the _G2 variables instead.
        ' This heading row is the only thing that tells the two blocks apart in the sheet.
        tabel.Rows.Add("Protection Group 2", String.Empty)

        ' Same six-row placeholder set as Group 1 when disabled, and the same variable-length rows
        ' when enabled.
        If ILowYesNo_G2 = 0 Then
            tabel.Rows.Add("Phase Overcurrent I>", "No")
            tabel.Rows.Add("I> Threshold", "None")
            tabel.Rows.Add("I> Delay Type", "None")
            tabel.Rows.Add("I> IDMT Curve", "None")
            tabel.Rows.Add("ktI>", "None")
            tabel.Rows.Add("tI>", "None")
        Else

            tabel.Rows.Add("Phase Overcurrent I>", "Yes")
            tabel.Rows.Add("I> Threshold", (ILowThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            If ILowDlyType_G2 = 0 Then
                tabel.Rows.Add("I> Delay Type", "Definite Time")
                tabel.Rows.Add("tI>", (ILowDly_G2 / 100).ToString(TwoDecimal) & " sec")

            Else
                tabel.Rows.Add("I> Delay Type", "IDMT")

                ' Same curve codes 0 to 4 as Group 1; other codes add no curve row.
                If ILowIDMTCurve_G2 = 0 Then
                    tabel.Rows.Add("I> IDMT Curve", "Normal Inverse")

                ElseIf ILowIDMTCurve_G2 = 1 Then
                    tabel.Rows.Add("I> IDMT Curve", "Very Inverse")

                ElseIf ILowIDMTCurve_G2 = 2 Then
                    tabel.Rows.Add("I> IDMT Curve", "Extremely Inverse")

                ElseIf ILowIDMTCurve_G2 = 3 Then
                    tabel.Rows.Add("I> IDMT Curve", "Long-Time Inverse")

                ElseIf ILowIDMTCurve_G2 = 4 Then
                    tabel.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")

                End If
                ' ILowTms_G2 is divided by 100 and left without a unit, just as in Group 1.
                tabel.Rows.Add("ktI>", (ILowTms_G2 / 100).ToString(TwoDecimal))

            End If
        End If


        If IHighYesNo_G2 = 0 Then
            tabel.Rows.Add("Phase Overcurrent I>>", "No")
            tabel.Rows.Add("I>> Threshold", "None")
            tabel.Rows.Add("tI>>", "None")
        Else
            tabel.Rows.Add("Phase Overcurrent I>>", "Yes")
            tabel.Rows.Add("I>> Threshold", (IHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("tI>>", (IHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' Same four-row layout as the Group 1 I>>> block, using IxHigh*_G2.
        If IxHighYesNo_G2 = 0 Then
            tabel.Rows.Add("Phase Overcurrent I>>>", "No")
            tabel.Rows.Add("I>> Sample", "None")
            tabel.Rows.Add("I>> Threshold", "None")
            tabel.Rows.Add("tI>>", "None")
        Else
            tabel.Rows.Add("Phase Overcurrent I>>>", "Yes")
            If IxHighSample_G2 = 0 Then

                tabel.Rows.Add("I>> Sample", "No")
            Else
                tabel.Rows.Add("I>> Sample", "Yes")
            End If
            tabel.Rows.Add("I>> Threshold", (IxHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("tI>>", (IxHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' Earth fault Io> for Group 2 follows the phase I> layout, using the EFLow*_G2 values.
        If EFLowYesNo_G2 = 0 Then
            tabel.Rows.Add("Earth Fault Io>", "No")
            tabel.Rows.Add("Io> Threshold", "None")
            tabel.Rows.Add("Io> Delay Type", "None")
            tabel.Rows.Add("Io> IDMT Curve", "None")
            tabel.Rows.Add("ktIo>", "None")
            tabel.Rows.Add("tIo>", "None")

        Else
            tabel.Rows.Add("Earth Fault Io>", "Yes")
            tabel.Rows.Add("Io> Threshold", (EFLowThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")

            If EFLowDlyType_G2 = 0 Then
                tabel.Rows.Add("Io> Delay Type", "Definite Time")
                tabel.Rows.Add("tIo>", (EFLowDly_G2 / 100).ToString(TwoDecimal) & " sec")
            Else
                tabel.Rows.Add("Io> Delay Type", "IDMT")

                If EFLowIDMTCurve_G2 = 0 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                ElseIf EFLowIDMTCurve_G2 = 1 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Very Inverse")
                ElseIf EFLowIDMTCurve_G2 = 2 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                ElseIf EFLowIDMTCurve_G2 = 3 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                ElseIf EFLowIDMTCurve_G2 = 4 Then
                    tabel.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                End If

                tabel.Rows.Add("ktIo>", (EFLowTms_G2 / 100).ToString(TwoDecimal))
            End If

        End If

        ' Three rows in either branch, with values from EFHigh*_G2.
        If EFHighYesNo_G2 = 0 Then
            tabel.Rows.Add("Earth Fault Io>> ", "No")
            tabel.Rows.Add("Io>> Threshold", "None")
            tabel.Rows.Add("tIo>>", "None")
        Else
            tabel.Rows.Add("Earth Fault Io>> ", "Yes")
            tabel.Rows.Add("Io>> Threshold", (EFHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("tIo>>", (EFHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' Thermal block for Group 2: only the threshold is divided by 100, and the remaining four
        ' values are printed as stored.
        If ThmlYesNo_G2 = 0 Then
            tabel.Rows.Add("Thermal Overload", "No")
            tabel.Rows.Add("Iq> Threshold", "None")
            tabel.Rows.Add("Tq", "None")
            tabel.Rows.Add("k>", "None")
            tabel.Rows.Add("Trip", "None")
            tabel.Rows.Add("Alarm", "None")
        Else
            tabel.Rows.Add("Thermal Overload", "Yes")
            tabel.Rows.Add("Iq> Threshold", (ThmlThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            tabel.Rows.Add("Tq", Thml_T_G2.ToString + " min")
            tabel.Rows.Add("k>", Thml_k_G2.ToString)
            tabel.Rows.Add("Trip", Thml_Trip_G2.ToString + " %")
            tabel.Rows.Add("Alarm", Thml_Alrm_G2.ToString + " %")
        End If

        '=================== INPUT ====================================
        tabel.Rows.Add(String.Empty, String.Empty)
        tabel.Rows.Add("Input", String.Empty)
        ' Ip1Func packs two fields: the low seven bits (mask &H7F) give the function code 0 to 8,
        ' and bit &H80 gives the polarity. For example, &H84 (132) masks to 4, Blocking, and has
        ' &H80 set, Active High. Codes 9 to 127 match no branch, so no function row is written,
        ' but the Function Type row below still is.
        If (Ip1Func And &H7FUI) = 0 Then
            tabel.Rows.Add("Input Function 1", "None")

        ElseIf (Ip1Func And &H7FUI) = 1 Then
            tabel.Rows.Add("Input Function 1", "Aux 1")
            ' The aux timer is divided by 100 but printed with no unit; Ip1AuxTimer = 150 gives
            ' 1.5.
            tabel.Rows.Add("Aux Timer 1", (Ip1AuxTimer / 100).ToString(TwoDecimal))

        ElseIf (Ip1Func And &H7FUI) = 2 Then
            tabel.Rows.Add("Input Function 1", "Aux 2")
            tabel.Rows.Add("Aux Timer 2", (Ip1AuxTimer / 100).ToString(TwoDecimal))

        ElseIf (Ip1Func And &H7FUI) = 3 Then
            tabel.Rows.Add("Input Function 1", "Reset")
            ' Ip1Rst holds two independent bits: &H1 resets trip and alarm, &H2 resets the thermal
            ' value. Each is reported separately, so 3 prints Yes twice and 2 prints No then Yes.
            If (Ip1Rst And &H1UI) <> 0 Then
                tabel.Rows.Add("Reset Trip / Alarm", "Yes")
            Else
                tabel.Rows.Add("Reset Trip / Alarm", "No")
            End If

            If (Ip1Rst And &H2UI) <> 0 Then
                tabel.Rows.Add("Reset Termal %", "Yes")
            Else
                tabel.Rows.Add("Reset Termal %", "No")
            End If

        ElseIf (Ip1Func And &H7FUI) = 4 Then
            tabel.Rows.Add("Input Function 1", "Blocking")

            ' Ip1Blk uses the same bit order as CLPUElement: &H1 I>, &H2 I>>, &H4 I>>>, &H8 Io>,
            ' &H10 Io>>, &H20 thermal overload. Each bit is tested separately.
            If (Ip1Blk And &H1UI) <> 0 Then
                tabel.Rows.Add("Block I>", "Yes")
            Else
                tabel.Rows.Add("Block I>", "No")
            End If

            If (Ip1Blk And &H2UI) <> 0 Then
                tabel.Rows.Add("Block I>>", "Yes")
            Else
                tabel.Rows.Add("Block I>>", "No")
            End If

            If (Ip1Blk And &H4UI) <> 0 Then
                tabel.Rows.Add("Block I>>>", "Yes")
            Else
                tabel.Rows.Add("Block I>>>", "No")
            End If

            If (Ip1Blk And &H8UI) <> 0 Then
                tabel.Rows.Add("Block Io>", "Yes")
            Else
                tabel.Rows.Add("Block Io>", "No")
            End If

            If (Ip1Blk And &H10UI) <> 0 Then
                tabel.Rows.Add("Block Io>>", "Yes")
            Else
                tabel.Rows.Add("Block Io>>", "No")
            End If

            If (Ip1Blk And &H20UI) <> 0 Then
                tabel.Rows.Add("Block Termal Overload", "Yes")
            Else
                tabel.Rows.Add("Block Termal Overload", "No")
            End If

        ElseIf (Ip1Func And &H7FUI) = 5 Then
            tabel.Rows.Add("Input Function 1", "TCS")
            ' The TCS delay is divided by 100 and printed without a unit.
            tabel.Rows.Add("TCS Delay", (Ip1TCSDly / 100).ToString(TwoDecimal))

        ElseIf (Ip1Func And &H7FUI) = 6 Then
            ' Codes 6, 7 and 8 carry no extra parameters, so each writes only its function row.
            tabel.Rows.Add("Input Function 1", "Selected Group")

        ElseIf (Ip1Func And &H7FUI) = 7 Then
            tabel.Rows.Add("Input Function 1", "Cold Load Pick-up")

        ElseIf (Ip1Func And &H7FUI) = 8 Then
            tabel.Rows.Add("Input Function 1", "Synchronize Clock")
        End If

        ' The polarity row is written for input 1 whatever the function code is, including None
        ' and unmatched codes.
        If (Ip1Func And &H80UI) <> 0 Then
            tabel.Rows.Add("Function Type", "Active High")
        Else
            tabel.Rows.Add("Function Type", "Active Low")
        End If


        ' Input 2 is decoded exactly like input 1, from the Ip2* variables. Apart from the first
        ' row, the labels do not name the input, so 'Aux Timer 1' means the Aux 1 function even
        ' though it is input 2's timer.
        If (Ip2Func And &H7FUI) = 0 Then
            tabel.Rows.Add("Input Function 2", "None")

        ElseIf (Ip2Func And &H7FUI) = 1 Then
            tabel.Rows.Add("Input Function 2", "Aux 1")
            tabel.Rows.Add("Aux Timer 1", (Ip2AuxTimer / 100).ToString(TwoDecimal))
        ElseIf (Ip2Func And &H7FUI) = 2 Then
            tabel.Rows.Add("Input Function 2", "Aux 2")
            tabel.Rows.Add("Aux Timer 2", (Ip2AuxTimer / 100).ToString(TwoDecimal))
        ElseIf (Ip2Func And &H7FUI) = 3 Then
            tabel.Rows.Add("Input Function 2", "Reset")
            ' Same two reset bits as input 1, read from Ip2Rst.
            If (Ip2Rst And &H1UI) <> 0 Then
                tabel.Rows.Add("Reset Trip / Alarm", "Yes")
            Else
                tabel.Rows.Add("Reset Trip / Alarm", "No")
            End If
            If (Ip2Rst And &H2UI) <> 0 Then
                tabel.Rows.Add("Reset Termal %", "Yes")
            Else
                tabel.Rows.Add("Reset Termal %", "No")
            End If

        ElseIf (Ip2Func And &H7FUI) = 4 Then
            tabel.Rows.Add("Input Function 2", "Blocking")
            ' Same six blocking bits as input 1, read from Ip2Blk.
            If (Ip2Blk And &H1UI) <> 0 Then
                tabel.Rows.Add("Block I>", "Yes")
            Else
                tabel.Rows.Add("Block I>", "No")
            End If

            If (Ip2Blk And &H2UI) <> 0 Then
                tabel.Rows.Add("Block I>>", "Yes")
            Else
                tabel.Rows.Add("Block I>>", "No")
            End If
            If (Ip2Blk And &H4UI) <> 0 Then
                tabel.Rows.Add("Block I>>>", "Yes")
            Else
                tabel.Rows.Add("Block I>>>", "No")
            End If
            If (Ip2Blk And &H8UI) <> 0 Then
                tabel.Rows.Add("Block Io>", "Yes")
            Else
                tabel.Rows.Add("Block Io>", "No")
            End If
            If (Ip2Blk And &H10UI) <> 0 Then
                tabel.Rows.Add("Block Io>>", "Yes")
            Else
                tabel.Rows.Add("Block Io>>", "No")
            End If
            If (Ip2Blk And &H20UI) <> 0 Then
                tabel.Rows.Add("Block Termal Overload", "Yes")
            Else
                tabel.Rows.Add("Block Termal Overload", "No")
            End If

        ElseIf (Ip2Func And &H7FUI) = 5 Then
            tabel.Rows.Add("Input Function 2", "TCS")
            ' Ip2TCSDly is divided by 100 with no unit, like input 1's TCS delay.
            tabel.Rows.Add("TCS Delay", (Ip2TCSDly / 100).ToString(TwoDecimal))

        ElseIf (Ip2Func And &H7FUI) = 6 Then
            tabel.Rows.Add("Input Function 2", "Selected Group")
        ElseIf (Ip2Func And &H7FUI) = 7 Then
            tabel.Rows.Add("Input Function 2", "Cold Load Pick-up")

        ElseIf (Ip2Func And &H7FUI) = 8 Then
            tabel.Rows.Add("Input Function 2", "Synchronize Clock")
        End If
        ' Input 2's polarity row comes from bit &H80 of Ip2Func and is always written.
        If (Ip2Func And &H80UI) <> 0 Then
            tabel.Rows.Add("Function Type", "Active High")
        Else
            tabel.Rows.Add("Function Type", "Active Low")
        End If

        '============== OUTPUT ====================
        tabel.Rows.Add(String.Empty, String.Empty)
        ' Output section: output 1 is fixed, and outputs 2 to 4 each pick a mode and then report
        ' the bits that mode uses.
        tabel.Rows.Add("Output", String.Empty)


        ' Output 1 is always labelled Trip; no function variable is read for it.
        tabel.Rows.Add("Function 1", "Trip")

        ' Op1Link is a bit set: &H1 to &H80 stand for I>, I>>, I>>>, Io>, Io>>, thermal OL, Aux1
        ' and Aux2, and &H400 stands for Remote. Bits &H100 and &H200 are not examined for this
        ' output.
        If (Op1Link And &H1UI) <> 0 Then
            tabel.Rows.Add("I>", "Yes")
        Else
            tabel.Rows.Add("I>", "No")
        End If
        If (Op1Link And &H2UI) <> 0 Then
            tabel.Rows.Add("I>>", "Yes")
        Else
            tabel.Rows.Add("I>>", "No")
        End If
        If (Op1Link And &H4UI) <> 0 Then
            tabel.Rows.Add("I>>>", "Yes")
        Else
            tabel.Rows.Add("I>>>", "No")
        End If
        If (Op1Link And &H8UI) <> 0 Then
            tabel.Rows.Add("Io>", "Yes")
        Else
            tabel.Rows.Add("Io>", "No")
        End If
        If (Op1Link And &H10UI) <> 0 Then
            tabel.Rows.Add("Io>>", "Yes")
        Else
            tabel.Rows.Add("Io>>", "No")
        End If
        If (Op1Link And &H20UI) <> 0 Then
            tabel.Rows.Add("Termal OL", "Yes")
        Else
            tabel.Rows.Add("Termal OL", "No")
        End If
        If (Op1Link And &H40UI) <> 0 Then
            tabel.Rows.Add("Aux1", "Yes")
        Else
            tabel.Rows.Add("Aux1", "No")
        End If
        If (Op1Link And &H80UI) <> 0 Then
            tabel.Rows.Add("Aux2", "Yes")
        Else
            tabel.Rows.Add("Aux2", "No")
        End If

        ' Remote sits at &H400 for output 1, whereas outputs 2 to 4 in Trip mode read Remote from
        ' &H100.
        If (Op1Link And &H400UI) <> 0 Then
            tabel.Rows.Add("Remote", "Yes")
        Else
            tabel.Rows.Add("Remote", "No")
        End If
        ' 0 means Manual and any other value means Auto; each output has its own reset row with
        ' this rule.
        If Op1Rst = 0 Then
            tabel.Rows.Add("Reset", "Manual")
        Else
            tabel.Rows.Add("Reset", "Auto")
        End If


        ' The IRF row is placed after output 1's reset row and before Function 2.
        If IRFYesNo = 0 Then
            tabel.Rows.Add("IRF", "No")
        Else
            tabel.Rows.Add("IRF", "Yes")
        End If


        ' Op2Func decides which bit meanings apply to Op2Link. In Start mode (1), &H20 to &H80 are
        ' reported as alarms, &H200 is TCS and &H400 is demand. In Trip mode (2), &H100 is Remote
        ' and &H200 and &H400 are not read. Codes above 3 write no Function 2 row, but the Reset
        ' row after the block is still written.
        If Op2Func = 0 Then
            tabel.Rows.Add("Function 2", "None")
        ElseIf Op2Func = 1 Then
            tabel.Rows.Add("Function 2", "Start")
            If (Op2Link And &H1UI) <> 0 Then
                tabel.Rows.Add("I>", "Yes")
            Else
                tabel.Rows.Add("I>", "No")
            End If
            If (Op2Link And &H2UI) <> 0 Then
                tabel.Rows.Add("I>>", "Yes")
            Else
                tabel.Rows.Add("I>>", "No")
            End If
            If (Op2Link And &H4UI) <> 0 Then
                tabel.Rows.Add("I>>>", "Yes")
            Else
                tabel.Rows.Add("I>>>", "No")
            End If

            If (Op2Link And &H8UI) <> 0 Then
                tabel.Rows.Add("Io>", "Yes")
            Else
                tabel.Rows.Add("Io>", "No")
            End If

            If (Op2Link And &H10UI) <> 0 Then
                tabel.Rows.Add("Io>>", "Yes")
            Else
                tabel.Rows.Add("Io>>", "No")
            End If

            If (Op2Link And &H20UI) <> 0 Then
                tabel.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Thermal OL (Alarm)", "No")
            End If

            If (Op2Link And &H40UI) <> 0 Then
                tabel.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Aux 1 (Alarm)", "No")
            End If

            If (Op2Link And &H80UI) <> 0 Then
                tabel.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Aux 2 (Alarm)", "No")
            End If

            ' &H100 is skipped in Start mode, so a Remote bit set here does not appear in the
            ' report.
            If (Op2Link And &H200UI) <> 0 Then
                tabel.Rows.Add("TCS (Alarm)", "Yes")
            Else
                tabel.Rows.Add("TCS (Alarm)", "No")
            End If

            If (Op2Link And &H400UI) <> 0 Then
                tabel.Rows.Add("Demand (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Demand (Alarm)", "No")
            End If


        ElseIf Op2Func = 2 Then
            ' Trip mode reports nine bits, &H1 to &H100; for example, Op2Link = &H101 shows I> and
            ' Remote as Yes and every other row as No.
            tabel.Rows.Add("Function 2", "Trip")
            If (Op2Link And &H1UI) <> 0 Then
                tabel.Rows.Add("I>", "Yes")
            Else
                tabel.Rows.Add("I>", "No")
            End If
            If (Op2Link And &H2UI) <> 0 Then
                tabel.Rows.Add("I>>", "Yes")
            Else
                tabel.Rows.Add("I>>", "No")
            End If
            If (Op2Link And &H4UI) <> 0 Then
                tabel.Rows.Add("I>>>", "Yes")
            Else
                tabel.Rows.Add("I>>>", "No")
            End If
            If (Op2Link And &H8UI) <> 0 Then
                tabel.Rows.Add("Io>", "Yes")
            Else
                tabel.Rows.Add("Io>", "No")
            End If
            If (Op2Link And &H10UI) <> 0 Then
                tabel.Rows.Add("Io>>", "Yes")
            Else
                tabel.Rows.Add("Io>>", "No")
            End If
            If (Op2Link And &H20UI) <> 0 Then
                tabel.Rows.Add("Thermal OL", "Yes")
            Else
                tabel.Rows.Add("Thermal OL", "No")
            End If
            If (Op2Link And &H40UI) <> 0 Then
                tabel.Rows.Add("Aux 1", "Yes")
            Else
                tabel.Rows.Add("Aux 1", "No")
            End If
            If (Op2Link And &H80UI) <> 0 Then
                tabel.Rows.Add("Aux 2", "Yes")
            Else
                tabel.Rows.Add("Aux 2", "No")
            End If
            If (Op2Link And &H100UI) <> 0 Then
                tabel.Rows.Add("Remote", "Yes")
            Else
                tabel.Rows.Add("Remote", "No")
            End If


        ElseIf Op2Func = 3 Then
            ' CBFP mode reads no link bits, only a delay in hundredths of a second and an
            ' include-aux flag.
            tabel.Rows.Add("Function 2", "CBFP")
            tabel.Rows.Add("Delay", (Op2CBFP_Dly / 100).ToString(TwoDecimal) & " sec")
            ' Only exactly 1 counts as Yes here, unlike the nonzero bit tests elsewhere, so a
            ' stored 2 prints No.
            If Op2CBFP_InclAux = 1 Then
                tabel.Rows.Add("Include Aux", "Yes")
            Else
                tabel.Rows.Add("Include Aux", "No")
            End If

        End If

        ' Output 2's reset row is written whatever Op2Func holds, including None and unmatched
        ' codes.
        If Op2Rst = 0 Then
            tabel.Rows.Add("Reset", "Manual")
        Else
            tabel.Rows.Add("Reset", "Auto")
        End If

        ' Output 3 is decoded exactly like output 2, from Op3Func, Op3Link and the Op3CBFP values,
        ' with the same mode-dependent bit meanings.
        If Op3Func = 0 Then
            tabel.Rows.Add("Function 3", "None")
        ElseIf Op3Func = 1 Then
            tabel.Rows.Add("Function 3", "Start")
            If (Op3Link And &H1UI) <> 0 Then
                tabel.Rows.Add("I>", "Yes")
            Else
                tabel.Rows.Add("I>", "No")
            End If
            If (Op3Link And &H2UI) <> 0 Then
                tabel.Rows.Add("I>>", "Yes")
            Else
                tabel.Rows.Add("I>>", "No")
            End If
            If (Op3Link And &H4UI) <> 0 Then
                tabel.Rows.Add("I>>>", "Yes")
            Else
                tabel.Rows.Add("I>>>", "No")
            End If
            If (Op3Link And &H8UI) <> 0 Then
                tabel.Rows.Add("Io>", "Yes")
            Else
                tabel.Rows.Add("Io>", "No")
            End If
            If (Op3Link And &H10UI) <> 0 Then
                tabel.Rows.Add("Io>>", "Yes")
            Else
                tabel.Rows.Add("Io>>", "No")
            End If
            If (Op3Link And &H20UI) <> 0 Then
                tabel.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Thermal OL (Alarm)", "No")
            End If
            If (Op3Link And &H40UI) <> 0 Then
                tabel.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Aux 1 (Alarm)", "No")
            End If
            If (Op3Link And &H80UI) <> 0 Then
                tabel.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Aux 2 (Alarm)", "No")
            End If
            ' As with output 2, &H200 and &H400 are read only in Start mode.
            If (Op3Link And &H200UI) <> 0 Then
                tabel.Rows.Add("TCS (Alarm)", "Yes")
            Else
                tabel.Rows.Add("TCS (Alarm)", "No")
            End If
            If (Op3Link And &H400UI) <> 0 Then
                tabel.Rows.Add("Demand (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Demand (Alarm)", "No")
            End If

        ElseIf Op3Func = 2 Then
            tabel.Rows.Add("Function 3", "Trip")
            If (Op3Link And &H1UI) <> 0 Then
                tabel.Rows.Add("I>", "Yes")
            Else
                tabel.Rows.Add("I>", "No")
            End If
            If (Op3Link And &H2UI) <> 0 Then
                tabel.Rows.Add("I>>", "Yes")
            Else
                tabel.Rows.Add("I>>", "No")
            End If
            If (Op3Link And &H4UI) <> 0 Then
                tabel.Rows.Add("I>>>", "Yes")
            Else
                tabel.Rows.Add("I>>>", "No")
            End If
            If (Op3Link And &H8UI) <> 0 Then
                tabel.Rows.Add("Io>", "Yes")
            Else
                tabel.Rows.Add("Io>", "No")
            End If
            If (Op3Link And &H10UI) <> 0 Then
                tabel.Rows.Add("Io>>", "Yes")
            Else
                tabel.Rows.Add("Io>>", "No")
            End If
            If (Op3Link And &H20UI) <> 0 Then
                tabel.Rows.Add("Thermal OL", "Yes")
            Else
                tabel.Rows.Add("Thermal OL", "No")
            End If
            If (Op3Link And &H40UI) <> 0 Then
                tabel.Rows.Add("Aux 1", "Yes")
            Else
                tabel.Rows.Add("Aux 1", "No")
            End If
            If (Op3Link And &H80UI) <> 0 Then
                tabel.Rows.Add("Aux 2", "Yes")
            Else
                tabel.Rows.Add("Aux 2", "No")
            End If
            ' In Trip mode Remote comes from &H100.
            If (Op3Link And &H100UI) <> 0 Then
                tabel.Rows.Add("Remote", "Yes")
            Else
                tabel.Rows.Add("Remote", "No")
            End If

        ElseIf Op3Func = 3 Then
            tabel.Rows.Add("Function 3", "CBFP")
            ' Op3CBFP_Dly = 20 becomes 0.2 sec.
            tabel.Rows.Add("Delay", (Op3CBFP_Dly / 100).ToString(TwoDecimal) & " sec")
            If Op3CBFP_InclAux = 1 Then
                tabel.Rows.Add("Include Aux", "Yes")
            Else
                tabel.Rows.Add("Include Aux", "No")
            End If
        End If


        ' Written for every Op3Func value, so the row count of this block always includes one
        ' Reset row.
        If Op3Rst = 0 Then
            tabel.Rows.Add("Reset", "Manual")
        Else
            tabel.Rows.Add("Reset", "Auto")
        End If

        ' Output 4 is decoded exactly like outputs 2 and 3, from the Op4* variables; codes above 3
        ' again add no function row.
        If Op4Func = 0 Then
            tabel.Rows.Add("Function 4", "None")
        ElseIf Op4Func = 1 Then
            tabel.Rows.Add("Function 4", "Start")
            If (Op4Link And &H1UI) <> 0 Then
                tabel.Rows.Add("I>", "Yes")
            Else
                tabel.Rows.Add("I>", "No")
            End If
            If (Op4Link And &H2UI) <> 0 Then
                tabel.Rows.Add("I>>", "Yes")
            Else
                tabel.Rows.Add("I>>", "No")
            End If
            If (Op4Link And &H4UI) <> 0 Then
                tabel.Rows.Add("I>>>", "Yes")
            Else
                tabel.Rows.Add("I>>>", "No")
            End If
            If (Op4Link And &H8UI) <> 0 Then
                tabel.Rows.Add("Io>", "Yes")
            Else
                tabel.Rows.Add("Io>", "No")
            End If
            If (Op4Link And &H10UI) <> 0 Then
                tabel.Rows.Add("Io>>", "Yes")
            Else
                tabel.Rows.Add("Io>>", "No")
            End If
            If (Op4Link And &H20UI) <> 0 Then
                tabel.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Thermal OL (Alarm)", "No")
            End If
            If (Op4Link And &H40UI) <> 0 Then
                tabel.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Aux 1 (Alarm)", "No")
            End If
            If (Op4Link And &H80UI) <> 0 Then
                tabel.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Aux 2 (Alarm)", "No")
            End If
            If (Op4Link And &H200UI) <> 0 Then
                tabel.Rows.Add("TCS (Alarm)", "Yes")
            Else
                tabel.Rows.Add("TCS (Alarm)", "No")
            End If
            If (Op4Link And &H400UI) <> 0 Then
                tabel.Rows.Add("Demand (Alarm)", "Yes")
            Else
                tabel.Rows.Add("Demand (Alarm)", "No")
            End If

        ElseIf Op4Func = 2 Then
            tabel.Rows.Add("Function 4", "Trip")
            If (Op4Link And &H1UI) <> 0 Then
                tabel.Rows.Add("I>", "Yes")
            Else
                tabel.Rows.Add("I>", "No")
            End If

            If (Op4Link And &H2UI) <> 0 Then
                tabel.Rows.Add("I>>", "Yes")
            Else
                tabel.Rows.Add("I>>", "No")
            End If
            If (Op4Link And &H4UI) <> 0 Then
                tabel.Rows.Add("I>>>", "Yes")
            Else
                tabel.Rows.Add("I>>>", "No")
            End If

            If (Op4Link And &H8UI) <> 0 Then
                tabel.Rows.Add("Io>", "Yes")
            Else
                tabel.Rows.Add("Io>", "No")
            End If

            If (Op4Link And &H10UI) <> 0 Then
                tabel.Rows.Add("Io>>", "Yes")
            Else
                tabel.Rows.Add("Io>>", "No")
            End If

            If (Op4Link And &H20UI) <> 0 Then
                tabel.Rows.Add("Thermal OL", "Yes")
            Else
                tabel.Rows.Add("Thermal OL", "No")
            End If


            If (Op4Link And &H40UI) <> 0 Then
                tabel.Rows.Add("Aux 1", "Yes")
            Else
                tabel.Rows.Add("Aux 1", "No")
            End If

            If (Op4Link And &H80UI) <> 0 Then
                tabel.Rows.Add("Aux 2", "Yes")
            Else
                tabel.Rows.Add("Aux 2", "No")
            End If

            ' Trip mode for output 4 also reads Remote from &H100.
            If (Op4Link And &H100UI) <> 0 Then
                tabel.Rows.Add("Remote", "Yes")
            Else
                tabel.Rows.Add("Remote", "No")
            End If


        ElseIf Op4Func = 3 Then
            tabel.Rows.Add("Function 4", "CBFP")
            tabel.Rows.Add("Delay", (Op4CBFP_Dly / 100).ToString(TwoDecimal) & " sec")
            ' Only a stored 1 prints Yes for output 4's include-aux flag.
            If Op4CBFP_InclAux = 1 Then
                tabel.Rows.Add("Include Aux", "Yes")
            Else
                tabel.Rows.Add("Include Aux", "No")
            End If



        End If
        ' The last row of the report is output 4's reset mode.
        If Op4Rst = 0 Then
            tabel.Rows.Add("Reset", "Manual")
        Else
            tabel.Rows.Add("Reset", "Auto")
        End If


        ' The finished table is passed to sendToExcel with False as its second argument. This
        ' method itself writes nothing to disk; every step above only adds rows.
        sendToExcel(tabel, False)
        ' A constant 1 that is independent of the settings and of what sendToExcel did.
        Return 1

    End Function

End Module
