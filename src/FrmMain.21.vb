' Copies the form's control states into the class's setting fields so they can be saved, with
' separate methods for the controls suffixed X10, X15, X20 and X30. Check boxes become 0/1 flags
' or single bits in link masks, combo boxes become their selected index, and numeric inputs are
' scaled to integers by 100 or 1000. Each method only writes fields and reads controls; nothing is
' sent or checked until save_X20 runs the five X20 collectors in order and then calls save_file.
' Methods that share a field name, such as Freq or Sensitivity_G1_P1, write the same field, so
' whichever ran last decides what gets saved.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Protection and Output X30"

#Region "Output Settings X30"
    ''' <summary>
    ''' Builds four output groups. Op1Link, Op2Link, Op3Link and Op4Link are updated bit by bit
    ''' rather than reassigned, so any bit this method does not touch keeps its previous value. For
    ''' example, a prior Op3Link of &amp;H3 with only EFLow checked ends as &amp;HB, because bits 0
    ''' and 1 are never cleared for Op3.
    ''' </summary>
    Private Sub Output_to_Set_X30()
        ' SelectedIndex is stored as is, so an empty selection is saved as -1.
        Op1Rst = ctrOp1Rst_X30.SelectedIndex

        ' Each check box either ORs in its bit or ANDs with the complement mask to clear it. The
        ' mask is written as a full 32-bit literal so every other bit survives the AND.
        If ctrOp1ILow_X30.Checked = True Then
            Op1Link = Op1Link Or &H1 'bit0 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFFE 'bit0 = 0
        End If
        If ctrOp1IHigh_X30.Checked = True Then
            Op1Link = Op1Link Or &H2 'bit1 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFFD 'bit1 = 0
        End If
        If ctrOp1IxHigh_X30.Checked = True Then
            Op1Link = Op1Link Or &H4 'bit2 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFFB 'bit2 = 0
        End If
        If ctrOp1EFLow_X30.Checked = True Then
            Op1Link = Op1Link Or &H8 'bit3 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFF7 'bit3 = 0
        End If
        If ctrOp1EFHigh_X30.Checked = True Then
            Op1Link = Op1Link Or &H10 'bit4 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFEF 'bit4 = 0
        End If
        If ctrOp1Thml_X30.Checked = True Then
            Op1Link = Op1Link Or &H20 'bit5 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFDF 'bit5 = 0
        End If
        If ctrOp1Aux1_X30.Checked = True Then
            Op1Link = Op1Link Or &H40 'bit6 = 1
        Else
            Op1Link = Op1Link And &HFFFFFFBF 'bit6 = 0
        End If
        If ctrOp1Aux2_X30.Checked = True Then
            Op1Link = Op1Link Or &H80 'bit7 = 1
        Else
            Op1Link = Op1Link And &HFFFFFF7F 'bit7 = 0
        End If
        ' Bits 8 and 9 are left alone for output 1; the control bit sits at bit10 in every group.
        If ctrOp1Control_X30.Checked = True Then
            Op1Link = Op1Link Or &H400 'bit10 = 1
        Else
            Op1Link = Op1Link And &HFFFFFBFF 'bit10 = 0
        End If

        ' Output 2 is the only group that has all eleven bits, 0 to 10, driven from controls.
        Op2Func = ctrOp2Func_X30.SelectedIndex
        Op2Rst = ctrOp2Rst_X30.SelectedIndex

        If ctrOp2ILow_X30.Checked = True Then
            Op2Link = Op2Link Or &H1 'bit0 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFFE 'bit0 = 0
        End If
        If ctrOp2IHigh_X30.Checked = True Then
            Op2Link = Op2Link Or &H2 'bit1 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFFD 'bit1 = 0
        End If
        If ctrOp2IxHigh_X30.Checked = True Then
            Op2Link = Op2Link Or &H4 'bit2 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFFB 'bit2 = 0
        End If
        If ctrOp2EFLow_X30.Checked = True Then
            Op2Link = Op2Link Or &H8 'bit3 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFF7 'bit3 = 0
        End If
        If ctrOp2EFHigh_X30.Checked = True Then
            Op2Link = Op2Link Or &H10 'bit4 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFEF 'bit4 = 0
        End If
        If ctrOp2Thml_X30.Checked = True Then
            Op2Link = Op2Link Or &H20 'bit5 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFDF 'bit5 = 0
        End If
        If ctrOp2Aux1_X30.Checked = True Then
            Op2Link = Op2Link Or &H40 'bit6 = 1
        Else
            Op2Link = Op2Link And &HFFFFFFBF 'bit6 = 0
        End If
        If ctrOp2Aux2_X30.Checked = True Then
            Op2Link = Op2Link Or &H80 'bit7 = 1
        Else
            Op2Link = Op2Link And &HFFFFFF7F 'bit7 = 0
        End If
        ' Bits 8 and 9 exist only from output 2 onward; output 1 has no matching controls.
        If ctrOp2TCS_X30.Checked = True Then
            Op2Link = Op2Link Or &H100 'bit8 = 1
        Else
            Op2Link = Op2Link And &HFFFFFEFF 'bit8 = 0
        End If
        If ctrOp2Dmd_X30.Checked = True Then
            Op2Link = Op2Link Or &H200 'bit9 = 1
        Else
            Op2Link = Op2Link And &HFFFFFDFF 'bit9 = 0
        End If
        If ctrOp2Control_X30.Checked = True Then
            Op2Link = Op2Link Or &H400 'bit10 = 1
        Else
            Op2Link = Op2Link And &HFFFFFBFF 'bit10 = 0
        End If

        ' The delay is multiplied by 100 to give a whole-number value, so 0.35 is stored as 35.
        Op2CBFP_Dly = ctrOp2CBFP_Dly_X30.Value * 100
        ' A boolean check box becomes 1 or 0 because the setting fields hold integers, not
        ' booleans.
        If ctrOp2CBFP_InclAux_X30.Checked = True Then
            Op2CBFP_InclAux = 1
        Else
            Op2CBFP_InclAux = 0
        End If

        ' Output 3 has no function bits 0, 1, 2 or 5. Whatever those bits held before passes
        ' through unchanged.
        Op3Func = ctrOp3Func_X30.SelectedIndex
        Op3Rst = ctrOp3Rst_X30.SelectedIndex

        ' Only bits 3, 4, 6, 7, 8 and 10 are driven for outputs 3 and 4.
        If ctrOp3EFLow_X30.Checked = True Then
            Op3Link = Op3Link Or &H8 'bit3 = 1
        Else
            Op3Link = Op3Link And &HFFFFFFF7 'bit3 = 0
        End If
        If ctrOp3EFHigh_X30.Checked = True Then
            Op3Link = Op3Link Or &H10 'bit4 = 1
        Else
            Op3Link = Op3Link And &HFFFFFFEF 'bit4 = 0
        End If
        If ctrOp3Aux1_X30.Checked = True Then
            Op3Link = Op3Link Or &H40 'bit6 = 1
        Else
            Op3Link = Op3Link And &HFFFFFFBF 'bit6 = 0
        End If
        If ctrOp3Aux2_X30.Checked = True Then
            Op3Link = Op3Link Or &H80 'bit7 = 1
        Else
            Op3Link = Op3Link And &HFFFFFF7F 'bit7 = 0
        End If
        If ctrOp3TCS_X30.Checked = True Then
            Op3Link = Op3Link Or &H100 'bit8 = 1
        Else
            Op3Link = Op3Link And &HFFFFFEFF 'bit8 = 0
        End If
        If ctrOp3Control_X30.Checked = True Then
            Op3Link = Op3Link Or &H400 'bit10 = 1
        Else
            Op3Link = Op3Link And &HFFFFFBFF 'bit10 = 0
        End If

        ' The scale is the same as Op2CBFP_Dly: 1.5 becomes 150.
        Op3CBFP_Dly = ctrOp3CBFP_Dly_X30.Value * 100
        If ctrOp3CBFP_InclAux_X30.Checked = True Then
            Op3CBFP_InclAux = 1
        Else
            Op3CBFP_InclAux = 0
        End If

        ' Output 4 mirrors output 3, using its own controls and fields.
        Op4Func = ctrOp4Func_X30.SelectedIndex
        Op4Rst = ctrOp4Rst_X30.SelectedIndex

        If ctrOp4EFLow_X30.Checked = True Then
            Op4Link = Op4Link Or &H8 'bit3 = 1
        Else
            Op4Link = Op4Link And &HFFFFFFF7 'bit3 = 0
        End If
        If ctrOp4EFHigh_X30.Checked = True Then
            Op4Link = Op4Link Or &H10 'bit4 = 1
        Else
            Op4Link = Op4Link And &HFFFFFFEF 'bit4 = 0
        End If
        If ctrOp4Aux1_X30.Checked = True Then
            Op4Link = Op4Link Or &H40 'bit6 = 1
        Else
            Op4Link = Op4Link And &HFFFFFFBF 'bit6 = 0
        End If
        If ctrOp4Aux2_X30.Checked = True Then
            Op4Link = Op4Link Or &H80 'bit7 = 1
        Else
            Op4Link = Op4Link And &HFFFFFF7F 'bit7 = 0
        End If
        If ctrOp4TCS_X30.Checked = True Then
            Op4Link = Op4Link Or &H100 'bit8 = 1
        Else
            Op4Link = Op4Link And &HFFFFFEFF 'bit8 = 0
        End If
        If ctrOp4Control_X30.Checked = True Then
            Op4Link = Op4Link Or &H400 'bit10 = 1
        Else
            Op4Link = Op4Link And &HFFFFFBFF 'bit10 = 0
        End If

        ' The same times-100 scaling applies here.
        Op4CBFP_Dly = ctrOp4CBFP_Dly_X30.Value * 100
        If ctrOp4CBFP_InclAux_X30.Checked = True Then
            Op4CBFP_InclAux = 1
        Else
            Op4CBFP_InclAux = 0
        End If

    End Sub
