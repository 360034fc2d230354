' Reads the X30 relay's settings over the serial link, fills and resets the drop-down lists for
' each model, restores MK2200L preferences from the registry, and sets toolbar and write buttons
' for the status and configuration views. The X30 read goes through a model check and then six
' request blocks in a fixed order. Each block is retried up to six times, and a good reply is
' parsed and checked against limits before the next block starts. The controls are refreshed only
' after all six blocks succeed. Both button-setup routines find the model from whichever status
' tab is visible, and at access level 1 they call that model's disable routine, so they depend on
' the shared access_level value and tab visibility.
Imports System.Math
Imports Microsoft.Win32
Imports Janus.Windows.GridEX
Imports Mikro.Common.Util
Imports Janus.Windows.UI.Tab

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Other Functions"

    ''' <summary>
    ''' Runs the whole X30 read: open the port, confirm the model, then request configuration 1, 2
    ''' and 3, protection groups 1 and 2, input and output. A failure at any step skips all later
    ''' steps and drops to the error status at the end.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X30()
        Dim Para(7) As Byte
        Dim i As Integer
        Dim iFlag As Boolean
        Dim Result As Integer
        ' Set to 1 only when check_model_X30 returns 2; it decides which error text is shown at
        ' the end.
        Dim IsWrongModel As Integer = 0

        If OpenSerialPort() Then
            FailCount = 0
            Cursor = Cursors.WaitCursor
            Disble_buttons_X30()
            ' Auto update is stopped before the exchange and is not restarted anywhere in this
            ' method, on either the success path or the error path.
            StopAutoUpdate()
            '& Check model
            iFlag = False
            ' Up to six model checks are made. Result 1 accepts the model, and result 2 stops
            ' retrying at once and marks a wrong model. Any other value retries. If all six tries
            ' give something else, iFlag stays False and IsWrongModel stays 0, so the end shows
            ' "Read Error".
            For i = 0 To 5
                Result = check_model_X30()
                If Result = 1 Then
                    iFlag = True
                    IsWrongModel = 0
                    Exit For
                ElseIf Result = 2 Then
                    IsWrongModel = 1
                    Exit For
                End If
            Next

            '& Check model OK => continue.
            If iFlag = True Then
                Show_Status1("Reading from Relay...", 0)
                iFlag = False

                '& Comm_to_Set_Configuration1
                For i = 0 To 5
                    ' Para is refilled on every attempt, so each retry sends the same request
                    ' bytes whatever SendSerialData does with the array. Between blocks only bytes
                    ' 2, 3 and 5 change.
                    Para(0) = RelayAddress
                    Para(1) = &H3
                    Para(2) = &H2
                    Para(3) = &H0
                    Para(4) = &H0
                    Para(5) = &H10
                    Para(6) = &H0
                    Para(7) = &H0

                    ' Only a result of 1 counts as a reply. Any other value moves on to the next
                    ' of six attempts, and after the sixth the block leaves iFlag False.
                    Result = SendSerialData(Para)
                    If Result = 1 Then
                        iFlag = True
                        ' The first configuration reply is parsed together with the X30 read-date
                        ' and read-time controls, and the limits are checked right after each
                        ' parse.
                        Comm_to_Set_Configuration1(ctrReadDate_X30, ctrReadTime_X30)
                        check_setting_limits_X30()
                        Exit For
                    End If
                Next

                If iFlag = True Then
                    iFlag = False

                    '& Comm_to_Set_Configuration2
                    For i = 0 To 5
                        Para(0) = RelayAddress
                        Para(1) = &H3
                        Para(2) = &H2
                        Para(3) = &H20
                        Para(4) = &H0
                        Para(5) = &H3
                        Para(6) = &H0
                        Para(7) = &H0

                        Result = SendSerialData(Para)
                        If Result = 1 Then
                            iFlag = True
                            ' The second configuration reply is parsed by the MK2200L routine
                            ' rather than an X30-named one, so a change to that routine affects
                            ' both models' reads.
                            Comm_to_Set_Configuration2_MK2200L()
                            check_setting_limits_X30()
                            Exit For
                        End If
                    Next

                    If iFlag = True Then
                        iFlag = False

                        '& Comm_to_Set_Configuration3
                        For i = 0 To 5
                            Para(0) = RelayAddress
                            Para(1) = &H3
                            Para(2) = &H2
                            Para(3) = &H30
                            Para(4) = &H0
                            Para(5) = &H3
                            Para(6) = &H0
                            Para(7) = &H0

                            Result = SendSerialData(Para)
                            If Result = 1 Then
                                iFlag = True
                                Comm_to_Set_Configuration3()
                                check_setting_limits_X30()
                                Exit For
                            End If
                        Next


                        If iFlag = True Then
                            iFlag = False

                            '& Comm_to_Set_ProtectionG1_X30
                            For i = 0 To 5
                                Para(0) = RelayAddress
                                Para(1) = &H3
                                Para(2) = &H3
                                Para(3) = &H0
                                Para(4) = &H0
                                Para(5) = &H43
                                Para(6) = &H0
                                Para(7) = &H0

                                Result = SendSerialData(Para)
                                If Result = 1 Then
                                    iFlag = True
                                    Comm_to_Set_ProtectionG1_X30()
                                    check_setting_limits_X30()
                                    Exit For
                                End If
                            Next

                            If iFlag = True Then
                                iFlag = False

                                '& Comm_to_Set_ProtectionG2_X30
                                For i = 0 To 5
                                    Para(0) = RelayAddress
                                    Para(1) = &H3
                                    Para(2) = &H4
                                    Para(3) = &H0
                                    Para(4) = &H0
                                    Para(5) = &H43
                                    Para(6) = &H0
                                    Para(7) = &H0

                                    Result = SendSerialData(Para)
                                    If Result = 1 Then
                                        iFlag = True
                                        Comm_to_Set_ProtectionG2_X30()
                                        check_setting_limits_X30()
                                        Exit For
                                    End If
                                Next

                                If iFlag = True Then
                                    iFlag = False

                                    '& Comm_to_Set_Input
                                    For i = 0 To 5
                                        Para(0) = RelayAddress
                                        Para(1) = &H3
                                        Para(2) = &H2
                                        Para(3) = &H40
                                        Para(4) = &H0
                                        Para(5) = &HA
                                        Para(6) = &H0
                                        Para(7) = &H0

                                        Result = SendSerialData(Para)
                                        If Result = 1 Then
                                            iFlag = True
                                            Comm_to_Set_Input()
                                            check_setting_limits_X30()
                                            Exit For
                                        End If
                                    Next

                                    If iFlag = True Then
                                        iFlag = False

                                        '& Comm_to_Set_Output
                                        For i = 0 To 5
                                            Para(0) = RelayAddress
                                            Para(1) = &H3
                                            Para(2) = &H2
                                            Para(3) = &H70
                                            Para(4) = &H0
                                            Para(5) = &H14
                                            Para(6) = &H0
                                            Para(7) = &H0

                                            Result = SendSerialData(Para)
                                            If Result = 1 Then
                                                iFlag = True
                                                Comm_to_Set_Output()
                                                check_setting_limits_X30()
                                                Exit For
                                            End If
                                        Next


                                        ' This is reached only when every block has succeeded. If
                                        ' any block fails, none of the Set_to_ routines run and
                                        ' the X30 controls keep what they showed before the read.
                                        If iFlag = True Then
                                            '& MSG on screen
                                            Set_to_Configuration_X30()
                                            Set_to_Protection_G1_X30()
                                            Set_to_Protection_G2_X30()
                                            Set_to_Input_X30()
                                            Set_to_Output_X30()
                                            Show_Status1("Read OK", 0)
                                            Cursor = Cursors.Default
                                            Enable_buttons_X30() '& Enable buttons
                                            ' Exit Sub skips the shared error path below, which
                                            ' would otherwise overwrite "Read OK" with an error
                                            ' status.
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        '& Read error => enable button 1 sec
        If IsWrongModel = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        ' The cursor is restored and the buttons are enabled on every failure, so the form never
        ' stays locked after a failed read.
        Cursor = Cursors.Default
        Enable_buttons_X30()
    End Sub

    ''' <summary>
    ''' Empties the X10 choice lists so that a later refill does not leave duplicate entries.
    ''' </summary>
    Private Sub clearAllItems_X10()
        ctrFreq_X10.Items.Clear()
        ctrCurr_X10.Items.Clear()

        ctrDateFormat_X10.Items.Clear()
        ctrTimeFormat_X10.Items.Clear()
        ctrChangeGrp_X10.Items.Clear()
        ctrSettingGrp_X10.Items.Clear()
        ctrLCDBrightness_X10.Items.Clear()
        ctrRstScroll_X10.Items.Clear()

        ctrIp1Func_X10.Items.Clear()
        ctrIp1Type_X10.Items.Clear()
        ctrRly1Func_X10.Items.Clear()
        ctrRly2Func_X10.Items.Clear()
        ctrRly1FuncLogic_X10.Items.Clear()
        ctrRly2FuncLogic_X10.Items.Clear()
    End Sub

    ''' <summary>
    ''' Empties the X15 choice lists. This set also includes the monitor-rate list and a third
    ''' output-logic list, which X10 does not have.
    ''' </summary>
    Private Sub clearAllItems_X15()
        ctrFreq_X15.Items.Clear()
        ctrCurr_X15.Items.Clear()

        ctrDateFormat_X15.Items.Clear()
        ctrTimeFormat_X15.Items.Clear()
        ctrChangeGrp_X15.Items.Clear()
        ctrSettingGrp_X15.Items.Clear()
        ctrLCDBrightness_X15.Items.Clear()
        ctrRstScroll_X15.Items.Clear()
        ctrMonitorRate_X15.Items.Clear()

        ctrIp1Func_X15.Items.Clear()
        ctrIp1Type_X15.Items.Clear()
        ctrRly1Func_X15.Items.Clear()
        ctrRly2Func_X15.Items.Clear()
        ctrRly1FuncLogic_X15.Items.Clear()
        ctrRly2FuncLogic_X15.Items.Clear()
        ctrRly3FuncLogic_X15.Items.Clear()
    End Sub

    ''' <summary>
    ''' Empties the X20 choice lists, including the earth-fault delay and curve lists for both
    ''' groups.
    ''' </summary>
    Private Sub clearAllItems_X20()
        ctrFreq_X20.Items.Clear()

        ctrDateFormat_X20.Items.Clear()
        ctrTimeFormat_X20.Items.Clear()
        ctrChangeGrp_X20.Items.Clear()
        ctrSettingGrp_X20.Items.Clear()
        ctrLCDBrightness_X20.Items.Clear()
        ctrRstScroll_X20.Items.Clear()

        ctrEFLowDlyType_G1_X20.Items.Clear()
        ctrEFLowIDMTCurve_G1_X20.Items.Clear()

        ctrEFLowDlyType_G2_X20.Items.Clear()
        ctrEFLowIDMTCurve_G2_X20.Items.Clear()


        ctrIp1Func_X20.Items.Clear()
        ctrIp1Type_X20.Items.Clear()
        ctrOp2Func_X20.Items.Clear()
        ctrOp1Rst_X20.Items.Clear()
        ctrOp2Rst_X20.Items.Clear()

    End Sub

    ''' <summary>
    ''' Empties the X30 choice lists, covering both protection groups, two inputs and four outputs.
    ''' </summary>
    Private Sub clearAllItems_X30()
        ctrFreq_X30.Items.Clear()

        ctrDateFormat_X30.Items.Clear()
        ctrTimeFormat_X30.Items.Clear()
        ctrChangeGrp_X30.Items.Clear()
        ctrSettingGrp_X30.Items.Clear()
        ctrLCDBrightness_X30.Items.Clear()
        ctrRstScroll_X30.Items.Clear()

        ctrEFLowDlyType_G1_X30.Items.Clear()
        ctrEFLowIDMTCurve_G1_X30.Items.Clear()
        ctrIxHighSample_G1_X30.Items.Clear()
        ctrIxHighSample_G2_X30.Items.Clear()

        ctrILowDlyType_G1_X30.Items.Clear()
        ctrILowIDMTCurve_G1_X30.Items.Clear()

        ctrILowDlyType_G2_X30.Items.Clear()
        ctrILowIDMTCurve_G2_X30.Items.Clear()

        ctrEFLowDlyType_G2_X30.Items.Clear()
        ctrEFLowIDMTCurve_G2_X30.Items.Clear()

        ctrIp1Func_X30.Items.Clear()
        ctrIp1Type_X30.Items.Clear()
        ctrIp2Func_X30.Items.Clear()
        ctrIp2Type_X30.Items.Clear()
        ctrOp2Func_X30.Items.Clear()
        ctrOp3Func_X30.Items.Clear()
        ctrOp4Func_X30.Items.Clear()
        ctrOp1Rst_X30.Items.Clear()
        ctrOp2Rst_X30.Items.Clear()
        ctrOp3Rst_X30.Items.Clear()
        ctrOp4Rst_X30.Items.Clear()
    End Sub

    ''' <summary>
    ''' Empties every list that loadParameters_MK2200L fills, so calling that method again rebuilds
    ''' each list from scratch.
    ''' </summary>
    Private Sub clearAllItems_MK2200L()
        ctrFreq_MK2200L.Items.Clear()

        ctrDateFormat_MK2200L.Items.Clear()
        ctrTimeFormat_MK2200L.Items.Clear()
        ctrChangeGrp_MK2200L.Items.Clear()
        ctrSettingGrp_MK2200L.Items.Clear()
        ctrLCDBrightness_MK2200L.Items.Clear()
        ctrRstScroll_MK2200L.Items.Clear()

        ctrILowDlyType_G1_MK2200L.Items.Clear()
        ctrILowIDMTCurve_G1_MK2200L.Items.Clear()
        ctrIxHighSample_G1_MK2200L.Items.Clear()

        ctrEFLowDlyType_G1_MK2200L.Items.Clear()
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Clear()

        ctrILowDlyType_G2_MK2200L.Items.Clear()
        ctrILowIDMTCurve_G2_MK2200L.Items.Clear()
        ctrIxHighSample_G2_MK2200L.Items.Clear()

        ctrEFLowDlyType_G2_MK2200L.Items.Clear()
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Clear()

        ctrIp1Func_MK2200L.Items.Clear()
        ctrIp1Type_MK2200L.Items.Clear()
        ctrIp2Func_MK2200L.Items.Clear()
        ctrIp2Type_MK2200L.Items.Clear()
        ctrOp2Func_MK2200L.Items.Clear()
        ctrOp3Func_MK2200L.Items.Clear()
        ctrOp4Func_MK2200L.Items.Clear()
        ctrOp1Rst_MK2200L.Items.Clear()
        ctrOp2Rst_MK2200L.Items.Clear()
        ctrOp3Rst_MK2200L.Items.Clear()
        ctrOp4Rst_MK2200L.Items.Clear()
    End Sub

    ''' <summary>
    ''' Fills the MK2200L choice lists, restores the auto-update and clock-sync preferences, shows
    ''' the defaults, then applies the access level.
    ''' </summary>
    Private Sub loadParameters_MK2200L()
        '& MK2200L
        Read_Window_setting_MK2200L_Status()
        ' Shows the stated hint when the pointer rests on the MK2200L clock-sync checkbox.
        ToolTip1.SetToolTip(ctrSynTime_MK2200L, "Check this to write PC date and time to the relay")

        StatusLabel1.Text = "Ready"

        ' The lists are cleared before the Add calls, so repeated loads do not grow them.
        clearAllItems_MK2200L()

        ' The order of the Add calls fixes each entry's index. For example, "50" is index 0 and
        ' "60" is index 1, so reordering these lines changes which index means which text.
        ctrFreq_MK2200L.Items.Add("50")
        ctrFreq_MK2200L.Items.Add("60")

        ctrDateFormat_MK2200L.Items.Add("DD/MM/YYYY")
        ctrDateFormat_MK2200L.Items.Add("MM/DD/YYYY")

        ctrTimeFormat_MK2200L.Items.Add("12-hour")
        ctrTimeFormat_MK2200L.Items.Add("24-hour")

        ctrChangeGrp_MK2200L.Items.Add("Menu")
        ctrChangeGrp_MK2200L.Items.Add("Input")

        ctrSettingGrp_MK2200L.Items.Add("1")
        ctrSettingGrp_MK2200L.Items.Add("2")

        ctrLCDBrightness_MK2200L.Items.Add("Low")
        ctrLCDBrightness_MK2200L.Items.Add("Medium")
        ctrLCDBrightness_MK2200L.Items.Add("High")

        ctrRstScroll_MK2200L.Items.Add("No")
        ctrRstScroll_MK2200L.Items.Add("Yes")

        ctrILowDlyType_G1_MK2200L.Items.Add("Definite Time")
        ctrILowDlyType_G1_MK2200L.Items.Add("IDMT")

        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrIxHighSample_G1_MK2200L.Items.Add("No")
        ctrIxHighSample_G1_MK2200L.Items.Add("Yes")

        ctrEFLowDlyType_G1_MK2200L.Items.Add("Definite Time")
        ctrEFLowDlyType_G1_MK2200L.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrILowDlyType_G2_MK2200L.Items.Add("Definite Time")
        ctrILowDlyType_G2_MK2200L.Items.Add("IDMT")

        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrIxHighSample_G2_MK2200L.Items.Add("No")
        ctrIxHighSample_G2_MK2200L.Items.Add("Yes")

        ctrEFLowDlyType_G2_MK2200L.Items.Add("Definite Time")
        ctrEFLowDlyType_G2_MK2200L.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrIp1Func_MK2200L.Items.Add("None")
        ctrIp1Func_MK2200L.Items.Add("Aux 1")
        ctrIp1Func_MK2200L.Items.Add("Aux 2")
        ctrIp1Func_MK2200L.Items.Add("Reset")
        ctrIp1Func_MK2200L.Items.Add("Blocking")
        ctrIp1Func_MK2200L.Items.Add("TCS")
        ctrIp1Func_MK2200L.Items.Add("Select Group")
        ctrIp1Func_MK2200L.Items.Add("Cold Load Pick-up")
        ctrIp1Func_MK2200L.Items.Add("Synchronize clock")

        ctrIp1Type_MK2200L.Items.Add("Active Low")
        ctrIp1Type_MK2200L.Items.Add("Active High")

        ctrIp2Func_MK2200L.Items.Add("None")
        ctrIp2Func_MK2200L.Items.Add("Aux 1")
        ctrIp2Func_MK2200L.Items.Add("Aux 2")
        ctrIp2Func_MK2200L.Items.Add("Reset")
        ctrIp2Func_MK2200L.Items.Add("Blocking")
        ctrIp2Func_MK2200L.Items.Add("TCS")
        ctrIp2Func_MK2200L.Items.Add("Select Group")
        ctrIp2Func_MK2200L.Items.Add("Cold Load Pick-up")
        ctrIp2Func_MK2200L.Items.Add("Synchronize clock")

        ctrIp2Type_MK2200L.Items.Add("Active Low")
        ctrIp2Type_MK2200L.Items.Add("Active High")

        ctrOp2Func_MK2200L.Items.Add("None")
        ctrOp2Func_MK2200L.Items.Add("Start")
        ctrOp2Func_MK2200L.Items.Add("Trip")
        ctrOp2Func_MK2200L.Items.Add("CBFP")

        ctrOp3Func_MK2200L.Items.Add("None")
        ctrOp3Func_MK2200L.Items.Add("Start")
        ctrOp3Func_MK2200L.Items.Add("Trip")
        ctrOp3Func_MK2200L.Items.Add("CBFP")

        ctrOp4Func_MK2200L.Items.Add("None")
        ctrOp4Func_MK2200L.Items.Add("Start")
        ctrOp4Func_MK2200L.Items.Add("Trip")
        ctrOp4Func_MK2200L.Items.Add("CBFP")

        ctrOp1Rst_MK2200L.Items.Add("Manual")
        ctrOp1Rst_MK2200L.Items.Add("Auto")

        ctrOp2Rst_MK2200L.Items.Add("Manual")
        ctrOp2Rst_MK2200L.Items.Add("Auto")

        ctrOp3Rst_MK2200L.Items.Add("Manual")
        ctrOp3Rst_MK2200L.Items.Add("Auto")

        ctrOp4Rst_MK2200L.Items.Add("Manual")
        ctrOp4Rst_MK2200L.Items.Add("Auto")

        ' Limits are checked before the defaults are set and before any value is copied into the
        ' controls.
        check_setting_limits_MK2200L()
        setDefaultValue_MK2200L()
        ' The saved clock-sync choice replaces the default before it is shown.
        Read_Window_setting_MK2200L_Config()
        ' The five Set_to_ calls copy the current values into the configuration, protection, input
        ' and output controls.
        Set_to_Configuration_MK2200L()
        Set_to_Protection_G1_MK2200L()
        Set_to_Protection_G2_MK2200L()
        Set_to_Input_MK2200L()
        Set_to_Output_MK2200L()
        ' Only access level 1 changes the buttons here. At other levels the write buttons keep
        ' whatever enabled state they already had.
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False
            btnWriteConfSet_MK2200L.Enabled = False
            btnWriteInputSet_MK2200L.Enabled = False
            btnWriteOutputSet_MK2200L.Enabled = False
            btnWriteOutputSet_MK2200L.Enabled = False
            btnWriteProGrp1Set_MK2200L.Enabled = False
            btnWriteProGrp2Set_MK2200L.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Restores the MK2200L auto-update checkbox, Timer1 and interval from the current user's
    ''' registry, opening the key read-only. If opening throws, a message is shown and myKey stays
    ''' Nothing. A missing key also gives Nothing. In both cases nothing is changed, and earlier
    ''' values remain.
    ''' </summary>
    Private Sub Read_Window_setting_MK2200L_Status()
        Dim myKey As RegistryKey = Nothing
        Dim strSoftKey As String = "SOFTWARE\Dorlaria\X-Series\"
        Dim flag_default As Boolean

        Try : myKey = Registry.CurrentUser.OpenSubKey(strSoftKey, False) : Catch ex As Exception : MsgBox("Cannot read from registry!" & Chr(13) & ex.Message & Chr(13) & "Using default settings.", MsgBoxStyle.Exclamation) : End Try

        If Not myKey Is Nothing Then
            flag_default = False

            ' A missing value reads as 0. Any nonzero value is normalized to 1. For example, a
            ' stored 5 ticks the checkbox, enables Timer1 and leaves AutoUpdate at 1.
            AutoUpdate = CInt(myKey.GetValue("AutoUpdate_X60", 0))

            If AutoUpdate <> 0 Then
                ctrAutoUpdate_MK2200L.Checked = True
                Timer1.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_MK2200L.Checked = False
                Timer1.Enabled = False
                AutoUpdate = 0
            End If
            '& Auto Update Interval
            Dim def_auto As Boolean
            def_auto = False

            ' A missing interval reads as 0.
            AutoUpdateInterval = CSng(myKey.GetValue("AutoUpdateInterval_X60", 0))

            ' A value outside the control's Minimum to Maximum range leaves the control's value
            ' unchanged, but AutoUpdateInterval still holds the out-of-range number. For example,
            ' a stored 0 with a Minimum of 1 keeps the old control value while the field is 0.
            If AutoUpdateInterval < ctrAutoUpdateInterval_MK2200L.Minimum Or AutoUpdateInterval > ctrAutoUpdateInterval_MK2200L.Maximum Then
            Else
                ctrAutoUpdateInterval_MK2200L.Value = AutoUpdateInterval
            End If


            ' The key is closed only when it was opened; on the Nothing path there is nothing to
            ' close.
            myKey.Close()
        End If
    End Sub

