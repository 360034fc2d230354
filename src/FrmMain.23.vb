' Copies one relay model's settings from the form's controls into form-level fields, and sends a
' delete-all-records command over the serial port. The two protection-group methods scale each
' numeric control by 100 into an unsigned integer, turn each "No" control into 0 or 1, and store
' list positions as indices. The input and output methods pack checkbox states into bit fields by
' setting or clearing one bit per checkbox, so bits they do not handle keep their earlier values
' between calls. The three ..._to_Set methods only write fields and never touch the serial port.
' The delete routine checks ReEntry, opens the port, checks the model and sends one frame, each
' with up to six attempts, and clears its flags on both exits.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms


Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form
	


    ''' <summary>
    ''' Fills the _G1 fields from the group 1 controls. Thresholds, delays and Tms are multiplied by
    ''' 100 before CUInt, so 1.25 becomes 125. CUInt rounds to the nearest whole number with ties to
    ''' even, so 0.005 becomes 0.5 and then 0, while 0.015 becomes 1.5 and then 2. A negative value
    ''' raises OverflowException.
    ''' </summary>
    Private Sub Protection_G1_to_Set_MK2200L()

        ' Only the "No" control decides the flag: checked gives 0, and any other state gives 1.
        If Me.ctrILowNo_G1_MK2200L.Checked Then
            ILowYesNo_G1 = 0
        Else
            ILowYesNo_G1 = 1
        End If
        ILowThreshold_G1 = CUInt(Me.ctrILowThreshold_G1_MK2200L.Value * 100)
        ' SelectedIndex is stored as a bare position, so the order of the list items must match
        ' the codes the field expects. No range check is made here when nothing is selected.
        ILowDlyType_G1 = Me.ctrILowDlyType_G1_MK2200L.SelectedIndex
        ILowIDMTCurve_G1 = Me.ctrILowIDMTCurve_G1_MK2200L.SelectedIndex
        ILowTms_G1 = CUInt(Me.ctrILowTms_G1_MK2200L.Value * 100)
        ILowDly_G1 = CUInt(Me.ctrILowDly_G1_MK2200L.Value * 100)

        If Me.ctrIHighNo_G1_MK2200L.Checked Then
            IHighYesNo_G1 = 0
        Else
            IHighYesNo_G1 = 1
        End If
        IHighThreshold_G1 = CUInt(Me.ctrIHighThreshold_G1_MK2200L.Value * 100)
        IHighDly_G1 = CUInt(Me.ctrIHighDly_G1_MK2200L.Value * 100)

        If Me.ctrIxHighNo_G1_MK2200L.Checked Then
            IxHighYesNo_G1 = 0
        Else
            IxHighYesNo_G1 = 1
        End If
        ' The sample choice is also stored as a list position with no scaling.
        IxHighSample_G1 = Me.ctrIxHighSample_G1_MK2200L.SelectedIndex
        IxHighThreshold_G1 = CUInt(Me.ctrIxHighThreshold_G1_MK2200L.Value * 100)
        IxHighDly_G1 = CUInt(Me.ctrIxHighDly_G1_MK2200L.Value * 100)

        If Me.ctrEFLowNo_G1_MK2200L.Checked Then
            EFLowYesNo_G1 = 0
        Else
            EFLowYesNo_G1 = 1
        End If
        EFLowThreshold_G1 = CUInt(Me.ctrEFLowThreshold_G1_MK2200L.Value * 100)
        EFLowDlyType_G1 = Me.ctrEFLowDlyType_G1_MK2200L.SelectedIndex
        EFLowIDMTCurve_G1 = Me.ctrEFLowIDMTCurve_G1_MK2200L.SelectedIndex
        EFLowTms_G1 = CUInt(Me.ctrEFLowTMS_G1_MK2200L.Value * 100)
        EFLowDly_G1 = CUInt(Me.ctrEFLowDly_G1_MK2200L.Value * 100)

        If Me.ctrEFHighNo_G1_MK2200L.Checked Then
            EFHighYesNo_G1 = 0
        Else
            EFHighYesNo_G1 = 1
        End If
        EFHighThreshold_G1 = CUInt(Me.ctrEFHighThreshold_G1_MK2200L.Value * 100)
        EFHighDly_G1 = CUInt(Me.ctrEFHighDly_G1_MK2200L.Value * 100)

        If Me.ctrThmlNo_G1_MK2200L.Checked Then
            ThmlYesNo_G1 = 0
        Else
            ThmlYesNo_G1 = 1
        End If
        ThmlThreshold_G1 = CUInt(Me.ctrThmlThreshold_G1_MK2200L.Value * 100)
        ' Thml_T, Thml_Trip and Thml_Alrm are copied without the ×100 scaling that Thml_k gets.
        ' With Option Strict Off, the conversion to each field's type happens implicitly.
        Thml_T_G1 = Me.ctrThml_T_G1_MK2200L.Value
        Thml_k_G1 = CUInt(Me.ctrThml_k_G1_MK2200L.Value * 100)
        Thml_Trip_G1 = Me.ctrThml_Trip_G1_MK2200L.Value
        Thml_Alrm_G1 = Me.ctrThml_Alrm_G1_MK2200L.Value


    End Sub

    ''' <summary>
    ''' Mirrors the group 1 method for the _G2 fields, with the same ×100 scaling and 0/1 rules. A
    ''' change to one group's conversion has to be repeated here to keep the two groups consistent.
    ''' </summary>
    Private Sub Protection_G2_to_Set_MK2200L()

        If Me.ctrILowNo_G2_MK2200L.Checked Then
            ILowYesNo_G2 = 0
        Else
            ILowYesNo_G2 = 1
        End If
        ILowThreshold_G2 = CUInt(Me.ctrILowThreshold_G2_MK2200L.Value * 100)
        ILowDlyType_G2 = Me.ctrILowDlyType_G2_MK2200L.SelectedIndex
        ILowIDMTCurve_G2 = Me.ctrILowIDMTCurve_G2_MK2200L.SelectedIndex
        ILowTms_G2 = CUInt(Me.ctrILowTms_G2_MK2200L.Value * 100)
        ILowDly_G2 = CUInt(Me.ctrILowDly_G2_MK2200L.Value * 100)

        If Me.ctrIHighNo_G2_MK2200L.Checked Then
            IHighYesNo_G2 = 0
        Else
            IHighYesNo_G2 = 1
        End If
        IHighThreshold_G2 = CUInt(Me.ctrIHighThreshold_G2_MK2200L.Value * 100)
        IHighDly_G2 = CUInt(Me.ctrIHighDly_G2_MK2200L.Value * 100)

        If Me.ctrIxHighNo_G2_MK2200L.Checked Then
            IxHighYesNo_G2 = 0
        Else
            IxHighYesNo_G2 = 1
        End If
        IxHighSample_G2 = Me.ctrIxHighSample_G2_MK2200L.SelectedIndex
        IxHighThreshold_G2 = CUInt(Me.ctrIxHighThreshold_G2_MK2200L.Value * 100)
        IxHighDly_G2 = CUInt(Me.ctrIxHighDly_G2_MK2200L.Value * 100)

        If Me.ctrEFLowNo_G2_MK2200L.Checked Then
            EFLowYesNo_G2 = 0
        Else
            EFLowYesNo_G2 = 1
        End If
        EFLowThreshold_G2 = CUInt(Me.ctrEFLowThreshold_G2_MK2200L.Value * 100)
        EFLowDlyType_G2 = Me.ctrEFLowDlyType_G2_MK2200L.SelectedIndex
        EFLowIDMTCurve_G2 = Me.ctrEFLowIDMTCurve_G2_MK2200L.SelectedIndex
        EFLowTms_G2 = CUInt(Me.ctrEFLowTms_G2_MK2200L.Value * 100)
        EFLowDly_G2 = CUInt(Me.ctrEFLowDly_G2_MK2200L.Value * 100)

        If Me.ctrEFHighNo_G2_MK2200L.Checked Then
            EFHighYesNo_G2 = 0
        Else
            EFHighYesNo_G2 = 1
        End If
        EFHighThreshold_G2 = CUInt(Me.ctrEFHighThreshold_G2_MK2200L.Value * 100)
        EFHighDly_G2 = CUInt(Me.ctrEFHighDly_G2_MK2200L.Value * 100)

        If Me.ctrThmlNo_G2_MK2200L.Checked Then
            ThmlYesNo_G2 = 0
        Else
            ThmlYesNo_G2 = 1
        End If
        ThmlThreshold_G2 = CUInt(Me.ctrThmlThreshold_G2_MK2200L.Value * 100)
        Thml_T_G2 = Me.ctrThml_T_G2_MK2200L.Value
        Thml_k_G2 = CUInt(Me.ctrThml_k_G2_MK2200L.Value * 100)
        Thml_Trip_G2 = Me.ctrThml_Trip_G2_MK2200L.Value
        Thml_Alrm_G2 = Me.ctrThml_Alrm_G2_MK2200L.Value

    End Sub


    ''' <summary>
    ''' Fills the settings for inputs 1 and 2: function code, aux timer, TCS delay (both ×100), and
    ''' the Rst and Blk bit fields. Rst and Blk are read, changed and written back, so bits not
    ''' handled here keep their previous values.
    ''' </summary>
    Private Sub Input_to_Set_MK2200L()

        ' Ip1Func is first overwritten with the list position, which discards any earlier 0x80
        ' flag. The type test then adds the flag back. For example, function index 3 with type
        ' index 1 gives 0x83, and with type index 0 it gives 3. Function indices must stay below
        ' 0x80 or they would overlap the flag.
        Ip1Func = Me.ctrIp1Func_MK2200L.SelectedIndex
        If Me.ctrIp1Type_MK2200L.SelectedIndex <> 0 Then
            Ip1Func = Ip1Func Or &H80UL
        End If
        Ip1AuxTimer = CUInt(Me.ctrIp1AuxTimer_MK2200L.Value * 100)
        Ip1TCSDly = CUInt(Me.ctrIp1TCSDly_MK2200L.Value * 100)

        ' Each checkbox owns one bit. Or sets the bit, and And with the complement clears only
        ' that bit. Rst uses 0x1 and 0x2.
        If Me.ctrIp1RstTrip_MK2200L.Checked Then
            Ip1Rst = Ip1Rst Or &H1UL
        Else
            Ip1Rst = Ip1Rst And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrIp1RstThml_MK2200L.Checked Then
            Ip1Rst = Ip1Rst Or &H2UL
        Else
            Ip1Rst = Ip1Rst And &HFFFFFFFFFFFFFFFDUL
        End If
        ' Blk layout: ILow 0x1, IHigh 0x2, IxHigh 0x4, EFLow 0x8, EFHigh 0x10, Thml 0x20. With
        ' only ILow and Thml checked, these six bits read 0x21 and higher bits stay unchanged.
        If Me.ctrIp1BlkILow_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H1UL
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrIp1BlkIHigh_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H2UL
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrIp1BlkIxHigh_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H4UL
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFFBUL
        End If
        If Me.ctrIp1BlkEFLow_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H8UL
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFF7UL
        End If
        If Me.ctrIp1BlkEFHigh_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H10UL
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFEFUL
        End If
        If Me.ctrIp1BlkThml_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H20UL
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFDFUL
        End If

        ' Input 2 repeats input 1's layout exactly, including the 0x80 type flag and the same Rst
        ' and Blk bits.
        Ip2Func = Me.ctrIp2Func_MK2200L.SelectedIndex
        If Me.ctrIp2Type_MK2200L.SelectedIndex <> 0 Then
            Ip2Func = Ip2Func Or &H80UL
        End If
        Ip2AuxTimer = CUInt(Me.ctrIp2AuxTimer_MK2200L.Value * 100)
        Ip2TCSDly = CUInt(Me.ctrIp2TCSDly_MK2200L.Value * 100)

        If Me.ctrIp2RstTrip_MK2200L.Checked Then
            Ip2Rst = Ip2Rst Or &H1UL
        Else
            Ip2Rst = Ip2Rst And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrIp2RstThml_MK2200L.Checked Then
            Ip2Rst = Ip2Rst Or &H2UL
        Else
            Ip2Rst = Ip2Rst And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrIp2BlkILow_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H1UL
        Else
            Ip2Blk = Ip2Blk And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrIp2BlkIHigh_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H2UL
        Else
            Ip2Blk = Ip2Blk And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrIp2BlkIxHigh_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H4UL
        Else
            Ip2Blk = Ip2Blk And &HFFFFFFFFFFFFFFFBUL
        End If
        If Me.ctrIp2BlkEFLow_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H8UL
        Else
            Ip2Blk = Ip2Blk And &HFFFFFFFFFFFFFFF7UL
        End If
        If Me.ctrIp2BlkEFHigh_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H10UL
        Else
            Ip2Blk = Ip2Blk And &HFFFFFFFFFFFFFFEFUL
        End If
        If Me.ctrIp2BlkThml_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H20UL
        Else
            Ip2Blk = Ip2Blk And &HFFFFFFFFFFFFFFDFUL
        End If


    End Sub

    ''' <summary>
    ''' Fills the IRF flag and, for each output, its Rst index and Link bit field. Outputs 2 to 4
    ''' also get a Func index, a CBFP delay scaled by 100, and an InclAux flag of 0 or 1.
    ''' </summary>
    Private Sub Output_to_Set_MK2200L()

        If Me.ctrIRFNo.Checked Then
            IRFYesNo = 0
        Else
            IRFYesNo = 1
        End If

        ' Output 1 sets no Func or CBFP fields here. Its Link is never given bits 0x100 or 0x200,
        ' so those bits of Op1Link keep whatever value they already had.
        Op1Rst = Me.ctrOp1Rst_MK2200L.SelectedIndex
        If Me.ctrOp1ILow_MK2200L.Checked Then
            Op1Link = Op1Link Or &H1UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrOp1IHigh_MK2200L.Checked Then
            Op1Link = Op1Link Or &H2UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrOp1IxHigh_MK2200L.Checked Then
            Op1Link = Op1Link Or &H4UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFFBUL
        End If
        If Me.ctrOp1EFLow_MK2200L.Checked Then
            Op1Link = Op1Link Or &H8UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFF7UL
        End If
        If Me.ctrOp1EFHigh_MK2200L.Checked Then
            Op1Link = Op1Link Or &H10UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFEFUL
        End If
        If Me.ctrOp1Thml_MK2200L.Checked Then
            Op1Link = Op1Link Or &H20UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFDFUL
        End If
        ' Aux1 (0x40) and Aux2 (0x80) extend the same low six-bit layout used by the input Blk
        ' fields.
        If Me.ctrOp1Aux1_MK2200L.Checked Then
            Op1Link = Op1Link Or &H40UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFBFUL
        End If
        If Me.ctrOp1Aux2_MK2200L.Checked Then
            Op1Link = Op1Link Or &H80UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFF7FUL
        End If
       
        ' Control uses bit 0x400, the same position used by outputs 2 to 4.
        If Me.ctrOp1Control_MK2200L.Checked Then
            Op1Link = Op1Link Or &H400UL
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFBFFUL
        End If


        ' Output 2's function is stored as a list position, like the other indexed settings.
        Op2Func = Me.ctrOp2Func_MK2200L.SelectedIndex

        Op2Rst = Me.ctrOp2Rst_MK2200L.SelectedIndex
        If Me.ctrOp2ILow_MK2200L.Checked Then
            Op2Link = Op2Link Or &H1UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrOp2IHigh_MK2200L.Checked Then
            Op2Link = Op2Link Or &H2UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrOp2IxHigh_MK2200L.Checked Then
            Op2Link = Op2Link Or &H4UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFFBUL
        End If
        If Me.ctrOp2EFLow_MK2200L.Checked Then
            Op2Link = Op2Link Or &H8UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFF7UL
        End If
        If Me.ctrOp2EFHigh_MK2200L.Checked Then
            Op2Link = Op2Link Or &H10UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFEFUL
        End If
        If Me.ctrOp2Thml_MK2200L.Checked Then
            Op2Link = Op2Link Or &H20UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFDFUL
        End If
        If Me.ctrOp2Aux1_MK2200L.Checked Then
            Op2Link = Op2Link Or &H40UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFBFUL
        End If
        If Me.ctrOp2Aux2_MK2200L.Checked Then
            Op2Link = Op2Link Or &H80UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFF7FUL
        End If
        ' TCS uses 0x100 and Dmd uses 0x200. For example, with ILow, Thml and Control checked and
        ' the rest clear, the low eleven bits of Op2Link read 0x421.
        If Me.ctrOp2TCS_MK2200L.Checked Then
            Op2Link = Op2Link Or &H100UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFEFFUL
        End If
        If Me.ctrOp2Dmd_MK2200L.Checked Then
            Op2Link = Op2Link Or &H200UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFDFFUL
        End If
        If Me.ctrOp2Control_MK2200L.Checked Then
            Op2Link = Op2Link Or &H400UL
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFBFFUL
        End If

        ' Same ×100 and round-to-even conversion as the protection delays, so 0.25 becomes 25.
        Op2CBFP_Dly = CUInt(Me.ctrOp2CBFP_Dly_MK2200L.Value * 100)
        ' InclAux is 1 when its box is checked, which is the opposite polarity to the YesNo
        ' fields, where a checked "No" gives 0.
        If Me.ctrOp2CBFP_InclAux_MK2200L.Checked Then
            Op2CBFP_InclAux = 1
        Else
            Op2CBFP_InclAux = 0
        End If

        ' Output 3 uses the same Func, Rst, Link, CBFP and InclAux layout as output 2.
        Op3Func = Me.ctrOp3Func_MK2200L.SelectedIndex

        Op3Rst = Me.ctrOp3Rst_MK2200L.SelectedIndex
        If Me.ctrOp3ILow_MK2200L.Checked Then
            Op3Link = Op3Link Or &H1UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrOp3IHigh_MK2200L.Checked Then
            Op3Link = Op3Link Or &H2UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrOp3IxHigh_MK2200L.Checked Then
            Op3Link = Op3Link Or &H4UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFFBUL
        End If
        If Me.ctrOp3EFLow_MK2200L.Checked Then
            Op3Link = Op3Link Or &H8UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFF7UL
        End If
        If Me.ctrOp3EFHigh_MK2200L.Checked Then
            Op3Link = Op3Link Or &H10UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFEFUL
        End If
        If Me.ctrOp3Thml_MK2200L.Checked Then
            Op3Link = Op3Link Or &H20UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFDFUL
        End If
        If Me.ctrOp3Aux1_MK2200L.Checked Then
            Op3Link = Op3Link Or &H40UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFBFUL
        End If
        If Me.ctrOp3Aux2_MK2200L.Checked Then
            Op3Link = Op3Link Or &H80UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFF7FUL
        End If
        If Me.ctrOp3TCS_MK2200L.Checked Then
            Op3Link = Op3Link Or &H100UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFEFFUL
        End If
        If Me.ctrOp3Dmd_MK2200L.Checked Then
            Op3Link = Op3Link Or &H200UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFDFFUL
        End If
        If Me.ctrOp3Control_MK2200L.Checked Then
            Op3Link = Op3Link Or &H400UL
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFBFFUL
        End If

        Op3CBFP_Dly = CUInt(Me.ctrOp3CBFP_Dly_MK2200L.Value * 100)
        If Me.ctrOp3CBFP_InclAux_MK2200L.Checked Then
            Op3CBFP_InclAux = 1
        Else
            Op3CBFP_InclAux = 0
        End If

        ' Output 4 follows the same layout as outputs 2 and 3.
        Op4Func = Me.ctrOp4Func_MK2200L.SelectedIndex

        Op4Rst = Me.ctrOp4Rst_MK2200L.SelectedIndex
        If Me.ctrOp4ILow_MK2200L.Checked Then
            Op4Link = Op4Link Or &H1UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFFEUL
        End If
        If Me.ctrOp4IHigh_MK2200L.Checked Then
            Op4Link = Op4Link Or &H2UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFFDUL
        End If
        If Me.ctrOp4IxHigh_MK2200L.Checked Then
            Op4Link = Op4Link Or &H4UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFFBUL
        End If
        If Me.ctrOp4EFLow_MK2200L.Checked Then
            Op4Link = Op4Link Or &H8UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFF7UL
        End If
        If Me.ctrOp4EFHigh_MK2200L.Checked Then
            Op4Link = Op4Link Or &H10UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFEFUL
        End If
        If Me.ctrOp4Thml_MK2200L.Checked Then
            Op4Link = Op4Link Or &H20UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFDFUL
        End If
        If Me.ctrOp4Aux1_MK2200L.Checked Then
            Op4Link = Op4Link Or &H40UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFBFUL
        End If
        If Me.ctrOp4Aux2_MK2200L.Checked Then
            Op4Link = Op4Link Or &H80UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFF7FUL
        End If
        If Me.ctrOp4TCS_MK2200L.Checked Then
            Op4Link = Op4Link Or &H100UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFEFFUL
        End If
        If Me.ctrOp4Dmd_MK2200L.Checked Then
            Op4Link = Op4Link Or &H200UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFDFFUL
        End If
        If Me.ctrOp4Control_MK2200L.Checked Then
            Op4Link = Op4Link Or &H400UL
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFBFFUL
        End If

        ' Same conversion rules as outputs 2 and 3 apply to output 4's delay and flag.
        Op4CBFP_Dly = CUInt(Me.ctrOp4CBFP_Dly_MK2200L.Value * 100)
        If Me.ctrOp4CBFP_InclAux_MK2200L.Checked Then
            Op4CBFP_InclAux = 1
        Else
            Op4CBFP_InclAux = 0
        End If


    End Sub

    ''' <summary>
    ''' Click handler; all of the work happens in DeleteAllRCRD_MK2200L.
    ''' </summary>
    Private Sub btnDeleteAllRCRD_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_MK2200L.Click
        DeleteAllRCRD_MK2200L()
    End Sub
    ''' <summary>
    ''' Sends the delete-all-records frame once the model check passes, then rereads the status.
    ''' Every exit except the ReEntry branch resets bypass_auto_update and DeleteAllRcrdRq to 0 and
    ''' shows a status message.
    ''' </summary>
    Private Sub DeleteAllRCRD_MK2200L()
        Dim arrData As Byte()
        Dim j As Integer
        Dim success As Boolean
        Dim result As Integer
        ' Stays 0 unless the model check returns 2. It only chooses which error message the
        ' handler shows.
        Dim target_relay_id As Integer = 0


        ' When ReEntry is nonzero, nothing is sent. DeleteAllRcrdRq is set to 1 only if auto
        ' update is ticked; otherwise the click has no effect and no message appears.
        If ReEntry <> 0 Then

            If ctrAutoUpdate_MK2200L.Checked = True Then
                DeleteAllRcrdRq = 1
            End If
        Else

            ' If the port cannot be opened, control jumps straight to the handler with
            ' target_relay_id still 0, so "Write Error" is shown.
            If Not OpenSerialPort() Then
                GoTo errorHandler_Write
            Else
                ' bypass_auto_update stays 1 for the whole exchange and is reset to 0 on both the
                ' success and error exits.
                bypass_auto_update = 1
                FailCount = 0

                'Check the relay ID to verify this is the right model
                success = False
                ' The condition is tested after the body, and j starts at 0, so there are up to
                ' six attempts (j = 0 to 5). A result of 1 accepts. A result of 2 ends at once as
                ' a wrong target, with no retry. Any other result tries again.
                j = 0
                Do
                    result = check_model_1_Iraq_Dorlaria()
                    If result = 1 Then
                        success = True
                        target_relay_id = 0
                        Exit Do
                    ElseIf result = 2 Then
                        target_relay_id = 1
                        GoTo errorHandler_Write
                    End If

                    j = j + 1
                Loop While j <= 5

                ' Six attempts without a 1 or a 2 lead to the generic "Write Error" message.
                If success = False Then
                    GoTo errorHandler_Write

                End If
                success = False
                j = 0
                Do
                    ' The frame is rebuilt on each attempt. It starts with the current
                    ' RelayAddress, and the remaining bytes are fixed.
                    arrData = New Byte() {RelayAddress, 6, &H1, &H0, &HA, &H0, &H0, &H0}
                    ' Only a SendSerialData result of 1 counts as success. Anything else retries,
                    ' again up to six attempts in total.
                    result = SendSerialData(arrData)
                    If result = 1 Then
                        success = True
                        Exit Do
                    End If
                    j = j + 1
                Loop While j <= 5

                If success = False Then
                    GoTo errorHandler_Write
                Else
                    ' The status is reread before the confirmation is shown. Clearing
                    ' DeleteAllRcrdRq here also removes any request stored earlier by the ReEntry
                    ' branch.
                    ReadStatus_MK2200L()
                    Show_Status1("Clear All Command Sent", 0)
                    bypass_auto_update = 0
                    DeleteAllRcrdRq = 0
                End If
            End If
            ' Exit Sub stops the success path from falling through into the error handler below.
            Exit Sub
' Reached only by GoTo from inside this Else block. It shows the wrong-target or write-error
' message and clears the same two flags as the success path.
errorHandler_Write:
            If target_relay_id = 1 Then
                Show_Status1("Error! Wrong target relay!", 1)
            Else
                Show_Status1("Write Error", 1)
            End If
            bypass_auto_update = 0
            DeleteAllRcrdRq = 0
        End If
    End Sub

End Class
