' Clamps every X30 setting held in the form's fields so each one lies within the range its editor
' accepts, raising low values to the lower bound and cutting high values to the upper bound.
' Bounds come from three places: the item count of list controls, the Minimum and Maximum of
' numeric controls (sometimes multiplied by 100), and fixed literals. The controls must already
' hold their items and limits when this runs, because an empty list gives a last index of -1, and
' CUInt or Convert.ToUInt32 of -1 throws an OverflowException. Each field is checked on its own,
' so the blocks can be reordered without changing the result.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites fields in place and returns nothing. A value already inside its range is left
    ''' alone, so running the method twice gives the same result as running it once.
    ''' </summary>
    Private Sub check_setting_limits_X30()
        ' A field used as a list index must be below Items.Count. For example, with 4 items Freq 7
        ' becomes 3, and Freq 2 is kept.
        If Freq >= ctrFreq_X30.Items.Count Then
            Freq = CUInt(ctrFreq_X30.Items.Count - 1)
        End If

        ' These tests use <= and >=, so a value equal to a bound is simply written back unchanged.
        ' This only costs a redundant assignment.
        If TimeWindow <= ctrTimeWindow_X30.Minimum Then
            TimeWindow = Convert.ToUInt32(ctrTimeWindow_X30.Minimum)
        End If

        If TimeWindow >= ctrTimeWindow_X30.Maximum Then
            TimeWindow = Convert.ToUInt32(ctrTimeWindow_X30.Maximum)
        End If

        ' These limits are literals rather than control bounds, so changing ctrLCTPri-style
        ' control ranges will not move them. Edit both places if the editor's range changes.
        If LCTPri < 5 Then
            LCTPri = 5
        End If

        If LCTPri > 3000 Then
            LCTPri = 3000
        End If

        If ECTPri < ctrECTPri_X30.Minimum Then
            ECTPri = Convert.ToUInt32(ctrECTPri_X30.Minimum)
        End If

        If ECTPri > ctrECTPri_X30.Maximum Then
            ECTPri = Convert.ToUInt32(ctrECTPri_X30.Maximum)
        End If

        ' Only an upper test is made, so this field is limited to 0 or 1 and anything larger
        ' becomes 1.
        If SynTime > 1 Then
            SynTime = 1
        End If

        If DateFormat >= ctrDateFormat_X30.Items.Count Then
            DateFormat = CUInt(ctrDateFormat_X30.Items.Count - 1)
        End If

        If TimeFormat >= ctrTimeFormat_X30.Items.Count Then
            TimeFormat = CUInt(ctrTimeFormat_X30.Items.Count - 1)
        End If

        If ChangeGrp >= ctrChangeGrp_X30.Items.Count Then
            ChangeGrp = CUInt(ctrChangeGrp_X30.Items.Count - 1)
        End If

        If SettingGrp >= ctrSettingGrp_X30.Items.Count Then
            SettingGrp = CUInt(ctrSettingGrp_X30.Items.Count - 1)
        End If

        If LCDOnTime < ctrLCDOnTime_X30.Minimum Then
            LCDOnTime = Convert.ToUInt32(ctrLCDOnTime_X30.Minimum)
        End If

        If LCDOnTime > ctrLCDOnTime_X30.Maximum Then
            LCDOnTime = Convert.ToUInt32(ctrLCDOnTime_X30.Maximum)
        End If

        If LCDBrightness >= ctrLCDBrightness_X30.Items.Count Then
            LCDBrightness = CUInt(ctrLCDBrightness_X30.Items.Count - 1)
        End If

        If RstScroll >= ctrRstScroll_X30.Items.Count Then
            RstScroll = CUInt(ctrRstScroll_X30.Items.Count - 1)
        End If

        If IdmdThreshold < 10 Then
            IdmdThreshold = 10
        End If

        If IdmdThreshold > 2000 Then
            IdmdThreshold = 2000
        End If

        If tIdmdDly < 3 Then
            tIdmdDly = 3
        End If

        If tIdmdDly > 10000 Then
            tIdmdDly = 10000
        End If

        If CLPULevel < ctrCLPULevel_X30.Minimum Then
            CLPULevel = Convert.ToUInt32(ctrCLPULevel_X30.Minimum)
        End If

        If CLPULevel > ctrCLPULevel_X30.Maximum Then
            CLPULevel = Convert.ToUInt32(ctrCLPULevel_X30.Maximum)
        End If

        ' The field is held at 100 times the control's scale, so the control bounds are multiplied
        ' by 100 before comparing. For example, a control Minimum of 1 and Maximum of 60 gives a
        ' field range of 100 to 6000, and a field value of 50 becomes 100.
        If CLPUDelay < ctrCLPUDelay_X30.Minimum * 100 Then
            CLPUDelay = Convert.ToUInt32(ctrCLPUDelay_X30.Minimum * 100)
        End If

        If CLPUDelay > ctrCLPUDelay_X30.Maximum * 100 Then
            CLPUDelay = Convert.ToUInt32(ctrCLPUDelay_X30.Maximum * 100)
        End If

        ' Only the top is capped here, at 63. Values from 0 to 63 pass through untouched.
        If CLPUElement > 63 Then
            CLPUElement = 63
        End If

        ' The group 1 protection settings start here. They use fixed literal ranges for the
        ' current and thermal fields and scaled control bounds for the EF fields.
        If ILowThreshold_G1 < 10 Then
            ILowThreshold_G1 = 10
        End If

        If ILowThreshold_G1 > 2500 Then
            ILowThreshold_G1 = 2500
        End If

        ' The delay type and curve selectors are capped at fixed values (1 and 4) rather than at a
        ' list count. A list holding a different number of entries would not be matched
        ' automatically.
        If ILowDlyType_G1 > 1 Then
            ILowDlyType_G1 = 1
        End If

        If ILowIDMTCurve_G1 > 4 Then
            ILowIDMTCurve_G1 = 4
        End If

        If ILowTms_G1 < 1 Then
            ILowTms_G1 = 1
        End If

        If ILowTms_G1 > 100 Then
            ILowTms_G1 = 100
        End If

        If ILowDly_G1 < 0 Then
            ILowDly_G1 = 0
        End If

        If ILowDly_G1 > 10000 Then
            ILowDly_G1 = 10000
        End If

        If IHighThreshold_G1 < 50 Then
            IHighThreshold_G1 = 50
        End If

        If IHighThreshold_G1 > 4000 Then
            IHighThreshold_G1 = 4000
        End If

        If IHighDly_G1 < 0 Then
            IHighDly_G1 = 0
        End If

        If IHighDly_G1 > 10000 Then
            IHighDly_G1 = 10000
        End If

        If IxHighSample_G1 > 1 Then
            IxHighSample_G1 = 1
        End If

        If IxHighThreshold_G1 < 50 Then
            IxHighThreshold_G1 = 50
        End If

        If IxHighThreshold_G1 > 4000 Then
            IxHighThreshold_G1 = 4000
        End If

        If IxHighDly_G1 < 0 Then
            IxHighDly_G1 = 0
        End If

        If IxHighDly_G1 > 10000 Then
            IxHighDly_G1 = 10000
        End If

        ' The EF thresholds, multipliers and delays all use the control bounds times 100, the same
        ' scaling as CLPUDelay. For example, a Maximum of 2.5 gives a field cap of 250.
        If EFLowThreshold_G1 < ctrEFLowThreshold_G1_X30.Minimum * 100 Then
            EFLowThreshold_G1 = Convert.ToUInt32(ctrEFLowThreshold_G1_X30.Minimum * 100)
        End If

        If EFLowThreshold_G1 > ctrEFLowThreshold_G1_X30.Maximum * 100 Then
            EFLowThreshold_G1 = Convert.ToUInt32(ctrEFLowThreshold_G1_X30.Maximum * 100)
        End If

        ' The EF delay type and curve are list indexes, so they are capped at Items.Count - 1,
        ' unlike the fixed caps used for the group 1 current curve.
        If EFLowDlyType_G1 >= ctrEFLowDlyType_G1_X30.Items.Count Then
            EFLowDlyType_G1 = CUInt(ctrEFLowDlyType_G1_X30.Items.Count - 1)
        End If

        If EFLowIDMTCurve_G1 >= ctrEFLowIDMTCurve_G1_X30.Items.Count Then
            EFLowIDMTCurve_G1 = CUInt(ctrEFLowIDMTCurve_G1_X30.Items.Count - 1)
        End If

        If EFLowTms_G1 < ctrEFLowTMS_G1_X30.Minimum * 100 Then
            EFLowTms_G1 = Convert.ToUInt32(ctrEFLowTMS_G1_X30.Minimum * 100)
        End If

        If EFLowTms_G1 > ctrEFLowTMS_G1_X30.Maximum * 100 Then
            EFLowTms_G1 = Convert.ToUInt32(ctrEFLowTMS_G1_X30.Maximum * 100)
        End If

        If EFLowDly_G1 < ctrEFLowDly_G1_X30.Minimum * 100 Then
            EFLowDly_G1 = Convert.ToUInt32(ctrEFLowDly_G1_X30.Minimum * 100)
        End If

        If EFLowDly_G1 > ctrEFLowDly_G1_X30.Maximum * 100 Then
            EFLowDly_G1 = Convert.ToUInt32(ctrEFLowDly_G1_X30.Maximum * 100)
        End If

        If EFHighThreshold_G1 < ctrEFHighThreshold_G1_X30.Minimum * 100 Then
            EFHighThreshold_G1 = Convert.ToUInt32(ctrEFHighThreshold_G1_X30.Minimum * 100)
        End If

        If EFHighThreshold_G1 > ctrEFHighThreshold_G1_X30.Maximum * 100 Then
            EFHighThreshold_G1 = Convert.ToUInt32(ctrEFHighThreshold_G1_X30.Maximum * 100)
        End If

        If EFHighDly_G1 < ctrEFHighDly_G1_X30.Minimum * 100 Then
            EFHighDly_G1 = Convert.ToUInt32(ctrEFHighDly_G1_X30.Minimum * 100)
        End If

        If EFHighDly_G1 > ctrEFHighDly_G1_X30.Maximum * 100 Then
            EFHighDly_G1 = Convert.ToUInt32(ctrEFHighDly_G1_X30.Maximum * 100)
        End If

        ' The thermal fields use independent fixed ranges. The trip and alarm levels are each
        ' clamped to 50 to 200, and nothing here orders one against the other.
        If ThmlThreshold_G1 < 10 Then
            ThmlThreshold_G1 = 10
        End If

        If ThmlThreshold_G1 > 300 Then
            ThmlThreshold_G1 = 300
        End If

        If Thml_T_G1 < 1 Then
            Thml_T_G1 = 1
        End If

        If Thml_T_G1 > 200 Then
            Thml_T_G1 = 200
        End If

        If Thml_k_G1 < 100 Then
            Thml_k_G1 = 100
        End If

        If Thml_k_G1 > 150 Then
            Thml_k_G1 = 150
        End If

        If Thml_Trip_G1 < 50 Then
            Thml_Trip_G1 = 50
        End If

        If Thml_Trip_G1 > 200 Then
            Thml_Trip_G1 = 200
        End If

        If Thml_Alrm_G1 < 50 Then
            Thml_Alrm_G1 = 50
        End If

        If Thml_Alrm_G1 > 200 Then
            Thml_Alrm_G1 = 200
        End If

        ' Group 2 repeats the group 1 checks with identical literals and the matching _G2
        ' controls. A limit changed for one group must be changed in the other to keep them alike.
        If ILowThreshold_G2 < 10 Then
            ILowThreshold_G2 = 10
        End If

        If ILowThreshold_G2 > 2500 Then
            ILowThreshold_G2 = 2500
        End If

        If ILowDlyType_G2 > 1 Then
            ILowDlyType_G2 = 1
        End If

        If ILowIDMTCurve_G2 > 4 Then
            ILowIDMTCurve_G2 = 4
        End If

        If ILowTms_G2 < 1 Then
            ILowTms_G2 = 1
        End If

        If ILowTms_G2 > 100 Then
            ILowTms_G2 = 100
        End If

        If ILowDly_G2 < 0 Then
            ILowDly_G2 = 0
        End If

        If ILowDly_G2 > 10000 Then
            ILowDly_G2 = 10000
        End If

        If IHighThreshold_G2 < 50 Then
            IHighThreshold_G2 = 50
        End If

        If IHighThreshold_G2 > 4000 Then
            IHighThreshold_G2 = 4000
        End If

        If IHighDly_G2 < 0 Then
            IHighDly_G2 = 0
        End If

        If IHighDly_G2 > 10000 Then
            IHighDly_G2 = 10000
        End If

        If IxHighSample_G2 > 1 Then
            IxHighSample_G2 = 1
        End If

        If IxHighThreshold_G2 < 50 Then
            IxHighThreshold_G2 = 50
        End If

        If IxHighThreshold_G2 > 4000 Then
            IxHighThreshold_G2 = 4000
        End If

        If IxHighDly_G2 < 0 Then
            IxHighDly_G2 = 0
        End If

        If IxHighDly_G2 > 10000 Then
            IxHighDly_G2 = 10000
        End If

        If EFLowThreshold_G2 < ctrEFLowThreshold_G2_X30.Minimum * 100 Then
            EFLowThreshold_G2 = Convert.ToUInt32(ctrEFLowThreshold_G2_X30.Minimum * 100)
        End If

        If EFLowThreshold_G2 > ctrEFLowThreshold_G2_X30.Maximum * 100 Then
            EFLowThreshold_G2 = Convert.ToUInt32(ctrEFLowThreshold_G2_X30.Maximum * 100)
        End If

        If EFLowDlyType_G2 >= ctrEFLowDlyType_G2_X30.Items.Count Then
            EFLowDlyType_G2 = CUInt(ctrEFLowDlyType_G2_X30.Items.Count - 1)
        End If

        If EFLowIDMTCurve_G2 >= ctrEFLowIDMTCurve_G2_X30.Items.Count Then
            EFLowIDMTCurve_G2 = CUInt(ctrEFLowIDMTCurve_G2_X30.Items.Count - 1)
        End If

        If EFLowTms_G2 < ctrEFLowTms_G2_X30.Minimum * 100 Then
            EFLowTms_G2 = Convert.ToUInt32(ctrEFLowTms_G2_X30.Minimum * 100)
        End If

        If EFLowTms_G2 > ctrEFLowTms_G2_X30.Maximum * 100 Then
            EFLowTms_G2 = Convert.ToUInt32(ctrEFLowTms_G2_X30.Maximum * 100)
        End If

        If EFLowDly_G2 < ctrEFLowDly_G2_X30.Minimum * 100 Then
            EFLowDly_G2 = Convert.ToUInt32(ctrEFLowDly_G2_X30.Minimum * 100)
        End If

        If EFLowDly_G2 > ctrEFLowDly_G2_X30.Maximum * 100 Then
            EFLowDly_G2 = Convert.ToUInt32(ctrEFLowDly_G2_X30.Maximum * 100)
        End If

        If EFHighThreshold_G2 < ctrEFHighThreshold_G2_X30.Minimum * 100 Then
            EFHighThreshold_G2 = Convert.ToUInt32(ctrEFHighThreshold_G2_X30.Minimum * 100)
        End If

        If EFHighThreshold_G2 > ctrEFHighThreshold_G2_X30.Maximum * 100 Then
            EFHighThreshold_G2 = Convert.ToUInt32(ctrEFHighThreshold_G2_X30.Maximum * 100)
        End If

        If EFHighDly_G2 < ctrEFHighDly_G2_X30.Minimum * 100 Then
            EFHighDly_G2 = Convert.ToUInt32(ctrEFHighDly_G2_X30.Minimum * 100)
        End If

        If EFHighDly_G2 > ctrEFHighDly_G2_X30.Maximum * 100 Then
            EFHighDly_G2 = Convert.ToUInt32(ctrEFHighDly_G2_X30.Maximum * 100)
        End If

        If ThmlThreshold_G2 < 10 Then
            ThmlThreshold_G2 = 10
        End If

        If ThmlThreshold_G2 > 300 Then
            ThmlThreshold_G2 = 300
        End If

        If Thml_T_G2 < 1 Then
            Thml_T_G2 = 1
        End If

        If Thml_T_G2 > 200 Then
            Thml_T_G2 = 200
        End If

        If Thml_k_G2 < 100 Then
            Thml_k_G2 = 100
        End If

        If Thml_k_G2 > 150 Then
            Thml_k_G2 = 150
        End If

        If Thml_Trip_G2 < 50 Then
            Thml_Trip_G2 = 50
        End If

        If Thml_Trip_G2 > 200 Then
            Thml_Trip_G2 = 200
        End If

        If Thml_Alrm_G2 < 50 Then
            Thml_Alrm_G2 = 50
        End If

        If Thml_Alrm_G2 > 200 Then
            Thml_Alrm_G2 = 200
        End If

        ' Only the low seven bits are treated as the list index, while bit 7 (&H80) is kept as a
        ' separate flag. When the index is too large, the field is rebuilt as that flag bit Or'd
        ' with the last index, which clears every other bit. For example, &H85 with 4 items
        ' becomes &H83.
        If (Ip1Func And &H7F) >= ctrIp1Func_X30.Items.Count Then
            Ip1Func = (Ip1Func And &H80)
            Ip1Func = Ip1Func Or CUInt(ctrIp1Func_X30.Items.Count - 1)
        End If

        ' The auxiliary timer and TCS delay use the same times-100 scaling as the other scaled
        ' fields.
        If Ip1AuxTimer < ctrIp1AuxTimer_X30.Minimum * 100 Then
            Ip1AuxTimer = Convert.ToUInt32(ctrIp1AuxTimer_X30.Minimum * 100)
        End If

        If Ip1AuxTimer > ctrIp1AuxTimer_X30.Maximum * 100 Then
            Ip1AuxTimer = Convert.ToUInt32(ctrIp1AuxTimer_X30.Maximum * 100)
        End If

        If Ip1TCSDly < ctrIp1TCSDly_X30.Minimum * 100 Then
            Ip1TCSDly = Convert.ToUInt32(ctrIp1TCSDly_X30.Minimum * 100)
        End If

        If Ip1TCSDly > ctrIp1TCSDly_X30.Maximum * 100 Then
            Ip1TCSDly = Convert.ToUInt32(ctrIp1TCSDly_X30.Maximum * 100)
        End If

        ' This is set to 1 whatever value it held before, so any reset choice loaded for input 1
        ' is overwritten every time the method runs.
        Ip1Rst = CUInt(1)

        ' Only the top is capped here, at 63, the same limit as CLPUElement.
        If Ip1Blk > 63 Then
            Ip1Blk = 63
        End If

        ' Input 2 follows the input 1 rule: bit 7 is kept and the low seven bits are capped at the
        ' last list index.
        If (Ip2Func And &H7F) >= ctrIp2Func_X30.Items.Count Then
            Ip2Func = (Ip2Func And &H80)
            Ip2Func = Ip2Func Or CUInt(ctrIp2Func_X30.Items.Count - 1)
        End If

        If Ip2AuxTimer < ctrIp2AuxTimer_X30.Minimum * 100 Then
            ' CUInt is used here where input 1 uses Convert.ToUInt32. Both round a fractional
            ' scaled bound to the nearest integer and both throw on a negative value.
            Ip2AuxTimer = CUInt(ctrIp2AuxTimer_X30.Minimum * 100)
        End If

        If Ip2AuxTimer > ctrIp2AuxTimer_X30.Maximum * 100 Then
            Ip2AuxTimer = CUInt(ctrIp2AuxTimer_X30.Maximum * 100)
        End If

        If Ip2TCSDly < ctrIp2TCSDly_X30.Minimum * 100 Then
            Ip2TCSDly = CUInt(ctrIp2TCSDly_X30.Minimum * 100)
        End If

        If Ip2TCSDly > ctrIp2TCSDly_X30.Maximum * 100 Then
            Ip2TCSDly = CUInt(ctrIp2TCSDly_X30.Maximum * 100)
        End If

        ' Like Ip1Rst, this is forced to 1 on every call.
        Ip2Rst = CUInt(1)

        If Ip2Blk > 63 Then
            Ip2Blk = 63
        End If

        ' The output reset modes are list indexes, capped at Items.Count - 1 of their own
        ' controls.
        If Op1Rst >= ctrOp1Rst_X30.Items.Count Then
            Op1Rst = CUInt(ctrOp1Rst_X30.Items.Count - 1)
        End If

        ' The link fields are capped at 2047 with no lower test, so any value from 0 to 2047
        ' passes through.
        If Op1Link > 2047 Then
            Op1Link = 2047
        End If

        If Op2Func >= ctrOp2Func_X30.Items.Count Then
            Op2Func = CUInt(ctrOp2Func_X30.Items.Count - 1)
        End If

        If Op2Rst >= ctrOp2Rst_X30.Items.Count Then
            Op2Rst = CUInt(ctrOp2Rst_X30.Items.Count - 1)
        End If

        If Op2Link > 2047 Then
            Op2Link = 2047
        End If

        ' The CBFP delays are compared against the control bounds times 100. For example, a
        ' control range of 0.1 to 1 gives 10 to 100 in the field.
        If Op2CBFP_Dly < ctrOp2CBFP_Dly_X30.Minimum * 100 Then
            Op2CBFP_Dly = Convert.ToUInt32(ctrOp2CBFP_Dly_X30.Minimum * 100)
        End If

        If Op2CBFP_Dly > ctrOp2CBFP_Dly_X30.Maximum * 100 Then
            Op2CBFP_Dly = Convert.ToUInt32(ctrOp2CBFP_Dly_X30.Maximum * 100)
        End If

        ' The include-auxiliary flag may only be 0 or 1, so anything larger is forced to 1.
        If Op2CBFP_InclAux > 1 Then
            Op2CBFP_InclAux = 1
        End If

        ' Convert.ToUInt32 is used here instead of CUInt, with the same effect. An empty list
        ' still throws on the -1 index.
        If Op3Func >= ctrOp3Func_X30.Items.Count Then
            Op3Func = Convert.ToUInt32(ctrOp3Func_X30.Items.Count - 1)
        End If

        If Op3Rst >= ctrOp3Rst_X30.Items.Count Then
            Op3Rst = Convert.ToUInt32(ctrOp3Rst_X30.Items.Count - 1)
        End If

        If Op3Link > 2047 Then
            Op3Link = 2047
        End If

        If Op3CBFP_Dly < ctrOp3CBFP_Dly_X30.Minimum * 100 Then
            Op3CBFP_Dly = Convert.ToUInt32(ctrOp3CBFP_Dly_X30.Minimum * 100)
        End If

        If Op3CBFP_Dly > ctrOp3CBFP_Dly_X30.Maximum * 100 Then
            Op3CBFP_Dly = Convert.ToUInt32(ctrOp3CBFP_Dly_X30.Maximum * 100)
        End If

        If Op3CBFP_InclAux > 1 Then
            Op3CBFP_InclAux = 1
        End If

        ' Output 4 repeats the output 2 and 3 checks with its own controls and the same 2047 and
        ' 0-or-1 caps.
        If Op4Func >= ctrOp4Func_X30.Items.Count Then
            Op4Func = CUInt(ctrOp4Func_X30.Items.Count - 1)
        End If

        If Op4Rst >= ctrOp4Rst_X30.Items.Count Then
            Op4Rst = CUInt(ctrOp4Rst_X30.Items.Count - 1)
        End If

        If Op4Link > 2047 Then
            Op4Link = 2047
        End If

        If Op4CBFP_Dly < ctrOp4CBFP_Dly_X30.Minimum * 100 Then
            Op4CBFP_Dly = Convert.ToUInt32(ctrOp4CBFP_Dly_X30.Minimum * 100)
        End If

        If Op4CBFP_Dly > ctrOp4CBFP_Dly_X30.Maximum * 100 Then
            Op4CBFP_Dly = Convert.ToUInt32(ctrOp4CBFP_Dly_X30.Maximum * 100)
        End If

        If Op4CBFP_InclAux > 1 Then
            Op4CBFP_InclAux = 1
        End If

    End Sub

End Class
