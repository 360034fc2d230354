' Pulls every stored MK2200L setting field of the form back inside the range its matching control
' accepts. Each field sits in one of three kinds of check: an index into a control's item list, a
' numeric value bounded by a control's Minimum and Maximum (often scaled by 100), or a fixed
' constant cap. Each check reads and writes only its own field, so the order of the blocks does
' not change the outcome. With Option Strict Off, the comparisons between control limits and the
' fields compile through implicit conversions.
Option Strict Off
Option Explicit On

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "MK2200L"

    ''' <summary>
    ''' Works in place on form-level fields and returns nothing. A value already inside its range is
    ''' left untouched, and one outside is set to the nearest edge. No check raises a low value to a
    ''' bound except where a control Minimum is compared. The G1 and G2 groups, and the Ip1/Ip2 and
    ''' Op2/Op3/Op4 groups, repeat the same pattern against their own controls, so a change to one
    ''' copy usually needs matching changes in its siblings.
    ''' </summary>
    Private Sub check_setting_limits_MK2200L()
        'Ctr13-2
        If ctrFreq_MK2200L.Items.Count <= Freq Then
            ' A list index is only limited from above: anything at or past Items.Count becomes the
            ' last index. For example, with 5 items a stored Freq of 9 becomes 4. This needs at
            ' least one item in the list, because with none Count - 1 is -1 and CUInt raises an
            ' OverflowException.
            Freq = CUInt(ctrFreq_MK2200L.Items.Count - 1)
        End If
        ' Unlike the other bounded fields, TimeWindow is tested with >= and <=. When it equals a
        ' limit, it is just reassigned the same value, so the result matches a strict test.
        If ctrTimeWindow_MK2200L.Minimum >= TimeWindow Then
            ' Minimum is converted with CUInt, so a fractional limit is rounded to a whole number
            ' before it is stored.
            TimeWindow = CUInt(ctrTimeWindow_MK2200L.Minimum)
        End If
        If ctrTimeWindow_MK2200L.Maximum <= TimeWindow Then
            TimeWindow = CUInt(ctrTimeWindow_MK2200L.Maximum)
        End If

        ' This is a plain numeric clamp with no scaling. The stored value is compared directly
        ' against the control's Minimum and Maximum, so a value of 0 with Minimum 1 becomes 1.
        If ctrLCTPri_MK2200L.Minimum > LCTPri Then
            LCTPri = CUInt(ctrLCTPri_MK2200L.Minimum)
        End If
        If ctrLCTPri_MK2200L.Maximum < LCTPri Then
            LCTPri = CUInt(ctrLCTPri_MK2200L.Maximum)
        End If

        If ctrECTPri_MK2200L.Minimum > ECTPri Then
            ECTPri = CUInt(ctrECTPri_MK2200L.Minimum)
        End If
        If ctrECTPri_MK2200L.Maximum < ECTPri Then
            ECTPri = CUInt(ctrECTPri_MK2200L.Maximum)
        End If

        If 1 < SynTime Then
            ' This bound is a constant and not a control limit, so values above 1 become 1. The
            ' field has no lower check.
            SynTime = 1
        End If

        If ctrDateFormat_MK2200L.Items.Count <= DateFormat Then
            ' These are the same last-index clamps as Freq, applied to the date format, time
            ' format and both group selectors. Each one depends only on the item count of its own
            ' list.
            DateFormat = CUInt(ctrDateFormat_MK2200L.Items.Count - 1)
        End If

        If ctrTimeFormat_MK2200L.Items.Count <= TimeFormat Then
            TimeFormat = CUInt(ctrTimeFormat_MK2200L.Items.Count - 1)
        End If

        If ctrChangeGrp_MK2200L.Items.Count <= ChangeGrp Then
            ChangeGrp = CUInt(ctrChangeGrp_MK2200L.Items.Count - 1)
        End If

        If ctrSettingGrp_MK2200L.Items.Count <= SettingGrp Then
            SettingGrp = CUInt(ctrSettingGrp_MK2200L.Items.Count - 1)
        End If

        'Ctr13-6
        If ctrLCDOnTime_MK2200L.Minimum > LCDOnTime Then
            ' These are unscaled bounds again: the field and the control limits share the same
            ' units as written.
            LCDOnTime = CUInt(ctrLCDOnTime_MK2200L.Minimum)
        End If
        If ctrLCDOnTime_MK2200L.Maximum < LCDOnTime Then
            LCDOnTime = CUInt(ctrLCDOnTime_MK2200L.Maximum)
        End If

        If ctrLCDBrightness_MK2200L.Items.Count <= LCDBrightness Then
            ' This is an index clamp against the brightness list, with the same single-item
            ' precondition as the other list checks.
            LCDBrightness = CUInt(ctrLCDBrightness_MK2200L.Items.Count - 1)
        End If

        If ctrRstScroll_MK2200L.Items.Count <= RstScroll Then
            RstScroll = CUInt(ctrRstScroll_MK2200L.Items.Count - 1)
        End If

        'Ctr20MMI
        If ctrIdmdThreshold_MK2200L.Minimum * 100 > IdmdThreshold Then
            ' These fields are stored at 100 times the control's value, so each limit is
            ' multiplied by 100 before the comparison and before it is written back. For example,
            ' a Minimum of 0.05 gives a floor of 5, so a stored 3 becomes 5, and a Maximum of 2.5
            ' gives a ceiling of 250. A limit with more than two decimal places is rounded by
            ' CUInt after scaling.
            IdmdThreshold = CUInt(ctrIdmdThreshold_MK2200L.Minimum * 100)
        End If
        If ctrIdmdThreshold_MK2200L.Maximum * 100 < IdmdThreshold Then
            IdmdThreshold = CUInt(ctrIdmdThreshold_MK2200L.Maximum * 100)
        End If

        ' This uses the same times-100 scaling as IdmdThreshold, so a stored delay is in
        ' hundredths of the control's unit.
        If ctrtIdmdDly_MK2200L.Minimum * 100 > tIdmdDly Then
            tIdmdDly = CUInt(ctrtIdmdDly_MK2200L.Minimum * 100)
        End If
        If ctrtIdmdDly_MK2200L.Maximum * 100 < tIdmdDly Then
            tIdmdDly = CUInt(ctrtIdmdDly_MK2200L.Maximum * 100)
        End If

        ' CLPULevel is compared with unscaled limits, even though the values around it are scaled
        ' by 100. Mixing the two here would shift the bound by a factor of 100.
        If ctrCLPULevel_MK2200L.Minimum > CLPULevel Then
            CLPULevel = CUInt(ctrCLPULevel_MK2200L.Minimum)
        End If
        If ctrCLPULevel_MK2200L.Maximum < CLPULevel Then
            CLPULevel = CUInt(ctrCLPULevel_MK2200L.Maximum)
        End If

        ' This is a scaled bound again. A Maximum of 10 allows stored values up to 1000.
        If ctrCLPUDelay_MK2200L.Minimum * 100 > CLPUDelay Then
            CLPUDelay = CUInt(ctrCLPUDelay_MK2200L.Minimum * 100)
        End If
        If ctrCLPUDelay_MK2200L.Maximum * 100 < CLPUDelay Then
            CLPUDelay = CUInt(ctrCLPUDelay_MK2200L.Maximum * 100)
        End If

        ' This is a constant ceiling with no control behind it. Anything above 63 is cut to 63,
        ' and smaller values pass through unchanged.
        If 63 < CLPUElement Then
            CLPUElement = 63
        End If

        'Ctr21OC1
        If ctrILowThreshold_G1_MK2200L.Minimum * 100 > ILowThreshold_G1 Then
            ' This is the start of the G1 group of scaled thresholds, delay types, curves,
            ' multipliers and delays. Every Minimum/Maximum pair here is multiplied by 100.
            ILowThreshold_G1 = CUInt(ctrILowThreshold_G1_MK2200L.Minimum * 100)
        End If
        If ctrILowThreshold_G1_MK2200L.Maximum * 100 < ILowThreshold_G1 Then
            ILowThreshold_G1 = CUInt(ctrILowThreshold_G1_MK2200L.Maximum * 100)
        End If

        If ctrILowDlyType_G1_MK2200L.Items.Count <= ILowDlyType_G1 Then
            ' The delay type and curve are list indexes, so they use the last-item clamp rather
            ' than the times-100 bounds used around them.
            ILowDlyType_G1 = CUInt(ctrILowDlyType_G1_MK2200L.Items.Count - 1)
        End If

        If ctrILowIDMTCurve_G1_MK2200L.Items.Count <= ILowIDMTCurve_G1 Then
            ILowIDMTCurve_G1 = CUInt(ctrILowIDMTCurve_G1_MK2200L.Items.Count - 1)
        End If

        If ctrILowTms_G1_MK2200L.Minimum * 100 > ILowTms_G1 Then
            ' The multiplier is bounded with the same scaling: a Maximum of 1.2 caps the stored
            ' value at 120.
            ILowTms_G1 = CUInt(ctrILowTms_G1_MK2200L.Minimum * 100)
        End If
        If ctrILowTms_G1_MK2200L.Maximum * 100 < ILowTms_G1 Then
            ILowTms_G1 = CUInt(ctrILowTms_G1_MK2200L.Maximum * 100)
        End If

        If ctrILowDly_G1_MK2200L.Minimum * 100 > ILowDly_G1 Then
            ILowDly_G1 = CUInt(ctrILowDly_G1_MK2200L.Minimum * 100)
        End If
        If ctrILowDly_G1_MK2200L.Maximum * 100 < ILowDly_G1 Then
            ILowDly_G1 = CUInt(ctrILowDly_G1_MK2200L.Maximum * 100)
        End If

        'Ctr22OC2
        If ctrIHighThreshold_G1_MK2200L.Minimum * 100 > IHighThreshold_G1 Then
            ' The high-set threshold and delay follow the same scaled pattern as the low-set ones
            ' above.
            IHighThreshold_G1 = CUInt(ctrIHighThreshold_G1_MK2200L.Minimum * 100)
        End If
        If ctrIHighThreshold_G1_MK2200L.Maximum * 100 < IHighThreshold_G1 Then
            IHighThreshold_G1 = CUInt(ctrIHighThreshold_G1_MK2200L.Maximum * 100)
        End If

        If ctrIHighDly_G1_MK2200L.Minimum * 100 > IHighDly_G1 Then
            IHighDly_G1 = CUInt(ctrIHighDly_G1_MK2200L.Minimum * 100)
        End If
        If ctrIHighDly_G1_MK2200L.Maximum * 100 < IHighDly_G1 Then
            IHighDly_G1 = CUInt(ctrIHighDly_G1_MK2200L.Maximum * 100)
        End If

        If ctrIxHighSample_G1_MK2200L.Items.Count <= IxHighSample_G1 Then
            ' The sample selector is an index into its own list and is clamped to Items.Count - 1.
            IxHighSample_G1 = CUInt(ctrIxHighSample_G1_MK2200L.Items.Count - 1)
        End If

        If ctrIxHighThreshold_G1_MK2200L.Minimum * 100 > IxHighThreshold_G1 Then
            ' The extra high-set threshold and delay are bounded on the times-100 scale, like the
            ' other thresholds.
            IxHighThreshold_G1 = CUInt(ctrIxHighThreshold_G1_MK2200L.Minimum * 100)
        End If
        If ctrIxHighThreshold_G1_MK2200L.Maximum * 100 < IxHighThreshold_G1 Then
            IxHighThreshold_G1 = CUInt(ctrIxHighThreshold_G1_MK2200L.Maximum * 100)
        End If

        If ctrIxHighDly_G1_MK2200L.Minimum * 100 > IxHighDly_G1 Then
            IxHighDly_G1 = CUInt(ctrIxHighDly_G1_MK2200L.Minimum * 100)
        End If
        If ctrIxHighDly_G1_MK2200L.Maximum * 100 < IxHighDly_G1 Then
            IxHighDly_G1 = CUInt(ctrIxHighDly_G1_MK2200L.Maximum * 100)
        End If

        'Ctr23EF1
        If ctrEFLowThreshold_G1_MK2200L.Minimum * 100 > EFLowThreshold_G1 Then
            ' The G1 earth-fault low block repeats the phase low block: a scaled threshold, two
            ' list indexes, then scaled multiplier and delay.
            EFLowThreshold_G1 = CUInt(ctrEFLowThreshold_G1_MK2200L.Minimum * 100)
        End If
        If ctrEFLowThreshold_G1_MK2200L.Maximum * 100 < EFLowThreshold_G1 Then
            EFLowThreshold_G1 = CUInt(ctrEFLowThreshold_G1_MK2200L.Maximum * 100)
        End If

        If ctrEFLowDlyType_G1_MK2200L.Items.Count <= EFLowDlyType_G1 Then
            EFLowDlyType_G1 = CUInt(ctrEFLowDlyType_G1_MK2200L.Items.Count - 1)
        End If

        If ctrEFLowIDMTCurve_G1_MK2200L.Items.Count <= EFLowIDMTCurve_G1 Then
            EFLowIDMTCurve_G1 = CUInt(ctrEFLowIDMTCurve_G1_MK2200L.Items.Count - 1)
        End If

        If ctrEFLowTMS_G1_MK2200L.Minimum * 100 > EFLowTms_G1 Then
            ' This is compared against ctrEFLowTMS_G1, while the G2 counterpart uses
            ' ctrEFLowTms_G2. Only the control name differs, and the check is the same.
            EFLowTms_G1 = CUInt(ctrEFLowTMS_G1_MK2200L.Minimum * 100)
        End If
        If ctrEFLowTMS_G1_MK2200L.Maximum * 100 < EFLowTms_G1 Then
            EFLowTms_G1 = CUInt(ctrEFLowTMS_G1_MK2200L.Maximum * 100)
        End If

        If ctrEFLowDly_G1_MK2200L.Minimum * 100 > EFLowDly_G1 Then
            EFLowDly_G1 = CUInt(ctrEFLowDly_G1_MK2200L.Minimum * 100)
        End If
        If ctrEFLowDly_G1_MK2200L.Maximum * 100 < EFLowDly_G1 Then
            EFLowDly_G1 = CUInt(ctrEFLowDly_G1_MK2200L.Maximum * 100)
        End If

        'Ctr24EF2
        If ctrEFHighThreshold_G1_MK2200L.Minimum * 100 > EFHighThreshold_G1 Then
            ' The earth-fault high block uses only scaled threshold and delay bounds.
            EFHighThreshold_G1 = CUInt(ctrEFHighThreshold_G1_MK2200L.Minimum * 100)
        End If
        If ctrEFHighThreshold_G1_MK2200L.Maximum * 100 < EFHighThreshold_G1 Then
            EFHighThreshold_G1 = CUInt(ctrEFHighThreshold_G1_MK2200L.Maximum * 100)
        End If

        If ctrEFHighDly_G1_MK2200L.Minimum * 100 > EFHighDly_G1 Then
            EFHighDly_G1 = CUInt(ctrEFHighDly_G1_MK2200L.Minimum * 100)
        End If
        If ctrEFHighDly_G1_MK2200L.Maximum * 100 < EFHighDly_G1 Then
            EFHighDly_G1 = CUInt(ctrEFHighDly_G1_MK2200L.Maximum * 100)
        End If

        'Ctr25Thml
        If ctrThmlThreshold_G1_MK2200L.Minimum * 100 > ThmlThreshold_G1 Then
            ' In the thermal block only the threshold and k are scaled by 100. T, Trip and Alrm
            ' are compared with their control limits as they stand.
            ThmlThreshold_G1 = CUInt(ctrThmlThreshold_G1_MK2200L.Minimum * 100)
        End If
        If ctrThmlThreshold_G1_MK2200L.Maximum * 100 < ThmlThreshold_G1 Then
            ThmlThreshold_G1 = CUInt(ctrThmlThreshold_G1_MK2200L.Maximum * 100)
        End If

        ' This is an unscaled bound, so a stored value is in the same units as the control's
        ' Minimum and Maximum.
        If ctrThml_T_G1_MK2200L.Minimum > Thml_T_G1 Then
            Thml_T_G1 = CUInt(ctrThml_T_G1_MK2200L.Minimum)
        End If
        If ctrThml_T_G1_MK2200L.Maximum < Thml_T_G1 Then
            Thml_T_G1 = CUInt(ctrThml_T_G1_MK2200L.Maximum)
        End If

        ' This is a scaled bound: a k Maximum of 1.5 allows at most 150.
        If ctrThml_k_G1_MK2200L.Minimum * 100 > Thml_k_G1 Then
            Thml_k_G1 = CUInt(ctrThml_k_G1_MK2200L.Minimum * 100)
        End If
        If ctrThml_k_G1_MK2200L.Maximum * 100 < Thml_k_G1 Then
            Thml_k_G1 = CUInt(ctrThml_k_G1_MK2200L.Maximum * 100)
        End If

        ' Trip and alarm levels are both unscaled and clamped independently, so neither is checked
        ' against the other.
        If ctrThml_Trip_G1_MK2200L.Minimum > Thml_Trip_G1 Then
            Thml_Trip_G1 = CUInt(ctrThml_Trip_G1_MK2200L.Minimum)
        End If
        If ctrThml_Trip_G1_MK2200L.Maximum < Thml_Trip_G1 Then
            Thml_Trip_G1 = CUInt(ctrThml_Trip_G1_MK2200L.Maximum)
        End If

        If ctrThml_Alrm_G1_MK2200L.Minimum > Thml_Alrm_G1 Then
            Thml_Alrm_G1 = CUInt(ctrThml_Alrm_G1_MK2200L.Minimum)
        End If
        If ctrThml_Alrm_G1_MK2200L.Maximum < Thml_Alrm_G1 Then
            Thml_Alrm_G1 = CUInt(ctrThml_Alrm_G1_MK2200L.Maximum)
        End If

        'Ctr31OC1
        If ctrILowThreshold_G2_MK2200L.Minimum * 100 > ILowThreshold_G2 Then
            ' The G2 group mirrors G1 check for check, using the G2 controls and fields. Limits
            ' are read from each control, so the two groups can differ only through their
            ' controls' settings.
            ILowThreshold_G2 = CUInt(ctrILowThreshold_G2_MK2200L.Minimum * 100)
        End If
        If ctrILowThreshold_G2_MK2200L.Maximum * 100 < ILowThreshold_G2 Then
            ILowThreshold_G2 = CUInt(ctrILowThreshold_G2_MK2200L.Maximum * 100)
        End If

        If ctrILowDlyType_G2_MK2200L.Items.Count <= ILowDlyType_G2 Then
            ' These are list index clamps for the G2 low-set delay type and curve.
            ILowDlyType_G2 = CUInt(ctrILowDlyType_G2_MK2200L.Items.Count - 1)
        End If

        If ctrILowIDMTCurve_G2_MK2200L.Items.Count <= ILowIDMTCurve_G2 Then
            ILowIDMTCurve_G2 = CUInt(ctrILowIDMTCurve_G2_MK2200L.Items.Count - 1)
        End If

        If ctrILowTms_G2_MK2200L.Minimum * 100 > ILowTms_G2 Then
            ILowTms_G2 = CUInt(ctrILowTms_G2_MK2200L.Minimum * 100)
        End If
        If ctrILowTms_G2_MK2200L.Maximum * 100 < ILowTms_G2 Then
            ILowTms_G2 = CUInt(ctrILowTms_G2_MK2200L.Maximum * 100)
        End If

        If ctrILowDly_G2_MK2200L.Minimum * 100 > ILowDly_G2 Then
            ILowDly_G2 = CUInt(ctrILowDly_G2_MK2200L.Minimum * 100)
        End If
        If ctrILowDly_G2_MK2200L.Maximum * 100 < ILowDly_G2 Then
            ILowDly_G2 = CUInt(ctrILowDly_G2_MK2200L.Maximum * 100)
        End If

        'Ctr32OC2
        If ctrIHighThreshold_G2_MK2200L.Minimum * 100 > IHighThreshold_G2 Then
            ' The G2 high-set threshold, delay and extra high-set values use the same times-100
            ' scaling as G1.
            IHighThreshold_G2 = CUInt(ctrIHighThreshold_G2_MK2200L.Minimum * 100)
        End If
        If ctrIHighThreshold_G2_MK2200L.Maximum * 100 < IHighThreshold_G2 Then
            IHighThreshold_G2 = CUInt(ctrIHighThreshold_G2_MK2200L.Maximum * 100)
        End If

        If ctrIHighDly_G2_MK2200L.Minimum * 100 > IHighDly_G2 Then
            IHighDly_G2 = CUInt(ctrIHighDly_G2_MK2200L.Minimum * 100)
        End If
        If ctrIHighDly_G2_MK2200L.Maximum * 100 < IHighDly_G2 Then
            IHighDly_G2 = CUInt(ctrIHighDly_G2_MK2200L.Maximum * 100)
        End If

        If ctrIxHighSample_G2_MK2200L.Items.Count <= IxHighSample_G2 Then
            ' This is an index clamp for the G2 sample list.
            IxHighSample_G2 = CUInt(ctrIxHighSample_G2_MK2200L.Items.Count - 1)
        End If

        If ctrIxHighThreshold_G2_MK2200L.Minimum * 100 > IxHighThreshold_G2 Then
            IxHighThreshold_G2 = CUInt(ctrIxHighThreshold_G2_MK2200L.Minimum * 100)
        End If
        If ctrIxHighThreshold_G2_MK2200L.Maximum * 100 < IxHighThreshold_G2 Then
            IxHighThreshold_G2 = CUInt(ctrIxHighThreshold_G2_MK2200L.Maximum * 100)
        End If

        If ctrIxHighDly_G2_MK2200L.Minimum * 100 > IxHighDly_G2 Then
            IxHighDly_G2 = CUInt(ctrIxHighDly_G2_MK2200L.Minimum * 100)
        End If
        If ctrIxHighDly_G2_MK2200L.Maximum * 100 < IxHighDly_G2 Then
            IxHighDly_G2 = CUInt(ctrIxHighDly_G2_MK2200L.Maximum * 100)
        End If

        'Ctr33EF1
        If ctrEFLowThreshold_G2_MK2200L.Minimum * 100 > EFLowThreshold_G2 Then
            ' The G2 earth-fault low block has the same shape as its G1 counterpart.
            EFLowThreshold_G2 = CUInt(ctrEFLowThreshold_G2_MK2200L.Minimum * 100)
        End If
        If ctrEFLowThreshold_G2_MK2200L.Maximum * 100 < EFLowThreshold_G2 Then
            EFLowThreshold_G2 = CUInt(ctrEFLowThreshold_G2_MK2200L.Maximum * 100)
        End If

        If ctrEFLowDlyType_G2_MK2200L.Items.Count <= EFLowDlyType_G2 Then
            EFLowDlyType_G2 = CUInt(ctrEFLowDlyType_G2_MK2200L.Items.Count - 1)
        End If

        If ctrEFLowIDMTCurve_G2_MK2200L.Items.Count <= EFLowIDMTCurve_G2 Then
            EFLowIDMTCurve_G2 = CUInt(ctrEFLowIDMTCurve_G2_MK2200L.Items.Count - 1)
        End If

        If ctrEFLowTms_G2_MK2200L.Minimum * 100 > EFLowTms_G2 Then
            EFLowTms_G2 = CUInt(ctrEFLowTms_G2_MK2200L.Minimum * 100)
        End If
        If ctrEFLowTms_G2_MK2200L.Maximum * 100 < EFLowTms_G2 Then
            EFLowTms_G2 = CUInt(ctrEFLowTms_G2_MK2200L.Maximum * 100)
        End If

        If ctrEFLowDly_G2_MK2200L.Minimum * 100 > EFLowDly_G2 Then
            EFLowDly_G2 = CUInt(ctrEFLowDly_G2_MK2200L.Minimum * 100)
        End If
        If ctrEFLowDly_G2_MK2200L.Maximum * 100 < EFLowDly_G2 Then
            EFLowDly_G2 = CUInt(ctrEFLowDly_G2_MK2200L.Maximum * 100)
        End If

        'Ctr34EF2
        If ctrEFHighThreshold_G2_MK2200L.Minimum * 100 > EFHighThreshold_G2 Then
            ' The G2 earth-fault high bounds are scaled by 100.
            EFHighThreshold_G2 = CUInt(ctrEFHighThreshold_G2_MK2200L.Minimum * 100)
        End If
        If ctrEFHighThreshold_G2_MK2200L.Maximum * 100 < EFHighThreshold_G2 Then
            EFHighThreshold_G2 = CUInt(ctrEFHighThreshold_G2_MK2200L.Maximum * 100)
        End If

        If ctrEFHighDly_G2_MK2200L.Minimum * 100 > EFHighDly_G2 Then
            EFHighDly_G2 = CUInt(ctrEFHighDly_G2_MK2200L.Minimum * 100)
        End If
        If ctrEFHighDly_G2_MK2200L.Maximum * 100 < EFHighDly_G2 Then
            EFHighDly_G2 = CUInt(ctrEFHighDly_G2_MK2200L.Maximum * 100)
        End If

        'Ctr35Thml
        If ctrThmlThreshold_G2_MK2200L.Minimum * 100 > ThmlThreshold_G2 Then
            ' The G2 thermal block mixes scaled and unscaled limits in the same way as G1.
            ThmlThreshold_G2 = CUInt(ctrThmlThreshold_G2_MK2200L.Minimum * 100)
        End If
        If ctrThmlThreshold_G2_MK2200L.Maximum * 100 < ThmlThreshold_G2 Then
            ThmlThreshold_G2 = CUInt(ctrThmlThreshold_G2_MK2200L.Maximum * 100)
        End If

        If ctrThml_T_G2_MK2200L.Minimum > Thml_T_G2 Then
            Thml_T_G2 = CUInt(ctrThml_T_G2_MK2200L.Minimum)
        End If
        If ctrThml_T_G2_MK2200L.Maximum < Thml_T_G2 Then
            Thml_T_G2 = CUInt(ctrThml_T_G2_MK2200L.Maximum)
        End If

        If ctrThml_k_G2_MK2200L.Minimum * 100 > Thml_k_G2 Then
            Thml_k_G2 = CUInt(ctrThml_k_G2_MK2200L.Minimum * 100)
        End If
        If ctrThml_k_G2_MK2200L.Maximum * 100 < Thml_k_G2 Then
            Thml_k_G2 = CUInt(ctrThml_k_G2_MK2200L.Maximum * 100)
        End If

        If ctrThml_Trip_G2_MK2200L.Minimum > Thml_Trip_G2 Then
            Thml_Trip_G2 = CUInt(ctrThml_Trip_G2_MK2200L.Minimum)
        End If
        If ctrThml_Trip_G2_MK2200L.Maximum < Thml_Trip_G2 Then
            Thml_Trip_G2 = CUInt(ctrThml_Trip_G2_MK2200L.Maximum)
        End If

        If ctrThml_Alrm_G2_MK2200L.Minimum > Thml_Alrm_G2 Then
            Thml_Alrm_G2 = CUInt(ctrThml_Alrm_G2_MK2200L.Minimum)
        End If
        If ctrThml_Alrm_G2_MK2200L.Maximum < Thml_Alrm_G2 Then
            Thml_Alrm_G2 = CUInt(ctrThml_Alrm_G2_MK2200L.Maximum)
        End If

        'Ctr41Ip1Func
        If ctrIp1Func_MK2200L.Items.Count <= (Ip1Func And &H7F) Then
            ' Only the low seven bits of Ip1Func are treated as the list index, and bit 7 (&H80)
            ' is carried through untouched. When the index is out of range, the first step clears
            ' the index bits and keeps bit 7. For example, with 4 items, &H85 has index 5, so it
            ' is reduced to &H80 here.
            Ip1Func = CUInt((Ip1Func And &H80))
            ' Next the last index is ORed back in, so the example above becomes &H83. Bit 7 stays
            ' clear of the index only while the list holds at most 128 items.
            Ip1Func = CUInt(Ip1Func Or CUInt(ctrIp1Func_MK2200L.Items.Count - 1))
        End If

        ' This is a scaled bound: the auxiliary timer is stored at 100 times the control's value.
        If ctrIp1AuxTimer_MK2200L.Minimum * 100 > Ip1AuxTimer Then
            Ip1AuxTimer = CUInt(ctrIp1AuxTimer_MK2200L.Minimum * 100)
        End If
        If ctrIp1AuxTimer_MK2200L.Maximum * 100 < Ip1AuxTimer Then
            Ip1AuxTimer = CUInt(ctrIp1AuxTimer_MK2200L.Maximum * 100)
        End If

        ' The TCS delay is bounded the same way, with its limits multiplied by 100.
        If ctrIp1TCSDly_MK2200L.Minimum * 100 > Ip1TCSDly Then
            Ip1TCSDly = CUInt(ctrIp1TCSDly_MK2200L.Minimum * 100)
        End If
        If ctrIp1TCSDly_MK2200L.Maximum * 100 < Ip1TCSDly Then
            Ip1TCSDly = CUInt(ctrIp1TCSDly_MK2200L.Maximum * 100)
        End If

        ' These are constant caps, 3 and 63, with no control involved. Only values above the cap
        ' change.
        If 3 < Ip1Rst Then
            Ip1Rst = 3
        End If

        If 63 < Ip1Blk Then
            Ip1Blk = 63
        End If

        'Ctr42Ip2Func
        If ctrIp2Func_MK2200L.Items.Count <= (Ip2Func And &H7F) Then
            ' The Ip2 function uses the same masked index clamp as Ip1, so bit 7 of Ip2Func
            ' survives the correction.
            Ip2Func = CUInt((Ip2Func And &H80))
            Ip2Func = CUInt(Ip2Func Or CUInt(ctrIp2Func_MK2200L.Items.Count - 1))
        End If

        ' The Ip2 timers repeat the scaled bounds used for Ip1, using the Ip2 controls.
        If ctrIp2AuxTimer_MK2200L.Minimum * 100 > Ip2AuxTimer Then
            Ip2AuxTimer = CUInt(ctrIp2AuxTimer_MK2200L.Minimum * 100)
        End If
        If ctrIp2AuxTimer_MK2200L.Maximum * 100 < Ip2AuxTimer Then
            Ip2AuxTimer = CUInt(ctrIp2AuxTimer_MK2200L.Maximum * 100)
        End If

        If ctrIp2TCSDly_MK2200L.Minimum * 100 > Ip2TCSDly Then
            Ip2TCSDly = CUInt(ctrIp2TCSDly_MK2200L.Minimum * 100)
        End If
        If ctrIp2TCSDly_MK2200L.Maximum * 100 < Ip2TCSDly Then
            Ip2TCSDly = CUInt(ctrIp2TCSDly_MK2200L.Maximum * 100)
        End If

        ' These are constant ceilings for Ip2, matching those for Ip1.
        If 3 < Ip2Rst Then
            Ip2Rst = 3
        End If

        If 63 < Ip2Blk Then
            Ip2Blk = 63
        End If

        'Ctr51Op1Rst
        If ctrOp1Rst_MK2200L.Items.Count <= Op1Rst Then
            ' Op1 has only a reset list index and a link cap, with no function or CBFP checks.
            Op1Rst = CUInt(ctrOp1Rst_MK2200L.Items.Count - 1)
        End If

        ' This is a constant cap of 2047. Larger values become 2047, and smaller ones pass through
        ' unchanged.
        If 2047 < Op1Link Then
            Op1Link = 2047
        End If

        'Ctr52Op2Func
        If ctrOp2Func_MK2200L.Items.Count <= Op2Func Then
            ' Op2Func is clamped as a whole value against its list, with no bit masking, unlike
            ' the input function fields.
            Op2Func = CUInt(ctrOp2Func_MK2200L.Items.Count - 1)
        End If

        If ctrOp2Rst_MK2200L.Items.Count <= Op2Rst Then
            Op2Rst = CUInt(ctrOp2Rst_MK2200L.Items.Count - 1)
        End If

        If 2047 < Op2Link Then
            Op2Link = 2047
        End If

        ' This is a scaled bound, so a CBFP delay Maximum of 0.5 caps the stored value at 50.
        If ctrOp2CBFP_Dly_MK2200L.Minimum * 100 > Op2CBFP_Dly Then
            Op2CBFP_Dly = CUInt(ctrOp2CBFP_Dly_MK2200L.Minimum * 100)
        End If
        If ctrOp2CBFP_Dly_MK2200L.Maximum * 100 < Op2CBFP_Dly Then
            Op2CBFP_Dly = CUInt(ctrOp2CBFP_Dly_MK2200L.Maximum * 100)
        End If

        ' This is a constant cap of 1, so any nonzero value above 1 becomes 1.
        If 1 < Op2CBFP_InclAux Then
            Op2CBFP_InclAux = 1
        End If

        'Ctr53Op3Func
        If ctrOp3Func_MK2200L.Items.Count <= Op3Func Then
            ' Op3 repeats the Op2 sequence of function index, reset index, link cap, scaled CBFP
            ' delay and include cap, using its own controls.
            Op3Func = CUInt(ctrOp3Func_MK2200L.Items.Count - 1)
        End If

        If ctrOp3Rst_MK2200L.Items.Count <= Op3Rst Then
            Op3Rst = CUInt(ctrOp3Rst_MK2200L.Items.Count - 1)
        End If

        If 2047 < Op3Link Then
            Op3Link = 2047
        End If

        If ctrOp3CBFP_Dly_MK2200L.Minimum * 100 > Op3CBFP_Dly Then
            Op3CBFP_Dly = CUInt(ctrOp3CBFP_Dly_MK2200L.Minimum * 100)
        End If
        If ctrOp3CBFP_Dly_MK2200L.Maximum * 100 < Op3CBFP_Dly Then
            Op3CBFP_Dly = CUInt(ctrOp3CBFP_Dly_MK2200L.Maximum * 100)
        End If

        If 1 < Op3CBFP_InclAux Then
            Op3CBFP_InclAux = 1
        End If

        'Ctr54Op4Func
        If ctrOp4Func_MK2200L.Items.Count <= Op4Func Then
            ' Op4 repeats the same five checks with the Op4 controls and fields.
            Op4Func = CUInt(ctrOp4Func_MK2200L.Items.Count - 1)
        End If

        If ctrOp4Rst_MK2200L.Items.Count <= Op4Rst Then
            Op4Rst = CUInt(ctrOp4Rst_MK2200L.Items.Count - 1)
        End If

        If 2047 < Op4Link Then
            Op4Link = 2047
        End If

        ' The Op4 CBFP delay is bounded on the times-100 scale like Op2 and Op3.
        If ctrOp4CBFP_Dly_MK2200L.Minimum * 100 > Op4CBFP_Dly Then
            Op4CBFP_Dly = CUInt(ctrOp4CBFP_Dly_MK2200L.Minimum * 100)
        End If
        If ctrOp4CBFP_Dly_MK2200L.Maximum * 100 < Op4CBFP_Dly Then
            Op4CBFP_Dly = CUInt(ctrOp4CBFP_Dly_MK2200L.Maximum * 100)
        End If

        ' This is the last check, a constant cap of 1. After it every field has been visited once,
        ' and nothing further is validated or reported.
        If 1 < Op4CBFP_InclAux Then
            Op4CBFP_InclAux = 1
        End If

    End Sub

#End Region

End Class
