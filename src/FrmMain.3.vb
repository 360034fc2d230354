Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.lbl_sec1Grp1_X30.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp1_X30.Name = "lbl_sec1Grp1_X30"
        Me.lbl_sec1Grp1_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec1Grp1_X30.TabIndex = 19
        Me.lbl_sec1Grp1_X30.Text = "s"
        '
        'ctrEFLowDly_G1_X30
        '
        Me.ctrEFLowDly_G1_X30.DecimalPlaces = 2
        Me.ctrEFLowDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G1_X30.Location = New System.Drawing.Point(113, 163)
        Me.ctrEFLowDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G1_X30.Name = "ctrEFLowDly_G1_X30"
        Me.ctrEFLowDly_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowDly_G1_X30.TabIndex = 5
        Me.ctrEFLowDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp1_X30
        '
        Me.lbl_tlo1Grp1_X30.AutoSize = True
        Me.lbl_tlo1Grp1_X30.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp1_X30.Name = "lbl_tlo1Grp1_X30"
        Me.lbl_tlo1Grp1_X30.Size = New System.Drawing.Size(32, 17)
        Me.lbl_tlo1Grp1_X30.TabIndex = 13
        Me.lbl_tlo1Grp1_X30.Text = "tIo>"
        '
        'lbl_ktlo1Grp1_X30
        '
        Me.lbl_ktlo1Grp1_X30.AutoSize = True
        Me.lbl_ktlo1Grp1_X30.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo1Grp1_X30.Name = "lbl_ktlo1Grp1_X30"
        Me.lbl_ktlo1Grp1_X30.Size = New System.Drawing.Size(39, 17)
        Me.lbl_ktlo1Grp1_X30.TabIndex = 12
        Me.lbl_ktlo1Grp1_X30.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp1_X30
        '
        Me.lbl_IDMTCurve1Grp1_X30.AutoSize = True
        Me.lbl_IDMTCurve1Grp1_X30.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp1_X30.Name = "lbl_IDMTCurve1Grp1_X30"
        Me.lbl_IDMTCurve1Grp1_X30.Size = New System.Drawing.Size(109, 17)
        Me.lbl_IDMTCurve1Grp1_X30.TabIndex = 11
        Me.lbl_IDMTCurve1Grp1_X30.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G1_X30
        '
        Me.ctrEFLowNo_G1_X30.AutoSize = True
        Me.ctrEFLowNo_G1_X30.Location = New System.Drawing.Point(113, 16)
        Me.ctrEFLowNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G1_X30.Name = "ctrEFLowNo_G1_X30"
        Me.ctrEFLowNo_G1_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrEFLowNo_G1_X30.TabIndex = 0
        Me.ctrEFLowNo_G1_X30.Text = "No"
        Me.ctrEFLowNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G1_X30
        '
        Me.ctrEFLowYes_G1_X30.AutoSize = True
        Me.ctrEFLowYes_G1_X30.Checked = True
        Me.ctrEFLowYes_G1_X30.Location = New System.Drawing.Point(178, 16)
        Me.ctrEFLowYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G1_X30.Name = "ctrEFLowYes_G1_X30"
        Me.ctrEFLowYes_G1_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrEFLowYes_G1_X30.TabIndex = 0
        Me.ctrEFLowYes_G1_X30.TabStop = True
        Me.ctrEFLowYes_G1_X30.Text = "Yes"
        Me.ctrEFLowYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp1_X30
        '
        Me.lbl_xln1Grp1_X30.AutoSize = True
        Me.lbl_xln1Grp1_X30.Location = New System.Drawing.Point(194, 44)
        Me.lbl_xln1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp1_X30.Name = "lbl_xln1Grp1_X30"
        Me.lbl_xln1Grp1_X30.Size = New System.Drawing.Size(38, 17)
        Me.lbl_xln1Grp1_X30.TabIndex = 10
        Me.lbl_xln1Grp1_X30.Text = "x Ion"
        '
        'ctrEFLowThreshold_G1_X30
        '
        Me.ctrEFLowThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_X30.Location = New System.Drawing.Point(113, 42)
        Me.ctrEFLowThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G1_X30.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G1_X30.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_X30.Name = "ctrEFLowThreshold_G1_X30"
        Me.ctrEFLowThreshold_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowThreshold_G1_X30.TabIndex = 1
        Me.ctrEFLowThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp1_X30
        '
        Me.lblDelayType1Grp1_X30.AutoSize = True
        Me.lblDelayType1Grp1_X30.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp1_X30.Name = "lblDelayType1Grp1_X30"
        Me.lblDelayType1Grp1_X30.Size = New System.Drawing.Size(104, 17)
        Me.lblDelayType1Grp1_X30.TabIndex = 5
        Me.lblDelayType1Grp1_X30.Text = "Io> Delay Type"
        '
        'lblThreshold1Grp1_X30
        '
        Me.lblThreshold1Grp1_X30.AutoSize = True
        Me.lblThreshold1Grp1_X30.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp1_X30.Name = "lblThreshold1Grp1_X30"
        Me.lblThreshold1Grp1_X30.Size = New System.Drawing.Size(97, 17)
        Me.lblThreshold1Grp1_X30.TabIndex = 1
        Me.lblThreshold1Grp1_X30.Text = "Io> Threshold"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(16, 18)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(36, 17)
        Me.Label276.TabIndex = 0
        Me.Label276.Text = "Io>?"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.ctrEFHighNo_G1_X30)
        Me.GroupBox62.Controls.Add(Me.ctrEFHighYes_G1_X30)
        Me.GroupBox62.Controls.Add(Me.lbl_xln2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.lbl_sec2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.ctrEFHighThreshold_G1_X30)
        Me.GroupBox62.Controls.Add(Me.ctrEFHighDly_G1_X30)
        Me.GroupBox62.Controls.Add(Me.lbl_tlo2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.lblThreshold2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.Label281)
        Me.GroupBox62.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Size = New System.Drawing.Size(251, 114)
        Me.GroupBox62.TabIndex = 4
        Me.GroupBox62.TabStop = False
        '
        'ctrEFHighNo_G1_X30
        '
        Me.ctrEFHighNo_G1_X30.AutoSize = True
        Me.ctrEFHighNo_G1_X30.Location = New System.Drawing.Point(113, 15)
        Me.ctrEFHighNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G1_X30.Name = "ctrEFHighNo_G1_X30"
        Me.ctrEFHighNo_G1_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrEFHighNo_G1_X30.TabIndex = 0
        Me.ctrEFHighNo_G1_X30.Text = "No"
        Me.ctrEFHighNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G1_X30
        '
        Me.ctrEFHighYes_G1_X30.AutoSize = True
        Me.ctrEFHighYes_G1_X30.Checked = True
        Me.ctrEFHighYes_G1_X30.Location = New System.Drawing.Point(179, 15)
        Me.ctrEFHighYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G1_X30.Name = "ctrEFHighYes_G1_X30"
        Me.ctrEFHighYes_G1_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrEFHighYes_G1_X30.TabIndex = 0
        Me.ctrEFHighYes_G1_X30.TabStop = True
        Me.ctrEFHighYes_G1_X30.Text = "Yes"
        Me.ctrEFHighYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln2Grp1_X30
        '
        Me.lbl_xln2Grp1_X30.AutoSize = True
        Me.lbl_xln2Grp1_X30.Location = New System.Drawing.Point(194, 45)
        Me.lbl_xln2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp1_X30.Name = "lbl_xln2Grp1_X30"
        Me.lbl_xln2Grp1_X30.Size = New System.Drawing.Size(38, 17)
        Me.lbl_xln2Grp1_X30.TabIndex = 12
        Me.lbl_xln2Grp1_X30.Text = "x Ion"
        '
        'lbl_sec2Grp1_X30
        '
        Me.lbl_sec2Grp1_X30.AutoSize = True
        Me.lbl_sec2Grp1_X30.Location = New System.Drawing.Point(195, 75)
        Me.lbl_sec2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp1_X30.Name = "lbl_sec2Grp1_X30"
        Me.lbl_sec2Grp1_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec2Grp1_X30.TabIndex = 10
        Me.lbl_sec2Grp1_X30.Text = "s"
        '
        'ctrEFHighThreshold_G1_X30
        '
        Me.ctrEFHighThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G1_X30.Location = New System.Drawing.Point(113, 43)
        Me.ctrEFHighThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G1_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G1_X30.Name = "ctrEFHighThreshold_G1_X30"
        Me.ctrEFHighThreshold_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFHighThreshold_G1_X30.TabIndex = 1
        Me.ctrEFHighThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G1_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G1_X30
        '
        Me.ctrEFHighDly_G1_X30.DecimalPlaces = 2
        Me.ctrEFHighDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G1_X30.Location = New System.Drawing.Point(113, 73)
        Me.ctrEFHighDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G1_X30.Name = "ctrEFHighDly_G1_X30"
        Me.ctrEFHighDly_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFHighDly_G1_X30.TabIndex = 2
        Me.ctrEFHighDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo2Grp1_X30
        '
        Me.lbl_tlo2Grp1_X30.AutoSize = True
        Me.lbl_tlo2Grp1_X30.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo2Grp1_X30.Name = "lbl_tlo2Grp1_X30"
        Me.lbl_tlo2Grp1_X30.Size = New System.Drawing.Size(41, 17)
        Me.lbl_tlo2Grp1_X30.TabIndex = 16
        Me.lbl_tlo2Grp1_X30.Text = "tIo>>"
        '
        'lblThreshold2Grp1_X30
        '
        Me.lblThreshold2Grp1_X30.AutoSize = True
        Me.lblThreshold2Grp1_X30.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp1_X30.Name = "lblThreshold2Grp1_X30"
        Me.lblThreshold2Grp1_X30.Size = New System.Drawing.Size(106, 17)
        Me.lblThreshold2Grp1_X30.TabIndex = 15
        Me.lblThreshold2Grp1_X30.Text = "Io>> Threshold"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(16, 17)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(45, 17)
        Me.Label281.TabIndex = 14
        Me.Label281.Text = "Io>>?"
        '
        'btnWriteProGrp1Set_X30
        '
        Me.btnWriteProGrp1Set_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp1Set_X30.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp1Set_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp1Set_X30.Name = "btnWriteProGrp1Set_X30"
        Me.btnWriteProGrp1Set_X30.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp1Set_X30.TabIndex = 28
        Me.btnWriteProGrp1Set_X30.Text = "Write Protection Group 1 Settings"
        Me.btnWriteProGrp1Set_X30.UseVisualStyleBackColor = True
        '
        'UiTabPage16
        '
        Me.UiTabPage16.Controls.Add(Me.Panel17)
        Me.UiTabPage16.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage16.Name = "UiTabPage16"
        Me.UiTabPage16.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage16.TabStop = True
        Me.UiTabPage16.Text = "Protection Group 2"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.GroupBox111)
        Me.Panel17.Controls.Add(Me.GroupBox107)
        Me.Panel17.Controls.Add(Me.GroupBox52)
        Me.Panel17.Controls.Add(Me.btnWriteProGrp2Set_X30)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(823, 574)
        Me.Panel17.TabIndex = 0
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.GroupBox112)
        Me.GroupBox111.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox111.Location = New System.Drawing.Point(541, 16)
        Me.GroupBox111.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox111.Size = New System.Drawing.Size(271, 265)
        Me.GroupBox111.TabIndex = 32
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "Thermal Overload"
        '
        'GroupBox112
        '
        Me.GroupBox112.Controls.Add(Me.ctrThml_T_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblTheta2Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_Theta1Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_ThetaGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblMinGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblPercentageGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThml_k_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblTheta3Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThml_Trip_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblPercentage1Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThml_Alrm_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblAlarmGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblTrpGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_kGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThmlNo_G2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThmlYes_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_xln5Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThmlThreshold_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_TGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblThreshold5Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.Label270)
        Me.GroupBox112.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox112.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox112.Name = "GroupBox112"
        Me.GroupBox112.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox112.Size = New System.Drawing.Size(255, 236)
        Me.GroupBox112.TabIndex = 5
        Me.GroupBox112.TabStop = False
        '
        'ctrThml_T_G2_X30
        '
        Me.ctrThml_T_G2_X30.Location = New System.Drawing.Point(121, 71)
        Me.ctrThml_T_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_T_G2_X30.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_T_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_T_G2_X30.Name = "ctrThml_T_G2_X30"
        Me.ctrThml_T_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_T_G2_X30.TabIndex = 2
        Me.ctrThml_T_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_T_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta2Grp2_X30
        '
        Me.lblTheta2Grp2_X30.AutoSize = True
        Me.lblTheta2Grp2_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta2Grp2_X30.Location = New System.Drawing.Point(21, 134)
        Me.lblTheta2Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta2Grp2_X30.Name = "lblTheta2Grp2_X30"
        Me.lblTheta2Grp2_X30.Size = New System.Drawing.Size(15, 17)
        Me.lblTheta2Grp2_X30.TabIndex = 25
        Me.lblTheta2Grp2_X30.Text = "q"
        '
        'lbl_Theta1Grp2_X30
        '
        Me.lbl_Theta1Grp2_X30.AutoSize = True
        Me.lbl_Theta1Grp2_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_Theta1Grp2_X30.Location = New System.Drawing.Point(32, 73)
        Me.lbl_Theta1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Theta1Grp2_X30.Name = "lbl_Theta1Grp2_X30"
        Me.lbl_Theta1Grp2_X30.Size = New System.Drawing.Size(15, 17)
        Me.lbl_Theta1Grp2_X30.TabIndex = 25
        Me.lbl_Theta1Grp2_X30.Text = "q"
        '
        'lbl_ThetaGrp2_X30
        '
        Me.lbl_ThetaGrp2_X30.AutoSize = True
        Me.lbl_ThetaGrp2_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_ThetaGrp2_X30.Location = New System.Drawing.Point(28, 45)
        Me.lbl_ThetaGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ThetaGrp2_X30.Name = "lbl_ThetaGrp2_X30"
        Me.lbl_ThetaGrp2_X30.Size = New System.Drawing.Size(15, 17)
        Me.lbl_ThetaGrp2_X30.TabIndex = 24
        Me.lbl_ThetaGrp2_X30.Text = "q"
        '
        'lblMinGrp2_X30
        '
        Me.lblMinGrp2_X30.AutoSize = True
        Me.lblMinGrp2_X30.Location = New System.Drawing.Point(204, 73)
        Me.lblMinGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMinGrp2_X30.Name = "lblMinGrp2_X30"
        Me.lblMinGrp2_X30.Size = New System.Drawing.Size(32, 17)
        Me.lblMinGrp2_X30.TabIndex = 21
        Me.lblMinGrp2_X30.Text = "min"
        '
        'lblPercentageGrp2_X30
        '
        Me.lblPercentageGrp2_X30.AutoSize = True
        Me.lblPercentageGrp2_X30.Location = New System.Drawing.Point(204, 134)
        Me.lblPercentageGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentageGrp2_X30.Name = "lblPercentageGrp2_X30"
        Me.lblPercentageGrp2_X30.Size = New System.Drawing.Size(21, 17)
        Me.lblPercentageGrp2_X30.TabIndex = 20
        Me.lblPercentageGrp2_X30.Text = "%"
        '
        'ctrThml_k_G2_X30
        '
        Me.ctrThml_k_G2_X30.DecimalPlaces = 2
        Me.ctrThml_k_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThml_k_G2_X30.Location = New System.Drawing.Point(121, 101)
        Me.ctrThml_k_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_k_G2_X30.Maximum = New Decimal(New Integer() {15, 0, 0, 65536})
        Me.ctrThml_k_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_k_G2_X30.Name = "ctrThml_k_G2_X30"
        Me.ctrThml_k_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_k_G2_X30.TabIndex = 3
        Me.ctrThml_k_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_k_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta3Grp2_X30
        '
        Me.lblTheta3Grp2_X30.AutoSize = True
        Me.lblTheta3Grp2_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta3Grp2_X30.Location = New System.Drawing.Point(21, 164)
        Me.lblTheta3Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta3Grp2_X30.Name = "lblTheta3Grp2_X30"
        Me.lblTheta3Grp2_X30.Size = New System.Drawing.Size(15, 17)
        Me.lblTheta3Grp2_X30.TabIndex = 23
        Me.lblTheta3Grp2_X30.Text = "q"
        '
        'ctrThml_Trip_G2_X30
        '
        Me.ctrThml_Trip_G2_X30.Location = New System.Drawing.Point(121, 131)
        Me.ctrThml_Trip_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Trip_G2_X30.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Trip_G2_X30.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Trip_G2_X30.Name = "ctrThml_Trip_G2_X30"
        Me.ctrThml_Trip_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_Trip_G2_X30.TabIndex = 4
        Me.ctrThml_Trip_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Trip_G2_X30.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblPercentage1Grp2_X30
        '
        Me.lblPercentage1Grp2_X30.AutoSize = True
        Me.lblPercentage1Grp2_X30.Location = New System.Drawing.Point(204, 166)
        Me.lblPercentage1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage1Grp2_X30.Name = "lblPercentage1Grp2_X30"
        Me.lblPercentage1Grp2_X30.Size = New System.Drawing.Size(21, 17)
        Me.lblPercentage1Grp2_X30.TabIndex = 19
        Me.lblPercentage1Grp2_X30.Text = "%"
        '
        'ctrThml_Alrm_G2_X30
        '
        Me.ctrThml_Alrm_G2_X30.Location = New System.Drawing.Point(121, 162)
        Me.ctrThml_Alrm_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Alrm_G2_X30.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Alrm_G2_X30.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Alrm_G2_X30.Name = "ctrThml_Alrm_G2_X30"
        Me.ctrThml_Alrm_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_Alrm_G2_X30.TabIndex = 5
        Me.ctrThml_Alrm_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Alrm_G2_X30.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblAlarmGrp2_X30
        '
        Me.lblAlarmGrp2_X30.AutoSize = True
        Me.lblAlarmGrp2_X30.Location = New System.Drawing.Point(35, 164)
        Me.lblAlarmGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarmGrp2_X30.Name = "lblAlarmGrp2_X30"
        Me.lblAlarmGrp2_X30.Size = New System.Drawing.Size(46, 17)
        Me.lblAlarmGrp2_X30.TabIndex = 13
        Me.lblAlarmGrp2_X30.Text = "Alarm"
        '
        'lblTrpGrp2_X30
        '
        Me.lblTrpGrp2_X30.AutoSize = True
        Me.lblTrpGrp2_X30.Location = New System.Drawing.Point(33, 134)
        Me.lblTrpGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrpGrp2_X30.Name = "lblTrpGrp2_X30"
        Me.lblTrpGrp2_X30.Size = New System.Drawing.Size(32, 17)
        Me.lblTrpGrp2_X30.TabIndex = 12
        Me.lblTrpGrp2_X30.Text = "Trip"
        '
        'lbl_kGrp2_X30
        '
        Me.lbl_kGrp2_X30.AutoSize = True
        Me.lbl_kGrp2_X30.Location = New System.Drawing.Point(21, 103)
        Me.lbl_kGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_kGrp2_X30.Name = "lbl_kGrp2_X30"
        Me.lbl_kGrp2_X30.Size = New System.Drawing.Size(15, 17)
        Me.lbl_kGrp2_X30.TabIndex = 11
        Me.lbl_kGrp2_X30.Text = "k"
        '
        'ctrThmlNo_G2_X30
        '
        Me.ctrThmlNo_G2_X30.AutoSize = True
        Me.ctrThmlNo_G2_X30.Location = New System.Drawing.Point(149, 16)
        Me.ctrThmlNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlNo_G2_X30.Name = "ctrThmlNo_G2_X30"
        Me.ctrThmlNo_G2_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrThmlNo_G2_X30.TabIndex = 0
        Me.ctrThmlNo_G2_X30.Text = "No"
        Me.ctrThmlNo_G2_X30.UseVisualStyleBackColor = True
        '
        'ctrThmlYes_G2_X30
        '
        Me.ctrThmlYes_G2_X30.AutoSize = True
        Me.ctrThmlYes_G2_X30.Checked = True
        Me.ctrThmlYes_G2_X30.Location = New System.Drawing.Point(209, 16)
        Me.ctrThmlYes_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlYes_G2_X30.Name = "ctrThmlYes_G2_X30"
        Me.ctrThmlYes_G2_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrThmlYes_G2_X30.TabIndex = 0
        Me.ctrThmlYes_G2_X30.TabStop = True
        Me.ctrThmlYes_G2_X30.Text = "Yes"
        Me.ctrThmlYes_G2_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln5Grp2_X30
        '
        Me.lbl_xln5Grp2_X30.AutoSize = True
        Me.lbl_xln5Grp2_X30.Location = New System.Drawing.Point(205, 43)
        Me.lbl_xln5Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln5Grp2_X30.Name = "lbl_xln5Grp2_X30"
        Me.lbl_xln5Grp2_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln5Grp2_X30.TabIndex = 10
        Me.lbl_xln5Grp2_X30.Text = "x In"
        '
        'ctrThmlThreshold_G2_X30
        '
        Me.ctrThmlThreshold_G2_X30.DecimalPlaces = 2
        Me.ctrThmlThreshold_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThmlThreshold_G2_X30.Location = New System.Drawing.Point(121, 41)
        Me.ctrThmlThreshold_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlThreshold_G2_X30.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ctrThmlThreshold_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrThmlThreshold_G2_X30.Name = "ctrThmlThreshold_G2_X30"
        Me.ctrThmlThreshold_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThmlThreshold_G2_X30.TabIndex = 1
        Me.ctrThmlThreshold_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThmlThreshold_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_TGrp2_X30
        '
        Me.lbl_TGrp2_X30.AutoSize = True
        Me.lbl_TGrp2_X30.Location = New System.Drawing.Point(21, 73)
        Me.lbl_TGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TGrp2_X30.Name = "lbl_TGrp2_X30"
        Me.lbl_TGrp2_X30.Size = New System.Drawing.Size(17, 17)
        Me.lbl_TGrp2_X30.TabIndex = 5
        Me.lbl_TGrp2_X30.Text = "T"
        '
        'lblThreshold5Grp2_X30
        '
        Me.lblThreshold5Grp2_X30.AutoSize = True
        Me.lblThreshold5Grp2_X30.Location = New System.Drawing.Point(21, 43)
        Me.lblThreshold5Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold5Grp2_X30.Name = "lblThreshold5Grp2_X30"
        Me.lblThreshold5Grp2_X30.Size = New System.Drawing.Size(105, 17)
        Me.lblThreshold5Grp2_X30.TabIndex = 1
        Me.lblThreshold5Grp2_X30.Text = "I    > Threshold"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(21, 18)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(133, 17)
        Me.Label270.TabIndex = 0
        Me.Label270.Text = "Thermal Overload?"
        '
        'GroupBox107
        '
        Me.GroupBox107.Controls.Add(Me.GroupBox108)
        Me.GroupBox107.Controls.Add(Me.GroupBox109)
        Me.GroupBox107.Controls.Add(Me.GroupBox110)
        Me.GroupBox107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox107.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox107.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox107.Name = "GroupBox107"
        Me.GroupBox107.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox107.Size = New System.Drawing.Size(258, 515)
        Me.GroupBox107.TabIndex = 31
        Me.GroupBox107.TabStop = False
        Me.GroupBox107.Text = "Phase Overcurrent"
        '
        'GroupBox108
        '
        Me.GroupBox108.Controls.Add(Me.lbl_xln4Grp2_X30)
        Me.GroupBox108.Controls.Add(Me.ctrIxHighThreshold_G2_X30)
        Me.GroupBox108.Controls.Add(Me.ctrIxHighSample_G2_X30)
        Me.GroupBox108.Controls.Add(Me.ctrIxHighNo_G2_X30)
        Me.GroupBox108.Controls.Add(Me.ctrIxHighYes_G2_X30)
        Me.GroupBox108.Controls.Add(Me.lbl_sec4Grp2_X30)
        Me.GroupBox108.Controls.Add(Me.ctrIxHighDly_G2_X30)
        Me.GroupBox108.Controls.Add(Me.lbl_tl4Grp2_X30)
        Me.GroupBox108.Controls.Add(Me.lblThreshold4Grp2_X30)
        Me.GroupBox108.Controls.Add(Me.lblSampleGrp2_X30)
        Me.GroupBox108.Controls.Add(Me.Label217)
        Me.GroupBox108.Location = New System.Drawing.Point(8, 336)
        Me.GroupBox108.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox108.Name = "GroupBox108"
        Me.GroupBox108.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox108.Size = New System.Drawing.Size(242, 153)
        Me.GroupBox108.TabIndex = 2
        Me.GroupBox108.TabStop = False
        '
        'lbl_xln4Grp2_X30
        '
        Me.lbl_xln4Grp2_X30.AutoSize = True
        Me.lbl_xln4Grp2_X30.Location = New System.Drawing.Point(185, 79)
        Me.lbl_xln4Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln4Grp2_X30.Name = "lbl_xln4Grp2_X30"
        Me.lbl_xln4Grp2_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln4Grp2_X30.TabIndex = 23
        Me.lbl_xln4Grp2_X30.Text = "x In"
        '
        'ctrIxHighThreshold_G2_X30
        '
        Me.ctrIxHighThreshold_G2_X30.DecimalPlaces = 2
        Me.ctrIxHighThreshold_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighThreshold_G2_X30.Location = New System.Drawing.Point(104, 76)
        Me.ctrIxHighThreshold_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighThreshold_G2_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIxHighThreshold_G2_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIxHighThreshold_G2_X30.Name = "ctrIxHighThreshold_G2_X30"
        Me.ctrIxHighThreshold_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIxHighThreshold_G2_X30.TabIndex = 6
        Me.ctrIxHighThreshold_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIxHighThreshold_G2_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIxHighSample_G2_X30
        '
        Me.ctrIxHighSample_G2_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIxHighSample_G2_X30.FormattingEnabled = True
        Me.ctrIxHighSample_G2_X30.Location = New System.Drawing.Point(104, 45)
        Me.ctrIxHighSample_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighSample_G2_X30.Name = "ctrIxHighSample_G2_X30"
        Me.ctrIxHighSample_G2_X30.Size = New System.Drawing.Size(79, 25)
        Me.ctrIxHighSample_G2_X30.TabIndex = 5
        '
        'ctrIxHighNo_G2_X30
        '
        Me.ctrIxHighNo_G2_X30.AutoSize = True
        Me.ctrIxHighNo_G2_X30.Location = New System.Drawing.Point(104, 17)
        Me.ctrIxHighNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighNo_G2_X30.Name = "ctrIxHighNo_G2_X30"
        Me.ctrIxHighNo_G2_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrIxHighNo_G2_X30.TabIndex = 3
        Me.ctrIxHighNo_G2_X30.Text = "No"
        Me.ctrIxHighNo_G2_X30.UseVisualStyleBackColor = True
        '
        'ctrIxHighYes_G2_X30
        '
        Me.ctrIxHighYes_G2_X30.AutoSize = True
        Me.ctrIxHighYes_G2_X30.Checked = True
        Me.ctrIxHighYes_G2_X30.Location = New System.Drawing.Point(164, 17)
        Me.ctrIxHighYes_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighYes_G2_X30.Name = "ctrIxHighYes_G2_X30"
        Me.ctrIxHighYes_G2_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrIxHighYes_G2_X30.TabIndex = 4
        Me.ctrIxHighYes_G2_X30.TabStop = True
        Me.ctrIxHighYes_G2_X30.Text = "Yes"
        Me.ctrIxHighYes_G2_X30.UseVisualStyleBackColor = True
        '
        'lbl_sec4Grp2_X30
        '
        Me.lbl_sec4Grp2_X30.AutoSize = True
        Me.lbl_sec4Grp2_X30.Location = New System.Drawing.Point(185, 109)
        Me.lbl_sec4Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec4Grp2_X30.Name = "lbl_sec4Grp2_X30"
        Me.lbl_sec4Grp2_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec4Grp2_X30.TabIndex = 10
        Me.lbl_sec4Grp2_X30.Text = "s"
        '
        'ctrIxHighDly_G2_X30
        '
        Me.ctrIxHighDly_G2_X30.DecimalPlaces = 2
        Me.ctrIxHighDly_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighDly_G2_X30.Location = New System.Drawing.Point(104, 107)
        Me.ctrIxHighDly_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighDly_G2_X30.Name = "ctrIxHighDly_G2_X30"
        Me.ctrIxHighDly_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIxHighDly_G2_X30.TabIndex = 7
        Me.ctrIxHighDly_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl4Grp2_X30
        '
        Me.lbl_tl4Grp2_X30.AutoSize = True
        Me.lbl_tl4Grp2_X30.Location = New System.Drawing.Point(16, 108)
        Me.lbl_tl4Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl4Grp2_X30.Name = "lbl_tl4Grp2_X30"
        Me.lbl_tl4Grp2_X30.Size = New System.Drawing.Size(42, 17)
        Me.lbl_tl4Grp2_X30.TabIndex = 16
        Me.lbl_tl4Grp2_X30.Text = "tI>>>"
        '
        'lblThreshold4Grp2_X30
        '
        Me.lblThreshold4Grp2_X30.AutoSize = True
        Me.lblThreshold4Grp2_X30.Location = New System.Drawing.Point(15, 78)
        Me.lblThreshold4Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold4Grp2_X30.Name = "lblThreshold4Grp2_X30"
        Me.lblThreshold4Grp2_X30.Size = New System.Drawing.Size(107, 17)
        Me.lblThreshold4Grp2_X30.TabIndex = 18
        Me.lblThreshold4Grp2_X30.Text = "I>>> Threshold"
        '
        'lblSampleGrp2_X30
        '
        Me.lblSampleGrp2_X30.AutoSize = True
        Me.lblSampleGrp2_X30.Location = New System.Drawing.Point(16, 48)
        Me.lblSampleGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSampleGrp2_X30.Name = "lblSampleGrp2_X30"
        Me.lblSampleGrp2_X30.Size = New System.Drawing.Size(92, 17)
        Me.lblSampleGrp2_X30.TabIndex = 16
        Me.lblSampleGrp2_X30.Text = "I>>> Sample"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(15, 19)
        Me.Label217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(46, 17)
        Me.Label217.TabIndex = 17
        Me.Label217.Text = "I>>>?"
        '
        'GroupBox109
        '
        Me.GroupBox109.Controls.Add(Me.ctrILowTms_G2_X30)
        Me.GroupBox109.Controls.Add(Me.ctrILowIDMTCurve_G2_X30)
        Me.GroupBox109.Controls.Add(Me.ctrILowDlyType_G2_X30)
        Me.GroupBox109.Controls.Add(Me.lbl_secGrp2_X30)
        Me.GroupBox109.Controls.Add(Me.ctrILowDly_G2_X30)
        Me.GroupBox109.Controls.Add(Me.lbl_tlGrp2_X30)
        Me.GroupBox109.Controls.Add(Me.lbl_ktlGrp2_X30)
        Me.GroupBox109.Controls.Add(Me.lblIDMTCurveGrp2_X30)
        Me.GroupBox109.Controls.Add(Me.ctrILowNo_G2_X30)
        Me.GroupBox109.Controls.Add(Me.ctrILowYes_G2_X30)
        Me.GroupBox109.Controls.Add(Me.lbl_xlnGrp2_X30)
        Me.GroupBox109.Controls.Add(Me.ctrILowThreshold_G2_X30)
        Me.GroupBox109.Controls.Add(Me.lblDelayTypeGrp2_X30)
        Me.GroupBox109.Controls.Add(Me.lblThreshold1_Grp2_X30)
        Me.GroupBox109.Controls.Add(Me.Label233)
        Me.GroupBox109.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox109.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox109.Name = "GroupBox109"
        Me.GroupBox109.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox109.Size = New System.Drawing.Size(242, 204)
        Me.GroupBox109.TabIndex = 0
        Me.GroupBox109.TabStop = False
        '
        'ctrILowTms_G2_X30
        '
        Me.ctrILowTms_G2_X30.DecimalPlaces = 2
        Me.ctrILowTms_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G2_X30.Location = New System.Drawing.Point(103, 133)
        Me.ctrILowTms_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowTms_G2_X30.Maximum = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctrILowTms_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G2_X30.Name = "ctrILowTms_G2_X30"
        Me.ctrILowTms_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrILowTms_G2_X30.TabIndex = 6
        Me.ctrILowTms_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowTms_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrILowIDMTCurve_G2_X30
        '
        Me.ctrILowIDMTCurve_G2_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowIDMTCurve_G2_X30.FormattingEnabled = True
        Me.ctrILowIDMTCurve_G2_X30.Location = New System.Drawing.Point(103, 102)
        Me.ctrILowIDMTCurve_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowIDMTCurve_G2_X30.Name = "ctrILowIDMTCurve_G2_X30"
        Me.ctrILowIDMTCurve_G2_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrILowIDMTCurve_G2_X30.TabIndex = 5
        '
        'ctrILowDlyType_G2_X30
        '
        Me.ctrILowDlyType_G2_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowDlyType_G2_X30.FormattingEnabled = True
        Me.ctrILowDlyType_G2_X30.Location = New System.Drawing.Point(103, 72)
        Me.ctrILowDlyType_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDlyType_G2_X30.Name = "ctrILowDlyType_G2_X30"
        Me.ctrILowDlyType_G2_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrILowDlyType_G2_X30.TabIndex = 4
        '
        'lbl_secGrp2_X30
        '
        Me.lbl_secGrp2_X30.AutoSize = True
        Me.lbl_secGrp2_X30.Location = New System.Drawing.Point(186, 165)
        Me.lbl_secGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_secGrp2_X30.Name = "lbl_secGrp2_X30"
        Me.lbl_secGrp2_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_secGrp2_X30.TabIndex = 19
        Me.lbl_secGrp2_X30.Text = "s"
        '
        'ctrILowDly_G2_X30
        '
        Me.ctrILowDly_G2_X30.DecimalPlaces = 2
        Me.ctrILowDly_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowDly_G2_X30.Location = New System.Drawing.Point(103, 163)
        Me.ctrILowDly_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDly_G2_X30.Name = "ctrILowDly_G2_X30"
        Me.ctrILowDly_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrILowDly_G2_X30.TabIndex = 7
        Me.ctrILowDly_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlGrp2_X30
        '
        Me.lbl_tlGrp2_X30.AutoSize = True
        Me.lbl_tlGrp2_X30.Location = New System.Drawing.Point(13, 165)
        Me.lbl_tlGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlGrp2_X30.Name = "lbl_tlGrp2_X30"
        Me.lbl_tlGrp2_X30.Size = New System.Drawing.Size(24, 17)
        Me.lbl_tlGrp2_X30.TabIndex = 13
        Me.lbl_tlGrp2_X30.Text = "tI>"
        '
        'lbl_ktlGrp2_X30
        '
        Me.lbl_ktlGrp2_X30.AutoSize = True
        Me.lbl_ktlGrp2_X30.Location = New System.Drawing.Point(13, 135)
        Me.lbl_ktlGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlGrp2_X30.Name = "lbl_ktlGrp2_X30"
        Me.lbl_ktlGrp2_X30.Size = New System.Drawing.Size(31, 17)
        Me.lbl_ktlGrp2_X30.TabIndex = 12
        Me.lbl_ktlGrp2_X30.Text = "ktI>"
        '
        'lblIDMTCurveGrp2_X30
        '
        Me.lblIDMTCurveGrp2_X30.AutoSize = True
        Me.lblIDMTCurveGrp2_X30.Location = New System.Drawing.Point(13, 105)
        Me.lblIDMTCurveGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIDMTCurveGrp2_X30.Name = "lblIDMTCurveGrp2_X30"
        Me.lblIDMTCurveGrp2_X30.Size = New System.Drawing.Size(101, 17)
        Me.lblIDMTCurveGrp2_X30.TabIndex = 11
        Me.lblIDMTCurveGrp2_X30.Text = "I> IDMT Curve"
        '
        'ctrILowNo_G2_X30
        '
        Me.ctrILowNo_G2_X30.AutoSize = True
        Me.ctrILowNo_G2_X30.Location = New System.Drawing.Point(103, 16)
        Me.ctrILowNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowNo_G2_X30.Name = "ctrILowNo_G2_X30"
        Me.ctrILowNo_G2_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrILowNo_G2_X30.TabIndex = 1
        Me.ctrILowNo_G2_X30.TabStop = True
        Me.ctrILowNo_G2_X30.Text = "No"
        Me.ctrILowNo_G2_X30.UseVisualStyleBackColor = True
        '
        'ctrILowYes_G2_X30
        '
        Me.ctrILowYes_G2_X30.AutoSize = True
        Me.ctrILowYes_G2_X30.Checked = True
        Me.ctrILowYes_G2_X30.Location = New System.Drawing.Point(163, 16)
        Me.ctrILowYes_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowYes_G2_X30.Name = "ctrILowYes_G2_X30"
        Me.ctrILowYes_G2_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrILowYes_G2_X30.TabIndex = 2
        Me.ctrILowYes_G2_X30.TabStop = True
        Me.ctrILowYes_G2_X30.Text = "Yes"
        Me.ctrILowYes_G2_X30.UseVisualStyleBackColor = True
        '
        'lbl_xlnGrp2_X30
        '
        Me.lbl_xlnGrp2_X30.AutoSize = True
        Me.lbl_xlnGrp2_X30.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xlnGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xlnGrp2_X30.Name = "lbl_xlnGrp2_X30"
        Me.lbl_xlnGrp2_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xlnGrp2_X30.TabIndex = 10
        Me.lbl_xlnGrp2_X30.Text = "x In"
        '
        'ctrILowThreshold_G2_X30
        '
        Me.ctrILowThreshold_G2_X30.DecimalPlaces = 2
        Me.ctrILowThreshold_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowThreshold_G2_X30.Location = New System.Drawing.Point(103, 42)
        Me.ctrILowThreshold_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowThreshold_G2_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrILowThreshold_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrILowThreshold_G2_X30.Name = "ctrILowThreshold_G2_X30"
        Me.ctrILowThreshold_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrILowThreshold_G2_X30.TabIndex = 3
        Me.ctrILowThreshold_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowThreshold_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayTypeGrp2_X30
        '
        Me.lblDelayTypeGrp2_X30.AutoSize = True
        Me.lblDelayTypeGrp2_X30.Location = New System.Drawing.Point(13, 75)
        Me.lblDelayTypeGrp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayTypeGrp2_X30.Name = "lblDelayTypeGrp2_X30"
        Me.lblDelayTypeGrp2_X30.Size = New System.Drawing.Size(96, 17)
        Me.lblDelayTypeGrp2_X30.TabIndex = 5
        Me.lblDelayTypeGrp2_X30.Text = "I> Delay Type"
        '
        'lblThreshold1_Grp2_X30
        '
        Me.lblThreshold1_Grp2_X30.AutoSize = True
        Me.lblThreshold1_Grp2_X30.Location = New System.Drawing.Point(13, 44)
        Me.lblThreshold1_Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1_Grp2_X30.Name = "lblThreshold1_Grp2_X30"
        Me.lblThreshold1_Grp2_X30.Size = New System.Drawing.Size(89, 17)
        Me.lblThreshold1_Grp2_X30.TabIndex = 1
        Me.lblThreshold1_Grp2_X30.Text = "I> Threshold"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(13, 18)
        Me.Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(28, 17)
        Me.Label233.TabIndex = 0
        Me.Label233.Text = "I>?"
        '
        'GroupBox110
        '
        Me.GroupBox110.Controls.Add(Me.ctrIHighNo_G2_X30)
        Me.GroupBox110.Controls.Add(Me.ctrIHighYes_G2_X30)
        Me.GroupBox110.Controls.Add(Me.lbl_xln3Grp2_X30)
        Me.GroupBox110.Controls.Add(Me.lbl_sec3Grp2_X30)
        Me.GroupBox110.Controls.Add(Me.ctrIHighThreshold_G2_X30)
        Me.GroupBox110.Controls.Add(Me.ctrIHighDly_G2_X30)
        Me.GroupBox110.Controls.Add(Me.lbl_tl3Grp2_X30)
        Me.GroupBox110.Controls.Add(Me.lblThreshold3Grp2_X30)
        Me.GroupBox110.Controls.Add(Me.Label246)
        Me.GroupBox110.Location = New System.Drawing.Point(8, 223)
        Me.GroupBox110.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox110.Name = "GroupBox110"
        Me.GroupBox110.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox110.Size = New System.Drawing.Size(242, 107)
        Me.GroupBox110.TabIndex = 1
        Me.GroupBox110.TabStop = False
        '
        'ctrIHighNo_G2_X30
        '
        Me.ctrIHighNo_G2_X30.AutoSize = True
        Me.ctrIHighNo_G2_X30.Location = New System.Drawing.Point(105, 15)
        Me.ctrIHighNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighNo_G2_X30.Name = "ctrIHighNo_G2_X30"
        Me.ctrIHighNo_G2_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrIHighNo_G2_X30.TabIndex = 0
        Me.ctrIHighNo_G2_X30.Text = "No"
        Me.ctrIHighNo_G2_X30.UseVisualStyleBackColor = True
        '
        'ctrIHighYes_G2_X30
        '
        Me.ctrIHighYes_G2_X30.AutoSize = True
        Me.ctrIHighYes_G2_X30.Checked = True
        Me.ctrIHighYes_G2_X30.Location = New System.Drawing.Point(165, 15)
        Me.ctrIHighYes_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighYes_G2_X30.Name = "ctrIHighYes_G2_X30"
        Me.ctrIHighYes_G2_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrIHighYes_G2_X30.TabIndex = 0
        Me.ctrIHighYes_G2_X30.TabStop = True
        Me.ctrIHighYes_G2_X30.Text = "Yes"
        Me.ctrIHighYes_G2_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln3Grp2_X30
        '
        Me.lbl_xln3Grp2_X30.AutoSize = True
        Me.lbl_xln3Grp2_X30.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xln3Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln3Grp2_X30.Name = "lbl_xln3Grp2_X30"
        Me.lbl_xln3Grp2_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln3Grp2_X30.TabIndex = 12
        Me.lbl_xln3Grp2_X30.Text = "x In"
        '
        'lbl_sec3Grp2_X30
        '
        Me.lbl_sec3Grp2_X30.AutoSize = True
        Me.lbl_sec3Grp2_X30.Location = New System.Drawing.Point(188, 74)
        Me.lbl_sec3Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec3Grp2_X30.Name = "lbl_sec3Grp2_X30"
        Me.lbl_sec3Grp2_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec3Grp2_X30.TabIndex = 10
        Me.lbl_sec3Grp2_X30.Text = "s"
        '
        'ctrIHighThreshold_G2_X30
        '
        Me.ctrIHighThreshold_G2_X30.DecimalPlaces = 2
        Me.ctrIHighThreshold_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighThreshold_G2_X30.Location = New System.Drawing.Point(105, 42)
        Me.ctrIHighThreshold_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighThreshold_G2_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIHighThreshold_G2_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIHighThreshold_G2_X30.Name = "ctrIHighThreshold_G2_X30"
        Me.ctrIHighThreshold_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIHighThreshold_G2_X30.TabIndex = 1
        Me.ctrIHighThreshold_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIHighThreshold_G2_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIHighDly_G2_X30
        '
        Me.ctrIHighDly_G2_X30.DecimalPlaces = 2
        Me.ctrIHighDly_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighDly_G2_X30.Location = New System.Drawing.Point(105, 72)
        Me.ctrIHighDly_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighDly_G2_X30.Name = "ctrIHighDly_G2_X30"
        Me.ctrIHighDly_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIHighDly_G2_X30.TabIndex = 2
        Me.ctrIHighDly_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl3Grp2_X30
        '
        Me.lbl_tl3Grp2_X30.AutoSize = True
        Me.lbl_tl3Grp2_X30.Location = New System.Drawing.Point(16, 74)
        Me.lbl_tl3Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl3Grp2_X30.Name = "lbl_tl3Grp2_X30"
        Me.lbl_tl3Grp2_X30.Size = New System.Drawing.Size(33, 17)
        Me.lbl_tl3Grp2_X30.TabIndex = 16
        Me.lbl_tl3Grp2_X30.Text = "tI>>"
        '
        'lblThreshold3Grp2_X30
        '
        Me.lblThreshold3Grp2_X30.AutoSize = True
        Me.lblThreshold3Grp2_X30.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold3Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold3Grp2_X30.Name = "lblThreshold3Grp2_X30"
        Me.lblThreshold3Grp2_X30.Size = New System.Drawing.Size(98, 17)
        Me.lblThreshold3Grp2_X30.TabIndex = 15
        Me.lblThreshold3Grp2_X30.Text = "I>> Threshold"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(16, 17)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(37, 17)
        Me.Label246.TabIndex = 14
        Me.Label246.Text = "I>>?"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.GroupBox58)
        Me.GroupBox52.Controls.Add(Me.GroupBox59)
        Me.GroupBox52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox52.Location = New System.Drawing.Point(270, 16)
        Me.GroupBox52.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox52.Size = New System.Drawing.Size(266, 359)
        Me.GroupBox52.TabIndex = 29
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "Earth Fault"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.ctrEFLowTms_G2_X30)
        Me.GroupBox58.Controls.Add(Me.ctrEFLowIDMTCurve_G2_X30)
        Me.GroupBox58.Controls.Add(Me.ctrEFLowDlyType_G2_X30)
        Me.GroupBox58.Controls.Add(Me.lbl_sec1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.ctrEFLowDly_G2_X30)
        Me.GroupBox58.Controls.Add(Me.lbl_tlo1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.lbl_ktlo1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.lbl_IDMTCurve1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.ctrEFLowNo_G2_X30)
        Me.GroupBox58.Controls.Add(Me.ctrEFLowYes_G2_X30)
        Me.GroupBox58.Controls.Add(Me.lbl_xln1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.ctrEFLowThreshold_G2_X30)
        Me.GroupBox58.Controls.Add(Me.lblDelayType1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.lblThreshold1Grp2_X30)
        Me.GroupBox58.Controls.Add(Me.Label255)
        Me.GroupBox58.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox58.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Size = New System.Drawing.Size(251, 205)
        Me.GroupBox58.TabIndex = 3
        Me.GroupBox58.TabStop = False
        '
        'ctrEFLowTms_G2_X30
        '
        Me.ctrEFLowTms_G2_X30.DecimalPlaces = 2
        Me.ctrEFLowTms_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTms_G2_X30.Location = New System.Drawing.Point(113, 133)
        Me.ctrEFLowTms_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTms_G2_X30.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTms_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTms_G2_X30.Name = "ctrEFLowTms_G2_X30"
        Me.ctrEFLowTms_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowTms_G2_X30.TabIndex = 4
        Me.ctrEFLowTms_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTms_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G2_X30
        '
        Me.ctrEFLowIDMTCurve_G2_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G2_X30.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G2_X30.Location = New System.Drawing.Point(113, 102)
        Me.ctrEFLowIDMTCurve_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G2_X30.Name = "ctrEFLowIDMTCurve_G2_X30"
        Me.ctrEFLowIDMTCurve_G2_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowIDMTCurve_G2_X30.TabIndex = 3
        '
        'ctrEFLowDlyType_G2_X30
        '
        Me.ctrEFLowDlyType_G2_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G2_X30.FormattingEnabled = True
        Me.ctrEFLowDlyType_G2_X30.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G2_X30.Name = "ctrEFLowDlyType_G2_X30"
        Me.ctrEFLowDlyType_G2_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowDlyType_G2_X30.TabIndex = 2
        '
        'lbl_sec1Grp2_X30
        '
        Me.lbl_sec1Grp2_X30.AutoSize = True
        Me.lbl_sec1Grp2_X30.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp2_X30.Name = "lbl_sec1Grp2_X30"
        Me.lbl_sec1Grp2_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec1Grp2_X30.TabIndex = 19
        Me.lbl_sec1Grp2_X30.Text = "s"
        '
        'ctrEFLowDly_G2_X30
        '
        Me.ctrEFLowDly_G2_X30.DecimalPlaces = 2
        Me.ctrEFLowDly_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G2_X30.Location = New System.Drawing.Point(113, 163)
        Me.ctrEFLowDly_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G2_X30.Name = "ctrEFLowDly_G2_X30"
        Me.ctrEFLowDly_G2_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowDly_G2_X30.TabIndex = 5
        Me.ctrEFLowDly_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp2_X30
        '
        Me.lbl_tlo1Grp2_X30.AutoSize = True
        Me.lbl_tlo1Grp2_X30.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp2_X30.Name = "lbl_tlo1Grp2_X30"
        Me.lbl_tlo1Grp2_X30.Size = New System.Drawing.Size(32, 17)
        Me.lbl_tlo1Grp2_X30.TabIndex = 13
        Me.lbl_tlo1Grp2_X30.Text = "tIo>"
        '
        'lbl_ktlo1Grp2_X30
        '
        Me.lbl_ktlo1Grp2_X30.AutoSize = True
        Me.lbl_ktlo1Grp2_X30.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo1Grp2_X30.Name = "lbl_ktlo1Grp2_X30"
        Me.lbl_ktlo1Grp2_X30.Size = New System.Drawing.Size(39, 17)
        Me.lbl_ktlo1Grp2_X30.TabIndex = 12
        Me.lbl_ktlo1Grp2_X30.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp2_X30
        '
        Me.lbl_IDMTCurve1Grp2_X30.AutoSize = True
        Me.lbl_IDMTCurve1Grp2_X30.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp2_X30.Name = "lbl_IDMTCurve1Grp2_X30"
        Me.lbl_IDMTCurve1Grp2_X30.Size = New System.Drawing.Size(109, 17)
        Me.lbl_IDMTCurve1Grp2_X30.TabIndex = 11
        Me.lbl_IDMTCurve1Grp2_X30.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G2_X30
        '
        Me.ctrEFLowNo_G2_X30.AutoSize = True
        Me.ctrEFLowNo_G2_X30.Location = New System.Drawing.Point(113, 16)
        Me.ctrEFLowNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
    End Sub
End Class
