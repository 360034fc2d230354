' Copies device settings held in form-level variables into the controls of a configuration page,
' G1 and G2 protection pages and an input page, one method per page, with the G1 values feeding
' both the X30 and the MK2200L controls. Each Set_to_ method only reads the shared fields and
' writes control values, turning 0/nonzero enable flags into paired Yes/No radio buttons and
' packed bit fields into check boxes. Values stored as integer hundredths are divided by 100
' before display. key_pressed is raised before most scaled assignments, and every method here
' leaves it at 0 on return. The shown methods do not call one another, so any one can refresh its
' page on its own.
Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Fills the MK2200L configuration page from the current fields; combo-box fields such as Freq,
    ''' DateFormat and RstScroll are used directly as zero-based item positions, so each stored code
    ''' must match the order of that list's items.
    ''' </summary>
    Private Sub Set_to_Configuration_MK2200L()
        ctrFreq_MK2200L.SelectedIndex = Freq
        ctrTimeWindow_MK2200L.Value = TimeWindow
        ' key_pressed is raised here and again before ECTPri, and it is not lowered before the
        ' combo boxes and the LCD values that follow, so those assignments also run while it is 1.
        key_pressed = 1
        ctrLCTPri_MK2200L.Value = LCTPri
        key_pressed = 1
        ctrECTPri_MK2200L.Value = ECTPri
        ' Only a stored 1 ticks the sync box; 0, 2 or any other value leaves it cleared.
        Select Case SynTime
            Case 1
                ctrSynTime_MK2200L.Checked = True
            Case Else
                ctrSynTime_MK2200L.Checked = False
        End Select
        ctrDateFormat_MK2200L.SelectedIndex = DateFormat
        ctrTimeFormat_MK2200L.SelectedIndex = TimeFormat
        ctrChangeGrp_MK2200L.SelectedIndex = ChangeGrp
        ctrSettingGrp_MK2200L.SelectedIndex = SettingGrp
        ctrLCDOnTime_MK2200L.Value = LCDOnTime
        ctrLCDBrightness_MK2200L.SelectedIndex = LCDBrightness
        ctrRstScroll_MK2200L.SelectedIndex = RstScroll
        ' Unlike SynTime, any nonzero value counts as enabled here, so 0 selects No and 1, 2 or
        ' 255 all select Yes; both buttons are written so neither keeps an earlier state.
        Select Case DmdYesNo
            Case 0
                ctrDmdNo_MK2200L.Checked = True
                ctrDmdYes_MK2200L.Checked = False
            Case Else
                ctrDmdNo_MK2200L.Checked = False
                ctrDmdYes_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ' Thresholds and delays are kept in hundredths, so IdmdThreshold = 250 shows as 2.5 and
        ' tIdmdDly = 1000 shows as 10.
        ctrIdmdThreshold_MK2200L.Value = IdmdThreshold / 100
        key_pressed = 1
        ctrtIdmdDly_MK2200L.Value = tIdmdDly / 100
        ' CLPULevel is shown unscaled, and it is the one value in this method written while
        ' key_pressed is 0.
        key_pressed = 0
        ctrCLPULevel_MK2200L.Value = CLPULevel
        key_pressed = 1
        ' CLPUDelay is scaled like the demand values, e.g. 3000 shows as 30; key_pressed is
        ' lowered straight afterwards, so the check boxes below are set while it is 0.
        ctrCLPUDelay_MK2200L.Value = CLPUDelay / 100
        key_pressed = 0
        ' CLPUElement packs one enable bit per element: bit 0 ILow, 1 IHigh, 2 IxHigh, 3 EFLow, 4
        ' EFHigh, 5 Thermal. A nonzero masked result converts to True, so CLPUElement = 9 (1 + 8)
        ' ticks only ILow and EFLow, and bits above 5 are ignored.
        If (CLPUElement And 1UL) Then
            ctrCLPU_ILow_MK2200L.Checked = True
        Else
            ctrCLPU_ILow_MK2200L.Checked = False
        End If
        If (CLPUElement And 2UL) Then
            ctrCLPU_IHigh_MK2200L.Checked = True
        Else
            ctrCLPU_IHigh_MK2200L.Checked = False
        End If
        If (CLPUElement And 4UL) Then
            ctrCLPU_IxHigh_MK2200L.Checked = True
        Else
            ctrCLPU_IxHigh_MK2200L.Checked = False
        End If
        If (CLPUElement And 8UL) Then
            ctrCLPU_IEFLow_MK2200L.Checked = True
        Else
            ctrCLPU_IEFLow_MK2200L.Checked = False
        End If
        If (CLPUElement And 16UL) Then
            ctrCLPU_IEFHigh_MK2200L.Checked = True
        Else
            ctrCLPU_IEFHigh_MK2200L.Checked = False
        End If
        If (CLPUElement And 32UL) Then
            ctrCLPU_Thermal_MK2200L.Checked = True
        Else
            ctrCLPU_Thermal_MK2200L.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the G1 protection group on the X30 page. Each element's Yes/No pair treats 0 as off
    ''' and any other value as on, and each threshold, TMS and delay is divided by 100 from its
    ''' stored hundredths.
    ''' </summary>
    Private Sub Set_to_Protection_G1_X30()
        Select Case ILowYesNo_G1
            Case 0
                ctrILowNo_G1_X30.Checked = True
                ctrILowYes_G1_X30.Checked = False
            Case Else
                ctrILowNo_G1_X30.Checked = False
                ctrILowYes_G1_X30.Checked = True
        End Select
        key_pressed = 1
        ' key_pressed stays at 1 through the delay-type and IDMT-curve combo boxes, which take
        ' their stored codes directly as item positions.
        ctrILowThreshold_G1_X30.Value = ILowThreshold_G1 / 100
        ctrILowDlyType_G1_X30.SelectedIndex = ILowDlyType_G1
        ctrILowIDMTCurve_G1_X30.SelectedIndex = ILowIDMTCurve_G1
        key_pressed = 1
        ' A stored time multiplier of 5 shows as 0.05, and 100 shows as 1.
        ctrILowTms_G1_X30.Value = ILowTms_G1 / 100
        key_pressed = 1
        ctrILowDly_G1_X30.Value = ILowDly_G1 / 100
        Select Case IHighYesNo_G1
            Case 0
                ctrIHighNo_G1_X30.Checked = True
                ctrIHighYes_G1_X30.Checked = False
            Case Else
                ctrIHighNo_G1_X30.Checked = False
                ctrIHighYes_G1_X30.Checked = True
        End Select
        key_pressed = 1
        ctrIHighThreshold_G1_X30.Value = IHighThreshold_G1 / 100
        key_pressed = 1
        ctrIHighDly_G1_X30.Value = IHighDly_G1 / 100
        Select Case IxHighYesNo_G1
            Case 0
                ctrIxHighNo_G1_X30.Checked = True
                ctrIxHighYes_G1_X30.Checked = False
            Case Else
                ctrIxHighNo_G1_X30.Checked = False
                ctrIxHighYes_G1_X30.Checked = True
        End Select
        ' The sample setting is a list position, not a scaled value, so it needs no division.
        ctrIxHighSample_G1_X30.SelectedIndex = IxHighSample_G1
        key_pressed = 1
        ctrIxHighThreshold_G1_X30.Value = IxHighThreshold_G1 / 100
        key_pressed = 1
        ctrIxHighDly_G1_X30.Value = IxHighDly_G1 / 100
        Select Case EFLowYesNo_G1
            Case 0
                ctrEFLowNo_G1_X30.Checked = True
                ctrEFLowYes_G1_X30.Checked = False
            Case Else
                ctrEFLowNo_G1_X30.Checked = False
                ctrEFLowYes_G1_X30.Checked = True
        End Select
        key_pressed = 1
        ctrEFLowThreshold_G1_X30.Value = EFLowThreshold_G1 / 100
        ctrEFLowDlyType_G1_X30.SelectedIndex = EFLowDlyType_G1
        ctrEFLowIDMTCurve_G1_X30.SelectedIndex = EFLowIDMTCurve_G1
        key_pressed = 1
        ctrEFLowTMS_G1_X30.Value = EFLowTms_G1 / 100
        key_pressed = 1
        ctrEFLowDly_G1_X30.Value = EFLowDly_G1 / 100
        Select Case EFHighYesNo_G1
            Case 0
                ctrEFHighNo_G1_X30.Checked = True
                ctrEFHighYes_G1_X30.Checked = False
            Case Else
                ctrEFHighNo_G1_X30.Checked = False
                ctrEFHighYes_G1_X30.Checked = True
        End Select
        key_pressed = 1
        ctrEFHighThreshold_G1_X30.Value = EFHighThreshold_G1 / 100
        key_pressed = 1
        ctrEFHighDly_G1_X30.Value = EFHighDly_G1 / 100
        Select Case ThmlYesNo_G1
            Case 0
                ctrThmlNo_G1_X30.Checked = True
                ctrThmlYes_G1_X30.Checked = False
            Case Else
                ctrThmlNo_G1_X30.Checked = False
                ctrThmlYes_G1_X30.Checked = True
        End Select
        key_pressed = 1
        ' Thermal threshold and k are scaled by 100, but the time constant, trip and alarm values
        ' are shown exactly as stored; e.g. Thml_k_G1 = 105 displays 1.05 while Thml_Trip_G1 = 100
        ' displays 100.
        ctrThmlThreshold_G1_X30.Value = ThmlThreshold_G1 / 100
        ctrThml_T_G1_X30.Value = Thml_T_G1
        key_pressed = 1
        ctrThml_k_G1_X30.Value = Thml_k_G1 / 100
        ctrThml_Trip_G1_X30.Value = Thml_Trip_G1
        ctrThml_Alrm_G1_X30.Value = Thml_Alrm_G1
        ' Lowering the flag here leaves key_pressed at 0 once the page has been filled.
        key_pressed = 0
    End Sub

    ''' <summary>
    ''' Writes the same G1 fields as the X30 method, in the same order and with the same scaling and
    ''' key_pressed steps, into the MK2200L page's controls, so a change to G1 handling has to be
    ''' made in both methods to keep the two pages alike.
    ''' </summary>
    Private Sub Set_to_Protection_G1_MK2200L()
        Select Case ILowYesNo_G1
            Case 0
                ctrILowNo_G1_MK2200L.Checked = True
                ctrILowYes_G1_MK2200L.Checked = False
            Case Else
                ctrILowNo_G1_MK2200L.Checked = False
                ctrILowYes_G1_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ' For example, ILowThreshold_G1 = 120 displays 1.2.
        ctrILowThreshold_G1_MK2200L.Value = ILowThreshold_G1 / 100
        ctrILowDlyType_G1_MK2200L.SelectedIndex = ILowDlyType_G1
        ctrILowIDMTCurve_G1_MK2200L.SelectedIndex = ILowIDMTCurve_G1
        key_pressed = 1
        ctrILowTms_G1_MK2200L.Value = ILowTms_G1 / 100
        key_pressed = 1
        ctrILowDly_G1_MK2200L.Value = ILowDly_G1 / 100
        Select Case IHighYesNo_G1
            Case 0
                ctrIHighNo_G1_MK2200L.Checked = True
                ctrIHighYes_G1_MK2200L.Checked = False
            Case Else
                ctrIHighNo_G1_MK2200L.Checked = False
                ctrIHighYes_G1_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrIHighThreshold_G1_MK2200L.Value = IHighThreshold_G1 / 100
        key_pressed = 1
        ctrIHighDly_G1_MK2200L.Value = IHighDly_G1 / 100
        Select Case IxHighYesNo_G1
            Case 0
                ctrIxHighNo_G1_MK2200L.Checked = True
                ctrIxHighYes_G1_MK2200L.Checked = False
            Case Else
                ctrIxHighNo_G1_MK2200L.Checked = False
                ctrIxHighYes_G1_MK2200L.Checked = True
        End Select
        ctrIxHighSample_G1_MK2200L.SelectedIndex = IxHighSample_G1
        key_pressed = 1
        ctrIxHighThreshold_G1_MK2200L.Value = IxHighThreshold_G1 / 100
        key_pressed = 1
        ctrIxHighDly_G1_MK2200L.Value = IxHighDly_G1 / 100
        Select Case EFLowYesNo_G1
            Case 0
                ctrEFLowNo_G1_MK2200L.Checked = True
                ctrEFLowYes_G1_MK2200L.Checked = False
            Case Else
                ctrEFLowNo_G1_MK2200L.Checked = False
                ctrEFLowYes_G1_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrEFLowThreshold_G1_MK2200L.Value = EFLowThreshold_G1 / 100
        ctrEFLowDlyType_G1_MK2200L.SelectedIndex = EFLowDlyType_G1
        ctrEFLowIDMTCurve_G1_MK2200L.SelectedIndex = EFLowIDMTCurve_G1
        key_pressed = 1
        ctrEFLowTMS_G1_MK2200L.Value = EFLowTms_G1 / 100
        key_pressed = 1
        ctrEFLowDly_G1_MK2200L.Value = EFLowDly_G1 / 100
        Select Case EFHighYesNo_G1
            Case 0
                ctrEFHighNo_G1_MK2200L.Checked = True
                ctrEFHighYes_G1_MK2200L.Checked = False
            Case Else
                ctrEFHighNo_G1_MK2200L.Checked = False
                ctrEFHighYes_G1_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrEFHighThreshold_G1_MK2200L.Value = EFHighThreshold_G1 / 100
        key_pressed = 1
        ctrEFHighDly_G1_MK2200L.Value = EFHighDly_G1 / 100
        Select Case ThmlYesNo_G1
            Case 0
                ctrThmlNo_G1_MK2200L.Checked = True
                ctrThmlYes_G1_MK2200L.Checked = False
            Case Else
                ctrThmlNo_G1_MK2200L.Checked = False
                ctrThmlYes_G1_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrThmlThreshold_G1_MK2200L.Value = ThmlThreshold_G1 / 100
        ' T, trip and alarm are not divided, unlike k on the next scaled line.
        ctrThml_T_G1_MK2200L.Value = Thml_T_G1
        key_pressed = 1
        ctrThml_k_G1_MK2200L.Value = Thml_k_G1 / 100
        ctrThml_Trip_G1_MK2200L.Value = Thml_Trip_G1
        ctrThml_Alrm_G1_MK2200L.Value = Thml_Alrm_G1
        key_pressed = 0
    End Sub

    ''' <summary>
    ''' Fills the MK2200L G2 page from the _G2 fields with the same pattern as G1: 0 selects No and
    ''' any nonzero value selects Yes, and thresholds, TMS and delays are shown as hundredths.
    ''' </summary>
    Private Sub Set_to_Protection_G2_MK2200L()
        Select Case ILowYesNo_G2
            Case 0
                ctrILowNo_G2_MK2200L.Checked = True
                ctrILowYes_G2_MK2200L.Checked = False
            Case Else
                ctrILowNo_G2_MK2200L.Checked = False
                ctrILowYes_G2_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrILowThreshold_G2_MK2200L.Value = ILowThreshold_G2 / 100
        ' key_pressed is still 1 from the line above while these two list positions are set.
        ctrILowDlyType_G2_MK2200L.SelectedIndex = ILowDlyType_G2
        ctrILowIDMTCurve_G2_MK2200L.SelectedIndex = ILowIDMTCurve_G2
        key_pressed = 1
        ctrILowTms_G2_MK2200L.Value = ILowTms_G2 / 100
        key_pressed = 1
        ctrILowDly_G2_MK2200L.Value = ILowDly_G2 / 100
        Select Case IHighYesNo_G2
            Case 0
                ctrIHighNo_G2_MK2200L.Checked = True
                ctrIHighYes_G2_MK2200L.Checked = False
            Case Else
                ctrIHighNo_G2_MK2200L.Checked = False
                ctrIHighYes_G2_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrIHighThreshold_G2_MK2200L.Value = IHighThreshold_G2 / 100
        key_pressed = 1
        ctrIHighDly_G2_MK2200L.Value = IHighDly_G2 / 100
        Select Case IxHighYesNo_G2
            Case 0
                ctrIxHighNo_G2_MK2200L.Checked = True
                ctrIxHighYes_G2_MK2200L.Checked = False
            Case Else
                ctrIxHighNo_G2_MK2200L.Checked = False
                ctrIxHighYes_G2_MK2200L.Checked = True
        End Select
        ctrIxHighSample_G2_MK2200L.SelectedIndex = IxHighSample_G2
        key_pressed = 1
        ctrIxHighThreshold_G2_MK2200L.Value = IxHighThreshold_G2 / 100
        key_pressed = 1
        ctrIxHighDly_G2_MK2200L.Value = IxHighDly_G2 / 100
        Select Case EFLowYesNo_G2
            Case 0
                ctrEFLowNo_G2_MK2200L.Checked = True
                ctrEFLowYes_G2_MK2200L.Checked = False
            Case Else
                ctrEFLowNo_G2_MK2200L.Checked = False
                ctrEFLowYes_G2_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrEFLowThreshold_G2_MK2200L.Value = EFLowThreshold_G2 / 100
        ctrEFLowDlyType_G2_MK2200L.SelectedIndex = EFLowDlyType_G2
        ctrEFLowIDMTCurve_G2_MK2200L.SelectedIndex = EFLowIDMTCurve_G2
        key_pressed = 1
        ctrEFLowTms_G2_MK2200L.Value = EFLowTms_G2 / 100
        key_pressed = 1
        ctrEFLowDly_G2_MK2200L.Value = EFLowDly_G2 / 100
        Select Case EFHighYesNo_G2
            Case 0
                ctrEFHighNo_G2_MK2200L.Checked = True
                ctrEFHighYes_G2_MK2200L.Checked = False
            Case Else
                ctrEFHighNo_G2_MK2200L.Checked = False
                ctrEFHighYes_G2_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrEFHighThreshold_G2_MK2200L.Value = EFHighThreshold_G2 / 100
        key_pressed = 1
        ctrEFHighDly_G2_MK2200L.Value = EFHighDly_G2 / 100
        Select Case ThmlYesNo_G2
            Case 0
                ctrThmlNo_G2_MK2200L.Checked = True
                ctrThmlYes_G2_MK2200L.Checked = False
            Case Else
                ctrThmlNo_G2_MK2200L.Checked = False
                ctrThmlYes_G2_MK2200L.Checked = True
        End Select
        key_pressed = 1
        ctrThmlThreshold_G2_MK2200L.Value = ThmlThreshold_G2 / 100
        ' Thml_T_G2, trip and alarm stay unscaled; only threshold and k are divided by 100.
        ctrThml_T_G2_MK2200L.Value = Thml_T_G2
        key_pressed = 1
        ctrThml_k_G2_MK2200L.Value = Thml_k_G2 / 100
        ctrThml_Trip_G2_MK2200L.Value = Thml_Trip_G2
        ctrThml_Alrm_G2_MK2200L.Value = Thml_Alrm_G2
        ' key_pressed ends at 0, matching the other Set_to_ methods.
        key_pressed = 0
    End Sub

    ''' <summary>
    ''' Shows the settings of both MK2200L digital inputs. Each input's function byte holds a list
    ''' position and a type bit, and its reset and block words are bit masks that map onto check
    ''' boxes; input 2 repeats input 1's layout field for field.
    ''' </summary>
    Private Sub Set_to_Input_MK2200L()
        ' The low seven bits give the function's list position (0 to 127), so Ip1Func = &H83
        ' selects item 3.
        ctrIp1Func_MK2200L.SelectedIndex = CLng(Ip1Func And &H7FUL)
        ' Bit 7 picks the type: &H83 selects type item 1, while &H03 selects item 0 with the same
        ' function.
        If Ip1Func And &H80UL Then
            ctrIp1Type_MK2200L.SelectedIndex = 1
        Else
            ctrIp1Type_MK2200L.SelectedIndex = 0
        End If
        key_pressed = 1
        ' Both input timers are stored in hundredths, e.g. Ip1AuxTimer = 50 displays 0.5.
        ctrIp1AuxTimer_MK2200L.Value = Ip1AuxTimer / 100
        key_pressed = 1
        ctrIp1TCSDly_MK2200L.Value = Ip1TCSDly / 100
        ' Ip1Rst uses bit 0 for trip reset and bit 1 for thermal reset; Ip1Rst = 3 ticks both, and
        ' higher bits are ignored.
        If Ip1Rst And 1UL Then
            ctrIp1RstTrip_MK2200L.Checked = True
        Else
            ctrIp1RstTrip_MK2200L.Checked = False
        End If
        If Ip1Rst And 2UL Then
            ctrIp1RstThml_MK2200L.Checked = True
        Else
            ctrIp1RstThml_MK2200L.Checked = False
        End If
        ' Ip1Blk uses the same bit order as CLPUElement (ILow, IHigh, IxHigh, EFLow, EFHigh, Thml
        ' for bits 0 to 5), so Ip1Blk = 34 (2 + 32) blocks only IHigh and Thml.
        If Ip1Blk And 1UL Then
            ctrIp1BlkILow_MK2200L.Checked = True
        Else
            ctrIp1BlkILow_MK2200L.Checked = False
        End If
        If Ip1Blk And 2UL Then
            ctrIp1BlkIHigh_MK2200L.Checked = True
        Else
            ctrIp1BlkIHigh_MK2200L.Checked = False
        End If
        If Ip1Blk And 4UL Then
            ctrIp1BlkIxHigh_MK2200L.Checked = True
        Else
            ctrIp1BlkIxHigh_MK2200L.Checked = False
        End If
        If Ip1Blk And 8UL Then
            ctrIp1BlkEFLow_MK2200L.Checked = True
        Else
            ctrIp1BlkEFLow_MK2200L.Checked = False
        End If
        If Ip1Blk And 16UL Then
            ctrIp1BlkEFHigh_MK2200L.Checked = True
        Else
            ctrIp1BlkEFHigh_MK2200L.Checked = False
        End If
        If Ip1Blk And 32UL Then
            ctrIp1BlkThml_MK2200L.Checked = True
        Else
            ctrIp1BlkThml_MK2200L.Checked = False
        End If
        ' Input 2 decodes its function byte the same way as input 1: the low seven bits give the
        ' list position and bit 7 the type.
        ctrIp2Func_MK2200L.SelectedIndex = CLng(Ip2Func And &H7FUL)
        If Ip2Func And &H80UL Then
            ctrIp2Type_MK2200L.SelectedIndex = 1
        Else
            ctrIp2Type_MK2200L.SelectedIndex = 0
        End If
        key_pressed = 1
        ctrIp2AuxTimer_MK2200L.Value = Ip2AuxTimer / 100
        key_pressed = 1
        ctrIp2TCSDly_MK2200L.Value = Ip2TCSDly / 100
        ' The reset and block masks for input 2 reuse input 1's bit meanings, so a change to the
        ' bit layout must be made in both blocks.
        If Ip2Rst And 1UL Then
            ctrIp2RstTrip_MK2200L.Checked = True
        Else
            ctrIp2RstTrip_MK2200L.Checked = False
        End If
        If Ip2Rst And 2UL Then
            ctrIp2RstThml_MK2200L.Checked = True
        Else
            ctrIp2RstThml_MK2200L.Checked = False
        End If
        If Ip2Blk And 1UL Then
            ctrIp2BlkILow_MK2200L.Checked = True
        Else
            ctrIp2BlkILow_MK2200L.Checked = False
        End If
        If Ip2Blk And 2UL Then
            ctrIp2BlkIHigh_MK2200L.Checked = True
        Else
            ctrIp2BlkIHigh_MK2200L.Checked = False
        End If
        If Ip2Blk And 4UL Then
            ctrIp2BlkIxHigh_MK2200L.Checked = True
        Else
            ctrIp2BlkIxHigh_MK2200L.Checked = False
        End If
        If Ip2Blk And 8UL Then
            ctrIp2BlkEFLow_MK2200L.Checked = True
        Else
            ctrIp2BlkEFLow_MK2200L.Checked = False
        End If
        If Ip2Blk And 16UL Then
            ctrIp2BlkEFHigh_MK2200L.Checked = True
        Else
            ctrIp2BlkEFHigh_MK2200L.Checked = False
        End If
        If Ip2Blk And 32UL Then
            ctrIp2BlkThml_MK2200L.Checked = True
        Else
            ctrIp2BlkThml_MK2200L.Checked = False
        End If
        ' key_pressed stays at 1 from the input 2 timer assignments until it is lowered here, so
        ' all of input 2's check boxes are set while it is 1.
        key_pressed = 0
    End Sub

End Class