#End Region

#End Region

#Region "Save Settings"
    ''' <summary>
    ''' Gathers every X20 setting and then saves it. The collectors must run before save_file, so
    ''' the shared fields hold the current form values when the file is written.
    ''' </summary>
    Private Sub save_X20()
        Configuration_to_Set_X20()
        Protection_G1_to_Set_X20()
        Protection_G2_to_Set_X20()
        Input_to_Set_X20()
        Output_to_Set_X20()
        ' save_file reports the result as a number. This method only interprets 1 and 0.
        Dim i As Integer = save_file()
        ' 1 shows the success message and 0 shows the error message. Any other return value shows
        ' no status at all.
        If i = 1 Then
            Show_Status1("File Saving OK", 0)
        ElseIf i = 0 Then
            Show_Status1("File Saving Error", 1)
        End If
    End Sub
    
    ''' <summary>
    ''' Collects the general configuration for the X10 layout. Each combo box is stored as its index
    ''' and each check box as 1 or 0.
    ''' </summary>
    Private Sub Configuration_to_Set_X10()
        Freq = ctrFreq_X10.SelectedIndex
        Current = ctrCurr_X10.SelectedIndex
        If ctrSynTime_X10.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        DateFormat = ctrDateFormat_X10.SelectedIndex
        TimeFormat = ctrTimeFormat_X10.SelectedIndex
        ChangeGrp = ctrChangeGrp_X10.SelectedIndex
        SettingGrp = ctrSettingGrp_X10.SelectedIndex
        ' LCDOnTime takes the control's Value without scaling, unlike the delays elsewhere, which
        ' are multiplied by 100.
        LCDOnTime = ctrLCDOnTime_X10.Value
        LCDBrightness = ctrLCDBrightness_X10.SelectedIndex
        RstScroll = ctrRstScroll_X10.SelectedIndex
    End Sub

    ''' <summary>
    ''' Works the same as the X10 version, plus the two EDM settings that only this layout has.
    ''' </summary>
    Private Sub Configuration_to_Set_X15()
        Freq = ctrFreq_X15.SelectedIndex
        Current = ctrCurr_X15.SelectedIndex
        If ctrSynTime_X15.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        DateFormat = ctrDateFormat_X15.SelectedIndex
        TimeFormat = ctrTimeFormat_X15.SelectedIndex
        ChangeGrp = ctrChangeGrp_X15.SelectedIndex
        SettingGrp = ctrSettingGrp_X15.SelectedIndex
        LCDOnTime = ctrLCDOnTime_X15.Value
        LCDBrightness = ctrLCDBrightness_X15.SelectedIndex
        RstScroll = ctrRstScroll_X15.SelectedIndex
        ' The check box means disable, so the stored flag is inverted: checked gives EDM = 0 and
        ' unchecked gives EDM = 1.
        If ctrEDM_Disable_X15.Checked = True Then
            EDM = 0
        Else
            EDM = 1
        End If
        ' Indexes 0 to 2 are saved one-based, as 1 to 3, so index 2 gives 3. Any other index,
        ' including -1 when nothing is selected, falls back to 1.
        If ctrMonitorRate_X15.SelectedIndex < 0 Or ctrMonitorRate_X15.SelectedIndex > 2 Then
            EDM_MonitorRate = 1
        Else
            EDM_MonitorRate = ctrMonitorRate_X15.SelectedIndex + 1
        End If
    End Sub

    ''' <summary>
    ''' Collects the X20 configuration, including the CLPU level, delay and element bits. Unlike X10
    ''' and X15, it stores TimeWindow and ECTPri and has no Current setting.
    ''' </summary>
    Private Sub Configuration_to_Set_X20()
        Freq = ctrFreq_X20.SelectedIndex
        ' TimeWindow and ECTPri are copied unscaled.
        TimeWindow = ctrTimeWindow_X20.Value
        ECTPri = ctrECTPri_X20.Value
        If ctrSynTime_X20.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        DateFormat = ctrDateFormat_X20.SelectedIndex
        TimeFormat = ctrTimeFormat_X20.SelectedIndex
        ChangeGrp = ctrChangeGrp_X20.SelectedIndex
        SettingGrp = ctrSettingGrp_X20.SelectedIndex
        LCDOnTime = ctrLCDOnTime_X20.Value
        LCDBrightness = ctrLCDBrightness_X20.SelectedIndex
        RstScroll = ctrRstScroll_X20.SelectedIndex
        
        CLPULevel = ctrCLPULevel_X20.Value
        ' CLPULevel is stored as is, but CLPUDelay is scaled by 100, so 2.5 becomes 250.
        CLPUDelay = ctrCLPUDelay_X20.Value * 100

        ' Only bits 3 and 4 of CLPUElement are set or cleared here. These are the same bit
        ' positions the EF low and EF high links use in the output masks.
        If ctrCLPU_IEFLow_X20.Checked = True Then
            CLPUElement = CLPUElement Or &H8 'bit3 = 1
        Else
            CLPUElement = CLPUElement And &HFFFFFFF7 'bit3 = 0
        End If
        If ctrCLPU_IEFHigh_X20.Checked = True Then
            CLPUElement = CLPUElement Or &H10 'bit4 = 1
        Else
            CLPUElement = CLPUElement And &HFFFFFFEF 'bit4 = 0
        End If

    End Sub
    
    ''' <summary>
    ''' Copies both protection entries of group 1 for the X10 layout into the _G1_P1 and _G1_P2
    ''' fields. X15 writes the same fields from its own controls.
    ''' </summary>
    Private Sub Protection_G1_to_Set_X10()
        ' The "No" option is what gets checked, so the flag is inverted: checked saves 0 (no
        ' leakage) and unchecked saves 1.
        If ctrLeakageNo_G1_P1_X10.Checked = True Then
            LeakageYesNo_G1_P1 = 0
        Else
            LeakageYesNo_G1_P1 = 1
        End If
        ' Manual reset checked saves 0; otherwise 1 is saved.
        If ctrInTripResetManual_G1_P1_X10.Checked = True Then
            InTripReset_G1_P1 = 0
        Else
            InTripReset_G1_P1 = 1
        End If
        ' The text is converted numerically by implicit conversion and then multiplied by 1000. A
        ' sensitivity of "0.03" becomes 30, so the text must hold a number for this step to
        ' succeed.
        Sensitivity_G1_P1 = cboSensitivity_G1_P1_X10.Text * 1000
        ' The time delay is read from the control's Text, not its Value, and goes through the same
        ' times-1000 scaling: "0.5" becomes 500.
        TimeDelay_G1_P1 = nudTimeDelay_G1_P1_X10.Text * 1000
        ' Both alarm flags follow the same inverted "No" pattern as the leakage flag.
        If ctrAlarmNo_G1_P1_X10.Checked = True Then
            Alarm_G1_P1 = 0
        Else
            Alarm_G1_P1 = 1
        End If
        If ctrAlarmResetNo_G1_P1_X10.Checked = True Then
            AlarmReset_G1_P1 = 0
        Else
            AlarmReset_G1_P1 = 1
        End If
        ' An empty threshold saves 0. Any other text goes to Convert.ToUInt32, which throws on
        ' text that is not a whole number from 0 to 4294967295.
        If cboThreshold_G1_P1_X10.Text = String.Empty Then
            AlarmThreshold_G1_P1 = 0
        Else
            AlarmThreshold_G1_P1 = Convert.ToUInt32(cboThreshold_G1_P1_X10.Text)
        End If

        ' The second entry repeats the first entry's rules, writing to the _P2 fields.
        If ctrLeakageNo_G1_P2_X10.Checked = True Then
            LeakageYesNo_G1_P2 = 0
        Else
            LeakageYesNo_G1_P2 = 1
        End If
        If ctrInTripResetManual_G1_P2_X10.Checked = True Then
            InTripReset_G1_P2 = 0
        Else
            InTripReset_G1_P2 = 1
        End If
        Sensitivity_G1_P2 = cboSensitivity_G1_P2_X10.Text * 1000
        TimeDelay_G1_P2 = nudTimeDelay_G1_P2_X10.Text * 1000
        If ctrAlarmNo_G1_P2_X10.Checked = True Then
            Alarm_G1_P2 = 0
        Else
            Alarm_G1_P2 = 1
        End If
        If ctrAlarmResetNo_G1_P2_X10.Checked = True Then
            AlarmReset_G1_P2 = 0
        Else
            AlarmReset_G1_P2 = 1
        End If
        If cboThreshold_G1_P2_X10.Text = String.Empty Then
            AlarmThreshold_G1_P2 = 0
        Else
            AlarmThreshold_G1_P2 = Convert.ToUInt32(cboThreshold_G1_P2_X10.Text)
        End If
    End Sub
    
    ''' <summary>
    ''' Same rules as Protection_G1_to_Set_X10, read from the X15 controls into the same group-1
    ''' fields.
    ''' </summary>
    Private Sub Protection_G1_to_Set_X15()
        If ctrLeakageNo_G1_P1_X15.Checked = True Then
            LeakageYesNo_G1_P1 = 0
        Else
            LeakageYesNo_G1_P1 = 1
        End If
        If ctrInTripResetManual_G1_P1_X15.Checked = True Then
            InTripReset_G1_P1 = 0
        Else
            InTripReset_G1_P1 = 1
        End If
        Sensitivity_G1_P1 = cboSensitivity_G1_P1_X15.Text * 1000
        TimeDelay_G1_P1 = nudTimeDelay_G1_P1_X15.Text * 1000
        If ctrAlarmNo_G1_P1_X15.Checked = True Then
            Alarm_G1_P1 = 0
        Else
            Alarm_G1_P1 = 1
        End If
        If ctrAlarmResetNo_G1_P1_X15.Checked = True Then
            AlarmReset_G1_P1 = 0
        Else
            AlarmReset_G1_P1 = 1
        End If
        If cboThreshold_G1_P1_X15.Text = String.Empty Then
            AlarmThreshold_G1_P1 = 0
        Else
            AlarmThreshold_G1_P1 = Convert.ToUInt32(cboThreshold_G1_P1_X15.Text)
        End If

        If ctrLeakageNo_G1_P2_X15.Checked = True Then
            LeakageYesNo_G1_P2 = 0
        Else
            LeakageYesNo_G1_P2 = 1
        End If
        If ctrInTripResetManual_G1_P2_X15.Checked = True Then
            InTripReset_G1_P2 = 0
        Else
            InTripReset_G1_P2 = 1
        End If
        Sensitivity_G1_P2 = cboSensitivity_G1_P2_X15.Text * 1000
        TimeDelay_G1_P2 = nudTimeDelay_G1_P2_X15.Text * 1000
        If ctrAlarmNo_G1_P2_X15.Checked = True Then
            Alarm_G1_P2 = 0
        Else
            Alarm_G1_P2 = 1
        End If
        If ctrAlarmResetNo_G1_P2_X15.Checked = True Then
            AlarmReset_G1_P2 = 0
        Else
            AlarmReset_G1_P2 = 1
        End If
        If cboThreshold_G1_P2_X15.Text = String.Empty Then
            AlarmThreshold_G1_P2 = 0
        Else
            AlarmThreshold_G1_P2 = Convert.ToUInt32(cboThreshold_G1_P2_X15.Text)
        End If

    End Sub
    
    ''' <summary>
    ''' Group 2 counterpart of the X10 collector. It writes the _G2_P1 and _G2_P2 fields with
    ''' identical scaling and inversions.
    ''' </summary>
    Private Sub Protection_G2_to_Set_X10()
        If ctrLeakageNo_G2_P1_X10.Checked = True Then
            LeakageYesNo_G2_P1 = 0
        Else
            LeakageYesNo_G2_P1 = 1
        End If
        If ctrInTripResetManual_G2_P1_X10.Checked = True Then
            InTripReset_G2_P1 = 0
        Else
            InTripReset_G2_P1 = 1
        End If
        Sensitivity_G2_P1 = cboSensitivity_G2_P1_X10.Text * 1000
        TimeDelay_G2_P1 = nudTimeDelay_G2_P1_X10.Text * 1000
        If ctrAlarmNo_G2_P1_X10.Checked = True Then
            Alarm_G2_P1 = 0
        Else
            Alarm_G2_P1 = 1
        End If
        If ctrAlarmResetNo_G2_P1_X10.Checked = True Then
            AlarmReset_G2_P1 = 0
        Else
            AlarmReset_G2_P1 = 1
        End If
        ' The empty-text default and the UInt32 conversion work as in group 1.
        If cboThreshold_G2_P1_X10.Text = String.Empty Then
            AlarmThreshold_G2_P1 = 0
        Else
            AlarmThreshold_G2_P1 = Convert.ToUInt32(cboThreshold_G2_P1_X10.Text)
        End If

        If ctrLeakageNo_G2_P2_X10.Checked = True Then
            LeakageYesNo_G2_P2 = 0
        Else
            LeakageYesNo_G2_P2 = 1
        End If
        If ctrInTripResetManual_G2_P2_X10.Checked = True Then
            InTripReset_G2_P2 = 0
        Else
            InTripReset_G2_P2 = 1
        End If
        Sensitivity_G2_P2 = cboSensitivity_G2_P2_X10.Text * 1000
        TimeDelay_G2_P2 = nudTimeDelay_G2_P2_X10.Text * 1000
        If ctrAlarmNo_G2_P2_X10.Checked = True Then
            Alarm_G2_P2 = 0
        Else
            Alarm_G2_P2 = 1
        End If
        If ctrAlarmResetNo_G2_P2_X10.Checked = True Then
            AlarmReset_G2_P2 = 0
        Else
            AlarmReset_G2_P2 = 1
        End If
        If cboThreshold_G2_P2_X10.Text = String.Empty Then
            AlarmThreshold_G2_P2 = 0
        Else
            AlarmThreshold_G2_P2 = Convert.ToUInt32(cboThreshold_G2_P2_X10.Text)
        End If

    End Sub

    ''' <summary>
    ''' Group 2 for the X15 layout, with the same rules as the X10 group-2 collector.
    ''' </summary>
    Private Sub Protection_G2_to_Set_X15()
        If ctrLeakageNo_G2_P1_X15.Checked = True Then
            LeakageYesNo_G2_P1 = 0
        Else
            LeakageYesNo_G2_P1 = 1
        End If
        If ctrInTripResetManual_G2_P1_X15.Checked = True Then
            InTripReset_G2_P1 = 0
        Else
            InTripReset_G2_P1 = 1
        End If
        Sensitivity_G2_P1 = cboSensitivity_G2_P1_X15.Text * 1000
        TimeDelay_G2_P1 = nudTimeDelay_G2_P1_X15.Text * 1000
        If ctrAlarmNo_G2_P1_X15.Checked = True Then
            Alarm_G2_P1 = 0
        Else
            Alarm_G2_P1 = 1
        End If
        If ctrAlarmResetNo_G2_P1_X15.Checked = True Then
            AlarmReset_G2_P1 = 0
        Else
            AlarmReset_G2_P1 = 1
        End If
        If cboThreshold_G2_P1_X15.Text = String.Empty Then
            AlarmThreshold_G2_P1 = 0
        Else
            AlarmThreshold_G2_P1 = Convert.ToUInt32(cboThreshold_G2_P1_X15.Text)
        End If

        If ctrLeakageNo_G2_P2_X15.Checked = True Then
            LeakageYesNo_G2_P2 = 0
        Else
            LeakageYesNo_G2_P2 = 1
        End If
        If ctrInTripResetManual_G2_P2_X15.Checked = True Then
            InTripReset_G2_P2 = 0
        Else
            InTripReset_G2_P2 = 1
        End If
        Sensitivity_G2_P2 = cboSensitivity_G2_P2_X15.Text * 1000
        TimeDelay_G2_P2 = nudTimeDelay_G2_P2_X15.Text * 1000
        If ctrAlarmNo_G2_P2_X15.Checked = True Then
            Alarm_G2_P2 = 0
        Else
            Alarm_G2_P2 = 1
        End If
        If ctrAlarmResetNo_G2_P2_X15.Checked = True Then
            AlarmReset_G2_P2 = 0
        Else
            AlarmReset_G2_P2 = 1
        End If
        If cboThreshold_G2_P2_X15.Text = String.Empty Then
            AlarmThreshold_G2_P2 = 0
        Else
            AlarmThreshold_G2_P2 = Convert.ToUInt32(cboThreshold_G2_P2_X15.Text)
        End If
    End Sub

   ''' <summary>
   ''' Collects the group-1 earth-fault low and high stages for X20. Thresholds, TMS and delays are
   ''' all scaled by 100.
   ''' </summary>
   private sub  Protection_G1_to_Set_X20 ()
         ' The EF low "No" check box is inverted: checked saves 0, unchecked saves 1.
         If ctrEFLowNo_G1_X20.Checked = True then
            EFLowYesNo_G1 = 0
         Else
            EFLowYesNo_G1 = 1
         End If
         ' A threshold of 0.25 becomes 25 after the times-100 scaling.
         EFLowThreshold_G1 = ctrEFLowThreshold_G1_X20.Value * 100
         ' The delay type and IDMT curve are stored as indexes, so an empty selection saves -1.
         EFLowDlyType_G1 = ctrEFLowDlyType_G1_X20.SelectedIndex
         EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X20.SelectedIndex
         ' TMS uses the same times-100 scaling: 0.05 becomes 5.
         EFLowTms_G1 = ctrEFLowTMS_G1_X20.Value * 100
         EFLowDly_G1 = ctrEFLowDly_G1_X20.Value * 100
         ' The EF high enable uses the same inverted "No" logic as the low stage.
         If ctrEFHighNo_G1_X20.Checked = True then
            EFHighYesNo_G1= 0
         Else
            EFHighYesNo_G1 = 1
         End If
         EFHighThreshold_G1 = ctrEFHighThreshold_G1_X20.Value * 100
         EFHighDly_G1 = ctrEFHighDly_G1_X20.Value * 100
    End Sub

    ''' <summary>
    ''' Same as the group-1 method, but reads the G2 controls and writes the _G2 fields.
    ''' </summary>
    private sub  Protection_G2_to_Set_X20 ()
         If ctrEFLowNo_G2_X20.Checked = True then
            EFLowYesNo_G2 = 0
         Else
            EFLowYesNo_G2 = 1
         End If
         EFLowThreshold_G2 = ctrEFLowThreshold_G2_X20.Value * 100
         EFLowDlyType_G2 = ctrEFLowDlyType_G2_X20.SelectedIndex
         EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X20.SelectedIndex
         ' The TMS control here is spelled ctrEFLowTms, unlike ctrEFLowTMS in group 1. The value
         ' is still scaled by 100.
         EFLowTms_G2 = ctrEFLowTms_G2_X20.Value * 100
         EFLowDly_G2 = ctrEFLowDly_G2_X20.Value * 100
         If ctrEFHighNo_G2_X20.Checked = True then
            EFHighYesNo_G2= 0
         Else
            EFHighYesNo_G2 = 1
         End If
         ' The high-stage threshold and delay are scaled by 100, the same as the low stage.
         EFHighThreshold_G2 = ctrEFHighThreshold_G2_X20.Value * 100
         EFHighDly_G2 = ctrEFHighDly_G2_X20.Value * 100
    End Sub
#End Region

End Class
