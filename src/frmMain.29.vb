' Event handlers on the main form drive the relay-settings pages for several models. Each function
' combo box hides every optional field of its group, shows and places the ones the chosen function
' uses, and resizes the group box to 40 pixels below the lowest of them. Numeric spinners all
' follow one pattern: KeyPress sets the shared key_pressed flag, and ValueChanged passes the last
' recorded value, the new value and the increment to VarStep (CTStep for the CT primary), then
' updates the decimals and records the value for the next event. Write buttons confirm, open the
' serial port and call a routine that copies form values into shared globals, then checks the
' relay model up to six times. That routine then builds byte frames headed by RelayAddress, sends
' each frame up to eleven times, and reports through Show_Status1. A separate button broadcasts
' the PC clock to address 0.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Here the hide call sits inside each case rather than before the Select, so an index outside
    ''' 0 to 8 leaves the current layout and height untouched.
    ''' </summary>
    Private Sub ctrIp2Func_X30_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrIp2Func_X30.SelectedIndexChanged
        Select Case ctrIp2Func_X30.SelectedIndex
            ' These functions need no extra field, so the box shrinks to 40 pixels below the type
            ' label.
            Case 0, 3, 6, 7, 8
                'None/DirectV0/DirectV1/Directx/DeltaV
                ctrIp2_invisible_all_X30()
                GrpBoxInp2_X30.Height = lblType1Inp2_X30.Location.Y + 40

            ' The aux timer row keeps its designer positions, and the height is taken from its
            ' seconds label.
            Case 1, 2
                'VDelay,VT
                ctrIp2_invisible_all_X30()
                lblAuxTimer1Inp2_X30.Visible = True
                ctrIp2AuxTimer_X30.Visible = True
                lbl_Sec1_1Inp2_X30.Visible = True

                GrpBoxInp2_X30.Height = lbl_Sec1_1Inp2_X30.Location.Y + 40

            Case 4
                'BLK  
                ctrIp2_invisible_all_X30()
                ' The two blocking checkboxes sit 28 pixels apart at Y 120 and 148, so the box
                ' height becomes 148 + 40 = 188.
                ctrIp2BlkEFLow_X30.Visible = True
                ctrIp2BlkEFLow_X30.Location = New Point(27, 120)
                ctrIp2BlkEFHigh_X30.Visible = True
                ctrIp2BlkEFHigh_X30.Location = New Point(27, 148)
                GrpBoxInp2_X30.Height = ctrIp2BlkEFHigh_X30.Location.Y + 40

            Case 5
                'TCS 
                ctrIp2_invisible_all_X30()
                ' The TCS row is placed at Y 120, with the label at X 27, the spinner at X 140 and
                ' the seconds label at X 215.
                lblTCSDelay1Inp2_X30.Visible = True
                lblTCSDelay1Inp2_X30.Location = New Point(27, 120)
                ctrIp2TCSDly_X30.Visible = True
                ctrIp2TCSDly_X30.Location = New Point(140, 120)
                lbl_Sec1_2Inp2_X30.Visible = False
                lbl_Sec1_2Inp2_X30.Location = New Point(215, 120)

                ' The seconds label's Location is assigned just above, so this reads Y 120 and
                ' gives a height of 160 rather than one based on the designer position.
                GrpBoxInp2_X30.Height = lbl_Sec1_2Inp2_X30.Location.Y + 40

        End Select

    End Sub
    ''' <summary>
    ''' Every case of the input 2 handler calls this first, so fields shown for an earlier choice do
    ''' not stay on screen. A new optional field must be added here as well.
    ''' </summary>
    Private Sub ctrIp2_invisible_all_X30()
        lblAuxTimer1Inp2_X30.Visible = False
        ctrIp2AuxTimer_X30.Visible = False
        lbl_Sec1_1Inp2_X30.Visible = False
        lblTCSDelay1Inp2_X30.Visible = False
        ctrIp2TCSDly_X30.Visible = False
        lbl_Sec1_2Inp2_X30.Visible = False
        ctrIp2BlkEFLow_X30.Visible = False
        ctrIp2BlkEFHigh_X30.Visible = False
    End Sub
    ''' <summary>
    ''' Only raises the shared key_pressed flag. Nothing in this file reads or clears it.
    ''' </summary>
    Private Sub ctrIp2AuxTimer_X30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp2AuxTimer_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The previous value is copied into a local before VarStep runs. Whatever VarStep does to its
    ''' first argument stays in that local, and the field is set only on the last line.
    ''' </summary>
    Private Sub ctrIp2AuxTimer_X30_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp2AuxTimer_X30.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrIp2AuxTimer_X30
        VarStep(temp_val, ctrIp2AuxTimer_X30.Value, ctrIp2AuxTimer_X30.Increment)

        ' DecimalPlaces is recomputed from the new value through DecimalPoint after VarStep has
        ' run, so the shown decimals follow the value the control now holds.
        ctrIp2AuxTimer_X30.DecimalPlaces = DecimalPoint(CSng(ctrIp2AuxTimer_X30.Value))
        ' The value is recorded only after VarStep and the decimals update, so the next event
        ' hands VarStep this value as the previous one.
        last_val_ctrIp2AuxTimer_X30 = CSng(ctrIp2AuxTimer_X30.Value)
    End Sub

    ''' <summary>
    ''' Same flag-only handler as for the aux timer spinner.
    ''' </summary>
    Private Sub ctrIp2TCSDly_X30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp2TCSDly_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same step, decimals and record sequence as the aux timer, keyed on
    ''' last_val_ctrIp2TCSDly_X30.
    ''' </summary>
    Private Sub ctrIp2TCSDly_X30_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp2TCSDly_X30.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrIp2TCSDly_X30
        VarStep(temp_val, ctrIp2TCSDly_X30.Value, ctrIp2TCSDly_X30.Increment)

        ctrIp2TCSDly_X30.DecimalPlaces = DecimalPoint(CSng(ctrIp2TCSDly_X30.Value))
        last_val_ctrIp2TCSDly_X30 = CSng(ctrIp2TCSDly_X30.Value)
    End Sub

    ''' <summary>
    ''' The port is opened only after the user confirms with OK. The X30 buttons are disabled for
    ''' the length of the write and re-enabled whatever its result. The routine's return value is
    ''' ignored, because it reports its own outcome on the status line.
    ''' </summary>
    Private Sub btnWriteInputSet_X30_Click(sender As Object, e As EventArgs) Handles btnWriteInputSet_X30.Click
        If Confirm_write_setting("Input") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_X30()
                Input_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the X30 input write, using the MK2200L button set and write routine.
    ''' </summary>
    Private Sub btnWriteInputSet_MK2200L_Click(sender As Object, e As EventArgs) Handles btnWriteInputSet_MK2200L.Click
        If Confirm_write_setting("Input") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_MK2200L()
                Input_to_Relay_MK2200L()
                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The MK2200L keeps its inputs in the same registers as the X30, so the X30 frame is sent,
    ''' filled from the MK2200L page and after the MK2200L model check.
    ''' </summary>
    Private Function Input_to_Relay_MK2200L()
        Return Input_to_Relay_X30(True)
    End Function

    Private Sub ctrIp1Func_MK2200L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrIp1Func_MK2200L.SelectedIndexChanged
        ' As the X30 handler: each case hides every optional field, then shows its own from Y 120,
        ' and the box ends 40 below the lowest one.
        ctrIp1_Invisible_all_MK2200L()
        ' The hide call comes before the Select, so even an index matching no case clears the
        ' optional fields. In that case the box height is simply left as it was.
        Select Case ctrIp1Func_MK2200L.SelectedIndex
            ' Index 3 is Reset on this page, so unlike the X30 page it is not in the no-field
            ' list.
            Case 0, 6, 7, 8
                GrpBoxInput1.Height = lblTypeInp1.Location.Y + 40
            Case 1, 2 'Aux 1, Aux 2
                lblAuxTimer1Inp.Visible = True
                ctrIp1AuxTimer_MK2200L.Visible = True
                lbl_sec1_1Inpt1.Visible = True
                GrpBoxInput1.Height = lbl_sec1_1Inpt1.Location.Y + 40
            ' The two reset checkboxes are 19 pixels apart at Y 120 and 139, which gives a box
            ' height of 179.
            Case 3 'Reset
                ctrIp1RstTrip_MK2200L.Visible = True
                ctrIp1RstTrip_MK2200L.Location = New Point(30, 120)
                ctrIp1RstThml_MK2200L.Visible = True
                ctrIp1RstThml_MK2200L.Location = New Point(30, 139)
                GrpBoxInput1.Height = ctrIp1RstThml_MK2200L.Location.Y + 40
            Case 4 'Blocking
                ' Each checkbox goes 19 pixels below the previous one, in array order: 120, 139,
                ' 158, 177, 196, 215. The thermal box is last at 215, so the height becomes 255,
                ' and reordering the array changes which box sets it.
                Dim y As Integer = 120
                For Each c As CheckBox In New CheckBox() {ctrIp1BlkILow_MK2200L, ctrIp1BlkIHigh_MK2200L, ctrIp1BlkIxHigh_MK2200L, ctrIp1BlkEFLow_MK2200L, ctrIp1BlkEFHigh_MK2200L, ctrIp1BlkThml_MK2200L}
                    c.Visible = True
                    c.Location = New Point(30, y)
                    y += 19
                Next
                GrpBoxInput1.Height = ctrIp1BlkThml_MK2200L.Location.Y + 40
            ' The spinner is placed at Y 117, three pixels above its labels at Y 120, and the
            ' height is taken from the seconds label: 120 + 40 = 160.
            Case 5 'TCS
                lblTCSDelay1Inp.Visible = True
                lblTCSDelay1Inp.Location = New Point(27, 120)
                ctrIp1TCSDly_MK2200L.Visible = True
                ctrIp1TCSDly_MK2200L.Location = New Point(111, 117)
                lbl_sec1_2Inp1.Visible = True
                lbl_sec1_2Inp1.Location = New Point(193, 120)
                GrpBoxInput1.Height = lbl_sec1_2Inp1.Location.Y + 40
        End Select
    End Sub

    ''' <summary>
    ''' Hides all 14 optional input 1 controls of the MK2200L page. A control missing from this
    ''' array would stay visible after the function changes.
    ''' </summary>
    Private Sub ctrIp1_Invisible_all_MK2200L()
        For Each c As Control In New Control() {lblAuxTimer1Inp, ctrIp1AuxTimer_MK2200L, lbl_sec1_1Inpt1, lblTCSDelay1Inp, ctrIp1TCSDly_MK2200L, lbl_sec1_2Inp1, ctrIp1RstTrip_MK2200L, ctrIp1RstThml_MK2200L, _
                ctrIp1BlkILow_MK2200L, ctrIp1BlkIHigh_MK2200L, ctrIp1BlkIxHigh_MK2200L, ctrIp1BlkEFLow_MK2200L, ctrIp1BlkEFHigh_MK2200L, ctrIp1BlkThml_MK2200L}
            c.Visible = False
        Next
    End Sub

    Private Sub ctrIp1AuxTimer_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp1AuxTimer_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The pre_Ip1AuxTimer field itself is passed, not a copy. Any change VarStep makes to its
    ''' first argument lands in the field and is then overwritten on the last line. DecimalPoint
    ''' receives the Decimal value without a CSng conversion.
    ''' </summary>
    Private Sub ctrIp1AuxTimer_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp1AuxTimer_MK2200L.ValueChanged
        VarStep(pre_Ip1AuxTimer, ctrIp1AuxTimer_MK2200L.Value, ctrIp1AuxTimer_MK2200L.Increment)
        ctrIp1AuxTimer_MK2200L.DecimalPlaces = DecimalPoint(ctrIp1AuxTimer_MK2200L.Value)
        pre_Ip1AuxTimer = ctrIp1AuxTimer_MK2200L.Value
    End Sub

    Private Sub ctrIp1TCSDly_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp1TCSDly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same pattern as the input 1 aux timer, keyed on pre_Ip1TCSDly.
    ''' </summary>
    Private Sub ctrIp1TCSDly_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp1TCSDly_MK2200L.ValueChanged
        VarStep(pre_Ip1TCSDly, ctrIp1TCSDly_MK2200L.Value, ctrIp1TCSDly_MK2200L.Increment)
        ctrIp1TCSDly_MK2200L.DecimalPlaces = DecimalPoint(ctrIp1TCSDly_MK2200L.Value)
        pre_Ip1TCSDly = ctrIp1TCSDly_MK2200L.Value
    End Sub

    Private Sub ctrIp2Func_MK2200L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrIp2Func_MK2200L.SelectedIndexChanged
        ' As the X30 handler: each case hides every optional field, then shows its own from Y 120,
        ' and the box ends 40 below the lowest one.
        ctrIp2_Invisible_all_MK2200L()
        ' Mirrors the input 1 handler with the input 2 controls and GrpBoxInput2, including the
        ' 19-pixel checkbox spacing and the Y 117 spinner offset.
        Select Case ctrIp2Func_MK2200L.SelectedIndex
            Case 0, 6, 7, 8
                GrpBoxInput2.Height = lblTypeInp2.Location.Y + 40
            Case 1, 2 'Aux 1, Aux 2
                lblAuxTimer2Inp_MK2200L.Visible = True
                ctrIp2AuxTimer_MK2200L.Visible = True
                lbl_sec1_1Inpt2_MK2200L.Visible = True
                GrpBoxInput2.Height = lbl_sec1_1Inpt2_MK2200L.Location.Y + 40
            Case 3 'Reset
                ctrIp2RstTrip_MK2200L.Visible = True
                ctrIp2RstTrip_MK2200L.Location = New Point(30, 120)
                ctrIp2RstThml_MK2200L.Visible = True
                ctrIp2RstThml_MK2200L.Location = New Point(30, 139)
                GrpBoxInput2.Height = ctrIp2RstThml_MK2200L.Location.Y + 40
            Case 4 'Blocking
                ' Six blocking checkboxes are placed from Y 120 in steps of 19, ending at 215, so
                ' the height is 255.
                Dim y As Integer = 120
                For Each c As CheckBox In New CheckBox() {ctrIp2BlkILow_MK2200L, ctrIp2BlkIHigh_MK2200L, ctrIp2BlkIxHigh_MK2200L, ctrIp2BlkEFLow_MK2200L, ctrIp2BlkEFHigh_MK2200L, ctrIp2BlkThml_MK2200L}
                    c.Visible = True
                    c.Location = New Point(30, y)
                    y += 19
                Next
                GrpBoxInput2.Height = ctrIp2BlkThml_MK2200L.Location.Y + 40
            Case 5 'TCS
                lblTCSDelay2Inp_MK2200L.Visible = True
                lblTCSDelay2Inp_MK2200L.Location = New Point(27, 120)
                ctrIp2TCSDly_MK2200L.Visible = True
                ctrIp2TCSDly_MK2200L.Location = New Point(111, 117)
                lbl_sec1_2Inpt2_MK2200L.Visible = True
                lbl_sec1_2Inpt2_MK2200L.Location = New Point(193, 120)
                GrpBoxInput2.Height = lbl_sec1_2Inpt2_MK2200L.Location.Y + 40
        End Select
    End Sub

    ''' <summary>
    ''' Hides the 14 optional input 2 controls of the MK2200L page; it is called before every case
    ''' of the input 2 handler.
    ''' </summary>
    Private Sub ctrIp2_Invisible_all_MK2200L()
        For Each c As Control In New Control() {lblAuxTimer2Inp_MK2200L, ctrIp2AuxTimer_MK2200L, lbl_sec1_1Inpt2_MK2200L, lblTCSDelay2Inp_MK2200L, ctrIp2TCSDly_MK2200L, lbl_sec1_2Inpt2_MK2200L, ctrIp2RstTrip_MK2200L, ctrIp2RstThml_MK2200L, _
                ctrIp2BlkILow_MK2200L, ctrIp2BlkIHigh_MK2200L, ctrIp2BlkIxHigh_MK2200L, ctrIp2BlkEFLow_MK2200L, ctrIp2BlkEFHigh_MK2200L, ctrIp2BlkThml_MK2200L}
            c.Visible = False
        Next
    End Sub

    Private Sub ctrIp2AuxTimer_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp2AuxTimer_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same pattern as the input 1 aux timer, using pre_Ip2AuxTimer.
    ''' </summary>
    Private Sub ctrIp2AuxTimer_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp2AuxTimer_MK2200L.ValueChanged
        VarStep(pre_Ip2AuxTimer, ctrIp2AuxTimer_MK2200L.Value, ctrIp2AuxTimer_MK2200L.Increment)
        ctrIp2AuxTimer_MK2200L.DecimalPlaces = DecimalPoint(ctrIp2AuxTimer_MK2200L.Value)
        pre_Ip2AuxTimer = ctrIp2AuxTimer_MK2200L.Value
    End Sub

    Private Sub ctrIp2TCSDly_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIp2TCSDly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same pattern again, using pre_Ip2TCSDly.
    ''' </summary>
    Private Sub ctrIp2TCSDly_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrIp2TCSDly_MK2200L.ValueChanged
        VarStep(pre_Ip2TCSDly, ctrIp2TCSDly_MK2200L.Value, ctrIp2TCSDly_MK2200L.Increment)
        ctrIp2TCSDly_MK2200L.DecimalPlaces = DecimalPoint(ctrIp2TCSDly_MK2200L.Value)
        pre_Ip2TCSDly = ctrIp2TCSDly_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Returns True only after the relay model is confirmed and the frame is acknowledged, meaning
    ''' SendSerialData returned 1. Otherwise it shows an error and returns False. With no declared
    ''' return type, the result comes back as Object.
    ''' </summary>
    Private Function Input_to_Relay_X30(Optional ByVal MK2200L As Boolean = False)
        Dim i As Integer
        Dim temp_bytes() As Byte
        Dim HiByte As Byte
        Dim LoByte As Byte
        Dim ModelID As Integer
        Dim msg_box_on As Integer

        ' msg_box_on only chooses which error text is shown at the end. It becomes 1 solely when
        ' the model check returns 2.
        msg_box_on = 0

        ' Input_to_Set_X30 (or _MK2200L) runs first so the globals packed below hold the form's current values.
        If MK2200L Then Input_to_Set_MK2200L() Else Input_to_Set_X30()
        ' The wait cursor and StopAutoUpdate come before any serial traffic. Both the success and
        ' the error path set the cursor back to Default.
        Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim found_match As Boolean = False
        ' The model is checked up to six times. A result of 1 is a match and ends the loop. A
        ' result of 2 flags a wrong relay and stops without further tries. Any other result tries
        ' again, and six such results end with Write Error.
        For i = 0 To 5
            ' The MK2200L flag decides which model check is asked, while the frame built below is
            ' the same for both models.
            ModelID = If(MK2200L, check_model_1_Iraq_Dorlaria(), check_model_X30())
            If ModelID = 1 Then
                found_match = True
                msg_box_on = 0
                Exit For
            ElseIf ModelID = 2 Then
                msg_box_on = 1
                Exit For
            End If
        Next

        ' The empty branch sends no frame when there is no match; control falls through to the
        ' error report.
        If found_match = False Then
        Else
            Show_Status1("Writing to Relay...", 0)
            ' New Byte(28) gives 29 zeroed bytes, 0 to 28. Byte 0 is the relay address, and bytes
            ' 1 to 6 are fixed values copied as they stand. Bytes 7, 9, 11, 17, 19 and 21 are
            ' never assigned, so they stay zero and each one-byte setting is preceded by a zero.
            temp_bytes = New Byte(28) {}
            temp_bytes(0) = RelayAddress
            temp_bytes(1) = &H10
            temp_bytes(2) = &H2
            temp_bytes(3) = &H40
            temp_bytes(4) = &H0
            temp_bytes(5) = &HA
            temp_bytes(6) = &H14

            'Input 1
            temp_bytes(8) = Ip1Func
            temp_bytes(10) = Ip1Rst
            temp_bytes(12) = Ip1Blk
            'Auxiliary timer
            Split_Int(Ip1AuxTimer, HiByte, LoByte)
            temp_bytes(13) = HiByte
            temp_bytes(14) = LoByte
            Split_Int(Ip1TCSDly, HiByte, LoByte)
            temp_bytes(15) = HiByte
            temp_bytes(16) = LoByte

            'Input 2
            temp_bytes(18) = Ip2Func
            temp_bytes(20) = Ip2Rst
            temp_bytes(22) = Ip2Blk
            'Auxiliary timer
            Split_Int(Ip2AuxTimer, HiByte, LoByte)
            temp_bytes(23) = HiByte
            temp_bytes(24) = LoByte
            Split_Int(Ip2TCSDly, HiByte, LoByte)
            temp_bytes(25) = HiByte
            temp_bytes(26) = LoByte
            ' The final two bytes are left zero here, and the whole 29-byte array is passed to
            ' SendSerialData.
            temp_bytes(27) = 0
            temp_bytes(28) = 0

            ' found_match is reused for the send result. Up to eleven attempts are made, and the
            ' first return of 1 ends the loop.
            found_match = False
            For i = 0 To 10
                If SendSerialData(temp_bytes) = 1 Then
                    found_match = True
                    Exit For
                End If
            Next
            ' Success returns here, before the error reporting below.
            If found_match = True Then
                Show_Status1("Write OK", 0)
                Cursor = Cursors.Default
                Return True
            End If
        End If
        ' A failed model match and failed sends both end in Write Error; only a model check result
        ' of 2 gives the wrong-relay text.
        If msg_box_on = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default
        Return False
    End Function
    ''' <summary>
    ''' Output 2 handler: as on the input pages, each case hides every optional field before showing
    ''' its own, so an index with no case leaves the layout unchanged.
    ''' </summary>
    Private Sub ctrOp2Func_X30_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrOp2Func_X30.SelectedIndexChanged

        Select Case ctrOp2Func_X30.SelectedIndex
            Case 0
                '================Output 2 ====================

                ctrOp2_Invisible_all_X30()

                GrpBoxRly2Out_X30.Height = lblFunRly2Out_X30.Location.Y + 40
            Case 1
                'Relay Group 1

                ctrOp2_Invisible_all_X30()
                ctrOp2ILow_X30.Visible = True
                ctrOp2IHigh_X30.Visible = True
                ctrOp2IxHigh_X30.Visible = True
                ' The Aux 1 and thermal captions are rewritten on every switch: Relay Group 1
                ' appends (Alarm), and Relay Group 2 sets the plain text.
                ctrOp2Aux1_X30.Text = "Aux 1 (Alarm)"
                ctrOp2Thml_X30.Text = "Thermal OL (Alarm)"
                ctrOp2_Visible_some_X30()
                ctrOp2TCS_X30.Visible = True
                ' TCS and demand sit 20 pixels apart at Y 251 and 271, so the box height becomes
                ' 311.
                ctrOp2TCS_X30.Location = New Point(19, 251)
                ctrOp2Dmd_X30.Visible = True
                ctrOp2Dmd_X30.Location = New Point(19, 271)

                GrpBoxRly2Out_X30.Height = ctrOp2Dmd_X30.Location.Y + 40

            Case 2
                'Relay Group 2

                ctrOp2_Invisible_all_X30()
                ctrOp2ILow_X30.Visible = True
                ctrOp2IHigh_X30.Visible = True
                ctrOp2IxHigh_X30.Visible = True
                ctrOp2Aux1_X30.Text = "Aux 1"
                ctrOp2Thml_X30.Text = "Thermal OL"
                ctrOp2_Visible_some_X30()
                ' The control checkbox keeps its designer position, and the height is taken from
                ' it.
                ctrOp2Control_X30.Visible = True

                GrpBoxRly2Out_X30.Height = ctrOp2Control_X30.Location.Y + 40
            Case 3
                'CBFP 
                ctrOp2_Invisible_all_X30()
                lblResetRly2Out_X30.Visible = True
                ctrOp2Rst_X30.Visible = True
                lblDelayRly2Out_X30.Visible = True

                ctrOp2CBFP_Dly_X30.Visible = True
                ' For CBFP the delay spinner goes to X 90 and the seconds label to X 158 on row Y
                ' 119, with the include-aux checkbox at Y 150. The height becomes 190.
                ctrOp2CBFP_Dly_X30.Location = New Point(90, 119)

                lblSecRly2Out_X30.Visible = True
                lblSecRly2Out_X30.Location = New Point(158, 119)
                ctrOp2CBFP_InclAux_X30.Visible = True
                ctrOp2CBFP_InclAux_X30.Location = New Point(16, 150)

                GrpBoxRly2Out_X30.Height = ctrOp2CBFP_InclAux_X30.Location.Y + 40
            ' OFF uses the same empty layout as index 0.
            Case 4
                'OFF 
                ctrOp2_Invisible_all_X30()

                GrpBoxRly2Out_X30.Height = lblFunRly2Out_X30.Location.Y + 40
        End Select

    End Sub

    ''' <summary>
    ''' Shows the fields shared by both relay groups. The caller shows the three phase-current
    ''' checkboxes itself and sets the captions beforehand.
    ''' </summary>
    Private Sub ctrOp2_Visible_some_X30()
        lblResetRly2Out_X30.Visible = True
        ctrOp2Rst_X30.Visible = True
        ctrOp2EFLow_X30.Visible = True
        ctrOp2EFHigh_X30.Visible = True
        ctrOp2Aux1_X30.Visible = True
        ctrOp2Thml_X30.Visible = True
    End Sub
    ''' <summary>
    ''' Hides all 17 optional output 2 controls. Every output 2 case calls it first.
    ''' </summary>
    Private Sub ctrOp2_Invisible_all_X30()
        ctrOp2ILow_X30.Visible = False
        ctrOp2IHigh_X30.Visible = False
        ctrOp2IxHigh_X30.Visible = False
        lblResetRly2Out_X30.Visible = False
        ctrOp2Rst_X30.Visible = False
        ctrOp2EFLow_X30.Visible = False
        ctrOp2EFHigh_X30.Visible = False
        ctrOp2Aux1_X30.Visible = False
        ctrOp2Thml_X30.Visible = False
        ctrOp2Aux2_X30.Visible = False
        ctrOp2Control_X30.Visible = False
        ctrOp2TCS_X30.Visible = False
        lblDelayRly2Out_X30.Visible = False
        ctrOp2CBFP_Dly_X30.Visible = False
        lblSecRly2Out_X30.Visible = False
        ctrOp2CBFP_InclAux_X30.Visible = False
        ctrOp2Dmd_X30.Visible = False
    End Sub
    Private Sub ctrOp2CBFP_Dly_X30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrOp2CBFP_Dly_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same step, decimals and record sequence as the other X30 spinners, keyed on
    ''' last_val_ctrOp2CBFP_Dly_X30.
    ''' </summary>
    Private Sub ctrOp2CBFP_Dly_X30_ValueChanged(sender As Object, e As EventArgs) Handles ctrOp2CBFP_Dly_X30.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrOp2CBFP_Dly_X30
        VarStep(temp_val, ctrOp2CBFP_Dly_X30.Value, ctrOp2CBFP_Dly_X30.Increment)

        ctrOp2CBFP_Dly_X30.DecimalPlaces = DecimalPoint(CSng(ctrOp2CBFP_Dly_X30.Value))
        last_val_ctrOp2CBFP_Dly_X30 = CSng(ctrOp2CBFP_Dly_X30.Value)
    End Sub

    ''' <summary>
    ''' Output 3 has no case 4, so index 4 or above leaves the layout as it was. Its groups show no
    ''' phase-current, thermal or demand boxes.
    ''' </summary>
    Private Sub ctrOp3Func_X30_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrOp3Func_X30.SelectedIndexChanged

        Select Case ctrOp3Func_X30.SelectedIndex
            Case 0
                '================Output 3 ====================

                ctrOp3_Invisible_all_X30()

                GrpBoxRly3Out_X30.Height = lblFunRly3Out_X30.Location.Y + 40
            Case 1
                'Relay Group 1

                ctrOp3_Invisible_all_X30()
                ctrOp3Aux1_X30.Text = "Aux 1 (Alarm)"
                ctrOp3Aux2_X30.Text = "Aux 2 (Alarm)"
                ctrOp3_Visible_some_X30()
                ctrOp3TCS_X30.Visible = True
                ' In Relay Group 1, TCS sits at Y 195, so the box height is 235.
                ctrOp3TCS_X30.Location = New Point(22, 195)

                GrpBoxRly3Out_X30.Height = ctrOp3TCS_X30.Location.Y + 40

            Case 2
                'Relay Group 2

                ctrOp3_Invisible_all_X30()
                ctrOp3Aux1_X30.Text = "Aux 1"
                ctrOp3Aux2_X30.Text = "Aux 2"
                ctrOp3_Visible_some_X30()
                ctrOp3Control_X30.Visible = True

                GrpBoxRly3Out_X30.Height = ctrOp3Control_X30.Location.Y + 40
            Case 3
                'CBFP 
                ctrOp3_Invisible_all_X30()
                lblResetRly3Out_X30.Visible = True
                ctrOp3Rst_X30.Visible = True
                lblDelayRly3Out_X30.Visible = True
                ' The delay label is moved to X 16 on row Y 119, next to the spinner at X 90,
                ' which gives a CBFP height of 150 + 40 = 190.
                lblDelayRly3Out_X30.Location = New Point(16, 119)
                ctrOp3CBFP_Dly_X30.Visible = True
                ctrOp3CBFP_Dly_X30.Location = New Point(90, 119)

                lblSecRly3Out_X30.Visible = True
                lblSecRly3Out_X30.Location = New Point(158, 119)
                ctrOp3CBFP_InclAux_X30.Visible = True
                ctrOp3CBFP_InclAux_X30.Location = New Point(16, 150)

                GrpBoxRly3Out_X30.Height = ctrOp3CBFP_InclAux_X30.Location.Y + 40
        End Select

    End Sub

    ''' <summary>
    ''' Shows the Output 3 fields common to both relay groups; the captions are set by the caller
    ''' first.
    ''' </summary>
    Private Sub ctrOp3_Visible_some_X30()
        lblResetRly3Out_X30.Visible = True
        ctrOp3Rst_X30.Visible = True
        ctrOp3EFLow_X30.Visible = True
        ctrOp3EFHigh_X30.Visible = True
        ctrOp3Aux1_X30.Visible = True
        ctrOp3Aux2_X30.Visible = True
    End Sub
    ''' <summary>
    ''' Hides the 12 optional output 3 controls before each case shows its own.
    ''' </summary>
    Private Sub ctrOp3_Invisible_all_X30()
        lblResetRly3Out_X30.Visible = False
        ctrOp3Rst_X30.Visible = False
        ctrOp3EFLow_X30.Visible = False
        ctrOp3EFHigh_X30.Visible = False
        ctrOp3Aux1_X30.Visible = False
        ctrOp3Aux2_X30.Visible = False
        ctrOp3Control_X30.Visible = False
        ctrOp3TCS_X30.Visible = False
        lblDelayRly3Out_X30.Visible = False
        ctrOp3CBFP_Dly_X30.Visible = False
        lblSecRly3Out_X30.Visible = False
        ctrOp3CBFP_InclAux_X30.Visible = False
    End Sub
    Private Sub ctrOp3CBFP_Dly_X30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrOp3CBFP_Dly_X30.KeyPress
        key_pressed = 1
    End Sub


    ''' <summary>
    ''' Same spinner pattern, keyed on last_val_ctrOp3CBFP_Dly_X30.
    ''' </summary>
    Private Sub ctrOp3CBFP_Dly_X30_ValueChanged(sender As Object, e As EventArgs) Handles ctrOp3CBFP_Dly_X30.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrOp3CBFP_Dly_X30
        VarStep(temp_val, ctrOp3CBFP_Dly_X30.Value, ctrOp3CBFP_Dly_X30.Increment)

        ctrOp3CBFP_Dly_X30.DecimalPlaces = DecimalPoint(CSng(ctrOp3CBFP_Dly_X30.Value))
        last_val_ctrOp3CBFP_Dly_X30 = CSng(ctrOp3CBFP_Dly_X30.Value)
    End Sub

    ''' <summary>
    ''' Output 4 follows the Output 3 layout exactly, including the TCS position at Y 195 and the
    ''' CBFP positions, and it also has no case beyond 3.
    ''' </summary>
    Private Sub ctrOp4Func_X30_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrOp4Func_X30.SelectedIndexChanged

        Select Case ctrOp4Func_X30.SelectedIndex
            Case 0
                '================Output 4 ====================

                ctrOp4_Invisible_all_X30()

                GrpBoxRly4Out_X30.Height = lblFunRly4Out_X30.Location.Y + 40
            Case 1
                'Relay Group 1

                ctrOp4_Invisible_all_X30()
                ctrOp4Aux1_X30.Text = "Aux 1 (Alarm)"
                ctrOp4Aux2_X30.Text = "Aux 2 (Alarm)"
                ctrOp4_Visible_some_X30()
                ctrOp4TCS_X30.Visible = True
                ctrOp4TCS_X30.Location = New Point(22, 195)

                GrpBoxRly4Out_X30.Height = ctrOp4TCS_X30.Location.Y + 40

            Case 2
                'Relay Group 2

                ctrOp4_Invisible_all_X30()
                ctrOp4Aux1_X30.Text = "Aux 1"
                ctrOp4Aux2_X30.Text = "Aux 2"
                ctrOp4_Visible_some_X30()

                ctrOp4Control_X30.Visible = True

                GrpBoxRly4Out_X30.Height = ctrOp4Control_X30.Location.Y + 40
            Case 3
                'CBFP 
                ctrOp4_Invisible_all_X30()
                lblResetRly4Out_X30.Visible = True
                ctrOp4Rst_X30.Visible = True
                lblDelayRly4Out_X30.Visible = True
                lblDelayRly4Out_X30.Location = New Point(16, 119)
                ctrOp4CBFP_Dly_X30.Visible = True
                ctrOp4CBFP_Dly_X30.Location = New Point(90, 119)

                lblSecRly4Out_X30.Visible = True
                lblSecRly4Out_X30.Location = New Point(158, 119)
                ctrOp4CBFP_InclAux_X30.Visible = True
                ctrOp4CBFP_InclAux_X30.Location = New Point(16, 150)

                GrpBoxRly4Out_X30.Height = ctrOp4CBFP_InclAux_X30.Location.Y + 40
        End Select

    End Sub
    ''' <summary>
    ''' Hides the 12 optional output 4 controls.
    ''' </summary>
    Private Sub ctrOp4_Invisible_all_X30()
        lblResetRly4Out_X30.Visible = False
        ctrOp4Rst_X30.Visible = False
        ctrOp4EFLow_X30.Visible = False
        ctrOp4EFHigh_X30.Visible = False
        ctrOp4Aux1_X30.Visible = False
        ctrOp4Aux2_X30.Visible = False
        ctrOp4Control_X30.Visible = False
        ctrOp4TCS_X30.Visible = False
        lblDelayRly4Out_X30.Visible = False
        ctrOp4CBFP_Dly_X30.Visible = False
        lblSecRly4Out_X30.Visible = False
        ctrOp4CBFP_InclAux_X30.Visible = False


    End Sub
    ''' <summary>
    ''' Shows the Output 4 fields common to both relay groups.
    ''' </summary>
    Private Sub ctrOp4_Visible_some_X30()

        lblResetRly4Out_X30.Visible = True
        ctrOp4Rst_X30.Visible = True
        ctrOp4EFLow_X30.Visible = True
        ctrOp4EFHigh_X30.Visible = True
        ctrOp4Aux1_X30.Visible = True
        ctrOp4Aux2_X30.Visible = True
    End Sub
    Private Sub ctrOp4CBFP_Dly_X30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrOp4CBFP_Dly_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same spinner pattern, keyed on last_val_ctrOp4CBFP_Dly_X30.
    ''' </summary>
    Private Sub ctrOp4CBFP_Dly_X30_ValueChanged(sender As Object, e As EventArgs) Handles ctrOp4CBFP_Dly_X30.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrOp4CBFP_Dly_X30
        VarStep(temp_val, ctrOp4CBFP_Dly_X30.Value, ctrOp4CBFP_Dly_X30.Increment)

        ctrOp4CBFP_Dly_X30.DecimalPlaces = DecimalPoint(CSng(ctrOp4CBFP_Dly_X30.Value))
        last_val_ctrOp4CBFP_Dly_X30 = CSng(ctrOp4CBFP_Dly_X30.Value)
    End Sub

    ''' <summary>
    ''' The CT primary uses CTStep and StepRound instead of VarStep and DecimalPoint, and it sets no
    ''' decimal places. Its last value is stored with CInt, which rounds the Decimal to an Integer.
    ''' </summary>
    Private Sub ctrECTPri_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrECTPri_X20.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrECTPri_X20
        CTStep(temp_val, ctrECTPri_X20.Value, ctrECTPri_X20.Increment)

        StepRound(ctrECTPri_X20.Value)

        last_val_ctrECTPri_X20 = CInt(ctrECTPri_X20.Value)
    End Sub
    Private Sub ctrECTPri_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrECTPri_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrSynTime_X20_MouseHover(sender As Object, e As EventArgs) Handles ctrSynTime_X20.MouseHover
        ' The tooltip text is set again on each hover, and Chr(13) breaks it into two lines.
        ToolTip1.SetToolTip(ctrSynTime_X20, "Click to enable PC date and time to be written to relay when" & Chr(13) & "Write Configuration Settings or Write All Settings is clicked")
    End Sub

    Private Sub ctrSynTime_X20_CheckedChanged(sender As Object, e As EventArgs) Handles ctrSynTime_X20.CheckedChanged
        ' SynTime mirrors the checkbox as 1 or 0 and is set before Write_Window_settings is
        ' called, so that call sees the new value.
        If ctrSynTime_X20.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        Write_Window_settings()
    End Sub


    Private Sub btnSynAllRelay_X20_MouseHover(sender As Object, e As EventArgs) Handles btnSynAllRelay_X20.MouseHover
        ToolTip1.SetToolTip(btnSynAllRelay_X20, "Click to broadcast (write address 0) PC date and time to all relays")
    End Sub

    ''' <summary>
    ''' Sends the PC date and time to relay address 0 instead of RelayAddress. There is no model
    ''' check first, and the frame is sent through SendSerialData2.
    ''' </summary>
    Private Sub btnSynAllRelay_X20_Click(sender As Object, e As EventArgs) Handles btnSynAllRelay_X20.Click
        Dim i As Integer
        Dim temp_bytes() As Byte
        Dim HiByte As Byte
        Dim LoByte As Byte
        Dim sent_ok As Boolean
        Dim Msec As Integer
        Dim msg_box_on As Integer
        msg_box_on = 0

        ' On a port failure it leaves before the cursor is changed, so there is nothing to
        ' restore.
        If OpenSerialPort() = False Then
            Show_Status1("Write Error", 1)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        StopAutoUpdate()

        ' The frame is rebuilt and sent six times, each with a fresh Now. sent_ok is reset at the
        ' top of each pass, and the first failed send ends the loop with it False.
        For i = 0 To 5
            temp_bytes = New Byte(16) {}
            temp_bytes(0) = 0
            temp_bytes(1) = &H10
            temp_bytes(2) = &H2
            temp_bytes(3) = &H6
            temp_bytes(4) = &H0
            temp_bytes(5) = &H4
            temp_bytes(6) = &H8

            Dim sync_time As DateTime = Now
            ' The year is sent as an offset from 2000, so 2024 becomes 24. Years before 2000 send
            ' the fixed value &HA instead of a negative number.
            If sync_time.Year < 2000 Then temp_bytes(8) = &HA Else temp_bytes(8) = sync_time.Year - 2000
            temp_bytes(9) = sync_time.Month
            temp_bytes(10) = sync_time.Day
            temp_bytes(11) = sync_time.Hour
            temp_bytes(12) = sync_time.Minute
            ' Seconds and milliseconds are packed into one count, for example 37 s 250 ms gives
            ' 37250. The largest value is 59999, which fits in two bytes.
            Msec = sync_time.Second * 1000 + sync_time.Millisecond
            Split_Int(Msec, HiByte, LoByte)
            temp_bytes(13) = HiByte
            temp_bytes(14) = LoByte
            temp_bytes(15) = 0
            temp_bytes(16) = 0
            sent_ok = True
            If SendSerialData2(temp_bytes) <> 1 Then
                sent_ok = False
                Exit For
            End If
        Next
        Cursor = Cursors.Default
        ' The status line reflects only the final outcome of the six sends.
        If sent_ok Then
            Show_Status1("Synchronize date && time command sent", 0)
        Else
            Show_Status1("Write Error", 1)
        End If

    End Sub

    Private Sub ctrDateFormat_X20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrDateFormat_X20.SelectedIndexChanged
        ' The chosen format index is stored in the shared DateFormat before the read-back date and
        ' time are redrawn. The X10 configuration frame packs the same global.
        DateFormat = ctrDateFormat_X20.SelectedIndex
        show_date_time(ctrReadDate_X20, ctrReadTime_X20)
    End Sub


    Private Sub ctrTimeFormat_X20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrTimeFormat_X20.SelectedIndexChanged
        ' Same as the date format, for TimeFormat.
        TimeFormat = ctrTimeFormat_X20.SelectedIndex
        show_date_time(ctrReadDate_X20, ctrReadTime_X20)
    End Sub
    Private Sub ctrChangeGrp_X20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrChangeGrp_X20.SelectedIndexChanged
        ' Only the Menu item enables the setting group combo and Label11. Any other item disables
        ' both.
        If ctrChangeGrp_X20.SelectedItem = "Menu" Then
            ctrSettingGrp_X20.Enabled = True
            Label11.Enabled = True
        Else
            ctrSettingGrp_X20.Enabled = False
            Label11.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same spinner pattern, keyed on last_val_ctrCLPUDelay_X20.
    ''' </summary>
    Private Sub ctrCLPUDelay_X20_ValueChanged(sender As Object, e As EventArgs) Handles ctrCLPUDelay_X20.ValueChanged
        Dim temp_val As Single
        temp_val = last_val_ctrCLPUDelay_X20
        VarStep(temp_val, ctrCLPUDelay_X20.Value, ctrCLPUDelay_X20.Increment)

        ctrCLPUDelay_X20.DecimalPlaces = DecimalPoint(CSng(ctrCLPUDelay_X20.Value))
        last_val_ctrCLPUDelay_X20 = CSng(ctrCLPUDelay_X20.Value)
    End Sub
    Private Sub ctrCLPUDelay_X20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrCLPUDelay_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same confirm, open, disable, write and enable flow as the input writes, with the X20 buttons
    ''' and configuration routine.
    ''' </summary>
    Private Sub btnWriteConfSet_X20_Click(sender As Object, e As EventArgs) Handles btnWriteConfSet_X20.Click
        If Confirm_write_setting("Configuration") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_X20()
                Configuration_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the configuration in up to three frames, each sent up to eleven times. The first
    ''' holds Freq and Current, the second the display and group settings, and the third the clock
    ''' if sync is checked. It returns True only after every frame is acknowledged.
    ''' </summary>
    Private Function Configuration_to_Relay_X10()
        Dim i As Integer
        Dim temp_bytes() As Byte
        Dim HiByte As Byte
        Dim LoByte As Byte
        Dim msg_box_on As Integer

        msg_box_on = 0

        ' Copies the form's values into the globals packed below.
        Configuration_to_Set_X10()
        Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim found_match As Boolean = False
        ' Same model check as the input write: up to six tries, where 1 is a match and 2 stops
        ' with the wrong-relay message.
        For i = 0 To 5
            Dim ModelID = check_model_X10()
            If ModelID = 1 Then
                found_match = True
                msg_box_on = 0
                Exit For
            ElseIf ModelID = 2 Then
                msg_box_on = 1
                Exit For
            End If
        Next

        If found_match = False Then
        Else
            Show_Status1("Writing to Relay...", 0)
            ' The first frame has 13 bytes, with Freq at byte 8 and Current at byte 10; bytes 7
            ' and 9 stay zero.
            temp_bytes = New Byte(12) {}
            temp_bytes(0) = RelayAddress
            temp_bytes(1) = &H10
            temp_bytes(2) = &H2
            temp_bytes(3) = &H4
            temp_bytes(4) = &H0
            temp_bytes(5) = &H2
            temp_bytes(6) = &H4

            temp_bytes(8) = Freq
            temp_bytes(10) = Current
            temp_bytes(11) = &H0
            temp_bytes(12) = &H0

            found_match = False
            For i = 0 To 10
                If SendSerialData(temp_bytes) = 1 Then
                    found_match = True
                    Exit For
                End If
            Next
            ' On failure it jumps straight to the error report. msg_box_on is still 0 there, so
            ' Write Error is shown, and frames already acknowledged are not undone.
            If found_match = False Then GoTo error_fin

            ' The second frame has 21 bytes. DateFormat and TimeFormat sit in adjacent bytes 7 and
            ' 8, while the other settings take even offsets 10 to 18.
            temp_bytes = New Byte(20) {}
            temp_bytes(0) = RelayAddress
            temp_bytes(1) = &H10
            temp_bytes(2) = &H2
            temp_bytes(3) = &HA
            temp_bytes(4) = &H0
            temp_bytes(5) = &H6
            temp_bytes(6) = &HC

            temp_bytes(7) = DateFormat
            temp_bytes(8) = TimeFormat
            temp_bytes(10) = ChangeGrp
            temp_bytes(12) = SettingGrp
            temp_bytes(14) = LCDOnTime
            temp_bytes(16) = LCDBrightness
            temp_bytes(18) = RstScroll
            temp_bytes(19) = &H0
            temp_bytes(20) = &H0

            found_match = False
            For i = 0 To 10
                If SendSerialData(temp_bytes) = 1 Then
                    found_match = True
                    Exit For
                End If
            Next
            If found_match = False Then GoTo error_fin

            ' The checkbox itself is read here rather than a SynTime global. The clock frame has
            ' the same layout as the broadcast one, but it goes to RelayAddress through
            ' SendSerialData.
            If ctrSynTime_X10.Checked Then
                temp_bytes = New Byte(16) {}
                temp_bytes(0) = RelayAddress
                temp_bytes(1) = &H10
                temp_bytes(2) = &H2
                temp_bytes(3) = &H6
                temp_bytes(4) = &H0
                temp_bytes(5) = &H4
                temp_bytes(6) = &H8
                Dim sync_time As DateTime = Now
                If sync_time.Year < 2000 Then temp_bytes(8) = &HA Else temp_bytes(8) = sync_time.Year - 2000
                temp_bytes(9) = sync_time.Month
                temp_bytes(10) = sync_time.Day
                temp_bytes(11) = sync_time.Hour
                temp_bytes(12) = sync_time.Minute
                Dim Msec = sync_time.Second * 1000 + sync_time.Millisecond
                Split_Int(Msec, HiByte, LoByte)
                temp_bytes(13) = HiByte
                temp_bytes(14) = LoByte
                temp_bytes(15) = 0
                temp_bytes(16) = 0
                found_match = False
                For i = 0 To 10
                    If SendSerialData(temp_bytes) = 1 Then
                        found_match = True
                        Exit For
                    End If
                Next
                If found_match = False Then GoTo error_fin

            End If

            ' Reached only after every required frame has been acknowledged.
            Show_Status1("Write OK", 0)
            Cursor = Cursors.Default
            Return True
        End If
' Reached both by GoTo after a failed send and by fall-through when the model check found no
' match.
error_fin:
        If msg_box_on = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default
        Return False

    End Function

End Class
