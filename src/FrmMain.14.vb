' Decodes reply bytes held in rx_data into form-level setting fields for the MK2200L protection
' groups and for the input and output layouts of several relay variants. It also polls one relay
' over the serial port and shows its status and event records on labels and a grid.
' ReadStatus_MK2200L drives the read: open the port, confirm the model, request the status
' registers, decode and limit-check them, read the records, then hand off to
' RCRD_to_Display_MK2200L and Status_to_Display_MK2200L. The Comm_to_Set_* routines read fixed
' offsets only, so each needs rx_data to already hold the reply whose layout it matches.
' Display_Format turns scaled integer readings into short strings for the labels.
Option Strict Off
Option Explicit On
Imports System.IO.Ports


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Functions"

#Region "MK2200L function"

    ''' <summary>
    ''' Single-byte settings come from even offsets, and two-byte values come from consecutive byte
    ''' pairs merged by Combine_byte. The bytes between blocks (15-35, 47-67, 73-87, 95-99, 111-131)
    ''' are skipped. EFLowTms is a two-byte value, while ILowTms is a single byte. Each delay is
    ''' read after its curve and Tms fields even though it sits at a lower offset; the order does
    ''' not matter because these are only reads.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_MK2200L()
        'G1
        ThmlYesNo_G1 = CType(rx_data(4), Byte)
        ThmlThreshold_G1 = Combine_byte(rx_data(5), rx_data(6)) 'Ithr
        Thml_T_G1 = CType(rx_data(8), Byte) 'T
        Thml_k_G1 = CType(rx_data(10), Byte) 'k
        Thml_Trip_G1 = CType(rx_data(12), Byte) 'Trip threshold
        Thml_Alrm_G1 = CType(rx_data(14), Byte) 'Alarm threshold
        ILowYesNo_G1 = CType(rx_data(36), Byte)
        ILowThreshold_G1 = Combine_byte(rx_data(37), rx_data(38)) 'value
        ILowDlyType_G1 = CType(rx_data(40), Byte) 'Curve
        ILowIDMTCurve_G1 = CType(rx_data(44), Byte) 'Curve
        ILowTms_G1 = CType(rx_data(46), Byte) 'Tms
        ILowDly_G1 = Combine_byte(rx_data(41), rx_data(42))
        IHighYesNo_G1 = CType(rx_data(68), Byte)
        IHighThreshold_G1 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G1 = Combine_byte(rx_data(71), rx_data(72))
        IxHighYesNo_G1 = CType(rx_data(88), Byte)
        IxHighSample_G1 = CType(rx_data(90), Byte)
        IxHighThreshold_G1 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G1 = Combine_byte(rx_data(93), rx_data(94))
        EFLowYesNo_G1 = CType(rx_data(100), Byte)
        EFLowThreshold_G1 = Combine_byte(rx_data(101), rx_data(102)) 'value
        EFLowDlyType_G1 = CType(rx_data(104), Byte) 'Curve
        EFLowIDMTCurve_G1 = CType(rx_data(108), Byte) 'Curve
        EFLowTms_G1 = Combine_byte(rx_data(109), rx_data(110)) 'Tms
        EFLowDly_G1 = Combine_byte(rx_data(105), rx_data(106))
        EFHighYesNo_G1 = CType(rx_data(132), Byte)
        EFHighThreshold_G1 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G1 = Combine_byte(rx_data(135), rx_data(136))
    End Sub

    ''' <summary>
    ''' Uses exactly the same offsets as the G1 routine and writes only to the _G2 fields, so any
    ''' change to the layout must be made in both routines.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_MK2200L()
        'G2
        ThmlYesNo_G2 = CType(rx_data(4), Byte)
        ThmlThreshold_G2 = Combine_byte(rx_data(5), rx_data(6)) 'Ithr
        Thml_T_G2 = CType(rx_data(8), Byte) 'T
        Thml_k_G2 = CType(rx_data(10), Byte) 'k
        Thml_Trip_G2 = CType(rx_data(12), Byte) 'Trip threshold
        Thml_Alrm_G2 = CType(rx_data(14), Byte) 'Alarm threshold
        ILowYesNo_G2 = CType(rx_data(36), Byte)
        ILowThreshold_G2 = Combine_byte(rx_data(37), rx_data(38)) 'value
        ILowDlyType_G2 = CType(rx_data(40), Byte) 'Curve
        ILowIDMTCurve_G2 = CType(rx_data(44), Byte) 'Curve
        ILowTms_G2 = CType(rx_data(46), Byte) 'Tms
        ILowDly_G2 = Combine_byte(rx_data(41), rx_data(42))
        IHighYesNo_G2 = CType(rx_data(68), Byte)
        IHighThreshold_G2 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G2 = Combine_byte(rx_data(71), rx_data(72))
        IxHighYesNo_G2 = CType(rx_data(88), Byte)
        IxHighSample_G2 = CType(rx_data(90), Byte)
        IxHighThreshold_G2 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G2 = Combine_byte(rx_data(93), rx_data(94))
        EFLowYesNo_G2 = CType(rx_data(100), Byte)
        EFLowThreshold_G2 = Combine_byte(rx_data(101), rx_data(102)) 'value
        EFLowDlyType_G2 = CType(rx_data(104), Byte) 'Curve
        EFLowIDMTCurve_G2 = CType(rx_data(108), Byte) 'Curve
        EFLowTms_G2 = Combine_byte(rx_data(109), rx_data(110)) 'Tms
        EFLowDly_G2 = Combine_byte(rx_data(105), rx_data(106))
        EFHighYesNo_G2 = CType(rx_data(132), Byte)
        EFHighThreshold_G2 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G2 = Combine_byte(rx_data(135), rx_data(136))
    End Sub

    ''' <summary>
    ''' X10 carries a single opto input whose fields start at offset 3 and use odd offsets, unlike
    ''' the two-input layout read by Comm_to_Set_Input.
    ''' </summary>
    Private Sub Comm_to_Set_Input_X10()
        Ip1Func = CType(rx_data(3), Byte)  'Opto_input 1
        Ip1Type = CType(rx_data(4), Byte)
        Ip1Rst = CType(rx_data(6), Byte)
        Ip1AuxTimer = Combine_byte(rx_data(7), rx_data(8))
        Ip1TCSDly = Combine_byte(rx_data(9), rx_data(10))
    End Sub

    ''' <summary>
    ''' Identical offsets to Comm_to_Set_Input_X10; the two variants share one input layout.
    ''' </summary>
    Private Sub Comm_to_Set_Input_X15()
        Ip1Func = CType(rx_data(3), Byte)  'Opto_input 1
        Ip1Type = CType(rx_data(4), Byte)
        Ip1Rst = CType(rx_data(6), Byte)
        Ip1AuxTimer = Combine_byte(rx_data(7), rx_data(8))
        Ip1TCSDly = Combine_byte(rx_data(9), rx_data(10))
    End Sub

    ''' <summary>
    ''' Input 2 mirrors input 1 exactly ten bytes later (Func 4 to 14, TCS delay 11-12 to 21-22), so
    ''' a field added to one input sits at the same spacing in the other.
    ''' </summary>
    Private Sub Comm_to_Set_Input()
        Ip1Func = CType(rx_data(4), Byte)  'Opto_input 1
        Ip1Rst = CType(rx_data(6), Byte)
        Ip1Blk = CType(rx_data(8), Byte)
        Ip1AuxTimer = Combine_byte(rx_data(9), rx_data(10))
        Ip1TCSDly = Combine_byte(rx_data(11), rx_data(12))
        Ip2Func = CType(rx_data(14), Byte) 'Opto_input 2
        Ip2Rst = CType(rx_data(16), Byte)
        Ip2Blk = CType(rx_data(18), Byte)
        Ip2AuxTimer = Combine_byte(rx_data(19), rx_data(20))
        Ip2TCSDly = Combine_byte(rx_data(21), rx_data(22))
    End Sub

    ''' <summary>
    ''' OP-1 has no function byte here, and offset 4 holds the IRF flag. OP-2 to OP-4 repeat a
    ''' ten-byte block starting at 16. Each field sits two bytes later than in Comm_to_Set_Output,
    ''' for example Op1Rst at 8 instead of 6.
    ''' </summary>
    Private Sub Comm_to_Set_Output_MK2200L()
        IRFYesNo = CType(rx_data(4), Byte)
        Op1Rst = CType(rx_data(8), Byte) 'OP-1
        Op1Link = Combine_byte(rx_data(9), rx_data(10))
        Op2Func = CType(rx_data(16), Byte) 'OP-2
        Op2Rst = CType(rx_data(18), Byte)
        Op2Link = Combine_byte(rx_data(19), rx_data(20))
        Op2CBFP_InclAux = CType(rx_data(22), Byte)
        Op2CBFP_Dly = Combine_byte(rx_data(23), rx_data(24))
        Op3Func = CType(rx_data(26), Byte) 'OP-3
        Op3Rst = CType(rx_data(28), Byte)
        Op3Link = Combine_byte(rx_data(29), rx_data(30))
        Op3CBFP_InclAux = CType(rx_data(32), Byte)
        Op3CBFP_Dly = Combine_byte(rx_data(33), rx_data(34))
        Op4Func = CType(rx_data(36), Byte) 'OP-4
        Op4Rst = CType(rx_data(38), Byte)
        Op4Link = Combine_byte(rx_data(39), rx_data(40))
        Op4CBFP_InclAux = CType(rx_data(42), Byte)
        Op4CBFP_Dly = Combine_byte(rx_data(43), rx_data(44))
    End Sub

    ''' <summary>
    ''' Relay 1 keeps a function byte and a two-byte trip element, and relay 2 a function byte and
    ''' two status bytes; offsets 7 to 13 are not read.
    ''' </summary>
    Private Sub Comm_to_Set_Output_X10()
        RelayFunc1 = CType(rx_data(4), Byte) 'Output relay 1    
        RelayTripElement1 = Combine_byte(rx_data(5), rx_data(6))

        RelayFunc2 = CType(rx_data(14), Byte) 'Output relay 2
        RelayTripStatus2 = CType(rx_data(16), Byte)
        RelayAlarmStatus2 = CType(rx_data(18), Byte)
    End Sub

    ''' <summary>
    ''' Same as the X10 layout, plus the relay 3 function byte at offset 24.
    ''' </summary>
    Private Sub Comm_to_Set_Output_X15()
        RelayFunc1 = CType(rx_data(4), Byte) 'Output relay 1    
        RelayTripElement1 = Combine_byte(rx_data(5), rx_data(6))

        RelayFunc2 = CType(rx_data(14), Byte) 'Output relay 2
        RelayTripStatus2 = CType(rx_data(16), Byte)
        RelayAlarmStatus2 = CType(rx_data(18), Byte)

        RelayFunc3 = CType(rx_data(24), Byte) 'Output relay 3
    End Sub

    ''' <summary>
    ''' OP-2 to OP-4 each take a ten-byte block starting at offset 14: function, reset, two-byte
    ''' link, CBFP aux flag, two-byte CBFP delay.
    ''' </summary>
    Private Sub Comm_to_Set_Output()
        Op1Rst = CType(rx_data(6), Byte) 'OP-1
        Op1Link = Combine_byte(rx_data(7), rx_data(8))
        Op2Func = CType(rx_data(14), Byte) 'OP-2
        Op2Rst = CType(rx_data(16), Byte)
        Op2Link = Combine_byte(rx_data(17), rx_data(18))
        Op2CBFP_InclAux = CType(rx_data(20), Byte)
        Op2CBFP_Dly = Combine_byte(rx_data(21), rx_data(22))
        Op3Func = CType(rx_data(24), Byte) 'OP-3
        Op3Rst = CType(rx_data(26), Byte)
        Op3Link = Combine_byte(rx_data(27), rx_data(28))
        Op3CBFP_InclAux = CType(rx_data(30), Byte)
        Op3CBFP_Dly = Combine_byte(rx_data(31), rx_data(32))
        Op4Func = CType(rx_data(34), Byte) 'OP-4
        Op4Rst = CType(rx_data(36), Byte)
        Op4Link = Combine_byte(rx_data(37), rx_data(38))
        Op4CBFP_InclAux = CType(rx_data(40), Byte)
        Op4CBFP_Dly = Combine_byte(rx_data(41), rx_data(42))
    End Sub

    Private Sub ReadStatus_MK2200L()
        ' Set to 1 only when the model check returns 2, which routes the failure to StatusErr1
        ' instead of GetStatusErr.
        Dim TryingRead As Integer
        ' Static, so it survives between calls and counts consecutive failed reads; it is reset to
        ' 0 only after a complete successful read.
        Static readFailCount As Integer = 0
        Dim i As Integer
        Dim KK As Boolean

        ' Clears record slots 0 to 250 so that any slot not refilled keeps code 0 and is skipped
        ' by RCRD_to_Display_MK2200L.
        For i = 0 To 250
            RCRD_code(i) = 0
        Next


        'Open serial port
        If OpenSerialPort() = False Then
            ' Returns without a status message and without touching readFailCount.
            Return
        End If

        FailCount = 0

        'Get status (Read $0010 function code 3)
        Show_Status1("Reading from Relay...", 0)
        TryingRead = 0
        KK = False
        ' Up to six model checks are made. A result of 1 accepts the relay and a result of 2 stops
        ' at once as a wrong target; any other result tries again.
        For i = 0 To 5
            Dim retmod As Integer
            retmod = check_model_1_Iraq_Dorlaria()
            If retmod = 1 Then
                KK = True
                TryingRead = 0
                Exit For
            ElseIf retmod = 2 Then
                TryingRead = 1
                Exit For
            End If

        Next
        ' If all six checks return neither 1 nor 2, control goes to the generic error path, which
        ' counts toward disabling auto-update.
        If KK = False Then
            If TryingRead = 1 Then GoTo StatusErr1
            GoTo GetStatusErr
        End If

        ' DateFormat 2 makes RCRD_to_Display_MK2200L print Persian dates. Nothing here sets it
        ' back, so it stays 2 for later reads in this session.
        If Device_code = "00020110" Then
            DateFormat = 2
        End If
        KK = False
        For i = 0 To 5
            Dim data_out() As Byte

            ' Function code 3 request starting at register 0x0010 for 0x1F (31) registers, with
            ' two trailing zero bytes.
            data_out = New Byte() {CByte(RelayAddress), &H3, &H0, &H10, &H0, &H1F, &H0, &H0}

            ' A return of 1 from SendSerialData counts as a reply, and only then are the status
            ' values decoded and limit-checked; up to six attempts are made.
            If SendSerialData(data_out) = 1 Then
                KK = True

                'decode data
                Comm_to_Status()

                Check_status_Limits()
                Exit For
            End If
        Next i
        If KK = False Then GoTo GetStatusErr

        'Get record data
        '1 record = 15 byte
        If (RlyStatus And &H2000UL) <> 0 Then
            If (RlyStatus And &H8000UL) <> 0 Then
                Force_read_rcrd = 1
            End If
        Else
            If (RlyStatus And &H4000UL) <> 0 Then
                Force_read_rcrd = 1
            End If
        End If
        Force_read_rcrd = 0

        ' With Step 15 the loop runs only for i = 0 and i = 15, so Read_record is called twice;
        ' either failure aborts to the error path.
        For i = 0 To 15 Step 15
            KK = Read_record(i)
            If KK = False Then
                GoTo GetStatusErr
            End If
        Next
        ' Records are shown before the status, so a stop request still updates the record grid but
        ' skips the status labels while reporting Read OK.
        Check_RCRD_Limits()
        RCRD_to_Display_MK2200L()
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Return
        End If

        Status_to_Display_MK2200L()
        Show_Status1("Read OK", 0)
        readFailCount = 0
        Exit Sub

