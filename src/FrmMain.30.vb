Imports System.IO.Ports

Partial Public Class FrmMain


#Region "Configuration Setting"


#Region "Read/Write Relay"
    ''------------------------------------------------------------------------------------------
    '' Purpose: Write Configuration Setting to Relay
    Private Function Configuration_to_Relay_X15()
        Dim highnibble, lownibble As Byte
        Dim packet_loop As Integer
        Dim value_packet() As Byte
        Dim check As Boolean
        Dim check_value As Integer
        Dim count As Integer = 0

        ' Runs before the model check, so it happens even when the write is then refused.
        Configuration_to_Set_X15()

        '' show hour class
        Cursor = Cursors.WaitCursor

        '' Temporary stop Auto update
        StopAutoUpdate()

        '' Check the correct target relay before writing
        check = False
        ' At most six model checks. Result 1 is a match. Result 2 means a different relay
        ' answered; it stops at once without retrying and sets count so the error names the wrong
        ' relay. Any other result is tried again. If no check ever matches, it ends as a plain
        ' write error.
        For packet_loop = 0 To 5
            check_value = check_model_X15()

            If check_value = 1 Then
                check = True
                count = 0
                Exit For

                '' Wrong target-relay
            ElseIf check_value = 2 Then
                count = 1
                Exit For
            End If
        Next
        ' No register is written unless the model check returned a match.
        If check = False Then GoTo out_error


        '' Write to Relay
        Show_Status1("Writing to Relay...", 0)

        '========================System Configuration===================
        '' Construct Header
        ReDim value_packet(12)
        value_packet(0) = RelayAddress
        ' Modbus function 16 writes a run of holding registers. Bytes 2-3 are the start register,
        ' high byte then low (2, 4 gives 2*256+4 = 516). Bytes 4-5 are the register count (2).
        ' Byte 6 is the byte count, which must be twice the register count (4).
        value_packet(1) = 16
        value_packet(2) = 2
        value_packet(3) = 4
        value_packet(4) = 0
        value_packet(5) = 2
        value_packet(6) = 4
        '' Write to Relay Data Buffer
        value_packet(8) = Freq
        ' Each register is two bytes, high byte first. A one-byte setting goes in the low byte (8,
        ' 10). ReDim leaves the high bytes (7, 9) zero.
        value_packet(10) = Current
        ' The array upper bound is 6 + byte count + 2: seven header bytes, then the data, then two
        ' CRC bytes. ReDim(12) gives 13 bytes for 4 data bytes.
        value_packet(11) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(12) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        '' Write to Relay
        check = False
        ' The counter runs 0 to 10, so there is one try plus ten retries, 11 sends at most. The
        ' first send that returns 1 ends the loop.
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================

        '' Write to Relay
        '========================Protection Group Set===================
        '' Construct Header
        ReDim value_packet(20)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 2
        ' Start register 2*256+10 = 522, six registers, byte count 12, so the array runs to index
        ' 20.
        value_packet(3) = 10
        value_packet(4) = 0
        value_packet(5) = 6
        value_packet(6) = 12
        '' Write to Relay Data Buffer
        value_packet(7) = DateFormat
        ' Byte 7 is the high byte of the first register, so DateFormat and TimeFormat share one
        ' register. Every later setting takes the low byte of its own register.
        value_packet(8) = TimeFormat
        value_packet(10) = ChangeGrp
        value_packet(12) = SettingGrp
        value_packet(14) = LCDOnTime
        value_packet(16) = LCDBrightness
        value_packet(18) = RstScroll
        value_packet(19) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(20) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        ' If this block fails, the blocks already sent stay applied on the relay. Nothing is
        ' rolled back, so a failed run can leave the relay partly updated.
        If check = False Then GoTo out_error
        '=========================================================================================

        '' Write to Relay
        '========================EDM==================================
        '' Construct Header
        ReDim value_packet(12)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 2
        ' Start register 2*256+23 = 535, two registers: EDM, then its monitor rate.
        value_packet(3) = 23
        value_packet(4) = 0
        value_packet(5) = 2
        value_packet(6) = 4
        '' Write to Relay Data Buffer
        value_packet(8) = EDM
        value_packet(10) = EDM_MonitorRate
        value_packet(11) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(12) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================

        '' Write to Relay
        '========================Synchronize Time==================================
        If ctrSynTime_X15.Checked Then
            '' Construct Header
            ReDim value_packet(16)
            value_packet(0) = RelayAddress
            value_packet(1) = 16
            value_packet(2) = 2
            ' Start register 2*256+6 = 518, four registers. The first holds the year in its low
            ' byte, with byte 7 left zero. Then come month/day and hour/minute, then the 16-bit
            ' time within the minute.
            value_packet(3) = 6
            value_packet(4) = 0
            value_packet(5) = 4
            value_packet(6) = 8

            '' Separate to year, month, day, hour, minute, second and millisecond from system date and time
            Dim sync_time As DateTime = Now
            If sync_time.Year < 2000 Then
                ' A clock before 2000 would make the year negative, which a Byte cannot hold; the
                ' assignment would raise an overflow. A fixed 10 is sent instead.
                value_packet(8) = 10
            Else
                ' Year as an offset from 2000, e.g. 2024 gives 24.
                value_packet(8) = (sync_time.Year - 2000)
            End If
            value_packet(9) = sync_time.Month
            value_packet(10) = sync_time.Day
            value_packet(11) = sync_time.Hour
            value_packet(12) = sync_time.Minute
            ' Seconds and milliseconds go as one count from 0 to 59999, which fits 16 bits. For
            ' example, 12.345 s gives 12345. The high byte goes into 13 and the low byte into 14.
            Split_Int(((sync_time.Second * 1000) + sync_time.Millisecond), highnibble, lownibble) '' to split into 2 byte (for absolute 16 bytes system)
            value_packet(13) = highnibble
            value_packet(14) = lownibble
            value_packet(15) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
            value_packet(16) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
            '' Write to Relay
            check = False
            For packet_loop = 0 To 10 '' 10 retries
                If (SendSerialData(value_packet) = 1) Then
                    check = True
                    Exit For
                End If
            Next
            If check = False Then GoTo out_error
        End If
        '=========================================================================================

        '' Write to Relay Complete
        Show_Status1("Write OK", 0)
        ' Both exits, success and failure, restore the default cursor.
        Cursor = Cursors.Default
        Configuration_to_Relay_X15 = True
        Exit Function

