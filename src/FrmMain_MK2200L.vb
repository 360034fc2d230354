' Edits the MK2200L relay settings on this form and writes the configuration block to the relay.
' Key presses set the shared key_pressed flag. ValueChanged handlers pass each numeric box's old
' and new value to VarStep and reset its decimal places. CheckedChanged and delay-type handlers
' grey out the controls the current choice does not use. A configuration write runs in this order:
' click, confirm, open the port, disable buttons, send, re-enable. The sender reads shared
' globals, checks the relay model, then sends up to five Modbus write-multiple-registers frames,
' retrying each, and reports through the status line.
Imports Microsoft.VisualBasic.ControlChars
Imports System.IO.Ports
Imports GaldeVan.clsCRCModbus
Imports GaldeVan.Global_Module
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This and the next two handlers only set the form-wide key_pressed flag to 1 when a key is
    ''' typed into the CLPU delay or demand boxes. They leave the key itself alone, so the typing
    ''' still reaches the control.
    ''' </summary>
    Private Sub ctrCLPUDelay_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrCLPUDelay_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIdmdThreshold_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIdmdThreshold_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrtIdmdDly_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrtIdmdDly_MK2200L.KeyPress
        key_pressed = 1
    End Sub


    ''' <summary>
    ''' Nothing is sent unless the user presses OK and OpenSerialPort reports success. Write buttons
    ''' are disabled before the send, and Enable_buttons_MK2200L runs after it whatever the outcome.
    ''' The sender's True/False result is discarded here, so the status line is the only report of a
    ''' failure.
    ''' </summary>
    Private Sub btnWriteConfSet_MK2200L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteConfSet_MK2200L.Click
        If Confirm_write_setting("Configuration") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_MK2200L()
                Configuration_to_Relay_MK2200L()
                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the prompt from SetName, so "Configuration" gives "Write Configuration settings to
    ''' relay?". DefaultButton2 makes Cancel the default, so pressing Enter declines, and callers go
    ''' ahead only on MsgBoxResult.Ok.
    ''' </summary>
    Private Function Confirm_write_setting(ByVal SetName As String) As MsgBoxResult
        Return MsgBox("Write " + SetName + " settings to relay?", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "Confirm Write Settings")
    End Function

    ''' <summary>
    ''' Restores the write buttons, and also the read button, only when access_level is 0. At any
    ''' other level they stay as Disble_buttons_MK2200L left them. The read button is enabled here
    ''' but is never touched by the disable routine.
    ''' </summary>
    Private Sub Enable_buttons_MK2200L()
        If access_level = 0 Then
            btnWriteConfSet_MK2200L.Enabled = True
            btnWriteInputSet_MK2200L.Enabled = True
            btnWriteOutputSet_MK2200L.Enabled = True
            btnWriteProGrp1Set_MK2200L.Enabled = True
            btnWriteProGrp2Set_MK2200L.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Greys out every write button, including write-all. This matches the set
    ''' Enable_buttons_MK2200L turns back on, apart from the read button.
    ''' </summary>
    Private Sub Disble_buttons_MK2200L()
        btnWriteConfSet_MK2200L.Enabled = False
        btnWriteInputSet_MK2200L.Enabled = False
        btnWriteOutputSet_MK2200L.Enabled = False
        btnWriteProGrp1Set_MK2200L.Enabled = False
        btnWriteProGrp2Set_MK2200L.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub




    ''' <summary>
    ''' Sends the configuration and returns True on success or False on any failure. It has no As
    ''' clause, so the result is an Object holding that Boolean. On failure it jumps to RelayError,
    ''' restores the cursor and shows an error, and it does not resend or undo frames already
    ''' accepted. The order is fixed: refresh the settings, stop auto update, verify the model, then
    ''' send frames at registers 0x0200, 0x020A, 0x0220 and 0x0230, and optionally 0x0206.
    ''' </summary>
    Private Function Configuration_to_Relay_MK2200L()
        Dim tempbyte1, tempbyte2 As Byte
        Dim ConfBuffer() As Byte
        Dim rt As Integer
        Dim res As Boolean
        ' Stays 0 unless the model check returns 2, and it only decides which error text
        ' RelayError shows.
        Dim targetrelay As Integer = 0

        ' Called before any buffer is filled, because every frame below reads shared globals such
        ' as LCTPri, Freq and CLPUDelay rather than the form's controls directly.
        Configuration_to_Set_MK2200L()

        Me.Cursor = Cursors.WaitCursor

        ' Auto update is stopped before the model check and the writes, and this function does not
        ' resume it on either exit path.
        StopAutoUpdate()

        'Check for model again:
        res = False
        ' Up to six model checks run (rt 0 to 5). A result of 1 accepts the relay. A result of 2
        ' stops at once with res still False, so control falls to RelayError with targetrelay 1
        ' and shows the wrong-target message. Any other result retries, and six misses give the
        ' plain write error.
        For rt = 0 To 5
            Dim ret1 As Integer = check_model_1_Iraq_Dorlaria()
            If ret1 = 1 Then
                res = True
                targetrelay = 0
                Exit For
            ElseIf ret1 = 2 Then
                targetrelay = 1
                Exit For
            End If
        Next
        If Not res Then
            GoTo RelayError
        End If

        Show_Status1("Writing to Relay...", 0)

        ' ReDim without Preserve makes a fresh 21-byte array of zeros, so any byte not assigned
        ' below is sent as 0. The layout is a Modbus RTU write-multiple-registers request: slave
        ' address, function 0x10, start register 0x0200 in bytes 2-3, quantity 6 in bytes 4-5, and
        ' byte count 12 in byte 6. Twelve data bytes follow in bytes 7-18, and the two trailing
        ' bytes sit in the CRC position.
        ReDim ConfBuffer(20)
        ConfBuffer(0) = CType((RelayAddress), Byte)
        ConfBuffer(1) = &H10
        ConfBuffer(2) = &H2
        ConfBuffer(3) = &H0
        ConfBuffer(4) = &H0
        ConfBuffer(5) = &H6
        ConfBuffer(6) = &HC

        ' Register 0x0200 takes LCTPri as bytes 7-8, in the order Split_Int returns them, and
        ' register 0x0201 (bytes 9-10) stays 0.
        Split_Int(LCTPri, tempbyte1, tempbyte2)
        ConfBuffer(7) = tempbyte1
        ConfBuffer(8) = tempbyte2

        ' ECTPri fills register 0x0202, while register 0x0203 and the high byte of 0x0204 stay 0.
        Split_Int(ECTPri, tempbyte1, tempbyte2)
        ConfBuffer(11) = tempbyte1
        ConfBuffer(12) = tempbyte2

        ' Freq becomes the low byte of register 0x0204 (byte 16) and TimeWindow the low byte of
        ' 0x0205 (byte 18), with bytes 15 and 17 left 0.
        ConfBuffer(16) = CType((Freq), Byte)
        ConfBuffer(18) = CType((TimeWindow), Byte)
        ConfBuffer(19) = 0
        ConfBuffer(20) = 0

        ' Up to 11 attempts run (rt 0 to 10), and only a SendSerialData return of 1 counts as
        ' success. Using them all up goes to RelayError with targetrelay 0, so the user sees the
        ' plain write error.
        res = False
        For rt = 0 To 10
            If (SendSerialData(ConfBuffer) = 1) Then
                res = True
                Exit For
            End If
        Next
        If Not res Then
            GoTo RelayError
        End If

        ' The second frame has the same header but starts at register 0x020A, again with 6
        ' registers and 12 data bytes, in a freshly zeroed 21-byte buffer.
        ReDim ConfBuffer(20)
        ConfBuffer(0) = CType((RelayAddress), Byte)
        ConfBuffer(1) = &H10
        ConfBuffer(2) = &H2
        ConfBuffer(3) = &HA
        ConfBuffer(4) = &H0
        ConfBuffer(5) = &H6
        ConfBuffer(6) = &HC

        ' DateFormat and TimeFormat share register 0x020A as its high and low bytes. Each later
        ' setting is the low byte of its own register, from 0x020B for ChangeGrp to 0x020F for
        ' RstScroll, and bytes 9, 11, 13, 15 and 17 stay 0.
        ConfBuffer(7) = CType((DateFormat), Byte)
        ConfBuffer(8) = CType((TimeFormat), Byte)
        ConfBuffer(10) = CType((ChangeGrp), Byte)
        ConfBuffer(12) = CType((SettingGrp), Byte)
        ConfBuffer(14) = CType((LCDOnTime), Byte)
        ConfBuffer(16) = CType((LCDBrightness), Byte)
        ConfBuffer(18) = CType((RstScroll), Byte)
        ConfBuffer(19) = 0
        ConfBuffer(20) = 0

        ' Same 11-attempt retry. If it fails here, the first frame has already been accepted.
        res = False
        For rt = 0 To 10
            If (SendSerialData(ConfBuffer) = 1) Then
                res = True
                Exit For
            End If
        Next
        If Not res Then
            GoTo RelayError
        End If

        ' The third frame is shorter: 15 bytes for 3 registers starting at 0x0220, with byte count
        ' 6, data in bytes 7-12 and the CRC position at bytes 13-14.
        ReDim ConfBuffer(14)
        ConfBuffer(0) = CType((RelayAddress), Byte)
        ConfBuffer(1) = &H10
        ConfBuffer(2) = &H2
        ConfBuffer(3) = &H20
        ConfBuffer(4) = &H0
        ConfBuffer(5) = &H3
        ConfBuffer(6) = &H6
        ' Byte 7 stays 0, so DmdYesNo is the low byte of 0x0220, while IdmdThreshold and tIdmdDly
        ' fill 0x0221 and 0x0222 in full.
        ConfBuffer(8) = CType((DmdYesNo), Byte)
        Split_Int(IdmdThreshold, tempbyte1, tempbyte2)
        ConfBuffer(9) = tempbyte1
        ConfBuffer(10) = tempbyte2
        Split_Int(tIdmdDly, tempbyte1, tempbyte2)
        ConfBuffer(11) = tempbyte1
        ConfBuffer(12) = tempbyte2
        ConfBuffer(13) = &H0
        ConfBuffer(14) = &H0

        res = False
        For rt = 0 To 10
            If (SendSerialData(ConfBuffer) = 1) Then
                res = True
                Exit For
            End If
        Next
        If Not res Then
            GoTo RelayError
        End If

        'function to write 3 word
        ReDim ConfBuffer(14)
        ' The fourth frame uses the same 3-register layout at 0x0230, where CLPULevel, CLPUDelay
        ' and CLPUElement each take one full register.
        ConfBuffer(0) = CType((RelayAddress), Byte)
        ConfBuffer(1) = &H10
        ConfBuffer(2) = &H2
        ConfBuffer(3) = &H30
        ConfBuffer(4) = &H0
        ConfBuffer(5) = &H3
        ConfBuffer(6) = &H6
        Split_Int(CLPULevel, tempbyte1, tempbyte2)
        ConfBuffer(7) = tempbyte1
        ConfBuffer(8) = tempbyte2
        Split_Int(CLPUDelay, tempbyte1, tempbyte2)
        ConfBuffer(9) = tempbyte1
        ConfBuffer(10) = tempbyte2
        Split_Int(CLPUElement, tempbyte1, tempbyte2)
        ConfBuffer(11) = tempbyte1
        ConfBuffer(12) = tempbyte2
        ConfBuffer(13) = &H0
        ConfBuffer(14) = &H0


        res = False
        For rt = 0 To 10
            If (SendSerialData(ConfBuffer) = 1) Then
                res = True
                Exit For
            End If
        Next
        If Not res Then
            GoTo RelayError
        End If

        ' Sent only when the sync-time box is ticked. It writes 4 registers starting at 0x0206,
        ' which lies between the first two frames' ranges, so a 17-byte buffer carries 8 data
        ' bytes in bytes 7-14.
        If ctrSynTime_MK2200L.Checked Then
            ReDim ConfBuffer(16)
            ConfBuffer(0) = CType((RelayAddress), Byte)
            ConfBuffer(1) = &H10
            ConfBuffer(2) = &H2
            ConfBuffer(3) = &H6
            ConfBuffer(4) = &H0
            ConfBuffer(5) = &H4
            ConfBuffer(6) = &H8

            ' Now is read once into sync_time, so the year, date and time fields all describe the
            ' same instant even if a second boundary passes while the buffer is filled.
            Dim sync_time As DateTime = Now
            ' Byte 7 stays 0, so the year is the low byte of 0x0206, given as an offset from 2000:
            ' a year of 2000 + n is sent as n. A clock earlier than 2000 would give a negative
            ' offset, so the fixed value 10 is sent instead.
            If sync_time.Year < 2000 Then
                ConfBuffer(8) = 10
            Else
                ConfBuffer(8) = CType((sync_time.Year - 2000), Byte) 'year
            End If
            ' Month and day share register 0x0207, and hour and minute share 0x0208, each pair as
            ' high and low bytes.
            ConfBuffer(9) = CType((sync_time.Month), Byte) 'month
            ConfBuffer(10) = CType((sync_time.Day), Byte) 'day
            ConfBuffer(11) = CType((sync_time.Hour), Byte) 'hour
            ConfBuffer(12) = CType((sync_time.Minute), Byte) 'minute
            ' Seconds and milliseconds are folded into register 0x0209 as milliseconds within the
            ' minute. For example, 56 s 789 ms gives 56*1000+789 = 56789, and the largest possible
            ' value, 59999, still fits in 16 bits.
            Split_Int(CUInt((sync_time.Second * 1000 + sync_time.Millisecond)), tempbyte1, tempbyte2)
            ConfBuffer(13) = tempbyte1
            ConfBuffer(14) = tempbyte2
            ConfBuffer(15) = 0
            ConfBuffer(16) = 0

            res = False
            For rt = 0 To 10
                If (SendSerialData(ConfBuffer) = 1) Then
                    res = True
                    Exit For
                End If
            Next
            If Not res Then
                GoTo RelayError
            End If
        End If


        ' Reached only after every frame, including the optional clock frame, has returned 1. The
        ' cursor is restored before returning True.
        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True

