' Handles the form's write actions, auto-update polling and status-bar clock for several relay
' models, each with its own tab. A write starts in a button handler, which asks for confirmation,
' opens the serial port and calls per-section functions. Each section function stops auto-update,
' confirms the connected model with a check_model call, sends byte frames through SendSerialData
' with retries, and reports through Show_Status1. Polling runs from per-model timers; each tick
' first services the shared request flags, then reads status unless bypass_auto_update or ReEntry
' is set. The selected tab decides which model's routine runs in the write, stop and clock code.
Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' When checked, only the threshold and delay-type controls are switched on directly, and
    ''' ShowHideEFLow_G1_X20 then decides the curve, TMS and delay controls. When unchecked, all of
    ''' them are switched off here, including those that ShowHideEFLow_G1_X20 would otherwise
    ''' manage.
    ''' </summary>
    Private Sub ctrEFLowYes_G1_X20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G1_X20.CheckedChanged
        If (ctrEFLowYes_G1_X20.Checked = True) Then
            lblThreshold1Grp1_X20.Enabled = True
            ctrEFLowThreshold_G1_X20.Enabled = True
            lbl_xln1Grp1_X20.Enabled = True
            lblDelayType1Grp1_X20.Enabled = True
            ctrEFLowDlyType_G1_X20.Enabled = True
            ShowHideEFLow_G1_X20()
        Else
            lblThreshold1Grp1_X20.Enabled = False
            ctrEFLowThreshold_G1_X20.Enabled = False
            lbl_xln1Grp1_X20.Enabled = False
            lblDelayType1Grp1_X20.Enabled = False
            ctrEFLowDlyType_G1_X20.Enabled = False

            lbl_xln1Grp1_X20.Enabled = False
            ctrEFLowIDMTCurve_G1_X20.Enabled = False
            lbl_IDMTCurve1Grp1_X20.Enabled = False

            ctrEFLowTMS_G1_X20.Enabled = False
            lbl_ktlo1Grp1_X20.Enabled = False

            ctrEFLowDly_G1_X20.Enabled = False
            lbl_tlo1Grp1_X20.Enabled = False
            lbl_sec1Grp1_X20.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the full write for the first selected tab, checked in the order MK2200L, X30, X20, X10,
    ''' X15. With any other tab selected, nothing is written.
    ''' </summary>
    Private Sub btnWriteAllSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteAllSet.Click
        If UiTab1.TabPages("MK2200L_Config").Selected = True Then
            WriteSettingToRelay_MK2200L()
            Exit Sub
        End If
        If UiTab1.TabPages("X30_Config").Selected = True Then
            WriteSettingToRelay_X30L()
            Exit Sub
        End If
        If UiTab1.TabPages("X20_Config").Selected = True Then
            WriteSettingToRelay_X20L()
            Exit Sub
        End If
        If UiTab1.TabPages("X10_Config").Selected = True Then
            WriteSettingToRelay_X10()
            Exit Sub
        End If
        If UiTab1.TabPages("X15_Config").Selected = True Then
            WriteSettingToRelay_X15()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Full write for the MK2200L tab. After the user confirms and the port opens, it sends
    ''' configuration, protection group 1, protection group 2, inputs and outputs, in that order.
    ''' The first step that returns False skips all the steps after it.
    ''' </summary>
    Private Sub WriteSettingToRelay_MK2200L()
        FailCount = 0
        Dim result As MsgBoxResult
        ' Confirm_write_setting("ALL") must return Ok; any other answer falls through to label 0
        ' with nothing sent.
        result = Confirm_write_setting("ALL")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                Me.Cursor = Cursors.WaitCursor
                Disble_buttons_MK2200L()

                ' Each step's result is compared with False. The step functions shown in this file
                ' report their own error status before returning False, so label 0 only has to
                ' restore the cursor and buttons.
                If Configuration_to_Relay_MK2200L() = False Then GoTo 0
                If Protection_G1_to_Relay_MK2200L() = False Then GoTo 0
                If Protection_G2_to_Relay_MK2200L() = False Then GoTo 0
                If Input_to_Relay_MK2200L() = False Then GoTo 0
                If Output_to_Relay_MK2200L() = False Then GoTo 0
            End If
        End If
0:

        ' Reached on success, on a failing step, on cancel and when the port fails to open. The
        ' buttons are therefore re-enabled even on paths that never disabled them.
        Me.Cursor = Cursors.Default
        Enable_buttons_MK2200L()

    End Sub

    ''' <summary>
    ''' Same sequence as the MK2200L write, using the X30 step functions and button set. Like the
    ''' MK2200L and X20 writes, it does not call gotWriteAccess.
    ''' </summary>
    Private Sub WriteSettingToRelay_X30L()
        FailCount = 0
        Dim result As MsgBoxResult
        result = Confirm_write_setting("ALL")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                Me.Cursor = Cursors.WaitCursor
                Disble_buttons_X30()

                If Configuration_to_Relay_X30() = False Then GoTo 0
                If Protection_G1_to_Relay_X30() = False Then GoTo 0
                If Protection_G2_to_Relay_X30() = False Then GoTo 0
                If Input_to_Relay_X30() = False Then GoTo 0
                If Output_to_Relay_X30() = False Then GoTo 0
            End If
        End If
0:

        Me.Cursor = Cursors.Default
        Enable_buttons_X30()

    End Sub

    ''' <summary>
    ''' Like the other full writes, except that gotWriteAccess must also return True after the port
    ''' opens. Otherwise "Write Error" is shown and nothing is sent.
    ''' </summary>
    Private Sub WriteSettingToRelay_X10()
        FailCount = 0
        Dim result As MsgBoxResult
        result = Confirm_write_setting("ALL")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                If gotWriteAccess() = True Then
                    Me.Cursor = Cursors.WaitCursor
                    Disble_buttons_X10()

                    If Configuration_to_Relay_X10() = False Then GoTo 0
                    If Protection_G1_to_Relay_X10() = False Then GoTo 0
                    If Protection_G2_to_Relay_X10() = False Then GoTo 0
                    If Input_to_Relay_X10() = False Then GoTo 0
                    If Output_to_Relay_X10() = False Then GoTo 0
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
0:

        Me.Cursor = Cursors.Default
        Enable_buttons_X10()

    End Sub

    ''' <summary>
    ''' Same flow as the X10 write, including the gotWriteAccess check, but with the X15 step
    ''' functions.
    ''' </summary>
    Private Sub WriteSettingToRelay_X15()
        FailCount = 0
        Dim result As MsgBoxResult
        result = Confirm_write_setting("ALL")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                If gotWriteAccess() = True Then

                    Me.Cursor = Cursors.WaitCursor
                    Disble_buttons_X15()

                    If Configuration_to_Relay_X15() = False Then GoTo 0
                    If Protection_G1_to_Relay_X15() = False Then GoTo 0
                    If Protection_G2_to_Relay_X15() = False Then GoTo 0
                    If Input_to_Relay_X15() = False Then GoTo 0
                    If Output_to_Relay_X15() = False Then GoTo 0
                Else
                    Show_Status1("Write Error", 1)
                End If
            End If
        End If
0:

        Me.Cursor = Cursors.Default
        Enable_buttons_X15()

    End Sub

    ''' <summary>
    ''' Same flow as the MK2200L write with the X20 functions; no write-access check is made.
    ''' </summary>
    Private Sub WriteSettingToRelay_X20L()
        FailCount = 0
        Dim result As MsgBoxResult
        result = Confirm_write_setting("ALL")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                Me.Cursor = Cursors.WaitCursor
                Disble_buttons_X20()

                If Configuration_to_Relay_X20() = False Then GoTo 0
                If Protection_G1_to_Relay_X20() = False Then GoTo 0
                If Protection_G2_to_Relay_X20() = False Then GoTo 0
                If Input_to_Relay_X20() = False Then GoTo 0
                If Output_to_Relay_X20() = False Then GoTo 0
            End If
        End If
