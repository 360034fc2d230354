' This code moves relay settings between the shared setting variables and the controls on the four
' device configuration tab pages. To save, it finds the selected page, copies every control into
' the variables with the *_to_Set routines, and then calls the file writer. To load, it reads the
' file into the variables, runs the limit check for that device, and then fills the controls with
' the Set_to_* routines. The routines use three encodings: each Yes/No pair becomes 0 or 1, each
' bit of a Link, Blk, Rst or Element mask matches one checkbox, and many numbers are stored in
' hundredths of the value shown on screen.
Imports Mikro.Common.Pqs
Imports Mikro.Common.Global_Variables
Imports Mikro.Common.Device_Setting
Imports Mikro.Common.Communication
Imports System.IO.Ports
Imports System.Data.Odbc
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the MK2200L output page from the variables. OpNLink is a mask, and bits 1, 2, 4, 8,
    ''' 16, 32, 64 and 128 tick the ILow, IHigh, IxHigh, EFLow, EFHigh, Thml, Aux1 and Aux2 boxes,
    ''' in that order. Outputs 2 to 4 also use 256 for TCS, 512 for Dmd and 1024 for Control. For
    ''' example, Op2Link = 33 (1 + 32) ticks only ILow and Thml. Each box is set both ways, so no
    ''' tick is left over from an earlier load.
    ''' </summary>
    Private Sub Set_to_Output_MK2200L()


        ' The Yes/No pair is driven by zero against nonzero, so any nonzero IRFYesNo shows as Yes.
        If IRFYesNo = 0 Then
            ctrIRFNo.Checked = True
            ctrIRFYes.Checked = False
        Else
            ctrIRFNo.Checked = False
            ctrIRFYes.Checked = True
        End If
        ' The stored value is used directly as the list position, so it has to lie within the
        ' list's items. tsbLoad_Click runs check_setting_limits_MK2200L before this routine.
        ctrOp1Rst_MK2200L.SelectedIndex = Op1Rst

        ' In Visual Basic, And on integers is a bitwise operation, and If treats any nonzero
        ' result as True. If Op1Link is 5, this box and the IxHigh box are ticked.
        If (Op1Link And 1) Then
            ctrOp1ILow_MK2200L.Checked = True
        Else
            ctrOp1ILow_MK2200L.Checked = False
        End If

        If (Op1Link And 2) Then
            ctrOp1IHigh_MK2200L.Checked = True
        Else
            ctrOp1IHigh_MK2200L.Checked = False
        End If

        If (Op1Link And 4) Then
            ctrOp1IxHigh_MK2200L.Checked = True
        Else
            ctrOp1IxHigh_MK2200L.Checked = False
        End If

        If (Op1Link And 8) Then
            ctrOp1EFLow_MK2200L.Checked = True
        Else
            ctrOp1EFLow_MK2200L.Checked = False
        End If

        If (Op1Link And 16) Then
            ctrOp1EFHigh_MK2200L.Checked = True
        Else
            ctrOp1EFHigh_MK2200L.Checked = False
        End If

        If (Op1Link And 32) Then
            ctrOp1Thml_MK2200L.Checked = True
        Else
            ctrOp1Thml_MK2200L.Checked = False
        End If

        If (Op1Link And 64) Then
            ctrOp1Aux1_MK2200L.Checked = True
        Else
            ctrOp1Aux1_MK2200L.Checked = False
        End If

        If (Op1Link And 128) Then
            ctrOp1Aux2_MK2200L.Checked = True
        Else
            ctrOp1Aux2_MK2200L.Checked = False
        End If


        ' Output 1 has no TCS or Dmd box, so bits 256 and 512 of Op1Link are never shown. The
        ' check goes straight to the Control bit, 1024.
        If (Op1Link And 1024) Then
            ctrOp1Control_MK2200L.Checked = True
        Else
            ctrOp1Control_MK2200L.Checked = False
        End If

        ' Output 2 adds a function list, the TCS and Dmd bits, and a CBFP delay with its own aux
        ' checkbox, which output 1 does not have.
        ctrOp2Func_MK2200L.SelectedIndex = Op2Func
        ctrOp2Rst_MK2200L.SelectedIndex = Op2Rst

        If (Op2Link And 1) Then
            ctrOp2ILow_MK2200L.Checked = True
        Else
            ctrOp2ILow_MK2200L.Checked = False
        End If

        If (Op2Link And 2) Then
            ctrOp2IHigh_MK2200L.Checked = True
        Else
            ctrOp2IHigh_MK2200L.Checked = False
        End If

        If (Op2Link And 4) Then
            ctrOp2IxHigh_MK2200L.Checked = True
        Else
            ctrOp2IxHigh_MK2200L.Checked = False
        End If

        If (Op2Link And 8) Then
            ctrOp2EFLow_MK2200L.Checked = True
        Else
            ctrOp2EFLow_MK2200L.Checked = False
        End If

        If (Op2Link And 16) Then
            ctrOp2EFHigh_MK2200L.Checked = True
        Else
            ctrOp2EFHigh_MK2200L.Checked = False
        End If

        If (Op2Link And 32) Then
            ctrOp2Thml_MK2200L.Checked = True
        Else
            ctrOp2Thml_MK2200L.Checked = False
        End If

        If (Op2Link And 64) Then
            ctrOp2Aux1_MK2200L.Checked = True
        Else
            ctrOp2Aux1_MK2200L.Checked = False
        End If

        If (Op2Link And 128) Then
            ctrOp2Aux2_MK2200L.Checked = True
        Else
            ctrOp2Aux2_MK2200L.Checked = False
        End If

        If (Op2Link And 256) Then
            ctrOp2TCS_MK2200L.Checked = True
        Else
            ctrOp2TCS_MK2200L.Checked = False
        End If

        If (Op2Link And 512) Then
            ctrOp2Dmd_MK2200L.Checked = True
        Else
            ctrOp2Dmd_MK2200L.Checked = False
        End If

        If (Op2Link And 1024) Then
            ctrOp2Control_MK2200L.Checked = True
        Else
            ctrOp2Control_MK2200L.Checked = False
        End If

        ' key_pressed is set to 1 before each CBFP delay control is written and cleared only at
        ' the very end of the routine, so it stays 1 for all three delay updates and everything in
        ' between.
        key_pressed = 1
        ' The delay is stored in hundredths and shown in whole units. For example, Op2CBFP_Dly =
        ' 150 shows as 1.5.
        ctrOp2CBFP_Dly_MK2200L.Value = Op2CBFP_Dly / 100

        ' Only the exact value 1 ticks the box. A 0, or any other value, leaves it clear.
        If Op2CBFP_InclAux = 1 Then
            ctrOp2CBFP_InclAux_MK2200L.Checked = True
        Else
            ctrOp2CBFP_InclAux_MK2200L.Checked = False
        End If

        ' Output 3 uses the same bit layout and CBFP scaling as output 2.
        ctrOp3Func_MK2200L.SelectedIndex = Op3Func
        ctrOp3Rst_MK2200L.SelectedIndex = Op3Rst

        If (Op3Link And 1) Then
            ctrOp3ILow_MK2200L.Checked = True
        Else
            ctrOp3ILow_MK2200L.Checked = False
        End If

        If (Op3Link And 2) Then
            ctrOp3IHigh_MK2200L.Checked = True
        Else
            ctrOp3IHigh_MK2200L.Checked = False
        End If

        If (Op3Link And 4) Then
            ctrOp3IxHigh_MK2200L.Checked = True
        Else
            ctrOp3IxHigh_MK2200L.Checked = False
        End If

        If (Op3Link And 8) Then
            ctrOp3EFLow_MK2200L.Checked = True
        Else
            ctrOp3EFLow_MK2200L.Checked = False
        End If

        If (Op3Link And 16) Then
            ctrOp3EFHigh_MK2200L.Checked = True
        Else
            ctrOp3EFHigh_MK2200L.Checked = False
        End If

        If (Op3Link And 32) Then
            ctrOp3Thml_MK2200L.Checked = True
        Else
            ctrOp3Thml_MK2200L.Checked = False
        End If

        If (Op3Link And 64) Then
            ctrOp3Aux1_MK2200L.Checked = True
        Else
            ctrOp3Aux1_MK2200L.Checked = False
        End If

        If (Op3Link And 128) Then
            ctrOp3Aux2_MK2200L.Checked = True
        Else
            ctrOp3Aux2_MK2200L.Checked = False
        End If

        If (Op3Link And 256) Then
            ctrOp3TCS_MK2200L.Checked = True
        Else
            ctrOp3TCS_MK2200L.Checked = False
        End If

        If (Op3Link And 512) Then
            ctrOp3Dmd_MK2200L.Checked = True
        Else
            ctrOp3Dmd_MK2200L.Checked = False
        End If

        If (Op3Link And 1024) Then
            ctrOp3Control_MK2200L.Checked = True
        Else
            ctrOp3Control_MK2200L.Checked = False
        End If

        key_pressed = 1
        ctrOp3CBFP_Dly_MK2200L.Value = Op3CBFP_Dly / 100

        If Op3CBFP_InclAux = 1 Then
            ctrOp3CBFP_InclAux_MK2200L.Checked = True
        Else
            ctrOp3CBFP_InclAux_MK2200L.Checked = False
        End If

        ' Output 4 repeats the output 2 layout: function, reset, the eleven link bits up to 1024,
        ' and the CBFP delay in hundredths.
        ctrOp4Func_MK2200L.SelectedIndex = Op4Func
        ctrOp4Rst_MK2200L.SelectedIndex = Op4Rst

        If (Op4Link And 1) Then
            ctrOp4ILow_MK2200L.Checked = True
        Else
            ctrOp4ILow_MK2200L.Checked = False
        End If

        If (Op4Link And 2) Then
            ctrOp4IHigh_MK2200L.Checked = True
        Else
            ctrOp4IHigh_MK2200L.Checked = False
        End If

        If (Op4Link And 4) Then
            ctrOp4IxHigh_MK2200L.Checked = True
        Else
            ctrOp4IxHigh_MK2200L.Checked = False
        End If

        If (Op4Link And 8) Then
            ctrOp4EFLow_MK2200L.Checked = True
        Else
            ctrOp4EFLow_MK2200L.Checked = False
        End If

        If (Op4Link And 16) Then
            ctrOp4EFHigh_MK2200L.Checked = True
        Else
            ctrOp4EFHigh_MK2200L.Checked = False
        End If

        If (Op4Link And 32) Then
            ctrOp4Thml_MK2200L.Checked = True
        Else
            ctrOp4Thml_MK2200L.Checked = False
        End If

        If (Op4Link And 64) Then
            ctrOp4Aux1_MK2200L.Checked = True
        Else
            ctrOp4Aux1_MK2200L.Checked = False
        End If

        If (Op4Link And 128) Then
            ctrOp4Aux2_MK2200L.Checked = True
        Else
            ctrOp4Aux2_MK2200L.Checked = False
        End If

        If (Op4Link And 256) Then
            ctrOp4TCS_MK2200L.Checked = True
        Else
            ctrOp4TCS_MK2200L.Checked = False
        End If

        If (Op4Link And 512) Then
            ctrOp4Dmd_MK2200L.Checked = True
        Else
            ctrOp4Dmd_MK2200L.Checked = False
        End If

        If (Op4Link And 1024) Then
            ctrOp4Control_MK2200L.Checked = True
        Else
            ctrOp4Control_MK2200L.Checked = False
        End If

        key_pressed = 1
        ctrOp4CBFP_Dly_MK2200L.Value = Op4CBFP_Dly / 100

        If Op4CBFP_InclAux = 1 Then
            ctrOp4CBFP_InclAux_MK2200L.Checked = True
        Else
            ctrOp4CBFP_InclAux_MK2200L.Checked = False
        End If

        ' Clears the flag raised before the CBFP delay updates.
        key_pressed = 0
    End Sub

    ''' <summary>
    ''' Saves only the page that is selected. The four pages are checked in a fixed order, and if
    ''' none of them is selected, nothing is saved and the status bar is left as it is.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        If UiTab1.TabPages.Item("MK2200L_Config").Selected Then
            save_MK2200L()
        ElseIf UiTab1.TabPages.Item("X30_Config").Selected Then
            save_X30()
        ElseIf UiTab1.TabPages.Item("X20_Config").Selected Then
            save_X20()
        ElseIf UiTab1.TabPages.Item("X10_Config").Selected Then
            save_X10()
        End If

    End Sub

    ''' <summary>
    ''' The counterpart of tsbSave_Click: the file is read into the module variables, then, as in
    ''' loadDefaultSetting_X10, the limits are checked and the page is filled from them.
    ''' </summary>
    Private Sub tsbLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLoad.Click
        ' Starting at 2 means that if no config page is selected, neither status message is shown.
        Dim hasil As Integer = 2

        If UiTab1.TabPages.Item("MK2200L_Config").Selected Then
            ' MK2200L, X30 and X20 share load_file. Only X10 uses load_file_X10.
            hasil = load_file()
            If (hasil = 1) Then
                ' The limit check runs before any control is filled, so the pages show the values
                ' as they stand after the check. The Configuration, Protection G1, Protection G2,
                ' Input and Output pages are then filled in that order.
                check_setting_limits_MK2200L()
                Set_to_Configuration_MK2200L()
                Set_to_Protection_G1_MK2200L()
                Set_to_Protection_G2_MK2200L()
                Set_to_Input_MK2200L()
                Set_to_Output_MK2200L()
            End If
        ElseIf UiTab1.TabPages.Item("X30_Config").Selected Then
            hasil = load_file()
            If (hasil = 1) Then
                check_setting_limits_X30()
                Set_to_Configuration_X30()
                Set_to_Protection_G1_X30()
                Set_to_Protection_G2_X30()
                Set_to_Input_X30()
                Set_to_Output_X30()
            End If
        ElseIf UiTab1.TabPages.Item("X20_Config").Selected Then
            hasil = load_file()
            If (hasil = 1) Then
                check_setting_limits_X20()
                Set_to_Configuration_X20()
                Set_to_Protection_G1_X20()
                Set_to_Protection_G2_X20()
                Set_to_Input_X20()
                Set_to_Output_X20()
            End If
        ElseIf UiTab1.TabPages.Item("X10_Config").Selected Then
            ' X10 is the only device with its own file reader.
            hasil = load_file_X10()
            If (hasil = 1) Then
                check_setting_limits_X10()
                Set_to_Configuration_X10()
                Set_to_Protection_G1_X10()
                Set_to_Protection_G2_X10()
                Set_to_Input_X10()
                Set_to_Output_X10()
            End If
        End If

        ' No file chosen (2) leaves the status bar unchanged.
        If (hasil = 1) Then
            Show_Status1("File Loading OK", 0)
        ElseIf (hasil = 0) Then
            Show_Status1("File Loading Error", 1)
        End If
    End Sub

    ''' <summary>
    ''' The five copy routines run first, so the variables hold what is on the X10 page when
    ''' save_file_X10 runs. Calling the writer before them would write the values from the last load
    ''' or save instead.
    ''' </summary>
    Private Sub save_X10()
        Configuration_to_Set_X10()
        Protection_G1_to_Set_X10()
        Protection_G2_to_Set_X10()
        Input_to_Set_X10()
        Output_to_Set_X10()
        Dim hasil As Integer

        ' Return values follow the load routine: 1 shows success, 0 shows an error, and any other
        ' value leaves the status bar unchanged.
        hasil = save_file_X10()

        If (hasil = 1) Then
            Show_Status1("File Saving OK", 0)
        ElseIf (hasil = 0) Then
            Show_Status1("File Saving Error", 1)
        End If
    End Sub

    Private Sub save_MK2200L()
        Configuration_to_Set_MK2200L()
        Protection_G1_to_Set_MK2200L()
        Protection_G2_to_Set_MK2200L()
        Input_to_Set_MK2200L()
        Output_to_Set_MK2200L()
        Dim hasil As Integer

        ' MK2200L and X30 both use the shared save_file, while X10 has its own writer.
        hasil = save_file()

        If (hasil = 1) Then
            Show_Status1("File Saving OK", 0)
        ElseIf (hasil = 0) Then
            Show_Status1("File Saving Error", 1)
        End If
    End Sub

    Private Sub save_X30()
        Configuration_to_Set_X30()
        Protection_G1_to_Set_X30()
        Protection_G2_to_Set_X30()
        Input_to_Set_X30()
        Output_to_Set_X30()
        Dim hasil As Integer

        hasil = save_file()

        If (hasil = 1) Then
            Show_Status1("File Saving OK", 0)
        ElseIf (hasil = 0) Then
            Show_Status1("File Saving Error", 1)
        End If
    End Sub

    ''' <summary>
    ''' Copies the X30 configuration page into the variables. List positions are stored as they are,
    ''' TimeWindow, the CT primaries and LCDOnTime are stored unscaled, and the CLPU delay, demand
    ''' threshold and demand delay are multiplied by 100.
    ''' </summary>
    Private Sub Configuration_to_Set_X30()
        Freq = ctrFreq_X30.SelectedIndex
        TimeWindow = ctrTimeWindow_X30.Value
        LCTPri = ctrLCTPri_X30.Value
        ECTPri = ctrECTPri_X30.Value
        ' A checkbox becomes 1 when ticked and 0 when not.
        If ctrSynTime_X30.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        DateFormat = ctrDateFormat_X30.SelectedIndex
        TimeFormat = ctrTimeFormat_X30.SelectedIndex
        ChangeGrp = ctrChangeGrp_X30.SelectedIndex
        SettingGrp = ctrSettingGrp_X30.SelectedIndex
        LCDOnTime = ctrLCDOnTime_X30.Value
        LCDBrightness = ctrLCDBrightness_X30.SelectedIndex
        RstScroll = ctrRstScroll_X30.SelectedIndex
        ' Convert.ToUInt32 throws an OverflowException if the control holds a negative value.
        CLPULevel = System.Convert.ToUInt32(ctrCLPULevel_X30.Value)
        ' The delay is stored in hundredths. For example, 2.5 becomes 250. Convert.ToUInt32 rounds
        ' any fraction left after scaling to the nearest whole number, and an exact half goes to
        ' the even neighbour.
        CLPUDelay = System.Convert.ToUInt32(ctrCLPUDelay_X30.Value * 100)
        ' The value depends only on the No box: 0 when No is ticked and 1 in every other case,
        ' even if the Yes box is clear too.
        If ctrDmdNo_X30.Checked = True Then
            DmdYesNo = 0
        Else
            DmdYesNo = 1
        End If
        ' For example, a threshold of 0.85 is stored as 85.
        IdmdThreshold = ctrIdmdThreshold_X30.Value * 100
        tIdmdDly = ctrtIdmdDly_X30.Value * 100
        ' Bits 1 to 32 of CLPUElement follow the six element boxes. All other bits keep whatever
        ' the variable already held.
        If ctrCLPU_ILow_X30.Checked = True Then
            CLPUElement = CLPUElement Or 1
        Else
            CLPUElement = CLPUElement And Not 1
        End If
        If ctrCLPU_IHigh_X30.Checked = True Then
            CLPUElement = CLPUElement Or 2
        Else
            CLPUElement = CLPUElement And Not 2
        End If
        If ctrCLPU_IxHigh_X30.Checked = True Then
            CLPUElement = CLPUElement Or 4
        Else
            CLPUElement = CLPUElement And Not 4
        End If
        ' The bit values do not follow the order of the boxes. Thermal is 32, earth-fault low is 8
        ' and earth-fault high is 16, which matches the output link layout rather than the order
        ' on screen.
        If ctrCLPU_Thermal_X30.Checked = True Then
            CLPUElement = CLPUElement Or 32
        Else
            CLPUElement = CLPUElement And Not 32
        End If
        If ctrCLPU_IEFLow_X30.Checked = True Then
            CLPUElement = CLPUElement Or 8
        Else
            CLPUElement = CLPUElement And Not 8
        End If
        If ctrCLPU_IEFHigh_X30.Checked = True Then
            CLPUElement = CLPUElement Or 16
        Else
            CLPUElement = CLPUElement And Not 16
        End If
    End Sub

    ''' <summary>
    ''' Copies group 1 protection from the page. Each stage's on/off value comes from its No box (0
    ''' if ticked, else 1), and delay types and IDMT curves are stored as list positions.
    ''' Thresholds, TMS, delays and the thermal k factor are in hundredths. For example, a TMS of
    ''' 0.05 is stored as 5.
    ''' </summary>
    Private Sub Protection_G1_to_Set_X30()
        If ctrILowNo_G1_X30.Checked = True Then
            ILowYesNo_G1 = 0
        Else
            ILowYesNo_G1 = 1
        End If
        ILowThreshold_G1 = ctrILowThreshold_G1_X30.Value * 100
        ILowDlyType_G1 = ctrILowDlyType_G1_X30.SelectedIndex
        ILowIDMTCurve_G1 = ctrILowIDMTCurve_G1_X30.SelectedIndex
        ILowTms_G1 = ctrILowTms_G1_X30.Value * 100
        ILowDly_G1 = ctrILowDly_G1_X30.Value * 100
        If ctrIHighNo_G1_X30.Checked = True Then
            IHighYesNo_G1 = 0
        Else
            IHighYesNo_G1 = 1
        End If
        IHighThreshold_G1 = ctrIHighThreshold_G1_X30.Value * 100
        IHighDly_G1 = ctrIHighDly_G1_X30.Value * 100
        If ctrIxHighNo_G1_X30.Checked = True Then
            IxHighYesNo_G1 = 0
        Else
            IxHighYesNo_G1 = 1
        End If
        IxHighSample_G1 = ctrIxHighSample_G1_X30.SelectedIndex
        IxHighThreshold_G1 = ctrIxHighThreshold_G1_X30.Value * 100
        IxHighDly_G1 = ctrIxHighDly_G1_X30.Value * 100
        If ctrEFLowNo_G1_X30.Checked = True Then
            EFLowYesNo_G1 = 0
        Else
            EFLowYesNo_G1 = 1
        End If
        EFLowThreshold_G1 = ctrEFLowThreshold_G1_X30.Value * 100
        EFLowDlyType_G1 = ctrEFLowDlyType_G1_X30.SelectedIndex
        EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X30.SelectedIndex
        EFLowTms_G1 = ctrEFLowTMS_G1_X30.Value * 100
        EFLowDly_G1 = ctrEFLowDly_G1_X30.Value * 100
        If ctrEFHighNo_G1_X30.Checked = True Then
            EFHighYesNo_G1 = 0
        Else
            EFHighYesNo_G1 = 1
        End If
        EFHighThreshold_G1 = ctrEFHighThreshold_G1_X30.Value * 100
        EFHighDly_G1 = ctrEFHighDly_G1_X30.Value * 100
        If ctrThmlNo_G1_X30.Checked = True Then
            ThmlYesNo_G1 = 0
        Else
            ThmlYesNo_G1 = 1
        End If
        ThmlThreshold_G1 = ctrThmlThreshold_G1_X30.Value * 100
        ' Thml_T, Thml_Trip and Thml_Alrm are stored exactly as shown. Among the thermal values,
        ' only the threshold and k are scaled by 100.
        Thml_T_G1 = ctrThml_T_G1_X30.Value
        Thml_k_G1 = ctrThml_k_G1_X30.Value * 100
        Thml_Trip_G1 = ctrThml_Trip_G1_X30.Value
        Thml_Alrm_G1 = ctrThml_Alrm_G1_X30.Value
    End Sub

    Private Sub Protection_G2_to_Set_X30()
        ' Group 2 holds the same stages as group 1, with the same hundredths scaling.
        If ctrILowNo_G2_X30.Checked = True Then
            ILowYesNo_G2 = 0
        Else
            ILowYesNo_G2 = 1
        End If
        ILowThreshold_G2 = ctrILowThreshold_G2_X30.Value * 100
        ILowDlyType_G2 = ctrILowDlyType_G2_X30.SelectedIndex
        ILowIDMTCurve_G2 = ctrILowIDMTCurve_G2_X30.SelectedIndex
        ILowTms_G2 = ctrILowTms_G2_X30.Value * 100
        ILowDly_G2 = ctrILowDly_G2_X30.Value * 100
        If ctrIHighNo_G2_X30.Checked = True Then
            IHighYesNo_G2 = 0
        Else
            IHighYesNo_G2 = 1
        End If
        IHighThreshold_G2 = ctrIHighThreshold_G2_X30.Value * 100
        IHighDly_G2 = ctrIHighDly_G2_X30.Value * 100
        If ctrIxHighNo_G2_X30.Checked = True Then
            IxHighYesNo_G2 = 0
        Else
            IxHighYesNo_G2 = 1
        End If
        IxHighSample_G2 = ctrIxHighSample_G2_X30.SelectedIndex
        IxHighThreshold_G2 = ctrIxHighThreshold_G2_X30.Value * 100
        IxHighDly_G2 = ctrIxHighDly_G2_X30.Value * 100
        ' Group 2 reads the thermal stage before the earth-fault stages. Each assignment stands on
        ' its own, so this order does not change the result.
        If ctrThmlNo_G2_X30.Checked = True Then
            ThmlYesNo_G2 = 0
        Else
            ThmlYesNo_G2 = 1
        End If
        ThmlThreshold_G2 = ctrThmlThreshold_G2_X30.Value * 100
        Thml_T_G2 = ctrThml_T_G2_X30.Value
        Thml_k_G2 = ctrThml_k_G2_X30.Value * 100
        Thml_Trip_G2 = ctrThml_Trip_G2_X30.Value
        Thml_Alrm_G2 = ctrThml_Alrm_G2_X30.Value
        If ctrEFLowNo_G2_X30.Checked = True Then
            EFLowYesNo_G2 = 0
        Else
            EFLowYesNo_G2 = 1
        End If
        EFLowThreshold_G2 = ctrEFLowThreshold_G2_X30.Value * 100
        EFLowDlyType_G2 = ctrEFLowDlyType_G2_X30.SelectedIndex
        EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X30.SelectedIndex
        EFLowTms_G2 = ctrEFLowTms_G2_X30.Value * 100
        EFLowDly_G2 = ctrEFLowDly_G2_X30.Value * 100
        If ctrEFHighNo_G2_X30.Checked = True Then
            EFHighYesNo_G2 = 0
        Else
            EFHighYesNo_G2 = 1
        End If
        EFHighThreshold_G2 = ctrEFHighThreshold_G2_X30.Value * 100
        EFHighDly_G2 = ctrEFHighDly_G2_X30.Value * 100
    End Sub

    ''' <summary>
    ''' Copies input 1 from the page. The function's list position and the type flag share one
    ''' value: bit &amp;H80 (128) is set when the type list is not on its first entry. For example,
    ''' function index 3 with type index 1 gives 3 Or 128 = 131. This only works while the function
    ''' list has fewer than 128 entries. The value is rebuilt from the function index first, so
    ''' choosing type index 0 clears the bit.
    ''' </summary>
    Private Sub Input_to_Set_X30()
        Ip1Func = ctrIp1Func_X30.SelectedIndex
        If ctrIp1Type_X30.SelectedIndex <> 0 Then
            Ip1Func = Ip1Func Or &H80
        End If
        ' Both timers are stored in hundredths. For example, 0.2 becomes 20.
        Ip1AuxTimer = ctrIp1AuxTimer_X30.Value * 100
        Ip1TCSDly = ctrIp1TCSDly_X30.Value * 100
        ' Only bits 1 and 2 of Ip1Rst are changed, so any other bits already in the variable are
        ' kept.
        If ctrIp1RstTrip_X30.Checked = True Then
            Ip1Rst = Ip1Rst Or 1
        Else
            Ip1Rst = Ip1Rst And Not 1
        End If
        If ctrIp1RstThml_X30.Checked = True Then
            Ip1Rst = Ip1Rst Or 2
        Else
            Ip1Rst = Ip1Rst And Not 2
        End If
        ' The blocking bits use the same values as the output links: 1 ILow, 2 IHigh, 4 IxHigh, 8
        ' EFLow, 16 EFHigh and 32 Thml. Bits above 32 are left as they were.
        If ctrIp1BlkILow_X30.Checked = True Then
            Ip1Blk = Ip1Blk Or 1
        Else
            Ip1Blk = Ip1Blk And Not 1
        End If
        If ctrIp1BlkIHigh_X30.Checked = True Then
            Ip1Blk = Ip1Blk Or 2
        Else
            Ip1Blk = Ip1Blk And Not 2
        End If
        If ctrIp1BlkIxHigh_X30.Checked = True Then
            Ip1Blk = Ip1Blk Or 4
        Else
            Ip1Blk = Ip1Blk And Not 4
        End If
        If ctrIp1BlkEFLow_X30.Checked = True Then
            Ip1Blk = Ip1Blk Or 8
        Else
            Ip1Blk = Ip1Blk And Not 8
        End If
        If ctrIp1BlkEFHigh_X30.Checked = True Then
            Ip1Blk = Ip1Blk Or 16
        Else
            Ip1Blk = Ip1Blk And Not 16
        End If
        If ctrIp1BlkThml_X30.Checked = True Then
            Ip1Blk = Ip1Blk Or 32
        Else
            Ip1Blk = Ip1Blk And Not 32
        End If
    End Sub

End Class