' Shared failure exit for the model check and every send loop. targetrelay is 1 only when the
' model check returned 2.
RelayError:
        If targetrelay = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False

    End Function

#Region "Resource Settings"
    ''' <summary>
    ''' Ticking the box enables the group 2 low-set threshold and delay-type controls, then lets
    ''' ShowHideILow_G2_MK2200L choose between the curve/TMS pair and the fixed delay. Unticking
    ''' disables the whole block, including both alternatives.
    ''' </summary>
    Private Sub ctrILowYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowYes_G2_MK2200L.CheckedChanged
        If ctrILowYes_G2_MK2200L.Checked Then
            lblThreshold1Grp2.Enabled = True
            ctrILowThreshold_G2_MK2200L.Enabled = True
            lbl_xln1Grp2.Enabled = True
            lblDelayType1Grp2.Enabled = True
            ctrILowDlyType_G2_MK2200L.Enabled = True
            ShowHideILow_G2_MK2200L()
        Else
            lblThreshold1Grp2.Enabled = False
            ctrILowThreshold_G2_MK2200L.Enabled = False
            lbl_xln1Grp2.Enabled = False
            lblDelayType1Grp2.Enabled = False
            ctrILowDlyType_G2_MK2200L.Enabled = False
            lbl_IDMTCurve1Grp2.Enabled = False
            ctrILowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktl1Grp2.Enabled = False
            ctrILowTms_G2_MK2200L.Enabled = False
            lbl_tl1Grp2.Enabled = False
            ctrILowDly_G2_MK2200L.Enabled = False
            lbl_sec1Grp2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The guard stops a delay-type change from re-enabling controls while the element is switched
    ''' off. SelectedIndex 1 enables the IDMT curve and TMS and greys the fixed delay. Any other
    ''' index, including -1 for no selection, does the reverse.
    ''' </summary>
    Private Sub ShowHideILow_G2_MK2200L()
        If Not ctrILowYes_G2_MK2200L.Checked Then Exit Sub
        If ctrILowDlyType_G2_MK2200L.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp2.Enabled = True
            ctrILowIDMTCurve_G2_MK2200L.Enabled = True
            lbl_ktl1Grp2.Enabled = True
            ctrILowTms_G2_MK2200L.Enabled = True
            lbl_tl1Grp2.Enabled = False
            ctrILowDly_G2_MK2200L.Enabled = False
            lbl_sec1Grp2.Enabled = False
        Else
            lbl_IDMTCurve1Grp2.Enabled = False
            ctrILowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktl1Grp2.Enabled = False
            ctrILowTms_G2_MK2200L.Enabled = False
            lbl_tl1Grp2.Enabled = True
            ctrILowDly_G2_MK2200L.Enabled = True
            lbl_sec1Grp2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Group 1 version of the group 2 handler above: it enables controls and then calls ShowHide in
    ''' the same order, and disables everything when unticked.
    ''' </summary>
    Private Sub ctrILowYes_G1_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowYes_G1_MK2200L.CheckedChanged
        If ctrILowYes_G1_MK2200L.Checked Then
            lblThreshold1_Grp1_MK2200L.Enabled = True
            ctrILowThreshold_G1_MK2200L.Enabled = True
            lbl_xlnGrp1.Enabled = True
            lblDelayTypeGrp1.Enabled = True
            ctrILowDlyType_G1_MK2200L.Enabled = True
            ShowHideILow_G1_MK2200L()
        Else
            lblThreshold1_Grp1_MK2200L.Enabled = False
            ctrILowThreshold_G1_MK2200L.Enabled = False
            lbl_xlnGrp1.Enabled = False
            lblDelayTypeGrp1.Enabled = False
            ctrILowDlyType_G1_MK2200L.Enabled = False
            lblIDMTCurveGrp1.Enabled = False
            ctrILowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_ktlGrp1.Enabled = False
            ctrILowTms_G1_MK2200L.Enabled = False
            lbl_tlGrp1.Enabled = False
            ctrILowDly_G1_MK2200L.Enabled = False
            lbl_secGrp1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same curve-versus-fixed-delay rule to the X30 group 1 controls, and changes
    ''' nothing while ctrILowYes_G1_X30 is unticked.
    ''' </summary>
    Private Sub ShowHideILow_G1_X30()
        If Not ctrILowYes_G1_X30.Checked Then Exit Sub
        If ctrILowDlyType_G1_X30.SelectedIndex = 1 Then
            lblIDMTCurveGrp1_X30.Enabled = True
            ctrILowIDMTCurve_G1_X30.Enabled = True
            lbl_ktlGrp1_X30.Enabled = True
            ctrILowTms_G1_X30.Enabled = True
            lbl_tlGrp1_X30.Enabled = False
            ctrILowDly_G1_X30.Enabled = False
            lbl_secGrp1_X30.Enabled = False
        Else
            lblIDMTCurveGrp1_X30.Enabled = False
            ctrILowIDMTCurve_G1_X30.Enabled = False
            lbl_ktlGrp1_X30.Enabled = False
            ctrILowTms_G1_X30.Enabled = False
            lbl_tlGrp1_X30.Enabled = True
            ctrILowDly_G1_X30.Enabled = True
            lbl_secGrp1_X30.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule to the X30 group 2 controls, guarded by ctrILowYes_G2_X30.
    ''' </summary>
    Private Sub ShowHideILow_G2_X30()
        If Not ctrILowYes_G2_X30.Checked Then Exit Sub
        If ctrILowDlyType_G2_X30.SelectedIndex = 1 Then
            lblIDMTCurveGrp2_X30.Enabled = True
            ctrILowIDMTCurve_G2_X30.Enabled = True
            lbl_ktlGrp2_X30.Enabled = True
            ctrILowTms_G2_X30.Enabled = True
            lbl_tlGrp2_X30.Enabled = False
            ctrILowDly_G2_X30.Enabled = False
            lbl_secGrp2_X30.Enabled = False
        Else
            lblIDMTCurveGrp2_X30.Enabled = False
            ctrILowIDMTCurve_G2_X30.Enabled = False
            lbl_ktlGrp2_X30.Enabled = False
            ctrILowTms_G2_X30.Enabled = False
            lbl_tlGrp2_X30.Enabled = True
            ctrILowDly_G2_X30.Enabled = True
            lbl_secGrp2_X30.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Group 1 MK2200L version. It is called both from the enable-box handler and from the
    ''' delay-type SelectedIndexChanged handler, so the usable controls follow changes to either
    ''' one.
    ''' </summary>
    Private Sub ShowHideILow_G1_MK2200L()
        If Not ctrILowYes_G1_MK2200L.Checked Then Exit Sub
        If ctrILowDlyType_G1_MK2200L.SelectedIndex = 1 Then
            lblIDMTCurveGrp1.Enabled = True
            ctrILowIDMTCurve_G1_MK2200L.Enabled = True
            lbl_ktlGrp1.Enabled = True
            ctrILowTms_G1_MK2200L.Enabled = True
            lbl_tlGrp1.Enabled = False
            ctrILowDly_G1_MK2200L.Enabled = False
            lbl_secGrp1.Enabled = False
        Else
            lblIDMTCurveGrp1.Enabled = False
            ctrILowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_ktlGrp1.Enabled = False
            ctrILowTms_G1_MK2200L.Enabled = False
            lbl_tlGrp1.Enabled = True
            ctrILowDly_G1_MK2200L.Enabled = True
            lbl_secGrp1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Key presses in the group 1 element boxes only set key_pressed to 1, like the handlers at the
    ''' top of the file.
    ''' </summary>
    Private Sub ctrILowThreshold_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Every ValueChanged handler in this region follows the same order. First VarStep gets the
    ''' previous value, the new value and the control's Increment. Next DecimalPlaces is set from
    ''' DecimalPoint of the new value. Only then is the stored old value replaced, so the next
    ''' change is compared against this one. Moving that last step ahead of VarStep would hand
    ''' VarStep equal old and new values.
    ''' </summary>
    Private Sub ctrILowThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowThreshold_G1_MK2200L.ValueChanged
        VarStep(oldctrILowThreshold_G1, ctrILowThreshold_G1_MK2200L.Value, ctrILowThreshold_G1_MK2200L.Increment)
        ctrILowThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrILowThreshold_G1_MK2200L.Value)
        oldctrILowThreshold_G1 = ctrILowThreshold_G1_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Re-evaluates which delay controls can be used whenever the delay type changes.
    ''' </summary>
    Private Sub ctrILowDlyType_G1_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G1_MK2200L.SelectedIndexChanged
        ShowHideILow_G1_MK2200L()
    End Sub

    Private Sub ctrILowTms_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowTms_G1_MK2200L.ValueChanged
        VarStep(oldctrILowTms_G1, ctrILowTms_G1_MK2200L.Value, ctrILowTms_G1_MK2200L.Increment)
        ctrILowTms_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrILowTms_G1_MK2200L.Value)
        oldctrILowTms_G1 = ctrILowTms_G1_MK2200L.Value
    End Sub

    Private Sub ctrILowTms_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowTms_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrILowDly_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrILowDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDly_G1_MK2200L.ValueChanged
        VarStep(oldctrILowDly_G1, ctrILowDly_G1_MK2200L.Value, ctrILowDly_G1_MK2200L.Increment)
        ctrILowDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrILowDly_G1_MK2200L.Value)
        oldctrILowDly_G1 = ctrILowDly_G1_MK2200L.Value
    End Sub

    ''' <summary>
    ''' The high-set element has no delay-type choice, so ticking or unticking enables or disables
    ''' its threshold and delay controls directly.
    ''' </summary>
    Private Sub ctrIHighYes_G1_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G1_MK2200L.CheckedChanged
        If ctrIHighYes_G1_MK2200L.Checked Then
            lblThreshold1Grp1_MK2200L.Enabled = True
            ctrIHighThreshold_G1_MK2200L.Enabled = True
            lbl_xln1Grp1.Enabled = True
            lbl_tl1Grp1_MK2200L.Enabled = True
            ctrIHighDly_G1_MK2200L.Enabled = True
            lbl_sec1Grp1.Enabled = True
        Else
            lblThreshold1Grp1_MK2200L.Enabled = False
            ctrIHighThreshold_G1_MK2200L.Enabled = False
            lbl_xln1Grp1.Enabled = False
            lbl_tl1Grp1_MK2200L.Enabled = False
            ctrIHighDly_G1_MK2200L.Enabled = False
            lbl_sec1Grp1.Enabled = False
        End If
    End Sub

    Private Sub ctrIHighThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighThreshold_G1_MK2200L.ValueChanged
        VarStep(oldctrIHighThreshold_G1, ctrIHighThreshold_G1_MK2200L.Value, ctrIHighThreshold_G1_MK2200L.Increment)
        ctrIHighThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighThreshold_G1_MK2200L.Value)
        oldctrIHighThreshold_G1 = ctrIHighThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrIHighThreshold_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIHighDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighDly_G1_MK2200L.ValueChanged
        VarStep(oldctrIHighDly_G1, ctrIHighDly_G1_MK2200L.Value, ctrIHighDly_G1_MK2200L.Increment)
        ctrIHighDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighDly_G1_MK2200L.Value)
        oldctrIHighDly_G1 = ctrIHighDly_G1_MK2200L.Value
    End Sub

    Private Sub ctrIHighDly_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same direct enable and disable for the second high-set element, whose block also includes
    ''' the ctrIxHighSample control and its label.
    ''' </summary>
    Private Sub ctrIxHighYes_G1_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G1_MK2200L.CheckedChanged
        If ctrIxHighYes_G1_MK2200L.Checked Then
            lblSampleGrp1.Enabled = True
            ctrIxHighSample_G1_MK2200L.Enabled = True
            lblThreshold2Grp1.Enabled = True
            ctrIxHighThreshold_G1_MK2200L.Enabled = True
            lbl_xln2Grp1.Enabled = True
            lbl_tl2Grp1.Enabled = True
            ctrIxHighDly_G1_MK2200L.Enabled = True
            lbl_sec2Grp1.Enabled = True
        Else
            lblSampleGrp1.Enabled = False
            ctrIxHighSample_G1_MK2200L.Enabled = False
            lblThreshold2Grp1.Enabled = False
            ctrIxHighThreshold_G1_MK2200L.Enabled = False
            lbl_xln2Grp1.Enabled = False
            lbl_tl2Grp1.Enabled = False
            ctrIxHighDly_G1_MK2200L.Enabled = False
            lbl_sec2Grp1.Enabled = False
        End If
    End Sub

    Private Sub ctrIxHighThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighThreshold_G1_MK2200L.ValueChanged
        VarStep(oldctrIxHighThreshold_G1, ctrIxHighThreshold_G1_MK2200L.Value, ctrIxHighThreshold_G1_MK2200L.Increment)
        ctrIxHighThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighThreshold_G1_MK2200L.Value)
        oldctrIxHighThreshold_G1 = ctrIxHighThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrIxHighThreshold_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIxHighDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighDly_G1_MK2200L.ValueChanged
        VarStep(oldctrIxHighDly_G1, ctrIxHighDly_G1_MK2200L.Value, ctrIxHighDly_G1_MK2200L.Increment)
        ctrIxHighDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighDly_G1_MK2200L.Value)
        oldctrIxHighDly_G1 = ctrIxHighDly_G1_MK2200L.Value
    End Sub

    Private Sub ctrIxHighDly_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same pattern as the low-set current handlers. Ticking enables the threshold and delay type,
    ''' then ShowHideEFLow_G1_MK2200L chooses the curve/TMS pair or the fixed delay. Unticking
    ''' disables all of them.
    ''' </summary>
    Private Sub ctrEFLowYes_G1_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G1_MK2200L.CheckedChanged
        If ctrEFLowYes_G1_MK2200L.Checked Then
            lblThreshold3Grp1.Enabled = True
            ctrEFLowThreshold_G1_MK2200L.Enabled = True
            lbl_xln3Grp1.Enabled = True
            lblDelayType1Grp1.Enabled = True
            ctrEFLowDlyType_G1_MK2200L.Enabled = True
            ShowHideEFLow_G1_MK2200L()
        Else
            lblThreshold3Grp1.Enabled = False
            ctrEFLowThreshold_G1_MK2200L.Enabled = False
            lbl_xln3Grp1.Enabled = False
            lblDelayType1Grp1.Enabled = False
            ctrEFLowDlyType_G1_MK2200L.Enabled = False
            lbl_xln3Grp1.Enabled = False
            ctrEFLowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_IDMTCurve1Grp1.Enabled = False
            ctrEFLowTMS_G1_MK2200L.Enabled = False
            lbl_ktloGrp1.Enabled = False
            ctrEFLowDly_G1_MK2200L.Enabled = False
            lbl_tloGrp1.Enabled = False
            lbl_sec3Grp1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the other ShowHide routines: index 1 enables the curve and TMS, and any other
    ''' index enables the fixed delay. Nothing changes while ctrEFLowYes_G1_MK2200L is unticked.
    ''' </summary>
    Private Sub ShowHideEFLow_G1_MK2200L()
        If Not ctrEFLowYes_G1_MK2200L.Checked Then Exit Sub
        If ctrEFLowDlyType_G1_MK2200L.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp1.Enabled = True
            ctrEFLowIDMTCurve_G1_MK2200L.Enabled = True
            lbl_ktloGrp1.Enabled = True
            ctrEFLowTMS_G1_MK2200L.Enabled = True
            lbl_tloGrp1.Enabled = False
            ctrEFLowDly_G1_MK2200L.Enabled = False
            lbl_sec3Grp1.Enabled = False
        Else
            lbl_IDMTCurve1Grp1.Enabled = False
            ctrEFLowIDMTCurve_G1_MK2200L.Enabled = False
            lbl_ktloGrp1.Enabled = False
            ctrEFLowTMS_G1_MK2200L.Enabled = False
            lbl_tloGrp1.Enabled = True
            ctrEFLowDly_G1_MK2200L.Enabled = True
            lbl_sec3Grp1.Enabled = True
        End If
    End Sub

    Private Sub ctrEFLowThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G1_MK2200L.ValueChanged
        VarStep(oldctrEFLowThreshold_G1, ctrEFLowThreshold_G1_MK2200L.Value, ctrEFLowThreshold_G1_MK2200L.Increment)
        ctrEFLowThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G1_MK2200L.Value)
        oldctrEFLowThreshold_G1 = ctrEFLowThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFLowThreshold_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDlyType_G1_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G1_MK2200L.SelectedIndexChanged
        ShowHideEFLow_G1_MK2200L()
    End Sub

    Private Sub ctrEFLowTMS_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTMS_G1_MK2200L.ValueChanged
        VarStep(oldctrEFLowTMS_G1, ctrEFLowTMS_G1_MK2200L.Value, ctrEFLowTMS_G1_MK2200L.Increment)
        ctrEFLowTMS_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowTMS_G1_MK2200L.Value)
        oldctrEFLowTMS_G1 = ctrEFLowTMS_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFLowTMS_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTMS_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G1_MK2200L.ValueChanged
        VarStep(oldctrEFLowDly_G1, ctrEFLowDly_G1_MK2200L.Value, ctrEFLowDly_G1_MK2200L.Increment)
        ctrEFLowDly_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowDly_G1_MK2200L.Value)
        oldctrEFLowDly_G1 = ctrEFLowDly_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFLowDly_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Like the high-set current element, this one switches its threshold and delay controls
    ''' directly, with no delay-type choice.
    ''' </summary>
    Private Sub ctrEFHighYes_G1_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G1_MK2200L.CheckedChanged
        If ctrEFHighYes_G1_MK2200L.Checked Then
            lblThreshold4Grp1.Enabled = True
            ctrEFHighThreshold_G1_MK2200L.Enabled = True
            lbl_xln4Grp1.Enabled = True
            lbl_tlo1Grp1.Enabled = True
            ctrEFHighDly_G1_MK2200L.Enabled = True
            lbl_sec4Grp1.Enabled = True
        Else
            lblThreshold4Grp1.Enabled = False
            ctrEFHighThreshold_G1_MK2200L.Enabled = False
            lbl_xln4Grp1.Enabled = False
            lbl_tlo1Grp1.Enabled = False
            ctrEFHighDly_G1_MK2200L.Enabled = False
            lbl_sec4Grp1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The last threshold in the region, following the same order: VarStep, then DecimalPlaces,
    ''' then the old-value update.
    ''' </summary>
    Private Sub ctrEFHighThreshold_G1_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G1_MK2200L.ValueChanged
        VarStep(oldctrEFHighThreshold_G1, ctrEFHighThreshold_G1_MK2200L.Value, ctrEFHighThreshold_G1_MK2200L.Increment)
        ctrEFHighThreshold_G1_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G1_MK2200L.Value)
        oldctrEFHighThreshold_G1 = ctrEFHighThreshold_G1_MK2200L.Value
    End Sub

    Private Sub ctrEFHighThreshold_G1_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G1_MK2200L.KeyPress
        key_pressed = 1
    End Sub

#End Region

End Class