0:

        Me.Cursor = Cursors.Default
        Enable_buttons_X20()

    End Sub
    ''' <summary>
    ''' Writes only the X30 output settings, with the buttons disabled around the call. The
    ''' True/False result is ignored here, because the function has already shown its own status.
    ''' </summary>
    Private Sub btnWriteOutputSet_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteOutputSet_X30.Click
        Dim result As MsgBoxResult
        result = Confirm_write_setting("Output")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                Disble_buttons_X30()
                Output_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the X30 output settings as four frames, one per output, after confirming that the
    ''' connected relay is an X30. It has no declared return type, so it returns True or False as
    ''' Object, and callers compare that with False. Any failure jumps to label 0, which reports
    ''' either a wrong relay or a generic write error and then restores the cursor.
    ''' </summary>
    Private Function Output_to_Relay_X30()
        Dim myframe() As Byte
        Dim myframe2() As Byte
        Dim HighB, LowB As Byte
        Dim i As Integer
        Dim isOk As Boolean
        Dim fRes As Integer
        Dim FailDueToOtherRelay As Integer
        FailDueToOtherRelay = 0
        ' Output_to_Set_X30 runs before the model check, so it runs even when the write is later
        ' abandoned.
        Output_to_Set_X30()

        Me.Cursor = Cursors.WaitCursor
        ' Disables the selected tab's polling timer so that no tick starts a status read while
        ' these frames are sent. Polling is not switched back on afterwards.
        StopAutoUpdate()
        isOk = False
        ' Makes up to six model checks. A result of 1 accepts the relay, 2 stops at once and marks
        ' a wrong relay, and any other value retries. If all six return something else, isOk stays
        ' False and FailDueToOtherRelay stays 0, which gives "Write Error".
        For i = 0 To 5
            fRes = check_model_X30()
            If fRes = 1 Then
                isOk = True


                FailDueToOtherRelay = 0
                Exit For
            End If

            If fRes = 2 Then
                FailDueToOtherRelay = 1
                Exit For
            End If

        Next

        ' A wrong relay or six failed checks ends the write here, before any frame is built.
        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Writing to Relay...", 0)

        ' The frame has 17 bytes (indices 0 to 16). Bytes 4-5 hold a count of 4 and byte 6 a byte
        ' count of 8, matching four two-byte values in bytes 7 to 14. New Byte arrays start at
        ' zero, so the single-byte settings in bytes 8 and 12 get a zero high byte in 7 and 11,
        ' and slot 9-10 is all zero.
        myframe = New Byte(16) {}
        myframe(0) = RelayAddress
        myframe(1) = &H10
        myframe(2) = &H2
        myframe(3) = &H6F
        myframe(4) = &H0
        myframe(5) = &H4
        myframe(6) = &H8
        myframe(8) = IRFYesNo
        myframe(10) = &H0
        myframe(12) = Op1Rst
        ' Split_Int fills HighB and LowB, which are stored high byte first: HighB at 13, then LowB
        ' at 14.
        Split_Int(Op1Link, HighB, LowB)
        myframe(13) = HighB
        myframe(14) = LowB
        myframe(15) = 0
        myframe(16) = 0

        ' Each frame is tried up to 11 times (i = 0 to 10), and only a SendSerialData result of 1
        ' counts as sent. A frame that never sends ends the whole write, leaving the earlier
        ' outputs already written and the later ones unwritten.
        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe) ' Op1Link
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        ' Outputs 2 to 4 share a 19-byte layout: a count of 5 and a byte count of 10 for five
        ' two-byte values in bytes 7 to 16. These are Func at 8, Rst at 10, Link at 11-12,
        ' CBFP_InclAux at 14 and CBFP_Dly at 15-16. The value in bytes 2-3 steps by 5 across
        ' outputs 2, 3 and 4 (&H0275, &H027A, &H027F), the same as that count.
        myframe2 = New Byte(18) {}
        myframe2(0) = RelayAddress
        myframe2(1) = &H10
        myframe2(2) = &H2
        myframe2(3) = &H75
        myframe2(4) = &H0
        myframe2(5) = &H5
        myframe2(6) = &HA
        myframe2(8) = Op2Func
        myframe2(10) = Op2Rst

        Split_Int(Op2Link, HighB, LowB)

        myframe2(11) = HighB
        myframe2(12) = LowB
        myframe2(14) = Op2CBFP_InclAux

        Split_Int(Op2CBFP_Dly, HighB, LowB)

        myframe2(15) = HighB
        myframe2(16) = LowB
        myframe2(17) = 0
        myframe2(18) = 0

        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe2)
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        ' A fresh array is made for each output so no byte from the previous frame carries over;
        ' bytes 7, 9 and 13 rely on being zero.
        myframe2 = New Byte(18) {}
        myframe2(0) = RelayAddress
        myframe2(1) = &H10
        myframe2(2) = &H2
        myframe2(3) = &H7A
        myframe2(4) = &H0
        myframe2(5) = &H5
        myframe2(6) = &HA
        myframe2(8) = Op3Func
        myframe2(10) = Op3Rst

        Split_Int(Op3Link, HighB, LowB)

        myframe2(11) = HighB
        myframe2(12) = LowB
        myframe2(14) = Op3CBFP_InclAux

        Split_Int(Op3CBFP_Dly, HighB, LowB)

        myframe2(15) = HighB
        myframe2(16) = LowB
        myframe2(17) = 0
        myframe2(18) = 0

        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe2)
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        myframe2 = New Byte(18) {}
        myframe2(0) = RelayAddress
        myframe2(1) = &H10
        myframe2(2) = &H2
        myframe2(3) = &H7F
        myframe2(4) = &H0
        myframe2(5) = &H5
        myframe2(6) = &HA
        myframe2(8) = Op4Func
        myframe2(10) = Op4Rst

        Split_Int(Op4Link, HighB, LowB)

        myframe2(11) = HighB
        myframe2(12) = LowB
        myframe2(14) = Op4CBFP_InclAux
        Split_Int(Op4CBFP_Dly, HighB, LowB)

        myframe2(15) = HighB
        myframe2(16) = LowB
        myframe2(17) = 0
        myframe2(18) = 0

        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe2)
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If


        ' Reached only when the model check and all four frames succeed.
        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True

