' Shows the X30 relay's status, LEDs, inputs, outputs and current readings on the form, and
' reloads saved window settings from the per-user registry. It also fills the option lists of the
' X10, X15 and X20 settings pages, applies defaults, and loads an X10 defaults file. It reads X10
' and X15 settings from a relay over the serial port in a fixed sequence. The status display only
' draws from fields such as RlyStatus, RlyLEDStatus, InputStatus, OutputStatus and the current
' readings, which other code fills. Each load routine adds list items before any Set_to_ call
' pushes values into the controls, and access_level then decides whether the write buttons stay
' enabled.
Imports System.IO.Ports
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports Janus.Windows.GridEX
Imports Janus.Windows.ExplorerBar

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the bit fields RlyStatus, RlyLEDStatus, InputStatus and OutputStatus plus the stored
    ''' readings into label text and colours, and sets alarm_LED to 0, 1 or 2. It reads only fields
    ''' and changes only controls and alarm_LED, so it can be called again after every poll.
    ''' </summary>
    Private Sub Status_to_Display_X30()

        ' &H1B combines bits 0, 1, 3 and 4 (&H1 + &H2 + &H8 + &H10). Any one of them puts the
        ' relay in the error state, whatever the LED bits say. Bit 2 is not in the mask and is
        ' handled only in the Else branch.
        If (RlyStatus And &H1B) <> 0 Then
            ' System error
            lbl_TripLED_X30.Text = "Error"
            lbl_TripLED_X30.BackColor = Color.Red
            lbl_TripLED_X30.ForeColor = Color.WhiteSmoke

            ' In the error state the alarm indicator is forced off, so no alarm level stays active
            ' while "Error" is shown.
            alarm_LED = 0
            lbl_AlrmLED_X30.Text = ""
            lbl_AlrmLED_X30.BackColor = Color.FromArgb(227, 238, 249)

            lbl_Rlystatus_X30.BackColor = Color.Red
            lbl_Rlystatus_X30.ForeColor = Color.White
            ' The text is cleared before the flags are tested, and each later flag appends after a
            ' carriage return. Because the mask result is non-zero, at least one of the four
            ' blocks below runs and makes the label visible.
            lbl_Rlystatus_X30.Text = ""
            ' Hardware error
            If (RlyStatus And &H1) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                ' Memory Error is assigned directly because the text was just cleared, so it is
                ' always listed first.
                lbl_Rlystatus_X30.Text = "Memory Error"
            End If
            ' Calibration error
            If (RlyStatus And &H2) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                If lbl_Rlystatus_X30.Text = "" Then
                    lbl_Rlystatus_X30.Text = "Calibration Error"
                Else
                    ' Example: RlyStatus = &H3 gives "Memory Error", then a line break, then
                    ' "Calibration Error".
                    lbl_Rlystatus_X30.Text = lbl_Rlystatus_X30.Text & (ControlChars.Cr) & "Calibration Error"
                End If
            End If
            ' Input timing error
            If (RlyStatus And &H8) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                If lbl_Rlystatus_X30.Text = "" Then
                    lbl_Rlystatus_X30.Text = "Clock Error"
                Else
                    lbl_Rlystatus_X30.Text = lbl_Rlystatus_X30.Text & (ControlChars.Cr) & "Clock Error"
                End If
            End If
            ' ADC error
            If (RlyStatus And &H10) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                If lbl_Rlystatus_X30.Text = "" Then
                    lbl_Rlystatus_X30.Text = "ADC Error"
                Else
                    lbl_Rlystatus_X30.Text = lbl_Rlystatus_X30.Text & (ControlChars.Cr) & "ADC Error"
                End If
            End If
        Else
            ' Clock loss
            If (RlyStatus And &H4) <> 0 Then
                ' This branch runs only when no error bit is set. Clock loss is therefore shown in
                ' yellow only on its own. When an error bit is also set, clock loss is not listed
                ' and the label stays red.
                lbl_Rlystatus_X30.Visible = True
                lbl_Rlystatus_X30.ForeColor = Color.Black
                lbl_Rlystatus_X30.BackColor = Color.Yellow
                lbl_Rlystatus_X30.Text = "Clock Loss"
            Else
                lbl_Rlystatus_X30.Visible = False
            End If

            ' Normal status
            If (RlyLEDStatus And &HFFFF) = 0 Then
                ' NORMAL needs all of the low 16 LED bits clear. Any other set bit in that range
                ' leads to the trip and alarm tests below.
                lbl_TripLED_X30.Text = "NORMAL"
                lbl_TripLED_X30.BackColor = Color.Green
                lbl_TripLED_X30.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_X30.Text = ""
                lbl_AlrmLED_X30.BackColor = Color.FromArgb(227, 238, 249)
                ' Trip or start
            Else
                ' Bit 0 is trip. When it is clear, the trip label is blanked rather than set to
                ' NORMAL, because some other LED bit is on.
                If (RlyLEDStatus And &H1) <> 0 Then
                    lbl_TripLED_X30.Text = "TRIP"
                    lbl_TripLED_X30.BackColor = Color.Red
                    lbl_TripLED_X30.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_X30.Text = ""
                    lbl_TripLED_X30.BackColor = Color.WhiteSmoke
                    lbl_TripLED_X30.ForeColor = Color.Black
                End If
                ' Alarm/Alert
                If (RlyLEDStatus And &HC) = 0 Then
                    ' Bits 2 and 3 (mask &HC) give the alarm level. (x And &HC) = 0 clears the
                    ' alarm label. A result of &H4 gives alarm_LED = 1. &H8 or &HC gives 2. In
                    ' those two cases the alarm label is not touched here, and only alarm_LED
                    ' changes. Example: RlyLEDStatus = &H9 shows TRIP and sets alarm_LED to 2.
                    alarm_LED = 0
                    lbl_AlrmLED_X30.Text = ""
                    lbl_AlrmLED_X30.BackColor = Color.FromArgb(227, 238, 249)
                ElseIf (RlyLEDStatus And &HC) = &H4 Then
                    alarm_LED = 1
                Else
                    alarm_LED = 2
                End If
            End If
        End If

        ' I/Ps
        If (InputStatus And &H1) <> 0 Then
            ' Bit 0 of InputStatus drives input 1 and bit 1 drives input 2. in_out_disp gets True
            ' when the bit is set.
            in_out_disp(lbl_Input1_X30, True)
        Else
            in_out_disp(lbl_Input1_X30, False)
        End If
        If (InputStatus And &H2) <> 0 Then
            in_out_disp(lbl_Input2_X30, True)
        Else
            in_out_disp(lbl_Input2_X30, False)
        End If

        ' O/Ps
        If (OutputStatus And &H1) <> 0 Then
            ' OutputStatus bits 0 to 3 map in order to relay labels 1 to 4.
            in_out_disp(lbl_Rly1_X30, True)
        Else
            in_out_disp(lbl_Rly1_X30, False)
        End If
        If (OutputStatus And &H2) <> 0 Then
            in_out_disp(lbl_Rly2_X30, True)
        Else
            in_out_disp(lbl_Rly2_X30, False)
        End If
        If (OutputStatus And &H4) <> 0 Then
            in_out_disp(lbl_Rly3_X30, True)
        Else
            in_out_disp(lbl_Rly3_X30, False)
        End If
        If (OutputStatus And &H8) <> 0 Then
            in_out_disp(lbl_Rly4_X30, True)
        Else
            in_out_disp(lbl_Rly4_X30, False)
        End If

        ' Present
        lbl_IL1_X30.Text = Display_Format(IL1 / 100)
        ' Like IL1 above, every reading is divided by 100 before formatting. In VB "/" is
        ' floating-point division, so a stored 1234 becomes 12.34, not 12.
        lbl_IL2_X30.Text = Display_Format(IL2 / 100)
        lbl_IL3_X30.Text = Display_Format(IL3 / 100)
        lbl_I0_X30.Text = Display_Format(I0 / 100)
        ' Max
        lbl_IL1_Max_X30.Text = Display_Format(IL1_Max / 100)
        lbl_IL2_Max_X30.Text = Display_Format(IL2_Max / 100)
        lbl_IL3_Max_X30.Text = Display_Format(IL3_Max / 100)
        lbl_I0_Max_X30.Text = Display_Format(I0_Max / 100)
        ' Average
        lbl_IL1_Avg_X30.Text = Display_Format(IL1_Avg / 100)
        lbl_IL2_Avg_X30.Text = Display_Format(IL2_Avg / 100)
        lbl_IL3_Avg_X30.Text = Display_Format(IL3_Avg / 100)
        ' ActiveGroup below is zero-based and is shown plus one, so 0 displays as 1. The sum is
        ' converted to the label text implicitly.
        lbl_I0_Avg_X30.Text = Display_Format(I0_Avg / 100)

        ' Active group
        lbl_ActiveGrp_X30.Text = ActiveGroup + 1

    End Sub
    ''' <summary>
    ''' Restores the X30 status page's auto-update checkbox, Timer2 and update interval from the
    ''' per-user registry. If the key is missing, these keep their current state.
    ''' </summary>
    Private Sub Read_Window_setting_X30_Status()

        Dim myRegkey As RegistryKey
        Dim regLoc As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ' The key is opened read-only. OpenSubKey returns Nothing when the key does not exist,
            ' and that skips the whole load block below.
            myRegkey = Registry.CurrentUser.OpenSubKey(regLoc, False)
        Catch ex As Exception
            ' A registry exception is reported but not rethrown, so the form carries on with
            ' whatever the controls already hold.
            MsgBox("Cannot read from registry!" & (ControlChars.Cr) & ex.Message _
                   & (ControlChars.Cr) & "Using default settings.", vbExclamation)
        End Try
        ' Load window setting from registry
        If (myRegkey IsNot Nothing) Then
            ' A missing value reads as 0, which turns auto update off and stops Timer2.
            AutoUpdate = CInt(myRegkey.GetValue("AutoUpdate_X30", 0))
            If (AutoUpdate <> 0) Then
                ctrAutoUpdate_X30.Checked = True
                Timer2.Enabled = True
                ' Any non-zero stored value, for example 5, is normalised to 1, and the checkbox
                ' and Timer2 are switched on to match.
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X30.Checked = False
                Timer2.Enabled = False
                AutoUpdate = 0
            End If

            AutoUpdateInterval = CSng(myRegkey.GetValue("AutoUpdateInterval_X30", 0))
            ' The stored interval is compared with the control's own Minimum and Maximum. An
            ' out-of-range value is not written to the control, although the AutoUpdateInterval
            ' field still keeps it. A missing value reads as 0 and is applied only if 0 lies
            ' within that range.
            If (AutoUpdateInterval < Convert.ToSingle(ctrAutoUpdateInterval_X30.Minimum) Or AutoUpdateInterval > Convert.ToSingle(ctrAutoUpdateInterval_X30.Maximum)) Then
                ' fail check value of item registry
            Else
                ctrAutoUpdateInterval_X30.Value = AutoUpdateInterval
            End If

            ' The key is closed only on the path where it was opened.
            myRegkey.Close()
        End If

    End Sub
    ''' <summary>
    ''' Loads the saved clock-synchronisation choice for the MK2200L page from the same registry
    ''' key. Any failure to open the key is silent and leaves the checkbox unchanged.
    ''' </summary>
    Private Sub Read_Window_setting_MK2200L_Config()

        Dim myRegkey As RegistryKey = Nothing
        Dim regLoc As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ' myRegkey starts as Nothing, so a swallowed exception simply skips the load.
            myRegkey = Registry.CurrentUser.OpenSubKey(regLoc, False)
        Catch exr As Exception
        End Try
        ' Load window setting from registry
        If (myRegkey IsNot Nothing) Then
            Dim SynTimeCheck As Boolean = False

            ' SynTime keeps the raw stored number, and only the checkbox is reduced to checked
            ' (non-zero) or unchecked (0 or missing).
            SynTime = CUInt(myRegkey.GetValue("SynTime_X60", 0))
            If (SynTime <> 0) Then
                ctrSynTime_MK2200L.Checked = True
            Else
                ctrSynTime_MK2200L.Checked = False
            End If
            myRegkey.Close()
        End If

    End Sub
    ''' <summary>
    ''' Prepares the X10 settings pages. It restores status-window settings, rebuilds every option
    ''' list, and sets limits and defaults. It then overlays the saved registry config and pushes
    ''' the resulting values into the controls.
    ''' </summary>
    Private Sub loadParameters_X10()
        Read_Window_setting_X10_Status()
        ToolTip1.SetToolTip(ctrSynTime_X10, "Check this to write PC date and time to the relay")

        StatusLabel1.Text = "Ready"

        ' clear all old items
        clearAllItems_X10()

        ' Items.Add appends in order, so a selected index refers to an entry's position in these
        ' lists. Reordering or inserting entries changes which option a stored index selects.
        ctrFreq_X10.Items.Add("50")
        ctrFreq_X10.Items.Add("60")

        ctrCurr_X10.Items.Add("RMS")
        ctrCurr_X10.Items.Add("Fundamental")

        ctrDateFormat_X10.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X10.Items.Add("MM/DD/YYYY")

        ctrTimeFormat_X10.Items.Add("12-hour")
        ctrTimeFormat_X10.Items.Add("24-hour")

        ctrChangeGrp_X10.Items.Add("Menu")
        ctrChangeGrp_X10.Items.Add("Input")

        ctrSettingGrp_X10.Items.Add("1")
        ctrSettingGrp_X10.Items.Add("2")

        ctrLCDBrightness_X10.Items.Add("Low")
        ctrLCDBrightness_X10.Items.Add("Medium")
        ctrLCDBrightness_X10.Items.Add("High")

        ctrRstScroll_X10.Items.Add("No")
        ctrRstScroll_X10.Items.Add("Yes")


        ' In the X10 lists, Ip1Func holds the polarity (Active High first) and Ip1Type holds the
        ' seven input functions.
        ctrIp1Func_X10.Items.Add("Active High")
        ctrIp1Func_X10.Items.Add("Active Low")

        ctrIp1Type_X10.Items.Add("None")
        ctrIp1Type_X10.Items.Add("Trip Reset")
        ctrIp1Type_X10.Items.Add("Blocking Logic")
        ctrIp1Type_X10.Items.Add("Group Select")
        ctrIp1Type_X10.Items.Add("Sync Clock")
        ctrIp1Type_X10.Items.Add("Remote Test")
        ctrIp1Type_X10.Items.Add("AUX1")

        ctrRly1Func_X10.Items.Add("Manual")
        ctrRly1Func_X10.Items.Add("Auto")
        ctrRly2Func_X10.Items.Add("Manual")
        ctrRly2Func_X10.Items.Add("Auto")

        ctrRly1FuncLogic_X10.Items.Add("No")
        ctrRly1FuncLogic_X10.Items.Add("Yes")

        ctrRly2FuncLogic_X10.Items.Add("No")
        ctrRly2FuncLogic_X10.Items.Add("Yes")
        ' The order matters. Limits and defaults are set first, then
        ' Read_Window_setting_X10_Config can replace default values with saved ones, and only then
        ' do the Set_to_ calls copy the values into the controls.
        check_setting_limits_X10()
        setDefaultValue_X10()
        Read_Window_setting_X10_Config()
        Set_to_Configuration_X10()
        Set_to_Protection_G1_X10()
        Set_to_Protection_G2_X10()
        Set_to_Input_X10()
        Set_to_Output_X10()

        ' Access level 1 disables the shared write-all button and every X10 write button. Other
        ' levels leave the buttons as they are.
        If (access_level = 1) Then
            btnWriteAllSet.Enabled = False
            btnWriteConfSet_X10.Enabled = False
            btnWriteInputSet_X10.Enabled = False
            btnWriteOutputSet_X10.Enabled = False
            btnWriteOutputSet_X10.Enabled = False
            btnWriteProGrp1Set_X10.Enabled = False
            btnWriteProGrp2Set_X10.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Prepares the X15 pages in the same way as X10, with an extra monitor-rate list, a third
    ''' relay logic list and an eighth input function.
    ''' </summary>
    Private Sub loadParameters_X15()
        Read_Window_setting_X15_Status()
        ToolTip1.SetToolTip(ctrSynTime_X15, "Check this to write PC date and time to the relay")

        StatusLabel1.Text = "Ready"

        ' clear all old items
        clearAllItems_X15()

        ctrFreq_X15.Items.Add("50")
        ctrFreq_X15.Items.Add("60")

        ctrCurr_X15.Items.Add("RMS")
        ctrCurr_X15.Items.Add("Fundamental")

        ctrDateFormat_X15.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X15.Items.Add("MM/DD/YYYY")

        ctrTimeFormat_X15.Items.Add("12-hour")
        ctrTimeFormat_X15.Items.Add("24-hour")

        ctrChangeGrp_X15.Items.Add("Menu")
        ctrChangeGrp_X15.Items.Add("Input")

        ctrSettingGrp_X15.Items.Add("1")
        ctrSettingGrp_X15.Items.Add("2")

        ctrLCDBrightness_X15.Items.Add("Low")
        ctrLCDBrightness_X15.Items.Add("Medium")
        ctrLCDBrightness_X15.Items.Add("High")

        ctrRstScroll_X15.Items.Add("No")
        ctrRstScroll_X15.Items.Add("Yes")

        ' Monitor rate offers 1 to 3, and index 0 is "1".
        ctrMonitorRate_X15.Items.Add("1")
        ctrMonitorRate_X15.Items.Add("2")
        ctrMonitorRate_X15.Items.Add("3")

        ctrIp1Func_X15.Items.Add("Active High")
        ctrIp1Func_X15.Items.Add("Active Low")

        ctrIp1Type_X15.Items.Add("None")
        ctrIp1Type_X15.Items.Add("Trip Reset")
        ctrIp1Type_X15.Items.Add("Blocking Logic")
        ctrIp1Type_X15.Items.Add("Group Select")
        ctrIp1Type_X15.Items.Add("Sync Clock")
        ctrIp1Type_X15.Items.Add("Remote Test")
        ctrIp1Type_X15.Items.Add("AUX")
        ctrIp1Type_X15.Items.Add("Test ECM")

        ctrRly1Func_X15.Items.Add("Manual")
        ctrRly1Func_X15.Items.Add("Auto")
        ctrRly2Func_X15.Items.Add("Manual")
        ctrRly2Func_X15.Items.Add("Auto")

        ctrRly1FuncLogic_X15.Items.Add("No")
        ctrRly1FuncLogic_X15.Items.Add("Yes")

        ctrRly2FuncLogic_X15.Items.Add("No")
        ctrRly2FuncLogic_X15.Items.Add("Yes")
        ctrRly3FuncLogic_X15.Items.Add("No")
        ctrRly3FuncLogic_X15.Items.Add("Yes")

        ' Here the defaults go straight into the controls through the Set_to_ calls, with no
        ' registry config step between them.
        check_setting_limits_X15()
        setDefaultValue_X15()
        Set_to_Configuration_X15()
        Set_to_Protection_G1_X15()
        Set_to_Protection_G2_X15()
        Set_to_Input_X15()
        Set_to_Output_X15()

        ' Access level 1 disables the shared write-all button and the X15 write buttons.
        If (access_level = 1) Then
            btnWriteAllSet.Enabled = False
            btnWriteConfSet_X15.Enabled = False
            btnWriteInputSet_X15.Enabled = False
            btnWriteOutputSet_X15.Enabled = False
            btnWriteOutputSet_X15.Enabled = False
            btnWriteProGrp1Set_X15.Enabled = False
            btnWriteProGrp2Set_X15.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Loads X10 settings from a defaults file and, on success, refreshes every X10 page from the
    ''' loaded values.
    ''' </summary>
    Private Sub loadDefaultSetting_X10()
        Dim default_file As String
        ' Directory.GetCurrentDirectory returns the process working directory, which is not
        ' necessarily the folder holding the executable. The file is looked up relative to it.
        default_file = Directory.GetCurrentDirectory() & "\" & "\" & "x10-default.dat"

        Dim writeres As Integer = read_file_X10(default_file)

        ' read_file_X10 returning 1 means success and triggers a limit check before the controls
        ' are refreshed. 0 shows a load error. Any other return value changes nothing and shows no
        ' status.
        If (writeres = 1) Then
            check_setting_limits_X10()
            Set_to_Configuration_X10()
            Set_to_Protection_G1_X10()
            Set_to_Protection_G2_X10()
            Set_to_Input_X10()
            Set_to_Output_X10()
            Show_Status1("File Loading OK", 0)
        ElseIf (writeres = 0) Then
            Show_Status1("File Loading Error", 1)
        End If
    End Sub
    ''' <summary>
    ''' Prepares the X20 pages. Unlike X10 and X15, it adds earth-fault delay type and IDMT curve
    ''' lists for both protection groups.
    ''' </summary>
    Private Sub loadParameters_X20()
        Read_Window_setting_X20_Status()
        ToolTip1.SetToolTip(ctrSynTime_X20, "Check this to write PC date and time to the relay")
        StatusLabel1.Text = "Ready"
        ' clear all old items
        clearAllItems_X20()
        ctrFreq_X20.Items.Add("50")
        ctrFreq_X20.Items.Add("60")
        ctrDateFormat_X20.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X20.Items.Add("MM/DD/YYYY")
        ctrTimeFormat_X20.Items.Add("12-hour")
        ctrTimeFormat_X20.Items.Add("24-hour")
        ctrChangeGrp_X20.Items.Add("Menu")
        ctrChangeGrp_X20.Items.Add("Input")
        ctrSettingGrp_X20.Items.Add("1")
        ctrSettingGrp_X20.Items.Add("2")
        ctrLCDBrightness_X20.Items.Add("Low")
        ctrLCDBrightness_X20.Items.Add("Medium")
        ctrLCDBrightness_X20.Items.Add("High")
        ctrRstScroll_X20.Items.Add("No")
        ctrRstScroll_X20.Items.Add("Yes")

        ' Groups 1 and 2 get identical delay type and curve lists in the same order, so an index
        ' means the same option in either group.
        ctrEFLowDlyType_G1_X20.Items.Add("Definite Time")
        ctrEFLowDlyType_G1_X20.Items.Add("IDMT")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Nrml Inverse 1.3/10")

        ctrEFLowDlyType_G2_X20.Items.Add("Definite Time")
        ctrEFLowDlyType_G2_X20.Items.Add("IDMT")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Nrml Inverse 1.3/10")

        ' On X20 the roles are swapped compared with X10 and X15: Ip1Func holds the input
        ' functions and Ip1Type holds the polarity.
        ctrIp1Func_X20.Items.Add("None")
        ctrIp1Func_X20.Items.Add("Aux 1")
        ctrIp1Func_X20.Items.Add("Reset")
        ctrIp1Func_X20.Items.Add("Blocking")
        ctrIp1Func_X20.Items.Add("TCS")
        ctrIp1Func_X20.Items.Add("Select Group")
        ctrIp1Func_X20.Items.Add("Cold Load Pick-up")
        ctrIp1Func_X20.Items.Add("Synchronize clock")

        ' Active Low is index 0 here, whereas in the X10 and X15 polarity lists index 0 is Active
        ' High.
        ctrIp1Type_X20.Items.Add("Active Low")
        ctrIp1Type_X20.Items.Add("Active High")

        ' Output 2 function list: index 0 None, 1 Start, 2 Trip, 3 CBFP. The reset lists below use
        ' 0 for Manual and 1 for Auto.
        ctrOp2Func_X20.Items.Add("None")
        ctrOp2Func_X20.Items.Add("Start")
        ctrOp2Func_X20.Items.Add("Trip")
        ctrOp2Func_X20.Items.Add("CBFP")

        ctrOp1Rst_X20.Items.Add("Manual")
        ctrOp1Rst_X20.Items.Add("Auto")

        ctrOp2Rst_X20.Items.Add("Manual")
        ctrOp2Rst_X20.Items.Add("Auto")
        check_setting_limits_X20()
        setDefaultValue_X20()
        ' After the defaults, so that Set_to_Configuration_X20 shows the saved "Synchronize to
        ' Relay" choice rather than the default.
        Read_Window_setting_X20_Config()

        Set_to_Configuration_X20()
        Set_to_Protection_G1_X20()
        Set_to_Protection_G2_X20()
        Set_to_Input_X20()
        Set_to_Output_X20()

        ' Access level 1 disables the shared write-all button and the X20 write buttons.
        If (access_level = 1) Then
            btnWriteAllSet.Enabled = False
            btnWriteConfSet_X20.Enabled = False
            btnWriteInputSet_X20.Enabled = False
            btnWriteOutputSet_X20.Enabled = False
            btnWriteOutputSet_X20.Enabled = False
            btnWriteProGrp1Set_X20.Enabled = False
            btnWriteProGrp2Set_X20.Enabled = False
        End If
    End Sub
    Private Sub ReadSettingFromRelay_MerCs_ELR()
        Dim stt As Integer

        Dim frame() As Byte
        Dim readAttempt As Integer
        Dim retRead As Boolean
        Dim checkRes As Integer
        stt = 0

    End Sub
    ''' <summary>
    ''' Reads all X10 settings from the relay in five fixed blocks after a model check, retrying
    ''' each step up to six times. Any step that fails every attempt jumps to errorExit. The Set_to_
    ''' calls run only after all five blocks succeed.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X10()
        Dim frame() As Byte
        Dim readAttempt As Integer
        Dim retRead As Boolean
        Dim checkRes As Integer
        Dim stt As Integer

        stt = 0

        ' Open serial port if it is not open
        If OpenSerialPort() <> True Then
            ' This jump happens before the cursor and buttons are changed, but errorExit still
            ' resets the cursor and re-enables the buttons.
            GoTo errorExit
        End If
        ' FailCount is reset before the reads begin, so this read sequence starts it from zero.
        FailCount = 0

        Me.Cursor = Cursors.WaitCursor
        Disble_buttons_X10()
        ' Stop auto update
        StopAutoUpdate()

        ' 0. Check model
        retRead = False
        ' "0 To 5" allows six attempts. A result of 1 accepts the relay. A result of 2 stops at
        ' once without retrying. Any other result tries again.
        For readAttempt = 0 To 5
            checkRes = check_model_X10()
            If checkRes = 1 Then
                retRead = True
                stt = 0
                Exit For
            ElseIf checkRes = 2 Then
                ' retRead stays False here, so the test below jumps to errorExit, and stt = 1
                ' selects the wrong-relay message.
                stt = 1 ' wrong model
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If

        ' 1. Configuration
        Show_Status1("Reading from Relay...", 0)
        ' Read
        retRead = False
        For readAttempt = 0 To 5
            ' The frame starts with RelayAddress. Across the five blocks only bytes 2, 3 and 5
            ' change. Here byte 5 is 12, whereas the X15 configuration frame uses 21.
            frame = {RelayAddress, 3, 2, 4, 0, 12, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                ' The read date and time controls are passed in with the configuration block, and
                ' the limits are checked after each block rather than once at the end.
                Comm_to_Set_Configuration_X10(ctrReadDate_X10, ctrReadTime_X10)
                ' check value range of items
                check_setting_limits_X10()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 2. Protection group 1
        retRead = False
        For readAttempt = 0 To 5
            frame = {RelayAddress, 3, 3, 0, 0, 21, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_ProtectionG1_X10()
                ' check value range of items
                check_setting_limits_X10()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 3. Protection group 2
        retRead = False
        For readAttempt = 0 To 5
            ' Groups 1 and 2 use the same frame except for byte 2, which is 3 for group 1 and 4
            ' for group 2.
            frame = {RelayAddress, 3, 4, 0, 0, 21, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_ProtectionG2_X10()
                ' check value range of items
                check_setting_limits_X10()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 4. Input
        retRead = False
        For readAttempt = 0 To 5
            frame = {RelayAddress, 3, 2, 64, 0, 4, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_Input_X10()
                ' check value range of items
                check_setting_limits_X10()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 5. Output
        retRead = False
        For readAttempt = 0 To 5
            ' The X10 output block uses 9 in byte 5, whereas X15 uses 11.
            frame = {RelayAddress, 3, 2, 112, 0, 9, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_Output_X10()
                ' check value range of items
                check_setting_limits_X10()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If

        ' These run only when all five blocks were read. A failure partway leaves the controls
        ' showing their previous values.
        Set_to_Configuration_X10()
        Set_to_Protection_G1_X10()
        Set_to_Protection_G2_X10()
        Set_to_Input_X10()
        Set_to_Output_X10()

        Show_Status1("Read OK", 0)
        Me.Cursor = Cursors.Default
        Enable_buttons_X10()
        Exit Sub

errorExit:
        ' stt is 1 only when the model check returned 2. All other failures, including a port that
        ' would not open, report a generic read error.
        If (stt = 1) Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_X10()
    End Sub
    ''' <summary>
    ''' Reads X15 settings in the same six steps as the X10 routine. Only the model check, the parse
    ''' and display calls, and the length byte of the configuration and output frames differ.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X15()
        Dim frame() As Byte
        Dim readAttempt As Integer
        Dim retRead As Boolean
        Dim checkRes As Integer
        Dim stt As Integer
        stt = 0

        ' Open serial port if it is not open
        If OpenSerialPort() <> True Then
            GoTo errorExit
        End If
        FailCount = 0
        Me.Cursor = Cursors.WaitCursor
        Disble_buttons_X15()
        ' Stop auto update
        StopAutoUpdate()

        ' 0. Check model
        retRead = False
        For readAttempt = 0 To 5
            checkRes = check_model_X15()
            If checkRes = 1 Then
                retRead = True
                stt = 0
                Exit For
            ElseIf checkRes = 2 Then
                stt = 1 ' wrong model
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If

        ' 1. Configuration
        Show_Status1("Reading from Relay...", 0)
        ' Read
        retRead = False
        For readAttempt = 0 To 5
            ' Byte 5 is 21 here, whereas the X10 configuration read uses 12.
            frame = {RelayAddress, 3, 2, 4, 0, 21, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_Configuration_X15(ctrReadDate_X15, ctrReadTime_X15)
                ' check value range of items
                check_setting_limits_X15()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 2. Protection group 1
        retRead = False
        For readAttempt = 0 To 5
            frame = {RelayAddress, 3, 3, 0, 0, 21, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_ProtectionG1_X15()
                ' check value range of items
                check_setting_limits_X15()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 3. Protection group 2
        retRead = False
        For readAttempt = 0 To 5
            frame = {RelayAddress, 3, 4, 0, 0, 21, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_ProtectionG2_X15()
                ' check value range of items
                check_setting_limits_X15()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 4. Input
        retRead = False
        For readAttempt = 0 To 5
            frame = {RelayAddress, 3, 2, 64, 0, 4, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_Input_X15()
                ' check value range of items
                check_setting_limits_X15()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If
        ' 5. Output
        retRead = False
        For readAttempt = 0 To 5
            ' Byte 5 is 11 for X15 outputs, against 9 for X10.
            frame = {RelayAddress, 3, 2, 112, 0, 11, 0, 0}
            If SendSerialData(frame) = 1 Then
                retRead = True
                Comm_to_Set_Output_X15()
                ' check value range of items
                check_setting_limits_X15()
                Exit For
            End If
        Next
        If retRead = False Then
            GoTo errorExit
        End If

        Set_to_Configuration_X15()
        Set_to_Protection_G1_X15()
        Set_to_Protection_G2_X15()
        Set_to_Input_X15()
        Set_to_Output_X15()

        Show_Status1("Read OK", 0)
        Me.Cursor = Cursors.Default
        Enable_buttons_X15()
        Exit Sub

errorExit:
        ' As in the X10 routine, only a model-check result of 2 gives the wrong-relay message.
        If (stt = 1) Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_X15()
    End Sub

End Class
