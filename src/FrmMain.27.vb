' Drives a relay-settings form. Function selectors for output relays 2 to 4 show, hide and move
' their option controls, then resize the group box around them. Numeric inputs keep their previous
' value so that each change can be stepped and given matching decimal places. Two write routines,
' one for output-relay settings and one for configuration settings, confirm with the user and open
' the serial port. They then stop automatic updates, check the connected relay up to six times,
' and send a series of fixed-layout byte frames built from form-level fields, each frame retried
' up to eleven times and the write stopping at the first frame that fails. A separate button
' broadcasts the PC clock to address 0 six times.
Imports Dorlaria.Common.Util
Imports System.IO.Ports
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI
Imports Microsoft.Office.Interop.Excel
Imports GaldeVan.Global_Module
Imports System.Math

Partial Public Class FrmMain

#Region "PROCESS FUNCTION"
    ' Relay 2 lays out as relay 3 (below), control for control.
    Private Sub ctrOp2Func_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp2Func_MK2200L.SelectedIndexChanged
        ' Each case first calls the hide-all helper so that no control from the previous selection
        ' stays visible. It then shows only the controls the new function uses and sets the group
        ' box height to 40 pixels below the lowest control shown.
        Select Case ctrOp2Func_MK2200L.SelectedIndex
            Case 0
                ctrOp2_Invisible_all_MK2200L()
                ' Index 0 shows no options, so the box collapses to 40 pixels below the function
                ' label.
                GrpBoxRelay2_MK2200L.Height = lblFunRly2_MK2200L.Location.Y + 40
            Case 1
                Call ctrOp2_Invisible_all_MK2200L()
                ' Index 1 relabels the aux and thermal options with "(Alarm)" before the shared
                ' set is shown, and index 2 puts the plain captions back, so switching between the
                ' two never leaves the wrong caption.
                ctrOp2Aux1_MK2200L.Text = "Aux 1 (Alarm)"
                ctrOp2Aux2_MK2200L.Text = "Aux 2 (Alarm)"
                ctrOp2Thml_MK2200L.Text = "Thermal OL (Alarm)"
                Call ctrOp2_Visible_some_MK2200L()
                ctrOp2TCS_MK2200L.Visible = True
                ' The TCS and demand options go to fixed positions at y 271 and y 290, so the box
                ' height becomes 290 + 40 = 330.
                ctrOp2TCS_MK2200L.Location = New System.Drawing.Point(20, 271)
                ctrOp2Dmd_MK2200L.Visible = True
                ctrOp2Dmd_MK2200L.Location = New System.Drawing.Point(20, 290)
                GrpBoxRelay2_MK2200L.Height = ctrOp2Dmd_MK2200L.Location.Y + 40
            Case 2
                Call ctrOp2_Invisible_all_MK2200L()
                ctrOp2Aux1_MK2200L.Text = "Aux 1"
                ctrOp2Aux2_MK2200L.Text = "Aux 2"
                ctrOp2Thml_MK2200L.Text = "Thermal OL"
                Call ctrOp2_Visible_some_MK2200L()
                ctrOp2Control_MK2200L.Visible = True
                ' Index 2 adds only the control option to the shared set, so the box ends 40
                ' pixels below wherever the designer placed that option.
                GrpBoxRelay2_MK2200L.Height = ctrOp2Control_MK2200L.Location.Y + 40
            ' Index 3 skips the shared set. It shows only the reset option, the delay input with
            ' its label and seconds label, and the include-aux option, moved up to y 119 and y
            ' 150, which makes the box 150 + 40 = 190 high.
            Case 3
                Call ctrOp2_Invisible_all_MK2200L()
                lblResetRly2_MK2200L.Visible = True
                lblDelayRly2_MK2200L.Location = New System.Drawing.Point(16, 119)
                ctrOp2Rst_MK2200L.Visible = True
                lblDelayRly2_MK2200L.Visible = True
                ctrOp2CBFP_Dly_MK2200L.Visible = True
                ctrOp2CBFP_Dly_MK2200L.Location = New System.Drawing.Point(90, 119)
                lblSecRly2_MK2200L.Visible = True
                ctrOp2CBFP_InclAux_MK2200L.Visible = True
                ctrOp2CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(16, 150)
                GrpBoxRelay2_MK2200L.Height = ctrOp2CBFP_InclAux_MK2200L.Location.Y + 40
        End Select
    End Sub
    ''' <summary>
    ''' Hides all seventeen controls the relay 2 selector can show, including the ones only index 3
    ''' uses, so every case can start from an empty box.
    ''' </summary>
    Private Sub ctrOp2_Invisible_all_MK2200L()
        lblResetRly2_MK2200L.Visible = False
        ctrOp2Rst_MK2200L.Visible = False
        ctrOp2ILow_MK2200L.Visible = False
        ctrOp2IHigh_MK2200L.Visible = False
        ctrOp2IxHigh_MK2200L.Visible = False
        ctrOp2EFLow_MK2200L.Visible = False
        ctrOp2EFHigh_MK2200L.Visible = False
        ctrOp2Thml_MK2200L.Visible = False
        ctrOp2Aux1_MK2200L.Visible = False
        ctrOp2Aux2_MK2200L.Visible = False
        ctrOp2Control_MK2200L.Visible = False
        ctrOp2TCS_MK2200L.Visible = False
        ctrOp2Dmd_MK2200L.Visible = False
        lblDelayRly2_MK2200L.Visible = False
        ctrOp2CBFP_Dly_MK2200L.Visible = False
        lblSecRly2_MK2200L.Visible = False
        ctrOp2CBFP_InclAux_MK2200L.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the ten controls shared by indexes 1 and 2. Callers add the TCS, demand or control
    ''' option afterwards; this helper never touches them or the delay controls.
    ''' </summary>
    Private Sub ctrOp2_Visible_some_MK2200L()
        lblResetRly2_MK2200L.Visible = True
        ctrOp2Rst_MK2200L.Visible = True
        ctrOp2ILow_MK2200L.Visible = True
        ctrOp2IHigh_MK2200L.Visible = True
        ctrOp2IxHigh_MK2200L.Visible = True
        ctrOp2EFLow_MK2200L.Visible = True
        ctrOp2EFHigh_MK2200L.Visible = True
        ctrOp2Thml_MK2200L.Visible = True
        ctrOp2Aux1_MK2200L.Visible = True
        ctrOp2Aux2_MK2200L.Visible = True
    End Sub

    ''' <summary>
    ''' Same four cases, positions and heights as the relay 2 selector, applied to the relay 3
    ''' controls.
    ''' </summary>
    Private Sub ctrOp3Func_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp3Func_MK2200L.SelectedIndexChanged
        Select Case ctrOp3Func_MK2200L.SelectedIndex
            Case 0
                ctrOp3_Invisible_all_MK2200L()
                GrpBoxRelay3_MK2200L.Height = lblFunRly3_MK2200L.Location.Y + 40
            Case 1
                Call ctrOp3_Invisible_all_MK2200L()
                ctrOp3Aux1_MK2200L.Text = "Aux 1 (Alarm)"
                ctrOp3Aux2_MK2200L.Text = "Aux 2 (Alarm)"
                ctrOp3Thml_MK2200L.Text = "Thermal OL (Alarm)"
                Call ctrOp3_Visible_some_MK2200L()
                ctrOp3TCS_MK2200L.Visible = True
                ctrOp3TCS_MK2200L.Location = New System.Drawing.Point(20, 271)
                ctrOp3Dmd_MK2200L.Visible = True
                ctrOp3Dmd_MK2200L.Location = New System.Drawing.Point(20, 290)
                GrpBoxRelay3_MK2200L.Height = ctrOp3Dmd_MK2200L.Location.Y + 40
            Case 2
                Call ctrOp3_Invisible_all_MK2200L()
                ctrOp3Aux1_MK2200L.Text = "Aux 1"
                ctrOp3Aux2_MK2200L.Text = "Aux 2"
                ctrOp3Thml_MK2200L.Text = "Thermal OL"
                Call ctrOp3_Visible_some_MK2200L()
                ctrOp3Control_MK2200L.Visible = True
                GrpBoxRelay3_MK2200L.Height = ctrOp3Control_MK2200L.Location.Y + 40
            Case 3
                Call ctrOp3_Invisible_all_MK2200L()
                lblResetRly3_MK2200L.Visible = True
                lblDelayRly3_MK2200L.Location = New System.Drawing.Point(16, 119)
                ctrOp3Rst_MK2200L.Visible = True
                lblDelayRly3_MK2200L.Visible = True
                ctrOp3CBFP_Dly_MK2200L.Visible = True
                ctrOp3CBFP_Dly_MK2200L.Location = New System.Drawing.Point(90, 119)
                lblSecRly3_MK2200L.Visible = True
                ctrOp3CBFP_InclAux_MK2200L.Visible = True
                ctrOp3CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(16, 150)
                GrpBoxRelay3_MK2200L.Height = ctrOp3CBFP_InclAux_MK2200L.Location.Y + 40
        End Select
    End Sub
    ''' <summary>
    ''' Hides the same seventeen controls as the relay 2 helper, here for relay 3.
    ''' </summary>
    Private Sub ctrOp3_Invisible_all_MK2200L()
        lblResetRly3_MK2200L.Visible = False
        ctrOp3Rst_MK2200L.Visible = False
        ctrOp3ILow_MK2200L.Visible = False
        ctrOp3IHigh_MK2200L.Visible = False
        ctrOp3IxHigh_MK2200L.Visible = False
        ctrOp3EFLow_MK2200L.Visible = False
        ctrOp3EFHigh_MK2200L.Visible = False
        ctrOp3Thml_MK2200L.Visible = False
        ctrOp3Aux1_MK2200L.Visible = False
        ctrOp3Aux2_MK2200L.Visible = False
        ctrOp3Control_MK2200L.Visible = False
        ctrOp3TCS_MK2200L.Visible = False
        ctrOp3Dmd_MK2200L.Visible = False
        lblDelayRly3_MK2200L.Visible = False
        ctrOp3CBFP_Dly_MK2200L.Visible = False
        lblSecRly3_MK2200L.Visible = False
        ctrOp3CBFP_InclAux_MK2200L.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the ten relay 3 controls shared by indexes 1 and 2.
    ''' </summary>
    Private Sub ctrOp3_Visible_some_MK2200L()
        lblResetRly3_MK2200L.Visible = True
        ctrOp3Rst_MK2200L.Visible = True
        ctrOp3ILow_MK2200L.Visible = True
        ctrOp3IHigh_MK2200L.Visible = True
        ctrOp3IxHigh_MK2200L.Visible = True
        ctrOp3EFLow_MK2200L.Visible = True
        ctrOp3EFHigh_MK2200L.Visible = True
        ctrOp3Thml_MK2200L.Visible = True
        ctrOp3Aux1_MK2200L.Visible = True
        ctrOp3Aux2_MK2200L.Visible = True
    End Sub

    ''' <summary>
    ''' Same cases as relays 2 and 3, applied to the relay 4 controls.
    ''' </summary>
    Private Sub ctrOp4Func_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp4Func_MK2200L.SelectedIndexChanged
        Select Case ctrOp4Func_MK2200L.SelectedIndex
            Case 0
                Call ctrOp4_Invisible_all_MK2200L()
                GrpBoxRelay4_MK2200L.Height = lblFunRly4_MK2200L.Location.Y + 40
            Case 1
                Call ctrOp4_Invisible_all_MK2200L()
                ctrOp4Aux1_MK2200L.Text = "Aux 1 (Alarm)"
                ctrOp4Aux2_MK2200L.Text = "Aux 2 (Alarm)"
                ctrOp4Thml_MK2200L.Text = "Thermal OL (Alarm)"
                Call ctrOp4_Visible_some_MK2200L()
                ctrOp4TCS_MK2200L.Visible = True
                ctrOp4TCS_MK2200L.Location = New System.Drawing.Point(20, 271)
                ctrOp4Dmd_MK2200L.Visible = True
                ctrOp4Dmd_MK2200L.Location = New System.Drawing.Point(20, 290)
                GrpBoxRelay4_MK2200L.Height = ctrOp4Dmd_MK2200L.Location.Y + 40
            Case 2
                Call ctrOp4_Invisible_all_MK2200L()
                ctrOp4Aux1_MK2200L.Text = "Aux 1"
                ctrOp4Aux2_MK2200L.Text = "Aux 2"
                ctrOp4Thml_MK2200L.Text = "Thermal OL"
                Call ctrOp4_Visible_some_MK2200L()
                ctrOp4Control_MK2200L.Visible = True
                GrpBoxRelay4_MK2200L.Height = ctrOp4Control_MK2200L.Location.Y + 40
            Case 3
                Call ctrOp4_Invisible_all_MK2200L()
                lblResetRly4_MK2200L.Visible = True
                lblDelayRly4_MK2200L.Location = New System.Drawing.Point(16, 119)
                ctrOp4Rst_MK2200L.Visible = True
                lblDelayRly4_MK2200L.Visible = True
                ctrOp4CBFP_Dly_MK2200L.Visible = True
                ctrOp4CBFP_Dly_MK2200L.Location = New System.Drawing.Point(90, 119)
                lblSecRly4_MK2200L.Visible = True
                ' Unlike relays 2 and 3, relay 4 also moves its seconds label, to (158, 119),
                ' level with the delay input.
                lblSecRly4_MK2200L.Location = New System.Drawing.Point(158, 119)
                ctrOp4CBFP_InclAux_MK2200L.Visible = True
                ctrOp4CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(16, 150)
                GrpBoxRelay4_MK2200L.Height = ctrOp4CBFP_InclAux_MK2200L.Location.Y + 40
        End Select
    End Sub
    ''' <summary>
    ''' Hides all seventeen relay 4 option controls before a case shows its own.
    ''' </summary>
    Private Sub ctrOp4_Invisible_all_MK2200L()
        lblResetRly4_MK2200L.Visible = False
        ctrOp4Rst_MK2200L.Visible = False
        ctrOp4ILow_MK2200L.Visible = False
        ctrOp4IHigh_MK2200L.Visible = False
        ctrOp4IxHigh_MK2200L.Visible = False
        ctrOp4EFLow_MK2200L.Visible = False
        ctrOp4EFHigh_MK2200L.Visible = False
        ctrOp4Thml_MK2200L.Visible = False
        ctrOp4Aux1_MK2200L.Visible = False
        ctrOp4Aux2_MK2200L.Visible = False
        ctrOp4Control_MK2200L.Visible = False
        ctrOp4TCS_MK2200L.Visible = False
        ctrOp4Dmd_MK2200L.Visible = False
        lblDelayRly4_MK2200L.Visible = False
        ctrOp4CBFP_Dly_MK2200L.Visible = False
        lblSecRly4_MK2200L.Visible = False
        ctrOp4CBFP_InclAux_MK2200L.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the ten relay 4 controls shared by indexes 1 and 2.
    ''' </summary>
    Private Sub ctrOp4_Visible_some_MK2200L()
        lblResetRly4_MK2200L.Visible = True
        ctrOp4Rst_MK2200L.Visible = True
        ctrOp4ILow_MK2200L.Visible = True
        ctrOp4IHigh_MK2200L.Visible = True
        ctrOp4IxHigh_MK2200L.Visible = True
        ctrOp4EFLow_MK2200L.Visible = True
        ctrOp4EFHigh_MK2200L.Visible = True
        ctrOp4Thml_MK2200L.Visible = True
        ctrOp4Aux1_MK2200L.Visible = True
        ctrOp4Aux2_MK2200L.Visible = True
    End Sub

#End Region

#Region "OUTPUT RELAY OPERATION"
    ''' <summary>
    ''' Passes the previous value (bak_Op2CBFP_Dly), the new value and the increment to VarStep,
    ''' then sets DecimalPlaces from the new value. The backup is updated last so that the next
    ''' change is compared against this value, not an older one.
    ''' </summary>
    Private Sub ctrOp2CBFP_Dly_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp2CBFP_Dly_MK2200L.ValueChanged
        VarStep(bak_Op2CBFP_Dly, ctrOp2CBFP_Dly_MK2200L.Value, ctrOp2CBFP_Dly_MK2200L.Increment)
        ctrOp2CBFP_Dly_MK2200L.DecimalPlaces = DecimalPoint(CSng(ctrOp2CBFP_Dly_MK2200L.Value))
        bak_Op2CBFP_Dly = ctrOp2CBFP_Dly_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Sets the form-level key_pressed flag on any keystroke in the delay box; nothing here clears
    ''' it.
    ''' </summary>
    Private Sub ctrOp2CBFP_Dly_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp2CBFP_Dly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same previous-value, step and decimal-places sequence as the relay 2 delay, using
    ''' bak_Op3CBFP_Dly.
    ''' </summary>
    Private Sub ctrOp3CBFP_Dly_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp3CBFP_Dly_MK2200L.ValueChanged
        VarStep(bak_Op3CBFP_Dly, ctrOp3CBFP_Dly_MK2200L.Value, ctrOp3CBFP_Dly_MK2200L.Increment)
        ctrOp3CBFP_Dly_MK2200L.DecimalPlaces = DecimalPoint(CSng(ctrOp3CBFP_Dly_MK2200L.Value))
        bak_Op3CBFP_Dly = ctrOp3CBFP_Dly_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Marks a keystroke in the relay 3 delay box through the shared key_pressed flag.
    ''' </summary>
    Private Sub ctrOp3CBFP_Dly_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp3CBFP_Dly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same sequence for the relay 4 delay, keeping its own backup in bak_Op4CBFP_Dly.
    ''' </summary>
    Private Sub ctrOp4CBFP_Dly_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp4CBFP_Dly_MK2200L.ValueChanged
        VarStep(bak_Op4CBFP_Dly, ctrOp4CBFP_Dly_MK2200L.Value, ctrOp4CBFP_Dly_MK2200L.Increment)
        ctrOp4CBFP_Dly_MK2200L.DecimalPlaces = DecimalPoint(CSng(ctrOp4CBFP_Dly_MK2200L.Value))
        bak_Op4CBFP_Dly = ctrOp4CBFP_Dly_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Marks a keystroke in the relay 4 delay box.
    ''' </summary>
    Private Sub ctrOp4CBFP_Dly_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp4CBFP_Dly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Runs confirm, open port, disable buttons, write, re-enable buttons. Declining the prompt or
    ''' failing to open the port returns before anything is sent, and the write itself reports
    ''' success or failure through Show_Status1.
    ''' </summary>
    Private Sub btnWriteOutputSet_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteOutputSet_MK2200L.Click
        Dim temp As MsgBoxResult

        temp = Confirm_write_setting("Output")
        If temp = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_MK2200L()

                Dim temp1 As Boolean
                temp1 = Output_to_Relay_MK2200L()

                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the relay 1 frame and then one frame each for relays 2, 3 and 4, returning True only
    ''' after all four frames have been sent. Any failure jumps to ertw, which shows an error and
    ''' returns False, so frames after the failing one are never sent.
    ''' </summary>
    Private Function Output_to_Relay_MK2200L()
        Dim myByteArray() As Byte
        Dim tempByte1 As Byte
        Dim tempByte2 As Byte

        Dim i As Integer
        Dim target_currect As Integer
        Dim send_ok As Boolean
        Dim temp As Integer
        ' target_currect picks the message at ertw: 0 gives the general write error and 1 the
        ' wrong-target error.
        target_currect = 0

        ' The frames below read only form-level fields such as Op2Func and Op2CBFP_Dly, never the
        ' controls, so this call comes before any frame is built.
        Output_to_Set_MK2200L()

        Me.Cursor = Cursors.WaitCursor

        StopAutoUpdate()
        send_ok = False
        ' Checks the model up to six times. A result of 1 accepts the relay, and 2 stops at once
        ' with no retry and marks a wrong target. Any other result retries, so for example 0, 0, 1
        ' is accepted on the third pass.
        For i = 0 To 5
            temp = check_model_1_Iraq_Dorlaria()
            If temp = 1 Then
                send_ok = True
                target_currect = 0
                Exit For
            ElseIf temp = 2 Then
                target_currect = 1
                Exit For
            End If
        Next

        ' Reached after six unaccepted checks or a 2. In the second case target_currect is 1, so
        ' the user sees the wrong-target message.
        If send_ok = False Then
            GoTo ertw
        End If

        Show_Status1("Writing to Relay...", 0)

        ' The 17-byte frame starts with the relay address and a fixed header. Byte 3 is 111, byte
        ' 5 is 4, and byte 6 is 8, twice byte 5, matching the eight payload bytes 7 to 14.
        ReDim myByteArray(0 To 16)
        myByteArray(0) = RelayAddress
        myByteArray(1) = 16
        myByteArray(2) = 2
        myByteArray(3) = 111
        myByteArray(4) = 0
        myByteArray(5) = 4
        myByteArray(6) = 8

        ' ReDim zero-fills the array, and bytes 7, 9 and 11 are never assigned, so each
        ' single-byte setting sits in the second byte of a zeroed pair.
        myByteArray(8) = IRFYesNo
        myByteArray(10) = 0
        myByteArray(12) = Op1Rst
        ' Split_Int supplies the two bytes of Op1Link through tempByte1 and tempByte2, which fill
        ' consecutive slots 13 and 14; every other two-byte value in this file follows the same
        ' pattern.
        Split_Int(Op1Link, tempByte1, tempByte2)
        myByteArray(13) = tempByte1
        myByteArray(14) = tempByte2

        ' The last two bytes are left zero when the frame is handed to SendSerialData.
        myByteArray(15) = 0
        myByteArray(16) = 0
        send_ok = False
        ' Allows up to eleven attempts (0 To 10); a return of 1 from SendSerialData counts as
        ' sent.
        For i = 0 To 10
            If SendSerialData(myByteArray) = 1 Then
                send_ok = True
                Exit For
            End If
        Next

        If send_ok = False Then
            GoTo ertw
        End If


        '==================================================================================================
        ReDim myByteArray(0 To 18)
        ' The relay 2 frame is 19 bytes long. Byte 3 is 117, byte 5 is 5 and byte 6 is 10,
        ' matching the ten payload bytes 7 to 16.
        myByteArray(0) = RelayAddress
        myByteArray(1) = 16
        myByteArray(2) = 2
        myByteArray(3) = 117
        myByteArray(4) = 0
        myByteArray(5) = 5
        myByteArray(6) = 10

        ' The function goes in byte 8 and reset in byte 10, with bytes 7 and 9 left zero. The link
        ' occupies bytes 11 and 12, include-aux byte 14 (after a zero byte 13), and the delay
        ' bytes 15 and 16.
        myByteArray(8) = Op2Func
        myByteArray(10) = Op2Rst
        Split_Int(Op2Link, tempByte1, tempByte2)
        myByteArray(11) = tempByte1
        myByteArray(12) = tempByte2

        myByteArray(14) = Op2CBFP_InclAux
        Split_Int(Op2CBFP_Dly, tempByte1, tempByte2)
        myByteArray(15) = tempByte1
        myByteArray(16) = tempByte2

        myByteArray(17) = 0
        myByteArray(18) = 0
        send_ok = False
        For i = 0 To 10
            If SendSerialData(myByteArray) = 1 Then
                send_ok = True
                Exit For
            End If
        Next

        If send_ok = False Then
            GoTo ertw
        End If

        '==================================================================================================
        ReDim myByteArray(0 To 18)
        ' Same layout for relay 3. Byte 3 is 122, which is 117 + 5, following on from the
        ' five-value relay 2 block.
        myByteArray(0) = RelayAddress
        myByteArray(1) = 16
        myByteArray(2) = 2
        myByteArray(3) = 122
        myByteArray(4) = 0
        myByteArray(5) = 5
        myByteArray(6) = 10

        myByteArray(8) = Op3Func
        myByteArray(10) = Op3Rst
        Split_Int(Op3Link, tempByte1, tempByte2)
        myByteArray(11) = tempByte1
        myByteArray(12) = tempByte2

        myByteArray(14) = Op3CBFP_InclAux
        Split_Int(Op3CBFP_Dly, tempByte1, tempByte2)
        myByteArray(15) = tempByte1
        myByteArray(16) = tempByte2

        myByteArray(17) = 0
        myByteArray(18) = 0
        send_ok = False
        For i = 0 To 10
            If SendSerialData(myByteArray) = 1 Then
                send_ok = True
                Exit For
            End If
        Next

        If send_ok = False Then
            GoTo ertw
        End If

        '==================================================================================================
        ReDim myByteArray(0 To 18)
        ' Same layout for relay 4, with byte 3 at 127, five past relay 3.
        myByteArray(0) = RelayAddress
        myByteArray(1) = 16
        myByteArray(2) = 2
        myByteArray(3) = 127
        myByteArray(4) = 0
        myByteArray(5) = 5
        myByteArray(6) = 10

        myByteArray(8) = Op4Func
        myByteArray(10) = Op4Rst
        Split_Int(Op4Link, tempByte1, tempByte2)
        myByteArray(11) = tempByte1
        myByteArray(12) = tempByte2

        myByteArray(14) = Op4CBFP_InclAux
        Split_Int(Op4CBFP_Dly, tempByte1, tempByte2)
        myByteArray(15) = tempByte1
        myByteArray(16) = tempByte2

        myByteArray(17) = 0
        myByteArray(18) = 0
        send_ok = False
        For i = 0 To 10
            If SendSerialData(myByteArray) = 1 Then
                send_ok = True
                Exit For
            End If
        Next

        If send_ok = False Then
            GoTo ertw
        End If

        '==================================================================================================
        Show_Status1("Write OK", 0)
        ' The success path restores the cursor here; the ertw path restores it separately, so both
        ' exits leave the default cursor.
        Me.Cursor = Cursors.Default
        Return True
' Shared failure exit for the model check and every frame send.
ertw:
        If target_currect = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

#End Region

#Region "RELAY CONFIGURATION"
    ''' <summary>
    ''' Handles key presses on ctrECTPri_X30 and raises the shared key_pressed flag.
    ''' </summary>
    Private Sub ctrLCTPri_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrECTPri_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Steps the ECT primary through CTStep with the previous and new values, applies StepRound,
    ''' then saves the value as the new backup for the next change.
    ''' </summary>
    Private Sub ctrECTPri_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrECTPri_X30.ValueChanged
        CTStep(bak_ECTPri, ctrECTPri_X30.Value, ctrECTPri_X30.Increment)
        StepRound(ctrECTPri_X30.Value)
        bak_ECTPri = ctrECTPri_X30.Value
    End Sub

    ''' <summary>
    ''' Stores 1 or 0 in SynTime and calls Write_Window_settings on every toggle. The configuration
    ''' write checks the checkbox itself rather than SynTime.
    ''' </summary>
    Private Sub ctrSynTime_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrSynTime_X30.CheckedChanged
        If ctrSynTime_X30.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        Write_Window_settings()
    End Sub

    Private Sub ctrSynTime_X30_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrSynTime_X30.MouseHover
        ' Chr(13) breaks the tooltip text onto two lines; the tooltip is set again on each hover.
        ToolTip1.SetToolTip(ctrSynTime_X30, "Click to enable PC date and time to be written to relay when" & Chr(13) &
                            "Write Configuration Settings or Write All Settings is clicked")
    End Sub

    ''' <summary>
    ''' Sends the current PC date and time to address 0 six times in a row, with no model check and
    ''' no per-frame retry.
    ''' </summary>
    Private Sub btnSynAllRelay_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_X30.Click
        Dim myByteArray() As Byte
        Dim tempByte1 As Byte
        Dim tempByte2 As Byte
        Dim i As Integer
        Dim target_currect As Integer
        Dim send_ok As Boolean
        target_currect = 0

        ' A failed port open jumps straight to the error message before the cursor is changed.
        If OpenSerialPort() = False Then
            GoTo ertw
        End If

        Me.Cursor = Cursors.WaitCursor

        StopAutoUpdate()
        ' The frame is rebuilt on each of the six passes, so each copy carries the clock as read
        ' at that moment.
        For i = 0 To 5

            ReDim myByteArray(0 To 16)
            ' Uses address 0 rather than RelayAddress; the configuration write's time frame uses
            ' the same layout but RelayAddress.
            myByteArray(0) = 0
            myByteArray(1) = 16
            myByteArray(2) = 2
            ' Byte 3 is 6, byte 5 is 4 and byte 6 is 8, matching payload bytes 7 to 14; byte 7
            ' stays zero.
            myByteArray(3) = 6
            myByteArray(4) = 0
            myByteArray(5) = 4
            myByteArray(6) = 8
            Dim sync_time As DateTime = Now
            ' Years before 2000 send 10 instead of a negative difference; later years send only
            ' the offset from 2000.
            If sync_time.Year < 2000 Then
                myByteArray(8) = 10
            Else
                myByteArray(8) = sync_time.Year - 2000
            End If
            myByteArray(9) = sync_time.Month
            myByteArray(10) = sync_time.Day
            myByteArray(11) = sync_time.Hour
            myByteArray(12) = sync_time.Minute
            ' Packs seconds and milliseconds into one value. For example, 42 s 250 ms gives 42 ×
            ' 1000 + 250 = 42250, and the largest possible value, 59999, still fits in two bytes.
            Split_Int(CUInt(sync_time.Second * 1000 + sync_time.Millisecond), tempByte1, tempByte2)
            myByteArray(13) = tempByte1
            myByteArray(14) = tempByte2
            myByteArray(15) = 0
            myByteArray(16) = 0

            ' send_ok is set True at the start of each pass, and the first return other than 1
            ' from SendSerialData2 ends the loop with send_ok False.
            send_ok = True
            If SendSerialData2(myByteArray) <> 1 Then
                send_ok = False
                Exit For
            End If
        Next
        ' Runs whether the loop finished or broke early; only a fully sent run skips the error
        ' message.
        Me.Cursor = Cursors.Default
        If send_ok = True Then
            Show_Status1("Synchronize date && time command sent", 0)
            Exit Sub
        End If