0:

        'jika model tak sama X30
        If FailDueToOtherRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        Me.Cursor = Cursors.Default
        Return False

    End Function


    ''' <summary>
    ''' Turning auto-update on sets Timer3 to the interval in milliseconds (for example, 2.5 s gives
    ''' 2500). It then reads status once straight away rather than waiting a full interval, and
    ''' disables the manual update button; turning it off reverses this. Either way, the shared
    ''' AutoUpdate flag is updated and the setting is saved.
    ''' </summary>
    Private Sub ctrAutoUpdate_X20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_X20.CheckedChanged
        If ctrAutoUpdate_X20.Checked = True Then
            Me.Timer3.Interval = ctrAutoUpdateInterval_X20.Value * 1000
            Me.Timer3.Enabled = True
            Me.BtnUpdateStatus_X20.Enabled = False
            ReadStatus_X20()
            AutoUpdate = 1
        Else
            Me.Timer3.Enabled = False
            Me.BtnUpdateStatus_X20.Enabled = True
            AutoUpdate = 0
        End If
        to_Write_Window_settings("AutoUpdate")
    End Sub
    ''' <summary>
    ''' Only sets the shared key_pressed flag to 1; nothing in this file clears it.
    ''' </summary>
    Private Sub ctrAutoUpdateInterval_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrAutoUpdateInterval_X20.KeyPress
        key_pressed = 1
    End Sub
    ''' <summary>
    ''' Same as the X-30 handler, with a Static previous value and Timer3 as the timer.
    ''' </summary>
    Private Sub ctrAutoUpdateInterval_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdateInterval_X20.ValueChanged
        ' old_value is 0 on the first change and must be passed to VarStep before it is
        ' overwritten with the new value.
        Static old_value As Single
        VarStep(old_value, ctrAutoUpdateInterval_X20.Value, ctrAutoUpdateInterval_X20.Increment)
        ctrAutoUpdateInterval_X20.DecimalPlaces = DecimalPoint(ctrAutoUpdateInterval_X20.Value)
        old_value = ctrAutoUpdateInterval_X20.Value
        ' Timer3's interval follows the control even while auto-update is off; the CheckedChanged
        ' handler sets it again when polling starts.
        Timer3.Interval = ctrAutoUpdateInterval_X20.Value * 1000
        to_Write_Window_settings("Interval")
    End Sub


    ''' <summary>
    ''' Writes only the X20 inputs, using the same confirm, open-port and disable/enable pattern as
    ''' the X30 output button; the result is not used.
    ''' </summary>
    Private Sub btnWriteInputSet_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteInputSet_X20.Click
        Dim result As MsgBoxResult
        result = Confirm_write_setting("Input")
        If result = MsgBoxResult.Ok Then

            If OpenSerialPort() = True Then
                Disble_buttons_X20()
                Input_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes the X10 input 1 settings as one frame after an X10 model check. It uses the same
    ''' retry counts and failure reporting as the X30 output write.
    ''' </summary>
    Private Function Input_to_Relay_X10()
        Dim myframe() As Byte
        Dim HighB, LowB As Byte
        Dim i As Integer
        Dim isOk As Boolean
        Dim fRes As Integer
        Dim FailDueToOtherRelay As Integer
        FailDueToOtherRelay = 0
        Input_to_Set_X10()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        isOk = False
        For i = 0 To 5
            fRes = check_model_X10()
            If fRes = 1 Then
                isOk = True
                FailDueToOtherRelay = 0
                Exit For
            End If

            If fRes = 2 Then
                FailDueToOtherRelay = 1
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Writing to Relay...", 0)

        ' The 17-byte frame carries a count of 4 and a byte count of 8 for bytes 7 to 14. Ip1Func
        ' and Ip1Type share one two-byte slot (bytes 7 and 8). Ip1Rst sits in the low byte at 10
        ' with byte 9 zero, followed by Ip1AuxTimer at 11-12 and Ip1TCSDly at 13-14, each stored
        ' high byte first.
        myframe = New Byte(16) {}
        myframe(0) = RelayAddress
        myframe(1) = &H10
        myframe(2) = &H2
        myframe(3) = &H40
        myframe(4) = &H0
        myframe(5) = &H4
        myframe(6) = &H8
        myframe(7) = Ip1Func
        myframe(8) = Ip1Type
        myframe(10) = Ip1Rst
        Split_Int(Ip1AuxTimer, HighB, LowB)
        myframe(11) = HighB
        myframe(12) = LowB

        Split_Int(Ip1TCSDly, HighB, LowB)
        myframe(13) = HighB
        myframe(14) = LowB
        myframe(15) = 0
        myframe(16) = 0


        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe)
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next


        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True