#End Region

#Region "Buttons X./Functions"
    ''' <summary>
    ''' Sets up the toolbar for the status view. Export records and remote trip are shown and
    ''' enabled, load and save are hidden, and remote EDM follows the X15 status tab. At access
    ''' level 1 it then disables the writes, export records and, unless remote trip is allowed, the
    ''' remote controls.
    ''' </summary>
    Private Sub enabledStatusSetting()
        tsbExportRecords.Visible = False
        tsbExportRecords.Enabled = False
        ' The hide-then-show pair ends with export records both visible and enabled.
        tsbExportRecords.Visible = True
        tsbExportRecords.Enabled = True

        tsbRemoteTrip.Visible = True
        tsbRemoteTrip.Enabled = True

        ' Remote EDM is for the X15 status page only.
        tsbRemoteEDM.Visible = UiTab1.TabPages("X15_Status").TabVisible
        tsbRemoteEDM.Enabled = UiTab1.TabPages("X15_Status").TabVisible

        tsbLoad.Visible = False
        tsbLoad.Enabled = False

        tsbSave.Visible = False
        tsbSave.Enabled = False
        Dim isX15 = False
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False

            ' The tabs are tested in a fixed order: MK2200L, X30, X20, X15, X10 and then
            ' MerCs_ELR. Only the first visible one has its write buttons disabled.
            If UiTab1.TabPages("MK2200L_Status").TabVisible Then
                disbled_MK2200L_buttons()
            ElseIf UiTab1.TabPages("X30_Status").TabVisible Then
                disabled_X30_buttons()
            ElseIf UiTab1.TabPages("X20_Status").TabVisible Then
                disabled_X20_buttons()
            ElseIf UiTab1.TabPages("X15_Status").TabVisible Then
                disabled_X15_buttons()
                ' isX15 limits the remote EDM change to the X15 tab, the only one showing it.
                isX15 = True
            ElseIf UiTab1.TabPages("X10_Status").TabVisible Then
                disabled_X10_buttons()
            ElseIf UiTab1.TabPages("MerCs_ELR_Status").TabVisible Then
                disabled_MerCs_ELR_buttons()
            End If

            tsbExportRecords.Enabled = False

            ' Remote trip stays enabled at access level 1 only when allow_remote_trip is nonzero.
            ' For example, with the X15 tab showing and allow_remote_trip 0, both remote trip and
            ' remote EDM end up disabled.
            If allow_remote_trip <> 0 Then
                tsbRemoteTrip.Enabled = True
                If isX15 Then
                    tsbRemoteEDM.Enabled = True
                End If
            Else
                tsbRemoteTrip.Enabled = False
                If isX15 Then
                    tsbRemoteEDM.Enabled = False
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' This routine has no statements, so at access level 1 on the MerCs_ELR tab only
    ''' btnWriteAllSet, export records and the remote controls are affected.
    ''' </summary>
    Private Sub disabled_MerCs_ELR_buttons()

    End Sub
    ''' <summary>
    ''' Disables the X15 configuration, input, output and both protection-group write buttons.
    ''' Nothing here enables them again, so that is left to other code.
    ''' </summary>
    Private Sub disabled_X15_buttons()
        btnWriteConfSet_X15.Enabled = False
        btnWriteInputSet_X15.Enabled = False
        btnWriteOutputSet_X15.Enabled = False
        btnWriteOutputSet_X15.Enabled = False
        btnWriteProGrp1Set_X15.Enabled = False
        btnWriteProGrp2Set_X15.Enabled = False
    End Sub
    ''' <summary>
    ''' Disables the same five kinds of write buttons for X10.
    ''' </summary>
    Private Sub disabled_X10_buttons()
        btnWriteConfSet_X10.Enabled = False
        btnWriteInputSet_X10.Enabled = False
        btnWriteOutputSet_X10.Enabled = False
        btnWriteOutputSet_X10.Enabled = False
        btnWriteProGrp1Set_X10.Enabled = False
        btnWriteProGrp2Set_X10.Enabled = False
    End Sub

    ''' <summary>
    ''' Disables the same five kinds of write buttons for X20.
    ''' </summary>
    Private Sub disabled_X20_buttons()

        btnWriteConfSet_X20.Enabled = False
        btnWriteInputSet_X20.Enabled = False
        btnWriteOutputSet_X20.Enabled = False
        btnWriteOutputSet_X20.Enabled = False
        btnWriteProGrp1Set_X20.Enabled = False
        btnWriteProGrp2Set_X20.Enabled = False

    End Sub


    ''' <summary>
    ''' Disables the same five kinds of write buttons for X30.
    ''' </summary>
    Private Sub disabled_X30_buttons()

        btnWriteConfSet_X30.Enabled = False
        btnWriteInputSet_X30.Enabled = False
        btnWriteOutputSet_X30.Enabled = False
        btnWriteOutputSet_X30.Enabled = False
        btnWriteProGrp1Set_X30.Enabled = False
        btnWriteProGrp2Set_X30.Enabled = False

    End Sub


    ''' <summary>
    ''' Disables the same five kinds of write buttons for MK2200L. It is also what
    ''' enabledConfigSetting and enabledStatusSetting call when the MK2200L status tab is visible.
    ''' </summary>
    Private Sub disbled_MK2200L_buttons()

        btnWriteConfSet_MK2200L.Enabled = False
        btnWriteInputSet_MK2200L.Enabled = False
        btnWriteOutputSet_MK2200L.Enabled = False
        btnWriteOutputSet_MK2200L.Enabled = False
        btnWriteProGrp1Set_MK2200L.Enabled = False
        btnWriteProGrp2Set_MK2200L.Enabled = False

    End Sub


    ''' <summary>
    ''' Sets up the toolbar for the configuration view. Load, save, password reset, read, write-all
    ''' and Excel export are shown and enabled, while export records and remote trip are hidden.
    ''' Remote EDM is not touched, so it keeps whatever state enabledStatusSetting last gave it.
    ''' </summary>
    Private Sub enabledConfigSetting()
        tsbLoad.Visible = True
        tsbLoad.Enabled = True

        tsbSave.Visible = True
        tsbSave.Enabled = True

        tsbExportRecords.Visible = False
        tsbExportRecords.Enabled = False

        tsbResetRelayPwd.Visible = True
        tsbResetRelayPwd.Enabled = True

        btnReadFrmRelay.Visible = True
        btnReadFrmRelay.Enabled = True

        btnWriteAllSet.Visible = True
        btnWriteAllSet.Enabled = True

        tsbRemoteTrip.Visible = False
        tsbRemoteTrip.Enabled = False

        tsbExportToExcel.Visible = True
        tsbExportToExcel.Enabled = True

        ' At access level 1, reading and loading stay enabled, but write-all, save and the write
        ' buttons of the first visible model tab are disabled. There is no MerCs_ELR branch, so
        ' with that tab showing no per-model buttons change.
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False
            If UiTab1.TabPages("MK2200L_Status").TabVisible Then
                disbled_MK2200L_buttons()
            ElseIf UiTab1.TabPages("X30_Status").TabVisible Then
                disabled_X30_buttons()
            ElseIf UiTab1.TabPages("X20_Status").TabVisible Then
                disabled_X20_buttons()
            ElseIf UiTab1.TabPages("X15_Status").TabVisible Then
                disabled_X15_buttons()
            ElseIf UiTab1.TabPages("X10_Status").TabVisible Then
                disabled_X10_buttons()
            End If

            btnWriteAllSet.Enabled = False

            tsbSave.Enabled = False
        End If
    End Sub


#End Region

End Class
