' Moves relay settings between the serial link, the form's shared setting variables and its
' controls for two relay models. ReadSettingFromRelay_X20 opens the port and confirms the relay
' model. It then requests six setting blocks in turn, with up to six attempts each, has a
' Comm_to_Set_ routine parse each reply, and finally calls the Set_to_..._X20 routines to show the
' result. loadParameters_X30 fills the X30 combo lists and applies limits, defaults and saved
' window settings, then calls the four Set_to_..._X30 routines defined here plus
' Set_to_Protection_G1_X30, all of which read the same shared fields. Those routines turn stored
' numbers into control state: bit masks become checkboxes, small integers become list indices, and
' values stored in hundredths are divided by 100, with the shared key_pressed flag raised to 1
' around numeric writes and left at 0 when each routine finishes.
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.DateAndTime
Imports Mikro.Common.Printing
Imports Mikro.Common.Util
Imports System.Security.Cryptography
Imports Janus.Windows
Imports System.Resources

Imports System.IO.Ports
Imports System.Math
Imports Janus.Windows.GridEX
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the whole X20 setting set from the relay and refreshes the X20 tabs only if every
    ''' block arrives. Each stage gets up to six attempts, because KK runs 0 to 5. Any stage that
    ''' never succeeds jumps to L0, which shows an error, restores the cursor and re-enables the
    ''' buttons. Because the controls are refreshed only after all six blocks are read, a failure
    ''' part-way leaves them showing their earlier values, whatever the parse calls that already ran
    ''' have stored.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X20()
        Dim byte_array() As Byte
        Dim KK As Integer
        Dim result As Boolean
        Dim re As Integer
        Dim wrong_relay_id As Integer = 0


        ' A port that fails to open goes straight to L0 before the buttons are disabled, so the
        ' status shows "Read Error" and Enable_buttons_X20 runs on buttons that were never
        ' disabled.
        If OpenSerialPort() = False Then
            GoTo L0
        End If
        ' FailCount is cleared once per read, after the port opens and before any request is sent.
        FailCount = 0


        Me.Cursor = Cursors.WaitCursor


        Disble_buttons_X20() 'Disble all control buttons so operator cannot operate
        StopAutoUpdate()


        'First, the relay model is checked
        result = False
        ' check_model_X20 returning 1 means a matching relay and ends the loop with result True.
        ' Returning 2 ends it at once with result still False and wrong_relay_id set, so L0
        ' reports "Wrong target relay". Any other return retries; after six of them the read ends
        ' with a plain "Read Error".
        For KK = 0 To 5
            re = check_model_X20()
            If re = 1 Then
                result = True
                wrong_relay_id = 0
                Exit For
            End If
            If re = 2 Then
                wrong_relay_id = 1
                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If


        Show_Status1("Reading from Relay...", 0)


        'Read GENERAL from Major
        result = False
        For KK = 0 To 5
            ' Every block request has the same eight-byte shape: relay address, the fixed second
            ' byte, then bytes that differ per block, with the last two bytes zero in every
            ' request here. The array is rebuilt on each attempt, so each retry starts from the
            ' same bytes.
            byte_array = {RelayAddress, &H3, &H2, &H0, &H0, &H10, &H0, &H0}
            ' Only a return of exactly 1 counts as success; the matching Comm_to_Set_ call then
            ' parses the reply. check_setting_limits_X20 runs after every block, not once at the
            ' end.
            If SendSerialData(byte_array) = 1 Then
                result = True
                ' Unlike the other parsers, this one is handed the read-date and read-time
                ' controls.
                Comm_to_Set_Configuration1(ctrReadDate_X20, ctrReadTime_X20)

                check_setting_limits_X20()

                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If

        'From Link Layer Params 1
        result = False
        For KK = 0 To 5
            byte_array = {RelayAddress, &H3, &H2, &H30, &H0, &H3, &H0, &H0}
            If SendSerialData(byte_array) = 1 Then
                result = True
                Comm_to_Set_Configuration3()

                check_setting_limits_X20()

                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If

        'From Protection Settings Group 1
        result = False
        For KK = 0 To 5
            ' The group 1 and group 2 requests differ only in their third byte, &H3 here versus
            ' &H4 for group 2.
            byte_array = {RelayAddress, &H3, &H3, &H30, &H0, &H13, &H0, &H0}
            If SendSerialData(byte_array) = 1 Then
                result = True
                Comm_to_Set_ProtectionG1_X20()

                check_setting_limits_X20()

                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If

        'From Protection Settings Group 2
        result = False
        For KK = 0 To 5
            byte_array = {RelayAddress, &H3, &H4, &H30, &H0, &H13, &H0, &H0}
            If SendSerialData(byte_array) = 1 Then
                result = True
                Comm_to_Set_ProtectionG2_X20()

                check_setting_limits_X20()

                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If

        'From Input
        result = False
        For KK = 0 To 5
            byte_array = {RelayAddress, &H3, &H2, &H40, &H0, &HA, &H0, &H0}
            If SendSerialData(byte_array) = 1 Then
                result = True
                Comm_to_Set_Input()

                check_setting_limits_X20()

                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If

        'From Output
        result = False
        For KK = 0 To 5
            byte_array = {RelayAddress, &H3, &H2, &H70, &H0, &H14, &H0, &H0}
            If SendSerialData(byte_array) = 1 Then
                result = True
                Comm_to_Set_Output()

                check_setting_limits_X20()

                Exit For
            End If
        Next KK
        If result = False Then
            GoTo L0
        End If


        ' Reached only after all six blocks succeeded; these calls copy the parsed values into the
        ' X20 controls in one pass.
        Set_to_Configuration_X20()
        Set_to_Protection_G1_X20()
        Set_to_Protection_G2_X20()
        Set_to_Input_X20()
        Set_to_Output_X20()


        Show_Status1("Read OK", 0)
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()
        Exit Sub


' Shared exit for every failure; wrong_relay_id is 1 only when check_model_X20 returned 2.
L0:
        If wrong_relay_id = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Prepares the X30 tabs: refills every combo box, applies limits, loads defaults and the saved
    ''' window settings, then copies the shared setting values into the controls. Item order matters
    ''' because each Set_to_ routine assigns a stored number straight to SelectedIndex. For example,
    ''' index 0 of ctrFreq_X30 is "50" and index 1 is "60", so reordering an Add line changes what
    ''' every stored value means.
    ''' </summary>
    Private Sub loadParameters_X30()

        Read_Window_setting_X30_Status()
        ToolTip1.SetToolTip(Me.ctrSynTime_X30, "Check this to write PC date and time to the relay")
        StatusLabel1.Text = "Ready"
        ' Items are cleared first so that calling this again does not append a second copy of each
        ' list.
        clearAllItems_X30()
        ctrFreq_X30.Items.Add("50")
        ctrFreq_X30.Items.Add("60")
        ctrDateFormat_X30.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X30.Items.Add("MM/DD/YYYY")
        ctrTimeFormat_X30.Items.Add("12-hour")
        ctrTimeFormat_X30.Items.Add("24-hour")
        ctrChangeGrp_X30.Items.Add("Menu")
        ctrChangeGrp_X30.Items.Add("Input")
        ctrSettingGrp_X30.Items.Add("1")
        ctrSettingGrp_X30.Items.Add("2")
        ctrLCDBrightness_X30.Items.Add("Low")
        ctrLCDBrightness_X30.Items.Add("Medium")
        ctrLCDBrightness_X30.Items.Add("High")
        ctrRstScroll_X30.Items.Add("No")
        ctrRstScroll_X30.Items.Add("Yes")

        ' Delay type index 0 is Definite Time and 1 is IDMT; curve indices run 0 to 4 in the order
        ' added, the same for the ILow and EFLow lists of both groups.
        ctrILowDlyType_G1_X30.Items.Add("Definite Time")
        ctrILowDlyType_G1_X30.Items.Add("IDMT")
        ctrILowIDMTCurve_G1_X30.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Nrml Inverse 1.3/10")
        ctrIxHighSample_G1_X30.Items.Add("No")
        ctrIxHighSample_G1_X30.Items.Add("Yes")

        ctrILowDlyType_G2_X30.Items.Add("Definite Time")
        ctrILowDlyType_G2_X30.Items.Add("IDMT")
        ctrILowIDMTCurve_G2_X30.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Nrml Inverse 1.3/10")
        ctrIxHighSample_G2_X30.Items.Add("No")
        ctrIxHighSample_G2_X30.Items.Add("Yes")


        ctrEFLowDlyType_G1_X30.Items.Add("Definite Time")
        ctrEFLowDlyType_G1_X30.Items.Add("IDMT")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Nrml Inverse 1.3/10")

        ctrEFLowDlyType_G2_X30.Items.Add("Definite Time")
        ctrEFLowDlyType_G2_X30.Items.Add("IDMT")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Nrml Inverse 1.3/10")

        ' Nine functions, indices 0 to 8. Set_to_Input_X30 takes the index from the low seven bits
        ' of Ip1Func, so a value of 9 or more there has no item in this list.
        ctrIp1Func_X30.Items.Add("None")
        ctrIp1Func_X30.Items.Add("Aux 1")
        ctrIp1Func_X30.Items.Add("Aux 2")
        ctrIp1Func_X30.Items.Add("Reset")
        ctrIp1Func_X30.Items.Add("Blocking")
        ctrIp1Func_X30.Items.Add("TCS")
        ctrIp1Func_X30.Items.Add("Select Group")
        ctrIp1Func_X30.Items.Add("Cold Load Pick-up")
        ctrIp1Func_X30.Items.Add("Synchronize clock")
        ctrIp1Type_X30.Items.Add("Active Low")
        ctrIp1Type_X30.Items.Add("Active High")

        ctrIp2Func_X30.Items.Add("None")
        ctrIp2Func_X30.Items.Add("Aux 1")
        ctrIp2Func_X30.Items.Add("Aux 2")
        ctrIp2Func_X30.Items.Add("Reset")
        ctrIp2Func_X30.Items.Add("Blocking")
        ctrIp2Func_X30.Items.Add("TCS")
        ctrIp2Func_X30.Items.Add("Select Group")
        ctrIp2Func_X30.Items.Add("Cold Load Pick-up")
        ctrIp2Func_X30.Items.Add("Synchronize clock")
        ctrIp2Type_X30.Items.Add("Active Low")
        ctrIp2Type_X30.Items.Add("Active High")

        ' Output 2 offers five functions, with IRF at index 4, while outputs 3 and 4 stop at CBFP
        ' at index 3; a stored Op3Func or Op4Func of 4 has no matching item.
        ctrOp2Func_X30.Items.Add("None")
        ctrOp2Func_X30.Items.Add("Start")
        ctrOp2Func_X30.Items.Add("Trip")
        ctrOp2Func_X30.Items.Add("CBFP")
        ctrOp2Func_X30.Items.Add("IRF")

        ctrOp3Func_X30.Items.Add("None")
        ctrOp3Func_X30.Items.Add("Start")
        ctrOp3Func_X30.Items.Add("Trip")
        ctrOp3Func_X30.Items.Add("CBFP")

        ctrOp4Func_X30.Items.Add("None")
        ctrOp4Func_X30.Items.Add("Start")
        ctrOp4Func_X30.Items.Add("Trip")
        ctrOp4Func_X30.Items.Add("CBFP")

        ctrOp1Rst_X30.Items.Add("Manual")
        ctrOp1Rst_X30.Items.Add("Auto")

        ctrOp2Rst_X30.Items.Add("Manual")
        ctrOp2Rst_X30.Items.Add("Auto")

        ctrOp3Rst_X30.Items.Add("Manual")
        ctrOp3Rst_X30.Items.Add("Auto")

        ctrOp4Rst_X30.Items.Add("Manual")
        ctrOp4Rst_X30.Items.Add("Auto")

        ' Order here: limits first, then defaults, then the saved configuration, and only then the
        ' Set_to_ calls, which read the resulting shared values.
        check_setting_limits_X30()
        setDefaultValue_X30()
        ' After the defaults, so the saved "Synchronize to Relay" choice is the one shown.
        Read_Window_setting_X30_Config()

        Set_to_Configuration_X30()
        Set_to_Protection_G1_X30()
        Set_to_Protection_G2_X30()
        Set_to_Input_X30()
        Set_to_Output_X30()
        ' At access level 1 the write buttons listed here are disabled; nothing here changes the
        ' read buttons.
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False
            Me.btnWriteConfSet_X30.Enabled = False
            Me.btnWriteInputSet_X30.Enabled = False
            btnWriteOutputSet_X30.Enabled = False
            btnWriteOutputSet_X30.Enabled = False
            Me.btnWriteProGrp1Set_X30.Enabled = False
            Me.btnWriteProGrp2Set_X30.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the output settings into the X30 output tab. Each OpNLink value is a bit mask with
    ''' one bit per element: &amp;H1 ILow, &amp;H2 IHigh, &amp;H4 IxHigh, &amp;H8 EFLow, &amp;H10
    ''' EFHigh, &amp;H20 Thml, &amp;H40 Aux1, &amp;H80 Aux2, &amp;H100 TCS, &amp;H200 Dmd, &amp;H400
    ''' Control. Bits without a matching checkbox for that output are ignored.
    ''' </summary>
    Private Sub Set_to_Output_X30()

        ' Output 1 has no function list here, only its reset mode and links, and its link checks
        ' skip the TCS and Dmd bits.
        ctrOp1Rst_X30.SelectedIndex = Op1Rst

        If (Op1Link And &H1) <> 0 Then
            ctrOp1ILow_X30.Checked() = True
        Else
            ctrOp1ILow_X30.Checked() = False
        End If

        If (Op1Link And &H2) <> 0 Then
            ctrOp1IHigh_X30.Checked() = True
        Else
            ctrOp1IHigh_X30.Checked() = False
        End If

        If (Op1Link And &H4) <> 0 Then
            ctrOp1IxHigh_X30.Checked() = True
        Else
            ctrOp1IxHigh_X30.Checked() = False
        End If

        If (Op1Link And &H8) <> 0 Then
            ctrOp1EFLow_X30.Checked() = True
        Else
            ctrOp1EFLow_X30.Checked() = False
        End If

        If (Op1Link And &H10) <> 0 Then
            ctrOp1EFHigh_X30.Checked() = True
        Else
            ctrOp1EFHigh_X30.Checked() = False
        End If

        If (Op1Link And &H20) <> 0 Then
            ctrOp1Thml_X30.Checked() = True
        Else
            ctrOp1Thml_X30.Checked() = False
        End If

        If (Op1Link And &H40) <> 0 Then
            ctrOp1Aux1_X30.Checked() = True
        Else
            ctrOp1Aux1_X30.Checked() = False
        End If

        If (Op1Link And &H80) <> 0 Then
            ctrOp1Aux2_X30.Checked() = True
        Else
            ctrOp1Aux2_X30.Checked() = False
        End If

        If (Op1Link And &H400) <> 0 Then
            ctrOp1Control_X30.Checked() = True
        Else
            ctrOp1Control_X30.Checked() = False
        End If

        ctrOp2Func_X30.SelectedIndex = Op2Func
        ctrOp2Rst_X30.SelectedIndex = Op2Rst

        ' Example: Op2Link = &H41B has bits &H400, &H10, &H8, &H2 and &H1 set, so Control, EFHigh,
        ' EFLow, IHigh and ILow are ticked and every other output 2 box is cleared.
        If (Op2Link And &H1) <> 0 Then
            ctrOp2ILow_X30.Checked() = True
        Else
            ctrOp2ILow_X30.Checked() = False
        End If

        If (Op2Link And &H2) <> 0 Then
            ctrOp2IHigh_X30.Checked() = True
        Else
            ctrOp2IHigh_X30.Checked() = False
        End If

        If (Op2Link And &H4) <> 0 Then
            ctrOp2IxHigh_X30.Checked() = True
        Else
            ctrOp2IxHigh_X30.Checked() = False
        End If

        If (Op2Link And &H8) <> 0 Then
            ctrOp2EFLow_X30.Checked() = True
        Else
            ctrOp2EFLow_X30.Checked() = False
        End If

        If (Op2Link And &H10) <> 0 Then
            ctrOp2EFHigh_X30.Checked() = True
        Else
            ctrOp2EFHigh_X30.Checked() = False
        End If


        If (Op2Link And &H20) <> 0 Then
            ctrOp2Thml_X30.Checked() = True
        Else
            ctrOp2Thml_X30.Checked() = False
        End If

        If (Op2Link And &H40) <> 0 Then
            ctrOp2Aux1_X30.Checked() = True
        Else
            ctrOp2Aux1_X30.Checked() = False
        End If

        If (Op2Link And &H80) <> 0 Then
            ctrOp2Aux2_X30.Checked() = True
        Else
            ctrOp2Aux2_X30.Checked() = False
        End If

        If (Op2Link And &H100) <> 0 Then
            ctrOp2TCS_X30.Checked() = True
        Else
            ctrOp2TCS_X30.Checked() = False
        End If


        If (Op2Link And &H200) <> 0 Then
            ctrOp2Dmd_X30.Checked() = True
        Else
            ctrOp2Dmd_X30.Checked() = False
        End If

        If (Op2Link And &H400) <> 0 Then
            ctrOp2Control_X30.Checked() = True
        Else
            ctrOp2Control_X30.Checked() = False
        End If
        ' key_pressed is raised before each scaled delay assignment. The division is floating
        ' point, so an Op2CBFP_Dly of 250 shows as 2.5, not 2.
        key_pressed = 1
        ctrOp2CBFP_Dly_X30.Value = Op2CBFP_Dly / 100

        ' Only a value of exactly 1 ticks the box; any other value clears it.
        If Op2CBFP_InclAux = 1 Then
            ctrOp2CBFP_InclAux_X30.Checked() = True
        Else
            ctrOp2CBFP_InclAux_X30.Checked() = False
        End If

        'OP3
        ctrOp3Func_X30.SelectedIndex = Op3Func
        ' Outputs 3 and 4 read only the EFLow, EFHigh, Aux1, Aux2, TCS and Control bits; the ILow,
        ' IHigh, IxHigh, Thml and Dmd bits of Op3Link and Op4Link are ignored.
        ctrOp3Rst_X30.SelectedIndex = Op3Rst

        If (Op3Link And &H8) <> 0 Then
            ctrOp3EFLow_X30.Checked() = True
        Else
            ctrOp3EFLow_X30.Checked() = False
        End If

        If (Op3Link And &H10) <> 0 Then
            ctrOp3EFHigh_X30.Checked() = True
        Else
            ctrOp3EFHigh_X30.Checked() = False
        End If

        If (Op3Link And &H40) <> 0 Then
            ctrOp3Aux1_X30.Checked() = True
        Else
            ctrOp3Aux1_X30.Checked() = False
        End If

        If (Op3Link And &H80) <> 0 Then
            ctrOp3Aux2_X30.Checked() = True
        Else
            ctrOp3Aux2_X30.Checked() = False
        End If

        If (Op3Link And &H100) <> 0 Then
            ctrOp3TCS_X30.Checked() = True
        Else
            ctrOp3TCS_X30.Checked() = False
        End If


        If (Op3Link And &H400) <> 0 Then
            ctrOp3Control_X30.Checked() = True
        Else
            ctrOp3Control_X30.Checked() = False
        End If
        key_pressed = 1
        ctrOp3CBFP_Dly_X30.Value = Op3CBFP_Dly / 100

        If Op3CBFP_InclAux = 1 Then
            ctrOp3CBFP_InclAux_X30.Checked() = True
        Else
            ctrOp3CBFP_InclAux_X30.Checked() = False
        End If

        'OP4
        ctrOp4Func_X30.SelectedIndex = Op4Func
        ctrOp4Rst_X30.SelectedIndex = Op4Rst

        If (Op4Link And &H8) <> 0 Then
            ctrOp4EFLow_X30.Checked() = True
        Else
            ctrOp4EFLow_X30.Checked() = False
        End If

        If (Op4Link And &H10) <> 0 Then
            ctrOp4EFHigh_X30.Checked() = True
        Else
            ctrOp4EFHigh_X30.Checked() = False
        End If

        If (Op4Link And &H40) <> 0 Then
            ctrOp4Aux1_X30.Checked() = True
        Else
            ctrOp4Aux1_X30.Checked() = False
        End If

        If (Op4Link And &H80) <> 0 Then
            ctrOp4Aux2_X30.Checked() = True
        Else
            ctrOp4Aux2_X30.Checked() = False
        End If

        If (Op4Link And &H100) <> 0 Then
            ctrOp4TCS_X30.Checked() = True
        Else
            ctrOp4TCS_X30.Checked() = False
        End If


        If (Op4Link And &H400) <> 0 Then
            ctrOp4Control_X30.Checked() = True
        Else
            ctrOp4Control_X30.Checked() = False
        End If
        key_pressed = 1
        ctrOp4CBFP_Dly_X30.Value = Op4CBFP_Dly / 100

        If Op4CBFP_InclAux = 1 Then
            ctrOp4CBFP_InclAux_X30.Checked() = True
        Else
            ctrOp4CBFP_InclAux_X30.Checked() = False
        End If
        ' The flag is cleared once at the end, after the last numeric value is set.
        key_pressed = 0
    End Sub


    ''' <summary>
    ''' Fills the input 1 controls. Ip1Func packs two fields: the low seven bits are the function
    ''' index and bit &amp;H80 selects Active High. Example: &amp;H86 gives index 6, "Select Group",
    ''' with Active High, while &amp;H06 gives the same function with Active Low.
    ''' </summary>
    Private Sub Set_to_Input_X30()
        ctrIp1Func_X30.SelectedIndex = Ip1Func And &H7F
        If (Ip1Func And &H80) <> 0 Then
            ctrIp1Type_X30.SelectedIndex = 1
        Else
            ctrIp1Type_X30.SelectedIndex = 0
        End If

        key_pressed = 1
        ' Both timers are stored in hundredths and shown divided by 100, so 150 shows as 1.5.
        ctrIp1AuxTimer_X30.Value = Ip1AuxTimer / 100
        key_pressed = 1
        ctrIp1TCSDly_X30.Value = Ip1TCSDly / 100

        ' Ip1Rst bit &H1 ticks reset-trip and bit &H2 ticks reset-thermal; other bits are ignored.
        If (Ip1Rst And &H1) <> 0 Then
            ctrIp1RstTrip_X30.Checked() = True
        Else
            ctrIp1RstTrip_X30.Checked() = False
        End If
        If (Ip1Rst And &H2) <> 0 Then
            ctrIp1RstThml_X30.Checked() = True
        Else
            ctrIp1RstThml_X30.Checked() = False
        End If

        ' Ip1Blk uses the same element bits as the output link masks, from &H1 ILow through &H20
        ' Thml; bits above &H20 are ignored.
        If (Ip1Blk And &H1) <> 0 Then
            ctrIp1BlkILow_X30.Checked() = True
        Else
            ctrIp1BlkILow_X30.Checked() = False
        End If
        If (Ip1Blk And &H2) <> 0 Then
            ctrIp1BlkIHigh_X30.Checked() = True
        Else
            ctrIp1BlkIHigh_X30.Checked() = False
        End If
        If (Ip1Blk And &H4) <> 0 Then
            ctrIp1BlkIxHigh_X30.Checked() = True
        Else
            ctrIp1BlkIxHigh_X30.Checked() = False
        End If
        If (Ip1Blk And &H8) <> 0 Then
            ctrIp1BlkEFLow_X30.Checked() = True
        Else
            ctrIp1BlkEFLow_X30.Checked() = False
        End If
        If (Ip1Blk And &H10) <> 0 Then
            ctrIp1BlkEFHigh_X30.Checked() = True
        Else
            ctrIp1BlkEFHigh_X30.Checked() = False
        End If
        If (Ip1Blk And &H20) <> 0 Then
            ctrIp1BlkThml_X30.Checked() = True
        Else
            ctrIp1BlkThml_X30.Checked() = False
        End If
        key_pressed = 0
    End Sub


    ''' <summary>
    ''' Copies protection group 2 values into the X30 group 2 tab. A YesNo value of 0 selects No and
    ''' any nonzero value selects Yes, and both radio buttons are set explicitly each time.
    ''' Thresholds, time multipliers, delays and Thml_k are stored in hundredths and divided by 100,
    ''' while Thml_T, Thml_Trip and Thml_Alrm are assigned unscaled.
    ''' </summary>
    Private Sub Set_to_Protection_G2_X30()
        If ILowYesNo_G2 = 0 Then
            ctrILowNo_G2_X30.Checked() = True
            ctrILowYes_G2_X30.Checked() = False
        Else
            ctrILowNo_G2_X30.Checked() = False
            ctrILowYes_G2_X30.Checked() = True
        End If
        key_pressed = 1
        ctrILowThreshold_G2_X30.Value = ILowThreshold_G2 / 100
        ' Index 0 is Definite Time and 1 is IDMT; the curve index must be 0 to 4 to match the five
        ' curve items.
        ctrILowDlyType_G2_X30.SelectedIndex = ILowDlyType_G2
        ctrILowIDMTCurve_G2_X30.SelectedIndex = ILowIDMTCurve_G2
        key_pressed = 1
        ctrILowTms_G2_X30.Value = ILowTms_G2 / 100
        key_pressed = 1
        ctrILowDly_G2_X30.Value = ILowDly_G2 / 100

        If IHighYesNo_G2 = 0 Then
            ctrIHighNo_G2_X30.Checked() = True
            ctrIHighYes_G2_X30.Checked() = False
        Else
            ctrIHighNo_G2_X30.Checked() = False
            ctrIHighYes_G2_X30.Checked() = True
        End If
        key_pressed = 1
        ctrIHighThreshold_G2_X30.Value = IHighThreshold_G2 / 100
        key_pressed = 1
        ctrIHighDly_G2_X30.Value = IHighDly_G2 / 100

        If IxHighYesNo_G2 = 0 Then
            ctrIxHighNo_G2_X30.Checked() = True
            ctrIxHighYes_G2_X30.Checked() = False
        Else
            ctrIxHighNo_G2_X30.Checked() = False
            ctrIxHighYes_G2_X30.Checked() = True
        End If
        ' IxHighSample uses the No/Yes list, so 0 shows No and 1 shows Yes.
        ctrIxHighSample_G2_X30.SelectedIndex = IxHighSample_G2
        key_pressed = 1
        ctrIxHighThreshold_G2_X30.Value = IxHighThreshold_G2 / 100
        key_pressed = 1
        ctrIxHighDly_G2_X30.Value = IxHighDly_G2 / 100

        If ThmlYesNo_G2 = 0 Then
            ctrThmlNo_G2_X30.Checked() = True
            ctrThmlYes_G2_X30.Checked() = False
        Else
            ctrThmlNo_G2_X30.Checked() = False
            ctrThmlYes_G2_X30.Checked() = True
        End If
        key_pressed = 1
        ctrThmlThreshold_G2_X30.Value = ThmlThreshold_G2 / 100
        ' Unlike its neighbours this value has no scaling and key_pressed is not raised again for
        ' it, though the flag is still 1 from the threshold line above.
        ctrThml_T_G2_X30.Value = Thml_T_G2
        key_pressed = 1
        ctrThml_k_G2_X30.Value = Thml_k_G2 / 100
        ctrThml_Trip_G2_X30.Value = Thml_Trip_G2
        ctrThml_Alrm_G2_X30.Value = Thml_Alrm_G2

        If EFLowYesNo_G2 = 0 Then
            ctrEFLowNo_G2_X30.Checked() = True
            ctrEFLowYes_G2_X30.Checked() = False
        Else
            ctrEFLowNo_G2_X30.Checked() = False
            ctrEFLowYes_G2_X30.Checked() = True
        End If
        key_pressed = 1
        ctrEFLowThreshold_G2_X30.Value = EFLowThreshold_G2 / 100

        ctrEFLowDlyType_G2_X30.SelectedIndex = EFLowDlyType_G2
        ctrEFLowIDMTCurve_G2_X30.SelectedIndex = EFLowIDMTCurve_G2
        key_pressed = 1
        ctrEFLowTms_G2_X30.Value = EFLowTms_G2 / 100
        key_pressed = 1
        ctrEFLowDly_G2_X30.Value = EFLowDly_G2 / 100

        If EFHighYesNo_G2 = 0 Then
            ctrEFHighNo_G2_X30.Checked() = True
            ctrEFHighYes_G2_X30.Checked() = False
        Else
            ctrEFHighNo_G2_X30.Checked() = False
            ctrEFHighYes_G2_X30.Checked() = True
        End If
        key_pressed = 1
        ctrEFHighThreshold_G2_X30.Value = EFHighThreshold_G2 / 100
        key_pressed = 1
        ctrEFHighDly_G2_X30.Value = EFHighDly_G2 / 100
        key_pressed = 0
    End Sub

    ''' <summary>
    ''' Copies the general configuration values into the X30 configuration tab. Combo values are
    ''' list indices, so Freq 0 shows 50 and 1 shows 60, DateFormat 0 is DD/MM/YYYY and TimeFormat 0
    ''' is 12-hour.
    ''' </summary>
    Private Sub Set_to_Configuration_X30()
        ctrFreq_X30.SelectedIndex = Freq
        ' TimeWindow, LCDOnTime and CLPULevel are shown as stored, without the divide by 100 used
        ' for the scaled fields.
        ctrTimeWindow_X30.Value = TimeWindow

        key_pressed = 1
        ctrLCTPri_X30.Value = LCTPri
        key_pressed = 1
        ctrECTPri_X30.Value = ECTPri

        ' Only SynTime = 1 ticks the box; any other value clears it.
        If SynTime = 1 Then
            ctrSynTime_X30.Checked = True
        Else
            ctrSynTime_X30.Checked = False
        End If

        ctrDateFormat_X30.SelectedIndex = DateFormat
        ctrTimeFormat_X30.SelectedIndex = TimeFormat
        ctrChangeGrp_X30.SelectedIndex = ChangeGrp
        ctrSettingGrp_X30.SelectedIndex = SettingGrp

        ctrLCDOnTime_X30.Value = LCDOnTime
        ctrLCDBrightness_X30.SelectedIndex = LCDBrightness
        ctrRstScroll_X30.SelectedIndex = RstScroll

        If DmdYesNo = 0 Then
            ctrDmdNo_X30.Checked() = True
            ctrDmdYes_X30.Checked() = False
        Else
            ctrDmdNo_X30.Checked() = False
            ctrDmdYes_X30.Checked() = True
        End If

        key_pressed = 1
        ctrIdmdThreshold_X30.Value = IdmdThreshold / 100
        key_pressed = 1
        ctrtIdmdDly_X30.Value = tIdmdDly / 100
        ' The flag drops to 0 before CLPULevel is set and is raised again only for CLPUDelay.
        key_pressed = 0

        ctrCLPULevel_X30.Value = CLPULevel
        key_pressed = 1
        ctrCLPUDelay_X30.Value = CLPUDelay / 100
        key_pressed = 0
        ' CLPUElement uses the same element bits: &H1 ILow, &H2 IHigh, &H4 IxHigh, &H8 EFLow, &H10
        ' EFHigh, &H20 Thermal. Example: &H09 ticks ILow and EFLow and clears the other four
        ' boxes.
        If (CLPUElement And &H1) <> 0 Then
            ctrCLPU_ILow_X30.Checked() = True
        Else
            ctrCLPU_ILow_X30.Checked() = False
        End If

        If (CLPUElement And &H2) <> 0 Then
            ctrCLPU_IHigh_X30.Checked() = True
        Else
            ctrCLPU_IHigh_X30.Checked() = False
        End If

        If (CLPUElement And &H4) <> 0 Then
            ctrCLPU_IxHigh_X30.Checked() = True
        Else
            ctrCLPU_IxHigh_X30.Checked() = False
        End If

        If (CLPUElement And &H8) <> 0 Then
            ctrCLPU_IEFLow_X30.Checked() = True
        Else
            ctrCLPU_IEFLow_X30.Checked() = False
        End If

        If (CLPUElement And &H10) <> 0 Then
            ctrCLPU_IEFHigh_X30.Checked() = True
        Else
            ctrCLPU_IEFHigh_X30.Checked() = False
        End If

        If (CLPUElement And &H20) <> 0 Then
            ctrCLPU_Thermal_X30.Checked() = True
        Else
            ctrCLPU_Thermal_X30.Checked() = False
        End If
    End Sub

End Class
