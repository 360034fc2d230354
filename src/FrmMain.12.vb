' Clamps the shared setting fields to the ranges the X10, X15 and X20 form controls accept, and
' loads the X20 settings into the X20 controls. Each check_setting_limits_ routine works directly
' on fields shared across the form. List indexes are bounded by the matching control's item count,
' numeric values by a control's Minimum and Maximum, and the rest by fixed limits. Fields held in
' hundredths are compared against control limits multiplied by 100. Set_to_Configuration_X20 then
' copies those fields into the X20 controls, scaling back where needed and toggling key_pressed
' around some assignments.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Settings"

    ''' <summary>
    ''' Pushes the current field values into the X20 controls. The SelectedIndex and Value
    ''' assignments take the fields as they are. check_setting_limits_X20 clamps the same fields to
    ''' the same controls' ranges, so calling it first keeps every assignment in range.
    ''' </summary>
    Private Sub Set_to_Configuration_X20()

        ' Freq and TimeWindow are assigned while key_pressed still holds whatever value it had on
        ' entry.
        ctrFreq_X20.SelectedIndex = CInt(Freq)
        ctrTimeWindow_X20.Value = TimeWindow

        ' key_pressed stays 1 while the block from ECTPri through RstScroll is assigned, then
        ' drops to 0. CLPULevel is assigned with the flag at 0.
        key_pressed = 1

        ctrECTPri_X20.Value = ECTPri
        ' Only SynTime = 1 checks the box. A value of 0, or any other value, leaves it unchecked.
        ctrSynTime_X20.Checked = IIf(SynTime = 1, True, False)
        ctrDateFormat_X20.SelectedIndex = CInt(DateFormat)
        ctrTimeFormat_X20.SelectedIndex = CInt(TimeFormat)
        ctrChangeGrp_X20.SelectedIndex = CInt(ChangeGrp)
        ctrSettingGrp_X20.SelectedIndex = CInt(SettingGrp)
        ctrLCDOnTime_X20.Value = LCDOnTime
        ctrLCDBrightness_X20.SelectedIndex = CInt(LCDBrightness)
        ctrRstScroll_X20.SelectedIndex = CInt(RstScroll)
        key_pressed = 0

        ctrCLPULevel_X20.Value = CLPULevel
        key_pressed = 1
        ' CLPUDelay is stored in hundredths of the control's unit. A stored 250 is shown as 2.5,
        ' and the / operator yields a Double.
        ctrCLPUDelay_X20.Value = CLPUDelay / 100
        key_pressed = 0

        ' CLPUElement is a bit mask. Bit value 8 drives ctrCLPU_IEFLow_X20 and 16 drives
        ' ctrCLPU_IEFHigh_X20: a value of 24 checks both boxes, while 8 checks only the first.
        ctrCLPU_IEFLow_X20.Checked = IIf((CLPUElement And 8) <> 0, True, False)
        ctrCLPU_IEFHigh_X20.Checked = IIf((CLPUElement And 16) <> 0, True, False)

    End Sub

#End Region

    ''' <summary>
    ''' List indexes are clamped only from above, to Items.Count - 1 of the matching X10 control, so
    ''' index 7 on a five-item list becomes 4. Current is capped at 1. LCDOnTime is held inside the
    ''' control's Minimum..Maximum. The four sensitivity values are raised to at least 30 and have
    ''' no upper cap.
    ''' </summary>
    Private Sub check_setting_limits_X10()
        If Freq >= ctrFreq_X10.Items.Count Then Freq = ctrFreq_X10.Items.Count - 1
        If Current > 1 Then Current = 1
        If DateFormat >= ctrDateFormat_X10.Items.Count Then DateFormat = ctrDateFormat_X10.Items.Count - 1
        If TimeFormat >= ctrTimeFormat_X10.Items.Count Then TimeFormat = ctrTimeFormat_X10.Items.Count - 1
        If ChangeGrp >= ctrChangeGrp_X10.Items.Count Then ChangeGrp = ctrChangeGrp_X10.Items.Count - 1
        If SettingGrp >= ctrSettingGrp_X10.Items.Count Then SettingGrp = ctrSettingGrp_X10.Items.Count - 1
        If LCDOnTime < ctrLCDOnTime_X10.Minimum Then LCDOnTime = ctrLCDOnTime_X10.Minimum
        If LCDOnTime > ctrLCDOnTime_X10.Maximum Then LCDOnTime = ctrLCDOnTime_X10.Maximum
        If LCDBrightness >= ctrLCDBrightness_X10.Items.Count Then LCDBrightness = ctrLCDBrightness_X10.Items.Count - 1
        If RstScroll >= ctrRstScroll_X10.Items.Count Then RstScroll = ctrRstScroll_X10.Items.Count - 1
        If Sensitivity_G1_P1 < 30 Then Sensitivity_G1_P1 = 30
        If Sensitivity_G1_P2 < 30 Then Sensitivity_G1_P2 = 30
        If Sensitivity_G2_P1 < 30 Then Sensitivity_G2_P1 = 30
        If Sensitivity_G2_P2 < 30 Then Sensitivity_G2_P2 = 30
    End Sub

    ''' <summary>
    ''' Applies the same clamps as the X10 routine, checked against the X15 controls, and
    ''' additionally bounds EDM_MonitorRate.
    ''' </summary>
    Private Sub check_setting_limits_X15()
        If Freq >= ctrFreq_X15.Items.Count Then Freq = ctrFreq_X15.Items.Count - 1
        If Current > 1 Then Current = 1
        If DateFormat >= ctrDateFormat_X15.Items.Count Then DateFormat = ctrDateFormat_X15.Items.Count - 1
        If TimeFormat >= ctrTimeFormat_X15.Items.Count Then TimeFormat = ctrTimeFormat_X15.Items.Count - 1
        If ChangeGrp >= ctrChangeGrp_X15.Items.Count Then ChangeGrp = ctrChangeGrp_X15.Items.Count - 1
        If SettingGrp >= ctrSettingGrp_X15.Items.Count Then SettingGrp = ctrSettingGrp_X15.Items.Count - 1
        If LCDOnTime < ctrLCDOnTime_X15.Minimum Then LCDOnTime = ctrLCDOnTime_X15.Minimum
        If LCDOnTime > ctrLCDOnTime_X15.Maximum Then LCDOnTime = ctrLCDOnTime_X15.Maximum
        If LCDBrightness >= ctrLCDBrightness_X15.Items.Count Then LCDBrightness = ctrLCDBrightness_X15.Items.Count - 1
        If RstScroll >= ctrRstScroll_X15.Items.Count Then RstScroll = ctrRstScroll_X15.Items.Count - 1
        ' Out-of-range rates are reset to 1 rather than moved to the nearest bound, so both 0 and
        ' 5 become 1.
        If EDM_MonitorRate > 3 Or EDM_MonitorRate < 1 Then EDM_MonitorRate = 1
        If Sensitivity_G1_P1 < 30 Then Sensitivity_G1_P1 = 30
        If Sensitivity_G1_P2 < 30 Then Sensitivity_G1_P2 = 30
        If Sensitivity_G2_P1 < 30 Then Sensitivity_G2_P1 = 30
        If Sensitivity_G2_P2 < 30 Then Sensitivity_G2_P2 = 30
    End Sub

    ''' <summary>
    ''' Group 1 and group 2 fields (_G1, _G2) get identical limits. A field compared with a control
    ''' limit times 100 is kept in hundredths of that control's unit. Fields with no matching
    ''' control check use fixed numeric bounds.
    ''' </summary>
    Private Sub check_setting_limits_X20()
        If Freq >= ctrFreq_X20.Items.Count Then Freq = ctrFreq_X20.Items.Count - 1
        ' Using <= and >= only rewrites a value that already equals a limit with that same value,
        ' so the result matches a plain clamp.
        If TimeWindow <= ctrTimeWindow_X20.Minimum Then TimeWindow = ctrTimeWindow_X20.Minimum
        If TimeWindow >= ctrTimeWindow_X20.Maximum Then TimeWindow = ctrTimeWindow_X20.Maximum

        ' LCTPri has fixed bounds of 5..3000 that are not tied to any control.
        If LCTPri < 5 Then LCTPri = 5
        If LCTPri > 3000 Then LCTPri = 3000
        ' Whatever this clamp produces, the next assignment sets ECTPri to 5, so ECTPri always
        ' leaves this method as 5.
        If ECTPri < ctrECTPri_X20.Minimum Then ECTPri = ctrECTPri_X20.Minimum
        If ECTPri > ctrECTPri_X20.Maximum Then ECTPri = ctrECTPri_X20.Maximum

        'IEDMT-819
        ECTPri = 5

        ' Capping SynTime at 1 matches the checkbox test in Set_to_Configuration_X20, where only 1
        ' counts as checked.
        If SynTime > 1 Then SynTime = 1
        If DateFormat >= ctrDateFormat_X20.Items.Count Then DateFormat = ctrDateFormat_X20.Items.Count - 1
        If TimeFormat >= ctrTimeFormat_X20.Items.Count Then TimeFormat = ctrTimeFormat_X20.Items.Count - 1
        If ChangeGrp >= ctrChangeGrp_X20.Items.Count Then ChangeGrp = ctrChangeGrp_X20.Items.Count - 1
        If SettingGrp >= ctrSettingGrp_X20.Items.Count Then SettingGrp = ctrSettingGrp_X20.Items.Count - 1
        If LCDOnTime < ctrLCDOnTime_X20.Minimum Then LCDOnTime = ctrLCDOnTime_X20.Minimum
        If LCDOnTime > ctrLCDOnTime_X20.Maximum Then LCDOnTime = ctrLCDOnTime_X20.Maximum
        If LCDBrightness >= ctrLCDBrightness_X20.Items.Count Then LCDBrightness = ctrLCDBrightness_X20.Items.Count - 1
        If RstScroll >= ctrRstScroll_X20.Items.Count Then RstScroll = ctrRstScroll_X20.Items.Count - 1

        ' IdmdThreshold is kept within 10..2000 and tIdmdDly within 3..10000, both as fixed
        ' bounds.
        If IdmdThreshold < 10.0 Then IdmdThreshold = 10
        If IdmdThreshold > 2000 Then IdmdThreshold = 2000
        If tIdmdDly < 3.0 Then tIdmdDly = 3
        If tIdmdDly > 10000 Then tIdmdDly = 10000
        If CLPULevel < ctrCLPULevel_X20.Minimum Then CLPULevel = ctrCLPULevel_X20.Minimum
        If CLPULevel > ctrCLPULevel_X20.Maximum Then CLPULevel = ctrCLPULevel_X20.Maximum
        ' CLPUDelay is in hundredths. With a control Minimum of 0.5, for example, the field floor
        ' is 50, and Set_to_Configuration_X20 divides by 100 to show 0.5.
        If CLPUDelay < (ctrCLPUDelay_X20.Minimum * 100) Then CLPUDelay = ctrCLPUDelay_X20.Minimum * 100
        If CLPUDelay > (ctrCLPUDelay_X20.Maximum * 100) Then CLPUDelay = ctrCLPUDelay_X20.Maximum * 100
        ' The cap of 63 is the largest six-bit mask. A larger value such as 70 becomes 63, which
        ' sets all six low bits.
        If CLPUElement > 63 Then CLPUElement = 63
        ' The ILow fields use fixed bounds: threshold 10..2500, delay type at most 1, curve index
        ' at most 4, Tms 1..100, and delay 0..10000. The IHigh and IxHigh fields below follow the
        ' same pattern with thresholds of 50..4000.
        If ILowThreshold_G1 < 10.0 Then ILowThreshold_G1 = 10
        If ILowThreshold_G1 > 2500 Then ILowThreshold_G1 = 2500
        If ILowDlyType_G1 > 1 Then ILowDlyType_G1 = 1
        If ILowIDMTCurve_G1 > 4 Then ILowIDMTCurve_G1 = 4
        If ILowTms_G1 < 1.0 Then ILowTms_G1 = 1
        If ILowTms_G1 > 100.0 Then ILowTms_G1 = 100
        If ILowDly_G1 < 0 Then ILowDly_G1 = 0
        If ILowDly_G1 > 10000 Then ILowDly_G1 = 10000
        If IHighThreshold_G1 < 50.0 Then IHighThreshold_G1 = 50
        If IHighThreshold_G1 > 4000 Then IHighThreshold_G1 = 4000
        If IHighDly_G1 < 0 Then IHighDly_G1 = 0
        If IHighDly_G1 > 10000 Then IHighDly_G1 = 10000
        If IxHighSample_G1 > 1 Then IxHighSample_G1 = 1
        If IxHighThreshold_G1 < 50.0 Then IxHighThreshold_G1 = 50
        If IxHighThreshold_G1 > 4000 Then IxHighThreshold_G1 = 4000
        If IxHighDly_G1 < 0 Then IxHighDly_G1 = 0
        If IxHighDly_G1 > 10000 Then IxHighDly_G1 = 10000
        ' The earth-fault thresholds, Tms and delays are stored in hundredths against the _G1_X20
        ' controls. Delay type and curve are list indexes capped at Items.Count - 1.
        If EFLowThreshold_G1 < (ctrEFLowThreshold_G1_X20.Minimum * 100) Then EFLowThreshold_G1 = ctrEFLowThreshold_G1_X20.Minimum * 100
        If EFLowThreshold_G1 > (ctrEFLowThreshold_G1_X20.Maximum * 100) Then EFLowThreshold_G1 = ctrEFLowThreshold_G1_X20.Maximum * 100
        If EFLowDlyType_G1 >= ctrEFLowDlyType_G1_X20.Items.Count Then EFLowDlyType_G1 = ctrEFLowDlyType_G1_X20.Items.Count - 1
        If EFLowIDMTCurve_G1 >= ctrEFLowIDMTCurve_G1_X20.Items.Count Then EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X20.Items.Count - 1
        If EFLowTms_G1 < (ctrEFLowTMS_G1_X20.Minimum * 100) Then EFLowTms_G1 = ctrEFLowTMS_G1_X20.Minimum * 100
        If EFLowTms_G1 > (ctrEFLowTMS_G1_X20.Maximum * 100) Then EFLowTms_G1 = ctrEFLowTMS_G1_X20.Maximum * 100
        If EFLowDly_G1 < (ctrEFLowDly_G1_X20.Minimum * 100) Then EFLowDly_G1 = ctrEFLowDly_G1_X20.Minimum * 100
        If EFLowDly_G1 > (ctrEFLowDly_G1_X20.Maximum * 100) Then EFLowDly_G1 = ctrEFLowDly_G1_X20.Maximum * 100
        If EFHighThreshold_G1 < (ctrEFHighThreshold_G1_X20.Minimum * 100) Then EFHighThreshold_G1 = ctrEFHighThreshold_G1_X20.Minimum * 100
        If EFHighThreshold_G1 > (ctrEFHighThreshold_G1_X20.Maximum * 100) Then EFHighThreshold_G1 = ctrEFHighThreshold_G1_X20.Maximum * 100
        If EFHighDly_G1 < (ctrEFHighDly_G1_X20.Minimum * 100) Then EFHighDly_G1 = ctrEFHighDly_G1_X20.Minimum * 100
        If EFHighDly_G1 > (ctrEFHighDly_G1_X20.Maximum * 100) Then EFHighDly_G1 = ctrEFHighDly_G1_X20.Maximum * 100
        ' Thermal limits are threshold 10..300, T 1..200, k 100..150, and trip and alarm levels
        ' 50..200.
        If ThmlThreshold_G1 < 10.0 Then ThmlThreshold_G1 = 10
        If ThmlThreshold_G1 > 300 Then ThmlThreshold_G1 = 300
        If Thml_T_G1 < 1 Then Thml_T_G1 = 1
        If Thml_T_G1 > 200 Then Thml_T_G1 = 200
        If Thml_k_G1 < 100 Then Thml_k_G1 = 100
        If Thml_k_G1 > 150.0 Then Thml_k_G1 = 150
        If Thml_Trip_G1 < 50 Then Thml_Trip_G1 = 50
        If Thml_Trip_G1 > 200 Then Thml_Trip_G1 = 200
        If Thml_Alrm_G1 < 50 Then Thml_Alrm_G1 = 50
        If Thml_Alrm_G1 > 200 Then Thml_Alrm_G1 = 200
        ' Group 2 repeats the group 1 limits exactly, with the earth-fault fields checked against
        ' the _G2_X20 controls.
        If ILowThreshold_G2 < 10.0 Then ILowThreshold_G2 = 10
        If ILowThreshold_G2 > 2500 Then ILowThreshold_G2 = 2500
        If ILowDlyType_G2 > 1 Then ILowDlyType_G2 = 1
        If ILowIDMTCurve_G2 > 4 Then ILowIDMTCurve_G2 = 4
        If ILowTms_G2 < 1.0 Then ILowTms_G2 = 1
        If ILowTms_G2 > 100.0 Then ILowTms_G2 = 100
        If ILowDly_G2 < 0 Then ILowDly_G2 = 0
        If ILowDly_G2 > 10000 Then ILowDly_G2 = 10000
        If IHighThreshold_G2 < 50.0 Then IHighThreshold_G2 = 50
        If IHighThreshold_G2 > 4000 Then IHighThreshold_G2 = 4000
        If IHighDly_G2 < 0 Then IHighDly_G2 = 0
        If IHighDly_G2 > 10000 Then IHighDly_G2 = 10000
        If IxHighSample_G2 > 1 Then IxHighSample_G2 = 1
        If IxHighThreshold_G2 < 50.0 Then IxHighThreshold_G2 = 50
        If IxHighThreshold_G2 > 4000 Then IxHighThreshold_G2 = 4000
        If IxHighDly_G2 < 0 Then IxHighDly_G2 = 0
        If IxHighDly_G2 > 10000 Then IxHighDly_G2 = 10000
        If EFLowThreshold_G2 < (ctrEFLowThreshold_G2_X20.Minimum * 100) Then EFLowThreshold_G2 = ctrEFLowThreshold_G2_X20.Minimum * 100
        If EFLowThreshold_G2 > (ctrEFLowThreshold_G2_X20.Maximum * 100) Then EFLowThreshold_G2 = ctrEFLowThreshold_G2_X20.Maximum * 100
        If EFLowDlyType_G2 >= ctrEFLowDlyType_G2_X20.Items.Count Then EFLowDlyType_G2 = ctrEFLowDlyType_G2_X20.Items.Count - 1
        If EFLowIDMTCurve_G2 >= ctrEFLowIDMTCurve_G2_X20.Items.Count Then EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X20.Items.Count - 1
        If EFLowTms_G2 < (ctrEFLowTms_G2_X20.Minimum * 100) Then EFLowTms_G2 = ctrEFLowTms_G2_X20.Minimum * 100
        If EFLowTms_G2 > (ctrEFLowTms_G2_X20.Maximum * 100) Then EFLowTms_G2 = ctrEFLowTms_G2_X20.Maximum * 100
        If EFLowDly_G2 < (ctrEFLowDly_G2_X20.Minimum * 100) Then EFLowDly_G2 = ctrEFLowDly_G2_X20.Minimum * 100
        If EFLowDly_G2 > (ctrEFLowDly_G2_X20.Maximum * 100) Then EFLowDly_G2 = ctrEFLowDly_G2_X20.Maximum * 100
        If EFHighThreshold_G2 < (ctrEFHighThreshold_G2_X20.Minimum * 100) Then EFHighThreshold_G2 = ctrEFHighThreshold_G2_X20.Minimum * 100
        If EFHighThreshold_G2 > (ctrEFHighThreshold_G2_X20.Maximum * 100) Then EFHighThreshold_G2 = ctrEFHighThreshold_G2_X20.Maximum * 100
        If EFHighDly_G2 < (ctrEFHighDly_G2_X20.Minimum * 100) Then EFHighDly_G2 = ctrEFHighDly_G2_X20.Minimum * 100
        If EFHighDly_G2 > (ctrEFHighDly_G2_X20.Maximum * 100) Then EFHighDly_G2 = ctrEFHighDly_G2_X20.Maximum * 100
        If ThmlThreshold_G2 < 10.0 Then ThmlThreshold_G2 = 10
        If ThmlThreshold_G2 > 300 Then ThmlThreshold_G2 = 300
        If Thml_T_G2 < 1 Then Thml_T_G2 = 1
        If Thml_T_G2 > 200 Then Thml_T_G2 = 200
        If Thml_k_G2 < 100 Then Thml_k_G2 = 100
        If Thml_k_G2 > 150.0 Then Thml_k_G2 = 150
        If Thml_Trip_G2 < 50 Then Thml_Trip_G2 = 50
        If Thml_Trip_G2 > 200 Then Thml_Trip_G2 = 200
        If Thml_Alrm_G2 < 50 Then Thml_Alrm_G2 = 50
        If Thml_Alrm_G2 > 200 Then Thml_Alrm_G2 = 200
        ' The low seven bits of Ip1Func hold the function code, and bit value 128 is kept as a
        ' separate flag. The code may range up to Items.Count, one above the last list index. With
        ' 10 items, a value of 143 has code 15, which is at least 11, so it becomes 128 Or 10 =
        ' 138.
        If (Ip1Func And 127) >= (ctrIp1Func_X20.Items.Count + 1) Then
            Ip1Func = Ip1Func And 128
            Ip1Func = Ip1Func Or (ctrIp1Func_X20.Items.Count)
        End If
        ' Both input timers are in hundredths, scaled against their X20 controls the same way as
        ' CLPUDelay.
        If Ip1AuxTimer < (ctrIp1AuxTimer_X20.Minimum * 100) Then Ip1AuxTimer = ctrIp1AuxTimer_X20.Minimum * 100
        If Ip1AuxTimer > (ctrIp1AuxTimer_X20.Maximum * 100) Then Ip1AuxTimer = ctrIp1AuxTimer_X20.Maximum * 100
        If Ip1TCSDly < (ctrIp1TCSDly_X20.Minimum * 100) Then Ip1TCSDly = ctrIp1TCSDly_X20.Minimum * 100
        If Ip1TCSDly > (ctrIp1TCSDly_X20.Maximum * 100) Then Ip1TCSDly = ctrIp1TCSDly_X20.Maximum * 100
        ' Ip1Rst is forced to 1 whatever value was loaded.
        Ip1Rst = 1   'default
        ' The block masks are capped at 63, the six-bit maximum. Op1Link and Op2Link below are
        ' capped at 2047, the eleven-bit maximum.
        If Ip1Blk > 63 Then Ip1Blk = 63
        If Op1Rst >= ctrOp1Rst_X20.Items.Count Then Op1Rst = ctrOp1Rst_X20.Items.Count - 1
        If Op1Link > 2047 Then Op1Link = 2047
        If Op2Func >= ctrOp2Func_X20.Items.Count Then Op2Func = ctrOp2Func_X20.Items.Count - 1
        If Op2Rst >= ctrOp2Rst_X20.Items.Count Then Op2Rst = ctrOp2Rst_X20.Items.Count - 1
        If Op2Link > 2047 Then Op2Link = 2047
        ' The output 2 CBFP delay is in hundredths of ctrOp2CBFP_Dly_X20's unit.
        If Op2CBFP_Dly < (ctrOp2CBFP_Dly_X20.Minimum * 100) Then Op2CBFP_Dly = ctrOp2CBFP_Dly_X20.Minimum * 100
        If Op2CBFP_Dly > (ctrOp2CBFP_Dly_X20.Maximum * 100) Then Op2CBFP_Dly = ctrOp2CBFP_Dly_X20.Maximum * 100
        ' Op2CBFP_InclAux is treated as a 0/1 flag, so anything above 1 becomes 1.
        If Op2CBFP_InclAux > 1 Then Op2CBFP_InclAux = 1
    End Sub

End Class
