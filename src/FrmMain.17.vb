' Sets default settings for several device variants, each handled by its own setDefaultValue
' routine that assigns literal values to the form's setting members. Every routine opens with the
' same common block: frequency, CT primaries, display timing, date and time format, cold-load
' pickup, demand threshold and sync time. It then fills only the protection, input and output
' members its variant uses. A routine overwrites just the members it names, so anything it skips
' keeps the value it had before the call. Calling one variant's routine after another's can
' therefore leave the earlier variant's values in the members the later one omits.
Imports System.IO.Ports
Imports Dorlaria.Common.Util
Imports System.Security.Cryptography
Imports System.Convert
Imports System.Drawing.Printing

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unsigned constant fixed at 30; as a Const it is substituted at each use, so a new value
    ''' takes effect only after rebuilding whatever references it.
    ''' </summary>
    Public Const TOTAL_ALARM_RCRD As UInteger = 30

    ''' <summary>
    ''' Companion unsigned constant fixed at 50, declared the same way.
    ''' </summary>
    Public Const TOTAL_FAULT_RCRD As UInteger = 50

#Region " VARIABLES "

    Private u As Single
    Private l, m As Single
    Private bd, be, bf, bg, bh, bi, bj, bk, bl, bm, bn As Single
    Private cc, cd, ce, cf, cg, ch, ci, cn As Single
    ''' <summary>
    ''' These Single fields all start at 0 until assigned, and none of the default routines in this
    ''' file reads or writes them, so resetting defaults leaves them untouched.
    ''' </summary>
    Private pre_EFHighDly_G1, pre_ThmlThreshold_G1, pre_ILowThreshold_G2, pre_ILowTms_G2, pre_ILowDly_G2, pre_IHighThreshold_G2, pre_IHighDly_G2 As Single
    Private pre_IxHighThreshold_G2, pre_IxHighDly_G2, pre_EFLowThreshold_G2, pre_EFLowTms_G2, pre_EFLowDly_G2, pre_EFHighThreshold_G2, pre_EFHighDly_G2 As Single
    Private oldctrILowThreshold_G1, oldctrILowTms_G1, oldctrILowDly_G1, oldctrIHighThreshold_G1, oldctrIHighDly_G1, oldctrIxHighThreshold_G1 As Single
    Private oldctrIxHighDly_G1, oldctrEFLowThreshold_G1, oldctrEFLowTMS_G1, oldctrEFLowDly_G1, oldctrEFHighThreshold_G1 As Single
    Private bak_Op2CBFP_Dly, bak_Op3CBFP_Dly, bak_Op4CBFP_Dly, bak_ECTPri, bak_CLPUDelay, bak_EFLowThreshold_G1 As Single
    Private ef_low_thres_adj_X20_G1, ef_low_tms_adj_X20_G1, ef_low_dly_adj_X20_G1, ef_high_thres_adj_X20_G1, ef_high_dly_adj_X20_G1, ef_low_thres_adj_X20_G2 As Single
    Private last_val_ctrIp2AuxTimer_X30, last_val_ctrIp2TCSDly_X30, last_val_ctrOp2CBFP_Dly_X30, last_val_ctrOp3CBFP_Dly_X30 As Single
    Private last_val_ctrOp4CBFP_Dly_X30, last_val_ctrECTPri_X20, last_val_ctrCLPUDelay_X20 As Single
    Private pre_ThmlThreshold_G2, pre_Thml_Alrm_G2, pre_Ip1AuxTimer, pre_Ip1TCSDly, pre_Ip2AuxTimer, pre_Ip2TCSDly As Single

#End Region

#Region " DEFAULT VALUE "

'MK2200L
#Region " MK2200L "
    ''' <summary>
    ''' Gives groups G1 and G2 identical values for every low-set, high-set, extra-high, earth-fault
    ''' and thermal element, so both groups start the same. It assigns no input or output members
    ''' and no EDM, so Ip1Func, Op1Link and the like keep their prior values.
    ''' </summary>
    Private Sub setDefaultValue_MK2200L()
        Freq = 0
        LCTPri = 5
        ECTPri = 5

        ' Every variant routine passes this same pair of date and time controls, so all variants
        ' show the clock in one shared place.
        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
        LCDOnTime = 60
        LCDBrightness = 1
        TimeWindow = 10
        DateFormat = 0
        TimeFormat = 0
        CLPULevel = 200
        CLPUDelay = 1000
        IdmdThreshold = 200
        tIdmdDly = 100
        SynTime = 1

        ILowYesNo_G1 = 1
        ILowThreshold_G1 = 200
        ILowDlyType_G1 = 1
        ILowIDMTCurve_G1 = 0
        ILowTms_G1 = 20
        ILowDly_G1 = 100
        IHighYesNo_G1 = 1
        IHighThreshold_G1 = 200
        IHighDly_G1 = 5
        IxHighYesNo_G1 = 0
        IxHighSample_G1 = 1
        IxHighThreshold_G1 = 200
        IxHighDly_G1 = 5

        EFLowYesNo_G1 = 1
        EFLowThreshold_G1 = 200
        EFLowDlyType_G1 = 1
        EFLowIDMTCurve_G1 = 0
        EFLowTms_G1 = 20
        EFLowDly_G1 = 100
        EFHighYesNo_G1 = 1
        EFHighThreshold_G1 = 100
        EFHighDly_G1 = 5

        ThmlYesNo_G1 = 1
        ThmlThreshold_G1 = 100
        Thml_T_G1 = 100
        Thml_k_G1 = 100
        Thml_Trip_G1 = 50
        Thml_Alrm_G1 = 50

        ILowYesNo_G2 = 1
        ILowThreshold_G2 = 200
        ILowDlyType_G2 = 1
        ILowIDMTCurve_G2 = 0
        ILowTms_G2 = 20
        ILowDly_G2 = 100
        IHighYesNo_G2 = 1
        IHighThreshold_G2 = 200
        IHighDly_G2 = 5
        IxHighYesNo_G2 = 0
        IxHighSample_G2 = 1
        IxHighThreshold_G2 = 200
        IxHighDly_G2 = 5

        EFLowYesNo_G2 = 1
        EFLowThreshold_G2 = 200
        EFLowDlyType_G2 = 1
        EFLowIDMTCurve_G2 = 0
        EFLowTms_G2 = 20
        EFLowDly_G2 = 100
        EFHighYesNo_G2 = 1
        EFHighThreshold_G2 = 100
        EFHighDly_G2 = 5

        ThmlYesNo_G2 = 1
        ThmlThreshold_G2 = 100
        Thml_T_G2 = 100
        Thml_k_G2 = 100
        Thml_Trip_G2 = 50
        Thml_Alrm_G2 = 50

    End Sub