' A pending stop request takes priority here: it is cleared and reported as Read OK without
' counting a failure.
GetStatusErr:

        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
            Return
        End If

        Show_Status1("Read Error", 1)
        readFailCount += 1
        ' On the third consecutive failure, auto-update is switched off through the checkbox, the
        ' timer and the AutoUpdate flag together.
        If readFailCount > 2 Then
            ctrAutoUpdate_MK2200L.Checked = False
            Timer1.Enabled = False
            AutoUpdate = 0
        End If

        Exit Sub
' The wrong-target path only unchecks auto-update. It leaves readFailCount, Timer1 and AutoUpdate
' unchanged.
StatusErr1:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", 0)
        Else
            If TryingRead = 1 Then
                Show_Status1("Error! Wrong target relay!", 1)
            Else
                Show_Status1("Read Error", 1)
            End If

            ctrAutoUpdate_MK2200L.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' 27 is the sum of bits 1, 2, 8 and 16, the four error bits. Bit 4 is left out and shown as
    ''' Clock Loss only when no error bit is set. For example, RlyStatus = 10 (2 + 8) shows
    ''' Calibration Error and then Clock Error on a new line.
    ''' </summary>
    Private Sub Status_to_Display_MK2200L()

        'TRIP/ALARM LED; Healthy LED
        If (RlyStatus And 27UL) <> 0 Then
            lbl_TripLED_MK2200L.Text = "Error"
            lbl_TripLED_MK2200L.BackColor = System.Drawing.Color.Red
            lbl_TripLED_MK2200L.ForeColor = System.Drawing.Color.WhiteSmoke
            alarm_LED = 0

            lbl_AlrmLED_MK2200L.Text = ""
            lbl_AlrmLED_MK2200L.BackColor = Color.FromArgb(227, 238, 249)

            lbl_Rlystatus_MK2200L.BackColor = System.Drawing.Color.Red
            lbl_Rlystatus_MK2200L.ForeColor = System.Drawing.Color.White
            lbl_Rlystatus_MK2200L.Text = ""

            ' Memory Error is written first; each later error is appended after a vbCr when the
            ' label already has text.
            If (RlyStatus And 1UL) <> 0 Then
                lbl_Rlystatus_MK2200L.Visible = True
                lbl_Rlystatus_MK2200L.Text = "Memory Error"
            End If

            If (RlyStatus And 2UL) <> 0 Then
                lbl_Rlystatus_MK2200L.Visible = True

                If lbl_Rlystatus_MK2200L.Text = "" Then
                    lbl_Rlystatus_MK2200L.Text = "Calibration Error"
                Else
                    lbl_Rlystatus_MK2200L.Text = lbl_Rlystatus_MK2200L.Text & vbCr & "Calibration Error"
                End If
            End If

            If (RlyStatus And 8UL) <> 0 Then
                lbl_Rlystatus_MK2200L.Visible = True
                If lbl_Rlystatus_MK2200L.Text = "" Then
                    lbl_Rlystatus_MK2200L.Text = "Clock Error"
                Else
                    lbl_Rlystatus_MK2200L.Text = lbl_Rlystatus_MK2200L.Text & vbCr & "Clock Error"
                End If
            End If

            If (RlyStatus And 16UL) <> 0 Then
                lbl_Rlystatus_MK2200L.Visible = True
                If lbl_Rlystatus_MK2200L.Text = "" Then
                    lbl_Rlystatus_MK2200L.Text = "ADC Error"
                Else
                    lbl_Rlystatus_MK2200L.Text = lbl_Rlystatus_MK2200L.Text & vbCr & "ADC Error"
                End If

            End If
        Else
            'healthy LED
            If (RlyStatus And 4UL) <> 0 Then
                lbl_Rlystatus_MK2200L.Visible = True
                lbl_Rlystatus_MK2200L.ForeColor = System.Drawing.Color.Black
                lbl_Rlystatus_MK2200L.BackColor = System.Drawing.Color.Yellow
                lbl_Rlystatus_MK2200L.Text = "Clock Loss"
            Else

                lbl_Rlystatus_MK2200L.Visible = False
            End If

            ' Only the low 16 bits of RlyLEDStatus are tested; if all are zero, the trip label
            ' shows NORMAL and alarm_LED is cleared.
            If (RlyLEDStatus And &HFFFFUL) = &H0 Then
                lbl_TripLED_MK2200L.Text = "NORMAL"
                lbl_TripLED_MK2200L.BackColor = System.Drawing.Color.Green
                lbl_TripLED_MK2200L.ForeColor = System.Drawing.Color.WhiteSmoke
                alarm_LED = 0

                lbl_AlrmLED_MK2200L.Text = ""
                lbl_AlrmLED_MK2200L.BackColor = Color.FromArgb(227, 238, 249)

            Else

                ' Bit 0 drives the trip label. For example, RlyLEDStatus = 5 shows TRIP and sets
                ' alarm_LED to 1.
                If (RlyLEDStatus And 1UL) <> 0 Then
                    lbl_TripLED_MK2200L.Text = "TRIP"
                    lbl_TripLED_MK2200L.BackColor = System.Drawing.Color.Red
                    lbl_TripLED_MK2200L.ForeColor = System.Drawing.Color.WhiteSmoke
                Else
                    lbl_TripLED_MK2200L.Text = ""
                    lbl_TripLED_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
                    lbl_TripLED_MK2200L.ForeColor = System.Drawing.Color.Black
                End If

                ' Bits 2 and 3 encode the alarm state: 4 alone gives 1, and 8 or 12 gives 2.
                If (RlyLEDStatus And 12UL) = &H0 Then
                    alarm_LED = 0
                    lbl_AlrmLED_MK2200L.Text = ""
                    lbl_AlrmLED_MK2200L.BackColor = Color.FromArgb(227, 238, 249)

                ElseIf (RlyLEDStatus And 12UL) = &H4 Then
                    alarm_LED = 1

                Else
                    alarm_LED = 2

                End If

            End If
        End If

        'INPUT Colors
        If (InputStatus And 1UL) <> 0 Then
            in_out_disp(lbl_Input1_MK2200L, True)
        Else
            in_out_disp(lbl_Input1_MK2200L, False)
        End If

        If (InputStatus And 2UL) <> 0 Then
            in_out_disp(lbl_Input2_MK2200L, True)
        Else
            in_out_disp(lbl_Input2_MK2200L, False)
        End If

        'OUTPUT Colors
        If (OutputStatus And 1UL) <> 0 Then
            in_out_disp(lbl_Rly1_MK2200L, True)
        Else
            in_out_disp(lbl_Rly1_MK2200L, False)
        End If

        If (OutputStatus And 2UL) <> 0 Then
            in_out_disp(lbl_Rly2_MK2200L, True)
        Else
            in_out_disp(lbl_Rly2_MK2200L, False)
        End If

        If (OutputStatus And 4UL) <> 0 Then
            in_out_disp(lbl_Rly3_MK2200L, True)
        Else
            in_out_disp(lbl_Rly3_MK2200L, False)
        End If

        If (OutputStatus And 8UL) <> 0 Then
            in_out_disp(lbl_Rly4_MK2200L, True)
        Else
            in_out_disp(lbl_Rly4_MK2200L, False)
        End If
        '------------------------------------------------------------

        lbl_ActiveGrp_MK2200L.Text = CStr(ActiveGroup + 1)
        lbl_Thermal_MK2200L.Text = CStr(ThermalState)

        ' Currents arrive scaled by 100. For example, IL1 = 1234 becomes 12.34, which
        ' Display_Format shows as 12.3.
        lbl_IL1_MK2200L.Text = Display_Format(IL1 / 100)
        lbl_IL2_MK2200L.Text = Display_Format(IL2 / 100)
        lbl_IL3_MK2200L.Text = Display_Format(IL3 / 100)
        lbl_I0_MK2200L.Text = Display_Format(I0 / 100)

        lbl_IL1_Max_MK2200L.Text = Display_Format(IL1_Max / 100)
        lbl_IL2_Max_MK2200L.Text = Display_Format(IL2_Max / 100)
        lbl_IL3_Max_MK2200L.Text = Display_Format(IL3_Max / 100)
        lbl_I0_Max_MK2200L.Text = Display_Format(I0_Max / 100)

        lbl_IL1_Avg_MK2200L.Text = Display_Format(IL1_Avg / 100)
        lbl_IL2_Avg_MK2200L.Text = Display_Format(IL2_Avg / 100)
        lbl_IL3_Avg_MK2200L.Text = Display_Format(IL3_Avg / 100)
        lbl_I0_Avg_MK2200L.Text = Display_Format(I0_Avg / 100)

        ' Frequency is also scaled by 100, so 5000 is shown as 50.00.
        lbl_Freq_MK2200L.Text = FormatNumber(Line_Freq / 100, 2)


    End Sub

    ''' <summary>
    ''' Sets the shared _ON or _OFF text with green or neutral colours, so every input and relay
    ''' label looks the same.
    ''' </summary>
    Private Sub in_out_disp(ByRef x As Control, ByVal y As Boolean)
        If y = True Then
            x.Text = _ON
            x.BackColor = System.Drawing.Color.Green
            x.ForeColor = System.Drawing.Color.WhiteSmoke

        Else
            x.Text = _OFF
            x.BackColor = System.Drawing.Color.WhiteSmoke
            x.ForeColor = System.Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The format string "0" rounds to a whole number, so 12.6 becomes 13.
    ''' </summary>
    Private Function Display_Format_MerCsELR(ByVal x As Double) As String
        Return Format(x, CStr(0))
    End Function
    ''' <summary>
    ''' Each branch subtracts half a unit of the last digit shown, so the rounding in FormatNumber
    ''' or Format acts like truncation. For example, 9.999 becomes 9.994 and shows 9.99 instead of
    ''' 10.00, and 12345 becomes 12.295 and shows 12.3k. Values of 0.005 or less, including
    ''' negatives, take the first branch unchanged.
    ''' </summary>
    Private Function Display_Format(ByVal x As Double) As String

        If x < 10 Then
            If x > 0.005 Then
                x -= 0.005
            End If
            Return FormatNumber(x, 2)
        End If

        If x < 100 Then
            Return FormatNumber(x - 0.05, 1)
        End If

        If x < 10000 Then
            Return Format(x - 0.5, CStr(0))
        End If


        If x < 100000 Then
            Return FormatNumber((x - 50) / 1000, 1) & "k"
        End If

        Return FormatNumber((x - 500) / 1000, 0) & "k"

    End Function


    ''' <summary>
    ''' A new single-column table is built on every call and rebound to the grid, so rows from
    ''' earlier reads do not carry over.
    ''' </summary>
    Private Sub RCRD_to_Display_MK2200L()
        Dim i As Integer
        Dim tmp As String
        Dim dd As Integer

        Dim RCRDTable As New DataTable
        RCRDTable.Clear()
        RCRDTable.Columns.Clear()
        RCRDTable.Columns.Add("Records", GetType(String))


        ' Empty slots (code 0) are skipped, but the row number is still the slot index plus 1, so
        ' numbering can have gaps. Numbers below 10 get a leading space to line up with two-digit
        ' ones.
        For i = 0 To TOTAL_ALARM_RCRD - 1
            If (RCRD_code(i) = 0) Then
                Continue For
            End If

            If i < 9 Then
                tmp = " " & CStr(i + 1) & ". "
            Else
                tmp = CStr(i + 1) & ". "
            End If
            Try

                ' RCRD_mSecond holds milliseconds within the minute. Subtracting 499.5 before CInt
                ' rounds turns the rounding into a floor. For example, 12345 gives 11.8455, so dd
                ' = 12 and 345 ms remain; 12999 gives 12 and 999 ms.
                dd = CInt((RCRD_mSecond(i) - 499.5) / 1000)

                ' Years are stored as an offset from 2000. Any out-of-range field throws, and the
                ' empty Catch then drops that row silently.
                Dim RowDateTime As DateTime = New DateTime(CInt(RCRD_Year(i) + 2000), CInt(RCRD_Month(i)), CInt(RCRD_Day(i)), CInt(RCRD_Hour(i)), CInt(RCRD_Minute(i)), CInt(dd), CInt(RCRD_mSecond(i) - dd * 1000))

                If DateFormat = 2 Then

                    tmp = tmp & getPersianDateYYYY_MM_DD(RowDateTime) & " " & RowDateTime.ToString("HH:mm:ss.fff") & ", "
                Else
                    tmp = tmp & RowDateTime.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                End If

                tmp = tmp & RECORD_CODE(CInt(RCRD_code(i)))

                ' Codes 21 and 22 add Trip when bit 15 is set. Codes 1-6 and 32 list phases L1-L3
                ' from bits 0-2, and codes 28 and 29 list relays R1-R4 from bits 0-3. Other codes
                ' show only their name.
                If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                    If (RCRD_value(i) And &H8000UL) <> 0 Then
                        tmp = tmp & " Trip"
                    End If

                ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 _
                    Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                    If (RCRD_value(i) And &H1UL) <> 0 Then
                        tmp = tmp & " L1"
                    End If

                    If (RCRD_value(i) And &H2UL) <> 0 Then
                        tmp = tmp & " L2"
                    End If

                    If (RCRD_value(i) And &H4UL) <> 0 Then
                        tmp = tmp & " L3"
                    End If

                ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then

                    If (RCRD_value(i) And &H1UL) <> 0 Then
                        tmp = tmp & " R1"
                    End If

                    If (RCRD_value(i) And &H2UL) <> 0 Then
                        tmp = tmp & " R2"
                    End If

                    If (RCRD_value(i) And &H4UL) <> 0 Then
                        tmp = tmp & " R3"
                    End If

                    If (RCRD_value(i) And &H8UL) <> 0 Then
                        tmp = tmp & " R4"
                    End If

                End If

                RCRDTable.Rows.Add(New Object() {tmp})
            Catch ex As Exception

            End Try
        Next i

        ' After rebinding, the first row becomes current. Delete-selected is enabled only if that
        ' row is selected, while delete-all, save and export follow whether any record exists.
        GridEX_AlarmRecMK2200L.SetDataBinding(RCRDTable, "")

        GridEX_AlarmRecMK2200L.MoveFirst()
        GridEX_AlarmRecMK2200L.Focus()
        If GridEX_AlarmRecMK2200L.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_MK2200L.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        Else
            If GridEX_AlarmRecMK2200L.CurrentRow.Selected Then
                btnDeleteSelectedRCRD_MK2200L.Enabled = True
                ClearSelectedToolStripMenuItem.Visible = True
            Else
                btnDeleteSelectedRCRD_MK2200L.Enabled = False
                ClearSelectedToolStripMenuItem.Visible = False
            End If
        End If
        If GridEX_AlarmRecMK2200L.RecordCount > 0 Then
            btnDeleteAllRCRD_MK2200L.Enabled = True
            tsbSave.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_MK2200L.Enabled = False
            tsbSave.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

#End Region

#End Region


End Class
