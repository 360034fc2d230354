' Handles the X30 earth-fault settings panels for protection groups 1 and 2, the layout of the
' digital input 1 function panel, and the writing of both groups' protection settings to the relay
' over the serial port. Check boxes and delay-type lists enable or disable their dependent
' controls. Each numeric control remembers its last value in a form field and recomputes its
' decimal places on every change, and any keystroke in it sets the shared key_pressed flag. A
' write button asks for confirmation, opens the port, disables the write buttons, runs
' Protection_G1_to_Relay_X30 or Protection_G2_to_Relay_X30, then re-enables the buttons. Each
' write routine checks the relay model, then sends a fixed sequence of function-16 register-block
' frames and stops at the first block that fails.
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic
Imports System
Imports System.IO.Ports
imports System.Threading
Imports System.Drawing.Printing

Imports System.Drawing
Imports System.Drawing.Drawing2D

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.StateBar


Imports System.Runtime.InteropServices
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables either the inverse-time pair (IDMT curve and TMS) or the definite-time delay for
    ''' group 1 EF low, never both. It returns at once while EF low is unchecked and leaves the
    ''' controls as they are. Delay type index 1 selects the inverse-time controls. Every other
    ''' index, including -1 for no selection, selects the fixed delay.
    ''' </summary>
    Private Sub ShowHideEFLow_G1_X30()

        If ctrEFLowYes_G1_X30.Checked = False Then Exit Sub
        If ctrEFLowDlyType_G1_X30.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp1_X30.Enabled = True
            ctrEFLowIDMTCurve_G1_X30.Enabled = True
            lbl_ktlo1Grp1_X30.Enabled = True
            ctrEFLowTMS_G1_X30.Enabled = True
            lbl_tlo1Grp1_X30.Enabled = False
            ctrEFLowDly_G1_X30.Enabled = False
            lbl_sec1Grp1_X30.Enabled = False
        Else
            lbl_IDMTCurve1Grp1_X30.Enabled = False
            ctrEFLowIDMTCurve_G1_X30.Enabled = False
            lbl_ktlo1Grp1_X30.Enabled = False
            ctrEFLowTMS_G1_X30.Enabled = False
            lbl_tlo1Grp1_X30.Enabled = True
            ctrEFLowDly_G1_X30.Enabled = True
            lbl_sec1Grp1_X30.Enabled = True
        End If

    End Sub


    Private Sub ctrEFLowTMS_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTMS_G1_X30.ValueChanged

        ' When VarStep runs, bd still holds the value stored at the end of the previous change,
        ' because bd is overwritten only afterward. Moving the assignment above this call would
        ' hand VarStep the new value twice.
        Call VarStep(bd, ctrEFLowTMS_G1_X30.Value, ctrEFLowTMS_G1_X30.Increment)
        ' Decimal places are recomputed from the current value on every change, so the displayed
        ' precision follows whatever DecimalPoint returns for this number.
        Me.ctrEFLowTMS_G1_X30.DecimalPlaces = DecimalPoint(Me.ctrEFLowTMS_G1_X30.Value)
        bd = (Me.ctrEFLowTMS_G1_X30.Value)
    End Sub

    Private Sub ctrEFLowTMS_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTMS_G1_X30.KeyPress
        ' Any keystroke in this box sets the form-wide key_pressed flag to 1, and nothing in this
        ' file sets it back.
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G1_X30.ValueChanged

        ' This follows the same previous-value pattern as the TMS handler, with be holding the
        ' last delay value.
        Call VarStep(be, ctrEFLowDly_G1_X30.Value, ctrEFLowDly_G1_X30.Increment)
        Me.ctrEFLowDly_G1_X30.DecimalPlaces = DecimalPoint(Me.ctrEFLowDly_G1_X30.Value)
        be = (Me.ctrEFLowDly_G1_X30.Value)
    End Sub

    Private Sub ctrEFLowDly_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' EF high has no delay type, so this check box alone decides whether its threshold and delay
    ''' controls are usable.
    ''' </summary>
    Private Sub ctrEFHighYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G1_X30.CheckedChanged

        If ctrEFHighYes_G1_X30.Checked Then
            lblThreshold2Grp1_X30.Enabled = True
            ctrEFHighThreshold_G1_X30.Enabled = True
            lbl_xln2Grp1_X30.Enabled = True
            lbl_tlo2Grp1_X30.Enabled = True
            ctrEFHighDly_G1_X30.Enabled = True
            lbl_sec2Grp1_X30.Enabled = True
        Else
            lblThreshold2Grp1_X30.Enabled = False
            ctrEFHighThreshold_G1_X30.Enabled = False
            lbl_xln2Grp1_X30.Enabled = False
            lbl_tlo2Grp1_X30.Enabled = False
            ctrEFHighDly_G1_X30.Enabled = False
            lbl_sec2Grp1_X30.Enabled = False

        End If


    End Sub


    Private Sub ctrEFHighThreshold_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G1_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bf.
        Call VarStep(bf, ctrEFHighThreshold_G1_X30.Value, ctrEFHighThreshold_G1_X30.Increment)
        Me.ctrEFHighThreshold_G1_X30.DecimalPlaces = DecimalPoint(Me.ctrEFHighThreshold_G1_X30.Value)
        bf = (Me.ctrEFHighThreshold_G1_X30.Value)
    End Sub
    Private Sub ctrEFHighThreshold_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighDly_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G1_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bg.
        Call VarStep(bg, ctrEFHighDly_G1_X30.Value, ctrEFHighDly_G1_X30.Increment)
        Me.ctrEFHighDly_G1_X30.DecimalPlaces = DecimalPoint(Me.ctrEFHighDly_G1_X30.Value)
        bg = (Me.ctrEFHighDly_G1_X30.Value)
    End Sub

    Private Sub ctrEFHighDly_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub btnWriteProGrp1Set_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_X30.Click
        ' The write runs only after the user answers OK and the serial port opens. The write
        ' buttons stay disabled for its duration. The value returned by Protection_G1_to_Relay_X30
        ' is ignored here, so the status line is the only report of the outcome.
        If Confirm_write_setting("Protection Group 1") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_X30()
                Protection_G1_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub


    Private Function Protection_G1_to_Relay_X30()
        Dim relay_nr As Integer = 0
        ' This is called before anything is sent, because every frame below reads the *_G1 fields
        ' rather than the controls.
        Protection_G1_to_Set_X30()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim iResult As Boolean = False
        Dim i As Integer = 0
        Dim k As Integer = 0
        ' Runs up to six model checks. A result of 1 accepts the relay. A result of 2 marks the
        ' wrong model and stops at once. Any other result tries again. iResult becomes True only
        ' for 1, so both a 2 and six inconclusive checks end at Gotostmt.
        For k = 0 To 5
            Dim relay_type As Integer = check_model_X30()
            If relay_type = 1 Then
                iResult = True
                relay_nr = 0
                Exit For
            ElseIf relay_type = 2 Then
                relay_nr = 1
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        ' An upper bound of 20 gives 21 bytes: 7 header bytes, 6 registers × 2 = 12 data bytes,
        ' and 2 trailing bytes. New Byte elements start at 0, so every byte not assigned below is
        ' zero.
        Dim cPass(20) As Byte
        Dim HIByte As Byte
        Dim LOByte As Byte

        cPass(0) = RelayAddress
        cPass(1) = 16
        ' Start register &H0300, count &H0006 and byte count &H0C = 12 must agree with the 12 data
        ' bytes in cPass(7) to cPass(18).
        cPass(2) = &H3
        cPass(3) = &H0
        cPass(4) = &H0
        cPass(5) = &H6
        cPass(6) = &HC


        ' Register n occupies cPass(7 + 2n) and cPass(8 + 2n). One-byte settings fill only the low
        ' byte (indices 8, 12, 14, 16 and 18), so those registers read from 0 to 255. The
        ' threshold fills both bytes of register 1.
        cPass(8) = ThmlYesNo_G1


        Call Split_Int(ThmlThreshold_G1, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        cPass(12) = Thml_T_G1
        cPass(14) = Thml_k_G1

        cPass(16) = Thml_Trip_G1
        cPass(18) = Thml_Alrm_G1
        cPass(19) = 0
        cPass(20) = 0

        iResult = False
        ' Sends the same frame up to 11 times (i from 0 to 10) and stops at the first call that
        ' returns 1. If no call returns 1, the write is abandoned and the later blocks are never
        ' sent.
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        ' ReDim without Preserve creates a fresh zeroed array, so no bytes from the thermal frame
        ' carry over into this one.
        ReDim cPass(20)


        cPass(0) = RelayAddress
        cPass(1) = 16
        cPass(2) = &H3
        cPass(3) = &H10
        cPass(4) = &H0
        cPass(5) = &H6
        cPass(6) = &HC


        cPass(8) = ILowYesNo_G1

        Call Split_Int(ILowThreshold_G1, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        cPass(12) = ILowDlyType_G1

        cPass(16) = ILowIDMTCurve_G1
        cPass(18) = ILowTms_G1
        Call Split_Int(ILowDly_G1, HIByte, LOByte)
        cPass(13) = HIByte
        cPass(14) = LOByte
        cPass(19) = 0
        cPass(20) = 0
        iResult = False
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If


        ReDim cPass(36)
        cPass(0) = RelayAddress
        cPass(1) = 16
        cPass(2) = &H3
        cPass(3) = &H20
        cPass(4) = &H0
        cPass(5) = &HE
        cPass(6) = &H1C


        cPass(8) = IHighYesNo_G1


        Call Split_Int(IHighThreshold_G1, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        Call Split_Int(IHighDly_G1, HIByte, LOByte)
        cPass(11) = HIByte
        cPass(12) = LOByte


        cPass(28) = IxHighYesNo_G1
        cPass(30) = IxHighSample_G1

        Call Split_Int(IxHighThreshold_G1, HIByte, LOByte)
        cPass(31) = HIByte
        cPass(32) = LOByte


        Call Split_Int(IxHighDly_G1, HIByte, LOByte)
        cPass(33) = HIByte
        cPass(34) = LOByte

        cPass(35) = 0
        cPass(36) = 0

        iResult = False
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        ' This status appears only after the first three blocks have been accepted.
        Show_Status1("Writing to Relay...", 0)

        ''Group 1 - EF Low

        ReDim cPass(20)

        cPass(0) = RelayAddress
        cPass(1) = 16
        cPass(2) = &H3
        cPass(3) = &H30
        cPass(4) = &H0
        cPass(5) = &H6
        cPass(6) = &HC


        cPass(8) = EFLowYesNo_G1


        Call Split_Int(EFLowThreshold_G1, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        cPass(12) = EFLowDlyType_G1

        cPass(16) = EFLowIDMTCurve_G1
        cPass(18) = EFLowTms_G1
        Call Split_Int(EFLowDly_G1, HIByte, LOByte)
        cPass(13) = HIByte
        cPass(14) = LOByte

        cPass(19) = 0
        cPass(20) = 0

        iResult = False
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        ' The frame is 15 bytes: 7 header bytes, 3 registers × 2 = 6 data bytes, and 2 trailing
        ' bytes. The registers are on/off, threshold and delay.
        ReDim cPass(14)


        cPass(0) = RelayAddress
        cPass(1) = 16
        cPass(2) = &H3
        cPass(3) = &H40
        cPass(4) = &H0
        cPass(5) = &H3
        cPass(6) = &H6

        cPass(8) = EFHighYesNo_G1
        Call Split_Int(EFHighThreshold_G1, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        Call Split_Int(EFHighDly_G1, HIByte, LOByte)
        cPass(11) = HIByte
        cPass(12) = LOByte

        cPass(13) = 0
        cPass(14) = 0
        iResult = False
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        ' Reached only after all five blocks have been accepted.
        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True
Gotostmt:
        ' relay_nr is 1 only when the model check returned 2. Repeated inconclusive checks and
        ' failed block sends both show the generic write error.
        If relay_nr = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    Private Sub ctrEFLowYes_G2_X30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowYes_G2_X30.CheckedChanged

        ' Checking EF low enables the threshold and delay type, then lets ShowHideEFLow_G2_X30
        ' choose between the inverse-time and definite-time controls. Unchecking it disables every
        ' EF low control, whatever the delay type.
        If ctrEFLowYes_G2_X30.Checked Then
            lblThreshold1Grp2_X30.Enabled = True
            ctrEFLowThreshold_G2_X30.Enabled = True
            lbl_xln1Grp2_X30.Enabled = True
            lblDelayType1Grp2_X30.Enabled = True
            ctrEFLowDlyType_G2_X30.Enabled = True
            Call ShowHideEFLow_G2_X30()

        Else
            lblThreshold1Grp2_X30.Enabled = False
            ctrEFLowThreshold_G2_X30.Enabled = False
            lbl_xln1Grp2_X30.Enabled = False
            lblDelayType1Grp2_X30.Enabled = False
            ctrEFLowDlyType_G2_X30.Enabled = False
            lbl_IDMTCurve1Grp2_X30.Enabled = False
            ctrEFLowIDMTCurve_G2_X30.Enabled = False
            lbl_ktlo1Grp2_X30.Enabled = False
            ctrEFLowTms_G2_X30.Enabled = False
            lbl_tlo1Grp2_X30.Enabled = False
            ctrEFLowDly_G2_X30.Enabled = False
            lbl_sec1Grp2_X30.Enabled = False
        End If
    End Sub

    Private Sub ShowHideEFLow_G2_X30()
        ' Makes the same choice as the group 1 version: index 1 enables curve and TMS, any other
        ' index enables the fixed delay, and nothing changes while EF low is unchecked.
        If ctrEFLowYes_G2_X30.Checked = False Then Exit Sub
        If ctrEFLowDlyType_G2_X30.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp2_X30.Enabled = True
            ctrEFLowIDMTCurve_G2_X30.Enabled = True
            lbl_ktlo1Grp2_X30.Enabled = True
            ctrEFLowTms_G2_X30.Enabled = True
            lbl_tlo1Grp2_X30.Enabled = False
            ctrEFLowDly_G2_X30.Enabled = False
            lbl_sec1Grp2_X30.Enabled = False
        Else
            lbl_IDMTCurve1Grp2_X30.Enabled = False
            ctrEFLowIDMTCurve_G2_X30.Enabled = False
            lbl_ktlo1Grp2_X30.Enabled = False
            ctrEFLowTms_G2_X30.Enabled = False
            lbl_tlo1Grp2_X30.Enabled = True
            ctrEFLowDly_G2_X30.Enabled = True
            lbl_sec1Grp2_X30.Enabled = True
        End If
    End Sub

    Private Sub ctrEFLowThreshold_G2_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowThreshold_G2_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bh.
        Call VarStep(bh, ctrEFLowThreshold_G2_X30.Value, ctrEFLowThreshold_G2_X30.Increment)
        Me.ctrEFLowThreshold_G2_X30.DecimalPlaces = DecimalPoint(Me.ctrEFLowThreshold_G2_X30.Value)
        bh = (Me.ctrEFLowThreshold_G2_X30.Value)
    End Sub

    Private Sub ctrEFLowThreshold_G2_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G2_X30.KeyPress
        key_pressed = 1
    End Sub


    Private Sub ctrEFLowDlyType_G2_X30_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowDlyType_G2_X30.SelectedIndexChanged
        ' Re-evaluates the delay controls whenever the delay type changes. The early exit in
        ' ShowHideEFLow_G2_X30 keeps them disabled while EF low is off.
        ShowHideEFLow_G2_X30()
    End Sub


    Private Sub ctrEFLowTms_G2_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowTms_G2_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bi.
        Call VarStep(bi, ctrEFLowTms_G2_X30.Value, ctrEFLowTms_G2_X30.Increment)
        Me.ctrEFLowTms_G2_X30.DecimalPlaces = DecimalPoint(Me.ctrEFLowTms_G2_X30.Value)
        bi = (Me.ctrEFLowTms_G2_X30.Value)
    End Sub

    Private Sub ctrEFLowTms_G2_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTms_G2_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G2_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowDly_G2_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bj.
        Call VarStep(bj, ctrEFLowDly_G2_X30.Value, ctrEFLowDly_G2_X30.Increment)
        Me.ctrEFLowDly_G2_X30.DecimalPlaces = DecimalPoint(Me.ctrEFLowDly_G2_X30.Value)
        bj = (Me.ctrEFLowDly_G2_X30.Value)
    End Sub

    Private Sub ctrEFLowDly_G2_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G2_X30.KeyPress
        key_pressed = 1
    End Sub


    Private Sub ctrEFHighYes_G2_X30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFHighYes_G2_X30.CheckedChanged

        If ctrEFHighYes_G2_X30.Checked Then
            lblThreshold2Grp2_X30.Enabled = True
            ctrEFHighThreshold_G2_X30.Enabled = True
            lbl_xln2Grp2_X30.Enabled = True
            lbl_tlo2Grp2_X30.Enabled = True
            ctrEFHighDly_G2_X30.Enabled = True
            lbl_sec2Grp2_X30.Enabled = True
        Else
            lblThreshold2Grp2_X30.Enabled = False
            ctrEFHighThreshold_G2_X30.Enabled = False
            lbl_xln2Grp2_X30.Enabled = False
            lbl_tlo2Grp2_X30.Enabled = False
            ctrEFHighDly_G2_X30.Enabled = False
            lbl_sec2Grp2_X30.Enabled = False
        End If
    End Sub

    Private Sub ctrEFHighThreshold_G2_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFHighThreshold_G2_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bk.
        Call VarStep(bk, ctrEFHighThreshold_G2_X30.Value, ctrEFHighThreshold_G2_X30.Increment)
        Me.ctrEFHighThreshold_G2_X30.DecimalPlaces = DecimalPoint(Me.ctrEFHighThreshold_G2_X30.Value)
        bk = (Me.ctrEFHighThreshold_G2_X30.Value)
    End Sub

    Private Sub ctrEFHighThreshold_G2_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G2_X30.KeyPress
        key_pressed = 1
    End Sub


    Private Sub ctrEFHighDly_G2_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFHighDly_G2_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last value kept in bl.
        Call VarStep(bl, ctrEFHighDly_G2_X30.Value, ctrEFHighDly_G2_X30.Increment)
        Me.ctrEFHighDly_G2_X30.DecimalPlaces = DecimalPoint(Me.ctrEFHighDly_G2_X30.Value)
        bl = (Me.ctrEFHighDly_G2_X30.Value)
    End Sub

    Private Sub ctrEFHighDly_G2_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G2_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub btnWriteProGrp2Set_X30_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteProGrp2Set_X30.Click
        ' Runs the same confirm, open, disable, write and re-enable sequence as the group 1
        ' button.
        If Confirm_write_setting("Protection Group 2") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_X30()
                Protection_G2_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub
    Private Sub Disble_buttons_X30()

        ' Disables the six write buttons and leaves btnReadFrmRelay as it is.
        btnWriteConfSet_X30.Enabled = False
        btnWriteInputSet_X30.Enabled = False
        btnWriteOutputSet_X30.Enabled = False
        btnWriteProGrp1Set_X30.Enabled = False
        btnWriteProGrp2Set_X30.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub

    Private Sub Enable_buttons_X30()

        ' Buttons are re-enabled only when access_level is 0, so at any other level they stay
        ' disabled after a write. This branch also enables btnReadFrmRelay, which
        ' Disble_buttons_X30 does not touch.
        If access_level = 0 Then

            btnWriteConfSet_X30.Enabled = True
            btnWriteInputSet_X30.Enabled = True
            btnWriteOutputSet_X30.Enabled = True
            btnWriteProGrp1Set_X30.Enabled = True
            btnWriteProGrp2Set_X30.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Group 2 writes the blocks of group 1, from &amp;H0400 to &amp;H0440, after the same model
    ''' check as group 1.
    ''' </summary>
    Private Function Protection_G2_to_Relay_X30()
        Dim relay_nr As Integer = 0
        Protection_G2_to_Set_X30()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim iResult As Boolean = False
        Dim i As Integer = 0
        Dim k As Integer = 0
        ' The model check and its outcomes are the same as in the group 1 routine, including the
        ' relay_nr rule used at Gotostmt.
        For k = 0 To 5
            Dim relay_type As Integer = check_model_X30()
            If relay_type = 1 Then
                iResult = True
                relay_nr = 0
                Exit For
            ElseIf relay_type = 2 Then
                relay_nr = 1
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If


        Dim cPass(20) As Byte
        Dim HIByte As Byte
        Dim LOByte As Byte

        ' In this group the status appears before any block is sent.
        Show_Status1("Writing to Relay...", 0)

        ' Thml, ILow, and IHigh with IxHigh, laid out as in group 1. Each block is its start
        ' register, then its values, two bytes each, high byte first.
        For Each block As UInteger() In New UInteger()() {New UInteger() {&H400, ThmlYesNo_G2, ThmlThreshold_G2, Thml_T_G2, Thml_k_G2, Thml_Trip_G2, Thml_Alrm_G2}, _
            New UInteger() {&H410, ILowYesNo_G2, ILowThreshold_G2, ILowDlyType_G2, ILowDly_G2, ILowIDMTCurve_G2, ILowTms_G2}, _
            New UInteger() {&H420, IHighYesNo_G2, IHighThreshold_G2, IHighDly_G2, 0, 0, 0, 0, 0, 0, 0, IxHighYesNo_G2, IxHighSample_G2, IxHighThreshold_G2, IxHighDly_G2}}
            cPass = New Byte(2 * block.Length + 6) {}
            cPass(0) = RelayAddress
            cPass(1) = 16
            ' Split_Int writes the start register straight into cPass(2) and cPass(3), so &H410
            ' becomes &H04 and &H10. cPass(4), the high byte of the count, stays zero, which holds
            ' while a block has fewer than 256 values.
            Split_Int(block(0), cPass(2), cPass(3))
            cPass(5) = block.Length - 1
            cPass(6) = 2 * (block.Length - 1)
            ' k is reused here after the model-check loop has finished. Value k goes to cPass(5 +
            ' 2k) and cPass(6 + 2k), so the first value lands at bytes 7 and 8 and the last at 2L
            ' + 3 and 2L + 4. The seven zero entries in the &H420 block fill registers 3 to 9, so
            ' Ix high starts at register 10.
            For k = 1 To block.Length - 1
                Split_Int(block(k), cPass(5 + 2 * k), cPass(6 + 2 * k))
            Next
            iResult = False
            For i = 0 To 10
                If (SendSerialData(cPass) = 1) Then
                    iResult = True
                    Exit For
                End If
            Next
            ' A block that fails all 11 sends ends the whole write and skips the remaining blocks
            ' and both EF frames.
            If Not iResult Then
                GoTo Gotostmt
            End If
        Next

        'Group 2 - EF Low

        ReDim cPass(20)

        cPass(0) = RelayAddress
        cPass(1) = 16
        ' EF low at &H0430 and EF high at &H0440 are still built by hand, with the same byte
        ' layouts as group 1.
        cPass(2) = &H4
        cPass(3) = &H30
        cPass(4) = &H0
        cPass(5) = &H6
        cPass(6) = &HC


        cPass(8) = EFLowYesNo_G2


        Call Split_Int(EFLowThreshold_G2, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        cPass(12) = EFLowDlyType_G2

        cPass(16) = EFLowIDMTCurve_G2
        cPass(18) = EFLowTms_G2
        Call Split_Int(EFLowDly_G2, HIByte, LOByte)
        cPass(13) = HIByte
        cPass(14) = LOByte

        cPass(19) = 0
        cPass(20) = 0
        iResult = False
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        ReDim cPass(14)


        cPass(0) = RelayAddress
        cPass(1) = 16
        cPass(2) = &H4
        cPass(3) = &H40
        cPass(4) = &H0
        cPass(5) = &H3
        cPass(6) = &H6

        cPass(8) = EFHighYesNo_G2
        Call Split_Int(EFHighThreshold_G2, HIByte, LOByte)
        cPass(9) = HIByte
        cPass(10) = LOByte

        Call Split_Int(EFHighDly_G2, HIByte, LOByte)
        cPass(11) = HIByte
        cPass(12) = LOByte

        cPass(13) = 0
        cPass(14) = 0
        iResult = False
        For i = 0 To 10
            If (SendSerialData(cPass) = 1) Then
                iResult = True
                Exit For
            End If
        Next
        If Not iResult Then
            GoTo Gotostmt
        End If

        Show_Status1("Write OK", 0)
        Me.Cursor = Cursors.Default
        Return True
Gotostmt:
        If relay_nr = 1 Then
            Show_Status1("Error! Wrong target relay!", 1)
        Else
            Show_Status1("Write Error", 1)
        End If

        Me.Cursor = Cursors.Default
        Return False
    End Function

    Private Sub ctrIp1Func_X30_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrIp1Func_X30.SelectedIndexChanged
        ' Shows only the controls the chosen input 1 function needs and sizes the group box to end
        ' 40 pixels below the last of them. Indices outside 0 to 8, such as -1, match no case and
        ' leave the layout unchanged.
        Select Case ctrIp1Func_X30.SelectedIndex
            ' These functions need no extra controls, so the box ends 40 pixels below the type
            ' label.
            Case 0, 3, 6, 7, 8
                Call ctrIp1_Invisible_all_X30()
                GrpBoxInp1_X30.Height = lblType1Inp1_X30.Location.Y + 40
            Case 1 '' Auxiliary Timer
                Call ctrIp1_Invisible_all_X30()

                lblAuxTimer1Inp1_X30.Visible = True
                ctrIp1AuxTimer_X30.Visible = True
                lbl_Sec1_1Inp1_X30.Visible = True
                GrpBoxInp1_X30.Height = lbl_Sec1_1Inp1_X30.Location.Y + 40
            Case 2
                MsgBox("This function is not available in X30")
                ' Setting the index to 1 raises SelectedIndexChanged again, so the auxiliary timer
                ' layout of case 1 replaces the unavailable function.
                ctrIp1Func_X30.SelectedIndex = 1
            Case 4  ''Block 6 Maint Element
                Call ctrIp1_Invisible_all_X30()

                ctrIp1BlkILow_X30.Visible = True
                ' The blocking check boxes are stacked at x 27, 19 pixels apart from y 120 to 215.
                ' The box height therefore becomes 215 + 40 = 255.
                ctrIp1BlkILow_X30.Location = New System.Drawing.Point(27, 120)
                ctrIp1BlkIHigh_X30.Visible = True
                ctrIp1BlkIHigh_X30.Location = New System.Drawing.Point(27, 139)
                ctrIp1BlkIxHigh_X30.Visible = True
                ctrIp1BlkIxHigh_X30.Location = New System.Drawing.Point(27, 158)
                ctrIp1BlkEFLow_X30.Visible = True
                ctrIp1BlkEFLow_X30.Location = New System.Drawing.Point(27, 177)
                ctrIp1BlkEFHigh_X30.Visible = True
                ctrIp1BlkEFHigh_X30.Location = New System.Drawing.Point(27, 196)
                ctrIp1BlkThml_X30.Visible = True
                ctrIp1BlkThml_X30.Location = New System.Drawing.Point(27, 215)
                GrpBoxInp1_X30.Height = ctrIp1BlkThml_X30.Location.Y + 40
            Case 5  ''TCS
                Call ctrIp1_Invisible_all_X30()

                lblTCSDelay1Inp1_X30.Visible = True
                lblTCSDelay1Inp1_X30.Location = New System.Drawing.Point(27, 120)
                ctrIp1TCSDly_X30.Visible = True
                ctrIp1TCSDly_X30.Location = New System.Drawing.Point(140, 120)
                ' The seconds label is hidden but still placed at y 120, and its location sets the
                ' height: 120 + 40 = 160.
                lbl_Sec1_2Inp1_X30.Visible = False
                lbl_Sec1_2Inp1_X30.Location = New System.Drawing.Point(215, 120)

                GrpBoxInp1_X30.Height = lbl_Sec1_2Inp1_X30.Location.Y + 40
        End Select
    End Sub

    ''' <summary>
    ''' Hides every optional input 1 control. Each case that builds a layout calls this first, so
    ''' only that case's controls remain visible.
    ''' </summary>
    Private Sub ctrIp1_Invisible_all_X30()

        lblAuxTimer1Inp1_X30.Visible = False
        ctrIp1AuxTimer_X30.Visible = False
        lbl_Sec1_1Inp1_X30.Visible = False
        lblTCSDelay1Inp1_X30.Visible = False
        ctrIp1TCSDly_X30.Visible = False
        lbl_Sec1_2Inp1_X30.Visible = False
        ctrIp1BlkEFLow_X30.Visible = False
        ctrIp1BlkEFHigh_X30.Visible = False
        ctrIp1BlkILow_X30.Visible = False
        ctrIp1BlkIHigh_X30.Visible = False
        ctrIp1BlkIxHigh_X30.Visible = False
        ctrIp1BlkThml_X30.Visible = False
    End Sub


    Private Sub ctrIp1AuxTimer_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1AuxTimer_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIp1AuxTimer_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrIp1AuxTimer_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last auxiliary timer value kept in
        ' bm.
        Call VarStep(bm, ctrIp1AuxTimer_X30.Value, ctrIp1AuxTimer_X30.Increment)
        Me.ctrIp1AuxTimer_X30.DecimalPlaces = DecimalPoint(Me.ctrIp1AuxTimer_X30.Value)
        bm = (Me.ctrIp1AuxTimer_X30.Value)
    End Sub

    Private Sub ctrIp1TCSDly_X30_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1TCSDly_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIp1TCSDly_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrIp1TCSDly_X30.ValueChanged

        ' This uses the same previous-value pattern, with the last TCS delay value kept in bn.
        Call VarStep(bn, ctrIp1TCSDly_X30.Value, ctrIp1TCSDly_X30.Increment)
        Me.ctrIp1TCSDly_X30.DecimalPlaces = DecimalPoint(Me.ctrIp1TCSDly_X30.Value)
        bn = (Me.ctrIp1TCSDly_X30.Value)
    End Sub
End Class