0:

        If FailDueToOtherRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        Me.Cursor = Cursors.Default
        Return False


    End Function

    ''' <summary>
    ''' Same frame and steps as the X10 input write, byte for byte, except that it is filled by
    ''' Input_to_Set_X15 and confirmed with check_model_X15.
    ''' </summary>
    Private Function Input_to_Relay_X15()
        Dim myframe() As Byte
        Dim HighB, LowB As Byte
        Dim i As Integer
        Dim isOk As Boolean
        Dim fRes As Integer
        Dim FailDueToOtherRelay As Integer
        FailDueToOtherRelay = 0
        Input_to_Set_X15()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        isOk = False
        For i = 0 To 5
            fRes = check_model_X15()
            If fRes = 1 Then
                isOk = True
                FailDueToOtherRelay = 0
                Exit For
            End If

            If fRes = 2 Then
                FailDueToOtherRelay = 1
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Writing to Relay...", 0)

        myframe = New Byte(16) {}
        myframe(0) = RelayAddress
        myframe(1) = &H10
        myframe(2) = &H2
        myframe(3) = &H40
        myframe(4) = &H0
        myframe(5) = &H4
        myframe(6) = &H8
        myframe(7) = Ip1Func
        myframe(8) = Ip1Type
        myframe(10) = Ip1Rst
        Split_Int(Ip1AuxTimer, HighB, LowB)
        myframe(11) = HighB
        myframe(12) = LowB

        Split_Int(Ip1TCSDly, HighB, LowB)
        myframe(13) = HighB
        myframe(14) = LowB
        myframe(15) = 0
        myframe(16) = 0


        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe)
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next


        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True

