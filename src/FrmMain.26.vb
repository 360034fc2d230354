' Handles the protection group 1 and group 2 pages of the main form for the MK2200L relay. These
' are numeric inputs, checkboxes that enable or disable their dependent inputs, and buttons that
' write a whole group to the relay. Each numeric ValueChanged handler passes the previous value,
' the new value and the control's step to VarStep, sets the shown decimal places from
' DecimalPoint, then stores the new value in its own pre_ field; each KeyPress handler sets the
' shared key_pressed flag. A write click asks for confirmation, opens the serial port, disables
' the buttons, runs the group's transfer function and re-enables them. The transfer fills the
' group's fields, stops auto update, checks the relay model, then sends five function 0x10
' register blocks in order, retrying each and stopping at the first block that keeps failing.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Grp1 MK2200L"
    '=================================  Grp 1
    Private Sub ctrEFHighDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G1_MK2200L.ValueChanged
        ' VarStep receives the value from before this change (held in pre_EFHighDly_G1), the
        ' current value and the control's Increment. The pre_ field is overwritten only after that
        ' call, so the next change is again compared with its predecessor. DecimalPlaces is then
        ' recomputed from the new value, so the displayed precision follows the value.
        VarStep(pre_EFHighDly_G1, ctrEFHighDly_G1_MK2200L.Value, ctrEFHighDly_G1_MK2200L.Increment)
        ctrEFHighDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighDly_G1_MK2200L.Value)
        pre_EFHighDly_G1 = ctrEFHighDly_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFHighDly_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G1_MK2200L.KeyPress
        ' Sets the shared key_pressed flag to 1 when a key is typed into this input. Every
        ' KeyPress handler in this form part sets the same flag, and none of them clears it.
        key_pressed = 1
    End Sub

    Private Sub ctrThmlYes_G1_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G1_MK2200L.CheckedChanged
        ' Checked enables, and unchecked disables, the thermal threshold, T, k, trip and alarm
        ' inputs together with their labels. Only Enabled changes, so the entered values are kept
        ' and come back when the box is ticked again.
        If ctrThmlYes_G1_MK2200L.Checked = True Then
            lbl_ThetaGrp1.Enabled = True
            lblThreshold5Grp1.Enabled = True
            ctrThmlThreshold_G1_MK2200L.Enabled = True
            lbl_xln5Grp1.Enabled = True
            lbl_TGrp1.Enabled = True
            lbl_Theta1Grp1.Enabled = True
            ctrThml_T_G1_MK2200L.Enabled = True
            lblMinGrp1.Enabled = True
            lbl_kGrp1.Enabled = True
            ctrThml_k_G1_MK2200L.Enabled = True
            lblTheta2Grp1.Enabled = True
            lblTrpGrp1.Enabled = True
            ctrThml_Trip_G1_MK2200L.Enabled = True
            lblPercentageGrp1.Enabled = True
            lblTheta3Grp1.Enabled = True
            lblAlarmGrp1.Enabled = True
            ctrThml_Alrm_G1_MK2200L.Enabled = True
            lblPercentage1Grp1.Enabled = True
        Else
            lbl_ThetaGrp1.Enabled = False
            lblThreshold5Grp1.Enabled = False
            ctrThmlThreshold_G1_MK2200L.Enabled = False
            lbl_xln5Grp1.Enabled = False
            lbl_TGrp1.Enabled = False
            lbl_Theta1Grp1.Enabled = False
            ctrThml_T_G1_MK2200L.Enabled = False
            lblMinGrp1.Enabled = False
            lbl_kGrp1.Enabled = False
            ctrThml_k_G1_MK2200L.Enabled = False
            lblTheta2Grp1.Enabled = False
            lblTrpGrp1.Enabled = False
            ctrThml_Trip_G1_MK2200L.Enabled = False
            lblPercentageGrp1.Enabled = False
            lblTheta3Grp1.Enabled = False
            lblAlarmGrp1.Enabled = False
            ctrThml_Alrm_G1_MK2200L.Enabled = False
            lblPercentage1Grp1.Enabled = False

        End If
    End Sub

    Private Sub ctrThmlThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlThreshold_G1_MK2200L.ValueChanged
        ' Same previous/new/step pattern as the delay input above, with its own
        ' pre_ThmlThreshold_G1 field. Each input needs a separate pre_ field, or one control's
        ' change would be measured against another control's value.
        VarStep(pre_ThmlThreshold_G1, ctrThmlThreshold_G1_MK2200L.Value, ctrThmlThreshold_G1_MK2200L.Increment)
        ctrThmlThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrThmlThreshold_G1_MK2200L.Value)
        pre_ThmlThreshold_G1 = ctrThmlThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrThmlThreshold_G1_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrThmlThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Group 1 is written only after the user accepts Confirm_write_setting and OpenSerialPort
    ''' returns True; otherwise nothing is sent. The buttons are re-enabled whatever the transfer
    ''' returns, because its result is discarded here.
    ''' </summary>
    Private Sub btnWriteProGrp1Set_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_MK2200L.Click
        Dim promtResult As MsgBoxResult

        promtResult = Confirm_write_setting("Protection Group 1")
        If promtResult = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_MK2200L()
                Protection_G1_to_Relay_MK2200L()
                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    'Write Protection Group 1 settings to Relay
    Private Function Protection_G1_to_Relay_MK2200L()
        ' Packs the _G1 fields into five write-register frames for 0x0300-0x0342 and sends them in
        ' order. Returns True only if the model check and all five sends succeed. The function has
        ' no As clause, so True and False come back as Object.
        Dim j As Integer
        Dim check_relay_addr As Integer = 0

        Dim Low_byte As Byte, High_byte As Byte
        Dim check_ok As Boolean
        Dim count As Integer


        Dim temp1 As Integer

        ' Called before any frame is built, so every data byte packed below reflects whatever this
        ' call leaves in the _G1 fields.
        Protection_G1_to_Set_MK2200L()

        Me.Cursor = Cursors.WaitCursor

        ' Stopped before any serial traffic in this function; neither the success path nor
        ' Write_error starts it again.
        StopAutoUpdate()

        'check model and version
        check_ok = False
        ' Up to six model checks. An OK result ends the loop with check_ok set. A wrong_model
        ' result ends it at once with check_relay_addr = 1, so the error path can name the wrong
        ' relay. Any other result is retried, and after six such results check_ok is still False
        ' and the write ends with the generic error.
        For count = 0 To 5
            temp1 = check_model_1_Iraq_Dorlaria()
            If temp1 = Model_Values.OK Then
                check_ok = True
                check_relay_addr = 0
                Exit For
            End If
            If temp1 = Model_Values.wrong_model Then
                check_relay_addr = 1
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error
        '************************************
        Show_Status1("Writing to Relay...", 0)

        ' Block 1 holds 6 registers, so it needs 7 header bytes + 12 data bytes + 2 trailing bytes
        ' = 21, hence the upper bound of 20. Register n occupies bytes 7+2n (high) and 8+2n (low).
        ' For example, register 1, the threshold, lands in bytes 9 and 10.
        Dim aTxBuff(20) As Byte
        'Set Protection Group 1
        '1. Send Thermal: 0x0300-0x0305
        aTxBuff(0) = RelayAddress
        ' Byte 1 is function 0x10 and bytes 2-3 are the start register 0x0300. Bytes 4-5 give the
        ' register count 6, and byte 6 gives the byte count 12 (0x0C = 2 * 6). This is the layout
        ' of a Modbus write-multiple-registers request, so the count and the byte count have to
        ' agree with the data actually carried.
        aTxBuff(1) = &H10
        aTxBuff(2) = &H3
        aTxBuff(3) = &H0
        aTxBuff(4) = &H0
        aTxBuff(5) = &H6
        aTxBuff(6) = &HC
        ' One-byte settings go only into a register's low byte. Bytes 7, 11, 13, 15 and 17 are
        ' never assigned and stay zero from the Dim, acting as those registers' high bytes.
        aTxBuff(8) = ThmlYesNo_G1
        Split_Int(ThmlThreshold_G1, High_byte, Low_byte)
        aTxBuff(9) = High_byte
        aTxBuff(10) = Low_byte

        aTxBuff(12) = Thml_T_G1
        aTxBuff(14) = Thml_k_G1
        aTxBuff(16) = Thml_Trip_G1
        aTxBuff(18) = Thml_Alrm_G1
        aTxBuff(19) = &H0
        aTxBuff(20) = &H0
        check_ok = False
        ' Up to eleven sends (j = 0 To 10), and only a return value of 1 counts as success. If
        ' every try fails, the code jumps to Write_error and the later blocks are never sent.
        ' Blocks already accepted are not undone.
        For j = 0 To 10
            If SendSerialData(aTxBuff) = 1 Then
                check_ok = True
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error

        '2. Send 0x0310-0x0315
        ReDim aTxBuff(20)
        ' ReDim without Preserve gives a fresh zero-filled array, so no byte from block 1 carries
        ' into block 2. Block 2 uses the same six-register layout, starting at 0x0310.
        aTxBuff(0) = RelayAddress
        aTxBuff(1) = &H10
        aTxBuff(2) = &H3
        aTxBuff(3) = &H10
        aTxBuff(4) = &H0
        aTxBuff(5) = &H6
        aTxBuff(6) = &HC
        aTxBuff(8) = ILowYesNo_G1
        Split_Int(ILowThreshold_G1, High_byte, Low_byte)
        aTxBuff(9) = High_byte
        aTxBuff(10) = Low_byte

        ' ILowDlyType_G1 is register 2 (byte 12), ILowDly_G1 fills register 3 across bytes 13-14,
        ' ILowIDMTCurve_G1 is register 4 (byte 16) and ILowTms_G1 is register 5 (byte 18). The
        ' statements are out of address order, but each byte is written once.
        aTxBuff(12) = ILowDlyType_G1
        aTxBuff(16) = ILowIDMTCurve_G1
        aTxBuff(18) = ILowTms_G1
        Split_Int(ILowDly_G1, High_byte, Low_byte)
        aTxBuff(13) = High_byte
        aTxBuff(14) = Low_byte

        aTxBuff(19) = &H0
        aTxBuff(20) = &H0
        check_ok = False
        For j = 0 To 10
            If SendSerialData(aTxBuff) = 1 Then
                check_ok = True
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error

        '3. Send 0x0320-0x032D
        ReDim aTxBuff(36)
        ' Block 3 spans 14 registers (0x0E), 0x0320-0x032D, with 28 (0x1C) data bytes; 7 + 28 + 2
        ' = 37 bytes, hence the upper bound of 36. Registers 0-2 take the IHigh settings and
        ' registers 3-9 (bytes 13-26) are sent as zero. Registers 10-13 take the IxHigh settings;
        ' for example, register 10's low byte is 8 + 2*10 = 28.
        aTxBuff(0) = RelayAddress
        aTxBuff(1) = &H10
        aTxBuff(2) = &H3
        aTxBuff(3) = &H20
        aTxBuff(4) = &H0
        aTxBuff(5) = &HE
        aTxBuff(6) = &H1C
        aTxBuff(8) = IHighYesNo_G1
        Split_Int(IHighThreshold_G1, High_byte, Low_byte)
        aTxBuff(9) = High_byte
        aTxBuff(10) = Low_byte

        Split_Int(IHighDly_G1, High_byte, Low_byte)
        aTxBuff(11) = High_byte
        aTxBuff(12) = Low_byte

        aTxBuff(28) = IxHighYesNo_G1
        aTxBuff(30) = IxHighSample_G1
        Split_Int(IxHighThreshold_G1, High_byte, Low_byte)
        aTxBuff(31) = High_byte
        aTxBuff(32) = Low_byte

        Split_Int(IxHighDly_G1, High_byte, Low_byte)
        aTxBuff(33) = High_byte
        aTxBuff(34) = Low_byte
        ' In this longer frame the trailing bytes are 35 and 36, not 19 and 20.
        aTxBuff(35) = &H0
        aTxBuff(36) = &H0
        check_ok = False
        For j = 0 To 10
            If SendSerialData(aTxBuff) = 1 Then
                check_ok = True
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error

        'send 0x0330-0x0335
        ReDim aTxBuff(20)
        ' Block 4, 0x0330-0x0335, repeats the block 2 layout byte for byte with the EFLow fields.
        aTxBuff(0) = RelayAddress
        aTxBuff(1) = &H10
        aTxBuff(2) = &H3
        aTxBuff(3) = &H30
        aTxBuff(4) = &H0
        aTxBuff(5) = &H6
        aTxBuff(6) = &HC
        aTxBuff(8) = EFLowYesNo_G1
        Split_Int(EFLowThreshold_G1, High_byte, Low_byte)
        aTxBuff(9) = High_byte
        aTxBuff(10) = Low_byte

        aTxBuff(12) = EFLowDlyType_G1
        aTxBuff(16) = EFLowIDMTCurve_G1
        aTxBuff(18) = EFLowTms_G1
        Split_Int(EFLowDly_G1, High_byte, Low_byte)
        aTxBuff(13) = High_byte
        aTxBuff(14) = Low_byte

        aTxBuff(19) = &H0
        aTxBuff(20) = &H0
        check_ok = False
        For j = 0 To 10
            If SendSerialData(aTxBuff) = 1 Then
                check_ok = True
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error

        'Send 0x0340-0x0342
        ReDim aTxBuff(14)
        ' Block 5 is the shortest: 3 registers (0x0340-0x0342) and 6 data bytes, so 7 + 6 + 2 = 15
        ' bytes and an upper bound of 14. Its three settings fill bytes 8, 9-10 and 11-12, leaving
        ' only byte 7 at zero.
        aTxBuff(0) = RelayAddress
        aTxBuff(1) = &H10
        aTxBuff(2) = &H3
        aTxBuff(3) = &H40
        aTxBuff(4) = &H0
        aTxBuff(5) = &H3
        aTxBuff(6) = &H6
        aTxBuff(8) = EFHighYesNo_G1

        Split_Int(EFHighThreshold_G1, High_byte, Low_byte)
        aTxBuff(9) = High_byte
        aTxBuff(10) = Low_byte

        Split_Int(EFHighDly_G1, High_byte, Low_byte)
        aTxBuff(11) = High_byte
        aTxBuff(12) = Low_byte
        aTxBuff(13) = &H0
        aTxBuff(14) = &H0
        check_ok = False
        For j = 0 To 10
            If SendSerialData(aTxBuff) = 1 Then
                check_ok = True
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error

        'Write setting successfully
        Show_Status1("Write OK", 0)
        ' The success path restores the cursor itself and returns before it can fall into
        ' Write_error.
        Me.Cursor = Cursors.Default
        Return True
' Reached by GoTo from the model check or from any block whose retries ran out. check_relay_addr
' is 1 only after a wrong_model answer; every other failure shows the generic message. Both
' branches reset the wait cursor.
Write_error:
        If check_relay_addr = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

#End Region

#Region "Grp2 MK2200L"
    ''' <summary>
    ''' Same sequence as the group 1 button, with the confirmation result compared inline instead of
    ''' stored in a variable.
    ''' </summary>
    Private Sub btnWriteProGrp2Set_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp2Set_MK2200L.Click
        If Confirm_write_setting("Protection Group 2") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_MK2200L()
                Protection_G2_to_Relay_MK2200L()
                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    'Write Protection Group 2 settings to Relay
    Private Function Protection_G2_to_Relay_MK2200L()
        ' The same five blocks as Protection_G1_to_Relay_MK2200L, filled from the _G2 fields and
        ' sent 0x100 higher, at 0x0400-0x0442. Each block is its start register, then its values.
        Dim blocks()() As UInteger
        ' Each frame is built from one entry of blocks instead of by hand. Element 0 is the start
        ' register and each further element is one register value, so an entry of length L yields
        ' L - 1 registers. Unlike group 1, every value, including the one-byte settings, goes
        ' through Split_Int instead of being stored only in a low byte.
        Dim aTxBuff() As Byte
        Dim check_relay_addr As Integer = 0
        Dim check_ok As Boolean
        Dim count, j, temp1 As Integer

        ' Must run before blocks is built on the next line. The array initializer copies the _G2
        ' values as they stand at that moment, so later changes to the fields would not reach the
        ' frames.
        Protection_G2_to_Set_MK2200L()
        ' The third entry has seven zeros between IHighDly_G2 and IxHighYesNo_G2. As in group 1,
        ' registers 0x0423-0x0429 are therefore written as zero and the IxHigh values land at
        ' 0x042A-0x042D. The entry lengths are 7, 7, 15, 7 and 4, giving 6, 6, 14, 6 and 3
        ' registers.
        blocks = New UInteger()() {New UInteger() {&H400, ThmlYesNo_G2, ThmlThreshold_G2, Thml_T_G2, Thml_k_G2, Thml_Trip_G2, Thml_Alrm_G2}, _
            New UInteger() {&H410, ILowYesNo_G2, ILowThreshold_G2, ILowDlyType_G2, ILowDly_G2, ILowIDMTCurve_G2, ILowTms_G2}, _
            New UInteger() {&H420, IHighYesNo_G2, IHighThreshold_G2, IHighDly_G2, 0, 0, 0, 0, 0, 0, 0, IxHighYesNo_G2, IxHighSample_G2, IxHighThreshold_G2, IxHighDly_G2}, _
            New UInteger() {&H430, EFLowYesNo_G2, EFLowThreshold_G2, EFLowDlyType_G2, EFLowDly_G2, EFLowIDMTCurve_G2, EFLowTms_G2}, _
            New UInteger() {&H440, EFHighYesNo_G2, EFHighThreshold_G2, EFHighDly_G2}}

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        'check model and version
        check_ok = False
        ' Same six-try model check as group 1. Here check_relay_addr starts at 0 and can only
        ' change to 1.
        For count = 0 To 5
            temp1 = check_model_1_Iraq_Dorlaria()
            If temp1 = Model_Values.OK Then
                check_ok = True
                Exit For
            End If
            If temp1 = Model_Values.wrong_model Then
                check_relay_addr = 1
                Exit For
            End If
        Next
        If check_ok = False Then GoTo Write_error
        Show_Status1("Writing to Relay...", 0)

        ' Blocks are sent in array order. The loop leaves at the first block whose eleven tries
        ' all fail, so every later block is skipped.
        For Each block As UInteger() In blocks
            ' Header, two bytes per register (high byte first), then the two CRC bytes.
            aTxBuff = New Byte(2 * block.Length + 6) {}
            aTxBuff(0) = RelayAddress
            aTxBuff(1) = &H10
            ' block(0) is split directly into bytes 2 and 3 as the start register; for example,
            ' &H420 gives 0x04 and 0x20. Byte 4, the high byte of the register count, is left at
            ' zero.
            Split_Int(block(0), aTxBuff(2), aTxBuff(3))
            ' The register count and byte count come from the entry length. For the 15-element
            ' third entry they are 14 and 28, the same 0x0E and 0x1C that group 1 writes by hand.
            aTxBuff(5) = block.Length - 1
            aTxBuff(6) = 2 * (block.Length - 1)
            ' Register j goes to bytes 5 + 2j and 6 + 2j, so j = 1 fills bytes 7 and 8. The last
            ' register, j = L - 1, fills 2L + 3 and 2L + 4, leaving 2L + 5 and 2L + 6 as the zero
            ' trailing bytes. For L = 4 the frame is 15 bytes with 13 and 14 trailing, as in group
            ' 1's last block.
            For j = 1 To block.Length - 1
                Split_Int(block(j), aTxBuff(5 + 2 * j), aTxBuff(6 + 2 * j))
            Next
            check_ok = False
            ' Up to eleven tries per frame, with success only on a return of 1. The variable j is
            ' reused here once the packing loop has finished with it.
            For j = 0 To 10
                If SendSerialData(aTxBuff) = 1 Then
                    check_ok = True
                    Exit For
                End If
            Next
            If check_ok = False Then GoTo Write_error
        Next

        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True
' Same failure reporting as group 1: a wrong_model answer names the wrong relay, and every other
' failure shows Write Error.
Write_error:
        If check_relay_addr = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    '=================================  Grp 2
    Private Sub ctrThmlYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G2_MK2200L.CheckedChanged
        ' As group 1: the thermal inputs and their labels follow the checkbox, and keep their values.
        lblTheta6_1Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblThreshold6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        ctrThmlThreshold_G2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lbl_xln6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lbl_T6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblTheta6_2Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        ctrThml_T_G2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblMin6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lbl_k6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        ctrThml_k_G2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblTheta6_3Grp2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblTrip6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        ctrThml_Trip_G2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblPercentage6_1Grp2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblTheta6_4Grp2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblAlarm6Grp2.Enabled = ctrThmlYes_G2_MK2200L.Checked
        ctrThml_Alrm_G2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
        lblPersentage6_2Grp2_MK2200L.Enabled = ctrThmlYes_G2_MK2200L.Checked
    End Sub

    Private Sub ctrThmlThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlThreshold_G2_MK2200L.ValueChanged
        ' Group 2 value inputs follow the group 1 pattern, each keeping a separate pre_..._G2
        ' field that is updated only after VarStep has read it.
        VarStep(pre_ThmlThreshold_G2, ctrThmlThreshold_G2_MK2200L.Value, ctrThmlThreshold_G2_MK2200L.Increment)
        ctrThmlThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrThmlThreshold_G2_MK2200L.Value)
        pre_ThmlThreshold_G2 = ctrThmlThreshold_G2_MK2200L.Value
    End Sub

    Private Sub ctrThmlThreshold_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrThmlThreshold_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrThml_Alrm_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThml_Alrm_G2_MK2200L.ValueChanged
        ' The alarm input follows the same three steps, using pre_Thml_Alrm_G2 as its previous
        ' value.
        VarStep(pre_Thml_Alrm_G2, ctrThml_Alrm_G2_MK2200L.Value, ctrThml_Alrm_G2_MK2200L.Increment)
        ctrThml_Alrm_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrThml_Alrm_G2_MK2200L.Value)
        pre_Thml_Alrm_G2 = ctrThml_Alrm_G2_MK2200L.Value
    End Sub

    Private Sub ctrILowThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowThreshold_G2_MK2200L.ValueChanged
        VarStep(pre_ILowThreshold_G2, ctrILowThreshold_G2_MK2200L.Value, ctrILowThreshold_G2_MK2200L.Increment)
        ctrILowThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrILowThreshold_G2_MK2200L.Value)
        pre_ILowThreshold_G2 = ctrILowThreshold_G2_MK2200L.Value
    End Sub

    Private Sub ctrILowThreshold_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowThreshold_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrILowDlyType_G2_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G2_MK2200L.SelectedIndexChanged
        ' ShowHideILow_G2_MK2200L is called on every selection change, including one made from
        ' code, since SelectedIndexChanged also fires for programmatic changes.
        ShowHideILow_G2_MK2200L()
    End Sub


    Private Sub ctrILowTms_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowTms_G2_MK2200L.ValueChanged
        VarStep(pre_ILowTms_G2, ctrILowTms_G2_MK2200L.Value, ctrILowTms_G2_MK2200L.Increment)
        ctrILowTms_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrILowTms_G2_MK2200L.Value)
        pre_ILowTms_G2 = ctrILowTms_G2_MK2200L.Value
    End Sub

    Private Sub ctrILowTms_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowTms_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrILowDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDly_G2_MK2200L.ValueChanged
        VarStep(pre_ILowDly_G2, ctrILowDly_G2_MK2200L.Value, ctrILowDly_G2_MK2200L.Increment)
        ctrILowDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrILowDly_G2_MK2200L.Value)
        pre_ILowDly_G2 = ctrILowDly_G2_MK2200L.Value
    End Sub

    Private Sub ctrILowDly_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowDly_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIHighYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G2_MK2200L.CheckedChanged
        ' IHigh has no delay-type selector, so unlike the EFLow box its threshold and delay inputs
        ' and their labels toggle directly with the checkbox, with no ShowHide call.
        If ctrIHighYes_G2_MK2200L.Checked = True Then
            lblThreshold2Grp2.Enabled = True
            ctrIHighThreshold_G2_MK2200L.Enabled = True
            lbl_xln2Grp2.Enabled = True
            lbl_tl2Grp2.Enabled = True
            ctrIHighDly_G2_MK2200L.Enabled = True
            lbl_sec2Grp2.Enabled = True
        Else
            lblThreshold2Grp2.Enabled = False
            ctrIHighThreshold_G2_MK2200L.Enabled = False
            lbl_xln2Grp2.Enabled = False
            lbl_tl2Grp2.Enabled = False
            ctrIHighDly_G2_MK2200L.Enabled = False
            lbl_sec2Grp2.Enabled = False
        End If
    End Sub

    Private Sub ctrIHighThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighThreshold_G2_MK2200L.ValueChanged
        VarStep(pre_IHighThreshold_G2, ctrIHighThreshold_G2_MK2200L.Value, ctrIHighThreshold_G2_MK2200L.Increment)
        ctrIHighThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighThreshold_G2_MK2200L.Value)
        pre_IHighThreshold_G2 = ctrIHighThreshold_G2_MK2200L.Value
    End Sub

    Private Sub ctrIHighThreshold_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighThreshold_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIHighDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighDly_G2_MK2200L.ValueChanged
        VarStep(pre_IHighDly_G2, ctrIHighDly_G2_MK2200L.Value, ctrIHighDly_G2_MK2200L.Increment)
        ctrIHighDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighDly_G2_MK2200L.Value)
        pre_IHighDly_G2 = ctrIHighDly_G2_MK2200L.Value
    End Sub

    Private Sub ctrIHighDly_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighDly_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIxHighYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G2_MK2200L.CheckedChanged
        ' Works like the IHigh box, but also toggles the sample input and its label, which only
        ' this section has.
        If ctrIxHighYes_G2_MK2200L.Checked = True Then
            lblSample3Grp2.Enabled = True
            ctrIxHighSample_G2_MK2200L.Enabled = True
            lblThreshold3Grp2.Enabled = True
            ctrIxHighThreshold_G2_MK2200L.Enabled = True
            lbl_xln3Grp2.Enabled = True
            lbl_tl3Grp2.Enabled = True
            ctrIxHighDly_G2_MK2200L.Enabled = True
            lbl_sec3Grp2.Enabled = True
        Else
            lblSample3Grp2.Enabled = False
            ctrIxHighSample_G2_MK2200L.Enabled = False
            lblThreshold3Grp2.Enabled = False
            ctrIxHighThreshold_G2_MK2200L.Enabled = False
            lbl_xln3Grp2.Enabled = False
            lbl_tl3Grp2.Enabled = False
            ctrIxHighDly_G2_MK2200L.Enabled = False
            lbl_sec3Grp2.Enabled = False
        End If
    End Sub

    Private Sub ctrIxHighThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighThreshold_G2_MK2200L.ValueChanged
        VarStep(pre_IxHighThreshold_G2, ctrIxHighThreshold_G2_MK2200L.Value, ctrIxHighThreshold_G2_MK2200L.Increment)
        ctrIxHighThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighThreshold_G2_MK2200L.Value)
        pre_IxHighThreshold_G2 = ctrIxHighThreshold_G2_MK2200L.Value
    End Sub

    Private Sub ctrIxHighThreshold_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighThreshold_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIxHighDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighDly_G2_MK2200L.ValueChanged
        VarStep(pre_IxHighDly_G2, ctrIxHighDly_G2_MK2200L.Value, ctrIxHighDly_G2_MK2200L.Increment)
        ctrIxHighDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighDly_G2_MK2200L.Value)
        pre_IxHighDly_G2 = ctrIxHighDly_G2_MK2200L.Value
    End Sub


    Private Sub ctrIxHighDly_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighDly_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub


    Private Sub ctrEFLowYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G2_MK2200L.CheckedChanged
        ' When checked, only the threshold and delay-type inputs are enabled here, and
        ' ShowHideEFLow_G2_MK2200L then chooses between the curve/Tms pair and the fixed-delay
        ' trio. When unchecked, every dependent is disabled here directly, because
        ' ShowHideEFLow_G2_MK2200L returns immediately while the box is unchecked.
        If ctrEFLowYes_G2_MK2200L.Checked = True Then
            lblThreshold4Grp2.Enabled = True
            ctrEFLowThreshold_G2_MK2200L.Enabled = True
            lblDelayType4Grp2.Enabled = True
            lbl_xln4Grp2.Enabled = True
            ctrEFLowDlyType_G2_MK2200L.Enabled = True
            ShowHideEFLow_G2_MK2200L()
        Else
            lblThreshold4Grp2.Enabled = False
            ctrEFLowThreshold_G2_MK2200L.Enabled = False
            lbl_xln4Grp2.Enabled = False

            lblDelayType4Grp2.Enabled = False
            ctrEFLowDlyType_G2_MK2200L.Enabled = False

            lbl_IDMTCurve4Grp2.Enabled = False
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = False

            lbl_ktlo4Grp2_MK2200L.Enabled = False
            ctrEFLowTms_G2_MK2200L.Enabled = False

            lbl_tlo4Grp2.Enabled = False
            ctrEFLowDly_G2_MK2200L.Enabled = False
            lbl_sec4Grp2.Enabled = False
        End If

        If ctrEFLowYes_G2_MK2200L.Checked = True Then
            lblThreshold4Grp2.Enabled = True
            ctrEFLowThreshold_G2_MK2200L.Enabled = True
            lbl_xln4Grp2.Enabled = True
            lblDelayType4Grp2.Enabled = True
            ctrEFLowDlyType_G2_MK2200L.Enabled = True
            ShowHideEFLow_G2_MK2200L()
        Else
            lblThreshold4Grp2.Enabled = False
            ctrEFLowThreshold_G2_MK2200L.Enabled = False
            lbl_xln4Grp2.Enabled = False
            lblDelayType4Grp2.Enabled = False

            ctrEFLowDlyType_G2_MK2200L.Enabled = False

            lbl_IDMTCurve4Grp2.Enabled = False
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = False

            lbl_ktlo4Grp2_MK2200L.Enabled = False
            ctrEFLowTms_G2_MK2200L.Enabled = False

            lbl_tlo4Grp2.Enabled = False
            ctrEFLowDly_G2_MK2200L.Enabled = False
            lbl_sec4Grp2.Enabled = False
        End If
    End Sub

    Private Sub ShowHideEFLow_G2_MK2200L()
        ' Does nothing while EFLow is unticked, so the delay-type handler can call it without
        ' re-enabling inputs the checkbox has turned off.
        If ctrEFLowYes_G2_MK2200L.Checked = False Then Exit Sub
        ' Index 1 enables the IDMT curve and Tms inputs and disables the fixed delay. Any other
        ' index does the reverse, including 0, or -1 when nothing is selected. For example,
        ' choosing the second entry (index 1) greys out ctrEFLowDly_G2_MK2200L and its two labels.
        If ctrEFLowDlyType_G2_MK2200L.SelectedIndex = 1 Then
            lbl_IDMTCurve4Grp2.Enabled = True
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = True

            lbl_ktlo4Grp2_MK2200L.Enabled = True
            ctrEFLowTms_G2_MK2200L.Enabled = True

            lbl_tlo4Grp2.Enabled = False
            ctrEFLowDly_G2_MK2200L.Enabled = False
            lbl_sec4Grp2.Enabled = False
        Else
            lbl_IDMTCurve4Grp2.Enabled = False
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = False

            lbl_ktlo4Grp2_MK2200L.Enabled = False
            ctrEFLowTms_G2_MK2200L.Enabled = False

            lbl_tlo4Grp2.Enabled = True
            ctrEFLowDly_G2_MK2200L.Enabled = True
            lbl_sec4Grp2.Enabled = True
        End If
    End Sub

    Private Sub ctrEFLowThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G2_MK2200L.ValueChanged
        VarStep(pre_EFLowThreshold_G2, ctrEFLowThreshold_G2_MK2200L.Value, ctrEFLowThreshold_G2_MK2200L.Increment)
        ctrEFLowThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G2_MK2200L.Value)
        pre_EFLowThreshold_G2 = ctrEFLowThreshold_G2_MK2200L.Value
    End Sub

    Private Sub ctrEFLowThreshold_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDlyType_G2_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G2_MK2200L.SelectedIndexChanged
        ' Re-applied on every delay-type change. The early exit in ShowHideEFLow_G2_MK2200L means
        ' a change made while the box is unchecked leaves everything disabled.
        ShowHideEFLow_G2_MK2200L()
    End Sub

    Private Sub ctrEFLowTms_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTms_G2_MK2200L.ValueChanged
        VarStep(pre_EFLowTms_G2, ctrEFLowTms_G2_MK2200L.Value, ctrEFLowTms_G2_MK2200L.Increment)
        ctrEFLowTms_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowTms_G2_MK2200L.Value)
        pre_EFLowTms_G2 = ctrEFLowTms_G2_MK2200L.Value

    End Sub

    Private Sub ctrEFLowTms_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTms_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G2_MK2200L.ValueChanged
        VarStep(pre_EFLowDly_G2, ctrEFLowDly_G2_MK2200L.Value, ctrEFLowDly_G2_MK2200L.Increment)
        ctrEFLowDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowDly_G2_MK2200L.Value)
        pre_EFLowDly_G2 = ctrEFLowDly_G2_MK2200L.Value
    End Sub

    Private Sub ctrEFLowDly_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G2_MK2200L.CheckedChanged
        ' EFHigh mirrors IHigh: the threshold and delay inputs and their labels follow the
        ' checkbox together, and their values are kept while disabled.
        If ctrEFHighYes_G2_MK2200L.Checked = True Then
            lblThreshold5Grp2.Enabled = True
            ctrEFHighThreshold_G2_MK2200L.Enabled = True
            lbl_xln5Grp2.Enabled = True
            lbl_tlo5Grp2.Enabled = True
            ctrEFHighDly_G2_MK2200L.Enabled = True
            lbl_sec5Grp2.Enabled = True
        Else
            lblThreshold5Grp2.Enabled = False
            ctrEFHighThreshold_G2_MK2200L.Enabled = False
            lbl_xln5Grp2.Enabled = False
            lbl_tlo5Grp2.Enabled = False
            ctrEFHighDly_G2_MK2200L.Enabled = False
            lbl_sec5Grp2.Enabled = False
        End If
    End Sub

    Private Sub ctrEFHighThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G2_MK2200L.ValueChanged
        VarStep(pre_EFHighThreshold_G2, ctrEFHighThreshold_G2_MK2200L.Value, ctrEFHighThreshold_G2_MK2200L.Increment)
        ctrEFHighThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G2_MK2200L.Value)
        pre_EFHighThreshold_G2 = ctrEFHighThreshold_G2_MK2200L.Value
    End Sub

    Private Sub ctrEFHighThreshold_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G2_MK2200L.ValueChanged
        VarStep(pre_EFHighDly_G2, ctrEFHighDly_G2_MK2200L.Value, ctrEFHighDly_G2_MK2200L.Increment)
        ctrEFHighDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighDly_G2_MK2200L.Value)
        pre_EFHighDly_G2 = ctrEFHighDly_G2_MK2200L.Value
    End Sub

    Private Sub ctrEFHighDly_G2_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub
#End Region

End Class