#End Region

#Region " MK2130 "
    ''' <summary>
    ''' Follows the first routine's layout but uses ECTPri 2 and CLPUDelay 100. Low-set thresholds
    ''' here are 120 instead of 200, and thermal trip and alarm are 100 instead of 50. In group 2,
    ''' ILowDly_G2 and EFHighThreshold_G2 are 1000. Unlike the first routine, it also sets input and
    ''' output defaults at the end.
    ''' </summary>
    Private Sub setDefaultValue_X30()
        Freq = 0
        LCTPri = 5
        ECTPri = 2

        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
        LCDOnTime = 60
        LCDBrightness = 1
        TimeWindow = 10
        DateFormat = 0
        TimeFormat = 0
        CLPULevel = 200
        CLPUDelay = 100
        IdmdThreshold = 200
        tIdmdDly = 100
        SynTime = 1

        ILowYesNo_G1 = 1
        ILowThreshold_G1 = 120
        ILowDlyType_G1 = 1
        ILowIDMTCurve_G1 = 0
        ILowTms_G1 = 20
        ILowDly_G1 = 100
        IHighYesNo_G1 = 1
        IHighThreshold_G1 = 200
        IHighDly_G1 = 5
        IxHighYesNo_G1 = 0
        IxHighSample_G1 = 1
        IxHighThreshold_G1 = 200
        IxHighDly_G1 = 5

        EFLowYesNo_G1 = 1
        EFLowThreshold_G1 = 120
        EFLowDlyType_G1 = 1
        EFLowIDMTCurve_G1 = 0
        EFLowTms_G1 = 20
        EFLowDly_G1 = 100
        EFHighYesNo_G1 = 1
        EFHighThreshold_G1 = 100
        EFHighDly_G1 = 5

        ThmlYesNo_G1 = 1
        ThmlThreshold_G1 = 100
        Thml_T_G1 = 100
        Thml_k_G1 = 100
        Thml_Trip_G1 = 100
        Thml_Alrm_G1 = 100

        ILowYesNo_G2 = 1
        ILowThreshold_G2 = 120
        ILowDlyType_G2 = 1
        ILowIDMTCurve_G2 = 0
        ILowTms_G2 = 20
        ILowDly_G2 = 1000
        IHighYesNo_G2 = 1
        IHighThreshold_G2 = 200
        IHighDly_G2 = 5
        IxHighYesNo_G2 = 0
        IxHighSample_G2 = 1
        IxHighThreshold_G2 = 200
        IxHighDly_G2 = 5

        EFLowYesNo_G2 = 1
        EFLowThreshold_G2 = 120
        EFLowDlyType_G2 = 1
        EFLowIDMTCurve_G2 = 0
        EFLowTms_G2 = 20
        EFLowDly_G2 = 100
        EFHighYesNo_G2 = 1
        EFHighThreshold_G2 = 1000
        EFHighDly_G2 = 5

        ThmlYesNo_G2 = 1
        ThmlThreshold_G2 = 100
        Thml_T_G2 = 100
        Thml_k_G2 = 100
        Thml_Trip_G2 = 100
        Thml_Alrm_G2 = 100

        ' Or sets the &H80 bit and keeps every other bit already present. For example, a prior
        ' value of &H1 becomes &H81. The two leakage routines below instead assign 1 outright,
        ' which clears the other bits.
        Ip1Func = Ip1Func Or &H80UL
        Op1Rst = 1
        ' &H7FF has its low eleven bits set; Op2Link gets the same mask here, but only &H1FF in
        ' the next routine.
        Op1Link = &H7FF
        Op2Rst = 1
        ' Ip2Func is replaced outright with 0, unlike Ip1Func above, which is only ORed.
        Ip2Func = 0
        Op2Func = 1
        Op2Link = &H7FF

    End Sub
