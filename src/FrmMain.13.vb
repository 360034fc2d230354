' Reads protection-relay settings over a serial link and decodes the relay's replies into shared
' setting variables. The X30 and MK2200L read routines each open the port, confirm the relay model
' and then request register blocks one at a time with function code 3 (read holding registers).
' After every successful reply they call the matching Comm_to_Set decoder, which copies bytes out
' of the shared rx_data buffer. Every decoder reads that one buffer, so each must run straight
' after its own request. The form controls are filled by the Set_to routines only once every block
' has been read; any failed block jumps to the shared close label, which reports the error and
' restores the cursor and buttons.
Imports GaldeVan.Global_Module
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Device code compared during the MK2200L read to decide whether the "Persian YYYY/MM/DD" date
    ''' format entry is offered.
    ''' </summary>
    Private Device_code As String
    ''' <summary>
    ''' Eight-character version text built by check_model from the relay's reply; it keeps its last
    ''' value when that read fails.
    ''' </summary>
    Private Version_code As String
    ''' <summary>
    ''' Clock parts filled by the configuration decoders just before they call show_date_time.
    ''' </summary>
    Private read_month As Integer
    Private read_day As Integer
    Private read_hour As Integer
    Private read_minute As Integer
    Private read_sec As Integer

    ''' <summary>
    ''' Copies two protection sets from one reply. The second set uses the same layout as the first,
    ''' 16 bytes (eight registers) further on: LeakageYesNo is at byte 4 for P1 and byte 20 for P2.
    ''' Single-byte fields take the low byte of a register, and two-byte fields go through
    ''' Combine_byte over both bytes of one register.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_X10()
        LeakageYesNo_G1_P1 = rx_data(4)
        InTripReset_G1_P1 = rx_data(6)
        Sensitivity_G1_P1 = Combine_byte(rx_data(7), rx_data(8))
        TimeDelay_G1_P1 = Combine_byte(rx_data(9), rx_data(10))
        Alarm_G1_P1 = rx_data(12)
        AlarmReset_G1_P1 = rx_data(14)
        AlarmThreshold_G1_P1 = rx_data(16)

        LeakageYesNo_G1_P2 = rx_data(20)
        InTripReset_G1_P2 = rx_data(22)
        Sensitivity_G1_P2 = Combine_byte(rx_data(23), rx_data(24))
        TimeDelay_G1_P2 = Combine_byte(rx_data(25), rx_data(26))
        Alarm_G1_P2 = rx_data(28)
        AlarmReset_G1_P2 = rx_data(30)
        AlarmThreshold_G1_P2 = rx_data(32)
    End Sub

    ''' <summary>
    ''' Same byte layout as the G1 decoder above, but fills the G2 variables.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_X10()
        LeakageYesNo_G2_P1 = rx_data(4)
        InTripReset_G2_P1 = rx_data(6)
        Sensitivity_G2_P1 = Combine_byte(rx_data(7), rx_data(8))
        TimeDelay_G2_P1 = Combine_byte(rx_data(9), rx_data(10))
        Alarm_G2_P1 = rx_data(12)
        AlarmReset_G2_P1 = rx_data(14)
        AlarmThreshold_G2_P1 = rx_data(16)

        LeakageYesNo_G2_P2 = rx_data(20)
        InTripReset_G2_P2 = rx_data(22)
        Sensitivity_G2_P2 = Combine_byte(rx_data(23), rx_data(24))
        TimeDelay_G2_P2 = Combine_byte(rx_data(25), rx_data(26))
        Alarm_G2_P2 = rx_data(28)
        AlarmReset_G2_P2 = rx_data(30)
        AlarmThreshold_G2_P2 = rx_data(32)
    End Sub

    ''' <summary>
    ''' X15 replies share the X10 layout, so this matches Comm_to_Set_ProtectionG1_X10 field for
    ''' field.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_X15()
        LeakageYesNo_G1_P1 = rx_data(4)
        InTripReset_G1_P1 = rx_data(6)
        Sensitivity_G1_P1 = Combine_byte(rx_data(7), rx_data(8))
        TimeDelay_G1_P1 = Combine_byte(rx_data(9), rx_data(10))
        Alarm_G1_P1 = rx_data(12)
        AlarmReset_G1_P1 = rx_data(14)
        AlarmThreshold_G1_P1 = rx_data(16)

        LeakageYesNo_G1_P2 = rx_data(20)
        InTripReset_G1_P2 = rx_data(22)
        Sensitivity_G1_P2 = Combine_byte(rx_data(23), rx_data(24))
        TimeDelay_G1_P2 = Combine_byte(rx_data(25), rx_data(26))
        Alarm_G1_P2 = rx_data(28)
        AlarmReset_G1_P2 = rx_data(30)
        AlarmThreshold_G1_P2 = rx_data(32)
    End Sub

    ''' <summary>
    ''' G2 counterpart of the X15 decoder, with identical offsets.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_X15()
        LeakageYesNo_G2_P1 = rx_data(4)
        InTripReset_G2_P1 = rx_data(6)
        Sensitivity_G2_P1 = Combine_byte(rx_data(7), rx_data(8))
        TimeDelay_G2_P1 = Combine_byte(rx_data(9), rx_data(10))
        Alarm_G2_P1 = rx_data(12)
        AlarmReset_G2_P1 = rx_data(14)
        AlarmThreshold_G2_P1 = rx_data(16)

        LeakageYesNo_G2_P2 = rx_data(20)
        InTripReset_G2_P2 = rx_data(22)
        Sensitivity_G2_P2 = Combine_byte(rx_data(23), rx_data(24))
        TimeDelay_G2_P2 = Combine_byte(rx_data(25), rx_data(26))
        Alarm_G2_P2 = rx_data(28)
        AlarmReset_G2_P2 = rx_data(30)
        AlarmThreshold_G2_P2 = rx_data(32)
    End Sub


    ''' <summary>
    ''' Reads the low and high earth-fault settings; the high set starts at byte 36, 16 registers
    ''' after the low set at byte 4. Delay type (byte 8) and delay (bytes 9–10) sit in consecutive
    ''' registers, and curve and multiplier follow in the next two.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_X20()
        EFLowYesNo_G1 = rx_data(4)
        EFLowThreshold_G1 = Combine_byte(rx_data(5), rx_data(6))
        EFLowDlyType_G1 = rx_data(8)
        EFLowIDMTCurve_G1 = rx_data(12)
        EFLowTms_G1 = Combine_byte(rx_data(13), rx_data(14))
        EFLowDly_G1 = Combine_byte(rx_data(9), rx_data(10))

        EFHighYesNo_G1 = rx_data(36)
        EFHighThreshold_G1 = Combine_byte(rx_data(37), rx_data(38))
        EFHighDly_G1 = Combine_byte(rx_data(39), rx_data(40))
    End Sub

    ''' <summary>
    ''' G2 counterpart of the X20 decoder, with the same offsets.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_X20()
        EFLowYesNo_G2 = rx_data(4)
        EFLowThreshold_G2 = Combine_byte(rx_data(5), rx_data(6))
        EFLowDlyType_G2 = rx_data(8)
        EFLowIDMTCurve_G2 = rx_data(12)
        EFLowTms_G2 = Combine_byte(rx_data(13), rx_data(14))
        EFLowDly_G2 = Combine_byte(rx_data(9), rx_data(10))

        EFHighYesNo_G2 = rx_data(36)
        EFHighThreshold_G2 = Combine_byte(rx_data(37), rx_data(38))
        EFHighDly_G2 = Combine_byte(rx_data(39), rx_data(40))
    End Sub

    ''' <summary>
    ''' Each stage tries up to six times (i = 0 to 5) and decodes on the first reply for which
    ''' SendSerialData returns 1; a stage that never succeeds jumps to close. Labels are not
    ''' case-sensitive in Visual Basic, so GoTo Close and close: are the same target.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X30L()
        Dim str(7) As Byte
        Dim rtn As Integer = 0
        Dim ModelCheck As Integer = 0

        ' A port failure goes to close before the cursor and buttons are touched, so close only
        ' sets them back to their normal state.
        If OpenSerialPort() = False Then
            GoTo close
        End If
        FailCount = 0
        Me.Cursor = Cursors.WaitCursor
        Disble_buttons_X30()
        StopAutoUpdate()

        '====Check model
        Dim ModelCheckSuccess As Boolean = False
        ' check_model_X30 result 1 accepts the relay, 2 stops at once and marks a wrong relay
        ' through rtn, and anything else retries; six results that are neither 1 nor 2 end the
        ' read with "Read Error".
        For i As Integer = 0 To 5
            ModelCheck = check_model_X30()
            If (ModelCheck = 1) Then
                ModelCheckSuccess = True
                rtn = 0
                Exit For
            ElseIf (ModelCheck = 2) Then
                rtn = 1
                Exit For
            End If
        Next
        If (ModelCheckSuccess = False) Then
            GoTo Close
        End If

        Show_Status1("Reading from Relay...", 0)
        '====read 0x0200 to 0x020F Configuration 1
        Dim ReadAddress1Success As Boolean = False
        For i As Integer = 0 To 5
            ' Request: slave address, function 3, start register 0x0200 as high then low byte,
            ' count 16, then two trailing bytes; the 32 data bytes of the reply fill rx_data(3) to
            ' rx_data(34).
            str = New Byte() {RelayAddress, 3, 2, &H0, 0, 16, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress1Success = True
                Comm_to_Set_Configuration1(ctrReadDate_X30, ctrReadTime_X30)
                ' Decoding happens inside the success branch, before the next stage sends its
                ' request, because every decoder works on the same rx_data.
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If (ReadAddress1Success = False) Then
            GoTo Close
        End If
        '====read 0x0230 to 0x0232 Configuration 3
        Dim ReadAddress2Success As Boolean = False
        For i As Integer = 0 To 5
            ' Configuration 3 is three registers from 0x0230; the X30 read has no 0x0220 block,
            ' unlike the MK2200L read.
            str = New Byte() {RelayAddress, 3, 2, &H30, 0, 3, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress2Success = True
                Comm_to_Set_Configuration3()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If (ReadAddress2Success = False) Then
            GoTo Close
        End If
        '====read 0x0300 to 0x0342 Protection G1
        Dim ReadAddress3Success As Boolean = False
        For i As Integer = 0 To 5
            ' Start 0x0300, 67 registers, so the 134 data bytes fill rx_data(3) to rx_data(136),
            ' the last offset the G1 decoder reads.
            str = New Byte() {RelayAddress, 3, 3, &H0, 0, &H43, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress3Success = True
                Comm_to_Set_ProtectionG1_X30()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If (ReadAddress3Success = False) Then
            GoTo Close
        End If
        '====read 0x0400 to 0x0442 Protection G2
        Dim ReadAddress4Success As Boolean = False
        For i As Integer = 0 To 5
            ' G2 is a block of the same size at 0x0400, decoded with the same offsets.
            str = New Byte() {RelayAddress, 3, 4, &H0, 0, &H43, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress4Success = True
                Comm_to_Set_ProtectionG2_X30()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If (ReadAddress4Success = False) Then
            GoTo Close
        End If
        '====read 0x0240 to 0x0249 Digital Input
        Dim ReadAddress5Success As Boolean = False
        For i As Integer = 0 To 5
            str = New Byte() {RelayAddress, 3, 2, &H40, 0, 10, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress5Success = True
                Comm_to_Set_Input()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If (ReadAddress5Success = False) Then
            GoTo Close
        End If
        '====read 0x0270 to 0x0283 Output Relay
        Dim ReadAddress6Success As Boolean = False
        For i As Integer = 0 To 5
            ' 20 registers, 0x0270 through 0x0283; the MK2200L read starts one register earlier.
            str = New Byte() {RelayAddress, 3, 2, &H70, 0, 20, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress6Success = True
                Comm_to_Set_Output()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If (ReadAddress6Success = False) Then
            GoTo Close
        Else
            ' Controls are filled only here, after all six blocks succeed; on a failure, variables
            ' decoded from earlier blocks stay updated but the form keeps its previous values.
            Set_to_Configuration_X30()
            Set_to_Protection_G1_X30()
            Set_to_Protection_G2_X30()
            Set_to_Input_X30()
            Set_to_Output_X30()
            Show_Status1("Read OK", 0)
            Me.Cursor = Cursors.Default
            Enable_buttons_X30()
            Exit Sub
        End If
close:
        ' rtn is 1 only when the model check answered 2, so every other failure, including a port
        ' or block-read failure, reports "Read Error".
        If (rtn = 1) Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_X30()
    End Sub

    ''' <summary>
    ''' Each element has its own register range in the 0x0300 block. Byte offset b maps to register
    ''' 0x0300 + (b − 3) \ 2, so the groups start at 0x0300 (byte 4), 0x0310 (36), 0x0320 (68),
    ''' 0x032A (88), 0x0330 (100) and 0x0340 (132).
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_X30()
        ThmlYesNo_G1 = rx_data(4)
        ThmlThreshold_G1 = Combine_byte(rx_data(5), rx_data(6))
        Thml_T_G1 = rx_data(8)
        Thml_k_G1 = rx_data(10)
        Thml_Trip_G1 = rx_data(12)
        Thml_Alrm_G1 = rx_data(14)

        ILowYesNo_G1 = rx_data(36)
        ILowThreshold_G1 = Combine_byte(rx_data(37), rx_data(38))
        ILowDlyType_G1 = rx_data(40)
        ILowIDMTCurve_G1 = rx_data(44)
        ' ILowTms is a single byte here, while the earth-fault multiplier at bytes 109–110 is a
        ' full register.
        ILowTms_G1 = rx_data(46)
        ILowDly_G1 = Combine_byte(rx_data(41), rx_data(42))

        IHighYesNo_G1 = rx_data(68)
        IHighThreshold_G1 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G1 = Combine_byte(rx_data(71), rx_data(72))

        IxHighYesNo_G1 = rx_data(88)
        IxHighSample_G1 = rx_data(90)
        IxHighThreshold_G1 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G1 = Combine_byte(rx_data(93), rx_data(94))

        EFLowYesNo_G1 = rx_data(100)
        EFLowThreshold_G1 = Combine_byte(rx_data(101), rx_data(102))
        EFLowDlyType_G1 = rx_data(104)
        EFLowIDMTCurve_G1 = rx_data(108)
        EFLowTms_G1 = Combine_byte(rx_data(109), rx_data(110))
        EFLowDly_G1 = Combine_byte(rx_data(105), rx_data(106))

        EFHighYesNo_G1 = rx_data(132)
        EFHighThreshold_G1 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G1 = Combine_byte(rx_data(135), rx_data(136))
    End Sub

    ''' <summary>
    ''' G2 counterpart reading the 0x0400 block with identical offsets.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_X30()
        ThmlYesNo_G2 = rx_data(4)
        ThmlThreshold_G2 = Combine_byte(rx_data(5), rx_data(6))
        Thml_T_G2 = rx_data(8)
        Thml_k_G2 = rx_data(10)
        Thml_Trip_G2 = rx_data(12)
        Thml_Alrm_G2 = rx_data(14)

        ILowYesNo_G2 = rx_data(36)
        ILowThreshold_G2 = Combine_byte(rx_data(37), rx_data(38))
        ILowDlyType_G2 = rx_data(40)
        ILowIDMTCurve_G2 = rx_data(44)
        ILowTms_G2 = rx_data(46)
        ILowDly_G2 = Combine_byte(rx_data(41), rx_data(42))

        IHighYesNo_G2 = rx_data(68)
        IHighThreshold_G2 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G2 = Combine_byte(rx_data(71), rx_data(72))

        IxHighYesNo_G2 = rx_data(88)
        IxHighSample_G2 = rx_data(90)
        IxHighThreshold_G2 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G2 = Combine_byte(rx_data(93), rx_data(94))

        EFLowYesNo_G2 = rx_data(100)
        EFLowThreshold_G2 = Combine_byte(rx_data(101), rx_data(102))
        EFLowDlyType_G2 = rx_data(104)
        EFLowIDMTCurve_G2 = rx_data(108)
        EFLowTms_G2 = Combine_byte(rx_data(109), rx_data(110))
        EFLowDly_G2 = Combine_byte(rx_data(105), rx_data(106))

        EFHighYesNo_G2 = rx_data(132)
        EFHighThreshold_G2 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G2 = Combine_byte(rx_data(135), rx_data(136))
    End Sub

    ''' <summary>
    ''' Reads four registers from 0x0004 and turns their eight data bytes, rx_data(3) to
    ''' rx_data(10), into one character each, in reply order.
    ''' </summary>
    Private Sub check_model()
        Dim str(7) As Byte
        str = New Byte() {RelayAddress, 3, 0, 4, 0, 4, 0, 0}
        If (SendSerialData(str) = 1) Then
            Dim formated_string As String
            formated_string = Chr(rx_data(3)) + Chr(rx_data(4)) + Chr(rx_data(5)) + Chr(rx_data(6)) + Chr(rx_data(7)) + Chr(rx_data(8)) + Chr(rx_data(9)) + Chr(rx_data(10))
            Version_code = formated_string
        End If
    End Sub

    ''' <summary>
    ''' MK2200L counterpart of the X30 read. It adds a Configuration 2 block, reads the version
    ''' during the model check and adjusts the form by model before reading the blocks.
    ''' </summary>
    Private Sub ReadSettingFromRelay_MK2200L()
        Dim str(7) As Byte
        Dim rtn As Integer = 0
        Dim ModelCheck As Integer = 0

        If OpenSerialPort() = False Then
            GoTo close
        End If
        StopAutoUpdate()
        FailCount = 0
        Me.Cursor = Cursors.WaitCursor
        Disble_buttons_MK2200L()

        '====Check model
        Dim ModelCheckSuccess As Boolean = False
        For i As Integer = 0 To 5
            ModelCheck = check_model_1_Iraq_Dorlaria()
            If (ModelCheck = 1) Then
                ModelCheckSuccess = True
                rtn = 0
                ' The version is read as soon as the model is accepted, because the relay-IRF
                ' group visibility below depends on it.
                check_model()
                Exit For
            ElseIf (ModelCheck = 2) Then
                rtn = 1
                Exit For
            End If
        Next

        If (ModelCheckSuccess = False) Then
            GoTo Close
        End If

        ' Adding only when absent and removing only when present keeps repeated reads from adding
        ' the entry twice; other device codes leave the list as it is.
        If Device_code = "00020110" Then
            If (Not ctrDateFormat_MK2200L.Items.Contains("Persian YYYY/MM/DD")) Then ctrDateFormat_MK2200L.Items.Add("Persian YYYY/MM/DD")
        ElseIf Device_code = "00020100" Then
            If (ctrDateFormat_MK2200L.Items.Contains("Persian YYYY/MM/DD")) Then ctrDateFormat_MK2200L.Items.Remove("Persian YYYY/MM/DD")
        End If

        ' The comparison is on text, character by character, so eight-digit codes order like
        ' numbers: "00010100" is below "00010200" and hides the group, while "00010200" and later
        ' show it.
        If Version_code < "00010200" Then
            GrpRelayIRF_MK2200L.Visible = False
        Else
            GrpRelayIRF_MK2200L.Visible = True
        End If

        Show_Status1("Reading from Relay...", 0)
        '====read 0x0200 to 0x020F Configuration 1
        Dim ReadAddress1Success As Boolean = False
        For i As Integer = 0 To 5
            str = New Byte() {RelayAddress, 3, 2, &H0, 0, 16, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress1Success = True
                Comm_to_Set_Configuration1(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress1Success = False) Then
            GoTo Close
        End If
        '====read 0x0220 to 0x0222 Configuration 2
        Dim ReadAddress2Success As Boolean = False
        For i As Integer = 0 To 5
            ' Three registers from 0x0220, decoded by Comm_to_Set_Configuration2_MK2200L.
            str = New Byte() {RelayAddress, 3, 2, &H20, 0, 3, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress2Success = True
                Comm_to_Set_Configuration2_MK2200L()
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress2Success = False) Then
            GoTo Close
        End If
        '====read 0x0230 to 0x0232 Configuration 3
        Dim ReadAddress3Success As Boolean = False
        For i As Integer = 0 To 5
            str = New Byte() {RelayAddress, 3, 2, &H30, 0, 3, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress3Success = True
                Comm_to_Set_Configuration3()
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress3Success = False) Then
            GoTo Close
        End If
        '====read 0x0300 to 0x0342 Protection G1
        Dim ReadAddress4Success As Boolean = False
        For i As Integer = 0 To 5
            ' &H43 is 67 registers, so 0x0300 to 0x0342; the X30 read uses the same block.
            str = New Byte() {RelayAddress, 3, 3, &H0, 0, &H43, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress4Success = True
                Comm_to_Set_ProtectionG1_MK2200L()
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress4Success = False) Then
            GoTo Close
        End If
        '====read 0x0400 to 0x0442 Protection G2
        Dim ReadAddress5Success As Boolean = False
        For i As Integer = 0 To 5
            str = New Byte() {RelayAddress, 3, 4, &H0, 0, &H43, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress5Success = True
                Comm_to_Set_ProtectionG2_MK2200L()
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress5Success = False) Then
            GoTo Close
        End If
        '====read 0x0240 to 0x0249 Digital Input
        Dim ReadAddress6Success As Boolean = False
        For i As Integer = 0 To 5
            str = New Byte() {RelayAddress, 3, 2, &H40, 0, 10, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress6Success = True
                Comm_to_Set_Input()
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress6Success = False) Then
            GoTo Close
        End If
        '====read 0x026F to 0x0283 Output Relay
        Dim ReadAddress7Success As Boolean = False
        For i As Integer = 0 To 5
            ' &H15 is 21 registers, 0x026F through 0x0283, one more than the X30 output read at
            ' the front.
            str = New Byte() {RelayAddress, 3, 2, &H6F, 0, &H15, 0, 0}
            If (SendSerialData(str) = 1) Then
                ReadAddress7Success = True
                Comm_to_Set_Output_MK2200L()
                check_setting_limits_MK2200L()
                Exit For
            End If
        Next
        If (ReadAddress7Success = False) Then
            GoTo Close
        Else
            ' As in the X30 read, the form is filled only after all seven blocks succeed.
            Set_to_Configuration_MK2200L()
            Set_to_Protection_G1_MK2200L()
            Set_to_Protection_G2_MK2200L()
            Set_to_Input_MK2200L()
            Set_to_Output_MK2200L()
            Show_Status1("Read OK", 0)
            Me.Cursor = Cursors.Default
            Enable_buttons_MK2200L()
            Exit Sub
        End If
close:
        If (rtn = 1) Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Read Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_MK2200L()
    End Sub

    ''' <summary>
    ''' The single-byte settings are each the low byte of a register, and the clock fields follow
    ''' from byte 8. The Label parameters are ByRef, but neither is reassigned, so the effect
    ''' matches the ByVal version in Comm_to_Set_Configuration1.
    ''' </summary>
    Private Sub Comm_to_Set_Configuration_X10(ByRef dateControl As Label, ByRef timeControl As Label)
        '0201
        Freq = rx_data(4)
        Current = rx_data(6)
        '0203-0208
        If rx_data(8) < 200 Then ' year 
            read_year = rx_data(8) + 2000
        Else
            read_year = 0
        End If
        read_month = rx_data(9)
        read_day = rx_data(10)
        read_hour = rx_data(11)
        read_minute = rx_data(12)
        ' read_sec is an Integer, so the Double is rounded to nearest on assignment. Subtracting
        ' 499.5 first turns that into value \ 1000 with no exact ties: 30999 gives 30.4995, which
        ' becomes 30, and 31000 gives 30.5005, which becomes 31.
        read_sec = (Combine_byte(rx_data(13), rx_data(14)) - 499.5) / 1000.0
        '020F
        DateFormat = rx_data(15)
        TimeFormat = rx_data(16)

        ChangeGrp = rx_data(18)
        SettingGrp = rx_data(20)
        LCDOnTime = rx_data(22)
        LCDBrightness = rx_data(24)
        RstScroll = rx_data(26)
        show_date_time(dateControl, timeControl)
    End Sub

    ''' <summary>
    ''' Matches the X10 layout for the shared fields and adds the EDM pair at bytes 42 and 44.
    ''' </summary>
    Private Sub Comm_to_Set_Configuration_X15(ByRef dateControl As Label, ByRef timeControl As Label)
        '0201
        Freq = rx_data(4)
        Current = rx_data(6)
        '0203-0208
        If rx_data(8) < 200 Then ' year 
            read_year = rx_data(8) + 2000
        Else
            read_year = 0
        End If
        read_month = rx_data(9)
        read_day = rx_data(10)
        read_hour = rx_data(11)
        read_minute = rx_data(12)
        ' Same floor-to-whole conversion as in the X10 decoder.
        read_sec = (Combine_byte(rx_data(13), rx_data(14)) - 499.5) / 1000.0
        '020F
        DateFormat = rx_data(15)
        TimeFormat = rx_data(16)

        ChangeGrp = rx_data(18)
        SettingGrp = rx_data(20)
        LCDOnTime = rx_data(22)
        LCDBrightness = rx_data(24)
        RstScroll = rx_data(26)
        '0216 0x15
        'EDM
        EDM = rx_data(42)
        EDM_MonitorRate = rx_data(44)
        show_date_time(dateControl, timeControl)
    End Sub

    ''' <summary>
    ''' Decodes the 16-register block from 0x0200 that both X30 and MK2200L read. With the first
    ''' data byte at rx_data(3), LCTPri is register 0x0200, ECTPri is 0x0202, Freq is the low byte
    ''' of 0x0204 and RstScroll is the low byte of 0x020F, the last byte of the reply.
    ''' </summary>
    Private Sub Comm_to_Set_Configuration1(ByVal dateControl As Label, ByVal timeControl As Label)
        LCTPri = Combine_byte(rx_data(3), rx_data(4))
        ECTPri = Combine_byte(rx_data(7), rx_data(8))
        Freq = rx_data(12)
        TimeWindow = rx_data(14)

        If rx_data(16) < 200 Then ' year 
            read_year = rx_data(16) + 2000
        Else
            read_year = 0
        End If
        ' Month and day share register 0x0207, hour and minute share 0x0208, and the seconds value
        ' fills 0x0209.
        read_month = rx_data(17)
        read_day = rx_data(18)
        read_hour = rx_data(19)
        read_minute = rx_data(20)
        ' Same rounding as in the X10 decoder, so any value below 1000 gives 0.
        read_sec = (Combine_byte(rx_data(21), rx_data(22)) - 499.5) / 1000.0

        ' Both formats come from register 0x020A, high byte then low byte.
        DateFormat = rx_data(23)
        TimeFormat = rx_data(24)

        ChangeGrp = rx_data(26)
        SettingGrp = rx_data(28)
        LCDOnTime = rx_data(30)
        LCDBrightness = rx_data(32)
        RstScroll = rx_data(34)
        show_date_time(dateControl, timeControl)
    End Sub

    ''' <summary>
    ''' Three registers from 0x0220: an on/off flag in the low byte of the first, then threshold and
    ''' delay as full registers.
    ''' </summary>
    Private Sub Comm_to_Set_Configuration2_MK2200L()
        DmdYesNo = rx_data(4)
        IdmdThreshold = Combine_byte(rx_data(5), rx_data(6))
        tIdmdDly = Combine_byte(rx_data(7), rx_data(8))
    End Sub

    ''' <summary>
    ''' Three full registers from 0x0230, read in both the X30 and MK2200L sequences.
    ''' </summary>
    Private Sub Comm_to_Set_Configuration3()
        CLPULevel = Combine_byte(rx_data(3), rx_data(4))
        CLPUDelay = Combine_byte(rx_data(5), rx_data(6))
        CLPUElement = Combine_byte(rx_data(7), rx_data(8))
    End Sub
End Class