out_error:

        ' count is 1 only after a wrong-model reply. Send failures and a model check that never
        ' got a match both report Write Error.
        If count = 1 Then
            '' Wrong Target Relay
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            '' Time Out
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default

        Configuration_to_Relay_X15 = False
    End Function
    Private Function Configuration_to_Relay_X20()
        Dim highnibble, lownibble As Byte
        Dim packet_loop As Integer
        Dim value_packet() As Byte
        Dim check As Boolean
        Dim check_value As Integer
        Dim count As Integer = 0

        Configuration_to_Set_X20()

        '' show hour class
        Cursor = Cursors.WaitCursor

        '' Temporary stop Auto update
        StopAutoUpdate()

        '' Check the correct target relay before writing
        check = False
        For packet_loop = 0 To 5
            check_value = check_model_X20()

            If check_value = 1 Then
                check = True
                count = 0
                Exit For

                '' Wrong target-relay
            ElseIf check_value = 2 Then
                count = 1
                Exit For
            End If
        Next
        If check = False Then GoTo out_error


        '' Write to Relay
        Show_Status1("Writing to Relay...", 0)

        '========================System Configuration===================
        '' Construct Header
        ReDim value_packet(20)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 2
        ' Start register 2*256+0 = 512, six registers. Bytes 9-10 and 13-14 are never set, so the
        ' second and fourth registers are written as zero.
        value_packet(3) = 0
        value_packet(4) = 0
        value_packet(5) = 6
        value_packet(6) = 12
        '' Write to Relay Data Buffer
        Split_Int(LCTPri, highnibble, lownibble)
        ' LCTPri and ECTPri each fill a whole register, high byte first.
        value_packet(7) = highnibble
        value_packet(8) = lownibble
        Split_Int(ECTPri, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble
        value_packet(16) = Freq
        value_packet(18) = TimeWindow
        value_packet(19) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(20) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================


        '' Write to Relay
        '========================Protection Group Set===================
        '' Construct Header
        ReDim value_packet(20)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 2
        value_packet(3) = 10
        value_packet(4) = 0
        value_packet(5) = 6
        value_packet(6) = 12
        '' Write to Relay Data Buffer
        value_packet(7) = DateFormat
        value_packet(8) = TimeFormat
        value_packet(10) = ChangeGrp
        value_packet(12) = SettingGrp
        value_packet(14) = LCDOnTime
        value_packet(16) = LCDBrightness
        value_packet(18) = RstScroll
        value_packet(19) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(20) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================


        '' Write to Relay
        '======================Cold Load Pickup Setting================================
        '' Construct Header
        ReDim value_packet(14)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 2
        ' Start register 2*256+48 = 560, three 16-bit registers: level, delay, element, each high
        ' byte first.
        value_packet(3) = 48
        value_packet(4) = 0
        value_packet(5) = 3
        value_packet(6) = 6
        '' Write to Relay Data Buffer
        Split_Int(CLPULevel, highnibble, lownibble)
        value_packet(7) = highnibble
        value_packet(8) = lownibble
        Split_Int(CLPUDelay, highnibble, lownibble)
        value_packet(9) = highnibble
        value_packet(10) = lownibble
        Split_Int(CLPUElement, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble
        value_packet(13) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(14) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================


        '' Write to Relay
        '========================Synchronize Time==================================
        If ctrSynTime_X20.Checked Then
            '' Construct Header
            ReDim value_packet(16)
            value_packet(0) = RelayAddress
            value_packet(1) = 16
            value_packet(2) = 2
            value_packet(3) = 6
            value_packet(4) = 0
            value_packet(5) = 4
            value_packet(6) = 8

            '' Separate to year, month, day, hour, minute, second and millisecond from system date and time
            Dim sync_time As DateTime = Now
            If sync_time.Year < 2000 Then
                value_packet(8) = 10
            Else
                value_packet(8) = (sync_time.Year - 2000)
            End If
            value_packet(9) = sync_time.Month
            value_packet(10) = sync_time.Day
            value_packet(11) = sync_time.Hour
            value_packet(12) = sync_time.Minute
            Split_Int(((sync_time.Second * 1000) + sync_time.Millisecond), highnibble, lownibble) '' to split into 2 byte (for absolute 16 bytes system)
            value_packet(13) = highnibble
            value_packet(14) = lownibble
            value_packet(15) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
            value_packet(16) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
            '' Write to Relay
            check = False
            For packet_loop = 0 To 10 '' 10 retries
                If (SendSerialData(value_packet) = 1) Then
                    check = True
                    Exit For
                End If
            Next
            If check = False Then GoTo out_error
        End If
        '=========================================================================================

        '' Write to Relay Complete
        Show_Status1("Write OK", 0)
        Cursor = Cursors.Default
        Configuration_to_Relay_X20 = True
        Exit Function

out_error:

        If count = 1 Then
            '' Wrong Target Relay
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            '' Time Out
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default

        Configuration_to_Relay_X20 = False
    End Function

    Private Sub Disble_buttons_X10()
        btnWriteConfSet_X10.Enabled = False
        btnWriteInputSet_X10.Enabled = False
        btnWriteOutputSet_X10.Enabled = False
        btnWriteProGrp1Set_X10.Enabled = False
        btnWriteProGrp2Set_X10.Enabled = False
        ' btnWriteAllSet is shared by all models, so disabling any model's buttons also blocks it.
        btnWriteAllSet.Enabled = False
    End Sub
    Private Sub Disble_buttons_X15()
        btnWriteConfSet_X15.Enabled = False
        btnWriteInputSet_X15.Enabled = False
        btnWriteOutputSet_X15.Enabled = False
        btnWriteProGrp1Set_X15.Enabled = False
        btnWriteProGrp2Set_X15.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub
    Private Sub Disble_buttons_X20()
        btnWriteConfSet_X20.Enabled = False
        btnWriteInputSet_X20.Enabled = False
        btnWriteOutputSet_X20.Enabled = False
        btnWriteProGrp1Set_X20.Enabled = False
        btnWriteProGrp2Set_X20.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub
    Private Sub Enable_buttons_X10()
        ' The buttons come back only at access level 0; at any other level they stay disabled
        ' after a write. This also enables btnReadFrmRelay, which the disable routines never
        ' touch.
        If access_level = 0 Then
            btnWriteConfSet_X10.Enabled = True
            btnWriteInputSet_X10.Enabled = True
            btnWriteOutputSet_X10.Enabled = True
            btnWriteProGrp1Set_X10.Enabled = True
            btnWriteProGrp2Set_X10.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub
    Private Sub Enable_buttons_X15()
        If access_level = 0 Then
            btnWriteConfSet_X15.Enabled = True
            btnWriteInputSet_X15.Enabled = True
            btnWriteOutputSet_X15.Enabled = True
            btnWriteProGrp1Set_X15.Enabled = True
            btnWriteProGrp2Set_X15.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub
    Private Sub Enable_buttons_X20()
        If access_level = 0 Then
            btnWriteConfSet_X20.Enabled = True
            btnWriteInputSet_X20.Enabled = True
            btnWriteOutputSet_X20.Enabled = True
            btnWriteProGrp1Set_X20.Enabled = True
            btnWriteProGrp2Set_X20.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub

    Private Sub ctrEFLowThreshold_G1_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G1_X20.ValueChanged
        ' VarStep gets the stored value from before this change. The stored field is overwritten
        ' only afterwards, so keep this order.
        VarStep(ef_low_thres_adj_X20_G1, ctrEFLowThreshold_G1_X20.Value, ctrEFLowThreshold_G1_X20.Increment)
        ' Decimal places follow the current value, so the shown precision can change as the value
        ' moves.
        ctrEFLowThreshold_G1_X20.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G1_X20.Value)
        ef_low_thres_adj_X20_G1 = ctrEFLowThreshold_G1_X20.Value
    End Sub

    Private Sub ctrEFLowThreshold_G1_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDlyType_G1_X20_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G1_X20.SelectedIndexChanged
        ShowHideEFLow_G1_X20()
    End Sub

    Private Sub ShowHideEFLow_G1_X20()
        ' When EF Low is off, this leaves every field as it is.
        If ctrEFLowYes_G1_X20.Checked = True Then
            ' Index 1 is IDMT: the curve and TMS are enabled and the definite delay is disabled.
            ' Any other index is treated as definite time.
            If ctrEFLowDlyType_G1_X20.SelectedIndex = 1 Then
                '' IDMT selected
                lbl_IDMTCurve1Grp1_X20.Enabled = True
                ctrEFLowIDMTCurve_G1_X20.Enabled = True
                lbl_ktlo1Grp1_X20.Enabled = True
                ctrEFLowTMS_G1_X20.Enabled = True

                lbl_tlo1Grp1_X20.Enabled = False
                ctrEFLowDly_G1_X20.Enabled = False
                lbl_sec1Grp1_X20.Enabled = False
            Else
                '' Definite selection
                lbl_IDMTCurve1Grp1_X20.Enabled = False
                ctrEFLowIDMTCurve_G1_X20.Enabled = False
                lbl_ktlo1Grp1_X20.Enabled = False
                ctrEFLowTMS_G1_X20.Enabled = False

                lbl_tlo1Grp1_X20.Enabled = True
                ctrEFLowDly_G1_X20.Enabled = True
                lbl_sec1Grp1_X20.Enabled = True
            End If
        End If
    End Sub

    Private Sub ctrEFLowTMS_G1_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowTMS_G1_X20.ValueChanged
        VarStep(ef_low_tms_adj_X20_G1, ctrEFLowTMS_G1_X20.Value, ctrEFLowTMS_G1_X20.Increment)
        ctrEFLowTMS_G1_X20.DecimalPlaces = DecimalPoint(ctrEFLowTMS_G1_X20.Value)
        ef_low_tms_adj_X20_G1 = ctrEFLowTMS_G1_X20.Value
    End Sub

    Private Sub ctrEFLowTMS_G1_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTMS_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G1_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G1_X20.ValueChanged
        VarStep(ef_low_dly_adj_X20_G1, ctrEFLowDly_G1_X20.Value, ctrEFLowDly_G1_X20.Increment)
        ctrEFLowDly_G1_X20.DecimalPlaces = DecimalPoint(ctrEFLowDly_G1_X20.Value)
        ef_low_dly_adj_X20_G1 = ctrEFLowDly_G1_X20.Value
    End Sub

    Private Sub ctrEFLowDly_G1_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighYes_G1_X20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G1_X20.CheckedChanged
        If ctrEFHighYes_G1_X20.Checked = True Then
            lblThreshold2Grp1_X20.Enabled = True
            ctrEFHighThreshold_G1_X20.Enabled = True
            lbl_xln2Grp1_X20.Enabled = True
            lbl_tlo2Grp1_X20.Enabled = True
            ctrEFHighDly_G1_X20.Enabled = True
            lbl_sec2Grp1_X20.Enabled = True
        Else
            lblThreshold2Grp1_X20.Enabled = False
            ctrEFHighThreshold_G1_X20.Enabled = False
            lbl_xln2Grp1_X20.Enabled = False
            lbl_tlo2Grp1_X20.Enabled = False
            ctrEFHighDly_G1_X20.Enabled = False
            lbl_sec2Grp1_X20.Enabled = False
        End If
    End Sub

    Private Sub ctrEFHighThreshold_G1_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G1_X20.ValueChanged
        VarStep(ef_high_thres_adj_X20_G1, ctrEFHighThreshold_G1_X20.Value, ctrEFHighThreshold_G1_X20.Increment)
        ctrEFHighThreshold_G1_X20.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G1_X20.Value)
        ef_high_thres_adj_X20_G1 = ctrEFHighThreshold_G1_X20.Value
    End Sub

    Private Sub ctrEFHighThreshold_G1_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighDly_G1_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G1_X20.ValueChanged
        VarStep(ef_high_dly_adj_X20_G1, ctrEFHighDly_G1_X20.Value, ctrEFHighDly_G1_X20.Increment)
        ctrEFHighDly_G1_X20.DecimalPlaces = DecimalPoint(ctrEFHighDly_G1_X20.Value)
        ef_high_dly_adj_X20_G1 = ctrEFHighDly_G1_X20.Value
    End Sub

    Private Sub ctrEFHighDly_G1_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub btnWriteProGrp1Set_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_X20.Click
        ' Nothing is sent unless the user confirms and the serial port opens.
        If (Confirm_write_setting("Protection Group 1") = MsgBoxResult.Ok) Then
            If (OpenSerialPort()) Then
                '' Temporary disable write buttons
                Disble_buttons_X20()

                ' The result is ignored, so the buttons are re-enabled after a failed write too.
                Protection_G1_to_Relay_X20()

                '' Enable back write buttons
                Enable_buttons_X20()
            End If
        End If
    End Sub

    ''------------------------------------------------------------------------------------------
    '' Purpose: Write Protection Group 1 to Relay
    Private Function Protection_G1_to_Relay_X10()
        Dim packet_loop As Integer
        Dim value_packet() As Byte
        Dim check As Boolean
        Dim check_value As Integer
        Dim count As Integer = 0
        Dim highnibble, lownibble As Byte

        Protection_G1_to_Set_X10()

        '' show hour class
        Cursor = Cursors.WaitCursor

        '' Temporary stop Auto update
        StopAutoUpdate()

        '' Check the correct target relay before writing
        check = False
        For packet_loop = 0 To 5
            check_value = check_model_X10()

            If check_value = 1 Then
                check = True
                count = 0
                Exit For

                '' Wrong target-relay
            ElseIf check_value = 2 Then
                count = 1
                Exit For
            End If
        Next
        If check = False Then GoTo out_error


        '' Write to Relay
        Show_Status1("Writing to Relay...", 0)


        '=======================Protection G1 set 1================================
        '' Write to Relay
        '' Construct Header
        ReDim value_packet(22)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        ' Start register 3*256+0 = 768, seven registers, byte count 14. ReDim(22) gives 7 + 14 + 2
        ' bytes.
        value_packet(2) = 3
        value_packet(3) = 0
        value_packet(4) = 0
        value_packet(5) = 7
        value_packet(6) = 14
        '' Write to Relay Data Buffer
        value_packet(8) = LeakageYesNo_G1_P1
        value_packet(10) = InTripReset_G1_P1
        ' Sensitivity and TimeDelay are full 16-bit registers in bytes 11-12 and 13-14. The other
        ' settings are single bytes in the low byte of their register.
        Split_Int(Sensitivity_G1_P1, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble
        Split_Int(TimeDelay_G1_P1, highnibble, lownibble)
        value_packet(13) = highnibble
        value_packet(14) = lownibble
        value_packet(16) = Alarm_G1_P1
        value_packet(18) = AlarmReset_G1_P1
        value_packet(20) = AlarmThreshold_G1_P1
        value_packet(21) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(22) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine

        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '==========================================================================================

        '' Write to Relay
        '=======================Protection G1 set 2================================
        '' Write to Relay
        '' Construct Header
        ReDim value_packet(22)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 3
        ' Set 2 starts at 3*256+8 = 776. Set 1 covers only seven registers (768-774), so register
        ' 775 is not written by either block.
        value_packet(3) = 8
        value_packet(4) = 0
        value_packet(5) = 7
        value_packet(6) = 14
        '' Write to Relay Data Buffer
        value_packet(8) = LeakageYesNo_G1_P2
        value_packet(10) = InTripReset_G1_P2
        Split_Int(Sensitivity_G1_P2, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble
        Split_Int(TimeDelay_G1_P2, highnibble, lownibble)
        value_packet(13) = highnibble
        value_packet(14) = lownibble
        value_packet(16) = Alarm_G1_P2
        value_packet(18) = AlarmReset_G1_P2
        value_packet(20) = AlarmThreshold_G1_P2
        value_packet(21) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(22) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine

        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '==========================================================================================

        '' Write to Relay Complete
        Show_Status1("Write OK", 0)
        Cursor = Cursors.Default
        Protection_G1_to_Relay_X10 = True
        Exit Function

out_error:

        If count = 1 Then
            '' Wrong Target Relay
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            '' Time Out
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default

        Protection_G1_to_Relay_X10 = False
    End Function

    ''------------------------------------------------------------------------------------------
    '' Purpose: Write Protection Group 1 to Relay
    Private Function Protection_G1_to_Relay_X15()
        Dim packet_loop As Integer
        Dim value_packet() As Byte
        Dim check As Boolean
        Dim check_value As Integer
        Dim count As Integer = 0
        Dim highnibble, lownibble As Byte

        ' Same register layout and addresses as the X10 version; only the model check differs.
        Protection_G1_to_Set_X15()

        '' show hour class
        Cursor = Cursors.WaitCursor

        '' Temporary stop Auto update
        StopAutoUpdate()

        '' Check the correct target relay before writing
        check = False
        For packet_loop = 0 To 5
            check_value = check_model_X15()

            If check_value = 1 Then
                check = True
                count = 0
                Exit For

                '' Wrong target-relay
            ElseIf check_value = 2 Then
                count = 1
                Exit For
            End If
        Next
        If check = False Then GoTo out_error


        '' Write to Relay
        Show_Status1("Writing to Relay...", 0)


        '=======================Protection G1 set 1================================
        '' Write to Relay
        '' Construct Header
        ReDim value_packet(22)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 3
        value_packet(3) = 0
        value_packet(4) = 0
        value_packet(5) = 7
        value_packet(6) = 14
        '' Write to Relay Data Buffer
        value_packet(8) = LeakageYesNo_G1_P1
        value_packet(10) = InTripReset_G1_P1
        Split_Int(Sensitivity_G1_P1, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble
        Split_Int(TimeDelay_G1_P1, highnibble, lownibble)
        value_packet(13) = highnibble
        value_packet(14) = lownibble
        value_packet(16) = Alarm_G1_P1
        value_packet(18) = AlarmReset_G1_P1
        value_packet(20) = AlarmThreshold_G1_P1
        value_packet(21) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(22) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine

        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '==========================================================================================

        '' Write to Relay
        '=======================Protection G1 set 2================================
        '' Write to Relay
        '' Construct Header
        ReDim value_packet(22)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 3
        value_packet(3) = 8
        value_packet(4) = 0
        value_packet(5) = 7
        value_packet(6) = 14
        '' Write to Relay Data Buffer
        value_packet(8) = LeakageYesNo_G1_P2
        value_packet(10) = InTripReset_G1_P2
        Split_Int(Sensitivity_G1_P2, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble
        Split_Int(TimeDelay_G1_P2, highnibble, lownibble)
        value_packet(13) = highnibble
        value_packet(14) = lownibble
        value_packet(16) = Alarm_G1_P2
        value_packet(18) = AlarmReset_G1_P2
        value_packet(20) = AlarmThreshold_G1_P2
        value_packet(21) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(22) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine

        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '==========================================================================================

        '' Write to Relay Complete
        Show_Status1("Write OK", 0)
        Cursor = Cursors.Default
        Protection_G1_to_Relay_X15 = True
        Exit Function

out_error:

        If count = 1 Then
            '' Wrong Target Relay
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            '' Time Out
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default

        Protection_G1_to_Relay_X15 = False
    End Function

    Private Function Protection_G1_to_Relay_X20()
        Dim highnibble, lownibble As Byte
        Dim packet_loop As Integer
        Dim value_packet() As Byte
        Dim check As Boolean
        Dim check_value As Integer
        Dim count As Integer = 0

        Protection_G1_to_Set_X20()

        '' show hour class
        Cursor = Cursors.WaitCursor

        '' Temporary stop Auto update
        StopAutoUpdate()

        '' Check the correct target relay before writing
        check = False
        For packet_loop = 0 To 5
            check_value = check_model_X20()

            If check_value = 1 Then
                check = True
                count = 0
                Exit For

                '' Wrong target-relay
            ElseIf check_value = 2 Then
                count = 1
                Exit For
            End If
        Next
        If check = False Then GoTo out_error


        '' Write to Relay
        Show_Status1("Writing to Relay...", 0)

        '' Write to Relay
        '=====================Earth Fault Low set 1==================================
        '' Construct Header
        ReDim value_packet(20)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 3
        ' Start register 3*256+48 = 816, six registers: enable, threshold, delay type, delay,
        ' curve, TMS.
        value_packet(3) = 48
        value_packet(4) = 0
        value_packet(5) = 6
        value_packet(6) = 12

        '' Write to Relay Data Buffer

        value_packet(8) = EFLowYesNo_G1

        Split_Int(EFLowThreshold_G1, highnibble, lownibble)
        value_packet(9) = highnibble
        value_packet(10) = lownibble

        value_packet(12) = EFLowDlyType_G1

        value_packet(16) = EFLowIDMTCurve_G1

        value_packet(18) = EFLowTms_G1
        ' EFLowDly is assigned after the curve and TMS, but it lands in bytes 13-14, the fourth
        ' register. The fixed indices set the layout, not the order of the statements.
        Split_Int(EFLowDly_G1, highnibble, lownibble)
        value_packet(13) = highnibble
        value_packet(14) = lownibble


        value_packet(19) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(20) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine

        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================

        '' Write to Relay
        '=====================Earth Fault High set 1==================================
        '' Construct Header
        ReDim value_packet(14)
        value_packet(0) = RelayAddress
        value_packet(1) = 16
        value_packet(2) = 3
        ' Start register 3*256+64 = 832, three registers: enable, then the 16-bit threshold and
        ' delay.
        value_packet(3) = 64
        value_packet(4) = 0
        value_packet(5) = 3
        value_packet(6) = 6

        '' Write to Relay Data Buffer
        value_packet(8) = EFHighYesNo_G1
        Split_Int(EFHighThreshold_G1, highnibble, lownibble)
        value_packet(9) = highnibble
        value_packet(10) = lownibble
        Split_Int(EFHighDly_G1, highnibble, lownibble)
        value_packet(11) = highnibble
        value_packet(12) = lownibble

        value_packet(13) = 0 '' CRC Lo, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine
        value_packet(14) = 0 ''CRC Hi, 0 as initialization. To be overwritten in Modbus checksum calculation subroutine

        '' Write to Relay
        check = False
        For packet_loop = 0 To 10 '' 10 retries
            If (SendSerialData(value_packet) = 1) Then
                check = True
                Exit For
            End If
        Next
        If check = False Then GoTo out_error
        '=========================================================================================

        '' Write to Relay Complete
        Show_Status1("Write OK", 0)
        Cursor = Cursors.Default
        Protection_G1_to_Relay_X20 = True
        Exit Function

out_error:

        If count = 1 Then
            '' Wrong Target Relay
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            '' Time Out
            Show_Status1("Write Error", 1)
        End If

        Cursor = Cursors.Default

        Protection_G1_to_Relay_X20 = False
    End Function

    Private Sub ctrEFLowYes_G2_X20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G2_X20.CheckedChanged
        ' When turned on, the curve, TMS and delay fields are set by ShowHideEFLow_G2_X20 from the
        ' chosen delay type. When turned off, all of them are disabled here directly.
        If ctrEFLowYes_G2_X20.Checked = True Then
            lblThreshold1Grp2_X20.Enabled = True
            ctrEFLowThreshold_G2_X20.Enabled = True
            lbl_xln1Grp2_X20.Enabled = True
            lblDelayType1Grp2_X20.Enabled = True
            ctrEFLowDlyType_G2_X20.Enabled = True
            ShowHideEFLow_G2_X20()
        Else
            lblThreshold1Grp2_X20.Enabled = False
            ctrEFLowThreshold_G2_X20.Enabled = False
            lbl_xln1Grp2_X20.Enabled = False
            lblDelayType1Grp2_X20.Enabled = False
            ctrEFLowDlyType_G2_X20.Enabled = False
            lbl_IDMTCurve1Grp2_X20.Enabled = False
            ctrEFLowIDMTCurve_G2_X20.Enabled = False
            lbl_ktlo1Grp2_X20.Enabled = False
            ctrEFLowTms_G2_X20.Enabled = False
            lbl_tlo1Grp2_X20.Enabled = False
            ctrEFLowDly_G2_X20.Enabled = False
            lbl_sec1Grp2_X20.Enabled = False
        End If
    End Sub

    Private Sub ctrEFLowThreshold_G2_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G2_X20.ValueChanged
        VarStep(ef_low_thres_adj_X20_G2, ctrEFLowThreshold_G2_X20.Value, ctrEFLowThreshold_G2_X20.Increment)
        ctrEFLowThreshold_G2_X20.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G2_X20.Value)
        ef_low_thres_adj_X20_G2 = ctrEFLowThreshold_G2_X20.Value
    End Sub

#End Region

#End Region


End Class
