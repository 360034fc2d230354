Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecX15_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()

        GrpBoxInp1_X20.Controls.Add(Me.ctrIp1AuxTimer_X20)
        GrpBoxInp1_X20.Controls.Add(Me.lbl_Sec2Inp1_X20)
        GrpBoxInp1_X20.Controls.Add(Me.ctrIp1BlkEFHigh_X20)
        GrpBoxInp1_X20.Controls.Add(Me.ctrIp1TCSDly_X20)
        GrpBoxInp1_X20.Controls.Add(Me.ctrIp1BlkEFLow_X20)
        GrpBoxInp1_X20.Controls.Add(Me.ctrIp1Func_X20)
        GrpBoxInp1_X20.Controls.Add(Me.lblFunc1Inp1_X20)
        GrpBoxInp1_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GrpBoxInp1_X20.Location = New System.Drawing.Point(23, 19)
        GrpBoxInp1_X20.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxInp1_X20.Name = "GrpBoxInp1_X20"
        GrpBoxInp1_X20.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxInp1_X20.Size = New System.Drawing.Size(279, 264)
        GrpBoxInp1_X20.TabIndex = 14
        GrpBoxInp1_X20.TabStop = False
        GrpBoxInp1_X20.Text = "Input 1"
        '
        'ctrIp1Type_X20
        '
        ctrIp1Type_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrIp1Type_X20.FormattingEnabled = True
        ctrIp1Type_X20.Location = New System.Drawing.Point(111, 66)
        ctrIp1Type_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1Type_X20.Name = "ctrIp1Type_X20"
        ctrIp1Type_X20.Size = New System.Drawing.Size(152, 25)
        ctrIp1Type_X20.TabIndex = 2
        '
        'lblType1Inp1_X20
        '
        lblType1Inp1_X20.AutoSize = True
        lblType1Inp1_X20.Location = New System.Drawing.Point(48, 69)
        lblType1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblType1Inp1_X20.Name = "lblType1Inp1_X20"
        lblType1Inp1_X20.Size = New System.Drawing.Size(39, 17)
        lblType1Inp1_X20.TabIndex = 24
        lblType1Inp1_X20.Text = "Type"
        '
        'lblAusTimer1Inp1_X20
        '
        lblAusTimer1Inp1_X20.AutoSize = True
        lblAusTimer1Inp1_X20.Location = New System.Drawing.Point(27, 120)
        lblAusTimer1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblAusTimer1Inp1_X20.Name = "lblAusTimer1Inp1_X20"
        lblAusTimer1Inp1_X20.Size = New System.Drawing.Size(73, 17)
        lblAusTimer1Inp1_X20.TabIndex = 13
        lblAusTimer1Inp1_X20.Text = "Aux Timer"
        lblAusTimer1Inp1_X20.Visible = False
        '
        'lblTCSDelay1Inp1_X20
        '
        lblTCSDelay1Inp1_X20.AutoSize = True
        lblTCSDelay1Inp1_X20.Location = New System.Drawing.Point(25, 148)
        lblTCSDelay1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblTCSDelay1Inp1_X20.Name = "lblTCSDelay1Inp1_X20"
        lblTCSDelay1Inp1_X20.Size = New System.Drawing.Size(79, 17)
        lblTCSDelay1Inp1_X20.TabIndex = 22
        lblTCSDelay1Inp1_X20.Text = "TCS Delay"
        lblTCSDelay1Inp1_X20.Visible = False
        '
        'lbl_Sec1Inp1_X20
        '
        lbl_Sec1Inp1_X20.AutoSize = True
        lbl_Sec1Inp1_X20.Location = New System.Drawing.Point(193, 120)
        lbl_Sec1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_Sec1Inp1_X20.Name = "lbl_Sec1Inp1_X20"
        lbl_Sec1Inp1_X20.Size = New System.Drawing.Size(16, 17)
        lbl_Sec1Inp1_X20.TabIndex = 19
        lbl_Sec1Inp1_X20.Text = "s"
        lbl_Sec1Inp1_X20.Visible = False
        '
        'ctrIp1AuxTimer_X20
        '
        ctrIp1AuxTimer_X20.DecimalPlaces = 2
        ctrIp1AuxTimer_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrIp1AuxTimer_X20.Location = New System.Drawing.Point(111, 117)
        ctrIp1AuxTimer_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1AuxTimer_X20.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        ctrIp1AuxTimer_X20.Name = "ctrIp1AuxTimer_X20"
        ctrIp1AuxTimer_X20.Size = New System.Drawing.Size(80, 25)
        ctrIp1AuxTimer_X20.TabIndex = 3
        ctrIp1AuxTimer_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrIp1AuxTimer_X20.Visible = False
        '
        'lbl_Sec2Inp1_X20
        '
        lbl_Sec2Inp1_X20.AutoSize = True
        lbl_Sec2Inp1_X20.Location = New System.Drawing.Point(192, 148)
        lbl_Sec2Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_Sec2Inp1_X20.Name = "lbl_Sec2Inp1_X20"
        lbl_Sec2Inp1_X20.Size = New System.Drawing.Size(16, 17)
        lbl_Sec2Inp1_X20.TabIndex = 23
        lbl_Sec2Inp1_X20.Text = "s"
        lbl_Sec2Inp1_X20.Visible = False
        '
        'ctrIp1BlkEFHigh_X20
        '
        ctrIp1BlkEFHigh_X20.AutoSize = True
        ctrIp1BlkEFHigh_X20.Checked = True
        ctrIp1BlkEFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1BlkEFHigh_X20.Location = New System.Drawing.Point(31, 216)
        ctrIp1BlkEFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1BlkEFHigh_X20.Name = "ctrIp1BlkEFHigh_X20"
        ctrIp1BlkEFHigh_X20.Size = New System.Drawing.Size(99, 21)
        ctrIp1BlkEFHigh_X20.TabIndex = 6
        ctrIp1BlkEFHigh_X20.Text = "Block Io>>"
        ctrIp1BlkEFHigh_X20.UseVisualStyleBackColor = True
        ctrIp1BlkEFHigh_X20.Visible = False
        '
        'ctrIp1TCSDly_X20
        '
        ctrIp1TCSDly_X20.DecimalPlaces = 2
        ctrIp1TCSDly_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrIp1TCSDly_X20.Location = New System.Drawing.Point(111, 146)
        ctrIp1TCSDly_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1TCSDly_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        ctrIp1TCSDly_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        ctrIp1TCSDly_X20.Name = "ctrIp1TCSDly_X20"
        ctrIp1TCSDly_X20.Size = New System.Drawing.Size(80, 25)
        ctrIp1TCSDly_X20.TabIndex = 4
        ctrIp1TCSDly_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrIp1TCSDly_X20.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        ctrIp1TCSDly_X20.Visible = False
        '
        'ctrIp1BlkEFLow_X20
        '
        ctrIp1BlkEFLow_X20.AutoSize = True
        ctrIp1BlkEFLow_X20.Checked = True
        ctrIp1BlkEFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrIp1BlkEFLow_X20.Location = New System.Drawing.Point(31, 197)
        ctrIp1BlkEFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1BlkEFLow_X20.Name = "ctrIp1BlkEFLow_X20"
        ctrIp1BlkEFLow_X20.Size = New System.Drawing.Size(90, 21)
        ctrIp1BlkEFLow_X20.TabIndex = 5
        ctrIp1BlkEFLow_X20.Text = "Block Io>"
        ctrIp1BlkEFLow_X20.UseVisualStyleBackColor = True
        ctrIp1BlkEFLow_X20.Visible = False
        '
        'ctrIp1Func_X20
        '
        ctrIp1Func_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrIp1Func_X20.FormattingEnabled = True
        ctrIp1Func_X20.Location = New System.Drawing.Point(111, 37)
        ctrIp1Func_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrIp1Func_X20.Name = "ctrIp1Func_X20"
        ctrIp1Func_X20.Size = New System.Drawing.Size(152, 25)
        ctrIp1Func_X20.TabIndex = 1
        '
        'lblFunc1Inp1_X20
        '
        lblFunc1Inp1_X20.AutoSize = True
        lblFunc1Inp1_X20.Location = New System.Drawing.Point(27, 39)
        lblFunc1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblFunc1Inp1_X20.Name = "lblFunc1Inp1_X20"
        lblFunc1Inp1_X20.Size = New System.Drawing.Size(64, 17)
        lblFunc1Inp1_X20.TabIndex = 23
        lblFunc1Inp1_X20.Text = "Function"
        '
        'UiTabPage23
        '
        UiTabPage23.Controls.Add(Panel24)
        UiTabPage23.Location = New System.Drawing.Point(1, 27)
        UiTabPage23.Name = "UiTabPage23"
        UiTabPage23.Size = New System.Drawing.Size(823, 574)
        UiTabPage23.TabStop = True
        UiTabPage23.Text = "Output"
        '
        'Panel24
        '
        Panel24.Controls.Add(btnWriteOutputSet_X20)
        Panel24.Controls.Add(GrpBoxRly2Out_X20)
        Panel24.Controls.Add(GrpBoxRly1Out_X20)
        Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Panel24.Location = New System.Drawing.Point(0, 0)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(823, 574)
        Panel24.TabIndex = 0
        '
        'btnWriteOutputSet_X20
        '
        btnWriteOutputSet_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnWriteOutputSet_X20.Location = New System.Drawing.Point(644, 503)
        btnWriteOutputSet_X20.Margin = New System.Windows.Forms.Padding(4)
        btnWriteOutputSet_X20.Name = "btnWriteOutputSet_X20"
        btnWriteOutputSet_X20.Size = New System.Drawing.Size(168, 32)
        btnWriteOutputSet_X20.TabIndex = 43
        btnWriteOutputSet_X20.Text = "Write Output Settings"
        btnWriteOutputSet_X20.UseVisualStyleBackColor = True
        '
        'GrpBoxRly2Out_X20
        '
        GrpBoxRly2Out_X20.Controls.Add(Label400)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2CBFP_InclAux_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2Rst_X20)
        GrpBoxRly2Out_X20.Controls.Add(lblReset1Rly2_X20)
        GrpBoxRly2Out_X20.Controls.Add(lbl_Sec1Rly2_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2TCS_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2CBFP_Dly_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2Control_X20)
        GrpBoxRly2Out_X20.Controls.Add(lblDelay1Rly2_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2Aux1_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2Func_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2EFHigh_X20)
        GrpBoxRly2Out_X20.Controls.Add(lblFunc1Rly2_X20)
        GrpBoxRly2Out_X20.Controls.Add(ctrOp2EFLow_X20)
        GrpBoxRly2Out_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GrpBoxRly2Out_X20.Location = New System.Drawing.Point(201, 13)
        GrpBoxRly2Out_X20.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxRly2Out_X20.Name = "GrpBoxRly2Out_X20"
        GrpBoxRly2Out_X20.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxRly2Out_X20.Size = New System.Drawing.Size(185, 331)
        GrpBoxRly2Out_X20.TabIndex = 40
        GrpBoxRly2Out_X20.TabStop = False
        GrpBoxRly2Out_X20.Text = "Relay 2"
        '
        'Label400
        '
        Label400.AutoSize = True
        Label400.Location = New System.Drawing.Point(205, 463)
        Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label400.Name = "Label400"
        Label400.Size = New System.Drawing.Size(16, 17)
        Label400.TabIndex = 19
        Label400.Text = "s"
        '
        'ctrOp2CBFP_InclAux_X20
        '
        ctrOp2CBFP_InclAux_X20.AutoSize = True
        ctrOp2CBFP_InclAux_X20.Checked = True
        ctrOp2CBFP_InclAux_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2CBFP_InclAux_X20.Location = New System.Drawing.Point(22, 215)
        ctrOp2CBFP_InclAux_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2CBFP_InclAux_X20.Name = "ctrOp2CBFP_InclAux_X20"
        ctrOp2CBFP_InclAux_X20.Size = New System.Drawing.Size(103, 21)
        ctrOp2CBFP_InclAux_X20.TabIndex = 8
        ctrOp2CBFP_InclAux_X20.Text = "Include Aux"
        ctrOp2CBFP_InclAux_X20.UseVisualStyleBackColor = True
        ctrOp2CBFP_InclAux_X20.Visible = False
        '
        'ctrOp2Rst_X20
        '
        ctrOp2Rst_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp2Rst_X20.FormattingEnabled = True
        ctrOp2Rst_X20.Location = New System.Drawing.Point(84, 64)
        ctrOp2Rst_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Rst_X20.Name = "ctrOp2Rst_X20"
        ctrOp2Rst_X20.Size = New System.Drawing.Size(84, 25)
        ctrOp2Rst_X20.TabIndex = 1
        ctrOp2Rst_X20.Visible = False
        '
        'lblReset1Rly2_X20
        '
        lblReset1Rly2_X20.AutoSize = True
        lblReset1Rly2_X20.Location = New System.Drawing.Point(16, 68)
        lblReset1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblReset1Rly2_X20.Name = "lblReset1Rly2_X20"
        lblReset1Rly2_X20.Size = New System.Drawing.Size(47, 17)
        lblReset1Rly2_X20.TabIndex = 25
        lblReset1Rly2_X20.Text = "Reset"
        lblReset1Rly2_X20.Visible = False
        '
        'lbl_Sec1Rly2_X20
        '
        lbl_Sec1Rly2_X20.AutoSize = True
        lbl_Sec1Rly2_X20.Location = New System.Drawing.Point(155, 259)
        lbl_Sec1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_Sec1Rly2_X20.Name = "lbl_Sec1Rly2_X20"
        lbl_Sec1Rly2_X20.Size = New System.Drawing.Size(16, 17)
        lbl_Sec1Rly2_X20.TabIndex = 26
        lbl_Sec1Rly2_X20.Text = "s"
        lbl_Sec1Rly2_X20.Visible = False
        '
        'ctrOp2TCS_X20
        '
        ctrOp2TCS_X20.AutoSize = True
        ctrOp2TCS_X20.Checked = True
        ctrOp2TCS_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2TCS_X20.Location = New System.Drawing.Point(22, 196)
        ctrOp2TCS_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2TCS_X20.Name = "ctrOp2TCS_X20"
        ctrOp2TCS_X20.Size = New System.Drawing.Size(112, 21)
        ctrOp2TCS_X20.TabIndex = 7
        ctrOp2TCS_X20.Text = "TCS (Alarm)"
        ctrOp2TCS_X20.UseVisualStyleBackColor = True
        ctrOp2TCS_X20.Visible = False
        '
        'ctrOp2CBFP_Dly_X20
        '
        ctrOp2CBFP_Dly_X20.DecimalPlaces = 2
        ctrOp2CBFP_Dly_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrOp2CBFP_Dly_X20.Location = New System.Drawing.Point(86, 257)
        ctrOp2CBFP_Dly_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2CBFP_Dly_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        ctrOp2CBFP_Dly_X20.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp2CBFP_Dly_X20.Name = "ctrOp2CBFP_Dly_X20"
        ctrOp2CBFP_Dly_X20.Size = New System.Drawing.Size(67, 25)
        ctrOp2CBFP_Dly_X20.TabIndex = 13
        ctrOp2CBFP_Dly_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrOp2CBFP_Dly_X20.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        ctrOp2CBFP_Dly_X20.Visible = False
        '
        'ctrOp2Control_X20
        '
        ctrOp2Control_X20.AutoSize = True
        ctrOp2Control_X20.Checked = True
        ctrOp2Control_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Control_X20.Location = New System.Drawing.Point(22, 177)
        ctrOp2Control_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Control_X20.Name = "ctrOp2Control_X20"
        ctrOp2Control_X20.Size = New System.Drawing.Size(82, 21)
        ctrOp2Control_X20.TabIndex = 6
        ctrOp2Control_X20.Text = "Remote"
        ctrOp2Control_X20.UseVisualStyleBackColor = True
        ctrOp2Control_X20.Visible = False
        '
        'lblDelay1Rly2_X20
        '
        lblDelay1Rly2_X20.AutoSize = True
        lblDelay1Rly2_X20.Location = New System.Drawing.Point(18, 260)
        lblDelay1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDelay1Rly2_X20.Name = "lblDelay1Rly2_X20"
        lblDelay1Rly2_X20.Size = New System.Drawing.Size(45, 17)
        lblDelay1Rly2_X20.TabIndex = 13
        lblDelay1Rly2_X20.Text = "Delay"
        lblDelay1Rly2_X20.Visible = False
        '
        'ctrOp2Aux1_X20
        '
        ctrOp2Aux1_X20.AutoSize = True
        ctrOp2Aux1_X20.Checked = True
        ctrOp2Aux1_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2Aux1_X20.Location = New System.Drawing.Point(22, 157)
        ctrOp2Aux1_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Aux1_X20.Name = "ctrOp2Aux1_X20"
        ctrOp2Aux1_X20.Size = New System.Drawing.Size(66, 21)
        ctrOp2Aux1_X20.TabIndex = 4
        ctrOp2Aux1_X20.Text = "Aux 1"
        ctrOp2Aux1_X20.UseVisualStyleBackColor = True
        ctrOp2Aux1_X20.Visible = False
        '
        'ctrOp2Func_X20
        '
        ctrOp2Func_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp2Func_X20.FormattingEnabled = True
        ctrOp2Func_X20.Location = New System.Drawing.Point(84, 34)
        ctrOp2Func_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2Func_X20.Name = "ctrOp2Func_X20"
        ctrOp2Func_X20.Size = New System.Drawing.Size(84, 25)
        ctrOp2Func_X20.TabIndex = 0
        '
        'ctrOp2EFHigh_X20
        '
        ctrOp2EFHigh_X20.AutoSize = True
        ctrOp2EFHigh_X20.Checked = True
        ctrOp2EFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2EFHigh_X20.Location = New System.Drawing.Point(22, 138)
        ctrOp2EFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2EFHigh_X20.Name = "ctrOp2EFHigh_X20"
        ctrOp2EFHigh_X20.Size = New System.Drawing.Size(59, 21)
        ctrOp2EFHigh_X20.TabIndex = 3
        ctrOp2EFHigh_X20.Text = "Io>>"
        ctrOp2EFHigh_X20.UseVisualStyleBackColor = True
        ctrOp2EFHigh_X20.Visible = False
        '
        'lblFunc1Rly2_X20
        '
        lblFunc1Rly2_X20.AutoSize = True
        lblFunc1Rly2_X20.Location = New System.Drawing.Point(16, 38)
        lblFunc1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblFunc1Rly2_X20.Name = "lblFunc1Rly2_X20"
        lblFunc1Rly2_X20.Size = New System.Drawing.Size(64, 17)
        lblFunc1Rly2_X20.TabIndex = 23
        lblFunc1Rly2_X20.Text = "Function"
        '
        'ctrOp2EFLow_X20
        '
        ctrOp2EFLow_X20.AutoSize = True
        ctrOp2EFLow_X20.Checked = True
        ctrOp2EFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp2EFLow_X20.Location = New System.Drawing.Point(22, 119)
        ctrOp2EFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp2EFLow_X20.Name = "ctrOp2EFLow_X20"
        ctrOp2EFLow_X20.Size = New System.Drawing.Size(50, 21)
        ctrOp2EFLow_X20.TabIndex = 2
        ctrOp2EFLow_X20.Text = "Io>"
        ctrOp2EFLow_X20.UseVisualStyleBackColor = True
        ctrOp2EFLow_X20.Visible = False
        '
        'GrpBoxRly1Out_X20
        '
        GrpBoxRly1Out_X20.Controls.Add(Label405)
        GrpBoxRly1Out_X20.Controls.Add(Label406)
        GrpBoxRly1Out_X20.Controls.Add(ctrOp1Rst_X20)
        GrpBoxRly1Out_X20.Controls.Add(Label407)
        GrpBoxRly1Out_X20.Controls.Add(ctrOp1Control_X20)
        GrpBoxRly1Out_X20.Controls.Add(ctrOp1Aux1_X20)
        GrpBoxRly1Out_X20.Controls.Add(ctrOp1EFHigh_X20)
        GrpBoxRly1Out_X20.Controls.Add(Label408)
        GrpBoxRly1Out_X20.Controls.Add(ctrOp1EFLow_X20)
        GrpBoxRly1Out_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GrpBoxRly1Out_X20.Location = New System.Drawing.Point(9, 13)
        GrpBoxRly1Out_X20.Margin = New System.Windows.Forms.Padding(4)
        GrpBoxRly1Out_X20.Name = "GrpBoxRly1Out_X20"
        GrpBoxRly1Out_X20.Padding = New System.Windows.Forms.Padding(4)
        GrpBoxRly1Out_X20.Size = New System.Drawing.Size(181, 217)
        GrpBoxRly1Out_X20.TabIndex = 39
        GrpBoxRly1Out_X20.TabStop = False
        GrpBoxRly1Out_X20.Text = "Relay 1"
        '
        'Label405
        '
        Label405.AutoSize = True
        Label405.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label405.Location = New System.Drawing.Point(84, 38)
        Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label405.Name = "Label405"
        Label405.Size = New System.Drawing.Size(37, 17)
        Label405.TabIndex = 1
        Label405.Text = "Trip"
        '
        'Label406
        '
        Label406.AutoSize = True
        Label406.Location = New System.Drawing.Point(205, 463)
        Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label406.Name = "Label406"
        Label406.Size = New System.Drawing.Size(16, 17)
        Label406.TabIndex = 19
        Label406.Text = "s"
        '
        'ctrOp1Rst_X20
        '
        ctrOp1Rst_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrOp1Rst_X20.FormattingEnabled = True
        ctrOp1Rst_X20.Location = New System.Drawing.Point(84, 62)
        ctrOp1Rst_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp1Rst_X20.Name = "ctrOp1Rst_X20"
        ctrOp1Rst_X20.Size = New System.Drawing.Size(84, 25)
        ctrOp1Rst_X20.TabIndex = 2
        '
        'Label407
        '
        Label407.AutoSize = True
        Label407.Location = New System.Drawing.Point(16, 66)
        Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label407.Name = "Label407"
        Label407.Size = New System.Drawing.Size(47, 17)
        Label407.TabIndex = 25
        Label407.Text = "Reset"
        '
        'ctrOp1Control_X20
        '
        ctrOp1Control_X20.AutoSize = True
        ctrOp1Control_X20.Checked = True
        ctrOp1Control_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp1Control_X20.Location = New System.Drawing.Point(20, 176)
        ctrOp1Control_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp1Control_X20.Name = "ctrOp1Control_X20"
        ctrOp1Control_X20.Size = New System.Drawing.Size(82, 21)
        ctrOp1Control_X20.TabIndex = 6
        ctrOp1Control_X20.Text = "Remote"
        ctrOp1Control_X20.UseVisualStyleBackColor = True
        '
        'ctrOp1Aux1_X20
        '
        ctrOp1Aux1_X20.AutoSize = True
        ctrOp1Aux1_X20.Checked = True
        ctrOp1Aux1_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp1Aux1_X20.Location = New System.Drawing.Point(20, 157)
        ctrOp1Aux1_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp1Aux1_X20.Name = "ctrOp1Aux1_X20"
        ctrOp1Aux1_X20.Size = New System.Drawing.Size(66, 21)
        ctrOp1Aux1_X20.TabIndex = 5
        ctrOp1Aux1_X20.Text = "Aux 1"
        ctrOp1Aux1_X20.UseVisualStyleBackColor = True
        '
        'ctrOp1EFHigh_X20
        '
        ctrOp1EFHigh_X20.AutoSize = True
        ctrOp1EFHigh_X20.Checked = True
        ctrOp1EFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp1EFHigh_X20.Location = New System.Drawing.Point(20, 138)
        ctrOp1EFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp1EFHigh_X20.Name = "ctrOp1EFHigh_X20"
        ctrOp1EFHigh_X20.Size = New System.Drawing.Size(59, 21)
        ctrOp1EFHigh_X20.TabIndex = 4
        ctrOp1EFHigh_X20.Text = "Io>>"
        ctrOp1EFHigh_X20.UseVisualStyleBackColor = True
        '
        'Label408
        '
        Label408.AutoSize = True
        Label408.Location = New System.Drawing.Point(16, 38)
        Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label408.Name = "Label408"
        Label408.Size = New System.Drawing.Size(64, 17)
        Label408.TabIndex = 0
        Label408.Text = "Function"
        '
        'ctrOp1EFLow_X20
        '
        ctrOp1EFLow_X20.AutoSize = True
        ctrOp1EFLow_X20.Checked = True
        ctrOp1EFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        ctrOp1EFLow_X20.Location = New System.Drawing.Point(20, 119)
        ctrOp1EFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        ctrOp1EFLow_X20.Name = "ctrOp1EFLow_X20"
        ctrOp1EFLow_X20.Size = New System.Drawing.Size(50, 21)
        ctrOp1EFLow_X20.TabIndex = 3
        ctrOp1EFLow_X20.Text = "Io>"
        ctrOp1EFLow_X20.UseVisualStyleBackColor = True
        '
        'UiTabPage32
        '
        UiTabPage32.Controls.Add(Panel51)
        UiTabPage32.Key = "X15_Status"
        UiTabPage32.Location = New System.Drawing.Point(1, 27)
        UiTabPage32.Name = "UiTabPage32"
        UiTabPage32.Size = New System.Drawing.Size(818, 565)
        UiTabPage32.TabStop = True
        UiTabPage32.Text = "X15 Status Information"
        '
        'Panel51
        '
        Panel51.Controls.Add(GroupBox122)
        Panel51.Controls.Add(lbl_Rlystatus_X15)
        Panel51.Controls.Add(GroupBox123)
        Panel51.Controls.Add(GroupBox124)
        Panel51.Controls.Add(lbl_ActiveGrp_X15)
        Panel51.Controls.Add(Label282)
        Panel51.Controls.Add(GroupBox127)
        Panel51.Controls.Add(GroupBox128)
        Panel51.Controls.Add(GroupBox129)
        Panel51.Controls.Add(GroupBox130)
        Panel51.Dock = System.Windows.Forms.DockStyle.Fill
        Panel51.Location = New System.Drawing.Point(0, 0)
        Panel51.Name = "Panel51"
        Panel51.Size = New System.Drawing.Size(818, 565)
        Panel51.TabIndex = 2
        '
        'GroupBox122
        '
        GroupBox122.Controls.Add(GridEX_AlarmRecX15)
        GroupBox122.Controls.Add(btnDeleteSelectedRCRD_X15)
        GroupBox122.Controls.Add(btnDeleteAllRCRD_X15)
        GroupBox122.Font = New System.Drawing.Font("Arial", 9.75!)
        GroupBox122.Location = New System.Drawing.Point(465, 22)
        GroupBox122.Margin = New System.Windows.Forms.Padding(4)
        GroupBox122.Name = "GroupBox122"
        GroupBox122.Padding = New System.Windows.Forms.Padding(4)
        GroupBox122.Size = New System.Drawing.Size(348, 567)
        GroupBox122.TabIndex = 71
        GroupBox122.TabStop = False
        GroupBox122.Text = "Records"
        '
        'GridEX_AlarmRecX15
        '
        GridEX_AlarmRecX15.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX_AlarmRecX15.AlternatingColors = True
        GridEX_AlarmRecX15.ColumnAutoResize = True
        GridEX_AlarmRecX15.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX_AlarmRecX15_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecX15_DesignTimeLayout.LayoutString")
        GridEX_AlarmRecX15.DesignTimeLayout = GridEX_AlarmRecX15_DesignTimeLayout
        GridEX_AlarmRecX15.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        GridEX_AlarmRecX15.GroupByBoxVisible = False
        GridEX_AlarmRecX15.Location = New System.Drawing.Point(7, 32)
        GridEX_AlarmRecX15.Name = "GridEX_AlarmRecX15"
        GridEX_AlarmRecX15.Size = New System.Drawing.Size(334, 466)
        GridEX_AlarmRecX15.TabIndex = 63
        GridEX_AlarmRecX15.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'btnDeleteSelectedRCRD_X15
        '
        btnDeleteSelectedRCRD_X15.Enabled = False
        btnDeleteSelectedRCRD_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDeleteSelectedRCRD_X15.Location = New System.Drawing.Point(7, 507)
        btnDeleteSelectedRCRD_X15.Margin = New System.Windows.Forms.Padding(4)
        btnDeleteSelectedRCRD_X15.Name = "btnDeleteSelectedRCRD_X15"
        btnDeleteSelectedRCRD_X15.Size = New System.Drawing.Size(133, 36)
        btnDeleteSelectedRCRD_X15.TabIndex = 46
        btnDeleteSelectedRCRD_X15.Text = "Clear Selected"
        btnDeleteSelectedRCRD_X15.UseVisualStyleBackColor = True
        '
        'btnDeleteAllRCRD_X15
        '
        btnDeleteAllRCRD_X15.Enabled = False
        btnDeleteAllRCRD_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDeleteAllRCRD_X15.Location = New System.Drawing.Point(208, 507)
        btnDeleteAllRCRD_X15.Margin = New System.Windows.Forms.Padding(4)
        btnDeleteAllRCRD_X15.Name = "btnDeleteAllRCRD_X15"
        btnDeleteAllRCRD_X15.Size = New System.Drawing.Size(133, 36)
        btnDeleteAllRCRD_X15.TabIndex = 42
        btnDeleteAllRCRD_X15.Text = "Clear All"
        btnDeleteAllRCRD_X15.UseVisualStyleBackColor = True
        '
        'lbl_Rlystatus_X15
        '
        lbl_Rlystatus_X15.BackColor = System.Drawing.Color.Red
        lbl_Rlystatus_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_Rlystatus_X15.ForeColor = System.Drawing.Color.White
        lbl_Rlystatus_X15.Location = New System.Drawing.Point(25, 184)
        lbl_Rlystatus_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_Rlystatus_X15.Name = "lbl_Rlystatus_X15"
        lbl_Rlystatus_X15.Size = New System.Drawing.Size(136, 53)
        lbl_Rlystatus_X15.TabIndex = 70
        lbl_Rlystatus_X15.Text = "Status"
        lbl_Rlystatus_X15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox123
        '
        GroupBox123.Controls.Add(lbl_TripLED_X15)
        GroupBox123.Controls.Add(lbl_AlrmLED_X15)
        GroupBox123.Font = New System.Drawing.Font("Arial", 9.75!)
        GroupBox123.Location = New System.Drawing.Point(6, 22)
        GroupBox123.Margin = New System.Windows.Forms.Padding(4)
        GroupBox123.Name = "GroupBox123"
        GroupBox123.Padding = New System.Windows.Forms.Padding(4)
        GroupBox123.Size = New System.Drawing.Size(179, 110)
        GroupBox123.TabIndex = 65
        GroupBox123.TabStop = False
        GroupBox123.Text = "Relay Status"
        '
        'lbl_TripLED_X15
        '
        lbl_TripLED_X15.BackColor = System.Drawing.Color.Red
        lbl_TripLED_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_TripLED_X15.ForeColor = System.Drawing.Color.White
        lbl_TripLED_X15.Location = New System.Drawing.Point(19, 32)
        lbl_TripLED_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_TripLED_X15.Name = "lbl_TripLED_X15"
        lbl_TripLED_X15.Size = New System.Drawing.Size(137, 28)
        lbl_TripLED_X15.TabIndex = 31
        lbl_TripLED_X15.Text = "TRIP"
        lbl_TripLED_X15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_AlrmLED_X15
        '
        lbl_AlrmLED_X15.BackColor = System.Drawing.Color.Yellow
        lbl_AlrmLED_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_AlrmLED_X15.ForeColor = System.Drawing.Color.Black
        lbl_AlrmLED_X15.Location = New System.Drawing.Point(19, 65)
        lbl_AlrmLED_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_AlrmLED_X15.Name = "lbl_AlrmLED_X15"
        lbl_AlrmLED_X15.Size = New System.Drawing.Size(137, 28)
        lbl_AlrmLED_X15.TabIndex = 32
        lbl_AlrmLED_X15.Text = "ALARM/START"
        lbl_AlrmLED_X15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox124
        '
        GroupBox124.Controls.Add(GroupBox125)
        GroupBox124.Controls.Add(GroupBox126)
        GroupBox124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox124.Location = New System.Drawing.Point(192, 122)
        GroupBox124.Margin = New System.Windows.Forms.Padding(4)
        GroupBox124.Name = "GroupBox124"
        GroupBox124.Padding = New System.Windows.Forms.Padding(4)
        GroupBox124.Size = New System.Drawing.Size(161, 426)
        GroupBox124.TabIndex = 66
        GroupBox124.TabStop = False
        '
        'GroupBox125
        '
        GroupBox125.Controls.Add(Label221)
        GroupBox125.Controls.Add(Label222)
        GroupBox125.Controls.Add(Label230)
        GroupBox125.Controls.Add(Label232)
        GroupBox125.Controls.Add(Label234)
        GroupBox125.Controls.Add(lblLeakage1Alarm_X15)
        GroupBox125.Controls.Add(lblLeakage2Alarm_X15)
        GroupBox125.Controls.Add(BlockAlarm_X15)
        GroupBox125.Controls.Add(SettingConflict_X15)
        GroupBox125.Controls.Add(ECM_Alarm_X15)
        GroupBox125.Font = New System.Drawing.Font("Arial", 9.75!)
        GroupBox125.Location = New System.Drawing.Point(11, 18)
        GroupBox125.Margin = New System.Windows.Forms.Padding(4)
        GroupBox125.Name = "GroupBox125"
        GroupBox125.Padding = New System.Windows.Forms.Padding(4)
        GroupBox125.Size = New System.Drawing.Size(142, 180)
        GroupBox125.TabIndex = 18
        GroupBox125.TabStop = False
        GroupBox125.Text = "Alarm Status"
        '
        'Label221
        '
        Label221.AutoSize = True
        Label221.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label221.Location = New System.Drawing.Point(10, 43)
        Label221.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(72, 17)
        Label221.TabIndex = 83
        Label221.Text = "In1 Alarm:"
        '
        'Label222
        '
        Label222.AutoSize = True
        Label222.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label222.Location = New System.Drawing.Point(10, 134)
        Label222.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(85, 17)
        Label222.TabIndex = 87
        Label222.Text = "EDM Alarm:"
        '
        'Label230
        '
        Label230.AutoSize = True
        Label230.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label230.Location = New System.Drawing.Point(10, 66)
        Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(72, 17)
        Label230.TabIndex = 84
        Label230.Text = "In2 Alarm:"
        '
        'Label232
        '
        Label232.AutoSize = True
        Label232.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label232.Location = New System.Drawing.Point(10, 89)
        Label232.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(108, 17)
        Label232.TabIndex = 85
        Label232.Text = "Blocking Alarm:"
        '
        'Label234
        '
        Label234.AutoSize = True
        Label234.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label234.Location = New System.Drawing.Point(10, 112)
        Label234.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(110, 17)
        Label234.TabIndex = 86
        Label234.Text = "Setting Conflict:"
        '
        'lblLeakage1Alarm_X15
        '
        lblLeakage1Alarm_X15.AutoSize = True
        lblLeakage1Alarm_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblLeakage1Alarm_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLeakage1Alarm_X15.Location = New System.Drawing.Point(105, 43)
        lblLeakage1Alarm_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblLeakage1Alarm_X15.Name = "lblLeakage1Alarm_X15"
        lblLeakage1Alarm_X15.Size = New System.Drawing.Size(30, 19)
        lblLeakage1Alarm_X15.TabIndex = 72
        lblLeakage1Alarm_X15.Text = _OFF
        '
        'lblLeakage2Alarm_X15
        '
        lblLeakage2Alarm_X15.AutoSize = True
        lblLeakage2Alarm_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblLeakage2Alarm_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLeakage2Alarm_X15.Location = New System.Drawing.Point(105, 65)
        lblLeakage2Alarm_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblLeakage2Alarm_X15.Name = "lblLeakage2Alarm_X15"
        lblLeakage2Alarm_X15.Size = New System.Drawing.Size(30, 19)
        lblLeakage2Alarm_X15.TabIndex = 73
        lblLeakage2Alarm_X15.Text = _OFF
        '
        'BlockAlarm_X15
        '
        BlockAlarm_X15.AutoSize = True
        BlockAlarm_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        BlockAlarm_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BlockAlarm_X15.Location = New System.Drawing.Point(105, 88)
        BlockAlarm_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        BlockAlarm_X15.Name = "BlockAlarm_X15"
        BlockAlarm_X15.Size = New System.Drawing.Size(30, 19)
        BlockAlarm_X15.TabIndex = 74
        BlockAlarm_X15.Text = _OFF
        '
        'SettingConflict_X15
        '
        SettingConflict_X15.AutoSize = True
        SettingConflict_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        SettingConflict_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SettingConflict_X15.Location = New System.Drawing.Point(105, 110)
        SettingConflict_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        SettingConflict_X15.Name = "SettingConflict_X15"
        SettingConflict_X15.Size = New System.Drawing.Size(30, 19)
        SettingConflict_X15.TabIndex = 75
        SettingConflict_X15.Text = _OFF
        '
        'ECM_Alarm_X15
        '
        ECM_Alarm_X15.AutoSize = True
        ECM_Alarm_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ECM_Alarm_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ECM_Alarm_X15.Location = New System.Drawing.Point(105, 133)
        ECM_Alarm_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        ECM_Alarm_X15.Name = "ECM_Alarm_X15"
        ECM_Alarm_X15.Size = New System.Drawing.Size(30, 19)
        ECM_Alarm_X15.TabIndex = 76
        ECM_Alarm_X15.Text = _OFF
        '
        'GroupBox126
        '
        GroupBox126.Controls.Add(Label256)
        GroupBox126.Controls.Add(lblInputTestTrip_X15)
        GroupBox126.Controls.Add(Label262)
        GroupBox126.Controls.Add(Label263)
        GroupBox126.Controls.Add(Label264)
        GroupBox126.Controls.Add(Label267)
        GroupBox126.Controls.Add(Label269)
        GroupBox126.Controls.Add(Label272)
        GroupBox126.Controls.Add(lblZCT_Fault_X15)
        GroupBox126.Controls.Add(lblLeakage1Trip_X15)
        GroupBox126.Controls.Add(lblLeakage2Trip_X15)
        GroupBox126.Controls.Add(lblPanelTestTrip_X15)
        GroupBox126.Controls.Add(lblRemoteTestTrip_X15)
        GroupBox126.Controls.Add(lblAux1Trip_X15)
        GroupBox126.Font = New System.Drawing.Font("Arial", 9.75!)
        GroupBox126.Location = New System.Drawing.Point(10, 206)
        GroupBox126.Margin = New System.Windows.Forms.Padding(4)
        GroupBox126.Name = "GroupBox126"
        GroupBox126.Padding = New System.Windows.Forms.Padding(4)
        GroupBox126.Size = New System.Drawing.Size(143, 208)
        GroupBox126.TabIndex = 17
        GroupBox126.TabStop = False
        GroupBox126.Text = "Trip Status"
        '
        'Label256
        '
        Label256.AutoSize = True
        Label256.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label256.Location = New System.Drawing.Point(11, 128)
        Label256.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label256.Name = "Label256"
        Label256.Size = New System.Drawing.Size(74, 17)
        Label256.TabIndex = 95
        Label256.Text = "Input Test:"
        '
        'lblInputTestTrip_X15
        '
        lblInputTestTrip_X15.AutoSize = True
        lblInputTestTrip_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblInputTestTrip_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblInputTestTrip_X15.Location = New System.Drawing.Point(106, 126)
        lblInputTestTrip_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblInputTestTrip_X15.Name = "lblInputTestTrip_X15"
        lblInputTestTrip_X15.Size = New System.Drawing.Size(30, 19)
        lblInputTestTrip_X15.TabIndex = 94
        lblInputTestTrip_X15.Text = _OFF
        '
        'Label262
        '
        Label262.AutoSize = True
        Label262.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label262.Location = New System.Drawing.Point(11, 82)
        Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label262.Name = "Label262"
        Label262.Size = New System.Drawing.Size(72, 17)
        Label262.TabIndex = 90
        Label262.Text = "In2 Alarm:"
        '
        'Label263
        '
        Label263.AutoSize = True
        Label263.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label263.Location = New System.Drawing.Point(11, 172)
        Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label263.Name = "Label263"
        Label263.Size = New System.Drawing.Size(48, 17)
        Label263.TabIndex = 93
        Label263.Text = "Aux 1:"
        '
        'Label264
        '
        Label264.AutoSize = True
        Label264.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label264.Location = New System.Drawing.Point(11, 105)
        Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label264.Name = "Label264"
        Label264.Size = New System.Drawing.Size(80, 17)
        Label264.TabIndex = 91
        Label264.Text = "Panel Test:"
        '
        'Label267
        '
        Label267.AutoSize = True
        Label267.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label267.Location = New System.Drawing.Point(11, 59)
        Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label267.Name = "Label267"
        Label267.Size = New System.Drawing.Size(72, 17)
        Label267.TabIndex = 89
        Label267.Text = "In1 Alarm:"
        '
        'Label269
        '
        Label269.AutoSize = True
        Label269.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label269.Location = New System.Drawing.Point(11, 36)
        Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label269.Name = "Label269"
        Label269.Size = New System.Drawing.Size(76, 17)
        Label269.TabIndex = 88
        Label269.Text = "ZCT Fault:"
        '
        'Label272
        '
        Label272.AutoSize = True
        Label272.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label272.Location = New System.Drawing.Point(11, 150)
        Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label272.Name = "Label272"
        Label272.Size = New System.Drawing.Size(95, 17)
        Label272.TabIndex = 92
        Label272.Text = "Remote Test:"
        '
        'lblZCT_Fault_X15
        '
        lblZCT_Fault_X15.AutoSize = True
        lblZCT_Fault_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblZCT_Fault_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblZCT_Fault_X15.Location = New System.Drawing.Point(106, 34)
        lblZCT_Fault_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblZCT_Fault_X15.Name = "lblZCT_Fault_X15"
        lblZCT_Fault_X15.Size = New System.Drawing.Size(30, 19)
        lblZCT_Fault_X15.TabIndex = 77
        lblZCT_Fault_X15.Text = _OFF
        '
        'lblLeakage1Trip_X15
        '
        lblLeakage1Trip_X15.AutoSize = True
        lblLeakage1Trip_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblLeakage1Trip_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLeakage1Trip_X15.Location = New System.Drawing.Point(106, 57)
        lblLeakage1Trip_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblLeakage1Trip_X15.Name = "lblLeakage1Trip_X15"
        lblLeakage1Trip_X15.Size = New System.Drawing.Size(30, 19)
        lblLeakage1Trip_X15.TabIndex = 78
        lblLeakage1Trip_X15.Text = _OFF
        '
        'lblLeakage2Trip_X15
        '
        lblLeakage2Trip_X15.AutoSize = True
        lblLeakage2Trip_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblLeakage2Trip_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLeakage2Trip_X15.Location = New System.Drawing.Point(106, 80)
        lblLeakage2Trip_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblLeakage2Trip_X15.Name = "lblLeakage2Trip_X15"
        lblLeakage2Trip_X15.Size = New System.Drawing.Size(30, 19)
        lblLeakage2Trip_X15.TabIndex = 79
        lblLeakage2Trip_X15.Text = _OFF
        '
        'lblPanelTestTrip_X15
        '
        lblPanelTestTrip_X15.AutoSize = True
        lblPanelTestTrip_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblPanelTestTrip_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPanelTestTrip_X15.Location = New System.Drawing.Point(106, 103)
        lblPanelTestTrip_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPanelTestTrip_X15.Name = "lblPanelTestTrip_X15"
        lblPanelTestTrip_X15.Size = New System.Drawing.Size(30, 19)
        lblPanelTestTrip_X15.TabIndex = 80
        lblPanelTestTrip_X15.Text = _OFF
        '
        'lblRemoteTestTrip_X15
        '
        lblRemoteTestTrip_X15.AutoSize = True
        lblRemoteTestTrip_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblRemoteTestTrip_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRemoteTestTrip_X15.Location = New System.Drawing.Point(106, 149)
        lblRemoteTestTrip_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblRemoteTestTrip_X15.Name = "lblRemoteTestTrip_X15"
        lblRemoteTestTrip_X15.Size = New System.Drawing.Size(30, 19)
        lblRemoteTestTrip_X15.TabIndex = 81
        lblRemoteTestTrip_X15.Text = _OFF
        '
        'lblAux1Trip_X15
        '
        lblAux1Trip_X15.AutoSize = True
        lblAux1Trip_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblAux1Trip_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAux1Trip_X15.Location = New System.Drawing.Point(106, 172)
        lblAux1Trip_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblAux1Trip_X15.Name = "lblAux1Trip_X15"
        lblAux1Trip_X15.Size = New System.Drawing.Size(30, 19)
        lblAux1Trip_X15.TabIndex = 82
        lblAux1Trip_X15.Text = _OFF
        '
        'lbl_ActiveGrp_X15
        '
        lbl_ActiveGrp_X15.AutoSize = True
        lbl_ActiveGrp_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbl_ActiveGrp_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_ActiveGrp_X15.Location = New System.Drawing.Point(144, 144)
        lbl_ActiveGrp_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_ActiveGrp_X15.Name = "lbl_ActiveGrp_X15"
        lbl_ActiveGrp_X15.Size = New System.Drawing.Size(18, 19)
        lbl_ActiveGrp_X15.TabIndex = 69
        lbl_ActiveGrp_X15.Text = "1"
        '
        'Label282
        '
        Label282.AutoSize = True
        Label282.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label282.Location = New System.Drawing.Point(13, 144)
        Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label282.Name = "Label282"
        Label282.Size = New System.Drawing.Size(99, 17)
        Label282.TabIndex = 68
        Label282.Text = "Active Group: "
        '
        'GroupBox127
        '
        GroupBox127.Controls.Add(BtnUpdateStatus_X15)
        GroupBox127.Controls.Add(ctrAutoUpdate_X15)
        GroupBox127.Controls.Add(ctrAutoUpdateInterval_X15)
        GroupBox127.Controls.Add(Label283)
        GroupBox127.Controls.Add(Label285)
        GroupBox127.Font = New System.Drawing.Font("Arial", 9.75!)
        GroupBox127.Location = New System.Drawing.Point(15, 260)
        GroupBox127.Margin = New System.Windows.Forms.Padding(4)
        GroupBox127.Name = "GroupBox127"
        GroupBox127.Padding = New System.Windows.Forms.Padding(4)
        GroupBox127.Size = New System.Drawing.Size(169, 159)
        GroupBox127.TabIndex = 67
        GroupBox127.TabStop = False
        GroupBox127.Text = "Update From Relay"
        '
        'BtnUpdateStatus_X15
        '
        BtnUpdateStatus_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnUpdateStatus_X15.Location = New System.Drawing.Point(19, 28)
        BtnUpdateStatus_X15.Margin = New System.Windows.Forms.Padding(4)
        BtnUpdateStatus_X15.Name = "BtnUpdateStatus_X15"
        BtnUpdateStatus_X15.Size = New System.Drawing.Size(138, 44)
        BtnUpdateStatus_X15.TabIndex = 41
        BtnUpdateStatus_X15.Text = "Update Now"
        BtnUpdateStatus_X15.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_X15
        '
        ctrAutoUpdate_X15.AutoSize = True
        ctrAutoUpdate_X15.Location = New System.Drawing.Point(24, 89)
        ctrAutoUpdate_X15.Margin = New System.Windows.Forms.Padding(4)
        ctrAutoUpdate_X15.Name = "ctrAutoUpdate_X15"
        ctrAutoUpdate_X15.Size = New System.Drawing.Size(120, 23)
        ctrAutoUpdate_X15.TabIndex = 33
        ctrAutoUpdate_X15.Text = "Auto Update"
        ctrAutoUpdate_X15.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_X15
        '
        ctrAutoUpdateInterval_X15.DecimalPlaces = 1
        ctrAutoUpdateInterval_X15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        ctrAutoUpdateInterval_X15.Location = New System.Drawing.Point(84, 117)
        ctrAutoUpdateInterval_X15.Margin = New System.Windows.Forms.Padding(4)
        ctrAutoUpdateInterval_X15.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        ctrAutoUpdateInterval_X15.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        ctrAutoUpdateInterval_X15.Name = "ctrAutoUpdateInterval_X15"
        ctrAutoUpdateInterval_X15.Size = New System.Drawing.Size(64, 26)
        ctrAutoUpdateInterval_X15.TabIndex = 35
        ctrAutoUpdateInterval_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrAutoUpdateInterval_X15.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label283
        '
        Label283.AutoSize = True
        Label283.Location = New System.Drawing.Point(151, 119)
        Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label283.Name = "Label283"
        Label283.Size = New System.Drawing.Size(17, 19)
        Label283.TabIndex = 34
        Label283.Text = "s"
        '
        'Label285
        '
        Label285.AutoSize = True
        Label285.Location = New System.Drawing.Point(20, 119)
        Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label285.Name = "Label285"
        Label285.Size = New System.Drawing.Size(61, 19)
        Label285.TabIndex = 36
        Label285.Text = "Interval"
        '
        'GroupBox128
        '
        GroupBox128.Controls.Add(Label286)
        GroupBox128.Controls.Add(lbl_Input1_X15)
        GroupBox128.Font = New System.Drawing.Font("Arial", 9.75!)
        GroupBox128.Location = New System.Drawing.Point(361, 163)
        GroupBox128.Margin = New System.Windows.Forms.Padding(4)
        GroupBox128.Name = "GroupBox128"
        GroupBox128.Padding = New System.Windows.Forms.Padding(4)
        GroupBox128.Size = New System.Drawing.Size(98, 70)
        GroupBox128.TabIndex = 64
        GroupBox128.TabStop = False
        GroupBox128.Text = "Input"
        '
        'Label286
        '
        Label286.AutoSize = True
        Label286.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label286.Location = New System.Drawing.Point(5, 30)
        Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label286.Name = "Label286"
        Label286.Size = New System.Drawing.Size(55, 17)
        Label286.TabIndex = 18
        Label286.Text = "Input 1:"
        '
        'lbl_Input1_X15
        '
        lbl_Input1_X15.AutoSize = True
        lbl_Input1_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub

End Class
