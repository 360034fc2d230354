' Copies what the user has picked on the form's input, output and configuration controls into the
' form's numeric setting fields, with one method per section and model variant (X10, X15, X20 and
' MK2200L). Each method reads combo-box indices, check boxes and numeric values. It then assigns
' an index as a number, sets or clears one bit mask per check box, or multiplies a value by 100
' into a UInt32. Most bit writes are read-modify-write, so bits a method does not touch keep
' whatever the field held before the call. The X10 and X15 variants of a section write the same
' fields from different controls, so the variant called last decides what those fields hold.
Imports System.Windows.Forms.Control

Imports GaldeVan.ValueClss.PL_Status
Imports GaldeVan.ValueClss.Modbus_Address
Imports GaldeVan.ValueClss.CurveSelection
Imports GaldeVan.ValueClss.Model_Name
Imports GaldeVan.fcs
Imports GaldeVan.ValueClss.Password

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns input 1's function and type selections into Ip1Func, Ip1Type and, depending on the
    ''' type, either the three reset bits of Ip1Rst or the Ip1AuxTimer value.
    ''' </summary>
    Private Sub Input_to_Set_X10()

        ' Ip1Func starts as the raw function index and the test below then forces bit 0. For
        ' example, index 0 gives 0 Or 1 = 1 and index 2 gives 2 And Not 1 = 2.
        Ip1Func = CUInt(ctrIp1Func_X10.SelectedIndex)
        Ip1Type = CUInt(ctrIp1Type_X10.SelectedIndex)

        If ctrIp1Func_X10.SelectedIndex = 0 Then
            Ip1Func = CUInt(Ip1Func Or 1UL)
        Else
            Ip1Func = CUInt(Ip1Func And Not 1UL)
        End If

        ' VB sets this local to 0 on every call, so each Else branch below only clears a bit that
        ' is already clear. The seven tests make a one-hot mask of the type index: index 3 gives
        ' 8. An index outside 0 to 6 leaves the mask at 0, which falls into the Else branch and
        ' writes nothing.
        Dim i1TypeBit As UInt32

        If ctrIp1Type_X10.SelectedIndex = 0 Then
            i1TypeBit = CUInt(i1TypeBit Or 1UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 1UL)
        End If


        If ctrIp1Type_X10.SelectedIndex = 1 Then
            i1TypeBit = CUInt(i1TypeBit Or 2UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 2UL)
        End If

        If ctrIp1Type_X10.SelectedIndex = 2 Then
            i1TypeBit = CUInt(i1TypeBit Or 4UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 4UL)
        End If

        If ctrIp1Type_X10.SelectedIndex = 3 Then
            i1TypeBit = CUInt(i1TypeBit Or 8UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 8UL)
        End If

        If ctrIp1Type_X10.SelectedIndex = 4 Then
            i1TypeBit = CUInt(i1TypeBit Or 16UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 16UL)
        End If

        If ctrIp1Type_X10.SelectedIndex = 5 Then
            i1TypeBit = CUInt(i1TypeBit Or 32UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 32UL)
        End If

        If ctrIp1Type_X10.SelectedIndex = 6 Then
            i1TypeBit = CUInt(i1TypeBit Or 64UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 64UL)
        End If


        ' Only type index 1 reaches this branch. The alarm, trip and output-contact boxes become
        ' bits 0, 1 and 2 of Ip1Rst, and the higher bits of Ip1Rst are kept.
        If (i1TypeBit And 2UL) <> 0UL Then

            If ctrIp1Alarm_X10.Checked = True Then
                Ip1Rst = CUInt(Ip1Rst Or 1UL)
            Else
                Ip1Rst = CUInt(Ip1Rst And Not 1UL)
            End If

            If ctrIp1Trip_X10.Checked = True Then
                Ip1Rst = CUInt(Ip1Rst Or 2UL)
            Else
                Ip1Rst = CUInt(Ip1Rst And Not 2UL)
            End If

            If ctrIp1OutputContact_X10.Checked = True Then
                Ip1Rst = CUInt(Ip1Rst Or 4UL)
            Else
                Ip1Rst = CUInt(Ip1Rst And Not 4UL)
            End If

        Else

            ' Type index 2 leaves here, so for that type neither Ip1Rst nor Ip1AuxTimer is
            ' changed.
            If (i1TypeBit And 4UL) <> 0UL Then Return

            ' Only type index 6 updates the timer, stored as the control value times 100 (0.25
            ' becomes 25). Every other type leaves Ip1AuxTimer at its previous value.
            If (i1TypeBit And 64UL) <> 0UL Then
                Ip1AuxTimer = CType(ctrIp1TimerDelay_X10.Value * 100, UInt32)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same mapping as the X10 version, but with an eighth type index that sets mask bit 128 and no
    ''' early exit for type index 2. No branch here reads bit 128, so index 7 behaves like index 2
    ''' and writes nothing after Ip1Type.
    ''' </summary>
    Private Sub Input_to_Set_X15()
        Ip1Func = CUInt(ctrIp1Func_X15.SelectedIndex)
        Ip1Type = CUInt(ctrIp1Type_X15.SelectedIndex)

        If ctrIp1Func_X15.SelectedIndex = 0 Then
            Ip1Func = CUInt(Ip1Func Or 1UL)
        Else
            Ip1Func = CUInt(Ip1Func And Not 1UL)
        End If

        Dim i1TypeBit As UInt32

        If ctrIp1Type_X15.SelectedIndex = 0 Then
            i1TypeBit = CUInt(i1TypeBit Or 1UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 1UL)
        End If


        If ctrIp1Type_X15.SelectedIndex = 1 Then
            i1TypeBit = CUInt(i1TypeBit Or 2UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 2UL)
        End If

        If ctrIp1Type_X15.SelectedIndex = 2 Then
            i1TypeBit = CUInt(i1TypeBit Or 4UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 4UL)
        End If

        If ctrIp1Type_X15.SelectedIndex = 3 Then
            i1TypeBit = CUInt(i1TypeBit Or 8UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 8UL)
        End If

        If ctrIp1Type_X15.SelectedIndex = 4 Then
            i1TypeBit = CUInt(i1TypeBit Or 16UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 16UL)
        End If

        If ctrIp1Type_X15.SelectedIndex = 5 Then
            i1TypeBit = CUInt(i1TypeBit Or 32UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 32UL)
        End If

        If ctrIp1Type_X15.SelectedIndex = 6 Then
            i1TypeBit = CUInt(i1TypeBit Or 64UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 64UL)
        End If

        If ctrIp1Type_X15.SelectedIndex = 7 Then
            i1TypeBit = CUInt(i1TypeBit Or 128UL)
        Else
            i1TypeBit = CUInt(i1TypeBit And Not 128UL)
        End If

        ' As in the X10 path, only type index 1 writes the three low bits of Ip1Rst from the
        ' alarm, trip and output-contact boxes.
        If (i1TypeBit And 2UL) <> 0UL Then

            If ctrIp1Alarm_X15.Checked = True Then
                Ip1Rst = CUInt(Ip1Rst Or 1UL)
            Else
                Ip1Rst = CUInt(Ip1Rst And Not 1UL)
            End If

            If ctrIp1Trip_X15.Checked = True Then
                Ip1Rst = CUInt(Ip1Rst Or 2UL)
            Else
                Ip1Rst = CUInt(Ip1Rst And Not 2UL)
            End If

            If ctrIp1OutputContact_X15.Checked = True Then
                Ip1Rst = CUInt(Ip1Rst Or 4UL)
            Else
                Ip1Rst = CUInt(Ip1Rst And Not 4UL)
            End If
        Else

            ' Type index 6 is still the only case that writes Ip1AuxTimer, as the control value
            ' times 100.
            If (i1TypeBit And 64UL) <> 0UL Then
                Ip1AuxTimer = CType(ctrIp1TimerDelay_X15.Value * 100, UInt32)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds Ip1Func for the X20 model from two combo boxes and fills the timer and EF blocking
    ''' fields. Unlike the X10 and X15 paths, it writes both timers no matter which function is
    ''' chosen.
    ''' </summary>
    Private Sub Input_to_Set_X20()

        Dim I1Funckey As Integer
        I1Funckey = ctrIp1Func_X20.SelectedIndex

        ' The stored function codes skip 2. Index 0 and 1 map to 0 and 1, index 2 maps to 3, and
        ' index 4 maps to 5.
        If I1Funckey >= 2 Then
            I1Funckey += 1
        End If
        Ip1Func = CUInt(I1Funckey)

        ' Any non-zero type index adds bit 7 to the function code. Function index 3 with type
        ' index 1 gives 4 Or 128 = 132. Ip1Func was just reassigned, so bit 7 is clear whenever
        ' the type index is 0.
        If ctrIp1Type_X20.SelectedIndex <> 0 Then
            Ip1Func = CUInt(Ip1Func Or 128UL)
        End If

        ' Both delays are stored as the control value times 100, so 1.5 becomes 150.
        Ip1AuxTimer = CType(ctrIp1AuxTimer_X20.Value * 100, UInt32)
        Ip1TCSDly = CType(ctrIp1TCSDly_X20.Value * 100, UInt32)

        ' The EF low and EF high blocking boxes drive bits 3 and 4 (values 8 and 16) of Ip1Blk.
        ' All other Ip1Blk bits keep their previous state.
        If ctrIp1BlkEFLow_X20.Checked = True Then
            Ip1Blk = CUInt(Ip1Blk Or 8UL)
        Else
            Ip1Blk = CUInt(Ip1Blk And Not 8UL)
        End If

        If ctrIp1BlkEFHigh_X20.Checked = True Then
            Ip1Blk = CUInt(Ip1Blk Or 16UL)
        Else
            Ip1Blk = CUInt(Ip1Blk And Not 16UL)
        End If

    End Sub

    ''' <summary>
    ''' Packs the X10 relay 1 and relay 2 choices into bit fields. Relay 1 has function and trip
    ''' bits only, while relay 2 also gets four alarm bits.
    ''' </summary>
    Private Sub Output_to_Set_X10()

        ' Only combo index 1 sets the bit, and every other index clears it. The function combo
        ' drives bit 0 of RelayFunc1 and the logic combo drives bit 1.
        If ctrRly1Func_X10.SelectedIndex = 1 Then
            RelayFunc1 = CUInt(RelayFunc1 Or 1UL)
        Else
            RelayFunc1 = CUInt(RelayFunc1 And Not 1UL)
        End If

        If ctrRly1FuncLogic_X10.SelectedIndex = 1 Then
            RelayFunc1 = CUInt(RelayFunc1 Or 2UL)
        Else
            RelayFunc1 = CUInt(RelayFunc1 And Not 2UL)
        End If

        ' The seven trip boxes map in order to bits 0 to 6 of RelayTripElement1. With only ZCT
        ' fault and aux trip checked, the low seven bits read 1 Or 64 = 65.
        If ctrOp1ZCTFault_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 1UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 1UL)
        End If

        If ctrOp1Leakage1Trip_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 2UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 2UL)
        End If

        If ctrOp1Leakage2Trip_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 4UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 4UL)
        End If

        If ctrOp1PanelTestTrip_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 8UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 8UL)
        End If

        If ctrOp1InputTestTrip_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 16UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 16UL)
        End If

        If ctrOp1RemoteTestTrip_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 32UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 32UL)
        End If

        If ctrOp1AuxTrip_X10.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 64UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 64UL)
        End If

        '----#2

        If ctrRly2Func_X10.SelectedIndex = 1 Then
            RelayFunc2 = CUInt(RelayFunc2 Or 1UL)
        Else
            RelayFunc2 = CUInt(RelayFunc2 And Not 1UL)
        End If

        ' The logic combo drives bit 1 of RelayFunc2, just as it does for relay 1.
        If ctrRly2FuncLogic_X10.SelectedIndex = 1 Then
            RelayFunc2 = CUInt(RelayFunc2 Or 2UL)
        Else
            RelayFunc2 = CUInt(RelayFunc2 And Not 2UL)
        End If

        ' Relay 2's trip choices go into RelayTripStatus2 rather than a relay-2 element field.
        ' They use the same bit order as relay 1, from ZCT fault at bit 0 to aux trip at bit 6.
        If ctrOp2ZCTFault_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 1UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 1UL)
        End If

        If ctrOp2Leakage1Trip_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 2UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 2UL)
        End If

        If ctrOp2Leakage2Trip_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 4UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 4UL)
        End If

        If ctrOp2PanelTestTrip_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 8UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 8UL)
        End If

        If ctrOp2InputTestTrip_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 16UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 16UL)
        End If

        If ctrOp2RemoteTestTrip_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 32UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 32UL)
        End If

        If ctrOp2AuxTrip_X10.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 64UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 64UL)
        End If

        ' Relay 2 alarm choices fill bits 0 to 3 of RelayAlarmStatus2: leakage alarm 1, leakage
        ' alarm 2, TCS alarm and conflict alarm. Bit 4 and above are not touched here.
        If ctrOp2LeakageAlarm1_X10.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 1UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 1UL)
        End If

        If ctrOp2LeakageAlarm2_X10.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 2UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 2UL)
        End If

        If ctrOp2TCSAlarm_X10.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 4UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 4UL)
        End If

        If ctrOp2ConflictAlarm_X10.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 8UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 8UL)
        End If

    End Sub

    ''' <summary>
    ''' Does the same packing as the X10 output method for relays 1 and 2, with a different set of
    ''' alarm boxes for relay 2. It also handles the logic bit of relay 3.
    ''' </summary>
    Private Sub Output_to_Set_X15()
        '----#1
        If ctrRly1Func_X15.SelectedIndex = 1 Then
            RelayFunc1 = CUInt(RelayFunc1 Or 1UL)
        Else
            RelayFunc1 = CUInt(RelayFunc1 And Not 1UL)
        End If

        If ctrRly1FuncLogic_X15.SelectedIndex = 1 Then
            RelayFunc1 = CUInt(RelayFunc1 Or 2UL)
        Else
            RelayFunc1 = CUInt(RelayFunc1 And Not 2UL)
        End If

        If ctrOp1ZCTFault_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 1UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 1UL)
        End If

        If ctrOp1Leakage1Trip_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 2UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 2UL)
        End If

        If ctrOp1Leakage2Trip_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 4UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 4UL)
        End If

        If ctrOp1PanelTestTrip_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 8UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 8UL)
        End If

        If ctrOp1InputTestTrip_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 16UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 16UL)
        End If

        If ctrOp1RemoteTestTrip_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 32UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 32UL)
        End If

        If ctrOp1AuxTrip_X15.Checked = True Then
            RelayTripElement1 = CUInt(RelayTripElement1 Or 64UL)
        Else
            RelayTripElement1 = CUInt(RelayTripElement1 And Not 64UL)
        End If


        '----#2

        If ctrRly2Func_X15.SelectedIndex = 1 Then
            RelayFunc2 = CUInt(RelayFunc2 Or 1UL)
        Else
            RelayFunc2 = CUInt(RelayFunc2 And Not 1UL)
        End If

        If ctrRly2FuncLogic_X15.SelectedIndex = 1 Then
            RelayFunc2 = CUInt(RelayFunc2 Or 2UL)
        Else
            RelayFunc2 = CUInt(RelayFunc2 And Not 2UL)
        End If

        If ctrOp2ZCTFault_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 1UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 1UL)
        End If

        If ctrOp2Leakage1Trip_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 2UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 2UL)
        End If

        If ctrOp2Leakage2Trip_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 4UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 4UL)
        End If

        If ctrOp2PanelTestTrip_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 8UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 8UL)
        End If

        If ctrOp2InputTestTrip_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 16UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 16UL)
        End If

        If ctrOp2RemoteTestTrip_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 32UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 32UL)
        End If

        If ctrOp2AuxTrip_X15.Checked = True Then
            RelayTripStatus2 = CUInt(RelayTripStatus2 Or 64UL)
        Else
            RelayTripStatus2 = CUInt(RelayTripStatus2 And Not 64UL)
        End If

        If ctrOp2LeakageAlarm1_X15.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 1UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 1UL)
        End If

        If ctrOp2LeakageAlarm2_X15.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 2UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 2UL)
        End If

        ' On the X15 path, bits 2 and 3 of RelayAlarmStatus2 come from the blocking-alarm and
        ' setting-conflict boxes. The X10 path fills the same two bits from its TCS and conflict
        ' alarm boxes.
        If ctrOp2BlockingAlarm_X15.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 4UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 4UL)
        End If

        If ctrOp2SettingConflict_X15.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 8UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 8UL)
        End If
        ' Bit 4 (value 16) is written only on the X15 path. After the X10 method runs, it keeps
        ' whatever value it had before.
        If ctrOp2ECM_Alarm_X15.Checked = True Then
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 Or 16UL)
        Else
            RelayAlarmStatus2 = CUInt(RelayAlarmStatus2 And Not 16UL)
        End If

        '----#3

        If ctrRly3FuncLogic_X15.SelectedIndex = 1 Then
            ' For relay 3, only bit 1 of RelayFunc3 follows the logic combo. Bit 0 and all higher
            ' bits of RelayFunc3 are left as they were.
            RelayFunc3 = CUInt(RelayFunc3 Or 2UL)
        Else
            RelayFunc3 = CUInt(RelayFunc3 And Not 2UL)
        End If
    End Sub

    ''' <summary>
    ''' Fills the X20 output 1 and output 2 fields. Reset modes and output 2's function are stored
    ''' as raw combo indices, and the link check boxes become bits in Op1Link and Op2Link.
    ''' </summary>
    Private Sub Output_to_Set_X20()
        Op1Rst = CUInt(ctrOp1Rst_X20.SelectedIndex)

        ' Output 1's link boxes drive bits 3, 4, 6 and 10 (8, 16, 64 and 1024) of Op1Link.
        ' Checking EF low and Control alone gives 8 Or 1024 = 1032 in those positions.
        If ctrOp1EFLow_X20.Checked = True Then
            Op1Link = CUInt(Op1Link Or 8UL)
        Else
            Op1Link = CUInt(Op1Link And Not 8UL)
        End If

        If ctrOp1EFHigh_X20.Checked = True Then
            Op1Link = CUInt(Op1Link Or 16UL)
        Else
            Op1Link = CUInt(Op1Link And Not 16UL)
        End If

        If ctrOp1Aux1_X20.Checked = True Then
            Op1Link = CUInt(Op1Link Or 64UL)
        Else
            Op1Link = CUInt(Op1Link And Not 64UL)
        End If


        If ctrOp1Control_X20.Checked = True Then
            Op1Link = CUInt(Op1Link Or 1024UL)
        Else
            Op1Link = CUInt(Op1Link And Not 1024UL)
        End If

        ' Output 2 takes its function from a combo box, while output 1 has no function assignment
        ' in this method.
        Op2Func = CUInt(ctrOp2Func_X20.SelectedIndex)
        Op2Rst = CUInt(ctrOp2Rst_X20.SelectedIndex)

        If ctrOp2EFLow_X20.Checked = True Then
            Op2Link = CUInt(Op2Link Or 8UL)
        Else
            Op2Link = CUInt(Op2Link And Not 8UL)
        End If

        If ctrOp2EFHigh_X20.Checked = True Then
            Op2Link = CUInt(Op2Link Or 16UL)
        Else
            Op2Link = CUInt(Op2Link And Not 16UL)
        End If

        If ctrOp2Aux1_X20.Checked = True Then
            Op2Link = CUInt(Op2Link Or 64UL)
        Else
            Op2Link = CUInt(Op2Link And Not 64UL)
        End If

        ' Only output 2 has a TCS link, at bit 8 (value 256). Bit 8 of Op1Link is never written
        ' here.
        If ctrOp2TCS_X20.Checked = True Then
            Op2Link = CUInt(Op2Link Or 256UL)
        Else
            Op2Link = CUInt(Op2Link And Not 256UL)
        End If

        If ctrOp2Control_X20.Checked = True Then
            Op2Link = CUInt(Op2Link Or 1024UL)
        Else
            Op2Link = CUInt(Op2Link And Not 1024UL)
        End If

        ' The breaker-failure delay is stored as the control value times 100, so 0.2 becomes 20.
        Op2CBFP_Dly = CType(ctrOp2CBFP_Dly_X20.Value * 100, UInt32)


        ' This option is stored as a whole field set to 1 or 0 rather than as a bit, so nothing
        ' else can share Op2CBFP_InclAux.
        If ctrOp2CBFP_InclAux_X20.Checked = True Then
            Op2CBFP_InclAux = 1
        Else
            Op2CBFP_InclAux = 0
        End If


    End Sub

    ''' <summary>
    ''' Copies the MK2200L general configuration into its fields. This covers frequency, CT
    ''' primaries, clock and display options, demand settings and cold load pickup.
    ''' </summary>
    Private Sub Configuration_to_Set_MK2200L()

        ' These selections and numeric values are stored as the control contents without any
        ' factor of 100.
        Freq = CUInt(ctrFreq_MK2200L.SelectedIndex)
        TimeWindow = CUInt(ctrTimeWindow_MK2200L.Value)
        LCTPri = CUInt(ctrLCTPri_MK2200L.Value)
        ECTPri = CUInt(ctrECTPri_MK2200L.Value)

        ' The sync option becomes a plain 1 or 0 field, not a bit in a shared mask.
        If ctrSynTime_MK2200L.Checked Then
            SynTime = 1
        Else
            SynTime = 0
        End If

        DateFormat = CUInt(ctrDateFormat_MK2200L.SelectedIndex)
        TimeFormat = CUInt(ctrTimeFormat_MK2200L.SelectedIndex)

        ChangeGrp = CUInt(ctrChangeGrp_MK2200L.SelectedIndex)
        SettingGrp = CUInt(ctrSettingGrp_MK2200L.SelectedIndex)
        LCDOnTime = CUInt(ctrLCDOnTime_MK2200L.Value)
        LCDBrightness = CUInt(ctrLCDBrightness_MK2200L.SelectedIndex)

        RstScroll = CUInt(ctrRstScroll_MK2200L.SelectedIndex)

        ' The sense is inverted: checking the "No" box stores 0 in DmdYesNo, and leaving it clear
        ' stores 1.
        If ctrDmdNo_MK2200L.Checked Then
            DmdYesNo = 0
        Else
            DmdYesNo = 1
        End If

        ' The demand threshold and its delay are both stored times 100, so a threshold of 0.5
        ' becomes 50.
        IdmdThreshold = CType(ctrIdmdThreshold_MK2200L.Value * 100, UInt32)
        tIdmdDly = CType(ctrtIdmdDly_MK2200L.Value * 100, UInt32)

        '//Cold Load PickUp

        CLPULevel = CUInt(ctrCLPULevel_MK2200L.Value)
        ' The cold load pickup level is copied unscaled while its delay is multiplied by 100, so
        ' the two fields use different scales.
        CLPUDelay = CType(ctrCLPUDelay_MK2200L.Value * 100, UInt32)

        If ctrCLPU_ILow_MK2200L.Checked = True Then
            CLPUElement = CUInt(CLPUElement Or 1UL)
        Else

            CLPUElement = CUInt(CLPUElement And Not 1UL)

        End If


        If ctrCLPU_IHigh_MK2200L.Checked = True Then
            CLPUElement = CUInt(CLPUElement Or 2UL)
        Else

            CLPUElement = CUInt(CLPUElement And Not 2UL)

        End If


        If ctrCLPU_IxHigh_MK2200L.Checked = True Then
            CLPUElement = CUInt(CLPUElement Or 4UL)
        Else

            CLPUElement = CUInt(CLPUElement And Not 4UL)

        End If


        If ctrCLPU_IEFLow_MK2200L.Checked = True Then
            CLPUElement = CUInt(CLPUElement Or 8UL)
        Else

            CLPUElement = CUInt(CLPUElement And Not 8UL)

        End If


        If ctrCLPU_IEFHigh_MK2200L.Checked = True Then
            CLPUElement = CUInt(CLPUElement Or 16UL)
        Else

            CLPUElement = CUInt(CLPUElement And Not 16UL)

        End If

        If ctrCLPU_Thermal_MK2200L.Checked = True Then
            CLPUElement = CUInt(CLPUElement Or 32UL)
        Else

            CLPUElement = CUInt(CLPUElement And Not 32UL)

        End If

    End Sub

End Class