#End Region

#Region " MK2120 "
    ''' <summary>
    ''' Assigns only earth-fault elements for both groups. It does not touch ECTPri, the phase
    ''' overcurrent elements, the thermal elements or Ip2Func, so those keep whatever values an
    ''' earlier call left.
    ''' </summary>
    Private Sub setDefaultValue_X20()
        Freq = 0
        LCTPri = 5

        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
        LCDOnTime = 60
        LCDBrightness = 1
        TimeWindow = 10
        DateFormat = 0
        TimeFormat = 0
        CLPULevel = 200
        CLPUDelay = 1000
        IdmdThreshold = 200
        tIdmdDly = 100
        SynTime = 1

        EFLowYesNo_G1 = 1
        EFLowThreshold_G1 = 120
        EFLowDlyType_G1 = 1
        EFLowIDMTCurve_G1 = 0
        EFLowTms_G1 = 20
        EFLowDly_G1 = 100
        EFHighYesNo_G1 = 1
        EFHighThreshold_G1 = 1000
        EFHighDly_G1 = 5

        EFLowYesNo_G2 = 1
        EFLowThreshold_G2 = 120
        EFLowDlyType_G2 = 1
        EFLowIDMTCurve_G2 = 0
        EFLowTms_G2 = 20
        EFLowDly_G2 = 100
        EFHighYesNo_G2 = 1
        EFHighThreshold_G2 = 1000
        EFHighDly_G2 = 5

        ' Same bit-preserving Or as in the previous routine, so running one routine after the
        ' other leaves Ip1Func with the &H80 bit set either way.
        Ip1Func = Ip1Func Or &H80UL
        Op1Rst = 1
        Op1Link = &H7FF
        Op2Rst = 1
        Op2Func = 1
        ' &H1FF sets nine low bits, two fewer than the &H7FF given to Op1Link just above.
        Op2Link = &H1FF

    End Sub
#End Region

#Region " MK2110N "
    ''' <summary>
    ''' Replaces the overcurrent members with four leakage parameter sets: each group has a P1 and a
    ''' P2. P1 is enabled with its alarm and alarm reset on, and P2 is disabled with its alarm off.
    ''' All four use sensitivity 30, delay 0 and alarm threshold 50. LCDOnTime drops to 1 and
    ''' CLPUDelay to 10.
    ''' </summary>
    Private Sub setDefaultValue_X15()
        Freq = 0
        LCTPri = 5
        ECTPri = 5

        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
        LCDOnTime = 1
        LCDBrightness = 1
        TimeWindow = 10
        DateFormat = 0
        TimeFormat = 0
        CLPULevel = 200
        CLPUDelay = 10
        IdmdThreshold = 200
        tIdmdDly = 100
        SynTime = 1
        ' EDM is set only by this routine; the next routine leaves it at its prior value.
        EDM = 0

        LeakageYesNo_G1_P1 = 1
        InTripReset_G1_P1 = 0
        Sensitivity_G1_P1 = 30
        TimeDelay_G1_P1 = 0
        Alarm_G1_P1 = 1
        AlarmReset_G1_P1 = 1
        AlarmThreshold_G1_P1 = 50

        LeakageYesNo_G1_P2 = 0
        InTripReset_G1_P2 = 0
        Sensitivity_G1_P2 = 30
        TimeDelay_G1_P2 = 0
        Alarm_G1_P2 = 0
        AlarmReset_G1_P2 = 0
        AlarmThreshold_G1_P2 = 50

        LeakageYesNo_G2_P1 = 1
        InTripReset_G2_P1 = 0
        Sensitivity_G2_P1 = 30
        TimeDelay_G2_P1 = 0
        Alarm_G2_P1 = 1
        AlarmReset_G2_P1 = 1
        AlarmThreshold_G2_P1 = 50

        LeakageYesNo_G2_P2 = 0
        InTripReset_G2_P2 = 0
        Sensitivity_G2_P2 = 30
        TimeDelay_G2_P2 = 0
        Alarm_G2_P2 = 0
        AlarmReset_G2_P2 = 0
        AlarmThreshold_G2_P2 = 50

        ' Plain assignment, not Or, so any &H80 bit set by the routines above is cleared.
        Ip1Func = 1
        Ip1Type = 0

        RelayFunc1 = 0
        RelayFunc2 = 0
        ' &H7F sets the low seven bits of RelayTripElement1.
        RelayTripElement1 = &H7F
        RelayTripStatus2 = 0
        RelayAlarmStatus2 = 0
        RelayFunc3 = 0

    End Sub
#End Region

#Region " MK2110 "
    ''' <summary>
    ''' Assigns the same values as the previous routine, member for member, except that it omits
    ''' EDM, RelayAlarmStatus2 and RelayFunc3. Those three keep whatever they held before this call.
    ''' </summary>
    Private Sub setDefaultValue_X10()
        Freq = 0
        LCTPri = 5
        ECTPri = 5

        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
        LCDOnTime = 1
        LCDBrightness = 1
        TimeWindow = 10
        DateFormat = 0
        TimeFormat = 0
        CLPULevel = 200
        CLPUDelay = 10
        IdmdThreshold = 200
        tIdmdDly = 100
        SynTime = 1

        LeakageYesNo_G1_P1 = 1
        InTripReset_G1_P1 = 0
        Sensitivity_G1_P1 = 30
        TimeDelay_G1_P1 = 0
        Alarm_G1_P1 = 1
        AlarmReset_G1_P1 = 1
        AlarmThreshold_G1_P1 = 50

        LeakageYesNo_G1_P2 = 0
        InTripReset_G1_P2 = 0
        Sensitivity_G1_P2 = 30
        TimeDelay_G1_P2 = 0
        Alarm_G1_P2 = 0
        AlarmReset_G1_P2 = 0
        AlarmThreshold_G1_P2 = 50

        LeakageYesNo_G2_P1 = 1
        InTripReset_G2_P1 = 0
        Sensitivity_G2_P1 = 30
        TimeDelay_G2_P1 = 0
        Alarm_G2_P1 = 1
        AlarmReset_G2_P1 = 1
        AlarmThreshold_G2_P1 = 50

        LeakageYesNo_G2_P2 = 0
        InTripReset_G2_P2 = 0
        Sensitivity_G2_P2 = 30
        TimeDelay_G2_P2 = 0
        Alarm_G2_P2 = 0
        AlarmReset_G2_P2 = 0
        AlarmThreshold_G2_P2 = 50

        Ip1Func = 1
        Ip1Type = 0

        RelayFunc1 = 0
        RelayFunc2 = 0
        RelayTripElement1 = &H7F
        RelayTripStatus2 = 0
    End Sub
#End Region

#End Region

End Class
