Option Strict Off
Option Explicit On
Imports System.Threading

Partial Module Global_Module

	'spawn multiple test with single password---
	Public keyed_in_password As String
	Public User_Pswd_option As Integer		'0-only password,1-prompt
	Public access_level As Integer
	Public allow_remote_trip As Integer
	Public busy_reading As Boolean
	''' <summary>
	''' Fixed try limits: 5 for reads and 10 for writes. As Public Const, each value is substituted
	''' at compile time wherever it is used, so a change takes effect only after rebuilding every
	''' project that refers to it.
	''' </summary>
	Public Const READ_TRY_COUNT As Integer = 5
	Public Const WRITE_TRY_COUNT As Integer = 10
	''' <summary>
	''' Fixed text values. String comparison under the default Option Compare Binary is
	''' case-sensitive, so "autoupdate" would not equal AUTO_UPDATE unless Option Compare Text is in
	''' effect.
	''' </summary>
	Public Const AUTO_UPDATE As String = "AutoUpdate"
	Public Const INTERVAL As String = "Interval"
	''' <summary>
	''' These are declared As Object and start as 0; with Option Strict Off, member access on them
	''' is late bound.
	''' </summary>
	Public X10_Model As Object = 0
    ''' <summary>
    ''' Like X10_Model, this starts as a boxed Integer 0. Under late binding, a test such as
    ''' X15_Model = 0 compares values, not references, so it stays True until something else is
    ''' assigned.
    ''' </summary>
    Public X15_Model As Object = 0
    Public MK1000L_Model As Object = 0
    Public LanreBex_MK1000L_Model As Object = 0
    Public LanreBex_ELR_Model As Object = 0
    Public MK2200L_Model As Object = 0

    Public Copyright As String = "Dorlaria 2017"

    ''' <summary>
    ''' These are name strings for each model. The EL_, EF_ and OCEF_ prefixes group them the same
    ''' way as the code constants below, so EL_RLY_X10 pairs with EL_RLY_X10_code.
    ''' </summary>
    Public Const OCEF_RLY_MK2200L As String = "MK2200L"
    Public Const EL_RLY_X10 As String = "X10"
    Public Const EF_RLY_X20 As String = "X20"
    Public Const OCEF_RLY_X30 As String = "X30"
    Public Const OCEF_RLY_X60 As String = "X60"

    ''' <summary>
    ''' Model codes are eight-character strings. Keeping them as String keeps their leading zeros in
    ''' the value, so a match must hold character for character: "00020100" and "20100" are
    ''' different strings.
    ''' </summary>
    Public Const OCEF_RLY_MK2200L_Code As String = "00020100"
    Public Const OCEF_RLY_X60_Code As String = "00020000"
    ''' <summary>
    ''' This code and the LanreBex code share their first six characters "000201" with
    ''' OCEF_RLY_MK2200L_Code and differ only in the last two. A test on any prefix shorter than all
    ''' eight characters cannot tell the three apart.
    ''' </summary>
    Public Const OCEF_RLY_MK2200L_BELTADOR_Code As String = "00020110"
    Public Const OCEF_RLY_MK2200L_LanreBex_Code As String = "00020102"
    Public Const OCEF_RLY_MK1000L_code As String = "00020200"
    Public Const OCEF_RLY_MK2200H_code As String = "00020300"
    Public Const EL_RLY_X10_code As String = "00060000"
    ''' <summary>
    ''' This has the same value as EL_RLY_LanreBex_code below. A Select Case that lists both as
    ''' separate cases always takes whichever case comes first.
    ''' </summary>
    Public Const EL_RLY_X15_code As String = "00060100"
    ''' <summary>
    ''' This is the same code string as EL_RLY_X15_code, so the model code alone cannot tell an X15
    ''' from an LanreBex ELR.
    ''' </summary>
    Public Const EL_RLY_LanreBex_code As String = "00060100"
    Public Const EF_RLY_X20_code As String = "00050000"
    ''' <summary>
    ''' OCEF_RLY_X30_code starts with "0002", like the OCEF codes above. EF_RLY_X20_code starts with
    ''' "0005", and both EL codes start with "0006".
    ''' </summary>
    Public Const OCEF_RLY_X30_code As String = "00020400"

    Public Const BELTADORLogo As Integer = 0
    Public MyName As String = "GaldeVan for X-Series Products"
    Public Const LanreBexELR_Module As String = "ME-ELR"
    Public Const LanreBex_Module As String = "ME-OCEF-DF"
    Public Const BELTADOR_Module As String = "MK2200"
    Public Version As String = "Version 1.02"
    ''' <summary>
    ''' The path ends in a backslash, so a subkey or value name can be appended directly without
    ''' adding a separator. It names no hive, so it must be opened under one, such as
    ''' Registry.CurrentUser or Registry.LocalMachine.
    ''' </summary>
    Public Const RegistryPath As String = "SOFTWARE\Dorlaria\X-Series\"
	''' <summary>
	''' A Const with no access modifier in a module is Private, so these counts are visible only
	''' inside Global_Module, including its other Partial parts.
	''' </summary>
	Const Total_setting As Integer = 102
	''' <summary>
	''' This is Private like Total_setting. buffer1 is sized from Total_setting alone, so changing
	''' this count does not change buffer1's length.
	''' </summary>
	Const Total_setting_X10 As Integer = 53

    ''' <summary>
    ''' The declared bound is the top index, so Total_setting - 1 gives 102 elements, indexes 0 to
    ''' 101.
    ''' </summary>
    Public buffer1(Total_setting - 1) As UInteger

    'CT setup
	Public TimeWindow As UInteger
	Public Current As UInteger
	''' <summary>
	''' The CT values are UInteger, which runs from 0 to 4294967295 and cannot go negative. With
	''' VB's default integer overflow checking, subtracting below zero throws OverflowException
	''' instead of wrapping.
	''' </summary>
	Public LCTPri As UInteger
	Public ECTPri As UInteger

	'SCADA setup
    Public SynTime, DateFormat, TimeFormat, ChangeGrp, SettingGrp As UInteger

	'panel setup
    Public LCDOnTime, LCDBrightness, RstScroll As UInteger

	''' <summary>
	''' In VB.NET, every name in a comma list before a single As clause takes that type. So EDM and
	''' EDM_MonitorRate are both UInteger, as are all the names in the grouped lists above and
	''' below.
	''' </summary>
	Public EDM, EDM_MonitorRate As UInteger
	''' <summary>
	''' Each name here has its own As clause. The result is the same UInteger typing as the
	''' shared-clause lists.
	''' </summary>
	Public DmdYesNo As UInteger, IdmdThreshold As UInteger, tIdmdDly As UInteger
	Public CLPULevel As UInteger, CLPUDelay As UInteger, CLPUElement As UInteger

	'Group 1 setup
    Public ILowYesNo_G1, ILowThreshold_G1, ILowDlyType_G1, ILowIDMTCurve_G1, ILowTms_G1, ILowDly_G1, IHighYesNo_G1, IHighThreshold_G1, IHighDly_G1 As UInteger
    Public IxHighYesNo_G1, IxHighSample_G1, IxHighThreshold_G1, IxHighDly_G1 As UInteger

    Public EFLowYesNo_G1, EFLowThreshold_G1, EFLowDlyType_G1, EFLowIDMTCurve_G1, EFLowTms_G1, EFLowDly_G1, EFHighYesNo_G1, EFHighThreshold_G1, EFHighDly_G1 As UInteger
    ''' <summary>
    ''' There are six thermal fields per group. This is the same count as the thermal entries that
    ''' SETTING_ADD places at &amp;H300 to &amp;H305.
    ''' </summary>
    Public ThmlYesNo_G1 As UInteger, ThmlThreshold_G1 As UInteger, Thml_T_G1 As UInteger, Thml_k_G1 As UInteger
    Public Thml_Trip_G1 As UInteger, Thml_Alrm_G1 As UInteger
	'group 2 setup
    Public ILowYesNo_G2, ILowThreshold_G2, ILowDlyType_G2, ILowIDMTCurve_G2, ILowTms_G2, ILowDly_G2, IHighYesNo_G2, IHighThreshold_G2, IHighDly_G2 As UInteger
    Public IxHighYesNo_G2, IxHighSample_G2, IxHighThreshold_G2, IxHighDly_G2 As UInteger

    Public EFLowYesNo_G2, EFLowThreshold_G2, EFLowDlyType_G2, EFLowIDMTCurve_G2, EFLowTms_G2, EFLowDly_G2, EFHighYesNo_G2, EFHighThreshold_G2, EFHighDly_G2 As UInteger
    Public ThmlYesNo_G2 As UInteger, ThmlThreshold_G2 As UInteger, Thml_T_G2 As UInteger, Thml_k_G2 As UInteger
    Public Thml_Trip_G2 As UInteger, Thml_Alrm_G2 As UInteger

    ' Input 1 options
    Public Ip1Func As UInteger
    Public Ip1AuxTimer As UInteger
    Public Ip1TCSDly As UInteger
    Public Ip1Rst As UInteger
    Public Ip1Blk As UInteger
    Public Ip1Type As UInteger
    Public Ip1CBF As UInteger

    ' Input 2 options
    Public Ip2Func As UInteger
    Public Ip2AuxTimer As UInteger
    Public Ip2TCSDly As UInteger
    Public Ip2Rst As UInteger
    Public Ip2Blk As UInteger
    ''' <summary>
    ''' Unlike the UInteger fields around it, this is an Integer, so it can hold negative values.
    ''' Mixing it with a UInteger in arithmetic widens the result to Long.
    ''' </summary>
    Public IRFYesNo As Integer

    'Parameters for Relay 1
    Public Const Op1Func As UInteger = 2            'fixed
    Public Op1Rst As UInteger
    Public Op1Link As UInteger
    'added on 07-Oct-2015
    Public Const Op1CBFP_Dly As UInteger = 10   'fixed to 10ms. no need to set in setting
    Public Const Op1CBFP_InclAux As UInteger = 0			'fixed to 0. no need to set in setting
    'added on 07-Oct-2015 [end]

    Public Op2Func As UInteger
    Public Op2Rst As UInteger
    Public Op2Link As UInteger
    Public Op2CBFP_Dly As UInteger
    Public Op2CBFP_InclAux As UInteger

    Public Op3Func As UInteger
    Public Op3Rst As UInteger
    Public Op3Link As UInteger
    Public Op3CBFP_Dly As UInteger
    Public Op3CBFP_InclAux As UInteger

    Public Op4Func As UInteger
    Public Op4Rst As UInteger
    Public Op4Link As UInteger
    Public Op4CBFP_Dly As UInteger
    Public Op4CBFP_InclAux As UInteger

    ' LanreBex ELR Setting
    Public LeakageYesNo_G1_P1 As UInteger
    Public InTripReset_G1_P1 As UInteger
    Public Sensitivity_G1_P1 As UInteger
    Public TimeDelay_G1_P1 As UInteger
    Public OverFlowYesNo_G1_P1 As UInteger
    Public OFLTimeDelay_G1_P1 As UInteger
    Public Alarm_G1_P1 As UInteger
    Public AlarmReset_G1_P1 As UInteger
    Public AlarmThreshold_G1_P1 As UInteger

    Public LeakageYesNo_G1_P2 As UInteger
    Public InTripReset_G1_P2 As UInteger
    Public Sensitivity_G1_P2 As UInteger
    Public TimeDelay_G1_P2 As UInteger
    Public OverFlowYesNo_G1_P2 As UInteger
    Public OFLTimeDelay_G1_P2 As UInteger
    Public Alarm_G1_P2 As UInteger
    Public AlarmReset_G1_P2 As UInteger
    Public AlarmThreshold_G1_P2 As UInteger

    Public LeakageYesNo_G2_P1 As UInteger
    Public InTripReset_G2_P1 As UInteger
    Public Sensitivity_G2_P1 As UInteger
    Public TimeDelay_G2_P1 As UInteger
    Public OverFlowYesNo_G2_P1 As UInteger
    Public OFLTimeDelay_G2_P1 As UInteger
    Public Alarm_G2_P1 As UInteger
    Public AlarmReset_G2_P1 As UInteger
    Public AlarmThreshold_G2_P1 As UInteger

    Public LeakageYesNo_G2_P2 As UInteger
    Public InTripReset_G2_P2 As UInteger
    Public Sensitivity_G2_P2 As UInteger
    Public TimeDelay_G2_P2 As UInteger
    Public OverFlowYesNo_G2_P2 As UInteger
    Public OFLTimeDelay_G2_P2 As UInteger
    Public Alarm_G2_P2 As UInteger
    Public AlarmReset_G2_P2 As UInteger
    Public AlarmThreshold_G2_P2 As UInteger

    ''' <summary>
    ''' These are numbered 1 to 3 but are not parallel. Relay 1 has a trip element, relay 2 has trip
    ''' and alarm status, and relay 3 has only a function field.
    ''' </summary>
    Public RelayFunc1 As UInteger
    Public RelayTripElement1 As UInteger
    Public RelayFunc2 As UInteger
    Public RelayTripStatus2 As UInteger
    Public RelayAlarmStatus2 As UInteger
    Public RelayFunc3 As UInteger

    'Record
    'event code
    Public Const I_LOW As Integer = 1
    Public Const tI_LOW As Integer = 2
    Public Const I_HIGH As Integer = 3
    Public Const tI_HIGH As Integer = 4

    Public Const I_X_HIGH As Integer = 5
    Public Const tI_X_HIGH As Integer = 6

    Public Const Io_LOW As Integer = 7
    Public Const tIo_LOW As Integer = 8
    Public Const Io_HIGH As Integer = 9
    Public Const tIo_HIGH As Integer = 10

    Public Const RMTE_TRIP As Integer = 11
    Public Const RMTE_ACK As Integer = 12
    Public Const RMTE_RST As Integer = 13
    Public Const SET_CHG As Integer = 14

    Public Const RMTE_THML_RST As Integer = 15
    Public Const MTNCE_MODE As Integer = 16

    Public Const THML_ALRM As Integer = 17
    Public Const THML_OL As Integer = 18

    Public Const TCS_ALRM As Integer = 19

    Public Const GRP_CHANGE As Integer = 20

    Public Const tAUX1 As Integer = 21
    Public Const tAUX2 As Integer = 22

    Public Const tI_LOW_RST As Integer = 23
    Public Const tI_HIGH_RST As Integer = 24
    Public Const tI_X_HIGH_RST As Integer = 25
    Public Const tIo_LOW_RST As Integer = 26
    Public Const tIo_HIGH_RST As Integer = 27

    Public Const RLY_LATCH As Integer = 28
    Public Const RLY_UNLATCH As Integer = 29
    Public Const IP_ACTIVE As Integer = 30
    Public Const IP_DEACTIVE As Integer = 31

    Public Const Idmd_ALRM As Integer = 32
    Public Const GENERAL_STARTING As Integer = 33
    Public Const COLD_LOAD_START As Integer = 34

    ' MK 2200L OCEF
    Public Const Leakage1Alarm As Integer = 1
    Public Const Leakage2Alarm As Integer = 2
    Public Const ZCT_Fault As Integer = 3
    Public Const Leakage1Trip As Integer = 4
    Public Const Leakage2Trip As Integer = 5
    Public Const PanelButtonTestTrip As Integer = 6
    Public Const ExtTestTrip As Integer = 7
    Public Const RemoteCmdTrip As Integer = 8
    Public Const Aux1Trip As Integer = 9
    Public Const TCS_Alarm As Integer = 10
    Public Const CBF_Alarm As Integer = 11
    Public Const Relay1Status As Integer = 12
    Public Const Relay1LatchStatus As Integer = 13
    Public Const Relay2Status As Integer = 14
    Public Const Relay2LatchStatus As Integer = 15
    Public Const Relay3Status As Integer = 16

    Public Const InputStatus As Integer = 17
    Public Const NormalStartup As Integer = 18
    Public Const WatchdogStartup As Integer = 19
    Public Const FirmwareUpdated As Integer = 20
    Public Const DataDefault As Integer = 21
    Public Const SettingConflict As Integer = 22
    Public Const CalibrationDataErr As Integer = 23
    Public Const ADC_Err As Integer = 24
    Public Const EepromErr As Integer = 25
    Public Const ClockLost As Integer = 26
    Public Const ClockErr As Integer = 27
    Public Const SyncClock As Integer = 28
    Public Const GrpChg As Integer = 29
    Public Const FreqChg As Integer = 30
    Public Const LocalDataChg As Integer = 31
    Public Const RemoteDataChg As Integer = 32
    Public Const LocalPwdReset As Integer = 33
    Public Const RemotePwdReset As Integer = 34
    Public Const LocalAckAlarm As Integer = 35
    Public Const RemoteAckAlarm As Integer = 36

    'X10 EF
    Public Const X10_In1AlarmStatus As Integer = 1
    Public Const X10_In2AlarmStatus As Integer = 2
    Public Const X10_ZCT_Fault As Integer = 3
    Public Const X10_In1ProtectionStatus As Integer = 4
    Public Const X10_In2ProtectionStatus As Integer = 5
    Public Const X10_In1TripStatus As Integer = 6
    Public Const X10_In2TripStatus As Integer = 7
    Public Const X10_PanelButtonTestTrip As Integer = 8
    Public Const X10_InputTestTrip As Integer = 9
    Public Const X10_RemoteCommandTrip As Integer = 10
    Public Const X10_AUXTrip As Integer = 11
    Public Const X10_BlockingAlarm As Integer = 12
    Public Const X10_Relay1Status As Integer = 13
    Public Const X10_Relay1LatchStatus As Integer = 14
    Public Const X10_Relay2Status As Integer = 15
    Public Const X10_Relay2LatchStatus As Integer = 16
    Public Const X10_IRFRelayStatus As Integer = 17
    Public Const X10_Input1Status As Integer = 18
    Public Const X10_PowerUp As Integer = 19
    Public Const X10_WatchdogStartup As Integer = 20
    Public Const X10_FirmwareUpdated As Integer = 21
    Public Const X10_DefaultData As Integer = 22
    Public Const X10_SettingConflict As Integer = 23
    Public Const X10_CalibrationDataErr As Integer = 24
    Public Const X10_ADC_Err As Integer = 25
    Public Const X10_EepromErr As Integer = 26
    Public Const X10_RTC_DataLost As Integer = 27
    Public Const X10_RTC_Error As Integer = 28
    Public Const X10_SyncClock As Integer = 29
    Public Const X10_GrpChg As Integer = 30
    Public Const X10_FreqChg As Integer = 31
    Public Const X10_PanelDataChg As Integer = 32
    Public Const X10_RemoteDataChg As Integer = 33
    Public Const X10_PwdReset As Integer = 34
    Public Const X10_AckAlarm As Integer = 35

    ' new X15 GaldeVan. based on X10 GaldeVan. include EDM part
    Public Const X15_EDMAlarm As Integer = 36
    Public Const X15_TestRelay As Integer = 37
    Public Const X15_TestRL1 As Integer = 38
    Public Const X15_TestRL2 As Integer = 39
    Public Const X15_TestRL3 As Integer = 40

    'LanreBex ELR
    Public Const LanreBex_ELR_IoStart As Integer = 1
    Public Const LanreBex_ELR_tloTrip As Integer = 2
    Public Const LanreBex_ELR_ZCTTrip As Integer = 3
    Public Const LanreBex_ELR_RemoteTest As Integer = 4
    Public Const LanreBex_ELR_RemoteReset As Integer = 5
    Public Const LanreBex_ELR_RLY_LATCH As Integer = 6
    Public Const LanreBex_ELR_RLY_UNLATCH As Integer = 7
    Public Const LanreBex_ELR_CurrSettingChg As Integer = 8
    Public Const LanreBex_ELR_TimeSettingChg As Integer = 9
    Public Const LanreBex_ELR_DIPSWSettingChg As Integer = 10
    Public Const LanreBex_ELR_ClockChg As Integer = 11
    Public Const LanreBex_ELR_GeneralStart As Integer = 12

    'X10/X15 record codes as Show_RCRD_value_X10 names them
    Public Const ON_OFF_RECORD_START_SEC As Integer = X10_In1AlarmStatus
    Public Const ON_OFF_REMOTE_CONTROL_START_SEC As Integer = X10_In2AlarmStatus
    Public Const ON_OFF_FAULT_CONTACT_START_SEC As Integer = X10_ZCT_Fault
    Public Const ON_OFF_UNDER_FREQ_START_SEC As Integer = X10_In1ProtectionStatus
    Public Const ON_OFF_BUCH_START_SEC As Integer = X10_In2ProtectionStatus
    Public Const ON_OFF_CB_FAIL_SEC As Integer = X10_In1TripStatus
    Public Const ON_OFF_SEF_TRIP_SEC As Integer = X10_In2TripStatus
    Public Const ON_OFF_EF_TRIP_SEC As Integer = X10_PanelButtonTestTrip
    Public Const ON_OFF_PLC_TRIP_SEC As Integer = X10_InputTestTrip
    Public Const ON_OFF_EXT_TRIP_SEC As Integer = X10_RemoteCommandTrip
    Public Const ON_OFF_INTR_CIRCUIT_SEC As Integer = X10_AUXTrip
    Public Const ON_OFF_TR_TEMP_TRIP_SEC As Integer = X10_BlockingAlarm
    Public Const ON_OFF_TRIGGER_SEC As Integer = X10_Relay1Status
    Public Const ON_OFF_FREQ_LATCH_SEC As Integer = X10_Relay1LatchStatus
    Public Const ON_OFF_WARN_TEMP_LATCH_SEC As Integer = X10_Relay2Status
    Public Const ON_OFF_TR_TEMP_LATCH_SEC As Integer = X10_Relay2LatchStatus
    Public Const ON_OFF_TRIGER As Integer = X10_IRFRelayStatus
    Public Const ON_OFF_WARM_TEMP_LATCH As Integer = X10_Input1Status
    Public Const ON_OFF_GROUP_CH As Integer = X10_SyncClock
    Public Const ON_OFF_GROUP_SETTING_CH_IN1 As Integer = X10_GrpChg
    Public Const ON_OFF_CLSC_CH As Integer = X10_FreqChg
    Public Const UNDER_FREQUENCY_CH As Integer = X10_PanelDataChg
    Public Const FREQUENCY_PROTECTION_TRIP_CHECK_CH As Integer = X10_RemoteDataChg
    Public Const CEF_PROTECTION_TRIP_CHECK_CH As Integer = X10_PwdReset
    Public Const CEF_PROTECTION_ALARM_CHECK_CH As Integer = X10_AckAlarm
    Public Const EDM_PROTECTION_CHECK_CH As Integer = X15_EDMAlarm
    ' no X10/X15 record code can be shown for these: values that no record code uses
    Public Const ON_OFF_UNDER_FREQ_TRIP_SEC As Integer = 1000
    Public Const ON_OFF_FREQ_LATCH As Integer = 1001
    Public Const ON_OFF_CB_OPEN_CLOSE_LATCH As Integer = 1002
    Public Const ON_OFF_TR_TEMP_TRIP_LATCH As Integer = 1003
    Public Const ON_OFF_SETFC_ALARM1 As Integer = 1004
    Public Const ON_OFF_SETFC_ALARM2 As Integer = 1005
    Public Const ON_OFF_SETFC_ALARM3 As Integer = 1006
    Public Const ON_OFF_SETFC_ALARM4 As Integer = 1007
    Public Const ON_OFF_SETFC_ALARM5 As Integer = 1008
    Public Const ON_OFF_SETFC_ALARM6 As Integer = 1009
    Public Const ON_OFF_SETFC_ALARM7 As Integer = 1010
    Public Const ON_OFF_SETFC_ALARM8 As Integer = 1011
    Public Const ON_OFF_SETFC_ALARM9 As Integer = 1012
    Public Const ON_OFF_SETFC_ALARM10 As Integer = 1013
    Public Const ON_OFF_SETFC_ALARM11 As Integer = 1014
    Public Const ON_OFF_SETFC_ALARM12 As Integer = 1015
    Public Const ON_OFF_SETFC_ALARM13 As Integer = 1016
    Public Const ON_OFF_SETFC_ALARM14 As Integer = 1017
    Public Const ON_OFF_SETFC_ALARM15 As Integer = 1018
    Public Const ON_OFF_SETFC_ALARM16 As Integer = 1019
    'record values of Show_RCRD_value_X10
    Public Const ACTIVE_RECORD As Integer = 1
    Public Const DEACTIVE_RECORD As Integer = 0
    ' no record value can be shown for these: values that no record uses
    Public Const CB_OPEN_RECORD As Integer = 1100
    Public Const CB_CLOSE_RECORD As Integer = 1101
    Public Const CEF_LOCAL_CNTRL_CH As Integer = 1102
    Public Const CEF_REMOTE_CNTRL_CH As Integer = 1103

    'LanreBex ELR record codes as Show_RCRD_value_MerCsELR names them
    Public Const ON_OFF_IO_CHANGE As Integer = LanreBex_ELR_CurrSettingChg
    Public Const ON_OFF_TLO_CHANGE As Integer = LanreBex_ELR_TimeSettingChg
    Public Const ON_OFF_OPTO As Integer = LanreBex_ELR_DIPSWSettingChg
    ' no LanreBex ELR record code can be shown for these: values that no record code uses
    Public Const ON_OFF_SERVER_LOGON As Integer = 1020
    Public Const ON_OFF_SERVER_LOGON_REJECTED As Integer = 1021
    Public Const ON_OFF_LOGOFF As Integer = 1022
    Public Const ON_OFF_DISCONNECT As Integer = 1023
    Public Const ON_OFF_PARAMETER_CHANGE As Integer = 1024
    Public Const ON_OFF_RESET_SGNL As Integer = 1025
    Public Const ON_OFF_SELFTEST As Integer = 1026

    'results of the check_model_* functions
    Public Enum Model_Values
        no_reply = 0
        OK = 1
        wrong_model = 2
    End Enum

    'mk200l ocef, mk2200h ocef,x60 ocef
    Public RECORD_CODE() As String = {"No event", "I> Start,", "tI> Trip,", "I>> Start,", "tI>> Trip,", "I>>> Start,", "tI>>> Trip,", "Io> Start", "tIo> Trip", "Io>> Start", "tIo>> Trip", "Remote Trip", "Remote Acknowledge", "Remote Reset", "Set Change,", "Remote Thermal Reset", "Maintenance Mode", "Thermal OL Alarm", "Thermal OL Trip", "TCS Alarm", "Group Change,", "tAux 1", "tAux 2", "tI> Reset", "tI>> Reset", "tI>>> Reset", "tIo> Reset", "tIo>> Reset", "Relay Latch,", "Relay Unlatch,", "Input Activate,", "Input Deactivate,", "Demand Alarm,", "General Start", "Cold Load Start"}

    'EF model
    'event code
    Public RECORD_CODE_X10() As String = {"No event", "In1 alarm", "In2 alarm", "ZCT connection", "In1 protection", "In2 protection", "In1 protection", "In2 protection", "Front panel button test", "Digital input test", "Remote command test", "Aux", "Blocking logic", "Relay 1", "Relay 1", "Relay 2", "Relay 2", "IRF relay", "Digital input 1", "Power up", "Watchdog startup", "Firmware updated", "Default data", "Setting conflict", "Calibration", "ADC", "Eeprom", "RTC data", "RTC", "Synchronise clock", "Group group", "Protection frequency", "Panel data change", "Remote data change", "password reset", "Acknowledge alarm", "EDM alarm"}
	''' <summary>
	''' This array is numbered apart from the X10 event constants: "In1 Trip," is entry 4, while X10
	''' code 4 is In1 protection. Entries 12 to 19 are empty text, so those positions add nothing to
	''' a message.
	''' </summary>
	Public ALARM_RECORD_CODE_X10() As String = {"None", "In1 Alarm,", "In2 Alarm,", "ZCT fault,", "In1 Trip,", "In2 Trip,", "Panel Button Test Trip,", "Input Test Trip,", "Remote Command Trip,", "Aux Trip,", "Blocking Alarm,", "EDM Alarm,", "", "", "", "", "", "", "", "", "Relay 1 ON,", "Relay 1 Latched,", "Relay 2 ON,", "Relay 2 Latched,", "IRF Relay OFF,", "Watchdog Reset,", "Calibration Data Error,", "ADC Error,", "Eeprom Error,", "RTC Data Lost,", "RTC Error,", "Firmware Updated,", "Default Data,", "Setting Conflict,"}
    ''' <summary>
    ''' Entry n holds the text for ELR code n, from 1 to 12. Entry 0, "None", has no matching
    ''' constant.
    ''' </summary>
    Public RECORD_CODE_LanreBexELR() As String = {"None", "Io> Start", "tIo> Trip", "ZCT Trip", "Remote Test", "Remote Reset", "Relay Latch", "Relay Unlatch", "Current Setting Change", "Timer Setting Change", "Dipsw Setting Change", "Clock Change", "General Start"}

	'M250A model

	Public SETTING_ADD() As Integer = {&H200, &H202, &H204, &H205, &H206, &H207, &H208, &H209, &H20A, &H20B, &H20C, &H20D, &H20E, &H20F, &H210, &H211, &H212, &H213, &H214, &H215, &H220, &H221, &H222, &H230, &H231, &H232, &H240, &H241, &H242, &H243, &H244, &H245, &H246, &H247, &H248, &H249, &H271, &H272, &H275, &H276, &H277, &H278, &H279, &H27A, &H27B, &H27C, &H27D, &H27E, &H27F, &H280, &H281, &H282, &H283, &H300, &H301, &H302, &H303, &H304, &H305, &H310, &H311, &H312, &H313, &H314, &H315, &H320, &H321, &H322, &H32A, &H32B, &H32C, &H32D, &H330, &H331, &H332, &H333, &H334, &H335, &H340, &H341, &H342, &H400, &H401, &H402, &H403, &H404, &H405, &H410, &H411, &H412, &H413, &H414, &H415, &H420, &H421, &H422, &H42A, &H42B, &H42C, &H42D, &H430, &H431, &H432, &H433, &H434, &H435, &H440, &H441, &H442}

    ''' <summary>
    ''' Entry i labels the register at SETTING_ADD(i). Both arrays hold 109 entries, and
    ''' SETTING_STRING_RTF repeats the same order, so all three must change together at the same
    ''' index. Group 2 registers sit &amp;H100 above group 1: "G1 I&gt;" is at &amp;H311 and "G2
    ''' I&gt;" at &amp;H411. The doubled quotes in """C"" Scroll?" produce the text "C" Scroll? with
    ''' the quotes kept.
    ''' </summary>
    Public SETTING_STRING() As String = {"Line CT Pri", "E/Gnd CT Pri", "Frequency", "Time Window", "Date", "Month & Day", "Time", "Millisecond", "Date/time format", "Chg Group by..", "Setting Group", "LCD On Time", "LCD Brightness", """C"" Scroll?", "Communication?", "Baud Rate", "Parity", "Stop Bit", "Relay Address", "Password", "Demand Alarm?", "Idmnd>", "tIdmnd>", "CLPU Level", "CLPU tCL", "CLPU Element", "Ip1 Func/Type", "Ip1 Reset type", "Ip1 Blk Element", "Ip1 Aux Timer", "Ip1 TCS Timer", "Ip2 Func/Type", "Ip2 Reset type", "Ip2 Blk Element", "Ip2 Aux Timer", "Ip2 TCS Timer", "Rly1 Rst opton", "Rly1 Element", "Rly2 Func", "Rly2 Rst opton", "Rly2 Element", "Rly2 CBFP option", "Rly2 CBFP delay", "Rly3 Func", "Rly3 Rst opton", "Rly3 Element", "Rly3 CBFP option", "Rly3 CBFP delay", "Rly4 Func", "Rly4 Rst opton", "Rly4 Element", "Rly4 CBFP option", "Rly4 CBFP delay", "G1 Thml OL?", "G1 Iθ>", "G1 Tθ", "G1 k", "G1 θ Trip", "G1 θ Alarm", "G1 I>?", "G1 I>", "G1 I> Delay Type", "G1 tI>", "G1 I> IDMT Curve", "G1 ktI>", "G1 I>>?", "G1 I>>", "G1 tI>>", "G1 I>>>?", "G1 I>>> Sample", "G1 I>>>", "G1 tI>>>", "G1 Io>?", "G1 Io>", "G1 Io Delay type", "G1 tIo>", "G1 Io>IDMT Curve", "G1 ktIo>", "G1 Io>>?", "G1 Io>>", "G1 tIo>>", "G2 Thml OL?", "G2 Iθ>", "G2 Tθ", "G2 k", "G2 θ Trip", "G2 θ Alarm", "G2 I>?", "G2 I>", "G2 I> Delay Type", "G2 tI>", "G2 I> IDMT Curve", "G2 ktI>", "G2 I>>?", "G2 I>>", "G2 tI>>", "G2 I>>>?", "G2 I>>> Sample", "G2 I>>>", "G2 tI>>>", "G2 Io>?", "G2 Io>", "G2 Io Delay type", "G2 tIo>", "G2 Io>IDMT Curve", "G2 ktIo>", "G2 Io>>?", "G2 Io>>", "G2 tIo>>"}

    Public SETTING_STRING_RTF() As String = {"Line CT Pri", "E/Gnd CT Pri", "Frequency", "Time Window", "Date", "Month & Day", "Time", "Millisecond", "Date/time format", "Chg Group by..", "Setting Group", "LCD On Time", "LCD Brightness", """C"" Scroll?", "Communication?", "Baud Rate", "Parity", "Stop Bit", "Relay Address", "Password", "Demand Alarm?", "Idmnd>", "tIdmnd>", "CLPU Level", "CLPU tCL", "CLPU Element", "Ip1 Func/Type", "Ip1 Reset type", "Ip1 Blk Element", "Ip1 Aux Timer", "Ip1 TCS Timer", "Ip2 Func/Type", "Ip2 Reset type", "Ip2 Blk Element", "Ip2 Aux Timer", "Ip2 TCS Timer", "Rly1 Rst opton", "Rly1 Element", "Rly2 Func", "Rly2 Rst opton", "Rly2 Element", "Rly2 CBFP option", "Rly2 CBFP delay", "Rly3 Func", "Rly3 Rst opton", "Rly3 Element", "Rly3 CBFP option", "Rly3 CBFP delay", "Rly4 Func", "Rly4 Rst opton", "Rly4 Element", "Rly4 CBFP option", "Rly4 CBFP delay", "G1 Thml OL?", "G1 I\u952?>", "G1 T\u952?", "G1 k", "G1 \u952? Trip", "G1 \u952? Alarm", "G1 I>?", "G1 I>", "G1 I> Delay Type", "G1 tI>", "G1 I> IDMT Curve", "G1 ktI>", "G1 I>>?", "G1 I>>", "G1 tI>>", "G1 I>>>?", "G1 I>>> Sample", "G1 I>>>", "G1 tI>>>", "G1 Io>?", "G1 Io>", "G1 Io Delay type", "G1 tIo>", "G1 Io>IDMT Curve", "G1 ktIo>", "G1 Io>>?", "G1 Io>>", "G1 tIo>>", "G2 Thml OL?", "G2 I\u952?>", "G2 T\u952?", "G2 k", "G2 \u952? Trip", "G2 \u952? Alarm", "G2 I>?", "G2 I>", "G2 I> Delay Type", "G2 tI>", "G2 I> IDMT Curve", "G2 ktI>", "G2 I>>?", "G2 I>>", "G2 tI>>", "G2 I>>>?", "G2 I>>> Sample", "G2 I>>>", "G2 tI>>>", "G2 Io>?", "G2 Io>", "G2 Io Delay type", "G2 tIo>", "G2 Io>IDMT Curve", "G2 ktIo>", "G2 Io>>?", "G2 Io>>", "G2 tIo>>"}
	Public RelayAddress As UInteger
	Public BaudRate As UInteger
	Public Parity As UInteger
	Public StopBit As UInteger
	''' <summary>
	''' CommPort is text, unlike the numeric settings beside it. As a String field, it is Nothing
	''' until something assigns it.
	''' </summary>
	Public CommPort As String

	''' <summary>
	''' The values 1 and 2 equal System.IO.Ports.StopBits.One and StopBits.Two, so an entry can be
	''' converted straight to that enum. Index 0 gives one stop bit.
	''' </summary>
	Public SBIT() As Integer = {1, 2}
	''' <summary>
	''' Index 2 gives 9600.
	''' </summary>
	Public BRATE() As Integer = {2400, 4800, 9600, 19200, 38400}
	''' <summary>
	''' The index is the position shown in PRITY_SHOW, and the value is the System.IO.Ports.Parity
	''' number, whose order differs (None=0, Odd=1, Even=2). Index 1, "Even", gives 2.
	''' </summary>
	Public PRITY() As Integer = {0, 2, 1}
	''' <summary>
	''' PRITY_SHOW(i) is the label for PRITY(i), so the two arrays must stay the same length and in
	''' the same order.
	''' </summary>
	Public PRITY_SHOW() As String = {"None", "Even", "Odd"}
    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread, so a handler that touches a form must
    ''' marshal the call to the UI thread.
    ''' </summary>
    Public WithEvents SerialPort1 As New System.IO.Ports.SerialPort
    ''' <summary>
    ''' Elapsed on System.Timers.Timer runs on a thread-pool thread unless SynchronizingObject is
    ''' set, so the same rule applies when touching forms.
    ''' </summary>
    Private WithEvents Timer1 As New System.Timers.Timer
	''' <summary>
	''' Dim at module level makes this Private to the module. It starts at 0, the Integer default.
	''' </summary>
	Dim Timer1_Run As Integer

	''' <summary>
	''' This is Public and starts at 0. Nothing in this file resets it, so its value carries over
	''' between uses until some code clears it.
	''' </summary>
	Public FailCount As Integer
    ''' <summary>
    ''' The declared bound is the top index, so this holds 257 bytes, indexes 0 to 256.
    ''' </summary>
    Public rx_data(256) As Byte
    ''' <summary>
    ''' Any index into rx_data must lie between 0 and 256. Writing at 257 throws
    ''' IndexOutOfRangeException, so code that advances a position through rx_data must stop there.
    ''' </summary>
    Public rx_count As Integer
	''' <summary>
	''' These are plain Integer fields with no locking. SerialPort1 and Timer1 raise their events
	''' off the UI thread, so code that shares these flags between those events and forms must order
	''' its own reads and writes.
	''' </summary>
	Public ReEntry As Integer = 0
	Public forcestop As Integer = 0


    ''' <summary>
    ''' Returns True only for a form that exists and is not disposed. A disposed form falls into the
    ''' empty Else, which leaves the function value at its default, False.
    ''' </summary>
    Public Function CheckForm(ByVal Frm As System.Windows.Forms.Form) As Boolean
        ' Testing for Nothing first means IsDisposed is only called on a real object, so a form
        ' variable that was never assigned returns False instead of throwing
        ' NullReferenceException.
        If Not IsNothing(Frm) Then
            ' A closed non-modal form is disposed, but the variable still refers to it. That is
            ' why a reference that is not Nothing is checked again here.
            If Not Frm.IsDisposed() Then
                CheckForm = True
            Else
            End If
        Else
            CheckForm = False
        End If
    End Function
	''' <summary>
	''' Marks each listed setting as not yet read by setting it to 99999. Ip1Type, Ip1CBF, IRFYesNo,
	''' EDM, EDM_MonitorRate, Current, RelayAddress, the RelayFunc fields and the ELR fields are not
	''' touched here and keep their last values. The Op1 constants cannot be assigned at all.
	''' </summary>
	Public Sub set_test_limit()
		' 99999 is an Integer literal. With Option Strict Off, it converts to UInteger without an
		' explicit cast, and it fits because UInteger runs to 4294967295.
		Freq = 99999
		TimeWindow = 99999
		LCTPri = 99999
		ECTPri = 99999
		SynTime = 99999
		DateFormat = 99999
		TimeFormat = 99999
		ChangeGrp = 99999
		SettingGrp = 99999
		LCDOnTime = 99999
		LCDBrightness = 99999
		RstScroll = 99999
		DmdYesNo = 99999
		IdmdThreshold = 99999
		tIdmdDly = 99999
		' The three CLPU fields get 9999, not 99999, so a test for the unread marker must allow
		' for that value on these.
		CLPULevel = 9999

        CLPUDelay = 9999
		CLPUElement = 9999

        ' The group 1 block holds all 28 of its fields. After this call every one reads 99999, so
        ' none can be told apart by value until a new value is assigned.
        ILowYesNo_G1 = 99999
        ILowThreshold_G1 = 99999
        ILowDlyType_G1 = 99999
        ILowTms_G1 = 99999
        ILowIDMTCurve_G1 = 99999
        ILowDly_G1 = 99999

        IHighYesNo_G1 = 99999
        IHighThreshold_G1 = 99999

        IHighDly_G1 = 99999
        IxHighYesNo_G1 = 99999
        IxHighSample_G1 = 99999
        IxHighThreshold_G1 = 99999
        IxHighDly_G1 = 99999

        EFLowYesNo_G1 = 99999
        EFLowThreshold_G1 = 99999
        EFLowDlyType_G1 = 99999
        EFLowIDMTCurve_G1 = 99999
        EFLowTms_G1 = 99999

        EFLowDly_G1 = 99999
        EFHighYesNo_G1 = 99999
        EFHighThreshold_G1 = 99999
        EFHighDly_G1 = 99999
        ThmlYesNo_G1 = 99999

        ThmlThreshold_G1 = 99999
        Thml_T_G1 = 99999
        Thml_k_G1 = 99999
        Thml_Trip_G1 = 99999
        Thml_Alrm_G1 = 99999

        ' These are the same 28 fields for group 2, set in the same order as group 1.
        ILowYesNo_G2 = 99999
        ILowThreshold_G2 = 99999
        ILowDlyType_G2 = 99999
        ILowIDMTCurve_G2 = 99999
        ILowTms_G2 = 99999
        ILowDly_G2 = 99999

        IHighYesNo_G2 = 99999
        IHighThreshold_G2 = 99999

        IHighDly_G2 = 99999
        IxHighYesNo_G2 = 99999
        IxHighSample_G2 = 99999
        IxHighThreshold_G2 = 99999
        IxHighDly_G2 = 99999

        EFLowYesNo_G2 = 99999
        EFLowThreshold_G2 = 99999
        EFLowDlyType_G2 = 99999
        EFLowIDMTCurve_G2 = 99999
        EFLowTms_G2 = 99999

        EFLowDly_G2 = 99999
        EFHighYesNo_G2 = 99999
        EFHighThreshold_G2 = 99999
        EFHighDly_G2 = 99999
        ThmlYesNo_G2 = 99999

        ThmlThreshold_G2 = 99999
        Thml_T_G2 = 99999
        Thml_k_G2 = 99999
        Thml_Trip_G2 = 99999
        Thml_Alrm_G2 = 99999

        Ip1Func = 99999
        Ip1AuxTimer = 99999
        Ip1TCSDly = 99999
        Ip1Rst = 99999
        Ip1Blk = 99999

        ' Input 2 has exactly these five fields, so all of them are reset, unlike input 1 with its
        ' two untouched fields.
        Ip2Func = 99999
        Ip2AuxTimer = 99999
        Ip2TCSDly = 99999
        Ip2Rst = 99999
        Ip2Blk = 99999

        ' Relay 1 gets only Rst and Link, the same two entries that SETTING_STRING gives it.
        ' Relays 2 to 4 get all five fields each.
        Op1Rst = 99999
        Op1Link = 99999
        Op2Func = 99999
        Op2Rst = 99999
        Op2Link = 99999
        Op2CBFP_Dly = 99999
        Op2CBFP_InclAux = 99999
        Op3Func = 99999
        Op3Rst = 99999
        Op3Link = 99999
        Op3CBFP_Dly = 99999
        Op3CBFP_InclAux = 99999

        ' This is the last block. A setting field added to the module keeps whatever value it held
        ' before this call unless a matching marker line is added here too.
        Op4Func = 99999
        Op4Rst = 99999
        Op4Link = 99999
        Op4CBFP_Dly = 99999
        Op4CBFP_InclAux = 99999
    End Sub
    ''' <summary>
    ''' Format strings for one and two decimals: 12.34 gives "12.3" with OneDecimal and "12.34" with
    ''' TwoDecimal.
    ''' </summary>
    Public OneDecimal As String = "0.0"
    ''' <summary>
    ''' This is a plain Public field like OneDecimal, so reassigning it changes every later use. The
    ''' "0" placeholders pad with zeros: 5 gives "5.00" here and "5.0" with OneDecimal.
    ''' </summary>
    Public TwoDecimal As String = "0.00"
End Module