ertw:
        Show_Status1("Write Error", 1)
    End Sub
    Private Sub btnSynAllRelay_X30_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_X30.MouseHover
        ToolTip1.SetToolTip(btnSynAllRelay_X30, "Click to broadcast (write address 0) PC date and time to all relays")
    End Sub

    ''' <summary>
    ''' Stores the chosen index, which the configuration write later sends as byte 7, and redraws
    ''' the read-back date and time in the new format.
    ''' </summary>
    Private Sub ctrDateFormat_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDateFormat_X30.SelectedIndexChanged
        DateFormat = ctrDateFormat_X30.SelectedIndex
        show_date_time(ctrReadDate_X30, ctrReadTime_X30)
    End Sub

    ''' <summary>
    ''' Stores the index sent as byte 8 of the configuration frame and redraws the read-back time.
    ''' </summary>
    Private Sub ctrTimeFormat_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrTimeFormat_X30.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_X30.SelectedIndex
        show_date_time(ctrReadDate_X30, ctrReadTime_X30)
    End Sub

    ''' <summary>
    ''' The setting-group selector and its label are enabled only when the group-change method
    ''' selected is "Menu".
    ''' </summary>
    Private Sub ctrChangeGrp_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrChangeGrp_X30.SelectedIndexChanged
        If ctrChangeGrp_X30.SelectedItem = "Menu" Then
            ctrSettingGrp_X30.Enabled = True
            Label11.Enabled = True
        Else
            ctrSettingGrp_X30.Enabled = False
            Label11.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Raises the shared key_pressed flag for the CLPU delay box.
    ''' </summary>
    Private Sub ctrCLPUDelay_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrCLPUDelay_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same previous-value, step and decimal-places sequence as the relay delays, with
    ''' bak_CLPUDelay updated last.
    ''' </summary>
    Private Sub ctrCLPUDelay_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrCLPUDelay_X30.ValueChanged
        VarStep(bak_CLPUDelay, ctrCLPUDelay_X30.Value, ctrCLPUDelay_X30.Increment)
        ctrCLPUDelay_X30.DecimalPlaces = DecimalPoint(CSng(ctrCLPUDelay_X30.Value))
        bak_CLPUDelay = ctrCLPUDelay_X30.Value
    End Sub

    ''' <summary>
    ''' Follows the same confirm, open, disable, write, enable sequence as the output write.
    ''' </summary>
    Private Sub btnWriteConfSet_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteConfSet_X30.Click
        Dim temp As MsgBoxResult
        temp = Confirm_write_setting("Configuration")
        If temp = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_X30()

                Dim temp1 As Boolean
                temp1 = Configuration_to_Relay_X30()

                Enable_buttons_X30()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Always sends four configuration frames, and a fifth time frame when the sync checkbox is
    ''' ticked. It uses the same model check, retry and ertw exit as the output write.
    ''' </summary>
    Private Function Configuration_to_Relay_X30()
        Dim myByteArray() As Byte
        Dim tempbyte1 As Byte
        Dim tempbyte2 As Byte
        Dim i As Integer
        Dim target_currect As Integer
        Dim send_ok As Boolean
        Dim temp As Integer
        target_currect = 0

        ' Prepares the form-level fields before the frames read them, such as LCTPri, Freq and
        ' CLPUDelay.
        Configuration_to_Set_X30()

        Me.Cursor = Cursors.WaitCursor

        send_ok = False

        StopAutoUpdate()
        ' Checks the model the same way as the output write: 1 accepts, 2 marks a wrong target,
        ' anything else retries, up to six times.
        For i = 0 To 5
            temp = check_model_X30()
            If temp = 1 Then
                send_ok = True
                target_currect = 0
                Exit For
            ElseIf temp = 2 Then
                target_currect = 1
                Exit For
            End If
        Next

        If send_ok = False Then
            GoTo ertw
        End If

        Show_Status1("Writing to Relay...", 0)
        ' Each If True block only groups one frame; every one of them always runs.
        If True Then
            ' The 21-byte frame has byte 3 at 0, byte 5 at 6 and byte 6 at 12, matching payload
            ' bytes 7 to 18.
            ReDim myByteArray(0 To 20)
            myByteArray(0) = RelayAddress
            myByteArray(1) = 16
            myByteArray(2) = 2
            myByteArray(3) = 0
            myByteArray(4) = 0
            myByteArray(5) = 6
            myByteArray(6) = 12

            ' LCTPri fills bytes 7 and 8 and ECTPri bytes 11 and 12, Freq goes in byte 16 and
            ' TimeWindow in byte 18. Bytes 9, 10, 13, 14, 15 and 17 stay zero.
            Split_Int(LCTPri, tempbyte1, tempbyte2)
            myByteArray(7) = tempbyte1
            myByteArray(8) = tempbyte2

            Split_Int(ECTPri, tempbyte1, tempbyte2)
            myByteArray(11) = tempbyte1
            myByteArray(12) = tempbyte2

            myByteArray(16) = Freq

            myByteArray(18) = TimeWindow
            myByteArray(19) = 0
            myByteArray(20) = 0

            send_ok = False
            For i = 0 To 10
                If SendSerialData(myByteArray) = 1 Then
                    send_ok = True
                    Exit For
                End If
            Next

            If send_ok = False Then
                GoTo ertw
            End If
        End If

        If True Then
            ' Starts at byte 3 value 10 with the same 6 and 12 header.
            ReDim myByteArray(0 To 20)
            myByteArray(0) = RelayAddress
            myByteArray(1) = 16
            myByteArray(2) = 2
            myByteArray(3) = 10
            myByteArray(4) = 0
            myByteArray(5) = 6
            myByteArray(6) = 12
            ' Unlike the other frames, the pair 7 and 8 holds two single-byte settings, DateFormat
            ' and TimeFormat, with no zero byte before them.
            myByteArray(7) = DateFormat
            myByteArray(8) = TimeFormat
            myByteArray(10) = ChangeGrp
            myByteArray(12) = SettingGrp

            myByteArray(14) = LCDOnTime

            myByteArray(16) = LCDBrightness

            myByteArray(18) = RstScroll
            myByteArray(19) = 0
            myByteArray(20) = 0

            send_ok = False
            For i = 0 To 10
                If SendSerialData(myByteArray) = 1 Then
                    send_ok = True
                    Exit For
                End If
            Next
            If send_ok = False Then
                GoTo ertw
            End If
        End If


        If True Then
            ' The 15-byte frame has byte 3 at 32, byte 5 at 3 and byte 6 at 6, matching payload
            ' bytes 7 to 12.
            ReDim myByteArray(0 To 14)
            myByteArray(0) = RelayAddress
            myByteArray(1) = 16
            myByteArray(2) = 2
            myByteArray(3) = 32
            myByteArray(4) = 0
            myByteArray(5) = 3
            myByteArray(6) = 6
            ' DmdYesNo sits in byte 8 after a zero byte 7, followed by two-byte threshold and
            ' delay values.
            myByteArray(8) = DmdYesNo
            Split_Int(IdmdThreshold, tempbyte1, tempbyte2)
            myByteArray(9) = tempbyte1
            myByteArray(10) = tempbyte2
            Split_Int(tIdmdDly, tempbyte1, tempbyte2)
            myByteArray(11) = tempbyte1
            myByteArray(12) = tempbyte2
            myByteArray(13) = 0
            myByteArray(14) = 0

            send_ok = False
            For i = 0 To 10
                If SendSerialData(myByteArray) = 1 Then
                    send_ok = True
                    Exit For
                End If
            Next
            If send_ok = False Then
                GoTo ertw
            End If
        End If

        If True Then
            ' Same 15-byte shape with byte 3 at 48, carrying three two-byte values: CLPULevel,
            ' CLPUDelay and CLPUElement.
            ReDim myByteArray(0 To 14)
            myByteArray(0) = RelayAddress
            myByteArray(1) = 16
            myByteArray(2) = 2
            myByteArray(3) = 48
            myByteArray(4) = 0
            myByteArray(5) = 3
            myByteArray(6) = 6
            Split_Int(CLPULevel, tempbyte1, tempbyte2)
            myByteArray(7) = tempbyte1
            myByteArray(8) = tempbyte2
            Split_Int(CLPUDelay, tempbyte1, tempbyte2)
            myByteArray(9) = tempbyte1
            myByteArray(10) = tempbyte2
            Split_Int(CLPUElement, tempbyte1, tempbyte2)
            myByteArray(11) = tempbyte1
            myByteArray(12) = tempbyte2
            myByteArray(13) = 0
            myByteArray(14) = 0

            send_ok = False
            For i = 0 To 10
                If SendSerialData(myByteArray) = 1 Then
                    send_ok = True
                    Exit For
                End If
            Next
            If send_ok = False Then
                GoTo ertw
            End If
        End If

        ' The time frame is sent only when the sync checkbox is ticked. It is addressed to
        ' RelayAddress and gets the same eleven-attempt retry as the other frames.
        If Me.ctrSynTime_X30.Checked = True Then
            ReDim myByteArray(0 To 16)
            myByteArray(0) = RelayAddress
            myByteArray(1) = 16
            myByteArray(2) = 2
            myByteArray(3) = 6
            myByteArray(4) = 0
            myByteArray(5) = 4
            myByteArray(6) = 8
            Dim sync_time As DateTime = Now
            ' Years before 2000 are sent as 10, matching the broadcast button.
            If sync_time.Year < 2000 Then
                myByteArray(8) = 10
            Else
                myByteArray(8) = sync_time.Year - 2000
            End If
            myByteArray(9) = sync_time.Month
            myByteArray(10) = sync_time.Day
            myByteArray(11) = sync_time.Hour
            myByteArray(12) = sync_time.Minute
            ' Uses the same seconds-times-1000-plus-milliseconds packing as the broadcast, so at
            ' most 59999.
            Split_Int(CUInt(sync_time.Second * 1000 + sync_time.Millisecond), tempbyte1, tempbyte2)
            myByteArray(13) = tempbyte1
            myByteArray(14) = tempbyte2
            myByteArray(15) = 0
            myByteArray(16) = 0

            send_ok = False
            For i = 0 To 10
                If SendSerialData(myByteArray) = 1 Then
                    send_ok = True
                    Exit For
                End If
            Next
            If send_ok = False Then
                GoTo ertw
            End If
        End If
        ' Reached only when every frame sent, including the optional time frame.
        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True
' Shared failure exit; target_currect decides between the wrong-target message and the general
' one.
ertw:
        If target_currect = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

#End Region
    'EF Low properties
    Private Sub ctrEFLowYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G1_X30.CheckedChanged
        ' Ticking the box enables the threshold and delay-type controls and leaves the curve, TMS
        ' and delay controls to ShowHideEFLow_G1_X30. Clearing it disables all of these directly.
        If ctrEFLowYes_G1_X30.Checked Then
            lblThreshold1Grp1_X30.Enabled = True
            ctrEFLowThreshold_G1_X30.Enabled = True
            lbl_xln1Grp1_X30.Enabled = True
            lblDelayType1Grp1_X30.Enabled = True
            ctrEFLowDlyType_G1_X30.Enabled = True
            Call ShowHideEFLow_G1_X30()
        Else
            lblThreshold1Grp1_X30.Enabled = False
            ctrEFLowThreshold_G1_X30.Enabled = False
            lbl_xln1Grp1_X30.Enabled = False
            lblDelayType1Grp1_X30.Enabled = False
            ctrEFLowDlyType_G1_X30.Enabled = False
            lbl_xln3Grp1.Enabled = False
            ctrEFLowIDMTCurve_G1_X30.Enabled = False
            lbl_IDMTCurve1Grp1_X30.Enabled = False
            ctrEFLowTMS_G1_X30.Enabled = False
            lbl_ktlo1Grp1_X30.Enabled = False
            ctrEFLowDly_G1_X30.Enabled = False
            lbl_tlo1Grp1_X30.Enabled = False
            lbl_sec1Grp1_X30.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Steps the threshold against bak_EFLowThreshold_G1, sets its decimal places from the new
    ''' value, then saves the value as the next backup.
    ''' </summary>
    Private Sub ctrEFLowThreshold_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G1_X30.ValueChanged
        VarStep(bak_EFLowThreshold_G1, ctrEFLowThreshold_G1_X30.Value, ctrEFLowThreshold_G1_X30.Increment)
        ctrEFLowThreshold_G1_X30.DecimalPlaces = DecimalPoint(CSng(ctrEFLowThreshold_G1_X30.Value))
        bak_EFLowThreshold_G1 = ctrEFLowThreshold_G1_X30.Value
    End Sub
    ''' <summary>
    ''' Raises the shared key_pressed flag for the threshold box.
    ''' </summary>
    Private Sub ctrEFLowThreshold_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G1_X30.KeyPress
        key_pressed = 1
    End Sub
    ''' <summary>
    ''' Every delay-type change goes back through ShowHideEFLow_G1_X30, the same helper the EF Low
    ''' checkbox uses when ticked.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G1_X30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G1_X30.SelectedIndexChanged
        Call ShowHideEFLow_G1_X30()
    End Sub

End Class
