Partial Public Class FrmMain
    Inherits Form

    Private Sub ctrEFLowThreshold_G2_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrEFLowThreshold_G2_X20.KeyPress
        ' Records that the user typed into the field; nothing here clears the flag.
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDlyType_G2_X20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrEFLowDlyType_G2_X20.SelectedIndexChanged
        ' Re-evaluates which EF Low timing fields apply for the newly chosen delay type.
        ShowHideEFLow_G2_X20()
    End Sub

    Private Sub ctrEFLowTms_G2_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrEFLowTms_G2_X20.ValueChanged
        VarStep(cc, ctrEFLowTms_G2_X20.Value, ctrEFLowTms_G2_X20.Increment)
        ctrEFLowTms_G2_X20.DecimalPlaces = DecimalPoint(ctrEFLowTms_G2_X20.Value)
        cc = ctrEFLowTms_G2_X20.Value
    End Sub

    Private Sub ctrEFLowTms_G2_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrEFLowTms_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G2_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrEFLowDly_G2_X20.ValueChanged
        ' Same order as the Tms handler: VarStep first, then cd takes the new value.
        VarStep(cd, ctrEFLowDly_G2_X20.Value, ctrEFLowDly_G2_X20.Increment)
        ctrEFLowDly_G2_X20.DecimalPlaces = DecimalPoint(ctrEFLowDly_G2_X20.Value)
        cd = ctrEFLowDly_G2_X20.Value
    End Sub

    Private Sub ctrEFLowDly_G2_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrEFLowDly_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighYes_G2_X20_CheckedChanged(sender As Object, e As EventArgs) Handles ctrEFHighYes_G2_X20.CheckedChanged
        ' The threshold and delay fields for EF High are usable only while Yes is checked.
        If ctrEFHighYes_G2_X20.Checked = True Then
            lblThreshold2Grp2_X20.Enabled = True
            ctrEFHighThreshold_G2_X20.Enabled = True
            lbl_xln2Grp2_X20.Enabled = True
            lbl_tlo2Grp2_X20.Enabled = True
            ctrEFHighDly_G2_X20.Enabled = True
            lbl_sec2Grp2_X20.Enabled = True
        Else
            lblThreshold2Grp2_X20.Enabled = False
            ctrEFHighThreshold_G2_X20.Enabled = False
            lbl_xln2Grp2_X20.Enabled = False
            lbl_tlo2Grp2_X20.Enabled = False
            ctrEFHighDly_G2_X20.Enabled = False
            lbl_sec2Grp2_X20.Enabled = False
        End If
    End Sub

    Private Sub ctrEFHighThreshold_G2_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrEFHighThreshold_G2_X20.ValueChanged
        ' VarStep must see ce before it is overwritten below.
        VarStep(ce, ctrEFHighThreshold_G2_X20.Value, ctrEFHighThreshold_G2_X20.Increment)
        ctrEFHighThreshold_G2_X20.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G2_X20.Value)
        ce = ctrEFHighThreshold_G2_X20.Value
    End Sub

    Private Sub ctrEFHighThreshold_G2_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrEFHighThreshold_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighDly_G2_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrEFHighDly_G2_X20.ValueChanged
        ' VarStep must see cf before it is overwritten below.
        VarStep(cf, ctrEFHighDly_G2_X20.Value, ctrEFHighDly_G2_X20.Increment)
        ctrEFHighDly_G2_X20.DecimalPlaces = DecimalPoint(ctrEFHighDly_G2_X20.Value)
        cf = ctrEFHighDly_G2_X20.Value
    End Sub

    Private Sub ctrEFHighDly_G2_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrEFHighDly_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub btnWriteProGrp2Set_X20_Click(sender As Object, e As EventArgs) Handles btnWriteProGrp2Set_X20.Click
        ' Nothing is sent when the user cancels or the port does not open. Buttons stay disabled
        ' only while the write runs. The returned result is not used; the status line carries the
        ' outcome.
        If Confirm_write_setting("Protection Group 2") = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_X20()
                Protection_G2_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes protection group 2 to the relay as two register blocks once the model is confirmed.
    ''' Returns True only when the check and both blocks succeed, and False otherwise with the
    ''' reason on the status line. The function has no As clause, so its result is typed Object.
    ''' </summary>
    Private Function Protection_G2_to_Relay_X10()
        ' ReDim clears outbuff to zero, so an unassigned byte goes out as zero. Each one-byte
        ' setting sits in the low, even-index byte of its register, with the odd-index high byte
        ' left zero, and must fit 0 to 255.
        Dim outbuff(), DataH, DataL As Byte
        Dim TryCount, CheckModelResult As Integer
        Dim blnSuccess As Boolean
        Dim blnWrongModelError As Integer = 0

        Protection_G2_to_Set_X10()

        ' WaitCursor is set before any relay traffic and reset on both the success path and the
        ' WriteEr path.
        Cursor = Cursors.WaitCursor

        'before sending package, stop auto updating
        StopAutoUpdate()

        'write only, confirm model and relay address before write
        blnSuccess = False

        ' Up to 6 attempts. Result 1 goes on to the write. Result 2 stops at once without retrying
        ' and reports the wrong relay. Any other result is retried, and after six of those the
        ' generic write error is shown.
        For TryCount = 0 To 5
            CheckModelResult = check_model_X10()

            If CheckModelResult = 1 Then ' Model OK
                blnSuccess = True
                blnWrongModelError = 0
                Exit For
            ElseIf CheckModelResult = 2 Then 'Wrong model, or wrong address
                blnWrongModelError = 1
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        'perform writing after confirm checking model number
        Show_Status1("Writing to Relay...", 0)

        '========== Write Protection Group 2 - Channel 1 - 7 ===============================

        ' Send "WRITE COMMAND" for Group 2 - Channel 1: 
        ReDim outbuff(22)
        ' Modbus write-multiple-registers frame. Byte 0 is the relay address and byte 1 is
        ' function &H10. Bytes 2-3 give the first register (&H0400), bytes 4-5 the register count
        ' (7), and byte 6 the data byte count (14 = 7 x 2). Data runs from byte 7 to byte 20, two
        ' bytes per register, high byte first.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H4
        outbuff(3) = &H00
        outbuff(4) = &H00
        outbuff(5) = &H7
        outbuff(6) = &HE

        ' Send Group 2 - Channel 1 - Leakage YES/NO
        outbuff(8) = LeakageYesNo_G2_P1

        'nothing for 9th register

        'InTripReset
        outbuff(10) = InTripReset_G2_P1

        'Split sensitivity value into two part.
        Split_Int(Sensitivity_G2_P1, DataH, DataL)

        ' Send Group 2 - Channel 1 - Sensitivity
        outbuff(11) = DataH
        ' Modbus sends a register high byte first, so DataH must precede DataL. A value of 500
        ' (&H01F4) goes out as &H01 then &HF4.
        outbuff(12) = DataL

        'Split delay into two part.
        Split_Int(TimeDelay_G2_P1, DataH, DataL)

        outbuff(13) = DataH
        outbuff(14) = DataL

        outbuff(16) = Alarm_G2_P1
        outbuff(18) = AlarmReset_G2_P1
        outbuff(20) = AlarmThreshold_G2_P1

        ' The two bytes after the data are left zero; in a Modbus RTU frame that is where the CRC
        ' goes. The array holds 23 bytes: 7 header, 14 data, 2 trailing.
        outbuff(21) = 0
        outbuff(22) = 0

        'begin send and receive
        blnSuccess = False
        ' Up to 11 attempts per block; only a return of 1 from SendSerialData counts as success.
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        ' Send "WRITE COMMAND" for Group 2 - Channel 1:
        ReDim outbuff(22)
        ' This block starts at &H0408, eight registers past the first, so register &H0407 is never
        ' written. It carries the _P2 values in the same layout as the first block.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H4
        outbuff(3) = &H8
        outbuff(4) = &H00
        outbuff(5) = &H7
        outbuff(6) = &HE

        ' Send Group 2 - Channel 1 - Leakage YES/NO
        outbuff(8) = LeakageYesNo_G2_P2

        'nothing for 9th register

        'InTripReset
        outbuff(10) = InTripReset_G2_P2

        'Split sensitivity value into two part.
        Split_Int(Sensitivity_G2_P2, DataH, DataL)

        ' Send Group 2 - Channel 1 - Sensitivity
        outbuff(11) = DataH
        outbuff(12) = DataL

        'Split delay into two part.
        Split_Int(TimeDelay_G2_P2, DataH, DataL)

        outbuff(13) = DataH
        outbuff(14) = DataL

        outbuff(16) = Alarm_G2_P2
        outbuff(18) = AlarmReset_G2_P2
        outbuff(20) = AlarmThreshold_G2_P2

        outbuff(21) = 0
        outbuff(22) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        ' The first block was already accepted when this one fails. The relay is then left with
        ' new first-block values and old second-block values.
        If blnSuccess = False Then
            GoTo WriteEr
        End If

        Show_Status1("Write OK", 0)

        Cursor = Cursors.Default

        Return True

WriteEr:
        ' WriteEr is reached from the model check or from any failed block. blnWrongModelError is
        ' 1 only when check_model returned 2, so every send failure shows the generic message.
        If blnWrongModelError = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        ' The cursor must be restored on this path too; any new exit from the function has to do
        ' the same.
        Cursor = Cursors.Default

        Return False
    End Function

    Private Function Protection_G2_to_Relay_X15()
        Dim outbuff(), DataH, DataL As Byte
        Dim TryCount, CheckModelResult As Integer
        Dim blnSuccess As Boolean
        Dim blnWrongModelError As Integer = 0

        Protection_G2_to_Set_X15()

        Cursor = Cursors.WaitCursor

        'before sending package, stop auto updating
        StopAutoUpdate()

        'write only, confirm model and relay address before write
        blnSuccess = False

        For TryCount = 0 To 5
            CheckModelResult = check_model_X15()

            If CheckModelResult = 1 Then ' Model OK
                blnSuccess = True
                blnWrongModelError = 0
                Exit For
            ElseIf CheckModelResult = 2 Then 'Wrong model, or wrong address
                blnWrongModelError = 1
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        'perform writing after confirm checking model number
        Show_Status1("Writing to Relay...", 0)

        '========== Write Protection Group 2 - Channel 1 - 5 ===============================

        ' Send "WRITE COMMAND":
        ReDim outbuff(22)
        ' Same register map and block order as Protection_G2_to_Relay_X10; only the model check
        ' differs.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H4
        outbuff(3) = &H00
        outbuff(4) = &H00
        outbuff(5) = &H7
        outbuff(6) = &HE

        ' Send Group 2 - Channel 1 - Leakage YES/NO
        outbuff(8) = LeakageYesNo_G2_P1

        'nothing for 9th register

        'InTripReset
        outbuff(10) = InTripReset_G2_P1

        'Split sensitivity value into two part.
        Split_Int(Sensitivity_G2_P1, DataH, DataL)

        ' Send Group 2 - Channel 1 - Sensitivity
        outbuff(11) = DataH
        outbuff(12) = DataL

        'Split delay into two part.
        Split_Int(TimeDelay_G2_P1, DataH, DataL)

        outbuff(13) = DataH
        outbuff(14) = DataL

        outbuff(16) = Alarm_G2_P1
        outbuff(18) = AlarmReset_G2_P1
        outbuff(20) = AlarmThreshold_G2_P1

        outbuff(21) = 0
        outbuff(22) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If


        'Send 2nd 16-bit address value:
        ReDim outbuff(22)
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H4
        outbuff(3) = &H8
        outbuff(4) = &H00
        outbuff(5) = &H7
        outbuff(6) = &HE

        ' Send Group 2 - Channel 1 - Leakage YES/NO
        outbuff(8) = LeakageYesNo_G2_P2

        'nothing for 9th register

        'InTripReset
        outbuff(10) = InTripReset_G2_P2

        'Split sensitivity value into two part.
        Split_Int(Sensitivity_G2_P2, DataH, DataL)

        ' Send Group 2 - Channel 1 - Sensitivity
        outbuff(11) = DataH
        outbuff(12) = DataL

        'Split delay into two part.
        Split_Int(TimeDelay_G2_P2, DataH, DataL)

        outbuff(13) = DataH
        outbuff(14) = DataL

        outbuff(16) = Alarm_G2_P2
        outbuff(18) = AlarmReset_G2_P2
        outbuff(20) = AlarmThreshold_G2_P2

        outbuff(21) = 0
        outbuff(22) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        Show_Status1("Write OK", 0)

        Cursor = Cursors.Default

        Return True

WriteEr:
        If blnWrongModelError = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Cursor = Cursors.Default

        Return False
    End Function

    Private Function Protection_G2_to_Relay_X20()
        Dim outbuff(), DataH, DataL As Byte
        Dim TryCount, CheckModelResult As Integer
        Dim blnSuccess As Boolean
        Dim blnWrongModelError As Integer = 0

        Protection_G2_to_Set_X20()

        Cursor = Cursors.WaitCursor

        'before sending package, stop auto updating
        StopAutoUpdate()

        'write only, confirm model and relay address before write
        blnSuccess = False

        For TryCount = 0 To 5
            CheckModelResult = check_model_X20()

            If CheckModelResult = 1 Then ' Model OK
                blnSuccess = True
                blnWrongModelError = 0
                Exit For
            ElseIf CheckModelResult = 2 Then 'Wrong model, or wrong address
                blnWrongModelError = 1
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        'perform writing after confirm checking model number
        Show_Status1("Writing to Relay...", 0)

        '========== Write EF Low ===============================

        ' Send "WRITE COMMAND":
        ReDim outbuff(20)
        ' EF Low block: starts at &H0430 with 6 registers and 12 data bytes (bytes 7-18), in an
        ' array of 21. Register order is yes/no, threshold, delay type, delay, IDMT curve, Tms.
        ' The assignments below are out of that order but land on distinct bytes.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H4
        outbuff(3) = &H30
        outbuff(4) = &H00
        outbuff(5) = &H6
        outbuff(6) = &HC

        ' Send Earth Fault Low Yes/No.
        outbuff(8) = EFLowYesNo_G2

        'Split Earth Fault Low Threshold value into two part.
        Split_Int(EFLowThreshold_G2, DataH, DataL)

        ' Send Earth Fault Low Threshold
        outbuff(9) = DataH
        outbuff(10) = DataL

        ' Send Earth Fault Low Delay Type
        outbuff(12) = EFLowDlyType_G2

        ' Send Earth Fault Low IDMT Curve
        outbuff(16) = EFLowIDMTCurve_G2

        ' Send Earth Fault Low IDMT Tms
        outbuff(18) = EFLowTms_G2

        'Split Earth Fault Low Delay into two part.
        Split_Int(EFLowDly_G2, DataH, DataL)

        ' Send Earth Fault Low Delay
        outbuff(13) = DataH
        outbuff(14) = DataL

        'Send ZEROS for Register 10 & 11
        outbuff(19) = 0
        ' Bytes 19 and 20 follow the 12 data bytes and stay zero, like the trailing pair in the
        ' other frames.
        outbuff(20) = 0


        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        '========== Write EF High ===============================
        ' Send "WRITE COMMAND":
        ReDim outbuff(14)
        ' EF High block: starts at &H0440 with 3 registers and 6 data bytes (yes/no, threshold,
        ' delay), in an array of 15.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H4
        outbuff(3) = &H40
        outbuff(4) = &H00
        outbuff(5) = &H3
        outbuff(6) = &H6

        ' Send Earth Fault High Yes/No
        outbuff(8) = EFHighYesNo_G2

        'Split Earth Fault High Threshold value into two part.
        Split_Int(EFHighThreshold_G2, DataH, DataL)

        ' Send Earth Fault High Threshold
        outbuff(9) = DataH
        outbuff(10) = DataL

        'Split Earth Fault High Delay into two part.
        Split_Int(EFHighDly_G2, DataH, DataL)

        ' Send Earth Fault High Delay
        outbuff(11) = DataH
        outbuff(12) = DataL

        ' Send zeros for Register 7 & 8.
        outbuff(13) = 0
        ' Trailing pair after the 6 data bytes.
        outbuff(14) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        Show_Status1("Write OK", 0)

        Cursor = Cursors.Default

        Return True

WriteEr:
        If blnWrongModelError = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Cursor = Cursors.Default

        Return False
    End Function

    ''' <summary>
    ''' Does nothing while EF Low is unchecked, so the fields keep their last enabled state. Index 1
    ''' enables the IDMT curve and Tms fields and disables the fixed delay. Any other index,
    ''' including -1 with nothing selected, does the reverse.
    ''' </summary>
    Private Sub ShowHideEFLow_G2_X20()
        If ctrEFLowYes_G2_X20.Checked = True Then
            If ctrEFLowDlyType_G2_X20.SelectedIndex = 1 Then
                lbl_IDMTCurve1Grp2_X20.Enabled = True
                ctrEFLowIDMTCurve_G2_X20.Enabled = True
                lbl_ktlo1Grp2_X20.Enabled = True
                ctrEFLowTms_G2_X20.Enabled = True
                lbl_tlo1Grp2_X20.Enabled = False
                ctrEFLowDly_G2_X20.Enabled = False
                lbl_sec1Grp2_X20.Enabled = False
            Else
                lbl_IDMTCurve1Grp2_X20.Enabled = False
                ctrEFLowIDMTCurve_G2_X20.Enabled = False
                lbl_ktlo1Grp2_X20.Enabled = False
                ctrEFLowTms_G2_X20.Enabled = False
                lbl_tlo1Grp2_X20.Enabled = True
                ctrEFLowDly_G2_X20.Enabled = True
                lbl_sec1Grp2_X20.Enabled = True
            End If
        End If
    End Sub

    Private Sub ctrIp1Func_X20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrIp1Func_X20.SelectedIndexChanged
        ' Each handled case first hides every optional input field, then shows its own. The group
        ' box height becomes the last shown control's Y plus 40; case 3 puts EF High at Y 148,
        ' giving 188. Indices not listed leave visibility and height unchanged.
        Select Case ctrIp1Func_X20.SelectedIndex
            Case 0, 2, 5, 6, 7
                ctrIp1_Invisible_all_X20()
                GrpBoxInp1_X20.Height = lblType1Inp1_X20.Location.Y + 40
            Case 1
                ctrIp1_Invisible_all_X20()
                lblAusTimer1Inp1_X20.Visible = True
                ctrIp1AuxTimer_X20.Visible = True
                lbl_Sec1Inp1_X20.Visible = True
                ' Case 1 keeps the designer positions and sizes to the seconds label.
                GrpBoxInp1_X20.Height = lbl_Sec1Inp1_X20.Location.Y + 40
            Case 3
                ctrIp1_Invisible_all_X20()
                ctrIp1BlkEFLow_X20.Visible = True
                ' Cases 3 and 4 both place their controls from Y 120, so positions are set here
                ' and not left to the designer.
                ctrIp1BlkEFLow_X20.Location = New Point(27, 120)
                ctrIp1BlkEFHigh_X20.Visible = True
                ctrIp1BlkEFHigh_X20.Location = New Point(27, 148)
                GrpBoxInp1_X20.Height = ctrIp1BlkEFHigh_X20.Location.Y + 40
            Case 4
                ctrIp1_Invisible_all_X20()
                lblTCSDelay1Inp1_X20.Visible = True
                lblTCSDelay1Inp1_X20.Location = New Point(27, 120)
                ctrIp1TCSDly_X20.Visible = True
                ctrIp1TCSDly_X20.Location = New Point(140, 120)
                lbl_Sec2Inp1_X20.Visible = True
                lbl_Sec2Inp1_X20.Location = New Point(215, 120)
                ' Label at Y 120 gives a height of 160.
                GrpBoxInp1_X20.Height = lbl_Sec2Inp1_X20.Location.Y + 40
        End Select
    End Sub

    ''' <summary>
    ''' Hides every optional input field; each case of the input function handler relies on this
    ''' before showing its own.
    ''' </summary>
    Private Sub ctrIp1_Invisible_all_X20()
        lblAusTimer1Inp1_X20.Visible = False
        ctrIp1AuxTimer_X20.Visible = False
        lbl_Sec1Inp1_X20.Visible = False
        lblTCSDelay1Inp1_X20.Visible = False
        ctrIp1TCSDly_X20.Visible = False
        lbl_Sec2Inp1_X20.Visible = False
        ctrIp1BlkEFLow_X20.Visible = False
        ctrIp1BlkEFHigh_X20.Visible = False
    End Sub

    Private Sub ctrIp1AuxTimer_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp1AuxTimer_X20.ValueChanged
        ' VarStep must see cg before it is overwritten below.
        VarStep(cg, ctrIp1AuxTimer_X20.Value, ctrIp1AuxTimer_X20.Increment)
        ctrIp1AuxTimer_X20.DecimalPlaces = DecimalPoint(ctrIp1AuxTimer_X20.Value)
        cg = ctrIp1AuxTimer_X20.Value
    End Sub

    Private Sub ctrIp1AuxTimer_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp1AuxTimer_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIp1TCSDly_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp1TCSDly_X20.ValueChanged
        ' VarStep must see ch before it is overwritten below.
        VarStep(ch, ctrIp1TCSDly_X20.Value, ctrIp1TCSDly_X20.Increment)
        ctrIp1TCSDly_X20.DecimalPlaces = DecimalPoint(ctrIp1TCSDly_X20.Value)
        ch = ctrIp1TCSDly_X20.Value
    End Sub

    Private Sub ctrIp1TCSDly_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp1TCSDly_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrOp2Func_X20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrOp2Func_X20.SelectedIndexChanged
        ' Each case hides every optional output field first, so switching functions leaves no
        ' stale controls. Unlisted indices change nothing.
        Select Case ctrOp2Func_X20.SelectedIndex
            Case 0
                ctrOp2_Invisible_all_X20()
                ' Cases 0 and 4 both show only the function selector, with height set to its
                ' label's Y plus 40.
                GrpBoxRly2Out_X20.Height = lblFunc1Rly2_X20.Location.Y + 40
            Case 1
                ctrOp2_Invisible_all_X20()
                ' Case 2 resets this text, since case 1 changes it to the alarm wording.
                ctrOp2Aux1_X20.Text = "Aux 1 (Alarm)"
                ctrOp2_Visible_some_X20()
                ctrOp2TCS_X20.Visible = True
                ctrOp2TCS_X20.Location = New Point(22, 177)
                ' TCS placed at Y 177 gives a height of 217.
                GrpBoxRly2Out_X20.Height = ctrOp2TCS_X20.Location.Y + 40
            Case 2
                ctrOp2_Invisible_all_X20()
                ctrOp2Aux1_X20.Text = "Aux 1"
                ctrOp2_Visible_some_X20()
                ctrOp2Control_X20.Visible = True
                GrpBoxRly2Out_X20.Height = ctrOp2Control_X20.Location.Y + 40
            Case 3
                ctrOp2_Invisible_all_X20()
                lblReset1Rly2_X20.Visible = True
                ctrOp2Rst_X20.Visible = True
                lblDelay1Rly2_X20.Visible = True
                ' The delay label, delay box and seconds label are moved into one row at Y
                ' 117-119, with the auxiliary option below at Y 145 (height 185).
                lblDelay1Rly2_X20.Location = New Point(22, 119)
                ctrOp2CBFP_Dly_X20.Visible = True
                ctrOp2CBFP_Dly_X20.Location = New Point(85, 117)
                lbl_Sec1Rly2_X20.Visible = True
                lbl_Sec1Rly2_X20.Location = New Point(153, 119)
                ctrOp2CBFP_InclAux_X20.Visible = True
                ctrOp2CBFP_InclAux_X20.Location = New Point(22, 145)
                GrpBoxRly2Out_X20.Height = ctrOp2CBFP_InclAux_X20.Location.Y + 40
            Case 4
                ctrOp2_Invisible_all_X20()
                GrpBoxRly2Out_X20.Height = lblFunc1Rly2_X20.Location.Y + 40
        End Select
    End Sub

    Private Sub ctrOp2_Visible_some_X20()
        lblReset1Rly2_X20.Visible = True
        ctrOp2Rst_X20.Visible = True
        ctrOp2EFLow_X20.Visible = True
        ctrOp2EFHigh_X20.Visible = True
        ctrOp2Aux1_X20.Visible = True
    End Sub

    ''' <summary>
    ''' Hides every optional output field, including the ones ctrOp2_Visible_some_X20 never shows.
    ''' </summary>
    Private Sub ctrOp2_Invisible_all_X20()
        lblReset1Rly2_X20.Visible = False
        ctrOp2Rst_X20.Visible = False
        ctrOp2EFLow_X20.Visible = False
        ctrOp2EFHigh_X20.Visible = False
        ctrOp2Aux1_X20.Visible = False
        ctrOp2Control_X20.Visible = False
        ctrOp2TCS_X20.Visible = False
        lblDelay1Rly2_X20.Visible = False
        ctrOp2CBFP_Dly_X20.Visible = False
        lbl_Sec1Rly2_X20.Visible = False
        ctrOp2CBFP_InclAux_X20.Visible = False
    End Sub

    Private Sub ctrOp2CBFP_Dly_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrOp2CBFP_Dly_X20.ValueChanged
        ' VarStep must see ci before it is overwritten below.
        VarStep(ci, ctrOp2CBFP_Dly_X20.Value, ctrOp2CBFP_Dly_X20.Increment)
        ctrOp2CBFP_Dly_X20.DecimalPlaces = DecimalPoint(ctrOp2CBFP_Dly_X20.Value)
        ci = ctrOp2CBFP_Dly_X20.Value
    End Sub

    Private Sub ctrOp2CBFP_Dly_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrOp2CBFP_Dly_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub btnWriteOutputSet_X20_Click(sender As Object, e As EventArgs) Handles btnWriteOutputSet_X20.Click
        ' Same sequence as the protection write: confirm, open the port, disable buttons, write,
        ' re-enable.
        If Confirm_write_setting("Output") = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_X20()
                Output_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub

    Private Function Output_to_Relay_X10()
        Dim outbuff(), DataH, DataL As Byte
        Dim TryCount, CheckModelResult As Integer
        Dim blnSuccess As Boolean
        Dim blnWrongModelError As Integer = 0

        Output_to_Set_X10()

        Cursor = Cursors.WaitCursor

        'before sending package, stop auto updating
        StopAutoUpdate()

        'write only, confirm model and relay address before write
        blnSuccess = False

        For TryCount = 0 To 5
            CheckModelResult = check_model_X10()

            If CheckModelResult = 1 Then ' Model OK
                blnSuccess = True
                blnWrongModelError = 0
                Exit For
            ElseIf CheckModelResult = 2 Then 'Wrong model, or wrong address
                blnWrongModelError = 1
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        'perform writing after confirm checking model number
        Show_Status1("Writing to Relay...", 0)

        '========== Write Output Group 1: Function 1 & Trip Ele ===================
        ' Send "WRITE COMMAND":
        ReDim outbuff(12)
        ' Starts at &H0270 with 2 registers and 4 data bytes, in an array of 13. Function 1 goes
        ' to &H0270 and the trip element to &H0271.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H2
        outbuff(3) = &H70
        outbuff(4) = &H00
        outbuff(5) = &H2
        outbuff(6) = &H4

        ' Send Relay Function No. 1 "Tripping", "Aux 1", "Aux 2 (Alarm)"
        outbuff(8) = RelayFunc1

        'nothing for register 9.

        'Relay Trip Logic (Only for CBFP Function - Don't care for these functions)
        outbuff(10) = RelayTripElement1

        ' 2 x zeros go to register no. 12 & 13
        outbuff(11) = 0
        outbuff(12) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        '========== Write Output Group 2: Function 2 & Trip Status & Alarm Status ==
        ' Send "WRITE COMMAND":
        ReDim outbuff(14)
        ' Starts at &H0275 with 3 registers: function 2, trip status, alarm status. Registers
        ' &H0272 to &H0274 are not written by this function.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H2
        outbuff(3) = &H75
        outbuff(4) = &H00
        outbuff(5) = &H3
        outbuff(6) = &H6

        ' Send Relay Function No. 2 "Aux 3"
        outbuff(8) = RelayFunc2

        ' Send Relay Trip Status "ANSI / IEC 51N / 50N"
        outbuff(10) = RelayTripStatus2

        ' Send Relay Alarm Status "Threshold"
        outbuff(12) = RelayAlarmStatus2

        ' 2 x zeros go to register no. 14 & 15
        outbuff(13) = 0
        outbuff(14) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        Show_Status1("Write OK", 0)

        Cursor = Cursors.Default

        Return True

WriteEr:
        If blnWrongModelError = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Cursor = Cursors.Default

        Return False
    End Function

    Private Function Output_to_Relay_X15()
        Dim outbuff(), DataH, DataL As Byte
        Dim TryCount, CheckModelResult As Integer
        Dim blnSuccess As Boolean
        Dim blnWrongModelError As Integer = 0

        Output_to_Set_X15()

        Cursor = Cursors.WaitCursor

        'before sending package, stop auto updating
        StopAutoUpdate()

        'write only, confirm model and relay address before write
        blnSuccess = False

        For TryCount = 0 To 5
            CheckModelResult = check_model_X15()

            If CheckModelResult = 1 Then ' Model OK
                blnSuccess = True
                blnWrongModelError = 0
                Exit For
            ElseIf CheckModelResult = 2 Then 'Wrong model, or wrong address
                blnWrongModelError = 1
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        'perform writing after confirm checking model number
        Show_Status1("Writing to Relay...", 0)

        '========== Write Output (Function 1 & Trip Ele) ===================
        ' Send "WRITE COMMAND":
        ReDim outbuff(12)
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H2
        outbuff(3) = &H70
        outbuff(4) = &H00
        outbuff(5) = &H2
        outbuff(6) = &H4

        ' Send Relay Function No. 1 "Tripping, CBFP, Aux1, Aux2"
        outbuff(8) = RelayFunc1

        'nothing for register 9.

        'Relay Trip Logic (Only for CBFP Function - Don't care for these functions)
        outbuff(10) = RelayTripElement1

        ' 2 x zeros go to register no. 12 & 13
        outbuff(11) = 0
        outbuff(12) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        '========== Write Output_2, Output_3, Output_4 ====================
        ' Send "WRITE COMMAND":
        ReDim outbuff(20)
        ' Starts at &H0275 with 6 registers and 12 data bytes, in an array of 21. The first three
        ' registers match Output_to_Relay_X10. &H0278 and &H0279 are written as zero, and function
        ' 3 goes to &H027A.
        outbuff(0) = RelayAddress
        outbuff(1) = &H10
        outbuff(2) = &H2
        outbuff(3) = &H75
        outbuff(4) = &H00
        outbuff(5) = &H6
        outbuff(6) = &HC

        ' Send Relay Function No. 2 "Aux3"
        outbuff(8) = RelayFunc2

        ' Send Relay Trip Status "ANSI / IEC 51N / 50N"
        outbuff(10) = RelayTripStatus2

        ' Send Relay Alarm Status "Threshold"
        outbuff(12) = RelayAlarmStatus2

        ' 2 x zeros go to register no. 14 & 15
        outbuff(14) = 0
        outbuff(16) = 0

        ' Send Relay Function No. 3 "Aux4"
        outbuff(18) = RelayFunc3

        ' 2 x zeros go to register no. 20 & 21
        outbuff(19) = 0
        ' Trailing pair after data byte 18.
        outbuff(20) = 0

        'begin send and receive
        blnSuccess = False
        For TryCount = 0 To 10
            If SendSerialData(outbuff) = 1 Then
                blnSuccess = True
                Exit For
            End If
        Next

        If blnSuccess = False Then
            GoTo WriteEr
        End If

        Show_Status1("Write OK", 0)

        Cursor = Cursors.Default

        Return True

WriteEr:
        If blnWrongModelError = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Cursor = Cursors.Default

        Return False
    End Function

End Class