0:

        If FailDueToOtherRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        Me.Cursor = Cursors.Default
        Return False


    End Function

    ''' <summary>
    ''' Writes both X20 inputs in one 29-byte frame after an X20 model check, so a single send
    ''' result decides both inputs together.
    ''' </summary>
    Private Function Input_to_Relay_X20()
        Dim myframe() As Byte
        Dim HighB, LowB As Byte
        Dim i As Integer
        Dim isOk As Boolean
        Dim fRes As Integer
        Dim FailDueToOtherRelay As Integer
        FailDueToOtherRelay = 0
        Input_to_Set_X20()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        isOk = False
        For i = 0 To 5
            fRes = check_model_X20()
            If fRes = 1 Then
                isOk = True
                FailDueToOtherRelay = 0
                Exit For
            End If
            If fRes = 2 Then
                FailDueToOtherRelay = 1
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Writing to Relay...", 0)

        ' The count &H0A (10) and byte count &H14 (20) cover bytes 7 to 26, with input 1 in 7-16
        ' and input 2 in 17-26. For each input, Func, Rst and Blk go in low bytes (8, 10 and 12,
        ' or 18, 20 and 22), followed by AuxTimer and TCSDly as two-byte values. Unlike X10, X20
        ' has no Type field.
        myframe = New Byte(28) {}
        myframe(0) = RelayAddress
        myframe(1) = &H10
        myframe(2) = &H2
        myframe(3) = &H40
        myframe(4) = &H0
        myframe(5) = &HA
        myframe(6) = &H14
        myframe(8) = Ip1Func
        myframe(10) = Ip1Rst
        myframe(12) = Ip1Blk
        Split_Int(Ip1AuxTimer, HighB, LowB)
        myframe(13) = HighB
        myframe(14) = LowB

        Split_Int(Ip1TCSDly, HighB, LowB)
        myframe(15) = HighB
        myframe(16) = LowB

        myframe(18) = Ip2Func
        myframe(20) = Ip2Rst
        myframe(22) = Ip2Blk

        Split_Int(Ip2AuxTimer, HighB, LowB)
        myframe(23) = HighB
        myframe(24) = LowB

        Split_Int(Ip2TCSDly, HighB, LowB)
        myframe(25) = HighB
        myframe(26) = LowB
        myframe(27) = 0
        myframe(28) = 0

        isOk = False
        For i = 0 To 10
            fRes = SendSerialData(myframe)
            If fRes = 1 Then
                isOk = True
                Exit For
            End If
        Next

        If isOk = False Then
            GoTo 0
        End If

        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True

