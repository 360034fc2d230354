' Loads the setting values held in the form's fields into the on-screen controls for three device
' variants, tagged X10, X15 and X20 in the control names. Input settings, two protection groups
' (G1 and G2, each with P1 and P2 blocks on X10/X15) and configuration each get their own routine
' per variant. Each routine decodes packed bit fields or scaled integers (divided by 100 or 1000)
' and writes the results into Checked, SelectedIndex, Value or Text. Before many numeric and list
' writes, key_pressed is set to 1, so any code that tests it during those writes sees 1. Most
' routines reset it to 0 at the end, but the configuration routines leave it at 1.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' X15
    Private Sub Set_to_Input_X15()
        ' All optional controls are hidden first, so only those for the selected input type are
        ' shown again below; any Ip1Type other than 1 or 6 leaves them all hidden.
        ctrIp1TimerDelay_X15.Visible = False
        ctrIp1Trip_X15.Visible = False
        ctrIp1Alarm_X15.Visible = False
        ctrIp1OutputContact_X15.Visible = False
        ctrIp1TCSDelay_X15.Visible = False
        ' Only bit 0 of Ip1Func matters here: Ip1Func = 3 gives index 0, and Ip1Func = 2 gives
        ' index 1.
        If (Ip1Func And &H1UL) <> 0 Then
            ctrIp1Func_X15.SelectedIndex = 0
        Else
            ctrIp1Func_X15.SelectedIndex = 1
        End If
        ' ComboBox control-Type = IP1Type(X15)
        ctrIp1Type_X15.SelectedIndex = Ip1Type
        ' IP1Func
        ctrIp1Trip_X15.Checked = False
        ' The three checkboxes are cleared before the type branch, so they are left unchecked when
        ' the type is not 1.
        ctrIp1Alarm_X15.Checked = False
        ctrIp1OutputContact_X15.Checked = False
        ' The labels are hidden along with the controls, repeating part of the hiding above, so a
        ' label never stays visible next to a hidden field.
        lblTCSDelay_X15.Visible = False
        ctrIp1TCSDelay_X15.Visible = False
        lblCBFDelay_X15.Visible = False
        lblTimerDelay_X15.Visible = False
        ctrIp1TimerDelay_X15.Visible = False
        ' For type 1, the three checkboxes are shown and decoded from Ip1Rst: bit 0 sets alarm,
        ' bit 1 sets trip and bit 2 sets output contact. For example, Ip1Rst = 5 checks alarm and
        ' output contact and leaves trip unchecked.
        If Ip1Type = 1UL Then
            ' General Trip
            ctrIp1Trip_X15.Visible = True
            ctrIp1Alarm_X15.Visible = True
            ctrIp1OutputContact_X15.Visible = True
            ' Ip1Alarm
            If (Ip1Rst And &H1UL) <> 0 Then
                ctrIp1Alarm_X15.Checked = True
            Else
                ctrIp1Alarm_X15.Checked = False
            End If
            ' Ip1Trip
            If (Ip1Rst And &H2UL) <> 0 Then
                ctrIp1Trip_X15.Checked = True
            Else
                ctrIp1Trip_X15.Checked = False
            End If
            ' Ip1OutputContact
            If (Ip1Rst And &H4UL) <> 0 Then
                ctrIp1OutputContact_X15.Checked = True
            Else
                ctrIp1OutputContact_X15.Checked = False
            End If
        ElseIf Ip1Type = 6UL Then
            ' AUX TIMER
            lblTimerDelay_X15.Visible = True
            ctrIp1TimerDelay_X15.Visible = True
            ' The flag is 1 only around this single write. Ip1AuxTimer is stored in hundredths and
            ' VB's / gives a Double, so 250 becomes 2.5.
            key_pressed = 1
            ctrIp1TimerDelay_X15.Value = Ip1AuxTimer / 100
            key_pressed = 0
        End If
    End Sub

    ' X20
    Private Sub Set_to_Input_X20()
        ' The low 7 bits hold the function code. Codes of 2 and above shift down one list slot, so
        ' raw 1 and 2 both map to index 1. For example, raw 3 maps to index 2.
        Dim tmp As Integer
        tmp = (Ip1Func And &H7FUL)
        If tmp >= 2 Then
            tmp = tmp - 1
        End If
        ' SelectedIndex must fall inside the item list, because a larger decoded code throws when
        ' assigned.
        ctrIp1Func_X20.SelectedIndex = tmp
        ' ComboBox control-Type = IP1Type(X20)
        If (Ip1Func And &H80UL) <> 0 Then
            ' Bit 7 of the same Ip1Func word, outside the 7-bit function field, selects type index
            ' 1. For example, Ip1Func = &H83 gives function index 2 and type index 1.
            ctrIp1Type_X20.SelectedIndex = 1
        Else
            ctrIp1Type_X20.SelectedIndex = 0
        End If

        ' The flag is set here and stays 1 through both numeric writes and the block checkboxes,
        ' until it is cleared at the end. Both values are stored in hundredths, so 150 shows as
        ' 1.5.
        key_pressed = 1
        ctrIp1AuxTimer_X20.Value = Ip1AuxTimer / 100
        key_pressed = 1
        ctrIp1TCSDly_X20.Value = Ip1TCSDly / 100
        ' Ip1BlkEFLow
        If (Ip1Blk And &H8UL) <> 0 Then
            ' Bits 3 and 4 of Ip1Blk map to the EF low and EF high block boxes. For example,
            ' Ip1Blk = &H18 checks both, and &H08 checks only the low one.
            ctrIp1BlkEFLow_X20.Checked = True
        Else
            ctrIp1BlkEFLow_X20.Checked = False
        End If
        ' Ip1BlkEFHigh
        If (Ip1Blk And &H10UL) <> 0 Then
            ctrIp1BlkEFHigh_X20.Checked = True
        Else
            ctrIp1BlkEFHigh_X20.Checked = False
        End If
        ' The flag is cleared only after every write above has finished.
        key_pressed = 0
    End Sub

    ' X10
    Private Sub Set_to_Protection_G2_X10()
        ' RadioButton control-Leakage "G2 1"
        If LeakageYesNo_G2_P1 = 0 Then
            ' Each radio pair is written only for stored values 0 or 1. Any other value leaves
            ' both buttons as they were, and the same rule holds for every pair in the X10 and X15
            ' protection routines.
            ctrLeakageNo_G2_P1_X10.Checked = True
            ctrLeakageYes_G2_P1_X10.Checked = False
        ElseIf LeakageYesNo_G2_P1 = 1 Then
            ctrLeakageNo_G2_P1_X10.Checked = False
            ctrLeakageYes_G2_P1_X10.Checked = True
        End If

        ' RadioButton control-InTripReset "G2 1"
        If InTripReset_G2_P1 = 0 Then
            ctrInTripResetManual_G2_P1_X10.Checked = True
            ctrInTripResetAuto_G2_P1_X10.Checked = False
        ElseIf InTripReset_G2_P1 = 1 Then
            ctrInTripResetManual_G2_P1_X10.Checked = False
            ctrInTripResetAuto_G2_P1_X10.Checked = True
        End If

        ' Combo Box control-Setpoint "G2 1"
        key_pressed = 1
        ' Sensitivity is stored in thousandths and turned into two-decimal text, so 300 becomes
        ' "0.30". That text is then matched against the list items. F2 uses the current culture's
        ' decimal separator, so the items must have been written with the same separator, or
        ' nothing will match.
        cboSensitivity_G2_P1_X10.SelectedItem = (Sensitivity_G2_P1 / 1000).ToString("F2")
        key_pressed = 1
        ' The delay, also in thousandths, is written through Text, not Value, after an implicit
        ' Double-to-string conversion, so 1500 becomes "1.5".
        nudTimeDelay_G2_P1_X10.Text = TimeDelay_G2_P1 / 1000

        ' RadioButton control-Alarm "G2 1"
        If Alarm_G2_P1 = 0 Then
            ctrAlarmNo_G2_P1_X10.Checked = True
            ctrAlarmYes_G2_P1_X10.Checked = False
        ElseIf Alarm_G2_P1 = 1 Then
            ctrAlarmNo_G2_P1_X10.Checked = False
            ctrAlarmYes_G2_P1_X10.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G2 1"
        If AlarmReset_G2_P1 = 0 Then
            ctrAlarmResetNo_G2_P1_X10.Checked = True
            ctrAlarmResetYes_G2_P1_X10.Checked = False
        ElseIf AlarmReset_G2_P1 = 1 Then
            ctrAlarmResetNo_G2_P1_X10.Checked = False
            ctrAlarmResetYes_G2_P1_X10.Checked = True
        End If

        ' TextBox control-ALARM % THRESHOLD "G2 1"
        key_pressed = 1
        ' The threshold is written unscaled as text, unlike the sensitivity and delay above.
        cboThreshold_G2_P1_X10.Text = AlarmThreshold_G2_P1

        ' The flag is cleared between the two blocks, so the P2 radio buttons below are set while
        ' it is 0, and it is raised again before the P2 list writes.
        key_pressed = 0
        ' RadioButton control-Leakage "G2 2"
        If LeakageYesNo_G2_P2 = 0 Then
            ctrLeakageNo_G2_P2_X10.Checked = True
            ctrLeakageYes_G2_P2_X10.Checked = False
        ElseIf LeakageYesNo_G2_P2 = 1 Then
            ctrLeakageNo_G2_P2_X10.Checked = False
            ctrLeakageYes_G2_P2_X10.Checked = True
        End If

        ' RadioButton control-InTripReset "G2 2"
        If InTripReset_G2_P2 = 0 Then
            ctrInTripResetManual_G2_P2_X10.Checked = True
            ctrInTripResetAuto_G2_P2_X10.Checked = False
        ElseIf InTripReset_G2_P2 = 1 Then
            ctrInTripResetManual_G2_P2_X10.Checked = False
            ctrInTripResetAuto_G2_P2_X10.Checked = True
        End If

        ' Combo Box control-Setpoint "G2 2"
        key_pressed = 1
        cboSensitivity_G2_P2_X10.SelectedItem = (Sensitivity_G2_P2 / 1000).ToString("F2")
        key_pressed = 1
        nudTimeDelay_G2_P2_X10.Text = TimeDelay_G2_P2 / 1000

        ' RadioButton control-Alarm "G2 2"
        If Alarm_G2_P2 = 0 Then
            ctrAlarmNo_G2_P2_X10.Checked = True
            ctrAlarmYes_G2_P2_X10.Checked = False
        ElseIf Alarm_G2_P2 = 1 Then
            ctrAlarmNo_G2_P2_X10.Checked = False
            ctrAlarmYes_G2_P2_X10.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G2 2"
        If AlarmReset_G2_P2 = 0 Then
            ctrAlarmResetNo_G2_P2_X10.Checked = True
            ctrAlarmResetYes_G2_P2_X10.Checked = False
        ElseIf AlarmReset_G2_P2 = 1 Then
            ctrAlarmResetNo_G2_P2_X10.Checked = False
            ctrAlarmResetYes_G2_P2_X10.Checked = True
        End If

        ' TextBox control-ALARM % THRESHOLD "G2 2"
        key_pressed = 1
        cboThreshold_G2_P2_X10.Text = AlarmThreshold_G2_P2

        ' The flag is left at 0 when this routine returns.
        key_pressed = 0
    End Sub
    ''' <summary>
    ''' This routine mirrors the X10 version for the X15 controls. Here a single key_pressed = 1
    ''' covers both the sensitivity and the delay write, because the flag is not re-set between
    ''' them.
    ''' </summary>
    Private Sub Set_to_Protection_G2_X15()
        ' RadioButton control-Leakage "G2 1"
        If LeakageYesNo_G2_P1 = 0 Then
            ctrLeakageNo_G2_P1_X15.Checked = True
            ctrLeakageYes_G2_P1_X15.Checked = False
        ElseIf LeakageYesNo_G2_P1 = 1 Then
            ctrLeakageNo_G2_P1_X15.Checked = False
            ctrLeakageYes_G2_P1_X15.Checked = True
        End If

        ' RadioButton control-InTripReset "G2 1"
        If InTripReset_G2_P1 = 0 Then
            ctrInTripResetManual_G2_P1_X15.Checked = True
            ctrInTripResetAuto_G2_P1_X15.Checked = False
        ElseIf InTripReset_G2_P1 = 1 Then
            ctrInTripResetManual_G2_P1_X15.Checked = False
            ctrInTripResetAuto_G2_P1_X15.Checked = True
        End If

        ' Combo Box control-Setpoint "G2 1"
        key_pressed = 1
        cboSensitivity_G2_P1_X15.SelectedItem = (Sensitivity_G2_P1 / 1000).ToString("F2")
        ' The same thousandths-to-text conversion as on X10 applies here, so 2000 shows as "2".
        nudTimeDelay_G2_P1_X15.Text = TimeDelay_G2_P1 / 1000

        ' RadioButton control-Alarm "G2 1"
        If Alarm_G2_P1 = 0 Then
            ctrAlarmNo_G2_P1_X15.Checked = True
            ctrAlarmYes_G2_P1_X15.Checked = False
        ElseIf Alarm_G2_P1 = 1 Then
            ctrAlarmNo_G2_P1_X15.Checked = False
            ctrAlarmYes_G2_P1_X15.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G2 1"
        If AlarmReset_G2_P1 = 0 Then
            ctrAlarmResetNo_G2_P1_X15.Checked = True
            ctrAlarmResetYes_G2_P1_X15.Checked = False
        ElseIf AlarmReset_G2_P1 = 1 Then
            ctrAlarmResetNo_G2_P1_X15.Checked = False
            ctrAlarmResetYes_G2_P1_X15.Checked = True
        End If
        key_pressed = 1
        ' The threshold text goes in unscaled, as on X10.
        cboThreshold_G2_P1_X15.Text = AlarmThreshold_G2_P1

        ' The flag is cleared before the P2 radio pairs, as in the X10 routine.
        key_pressed = 0
        ' RadioButton control-Leakage "G2 2"
        If LeakageYesNo_G2_P2 = 0 Then
            ctrLeakageNo_G2_P2_X15.Checked = True
            ctrLeakageYes_G2_P2_X15.Checked = False
        ElseIf LeakageYesNo_G2_P2 = 1 Then
            ctrLeakageNo_G2_P2_X15.Checked = False
            ctrLeakageYes_G2_P2_X15.Checked = True
        End If

        ' RadioButton control-InTripReset "G2 2"
        If InTripReset_G2_P2 = 0 Then
            ctrInTripResetManual_G2_P2_X15.Checked = True
            ctrInTripResetAuto_G2_P2_X15.Checked = False
        ElseIf InTripReset_G2_P2 = 1 Then
            ctrInTripResetManual_G2_P2_X15.Checked = False
            ctrInTripResetAuto_G2_P2_X15.Checked = True
        End If

        ' Combo Box control-Setpoint "G2 2"
        key_pressed = 1
        cboSensitivity_G2_P2_X15.SelectedItem = (Sensitivity_G2_P2 / 1000).ToString("F2")
        ' The delay is written through Text, as for P1.
        nudTimeDelay_G2_P2_X15.Text = TimeDelay_G2_P2 / 1000

        ' RadioButton control-Alarm "G2 2"
        If Alarm_G2_P2 = 0 Then
            ctrAlarmNo_G2_P2_X15.Checked = True
            ctrAlarmYes_G2_P2_X15.Checked = False
        ElseIf Alarm_G2_P2 = 1 Then
            ctrAlarmNo_G2_P2_X15.Checked = False
            ctrAlarmYes_G2_P2_X15.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G2 2"
        If AlarmReset_G2_P2 = 0 Then
            ctrAlarmResetNo_G2_P2_X15.Checked = True
            ctrAlarmResetYes_G2_P2_X15.Checked = False
        ElseIf AlarmReset_G2_P2 = 1 Then
            ctrAlarmResetNo_G2_P2_X15.Checked = False
            ctrAlarmResetYes_G2_P2_X15.Checked = True
        End If

        key_pressed = 1
        cboThreshold_G2_P2_X15.Text = AlarmThreshold_G2_P2

        ' The flag is left at 0 when this routine returns.
        key_pressed = 0
    End Sub

    ' X20
    Private Sub Set_to_Protection_G2_X20()
        ' RadioButton control-EF-
        If EFLowYesNo_G2 = 0 Then
            ' Unlike the X10/X15 pairs, any nonzero EFLowYesNo counts as yes, so exactly one
            ' button always ends up checked.
            ctrEFLowNo_G2_X20.Checked = True
            ctrEFLowYes_G2_X20.Checked = False
        Else
            ctrEFLowNo_G2_X20.Checked = False
            ctrEFLowYes_G2_X20.Checked = True
        End If
        ' TextBox control-% Threshold
        key_pressed = 1
        ' The threshold is stored in hundredths, so 1250 shows as 12.5. The delay type and IDMT
        ' curve that follow are used directly as list indices and must lie within their lists.
        ctrEFLowThreshold_G2_X20.Value = EFLowThreshold_G2 / 100
        ' Listbox control-EFLow Dly Type
        ctrEFLowDlyType_G2_X20.SelectedIndex = EFLowDlyType_G2
        ' Listbox control-IDMT Curve
        ctrEFLowIDMTCurve_G2_X20.SelectedIndex = EFLowIDMTCurve_G2
        ' TextBox control-Tms
        key_pressed = 1
        ' TMS and delay are also stored in hundredths. For example, EFLowTms_G2 = 10 shows as 0.1.
        ctrEFLowTms_G2_X20.Value = EFLowTms_G2 / 100
        ' TextBox control-Delay
        key_pressed = 1
        ctrEFLowDly_G2_X20.Value = EFLowDly_G2 / 100

        ' RadioButton control-EF+
        If EFHighYesNo_G2 = 0 Then
            ' This uses the same zero/nonzero rule as EF low.
            ctrEFHighNo_G2_X20.Checked = True
            ctrEFHighYes_G2_X20.Checked = False
        Else
            ctrEFHighNo_G2_X20.Checked = False
            ctrEFHighYes_G2_X20.Checked = True
        End If
        ' TextBox control-% Threshold
        key_pressed = 1
        ' The high threshold and delay use the same /100 scaling as the low side.
        ctrEFHighThreshold_G2_X20.Value = EFHighThreshold_G2 / 100
        ' TextBox controle-Delay
        key_pressed = 1
        ctrEFHighDly_G2_X20.Value = EFHighDly_G2 / 100

        ' The flag is cleared only after the last value is written.
        key_pressed = 0
    End Sub

    ''' <summary>
    ''' This uses the same decoding as the G2 X10 routine, applied to the G1 fields and controls.
    ''' </summary>
    Private Sub Set_to_Protection_G1_X10()
        ' RadioButton control-Leakage "G1 1"
        If LeakageYesNo_G1_P1 = 0 Then
            ctrLeakageNo_G1_P1_X10.Checked = True
            ctrLeakageYes_G1_P1_X10.Checked = False
        ElseIf LeakageYesNo_G1_P1 = 1 Then
            ctrLeakageNo_G1_P1_X10.Checked = False
            ctrLeakageYes_G1_P1_X10.Checked = True
        End If

        ' RadioButton control-InTripReset "G1 1"
        If InTripReset_G1_P1 = 0 Then
            ctrInTripResetManual_G1_P1_X10.Checked = True
            ctrInTripResetAuto_G1_P1_X10.Checked = False
        ElseIf InTripReset_G1_P1 = 1 Then
            ctrInTripResetManual_G1_P1_X10.Checked = False
            ctrInTripResetAuto_G1_P1_X10.Checked = True
        End If

        ' Combo Box control-Setpoint "G1 1"
        key_pressed = 1
        ' For example, Sensitivity_G1_P1 = 1000 becomes "1.00", which must match a list item's
        ' text exactly.
        cboSensitivity_G1_P1_X10.SelectedItem = (Sensitivity_G1_P1 / 1000).ToString("F2")
        key_pressed = 1
        ' The delay is written as text, so 500 becomes "0.5".
        nudTimeDelay_G1_P1_X10.Text = TimeDelay_G1_P1 / 1000

        ' RadioButton control-Alarm "G1 1"
        If Alarm_G1_P1 = 0 Then
            ctrAlarmNo_G1_P1_X10.Checked = True
            ctrAlarmYes_G1_P1_X10.Checked = False
        ElseIf Alarm_G1_P1 = 1 Then
            ctrAlarmNo_G1_P1_X10.Checked = False
            ctrAlarmYes_G1_P1_X10.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G1 1"
        If AlarmReset_G1_P1 = 0 Then
            ctrAlarmResetNo_G1_P1_X10.Checked = True
            ctrAlarmResetYes_G1_P1_X10.Checked = False
        ElseIf AlarmReset_G1_P1 = 1 Then
            ctrAlarmResetNo_G1_P1_X10.Checked = False
            ctrAlarmResetYes_G1_P1_X10.Checked = True
        End If

        ' TextBox control-ALARM % THRESHOLD "G1 1"
        key_pressed = 1
        ' The threshold is written unscaled.
        cboThreshold_G1_P1_X10.Text = AlarmThreshold_G1_P1

        ' The flag is cleared before the P2 radio pairs.
        key_pressed = 0
        ' RadioButton control-Leakage "G1 2"
        If LeakageYesNo_G1_P2 = 0 Then
            ctrLeakageNo_G1_P2_X10.Checked = True
            ctrLeakageYes_G1_P2_X10.Checked = False
        ElseIf LeakageYesNo_G1_P2 = 1 Then
            ctrLeakageNo_G1_P2_X10.Checked = False
            ctrLeakageYes_G1_P2_X10.Checked = True
        End If

        ' RadioButton control-InTripReset "G1 2"
        If InTripReset_G1_P2 = 0 Then
            ctrInTripResetManual_G1_P2_X10.Checked = True
            ctrInTripResetAuto_G1_P2_X10.Checked = False
        ElseIf InTripReset_G1_P2 = 1 Then
            ctrInTripResetManual_G1_P2_X10.Checked = False
            ctrInTripResetAuto_G1_P2_X10.Checked = True
        End If

        ' Combo Box control-Setpoint "G1 2"
        key_pressed = 1
        ' This is the same thousandths-to-F2 conversion as for P1.
        cboSensitivity_G1_P2_X10.SelectedItem = (Sensitivity_G1_P2 / 1000).ToString("F2")
        key_pressed = 1
        nudTimeDelay_G1_P2_X10.Text = TimeDelay_G1_P2 / 1000

        ' RadioButton control-Alarm "G1 2"
        If Alarm_G1_P2 = 0 Then
            ctrAlarmNo_G1_P2_X10.Checked = True
            ctrAlarmYes_G1_P2_X10.Checked = False
        ElseIf Alarm_G1_P2 = 1 Then
            ctrAlarmNo_G1_P2_X10.Checked = False
            ctrAlarmYes_G1_P2_X10.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G1 2"
        If AlarmReset_G1_P2 = 0 Then
            ctrAlarmResetNo_G1_P2_X10.Checked = True
            ctrAlarmResetYes_G1_P2_X10.Checked = False
        ElseIf AlarmReset_G1_P2 = 1 Then
            ctrAlarmResetNo_G1_P2_X10.Checked = False
            ctrAlarmResetYes_G1_P2_X10.Checked = True
        End If

        ' TextBox control-ALARM % THRESHOLD "G1 2"
        key_pressed = 1
        ' The threshold is written unscaled.
        cboThreshold_G1_P2_X10.Text = AlarmThreshold_G1_P2

        ' The flag is left at 0 when this routine returns.
        key_pressed = 0
    End Sub

    ' X15
    Private Sub Set_to_Protection_G1_X15()
        ' RadioButton control-Leakage "G1 1"
        If LeakageYesNo_G1_P1 = 0 Then
            ' This mirrors the G2 X15 routine for the G1 fields, including the single flag set
            ' covering sensitivity and delay.
            ctrLeakageNo_G1_P1_X15.Checked = True
            ctrLeakageYes_G1_P1_X15.Checked = False
        ElseIf LeakageYesNo_G1_P1 = 1 Then
            ctrLeakageNo_G1_P1_X15.Checked = False
            ctrLeakageYes_G1_P1_X15.Checked = True
        End If

        ' RadioButton control-InTripReset "G1 1"
        If InTripReset_G1_P1 = 0 Then
            ctrInTripResetManual_G1_P1_X15.Checked = True
            ctrInTripResetAuto_G1_P1_X15.Checked = False
        ElseIf InTripReset_G1_P1 = 1 Then
            ctrInTripResetManual_G1_P1_X15.Checked = False
            ctrInTripResetAuto_G1_P1_X15.Checked = True
        End If

        ' Combo Box control-Setpoint "G1 1"
        key_pressed = 1
        ' The stored value in thousandths becomes two-decimal text that must match a list item.
        cboSensitivity_G1_P1_X15.SelectedItem = (Sensitivity_G1_P1 / 1000).ToString("F2")
        nudTimeDelay_G1_P1_X15.Text = TimeDelay_G1_P1 / 1000

        ' RadioButton control-Alarm "G1 1"
        If Alarm_G1_P1 = 0 Then
            ctrAlarmNo_G1_P1_X15.Checked = True
            ctrAlarmYes_G1_P1_X15.Checked = False
        ElseIf Alarm_G1_P1 = 1 Then
            ctrAlarmNo_G1_P1_X15.Checked = False
            ctrAlarmYes_G1_P1_X15.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G1 1"
        If AlarmReset_G1_P1 = 0 Then
            ctrAlarmResetNo_G1_P1_X15.Checked = True
            ctrAlarmResetYes_G1_P1_X15.Checked = False
        ElseIf AlarmReset_G1_P1 = 1 Then
            ctrAlarmResetNo_G1_P1_X15.Checked = False
            ctrAlarmResetYes_G1_P1_X15.Checked = True
        End If
        key_pressed = 1
        ' The threshold is written unscaled as text.
        cboThreshold_G1_P1_X15.Text = AlarmThreshold_G1_P1

        ' The flag is cleared before the P2 block.
        key_pressed = 0
        ' RadioButton control-Leakage "G1 2"
        If LeakageYesNo_G1_P2 = 0 Then
            ctrLeakageNo_G1_P2_X15.Checked = True
            ctrLeakageYes_G1_P2_X15.Checked = False
        ElseIf LeakageYesNo_G1_P2 = 1 Then
            ctrLeakageNo_G1_P2_X15.Checked = False
            ctrLeakageYes_G1_P2_X15.Checked = True
        End If

        ' RadioButton control-InTripReset "G1 2"
        If InTripReset_G1_P2 = 0 Then
            ctrInTripResetManual_G1_P2_X15.Checked = True
            ctrInTripResetAuto_G1_P2_X15.Checked = False
        ElseIf InTripReset_G1_P2 = 1 Then
            ctrInTripResetManual_G1_P2_X15.Checked = False
            ctrInTripResetAuto_G1_P2_X15.Checked = True
        End If

        ' Combo Box control-Setpoint "G1 2"
        key_pressed = 1
        ' This is the same conversion as for P1, and again one flag set covers the delay write
        ' too.
        cboSensitivity_G1_P2_X15.SelectedItem = (Sensitivity_G1_P2 / 1000).ToString("F2")
        nudTimeDelay_G1_P2_X15.Text = TimeDelay_G1_P2 / 1000

        ' RadioButton control-Alarm "G1 2"
        If Alarm_G1_P2 = 0 Then
            ctrAlarmNo_G1_P2_X15.Checked = True
            ctrAlarmYes_G1_P2_X15.Checked = False
        ElseIf Alarm_G1_P2 = 1 Then
            ctrAlarmNo_G1_P2_X15.Checked = False
            ctrAlarmYes_G1_P2_X15.Checked = True
        End If

        ' RadioButton control-Alarm Reset "G1 2"
        If AlarmReset_G1_P2 = 0 Then
            ctrAlarmResetNo_G1_P2_X15.Checked = True
            ctrAlarmResetYes_G1_P2_X15.Checked = False
        ElseIf AlarmReset_G1_P2 = 1 Then
            ctrAlarmResetNo_G1_P2_X15.Checked = False
            ctrAlarmResetYes_G1_P2_X15.Checked = True
        End If

        ' TextBox control-ALARM % THRESHOLD "G1 2"
        key_pressed = 1
        cboThreshold_G1_P2_X15.Text = AlarmThreshold_G1_P2

        ' The flag is left at 0 when this routine returns.
        key_pressed = 0
    End Sub

    ' X20
    Private Sub Set_to_Protection_G1_X20()
        ' RadioButton control-EF-
        If EFLowYesNo_G1 = 0 Then
            ' Any nonzero EFLowYesNo_G1 selects yes, as in the G2 X20 routine.
            ctrEFLowNo_G1_X20.Checked = True
            ctrEFLowYes_G1_X20.Checked = False
        Else
            ctrEFLowNo_G1_X20.Checked = False
            ctrEFLowYes_G1_X20.Checked = True
        End If
        ' TextBox control-% Threshold
        key_pressed = 1
        ' The threshold is in hundredths. The delay type and curve below are raw list indices that
        ' must be in range.
        ctrEFLowThreshold_G1_X20.Value = EFLowThreshold_G1 / 100
        ' Listbox control-EFLow Dly Type
        ctrEFLowDlyType_G1_X20.SelectedIndex = EFLowDlyType_G1
        ' Listbox control-IDMT Curve
        ctrEFLowIDMTCurve_G1_X20.SelectedIndex = EFLowIDMTCurve_G1
        ' TextBox control-Tms
        key_pressed = 1
        ' TMS and delay are divided by 100 before they reach the numeric controls, so 35 shows as
        ' 0.35.
        ctrEFLowTMS_G1_X20.Value = EFLowTms_G1 / 100
        ' TextBox control-Delay
        key_pressed = 1
        ctrEFLowDly_G1_X20.Value = EFLowDly_G1 / 100

        ' RadioButton control-EF+
        If EFHighYesNo_G1 = 0 Then
            ' The EF high pair uses the same zero/nonzero rule.
            ctrEFHighNo_G1_X20.Checked = True
            ctrEFHighYes_G1_X20.Checked = False
        Else
            ctrEFHighNo_G1_X20.Checked = False
            ctrEFHighYes_G1_X20.Checked = True
        End If
        ' TextBox control-% Threshold
        key_pressed = 1
        ' This uses the same /100 scaling as the low side.
        ctrEFHighThreshold_G1_X20.Value = EFHighThreshold_G1 / 100
        ' TextBox controle-Delay
        key_pressed = 1
        ctrEFHighDly_G1_X20.Value = EFHighDly_G1 / 100

        ' The flag is cleared at the end.
        key_pressed = 0
    End Sub

    ' X10
    Private Sub Set_to_Configuration_X10()
        ' ComboBox control
        ctrFreq_X10.SelectedIndex = Freq
        ' Frequency and current are used directly as list indices, so the stored values must match
        ' the list order.
        ctrCurr_X10.SelectedIndex = Current

        ' RadioButton control-Synchronisation Time
        key_pressed = 1
        ' Only a value of exactly 1 checks the box; any other value clears it. The flag set just
        ' above is not cleared anywhere in this routine.
        If SynTime = 1 Then
            ctrSynTime_X10.Checked = True
        Else
            ctrSynTime_X10.Checked = False
        End If

        ' ComboBox control
        ctrDateFormat_X10.SelectedIndex = DateFormat
        ' These four values are used as raw indices, so each must lie within its list.
        ctrTimeFormat_X10.SelectedIndex = TimeFormat
        ctrChangeGrp_X10.SelectedIndex = ChangeGrp
        ctrSettingGrp_X10.SelectedIndex = SettingGrp

        ' Display Information GroupBox
        ' TextBox control -LCD ON Time (TIME)
        ctrLCDOnTime_X10.Value = LCDOnTime
        ' ComboBox control -LCD BRIGHTNESS (LEVEL)
        ctrLCDBrightness_X10.SelectedIndex = LCDBrightness
        ' ComboBox control -RST SCROLL (MODE)
        ctrRstScroll_X10.SelectedIndex = RstScroll
    End Sub

    ' X15
    Private Sub Set_to_Configuration_X15()
        ' ComboBox control
        ctrFreq_X15.SelectedIndex = Freq
        ' This uses the same raw-index mapping as the X10 configuration routine.
        ctrCurr_X15.SelectedIndex = Current

        ' RadioButton control-Synchronisation Time
        key_pressed = 1
        ' Only SynTime = 1 checks the box; the flag is set here and stays 1 when this routine
        ' returns.
        If SynTime = 1 Then
            ctrSynTime_X15.Checked = True
        Else
            ctrSynTime_X15.Checked = False
        End If

        ' ComboBox control
        ctrDateFormat_X15.SelectedIndex = DateFormat
        ' These values are written as raw indices, as on X10.
        ctrTimeFormat_X15.SelectedIndex = TimeFormat
        ctrChangeGrp_X15.SelectedIndex = ChangeGrp
        ctrSettingGrp_X15.SelectedIndex = SettingGrp

        ' Display Information GroupBox
        ' TextBox control -LCD ON Time (TIME)
        ctrLCDOnTime_X15.Value = LCDOnTime
        ' ComboBox control -LCD BRIGHTNESS (LEVEL)
        ctrLCDBrightness_X15.SelectedIndex = LCDBrightness
        ' ComboBox control -RST SCROLL (MODE)
        ctrRstScroll_X15.SelectedIndex = RstScroll

        ' EDM
        If EDM = 0 Then
            ' EDM = 0 disables, and any other value enables.
            ctrEDM_Disable_X15.Checked = True
            ctrEDM_Enable_X15.Checked = False
        Else
            ctrEDM_Disable_X15.Checked = False
            ctrEDM_Enable_X15.Checked = True
            ' The monitor rate is stored from 1 but the list counts from 0, so a rate of 1 selects
            ' index 0. It is written only when EDM is enabled, so when disabled the list keeps its
            ' previous selection.
            ctrMonitorRate_X15.SelectedIndex = EDM_MonitorRate - 1
        End If

    End Sub

End Class
