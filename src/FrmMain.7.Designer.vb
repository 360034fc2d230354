Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        ctrIp1BlkEFHigh_MK2200L.TabIndex = 11
        ctrIp1BlkEFHigh_MK2200L.Text = "Block Io>>"
        ctrIp1BlkEFHigh_MK2200L.UseVisualStyleBackColor = True
        ctrIp1BlkEFHigh_MK2200L.Visible = False
        '
        'ctrIp1BlkEFLow_MK2200L
        '
        ctrIp1BlkEFLow_MK2200L.AutoSize = True
        ctrIp1BlkEFLow_MK2200L.Checked = True
        ctrIp1BlkEFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1BlkEFLow_MK2200L.Location = New System.Drawing.Point(30, 262)
        ctrIp1BlkEFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1BlkEFLow_MK2200L.Name = "ctrIp1BlkEFLow_MK2200L"
        ctrIp1BlkEFLow_MK2200L.Size = New System.Drawing.Size(90, 21)
        ctrIp1BlkEFLow_MK2200L.TabIndex = 10
        ctrIp1BlkEFLow_MK2200L.Text = "Block Io>"
        ctrIp1BlkEFLow_MK2200L.UseVisualStyleBackColor = True
        ctrIp1BlkEFLow_MK2200L.Visible = False
        '
        'ctrIp1RstTrip_MK2200L
        '
        ctrIp1RstTrip_MK2200L.AutoSize = True
        ctrIp1RstTrip_MK2200L.Checked = True
        ctrIp1RstTrip_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1RstTrip_MK2200L.Location = New System.Drawing.Point(30, 169)
        ctrIp1RstTrip_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1RstTrip_MK2200L.Name = "ctrIp1RstTrip_MK2200L"
        ctrIp1RstTrip_MK2200L.Size = New System.Drawing.Size(139, 21)
        ctrIp1RstTrip_MK2200L.TabIndex = 5
        ctrIp1RstTrip_MK2200L.Text = "Reset Trip/Alarm"
        ctrIp1RstTrip_MK2200L.UseVisualStyleBackColor = True
        ctrIp1RstTrip_MK2200L.Visible = False
        '
        'ctrIp1BlkIxHigh_MK2200L
        '
        ctrIp1BlkIxHigh_MK2200L.AutoSize = True
        ctrIp1BlkIxHigh_MK2200L.Checked = True
        ctrIp1BlkIxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1BlkIxHigh_MK2200L.Location = New System.Drawing.Point(30, 243)
        ctrIp1BlkIxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1BlkIxHigh_MK2200L.Name = "ctrIp1BlkIxHigh_MK2200L"
        ctrIp1BlkIxHigh_MK2200L.Size = New System.Drawing.Size(100, 21)
        ctrIp1BlkIxHigh_MK2200L.TabIndex = 9
        ctrIp1BlkIxHigh_MK2200L.Text = "Block I>>>"
        ctrIp1BlkIxHigh_MK2200L.UseVisualStyleBackColor = True
        ctrIp1BlkIxHigh_MK2200L.Visible = False
        '
        'ctrIp1Func_MK2200L
        '
        ctrIp1Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrIp1Func_MK2200L.FormattingEnabled = True
        ctrIp1Func_MK2200L.Location = New System.Drawing.Point(111, 37)
        ctrIp1Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1Func_MK2200L.Name = "ctrIp1Func_MK2200L"
        ctrIp1Func_MK2200L.Size = New System.Drawing.Size(152, 25)
        ctrIp1Func_MK2200L.TabIndex = 1
        '
        'ctrIp1BlkIHigh_MK2200L
        '
        ctrIp1BlkIHigh_MK2200L.AutoSize = True
        ctrIp1BlkIHigh_MK2200L.Checked = True
        ctrIp1BlkIHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1BlkIHigh_MK2200L.Location = New System.Drawing.Point(30, 224)
        ctrIp1BlkIHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1BlkIHigh_MK2200L.Name = "ctrIp1BlkIHigh_MK2200L"
        ctrIp1BlkIHigh_MK2200L.Size = New System.Drawing.Size(91, 21)
        ctrIp1BlkIHigh_MK2200L.TabIndex = 8
        ctrIp1BlkIHigh_MK2200L.Text = "Block I>>"
        ctrIp1BlkIHigh_MK2200L.UseVisualStyleBackColor = True
        ctrIp1BlkIHigh_MK2200L.Visible = False
        '
        'Label163
        '
        Label163.AutoSize = True
        Label163.Location = New System.Drawing.Point(27, 39)
        Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label163.Name = "Label163"
        Label163.Size = New System.Drawing.Size(64, 17)
        Label163.TabIndex = 23
        Label163.Text = "Function"
        '
        'ctrIp1BlkILow_MK2200L
        '
        ctrIp1BlkILow_MK2200L.AutoSize = True
        ctrIp1BlkILow_MK2200L.Checked = True
        ctrIp1BlkILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1BlkILow_MK2200L.Location = New System.Drawing.Point(30, 205)
        ctrIp1BlkILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1BlkILow_MK2200L.Name = "ctrIp1BlkILow_MK2200L"
        ctrIp1BlkILow_MK2200L.Size = New System.Drawing.Size(82, 21)
        ctrIp1BlkILow_MK2200L.TabIndex = 7
        ctrIp1BlkILow_MK2200L.Text = "Block I>"
        ctrIp1BlkILow_MK2200L.UseVisualStyleBackColor = True
        ctrIp1BlkILow_MK2200L.Visible = False
        '
        'UiTabPage13
        '
        UiTabPage13.Controls.Add(Panel8)
        UiTabPage13.Location = New System.Drawing.Point(1, 27)
        UiTabPage13.Name = "UiTabPage13"
        UiTabPage13.Size = New System.Drawing.Size(816, 537)
        UiTabPage13.TabStop = True
        UiTabPage13.Text = "Output"
        '
        'Panel8
        '
        Panel8.Controls.Add(GrpRelayIRF_MK2200L)
        Panel8.Controls.Add(btnWriteOutputSet_MK2200L)
        Panel8.Controls.Add(GrpBoxRelay4_MK2200L)
        Panel8.Controls.Add(GrpBoxRelay3_MK2200L)
        Panel8.Controls.Add(GrpBoxRelay2_MK2200L)
        Panel8.Controls.Add(GrpBoxRelay1_MK2200L)
        Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Panel8.Location = New System.Drawing.Point(0, 0)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(816, 537)
        Panel8.TabIndex = 0
        '
        'GrpRelayIRF_MK2200L
        '
        GrpRelayIRF_MK2200L.Controls.Add(Label190)
        GrpRelayIRF_MK2200L.Controls.Add(ctrIRFYes)
        GrpRelayIRF_MK2200L.Controls.Add(ctrIRFNo)
        GrpRelayIRF_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        GrpRelayIRF_MK2200L.Location = New System.Drawing.Point(9, 360)
        GrpRelayIRF_MK2200L.Name = "GrpRelayIRF_MK2200L"
        GrpRelayIRF_MK2200L.Size = New System.Drawing.Size(181, 78)
        GrpRelayIRF_MK2200L.TabIndex = 44
        GrpRelayIRF_MK2200L.TabStop = False
        GrpRelayIRF_MK2200L.Text = "Relay IRF"
        GrpRelayIRF_MK2200L.Visible = False
        '
        'Label190
        '
        Label190.AutoSize = True
        Label190.Location = New System.Drawing.Point(154, 376)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(17, 19)
        Label190.TabIndex = 19
        Label190.Text = "s"
        '
        'ctrIRFYes
        '
        ctrIRFYes.AutoSize = True
        ctrIRFYes.Checked = True
        ctrIRFYes.Location = New System.Drawing.Point(89, 33)
        ctrIRFYes.Name = "ctrIRFYes"
        ctrIRFYes.Size = New System.Drawing.Size(56, 23)
        ctrIRFYes.TabIndex = 40
        ctrIRFYes.TabStop = True
        ctrIRFYes.Text = "Yes"
        ctrIRFYes.UseVisualStyleBackColor = True
        '
        'ctrIRFNo
        '
        ctrIRFNo.AutoSize = True
        ctrIRFNo.Location = New System.Drawing.Point(22, 33)
        ctrIRFNo.Name = "ctrIRFNo"
        ctrIRFNo.Size = New System.Drawing.Size(50, 23)
        ctrIRFNo.TabIndex = 41
        ctrIRFNo.Text = "No"
        ctrIRFNo.UseVisualStyleBackColor = True
        '
        'btnWriteOutputSet_MK2200L
        '
        btnWriteOutputSet_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnWriteOutputSet_MK2200L.Location = New System.Drawing.Point(644, 503)
        btnWriteOutputSet_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        btnWriteOutputSet_MK2200L.Name = "btnWriteOutputSet_MK2200L"
        btnWriteOutputSet_MK2200L.Size = New System.Drawing.Size(168, 32)
        btnWriteOutputSet_MK2200L.TabIndex = 43
        btnWriteOutputSet_MK2200L.Text = "Write Output Settings"
        btnWriteOutputSet_MK2200L.UseVisualStyleBackColor = True
        '
        'GrpBoxRelay4_MK2200L
        '
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Dmd_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4CBFP_InclAux_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4TCS_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(lblSecRly4_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4CBFP_Dly_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(lblDelayRly4_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(Label166)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Control_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Aux2_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Aux1_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Rst_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(lblResetRly4_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Thml_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4EFHigh_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4EFLow_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4IxHigh_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4Func_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4IHigh_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(lblFunRly4_MK2200L)
        GrpBoxRelay4_MK2200L.Controls.Add(ctrOp4ILow_MK2200L)
        GrpBoxRelay4_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        GrpBoxRelay4_MK2200L.Location = New System.Drawing.Point(603, 21)
        GrpBoxRelay4_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxRelay4_MK2200L.Name = "GrpBoxRelay4_MK2200L"
        GrpBoxRelay4_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxRelay4_MK2200L.Size = New System.Drawing.Size(185, 417)
        GrpBoxRelay4_MK2200L.TabIndex = 42
        GrpBoxRelay4_MK2200L.TabStop = False
        GrpBoxRelay4_MK2200L.Text = "Relay 4"
        '
        'ctrOp4Dmd_MK2200L
        '
        ctrOp4Dmd_MK2200L.AutoSize = True
        ctrOp4Dmd_MK2200L.Checked = True
        ctrOp4Dmd_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4Dmd_MK2200L.Location = New System.Drawing.Point(20, 310)
        ctrOp4Dmd_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Dmd_MK2200L.Name = "ctrOp4Dmd_MK2200L"
        ctrOp4Dmd_MK2200L.Size = New System.Drawing.Size(151, 23)
        ctrOp4Dmd_MK2200L.TabIndex = 14
        ctrOp4Dmd_MK2200L.Text = "Demand (Alarm)"
        ctrOp4Dmd_MK2200L.UseVisualStyleBackColor = True
        ctrOp4Dmd_MK2200L.Visible = False
        '
        'ctrOp4CBFP_InclAux_MK2200L
        '
        ctrOp4CBFP_InclAux_MK2200L.AutoSize = True
        ctrOp4CBFP_InclAux_MK2200L.Checked = True
        ctrOp4CBFP_InclAux_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(20, 330)
        ctrOp4CBFP_InclAux_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4CBFP_InclAux_MK2200L.Name = "ctrOp4CBFP_InclAux_MK2200L"
        ctrOp4CBFP_InclAux_MK2200L.Size = New System.Drawing.Size(115, 23)
        ctrOp4CBFP_InclAux_MK2200L.TabIndex = 16
        ctrOp4CBFP_InclAux_MK2200L.Text = "Include Aux"
        ctrOp4CBFP_InclAux_MK2200L.UseVisualStyleBackColor = True
        ctrOp4CBFP_InclAux_MK2200L.Visible = False
        '
        'ctrOp4TCS_MK2200L
        '
        ctrOp4TCS_MK2200L.AutoSize = True
        ctrOp4TCS_MK2200L.Checked = True
        ctrOp4TCS_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4TCS_MK2200L.Location = New System.Drawing.Point(20, 290)
        ctrOp4TCS_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4TCS_MK2200L.Name = "ctrOp4TCS_MK2200L"
        ctrOp4TCS_MK2200L.Size = New System.Drawing.Size(122, 23)
        ctrOp4TCS_MK2200L.TabIndex = 13
        ctrOp4TCS_MK2200L.Text = "TCS (Alarm)"
        ctrOp4TCS_MK2200L.UseVisualStyleBackColor = True
        ctrOp4TCS_MK2200L.Visible = False
        '
        'lblSecRly4_MK2200L
        '
        lblSecRly4_MK2200L.AutoSize = True
        lblSecRly4_MK2200L.Location = New System.Drawing.Point(150, 371)
        lblSecRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblSecRly4_MK2200L.Name = "lblSecRly4_MK2200L"
        lblSecRly4_MK2200L.Size = New System.Drawing.Size(17, 19)
        lblSecRly4_MK2200L.TabIndex = 37
        lblSecRly4_MK2200L.Text = "s"
        lblSecRly4_MK2200L.Visible = False
        '
        'ctrOp4CBFP_Dly_MK2200L
        '
        ctrOp4CBFP_Dly_MK2200L.DecimalPlaces = 2
        ctrOp4CBFP_Dly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrOp4CBFP_Dly_MK2200L.Location = New System.Drawing.Point(80, 368)
        ctrOp4CBFP_Dly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4CBFP_Dly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        ctrOp4CBFP_Dly_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp4CBFP_Dly_MK2200L.Name = "ctrOp4CBFP_Dly_MK2200L"
        ctrOp4CBFP_Dly_MK2200L.Size = New System.Drawing.Size(67, 26)
        ctrOp4CBFP_Dly_MK2200L.TabIndex = 15
        ctrOp4CBFP_Dly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrOp4CBFP_Dly_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp4CBFP_Dly_MK2200L.Visible = False
        '
        'lblDelayRly4_MK2200L
        '
        lblDelayRly4_MK2200L.AutoSize = True
        lblDelayRly4_MK2200L.Location = New System.Drawing.Point(16, 371)
        lblDelayRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDelayRly4_MK2200L.Name = "lblDelayRly4_MK2200L"
        lblDelayRly4_MK2200L.Size = New System.Drawing.Size(51, 19)
        lblDelayRly4_MK2200L.TabIndex = 35
        lblDelayRly4_MK2200L.Text = "Delay"
        lblDelayRly4_MK2200L.Visible = False
        '
        'Label166
        '
        Label166.AutoSize = True
        Label166.Location = New System.Drawing.Point(205, 463)
        Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label166.Name = "Label166"
        Label166.Size = New System.Drawing.Size(17, 19)
        Label166.TabIndex = 19
        Label166.Text = "s"
        '
        'ctrOp4Control_MK2200L
        '
        ctrOp4Control_MK2200L.AutoSize = True
        ctrOp4Control_MK2200L.Checked = True
        ctrOp4Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4Control_MK2200L.Location = New System.Drawing.Point(20, 271)
        ctrOp4Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Control_MK2200L.Name = "ctrOp4Control_MK2200L"
        ctrOp4Control_MK2200L.Size = New System.Drawing.Size(86, 23)
        ctrOp4Control_MK2200L.TabIndex = 12
        ctrOp4Control_MK2200L.Text = "Remote"
        ctrOp4Control_MK2200L.UseVisualStyleBackColor = True
        ctrOp4Control_MK2200L.Visible = False
        '
        'ctrOp4Aux2_MK2200L
        '
        ctrOp4Aux2_MK2200L.AutoSize = True
        ctrOp4Aux2_MK2200L.Checked = True
        ctrOp4Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4Aux2_MK2200L.Location = New System.Drawing.Point(20, 252)
        ctrOp4Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Aux2_MK2200L.Name = "ctrOp4Aux2_MK2200L"
        ctrOp4Aux2_MK2200L.Size = New System.Drawing.Size(72, 23)
        ctrOp4Aux2_MK2200L.TabIndex = 11
        ctrOp4Aux2_MK2200L.Text = "Aux 2"
        ctrOp4Aux2_MK2200L.UseVisualStyleBackColor = True
        ctrOp4Aux2_MK2200L.Visible = False
        '
        'ctrOp4Aux1_MK2200L
        '
        ctrOp4Aux1_MK2200L.AutoSize = True
        ctrOp4Aux1_MK2200L.Checked = True
        ctrOp4Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4Aux1_MK2200L.Location = New System.Drawing.Point(20, 233)
        ctrOp4Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Aux1_MK2200L.Name = "ctrOp4Aux1_MK2200L"
        ctrOp4Aux1_MK2200L.Size = New System.Drawing.Size(72, 23)
        ctrOp4Aux1_MK2200L.TabIndex = 10
        ctrOp4Aux1_MK2200L.Text = "Aux 1"
        ctrOp4Aux1_MK2200L.UseVisualStyleBackColor = True
        ctrOp4Aux1_MK2200L.Visible = False
        '
        'ctrOp4Rst_MK2200L
        '
        ctrOp4Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp4Rst_MK2200L.FormattingEnabled = True
        ctrOp4Rst_MK2200L.Location = New System.Drawing.Point(84, 64)
        ctrOp4Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Rst_MK2200L.Name = "ctrOp4Rst_MK2200L"
        ctrOp4Rst_MK2200L.Size = New System.Drawing.Size(84, 26)
        ctrOp4Rst_MK2200L.TabIndex = 3
        ctrOp4Rst_MK2200L.Visible = False
        '
        'lblResetRly4_MK2200L
        '
        lblResetRly4_MK2200L.AutoSize = True
        lblResetRly4_MK2200L.Location = New System.Drawing.Point(16, 68)
        lblResetRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblResetRly4_MK2200L.Name = "lblResetRly4_MK2200L"
        lblResetRly4_MK2200L.Size = New System.Drawing.Size(50, 19)
        lblResetRly4_MK2200L.TabIndex = 25
        lblResetRly4_MK2200L.Text = "Reset"
        lblResetRly4_MK2200L.Visible = False
        '
        'ctrOp4Thml_MK2200L
        '
        ctrOp4Thml_MK2200L.AutoSize = True
        ctrOp4Thml_MK2200L.Checked = True
        ctrOp4Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4Thml_MK2200L.Location = New System.Drawing.Point(20, 214)
        ctrOp4Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Thml_MK2200L.Name = "ctrOp4Thml_MK2200L"
        ctrOp4Thml_MK2200L.Size = New System.Drawing.Size(173, 23)
        ctrOp4Thml_MK2200L.TabIndex = 9
        ctrOp4Thml_MK2200L.Text = "Thermal OL (Alarm)"
        ctrOp4Thml_MK2200L.UseVisualStyleBackColor = True
        ctrOp4Thml_MK2200L.Visible = False
        '
        'ctrOp4EFHigh_MK2200L
        '
        ctrOp4EFHigh_MK2200L.AutoSize = True
        ctrOp4EFHigh_MK2200L.Checked = True
        ctrOp4EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4EFHigh_MK2200L.Location = New System.Drawing.Point(20, 195)
        ctrOp4EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4EFHigh_MK2200L.Name = "ctrOp4EFHigh_MK2200L"
        ctrOp4EFHigh_MK2200L.Size = New System.Drawing.Size(65, 23)
        ctrOp4EFHigh_MK2200L.TabIndex = 8
        ctrOp4EFHigh_MK2200L.Text = "Io>>"
        ctrOp4EFHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp4EFHigh_MK2200L.Visible = False
        '
        'ctrOp4EFLow_MK2200L
        '
        ctrOp4EFLow_MK2200L.AutoSize = True
        ctrOp4EFLow_MK2200L.Checked = True
        ctrOp4EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4EFLow_MK2200L.Location = New System.Drawing.Point(20, 176)
        ctrOp4EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4EFLow_MK2200L.Name = "ctrOp4EFLow_MK2200L"
        ctrOp4EFLow_MK2200L.Size = New System.Drawing.Size(55, 23)
        ctrOp4EFLow_MK2200L.TabIndex = 7
        ctrOp4EFLow_MK2200L.Text = "Io>"
        ctrOp4EFLow_MK2200L.UseVisualStyleBackColor = True
        ctrOp4EFLow_MK2200L.Visible = False
        '
        'ctrOp4IxHigh_MK2200L
        '
        ctrOp4IxHigh_MK2200L.AutoSize = True
        ctrOp4IxHigh_MK2200L.Checked = True
        ctrOp4IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4IxHigh_MK2200L.Location = New System.Drawing.Point(20, 157)
        ctrOp4IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4IxHigh_MK2200L.Name = "ctrOp4IxHigh_MK2200L"
        ctrOp4IxHigh_MK2200L.Size = New System.Drawing.Size(66, 23)
        ctrOp4IxHigh_MK2200L.TabIndex = 6
        ctrOp4IxHigh_MK2200L.Text = "I>>>"
        ctrOp4IxHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp4IxHigh_MK2200L.Visible = False
        '
        'ctrOp4Func_MK2200L
        '
        ctrOp4Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp4Func_MK2200L.FormattingEnabled = True
        ctrOp4Func_MK2200L.Location = New System.Drawing.Point(84, 34)
        ctrOp4Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4Func_MK2200L.Name = "ctrOp4Func_MK2200L"
        ctrOp4Func_MK2200L.Size = New System.Drawing.Size(84, 26)
        ctrOp4Func_MK2200L.TabIndex = 2
        '
        'ctrOp4IHigh_MK2200L
        '
        ctrOp4IHigh_MK2200L.AutoSize = True
        ctrOp4IHigh_MK2200L.Checked = True
        ctrOp4IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4IHigh_MK2200L.Location = New System.Drawing.Point(20, 138)
        ctrOp4IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4IHigh_MK2200L.Name = "ctrOp4IHigh_MK2200L"
        ctrOp4IHigh_MK2200L.Size = New System.Drawing.Size(56, 23)
        ctrOp4IHigh_MK2200L.TabIndex = 5
        ctrOp4IHigh_MK2200L.Text = "I>>"
        ctrOp4IHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp4IHigh_MK2200L.Visible = False
        '
        'lblFunRly4_MK2200L
        '
        lblFunRly4_MK2200L.AutoSize = True
        lblFunRly4_MK2200L.Location = New System.Drawing.Point(16, 38)
        lblFunRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblFunRly4_MK2200L.Name = "lblFunRly4_MK2200L"
        lblFunRly4_MK2200L.Size = New System.Drawing.Size(72, 19)
        lblFunRly4_MK2200L.TabIndex = 23
        lblFunRly4_MK2200L.Text = "Function"
        '
        'ctrOp4ILow_MK2200L
        '
        ctrOp4ILow_MK2200L.AutoSize = True
        ctrOp4ILow_MK2200L.Checked = True
        ctrOp4ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp4ILow_MK2200L.Location = New System.Drawing.Point(20, 119)
        ctrOp4ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp4ILow_MK2200L.Name = "ctrOp4ILow_MK2200L"
        ctrOp4ILow_MK2200L.Size = New System.Drawing.Size(46, 23)
        ctrOp4ILow_MK2200L.TabIndex = 4
        ctrOp4ILow_MK2200L.Text = "I>"
        ctrOp4ILow_MK2200L.UseVisualStyleBackColor = True
        ctrOp4ILow_MK2200L.Visible = False
        '
        'GrpBoxRelay3_MK2200L
        '
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Dmd_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3CBFP_InclAux_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3TCS_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(lblSecRly3_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3CBFP_Dly_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(lblDelayRly3_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(Label171)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Control_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Aux2_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Aux1_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Rst_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(lblResetRly3_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Thml_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3EFHigh_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3EFLow_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3IxHigh_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3Func_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3IHigh_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(lblFunRly3_MK2200L)
        GrpBoxRelay3_MK2200L.Controls.Add(ctrOp3ILow_MK2200L)
        GrpBoxRelay3_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        GrpBoxRelay3_MK2200L.Location = New System.Drawing.Point(401, 21)
        GrpBoxRelay3_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxRelay3_MK2200L.Name = "GrpBoxRelay3_MK2200L"
        GrpBoxRelay3_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxRelay3_MK2200L.Size = New System.Drawing.Size(185, 417)
        GrpBoxRelay3_MK2200L.TabIndex = 41
        GrpBoxRelay3_MK2200L.TabStop = False
        GrpBoxRelay3_MK2200L.Text = "Relay 3"
        '
        'ctrOp3Dmd_MK2200L
        '
        ctrOp3Dmd_MK2200L.AutoSize = True
        ctrOp3Dmd_MK2200L.Checked = True
        ctrOp3Dmd_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3Dmd_MK2200L.Location = New System.Drawing.Point(20, 309)
        ctrOp3Dmd_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Dmd_MK2200L.Name = "ctrOp3Dmd_MK2200L"
        ctrOp3Dmd_MK2200L.Size = New System.Drawing.Size(151, 23)
        ctrOp3Dmd_MK2200L.TabIndex = 12
        ctrOp3Dmd_MK2200L.Text = "Demand (Alarm)"
        ctrOp3Dmd_MK2200L.UseVisualStyleBackColor = True
        ctrOp3Dmd_MK2200L.Visible = False
        '
        'ctrOp3CBFP_InclAux_MK2200L
        '
        ctrOp3CBFP_InclAux_MK2200L.AutoSize = True
        ctrOp3CBFP_InclAux_MK2200L.Checked = True
        ctrOp3CBFP_InclAux_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(20, 329)
        ctrOp3CBFP_InclAux_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3CBFP_InclAux_MK2200L.Name = "ctrOp3CBFP_InclAux_MK2200L"
        ctrOp3CBFP_InclAux_MK2200L.Size = New System.Drawing.Size(115, 23)
        ctrOp3CBFP_InclAux_MK2200L.TabIndex = 14
        ctrOp3CBFP_InclAux_MK2200L.Text = "Include Aux"
        ctrOp3CBFP_InclAux_MK2200L.UseVisualStyleBackColor = True
        ctrOp3CBFP_InclAux_MK2200L.Visible = False
        '
        'ctrOp3TCS_MK2200L
        '
        ctrOp3TCS_MK2200L.AutoSize = True
        ctrOp3TCS_MK2200L.Checked = True
        ctrOp3TCS_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3TCS_MK2200L.Location = New System.Drawing.Point(20, 290)
        ctrOp3TCS_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3TCS_MK2200L.Name = "ctrOp3TCS_MK2200L"
        ctrOp3TCS_MK2200L.Size = New System.Drawing.Size(122, 23)
        ctrOp3TCS_MK2200L.TabIndex = 11
        ctrOp3TCS_MK2200L.Text = "TCS (Alarm)"
        ctrOp3TCS_MK2200L.UseVisualStyleBackColor = True
        ctrOp3TCS_MK2200L.Visible = False
        '
        'lblSecRly3_MK2200L
        '
        lblSecRly3_MK2200L.AutoSize = True
        lblSecRly3_MK2200L.Location = New System.Drawing.Point(149, 371)
        lblSecRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblSecRly3_MK2200L.Name = "lblSecRly3_MK2200L"
        lblSecRly3_MK2200L.Size = New System.Drawing.Size(17, 19)
        lblSecRly3_MK2200L.TabIndex = 37
        lblSecRly3_MK2200L.Text = "s"
        lblSecRly3_MK2200L.Visible = False
        '
        'ctrOp3CBFP_Dly_MK2200L
        '
        ctrOp3CBFP_Dly_MK2200L.DecimalPlaces = 2
        ctrOp3CBFP_Dly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrOp3CBFP_Dly_MK2200L.Location = New System.Drawing.Point(80, 368)
        ctrOp3CBFP_Dly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3CBFP_Dly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        ctrOp3CBFP_Dly_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp3CBFP_Dly_MK2200L.Name = "ctrOp3CBFP_Dly_MK2200L"
        ctrOp3CBFP_Dly_MK2200L.Size = New System.Drawing.Size(67, 26)
        ctrOp3CBFP_Dly_MK2200L.TabIndex = 13
        ctrOp3CBFP_Dly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrOp3CBFP_Dly_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp3CBFP_Dly_MK2200L.Visible = False
        '
        'lblDelayRly3_MK2200L
        '
        lblDelayRly3_MK2200L.AutoSize = True
        lblDelayRly3_MK2200L.Location = New System.Drawing.Point(16, 371)
        lblDelayRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDelayRly3_MK2200L.Name = "lblDelayRly3_MK2200L"
        lblDelayRly3_MK2200L.Size = New System.Drawing.Size(51, 19)
        lblDelayRly3_MK2200L.TabIndex = 35
        lblDelayRly3_MK2200L.Text = "Delay"
        lblDelayRly3_MK2200L.Visible = False
        '
        'Label171
        '
        Label171.AutoSize = True
        Label171.Location = New System.Drawing.Point(205, 463)
        Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label171.Name = "Label171"
        Label171.Size = New System.Drawing.Size(17, 19)
        Label171.TabIndex = 19
        Label171.Text = "s"
        '
        'ctrOp3Control_MK2200L
        '
        ctrOp3Control_MK2200L.AutoSize = True
        ctrOp3Control_MK2200L.Checked = True
        ctrOp3Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3Control_MK2200L.Location = New System.Drawing.Point(20, 271)
        ctrOp3Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Control_MK2200L.Name = "ctrOp3Control_MK2200L"
        ctrOp3Control_MK2200L.Size = New System.Drawing.Size(86, 23)
        ctrOp3Control_MK2200L.TabIndex = 10
        ctrOp3Control_MK2200L.Text = "Remote"
        ctrOp3Control_MK2200L.UseVisualStyleBackColor = True
        ctrOp3Control_MK2200L.Visible = False
        '
        'ctrOp3Aux2_MK2200L
        '
        ctrOp3Aux2_MK2200L.AutoSize = True
        ctrOp3Aux2_MK2200L.Checked = True
        ctrOp3Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3Aux2_MK2200L.Location = New System.Drawing.Point(20, 252)
        ctrOp3Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Aux2_MK2200L.Name = "ctrOp3Aux2_MK2200L"
        ctrOp3Aux2_MK2200L.Size = New System.Drawing.Size(72, 23)
        ctrOp3Aux2_MK2200L.TabIndex = 9
        ctrOp3Aux2_MK2200L.Text = "Aux 2"
        ctrOp3Aux2_MK2200L.UseVisualStyleBackColor = True
        ctrOp3Aux2_MK2200L.Visible = False
        '
        'ctrOp3Aux1_MK2200L
        '
        ctrOp3Aux1_MK2200L.AutoSize = True
        ctrOp3Aux1_MK2200L.Checked = True
        ctrOp3Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3Aux1_MK2200L.Location = New System.Drawing.Point(20, 233)
        ctrOp3Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Aux1_MK2200L.Name = "ctrOp3Aux1_MK2200L"
        ctrOp3Aux1_MK2200L.Size = New System.Drawing.Size(72, 23)
        ctrOp3Aux1_MK2200L.TabIndex = 8
        ctrOp3Aux1_MK2200L.Text = "Aux 1"
        ctrOp3Aux1_MK2200L.UseVisualStyleBackColor = True
        ctrOp3Aux1_MK2200L.Visible = False
        '
        'ctrOp3Rst_MK2200L
        '
        ctrOp3Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp3Rst_MK2200L.FormattingEnabled = True
        ctrOp3Rst_MK2200L.Location = New System.Drawing.Point(84, 64)
        ctrOp3Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Rst_MK2200L.Name = "ctrOp3Rst_MK2200L"
        ctrOp3Rst_MK2200L.Size = New System.Drawing.Size(84, 26)
        ctrOp3Rst_MK2200L.TabIndex = 1
        ctrOp3Rst_MK2200L.Visible = False
        '
        'lblResetRly3_MK2200L
        '
        lblResetRly3_MK2200L.AutoSize = True
        lblResetRly3_MK2200L.Location = New System.Drawing.Point(16, 68)
        lblResetRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblResetRly3_MK2200L.Name = "lblResetRly3_MK2200L"
        lblResetRly3_MK2200L.Size = New System.Drawing.Size(50, 19)
        lblResetRly3_MK2200L.TabIndex = 25
        lblResetRly3_MK2200L.Text = "Reset"
        lblResetRly3_MK2200L.Visible = False
        '
        'ctrOp3Thml_MK2200L
        '
        ctrOp3Thml_MK2200L.AutoSize = True
        ctrOp3Thml_MK2200L.Checked = True
        ctrOp3Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3Thml_MK2200L.Location = New System.Drawing.Point(20, 214)
        ctrOp3Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Thml_MK2200L.Name = "ctrOp3Thml_MK2200L"
        ctrOp3Thml_MK2200L.Size = New System.Drawing.Size(173, 23)
        ctrOp3Thml_MK2200L.TabIndex = 7
        ctrOp3Thml_MK2200L.Text = "Thermal OL (Alarm)"
        ctrOp3Thml_MK2200L.UseVisualStyleBackColor = True
        ctrOp3Thml_MK2200L.Visible = False
        '
        'ctrOp3EFHigh_MK2200L
        '
        ctrOp3EFHigh_MK2200L.AutoSize = True
        ctrOp3EFHigh_MK2200L.Checked = True
        ctrOp3EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3EFHigh_MK2200L.Location = New System.Drawing.Point(20, 195)
        ctrOp3EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3EFHigh_MK2200L.Name = "ctrOp3EFHigh_MK2200L"
        ctrOp3EFHigh_MK2200L.Size = New System.Drawing.Size(65, 23)
        ctrOp3EFHigh_MK2200L.TabIndex = 6
        ctrOp3EFHigh_MK2200L.Text = "Io>>"
        ctrOp3EFHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp3EFHigh_MK2200L.Visible = False
        '
        'ctrOp3EFLow_MK2200L
        '
        ctrOp3EFLow_MK2200L.AutoSize = True
        ctrOp3EFLow_MK2200L.Checked = True
        ctrOp3EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3EFLow_MK2200L.Location = New System.Drawing.Point(20, 176)
        ctrOp3EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3EFLow_MK2200L.Name = "ctrOp3EFLow_MK2200L"
        ctrOp3EFLow_MK2200L.Size = New System.Drawing.Size(55, 23)
        ctrOp3EFLow_MK2200L.TabIndex = 5
        ctrOp3EFLow_MK2200L.Text = "Io>"
        ctrOp3EFLow_MK2200L.UseVisualStyleBackColor = True
        ctrOp3EFLow_MK2200L.Visible = False
        '
        'ctrOp3IxHigh_MK2200L
        '
        ctrOp3IxHigh_MK2200L.AutoSize = True
        ctrOp3IxHigh_MK2200L.Checked = True
        ctrOp3IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3IxHigh_MK2200L.Location = New System.Drawing.Point(20, 157)
        ctrOp3IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3IxHigh_MK2200L.Name = "ctrOp3IxHigh_MK2200L"
        ctrOp3IxHigh_MK2200L.Size = New System.Drawing.Size(66, 23)
        ctrOp3IxHigh_MK2200L.TabIndex = 4
        ctrOp3IxHigh_MK2200L.Text = "I>>>"
        ctrOp3IxHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp3IxHigh_MK2200L.Visible = False
        '
        'ctrOp3Func_MK2200L
        '
        ctrOp3Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp3Func_MK2200L.FormattingEnabled = True
        ctrOp3Func_MK2200L.Location = New System.Drawing.Point(84, 34)
        ctrOp3Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3Func_MK2200L.Name = "ctrOp3Func_MK2200L"
        ctrOp3Func_MK2200L.Size = New System.Drawing.Size(84, 26)
        ctrOp3Func_MK2200L.TabIndex = 0
        '
        'ctrOp3IHigh_MK2200L
        '
        ctrOp3IHigh_MK2200L.AutoSize = True
        ctrOp3IHigh_MK2200L.Checked = True
        ctrOp3IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3IHigh_MK2200L.Location = New System.Drawing.Point(20, 138)
        ctrOp3IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3IHigh_MK2200L.Name = "ctrOp3IHigh_MK2200L"
        ctrOp3IHigh_MK2200L.Size = New System.Drawing.Size(56, 23)
        ctrOp3IHigh_MK2200L.TabIndex = 3
        ctrOp3IHigh_MK2200L.Text = "I>>"
        ctrOp3IHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp3IHigh_MK2200L.Visible = False
        '
        'lblFunRly3_MK2200L
        '
        lblFunRly3_MK2200L.AutoSize = True
        lblFunRly3_MK2200L.Location = New System.Drawing.Point(16, 38)
        lblFunRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblFunRly3_MK2200L.Name = "lblFunRly3_MK2200L"
        lblFunRly3_MK2200L.Size = New System.Drawing.Size(72, 19)
        lblFunRly3_MK2200L.TabIndex = 23
        lblFunRly3_MK2200L.Text = "Function"
        '
        'ctrOp3ILow_MK2200L
        '
        ctrOp3ILow_MK2200L.AutoSize = True
        ctrOp3ILow_MK2200L.Checked = True
        ctrOp3ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp3ILow_MK2200L.Location = New System.Drawing.Point(20, 119)
        ctrOp3ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp3ILow_MK2200L.Name = "ctrOp3ILow_MK2200L"
        ctrOp3ILow_MK2200L.Size = New System.Drawing.Size(46, 23)
        ctrOp3ILow_MK2200L.TabIndex = 2
        ctrOp3ILow_MK2200L.Text = "I>"
        ctrOp3ILow_MK2200L.UseVisualStyleBackColor = True
        ctrOp3ILow_MK2200L.Visible = False
        '
        'GrpBoxRelay2_MK2200L
        '
        GrpBoxRelay2_MK2200L.Controls.Add(Label174)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Control_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Aux2_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Dmd_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Aux1_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2CBFP_InclAux_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Rst_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2TCS_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(lblResetRly2_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(lblSecRly2_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Thml_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2CBFP_Dly_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2EFHigh_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(lblDelayRly2_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2EFLow_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2IxHigh_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2Func_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2IHigh_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(lblFunRly2_MK2200L)
        GrpBoxRelay2_MK2200L.Controls.Add(ctrOp2ILow_MK2200L)
        GrpBoxRelay2_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        GrpBoxRelay2_MK2200L.Location = New System.Drawing.Point(201, 21)
        GrpBoxRelay2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxRelay2_MK2200L.Name = "GrpBoxRelay2_MK2200L"
        GrpBoxRelay2_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxRelay2_MK2200L.Size = New System.Drawing.Size(185, 417)
        GrpBoxRelay2_MK2200L.TabIndex = 40
        GrpBoxRelay2_MK2200L.TabStop = False
        GrpBoxRelay2_MK2200L.Text = "Relay 2"
        '
        'Label174
        '
        Label174.AutoSize = True
        Label174.Location = New System.Drawing.Point(205, 463)
        Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label174.Name = "Label174"
        Label174.Size = New System.Drawing.Size(17, 19)
        Label174.TabIndex = 19
        Label174.Text = "s"
        '
        'ctrOp2Control_MK2200L
        '
        ctrOp2Control_MK2200L.AutoSize = True
        ctrOp2Control_MK2200L.Checked = True
        ctrOp2Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Control_MK2200L.Location = New System.Drawing.Point(19, 271)
        ctrOp2Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Control_MK2200L.Name = "ctrOp2Control_MK2200L"
        ctrOp2Control_MK2200L.Size = New System.Drawing.Size(86, 23)
        ctrOp2Control_MK2200L.TabIndex = 10
        ctrOp2Control_MK2200L.Text = "Remote"
        ctrOp2Control_MK2200L.UseVisualStyleBackColor = True
        ctrOp2Control_MK2200L.Visible = False
        '
        'ctrOp2Aux2_MK2200L
        '
        ctrOp2Aux2_MK2200L.AutoSize = True
        ctrOp2Aux2_MK2200L.Checked = True
        ctrOp2Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Aux2_MK2200L.Location = New System.Drawing.Point(19, 252)
        ctrOp2Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Aux2_MK2200L.Name = "ctrOp2Aux2_MK2200L"
        ctrOp2Aux2_MK2200L.Size = New System.Drawing.Size(72, 23)
        ctrOp2Aux2_MK2200L.TabIndex = 9
        ctrOp2Aux2_MK2200L.Text = "Aux 2"
        ctrOp2Aux2_MK2200L.UseVisualStyleBackColor = True
        ctrOp2Aux2_MK2200L.Visible = False
        '
        'ctrOp2Dmd_MK2200L
        '
        ctrOp2Dmd_MK2200L.AutoSize = True
        ctrOp2Dmd_MK2200L.Checked = True
        ctrOp2Dmd_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Dmd_MK2200L.Location = New System.Drawing.Point(19, 310)
        ctrOp2Dmd_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Dmd_MK2200L.Name = "ctrOp2Dmd_MK2200L"
        ctrOp2Dmd_MK2200L.Size = New System.Drawing.Size(151, 23)
        ctrOp2Dmd_MK2200L.TabIndex = 12
        ctrOp2Dmd_MK2200L.Text = "Demand (Alarm)"
        ctrOp2Dmd_MK2200L.UseVisualStyleBackColor = True
        ctrOp2Dmd_MK2200L.Visible = False
        '
        'ctrOp2Aux1_MK2200L
        '
        ctrOp2Aux1_MK2200L.AutoSize = True
        ctrOp2Aux1_MK2200L.Checked = True
        ctrOp2Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Aux1_MK2200L.Location = New System.Drawing.Point(19, 233)
        ctrOp2Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Aux1_MK2200L.Name = "ctrOp2Aux1_MK2200L"
        ctrOp2Aux1_MK2200L.Size = New System.Drawing.Size(72, 23)
        ctrOp2Aux1_MK2200L.TabIndex = 8
        ctrOp2Aux1_MK2200L.Text = "Aux 1"
        ctrOp2Aux1_MK2200L.UseVisualStyleBackColor = True
        ctrOp2Aux1_MK2200L.Visible = False
        '
        'ctrOp2CBFP_InclAux_MK2200L
        '
        ctrOp2CBFP_InclAux_MK2200L.AutoSize = True
        ctrOp2CBFP_InclAux_MK2200L.Checked = True
        ctrOp2CBFP_InclAux_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(19, 327)
        ctrOp2CBFP_InclAux_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2CBFP_InclAux_MK2200L.Name = "ctrOp2CBFP_InclAux_MK2200L"
        ctrOp2CBFP_InclAux_MK2200L.Size = New System.Drawing.Size(115, 23)
        ctrOp2CBFP_InclAux_MK2200L.TabIndex = 14
        ctrOp2CBFP_InclAux_MK2200L.Text = "Include Aux"
        ctrOp2CBFP_InclAux_MK2200L.UseVisualStyleBackColor = True
        ctrOp2CBFP_InclAux_MK2200L.Visible = False
        '
        'ctrOp2Rst_MK2200L
        '
        ctrOp2Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp2Rst_MK2200L.FormattingEnabled = True
        ctrOp2Rst_MK2200L.Location = New System.Drawing.Point(84, 64)
        ctrOp2Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Rst_MK2200L.Name = "ctrOp2Rst_MK2200L"
        ctrOp2Rst_MK2200L.Size = New System.Drawing.Size(84, 26)
        ctrOp2Rst_MK2200L.TabIndex = 1
        ctrOp2Rst_MK2200L.Visible = False
        '
        'ctrOp2TCS_MK2200L
        '
        ctrOp2TCS_MK2200L.AutoSize = True
        ctrOp2TCS_MK2200L.Checked = True
        ctrOp2TCS_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2TCS_MK2200L.Location = New System.Drawing.Point(19, 291)
        ctrOp2TCS_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2TCS_MK2200L.Name = "ctrOp2TCS_MK2200L"
        ctrOp2TCS_MK2200L.Size = New System.Drawing.Size(122, 23)
        ctrOp2TCS_MK2200L.TabIndex = 11
        ctrOp2TCS_MK2200L.Text = "TCS (Alarm)"
        ctrOp2TCS_MK2200L.UseVisualStyleBackColor = True
        ctrOp2TCS_MK2200L.Visible = False
        '
        'lblResetRly2_MK2200L
        '
        lblResetRly2_MK2200L.AutoSize = True
        lblResetRly2_MK2200L.Location = New System.Drawing.Point(16, 68)
        lblResetRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblResetRly2_MK2200L.Name = "lblResetRly2_MK2200L"
        lblResetRly2_MK2200L.Size = New System.Drawing.Size(50, 19)
        lblResetRly2_MK2200L.TabIndex = 25
        lblResetRly2_MK2200L.Text = "Reset"
        lblResetRly2_MK2200L.Visible = False
        '
        'lblSecRly2_MK2200L
        '
        lblSecRly2_MK2200L.AutoSize = True
        lblSecRly2_MK2200L.Location = New System.Drawing.Point(152, 372)
        lblSecRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblSecRly2_MK2200L.Name = "lblSecRly2_MK2200L"
        lblSecRly2_MK2200L.Size = New System.Drawing.Size(17, 19)
        lblSecRly2_MK2200L.TabIndex = 26
        lblSecRly2_MK2200L.Text = "s"
        lblSecRly2_MK2200L.Visible = False
        '
        'ctrOp2Thml_MK2200L
        '
        ctrOp2Thml_MK2200L.AutoSize = True
        ctrOp2Thml_MK2200L.Checked = True
        ctrOp2Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Thml_MK2200L.Location = New System.Drawing.Point(19, 214)
        ctrOp2Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Thml_MK2200L.Name = "ctrOp2Thml_MK2200L"
        ctrOp2Thml_MK2200L.Size = New System.Drawing.Size(173, 23)
        ctrOp2Thml_MK2200L.TabIndex = 7
        ctrOp2Thml_MK2200L.Text = "Thermal OL (Alarm)"
        ctrOp2Thml_MK2200L.UseVisualStyleBackColor = True
        ctrOp2Thml_MK2200L.Visible = False
        '
        'ctrOp2CBFP_Dly_MK2200L
        '
        ctrOp2CBFP_Dly_MK2200L.DecimalPlaces = 2
        ctrOp2CBFP_Dly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrOp2CBFP_Dly_MK2200L.Location = New System.Drawing.Point(83, 370)
        ctrOp2CBFP_Dly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2CBFP_Dly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        ctrOp2CBFP_Dly_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp2CBFP_Dly_MK2200L.Name = "ctrOp2CBFP_Dly_MK2200L"
        ctrOp2CBFP_Dly_MK2200L.Size = New System.Drawing.Size(67, 26)
        ctrOp2CBFP_Dly_MK2200L.TabIndex = 13
        ctrOp2CBFP_Dly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrOp2CBFP_Dly_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp2CBFP_Dly_MK2200L.Visible = False
        '
        'ctrOp2EFHigh_MK2200L
        '
        ctrOp2EFHigh_MK2200L.AutoSize = True
        ctrOp2EFHigh_MK2200L.Checked = True
        ctrOp2EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2EFHigh_MK2200L.Location = New System.Drawing.Point(19, 195)
        ctrOp2EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2EFHigh_MK2200L.Name = "ctrOp2EFHigh_MK2200L"
        ctrOp2EFHigh_MK2200L.Size = New System.Drawing.Size(65, 23)
        ctrOp2EFHigh_MK2200L.TabIndex = 6
        ctrOp2EFHigh_MK2200L.Text = "Io>>"
        ctrOp2EFHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp2EFHigh_MK2200L.Visible = False
        '
        'lblDelayRly2_MK2200L
        '
        lblDelayRly2_MK2200L.AutoSize = True
        lblDelayRly2_MK2200L.Location = New System.Drawing.Point(15, 373)
        lblDelayRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDelayRly2_MK2200L.Name = "lblDelayRly2_MK2200L"
        lblDelayRly2_MK2200L.Size = New System.Drawing.Size(51, 19)
        lblDelayRly2_MK2200L.TabIndex = 13
        lblDelayRly2_MK2200L.Text = "Delay"
        lblDelayRly2_MK2200L.Visible = False
        '
        'ctrOp2EFLow_MK2200L
        '
        ctrOp2EFLow_MK2200L.AutoSize = True
        ctrOp2EFLow_MK2200L.Checked = True
        ctrOp2EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2EFLow_MK2200L.Location = New System.Drawing.Point(19, 176)
        ctrOp2EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2EFLow_MK2200L.Name = "ctrOp2EFLow_MK2200L"
        ctrOp2EFLow_MK2200L.Size = New System.Drawing.Size(55, 23)
        ctrOp2EFLow_MK2200L.TabIndex = 5
        ctrOp2EFLow_MK2200L.Text = "Io>"
        ctrOp2EFLow_MK2200L.UseVisualStyleBackColor = True
        ctrOp2EFLow_MK2200L.Visible = False
        '
        'ctrOp2IxHigh_MK2200L
        '
        ctrOp2IxHigh_MK2200L.AutoSize = True
        ctrOp2IxHigh_MK2200L.Checked = True
        ctrOp2IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2IxHigh_MK2200L.Location = New System.Drawing.Point(19, 157)
        ctrOp2IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2IxHigh_MK2200L.Name = "ctrOp2IxHigh_MK2200L"
        ctrOp2IxHigh_MK2200L.Size = New System.Drawing.Size(66, 23)
        ctrOp2IxHigh_MK2200L.TabIndex = 4
        ctrOp2IxHigh_MK2200L.Text = "I>>>"
        ctrOp2IxHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp2IxHigh_MK2200L.Visible = False
        '
        'ctrOp2Func_MK2200L
        '
        ctrOp2Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp2Func_MK2200L.FormattingEnabled = True
        ctrOp2Func_MK2200L.Location = New System.Drawing.Point(84, 34)
        ctrOp2Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Func_MK2200L.Name = "ctrOp2Func_MK2200L"
        ctrOp2Func_MK2200L.Size = New System.Drawing.Size(84, 26)
        ctrOp2Func_MK2200L.TabIndex = 0
        '
        'ctrOp2IHigh_MK2200L
        '
        ctrOp2IHigh_MK2200L.AutoSize = True
        ctrOp2IHigh_MK2200L.Checked = True
        ctrOp2IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2IHigh_MK2200L.Location = New System.Drawing.Point(19, 138)
        ctrOp2IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2IHigh_MK2200L.Name = "ctrOp2IHigh_MK2200L"
        ctrOp2IHigh_MK2200L.Size = New System.Drawing.Size(56, 23)
        ctrOp2IHigh_MK2200L.TabIndex = 3
        ctrOp2IHigh_MK2200L.Text = "I>>"
        ctrOp2IHigh_MK2200L.UseVisualStyleBackColor = True
        ctrOp2IHigh_MK2200L.Visible = False
        '
        'lblFunRly2_MK2200L
        '
        lblFunRly2_MK2200L.AutoSize = True
        lblFunRly2_MK2200L.Location = New System.Drawing.Point(16, 38)
        lblFunRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblFunRly2_MK2200L.Name = "lblFunRly2_MK2200L"
        lblFunRly2_MK2200L.Size = New System.Drawing.Size(72, 19)
        lblFunRly2_MK2200L.TabIndex = 23
        lblFunRly2_MK2200L.Text = "Function"
        '
        'ctrOp2ILow_MK2200L
        '
        ctrOp2ILow_MK2200L.AutoSize = True
        ctrOp2ILow_MK2200L.Checked = True
        ctrOp2ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2ILow_MK2200L.Location = New System.Drawing.Point(19, 119)
        ctrOp2ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2ILow_MK2200L.Name = "ctrOp2ILow_MK2200L"
        ctrOp2ILow_MK2200L.Size = New System.Drawing.Size(46, 23)
        ctrOp2ILow_MK2200L.TabIndex = 2
        ctrOp2ILow_MK2200L.Text = "I>"
        ctrOp2ILow_MK2200L.UseVisualStyleBackColor = True
        ctrOp2ILow_MK2200L.Visible = False
        '
        'GrpBoxRelay1_MK2200L
        '
        GrpBoxRelay1_MK2200L.Controls.Add(Label191)
        GrpBoxRelay1_MK2200L.Controls.Add(Label192)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1Control_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1Aux2_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1Aux1_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1Rst_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(Label193)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1Thml_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1EFHigh_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1EFLow_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1IxHigh_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1IHigh_MK2200L)
        GrpBoxRelay1_MK2200L.Controls.Add(Label194)
        GrpBoxRelay1_MK2200L.Controls.Add(ctrOp1ILow_MK2200L)
        GrpBoxRelay1_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        GrpBoxRelay1_MK2200L.Location = New System.Drawing.Point(9, 21)
        GrpBoxRelay1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxRelay1_MK2200L.Name = "GrpBoxRelay1_MK2200L"
        GrpBoxRelay1_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxRelay1_MK2200L.Size = New System.Drawing.Size(181, 312)
        GrpBoxRelay1_MK2200L.TabIndex = 39
        GrpBoxRelay1_MK2200L.TabStop = False
        GrpBoxRelay1_MK2200L.Text = "Relay 1"
        '
        'Label191
        '
        Label191.AutoSize = True
        Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label191.Location = New System.Drawing.Point(84, 38)
        Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(37, 17)
        Label191.TabIndex = 1
        Label191.Text = "Trip"
        '
        'Label192
        '
        Label192.AutoSize = True
        Label192.Location = New System.Drawing.Point(205, 463)
        Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(17, 19)
        Label192.TabIndex = 19
        Label192.Text = "s"
        '
        'ctrOp1Control_MK2200L
        '
        ctrOp1Control_MK2200L.AutoSize = True
        ctrOp1Control_MK2200L.Checked = True
        ctrOp1Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp1Control_MK2200L.Location = New System.Drawing.Point(20, 273)
        ctrOp1Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrOp1Control_MK2200L.Name = "ctrOp1Control_MK2200L"
        ctrOp1Control_MK2200L.Size = New System.Drawing.Size(86, 23)
        ctrOp1Control_MK2200L.TabIndex = 11
        ctrOp1Control_MK2200L.Text = "Remote"
        ctrOp1Control_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1Aux2_MK2200L
        '
        ctrOp1Aux2_MK2200L.AutoSize = True
        ctrOp1Aux2_MK2200L.Checked = True
        ctrOp1Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp1Aux2_MK2200L.Location = New System.Drawing.Point(20, 254)
        ctrOp1Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
    End Sub
End Class