0:

        If FailDueToOtherRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False


    End Function



    ''' <summary>
    ''' Handles both the status-bar label and the toolbar button. ShowDialog blocks until the
    ''' settings window closes, and the label is then refreshed at once instead of waiting for
    ''' Timer4.
    ''' </summary>
    Private Sub StatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabel2.Click, tsbCommSetting.Click
        Frm_comm_setting.ShowDialog()
        Show_Comm_setting()

    End Sub

    ' Port, baud rate, parity, stop bits and relay address, as Read_Comm_setting loaded them.
    Private Sub Show_Comm_setting()
        ' Built from the current shared settings on every call; Timer4 also calls it on each tick.
        StatusLabel2.Text = CommPort & ", " & BRATE(BaudRate) & ", " & PRITY_SHOW(Parity) & ", " & SBIT(StopBit) & ", Address " & RelayAddress
    End Sub

    ''' <summary>
    ''' Checks the MK2200L, X30, X20, X10 and MerCs_ELR_Status tabs. If the selected one has
    ''' auto-update on, its box is unchecked, its timer disabled and AutoUpdate cleared. ada records
    ''' whether anything was stopped, and only then are forcestop and the message box triggered. The
    ''' settings write at the end runs in every case.
    ''' </summary>
    Public Sub StopAutoUpdate()
        Dim ada As Integer = 0
        If UiTab1.TabPages("MK2200L_Config").Selected = True Then
            If ctrAutoUpdate_MK2200L.Checked = True Then
                ' Unchecking the box may itself raise CheckedChanged, and for MK2200L and X20 that
                ' handler also disables the timer and clears AutoUpdate. The explicit lines below
                ' give the same end state either way.
                ctrAutoUpdate_MK2200L.Checked = False
                Timer1.Enabled = False
                AutoUpdate = 0
                ada = 1
            End If
        End If
        If UiTab1.TabPages("X30_Config").Selected = True Then
            If ctrAutoUpdate_X30.Checked = True Then
                ctrAutoUpdate_X30.Checked = False
                Timer2.Enabled = False
                AutoUpdate = 0
                ada = 1
            End If
        End If
        If UiTab1.TabPages("X20_Config").Selected = True Then
            If ctrAutoUpdate_X20.Checked = True Then
                ctrAutoUpdate_X20.Checked = False
                Timer3.Enabled = False
                AutoUpdate = 0
                ada = 1
            End If
        End If
        If UiTab1.TabPages("X10_Config").Selected = True Then
            If ctrAutoUpdate_X10.Checked = True Then
                ctrAutoUpdate_X10.Checked = False
                TimerX10.Enabled = False
                AutoUpdate = 0
                ada = 1
            End If
        End If


        If UiTab1.TabPages("MerCs_ELR_Status").Selected = True Then
            If ctrAutoUpdate_MerCsELR.Checked = True Then
                ctrAutoUpdate_MerCsELR.Checked = False
                Timer7.Enabled = False
                AutoUpdate = 0
                ada = 1
            End If
        End If

        If ada = 1 Then
            forcestop = 1
            MsgBox("Auto Update of Status Window will be disabled")
        End If

        Write_Window_settings_AutoUpdate("AutoUpdate")

    End Sub


    ''' <summary>
    ''' MK2200L polling tick. Each request flag that is nonzero runs its action in this order:
    ''' RstMaxAvg_MK2200L, RstThml_MK2200L, ClearSelected_MK2200L, DeleteAllRCRD_MK2200L,
    ''' ControlTrip_MK2200L. Several can run in one tick, and the flags are not cleared here. The
    ''' status read follows only when bypass_auto_update and ReEntry are both 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ResetMaxAvgRq <> 0 Then
            RstMaxAvg_MK2200L()
        End If
        If ResetThmlRq <> 0 Then
            RstThml_MK2200L()
        End If

        If ClearSelectedRq <> 0 Then
            ClearSelected_MK2200L()
        End If

        If DeleteAllRcrdRq <> 0 Then
            DeleteAllRCRD_MK2200L()
        End If

        If ControlTripRq <> 0 Then
            ControlTrip_MK2200L()
        End If

        If bypass_auto_update = 0 Then
            If ReEntry = 0 Then
                ReadStatus_MK2200L()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the X20 handler, using Timer1 and the MK2200L controls.
    ''' </summary>
    Private Sub ctrAutoUpdate_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_MK2200L.CheckedChanged
        If ctrAutoUpdate_MK2200L.Checked = True Then
            Me.Timer1.Interval = ctrAutoUpdateInterval_MK2200L.Value * 1000
            Me.Timer1.Enabled = True
            Me.BtnUpdateStatus_MK2200L.Enabled = False
            ReadStatus_MK2200L()
            AutoUpdate = 1
        Else
            Me.Timer1.Enabled = False
            AutoUpdate = 0
            Me.BtnUpdateStatus_MK2200L.Enabled = True
        End If
        to_Write_Window_settings("AutoUpdate")
    End Sub


    ''' <summary>
    ''' Same as Timer1_Tick but with the X30 actions. The request flags are the same variables, so
    ''' they are acted on by whichever of these timers ticks.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If ResetMaxAvgRq <> 0 Then
            RstMaxAvg_X30()
        End If

        If ResetThmlRq <> 0 Then
            RstThml_X30()
        End If

        If ClearSelectedRq <> 0 Then
            ClearSelected_X30()
        End If

        If DeleteAllRcrdRq <> 0 Then
            DeleteAllRCRD_X30()
        End If

        If ControlTripRq <> 0 Then
            ControlTrip_X30()
        End If

        If bypass_auto_update = 0 Then
            If ReEntry = 0 Then
                ReadStatus_X30()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Updates the clock label on the first selected tab among MK2200L, X30, X20, X15, X10 and
    ''' MerCs_ELR_Status, then returns.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        ' Built from the parts of Now, so dt holds whole seconds only, and the tenths are appended
        ' separately as SubSec.
        Dim dt As New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

        Dim DForm As String
        Dim TForm As String
        Dim SubSec As String

        ' DateFormat 0 puts the day first; any other value puts the month first.
        If DateFormat = 0 Then
            DForm = "dd/MM/yyyy"
        Else
            DForm = "MM/dd/yyyy"
        End If

        ' TimeFormat 1 gives 24-hour time. Any other value gives 12-hour time, with dt's AM/PM
        ' designator placed after the tenths, for example "03:15:42.8 PM".
        If TimeFormat = 1 Then
            TForm = "HH:mm:ss"
            ' Integer division by 100 gives the tenths digit. For example, 849 ms gives
            ' 849 \ 100 = 8, shown as ".8".
            SubSec = "." + (Now.Millisecond \ 100).ToString("0")
        Else
            TForm = "hh:mm:ss"
            SubSec = "." + (Now.Millisecond \ 100).ToString("0") + " " + dt.ToString("tt")
        End If

        If UiTab1.TabPages("MK2200L_Config").Selected = True Then
            ' Only the MK2200L tab uses the Persian date when DateFormat is 2, with three spaces
            ' before the time.
            If DateFormat = 2 Then
                lblDateTime_MK2200L.Text = getPersianDateYYYY_MM_DD(dt) + "   " + dt.ToString(TForm) + SubSec
            Else
                lblDateTime_MK2200L.Text = dt.ToString(DForm + " " + TForm) + SubSec
            End If

            ' The blink label is black only when the tick lands in the first 100 ms of a second,
            ' for example at Millisecond 42 but not at 150.
            If Now.Millisecond < 100 Then
                lblDateTimeBlink_MK2200L.BackColor = Color.Black
            Else
                lblDateTimeBlink_MK2200L.BackColor = Color.Transparent
            End If
            Exit Sub
        End If

        If UiTab1.TabPages("X30_Config").Selected = True Then
            lblDateTime_X30.Text = dt.ToString(DForm + " " + TForm) + SubSec
            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X30.BackColor = Color.Black
            Else
                lblDateTimeBlink_X30.BackColor = Color.Transparent
            End If
            Exit Sub
        End If

        If UiTab1.TabPages("X20_Config").Selected = True Then
            lblDateTime_X20.Text = dt.ToString(DForm + " " + TForm) + SubSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X20.BackColor = Color.Black
            Else
                lblDateTimeBlink_X20.BackColor = Color.Transparent
            End If
            Exit Sub
        End If

        If UiTab1.TabPages("X15_Config").Selected = True Then
            lblDateTime_X15.Text = dt.ToString(DForm + " " + TForm) + SubSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X15.BackColor = Color.Black
            Else
                lblDateTimeBlink_X15.BackColor = Color.Transparent
            End If
            Exit Sub
        End If

        If UiTab1.TabPages("X10_Config").Selected = True Then
            lblDateTime_X10.Text = dt.ToString(DForm + " " + TForm) + SubSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X10.BackColor = Color.Black
            Else
                lblDateTimeBlink_X10.BackColor = Color.Transparent
            End If
            Exit Sub
        End If

        If UiTab1.TabPages("MerCs_ELR_Status").Selected = True Then
            lblDateTime_MerCsELR.Text = dt.ToString(DForm + " " + TForm) + SubSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_MerCsELR.BackColor = Color.Black
            Else
                lblDateTimeBlink_MerCsELR.BackColor = Color.Transparent
            End If
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Refreshes the port state and the communication settings text on every tick.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If SerialPort1.IsOpen = True Then
            Me.StatusLabel3.Text = "Port: Open"
        Else
            Me.StatusLabel3.Text = "Port: Close"
        End If
        Show_Comm_setting()
    End Sub

End Class
