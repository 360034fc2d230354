Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.GroupBox54.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox54.TabIndex = 22
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Group Select"
        '
        'ctrSettingGrp_X30
        '
        Me.ctrSettingGrp_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X30.FormattingEnabled = True
        Me.ctrSettingGrp_X30.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X30.Name = "ctrSettingGrp_X30"
        Me.ctrSettingGrp_X30.Size = New System.Drawing.Size(79, 25)
        Me.ctrSettingGrp_X30.TabIndex = 8
        '
        'ctrChangeGrp_X30
        '
        Me.ctrChangeGrp_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X30.FormattingEnabled = True
        Me.ctrChangeGrp_X30.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_X30.Name = "ctrChangeGrp_X30"
        Me.ctrChangeGrp_X30.Size = New System.Drawing.Size(79, 25)
        Me.ctrChangeGrp_X30.TabIndex = 7
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(21, 65)
        Me.Label239.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(97, 17)
        Me.Label239.TabIndex = 1
        Me.Label239.Text = "Setting Group"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(21, 34)
        Me.Label240.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(103, 17)
        Me.Label240.TabIndex = 0
        Me.Label240.Text = "Change Group"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.Location = New System.Drawing.Point(228, 29)
        Me.Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(26, 17)
        Me.Label241.TabIndex = 26
        Me.Label241.Text = "Hz"
        '
        'ctrFreq_X30
        '
        Me.ctrFreq_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_X30.FormattingEnabled = True
        Me.ctrFreq_X30.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_X30.Name = "ctrFreq_X30"
        Me.ctrFreq_X30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_X30.Size = New System.Drawing.Size(64, 25)
        Me.ctrFreq_X30.TabIndex = 19
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.Location = New System.Drawing.Point(31, 29)
        Me.Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(108, 17)
        Me.Label242.TabIndex = 23
        Me.Label242.Text = "Line Frequency"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.GroupBox56)
        Me.GroupBox55.Controls.Add(Me.ctrReadTime_X30)
        Me.GroupBox55.Controls.Add(Me.ctrReadDate_X30)
        Me.GroupBox55.Controls.Add(Me.Label247)
        Me.GroupBox55.Controls.Add(Me.Label248)
        Me.GroupBox55.Controls.Add(Me.ctrTimeFormat_X30)
        Me.GroupBox55.Controls.Add(Me.ctrDateFormat_X30)
        Me.GroupBox55.Controls.Add(Me.Label249)
        Me.GroupBox55.Controls.Add(Me.Label250)
        Me.GroupBox55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox55.Location = New System.Drawing.Point(9, 189)
        Me.GroupBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox55.TabIndex = 21
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "Date && Time"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.lblDateTimeBlink_X30)
        Me.GroupBox56.Controls.Add(Me.btnSynAllRelay_X30)
        Me.GroupBox56.Controls.Add(Me.ctrSynTime_X30)
        Me.GroupBox56.Controls.Add(Me.lblDateTime_X30)
        Me.GroupBox56.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox56.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox56.TabIndex = 0
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_X30
        '
        Me.lblDateTimeBlink_X30.AutoSize = True
        Me.lblDateTimeBlink_X30.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_X30.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_X30.Name = "lblDateTimeBlink_X30"
        Me.lblDateTimeBlink_X30.Size = New System.Drawing.Size(14, 20)
        Me.lblDateTimeBlink_X30.TabIndex = 26
        Me.lblDateTimeBlink_X30.Tag = ""
        Me.lblDateTimeBlink_X30.Text = " "
        '
        'btnSynAllRelay_X30
        '
        Me.btnSynAllRelay_X30.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_X30.Name = "btnSynAllRelay_X30"
        Me.btnSynAllRelay_X30.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_X30.TabIndex = 25
        Me.btnSynAllRelay_X30.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_X30.UseVisualStyleBackColor = True
        '
        'ctrSynTime_X30
        '
        Me.ctrSynTime_X30.AutoSize = True
        Me.ctrSynTime_X30.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_X30.Name = "ctrSynTime_X30"
        Me.ctrSynTime_X30.Size = New System.Drawing.Size(168, 21)
        Me.ctrSynTime_X30.TabIndex = 4
        Me.ctrSynTime_X30.Text = "Synchronize to Relay"
        Me.ctrSynTime_X30.UseVisualStyleBackColor = True
        '
        'lblDateTime_X30
        '
        Me.lblDateTime_X30.AutoSize = True
        Me.lblDateTime_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_X30.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_X30.Name = "lblDateTime_X30"
        Me.lblDateTime_X30.Size = New System.Drawing.Size(86, 17)
        Me.lblDateTime_X30.TabIndex = 5
        Me.lblDateTime_X30.Text = "Date && Time"
        '
        'ctrReadTime_X30
        '
        Me.ctrReadTime_X30.AutoSize = True
        Me.ctrReadTime_X30.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_X30.Name = "ctrReadTime_X30"
        Me.ctrReadTime_X30.Size = New System.Drawing.Size(119, 17)
        Me.ctrReadTime_X30.TabIndex = 22
        Me.ctrReadTime_X30.Text = "Last Read Time: "
        '
        'ctrReadDate_X30
        '
        Me.ctrReadDate_X30.AutoSize = True
        Me.ctrReadDate_X30.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_X30.Name = "ctrReadDate_X30"
        Me.ctrReadDate_X30.Size = New System.Drawing.Size(118, 17)
        Me.ctrReadDate_X30.TabIndex = 21
        Me.ctrReadDate_X30.Text = "Last Read Date: "
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(11, 203)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(119, 17)
        Me.Label247.TabIndex = 20
        Me.Label247.Text = "Last Read Time: "
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(11, 183)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(118, 17)
        Me.Label248.TabIndex = 19
        Me.Label248.Text = "Last Read Date: "
        '
        'ctrTimeFormat_X30
        '
        Me.ctrTimeFormat_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_X30.FormattingEnabled = True
        Me.ctrTimeFormat_X30.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_X30.Name = "ctrTimeFormat_X30"
        Me.ctrTimeFormat_X30.Size = New System.Drawing.Size(97, 25)
        Me.ctrTimeFormat_X30.TabIndex = 6
        '
        'ctrDateFormat_X30
        '
        Me.ctrDateFormat_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_X30.FormattingEnabled = True
        Me.ctrDateFormat_X30.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_X30.Name = "ctrDateFormat_X30"
        Me.ctrDateFormat_X30.Size = New System.Drawing.Size(150, 25)
        Me.ctrDateFormat_X30.TabIndex = 5
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(11, 271)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(91, 17)
        Me.Label249.TabIndex = 3
        Me.Label249.Text = "Time Format"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(11, 242)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(90, 17)
        Me.Label250.TabIndex = 1
        Me.Label250.Text = "Date Format"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.ctrLCTPri_X30)
        Me.GroupBox57.Controls.Add(Me.Label93)
        Me.GroupBox57.Controls.Add(Me.Label95)
        Me.GroupBox57.Controls.Add(Me.ctrECTPri_X30)
        Me.GroupBox57.Controls.Add(Me.Label251)
        Me.GroupBox57.Controls.Add(Me.Label253)
        Me.GroupBox57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox57.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Size = New System.Drawing.Size(263, 116)
        Me.GroupBox57.TabIndex = 20
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "CT Ratio"
        '
        'ctrLCTPri_X30
        '
        Me.ctrLCTPri_X30.Location = New System.Drawing.Point(144, 32)
        Me.ctrLCTPri_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCTPri_X30.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ctrLCTPri_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCTPri_X30.Name = "ctrLCTPri_X30"
        Me.ctrLCTPri_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrLCTPri_X30.TabIndex = 6
        Me.ctrLCTPri_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCTPri_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(226, 34)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(17, 17)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "A"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(21, 34)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(114, 17)
        Me.Label95.TabIndex = 5
        Me.Label95.Text = "Line CT Primary"
        '
        'ctrECTPri_X30
        '
        Me.ctrECTPri_X30.Location = New System.Drawing.Point(144, 61)
        Me.ctrECTPri_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrECTPri_X30.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ctrECTPri_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrECTPri_X30.Name = "ctrECTPri_X30"
        Me.ctrECTPri_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrECTPri_X30.TabIndex = 3
        Me.ctrECTPri_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrECTPri_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(226, 64)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(17, 17)
        Me.Label251.TabIndex = 4
        Me.Label251.Text = "A"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(21, 64)
        Me.Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(128, 17)
        Me.Label253.TabIndex = 1
        Me.Label253.Text = "E/Gnd CT Primary"
        '
        'UiTabPage15
        '
        Me.UiTabPage15.Controls.Add(Me.Panel16)
        Me.UiTabPage15.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage15.Name = "UiTabPage15"
        Me.UiTabPage15.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage15.TabStop = True
        Me.UiTabPage15.Text = "Protection Group 1"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.GroupBox105)
        Me.Panel16.Controls.Add(Me.GroupBox80)
        Me.Panel16.Controls.Add(Me.GroupBox60)
        Me.Panel16.Controls.Add(Me.btnWriteProGrp1Set_X30)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(816, 537)
        Me.Panel16.TabIndex = 0
        '
        'GroupBox105
        '
        Me.GroupBox105.Controls.Add(Me.GroupBox106)
        Me.GroupBox105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox105.Location = New System.Drawing.Point(541, 16)
        Me.GroupBox105.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox105.Size = New System.Drawing.Size(271, 265)
        Me.GroupBox105.TabIndex = 30
        Me.GroupBox105.TabStop = False
        Me.GroupBox105.Text = "Thermal Overload"
        '
        'GroupBox106
        '
        Me.GroupBox106.Controls.Add(Me.ctrThml_T_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblTheta2Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_Theta1Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_ThetaGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblMinGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblPercentageGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThml_k_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblTheta3Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThml_Trip_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblPercentage1Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThml_Alrm_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblAlarmGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblTrpGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_kGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThmlNo_G1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThmlYes_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_xln5Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThmlThreshold_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_TGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblThreshold5Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.Label203)
        Me.GroupBox106.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox106.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox106.Name = "GroupBox106"
        Me.GroupBox106.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox106.Size = New System.Drawing.Size(255, 236)
        Me.GroupBox106.TabIndex = 5
        Me.GroupBox106.TabStop = False
        '
        'ctrThml_T_G1_X30
        '
        Me.ctrThml_T_G1_X30.Location = New System.Drawing.Point(121, 71)
        Me.ctrThml_T_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_T_G1_X30.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_T_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_T_G1_X30.Name = "ctrThml_T_G1_X30"
        Me.ctrThml_T_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_T_G1_X30.TabIndex = 2
        Me.ctrThml_T_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_T_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta2Grp1_X30
        '
        Me.lblTheta2Grp1_X30.AutoSize = True
        Me.lblTheta2Grp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta2Grp1_X30.Location = New System.Drawing.Point(21, 134)
        Me.lblTheta2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta2Grp1_X30.Name = "lblTheta2Grp1_X30"
        Me.lblTheta2Grp1_X30.Size = New System.Drawing.Size(15, 17)
        Me.lblTheta2Grp1_X30.TabIndex = 25
        Me.lblTheta2Grp1_X30.Text = "q"
        '
        'lbl_Theta1Grp1_X30
        '
        Me.lbl_Theta1Grp1_X30.AutoSize = True
        Me.lbl_Theta1Grp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_Theta1Grp1_X30.Location = New System.Drawing.Point(32, 73)
        Me.lbl_Theta1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Theta1Grp1_X30.Name = "lbl_Theta1Grp1_X30"
        Me.lbl_Theta1Grp1_X30.Size = New System.Drawing.Size(15, 17)
        Me.lbl_Theta1Grp1_X30.TabIndex = 25
        Me.lbl_Theta1Grp1_X30.Text = "q"
        '
        'lbl_ThetaGrp1_X30
        '
        Me.lbl_ThetaGrp1_X30.AutoSize = True
        Me.lbl_ThetaGrp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_ThetaGrp1_X30.Location = New System.Drawing.Point(28, 45)
        Me.lbl_ThetaGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ThetaGrp1_X30.Name = "lbl_ThetaGrp1_X30"
        Me.lbl_ThetaGrp1_X30.Size = New System.Drawing.Size(15, 17)
        Me.lbl_ThetaGrp1_X30.TabIndex = 24
        Me.lbl_ThetaGrp1_X30.Text = "q"
        '
        'lblMinGrp1_X30
        '
        Me.lblMinGrp1_X30.AutoSize = True
        Me.lblMinGrp1_X30.Location = New System.Drawing.Point(204, 73)
        Me.lblMinGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMinGrp1_X30.Name = "lblMinGrp1_X30"
        Me.lblMinGrp1_X30.Size = New System.Drawing.Size(32, 17)
        Me.lblMinGrp1_X30.TabIndex = 21
        Me.lblMinGrp1_X30.Text = "min"
        '
        'lblPercentageGrp1_X30
        '
        Me.lblPercentageGrp1_X30.AutoSize = True
        Me.lblPercentageGrp1_X30.Location = New System.Drawing.Point(204, 134)
        Me.lblPercentageGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentageGrp1_X30.Name = "lblPercentageGrp1_X30"
        Me.lblPercentageGrp1_X30.Size = New System.Drawing.Size(21, 17)
        Me.lblPercentageGrp1_X30.TabIndex = 20
        Me.lblPercentageGrp1_X30.Text = "%"
        '
        'ctrThml_k_G1_X30
        '
        Me.ctrThml_k_G1_X30.DecimalPlaces = 2
        Me.ctrThml_k_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThml_k_G1_X30.Location = New System.Drawing.Point(121, 101)
        Me.ctrThml_k_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_k_G1_X30.Maximum = New Decimal(New Integer() {15, 0, 0, 65536})
        Me.ctrThml_k_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_k_G1_X30.Name = "ctrThml_k_G1_X30"
        Me.ctrThml_k_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_k_G1_X30.TabIndex = 3
        Me.ctrThml_k_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_k_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta3Grp1_X30
        '
        Me.lblTheta3Grp1_X30.AutoSize = True
        Me.lblTheta3Grp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta3Grp1_X30.Location = New System.Drawing.Point(21, 164)
        Me.lblTheta3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta3Grp1_X30.Name = "lblTheta3Grp1_X30"
        Me.lblTheta3Grp1_X30.Size = New System.Drawing.Size(15, 17)
        Me.lblTheta3Grp1_X30.TabIndex = 23
        Me.lblTheta3Grp1_X30.Text = "q"
        '
        'ctrThml_Trip_G1_X30
        '
        Me.ctrThml_Trip_G1_X30.Location = New System.Drawing.Point(121, 131)
        Me.ctrThml_Trip_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Trip_G1_X30.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Trip_G1_X30.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Trip_G1_X30.Name = "ctrThml_Trip_G1_X30"
        Me.ctrThml_Trip_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_Trip_G1_X30.TabIndex = 4
        Me.ctrThml_Trip_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Trip_G1_X30.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblPercentage1Grp1_X30
        '
        Me.lblPercentage1Grp1_X30.AutoSize = True
        Me.lblPercentage1Grp1_X30.Location = New System.Drawing.Point(204, 166)
        Me.lblPercentage1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage1Grp1_X30.Name = "lblPercentage1Grp1_X30"
        Me.lblPercentage1Grp1_X30.Size = New System.Drawing.Size(21, 17)
        Me.lblPercentage1Grp1_X30.TabIndex = 19
        Me.lblPercentage1Grp1_X30.Text = "%"
        '
        'ctrThml_Alrm_G1_X30
        '
        Me.ctrThml_Alrm_G1_X30.Location = New System.Drawing.Point(121, 162)
        Me.ctrThml_Alrm_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Alrm_G1_X30.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Alrm_G1_X30.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Alrm_G1_X30.Name = "ctrThml_Alrm_G1_X30"
        Me.ctrThml_Alrm_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_Alrm_G1_X30.TabIndex = 5
        Me.ctrThml_Alrm_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Alrm_G1_X30.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblAlarmGrp1_X30
        '
        Me.lblAlarmGrp1_X30.AutoSize = True
        Me.lblAlarmGrp1_X30.Location = New System.Drawing.Point(35, 164)
        Me.lblAlarmGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarmGrp1_X30.Name = "lblAlarmGrp1_X30"
        Me.lblAlarmGrp1_X30.Size = New System.Drawing.Size(46, 17)
        Me.lblAlarmGrp1_X30.TabIndex = 13
        Me.lblAlarmGrp1_X30.Text = "Alarm"
        '
        'lblTrpGrp1_X30
        '
        Me.lblTrpGrp1_X30.AutoSize = True
        Me.lblTrpGrp1_X30.Location = New System.Drawing.Point(33, 134)
        Me.lblTrpGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrpGrp1_X30.Name = "lblTrpGrp1_X30"
        Me.lblTrpGrp1_X30.Size = New System.Drawing.Size(32, 17)
        Me.lblTrpGrp1_X30.TabIndex = 12
        Me.lblTrpGrp1_X30.Text = "Trip"
        '
        'lbl_kGrp1_X30
        '
        Me.lbl_kGrp1_X30.AutoSize = True
        Me.lbl_kGrp1_X30.Location = New System.Drawing.Point(21, 103)
        Me.lbl_kGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_kGrp1_X30.Name = "lbl_kGrp1_X30"
        Me.lbl_kGrp1_X30.Size = New System.Drawing.Size(15, 17)
        Me.lbl_kGrp1_X30.TabIndex = 11
        Me.lbl_kGrp1_X30.Text = "k"
        '
        'ctrThmlNo_G1_X30
        '
        Me.ctrThmlNo_G1_X30.AutoSize = True
        Me.ctrThmlNo_G1_X30.Location = New System.Drawing.Point(149, 16)
        Me.ctrThmlNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlNo_G1_X30.Name = "ctrThmlNo_G1_X30"
        Me.ctrThmlNo_G1_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrThmlNo_G1_X30.TabIndex = 0
        Me.ctrThmlNo_G1_X30.Text = "No"
        Me.ctrThmlNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrThmlYes_G1_X30
        '
        Me.ctrThmlYes_G1_X30.AutoSize = True
        Me.ctrThmlYes_G1_X30.Checked = True
        Me.ctrThmlYes_G1_X30.Location = New System.Drawing.Point(209, 16)
        Me.ctrThmlYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlYes_G1_X30.Name = "ctrThmlYes_G1_X30"
        Me.ctrThmlYes_G1_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrThmlYes_G1_X30.TabIndex = 0
        Me.ctrThmlYes_G1_X30.TabStop = True
        Me.ctrThmlYes_G1_X30.Text = "Yes"
        Me.ctrThmlYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln5Grp1_X30
        '
        Me.lbl_xln5Grp1_X30.AutoSize = True
        Me.lbl_xln5Grp1_X30.Location = New System.Drawing.Point(205, 43)
        Me.lbl_xln5Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln5Grp1_X30.Name = "lbl_xln5Grp1_X30"
        Me.lbl_xln5Grp1_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln5Grp1_X30.TabIndex = 10
        Me.lbl_xln5Grp1_X30.Text = "x In"
        '
        'ctrThmlThreshold_G1_X30
        '
        Me.ctrThmlThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrThmlThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThmlThreshold_G1_X30.Location = New System.Drawing.Point(121, 41)
        Me.ctrThmlThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlThreshold_G1_X30.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ctrThmlThreshold_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrThmlThreshold_G1_X30.Name = "ctrThmlThreshold_G1_X30"
        Me.ctrThmlThreshold_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrThmlThreshold_G1_X30.TabIndex = 1
        Me.ctrThmlThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThmlThreshold_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_TGrp1_X30
        '
        Me.lbl_TGrp1_X30.AutoSize = True
        Me.lbl_TGrp1_X30.Location = New System.Drawing.Point(21, 73)
        Me.lbl_TGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TGrp1_X30.Name = "lbl_TGrp1_X30"
        Me.lbl_TGrp1_X30.Size = New System.Drawing.Size(17, 17)
        Me.lbl_TGrp1_X30.TabIndex = 5
        Me.lbl_TGrp1_X30.Text = "T"
        '
        'lblThreshold5Grp1_X30
        '
        Me.lblThreshold5Grp1_X30.AutoSize = True
        Me.lblThreshold5Grp1_X30.Location = New System.Drawing.Point(21, 43)
        Me.lblThreshold5Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold5Grp1_X30.Name = "lblThreshold5Grp1_X30"
        Me.lblThreshold5Grp1_X30.Size = New System.Drawing.Size(105, 17)
        Me.lblThreshold5Grp1_X30.TabIndex = 1
        Me.lblThreshold5Grp1_X30.Text = "I    > Threshold"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(21, 18)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(133, 17)
        Me.Label203.TabIndex = 0
        Me.Label203.Text = "Thermal Overload?"
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.GroupBox81)
        Me.GroupBox80.Controls.Add(Me.GroupBox93)
        Me.GroupBox80.Controls.Add(Me.GroupBox104)
        Me.GroupBox80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox80.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox80.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox80.Size = New System.Drawing.Size(258, 515)
        Me.GroupBox80.TabIndex = 29
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "Phase Overcurrent"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.lbl_xln4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighThreshold_G1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighSample_G1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighNo_G1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighYes_G1_X30)
        Me.GroupBox81.Controls.Add(Me.lbl_sec4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighDly_G1_X30)
        Me.GroupBox81.Controls.Add(Me.lbl_tl4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.lblThreshold4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.lblSampleGrp1_X30)
        Me.GroupBox81.Controls.Add(Me.Label150)
        Me.GroupBox81.Location = New System.Drawing.Point(8, 336)
        Me.GroupBox81.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox81.Size = New System.Drawing.Size(242, 153)
        Me.GroupBox81.TabIndex = 2
        Me.GroupBox81.TabStop = False
        '
        'lbl_xln4Grp1_X30
        '
        Me.lbl_xln4Grp1_X30.AutoSize = True
        Me.lbl_xln4Grp1_X30.Location = New System.Drawing.Point(185, 79)
        Me.lbl_xln4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln4Grp1_X30.Name = "lbl_xln4Grp1_X30"
        Me.lbl_xln4Grp1_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln4Grp1_X30.TabIndex = 23
        Me.lbl_xln4Grp1_X30.Text = "x In"
        '
        'ctrIxHighThreshold_G1_X30
        '
        Me.ctrIxHighThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrIxHighThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighThreshold_G1_X30.Location = New System.Drawing.Point(104, 76)
        Me.ctrIxHighThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighThreshold_G1_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIxHighThreshold_G1_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIxHighThreshold_G1_X30.Name = "ctrIxHighThreshold_G1_X30"
        Me.ctrIxHighThreshold_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIxHighThreshold_G1_X30.TabIndex = 6
        Me.ctrIxHighThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIxHighThreshold_G1_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIxHighSample_G1_X30
        '
        Me.ctrIxHighSample_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIxHighSample_G1_X30.FormattingEnabled = True
        Me.ctrIxHighSample_G1_X30.Location = New System.Drawing.Point(104, 45)
        Me.ctrIxHighSample_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighSample_G1_X30.Name = "ctrIxHighSample_G1_X30"
        Me.ctrIxHighSample_G1_X30.Size = New System.Drawing.Size(79, 25)
        Me.ctrIxHighSample_G1_X30.TabIndex = 5
        '
        'ctrIxHighNo_G1_X30
        '
        Me.ctrIxHighNo_G1_X30.AutoSize = True
        Me.ctrIxHighNo_G1_X30.Location = New System.Drawing.Point(104, 17)
        Me.ctrIxHighNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighNo_G1_X30.Name = "ctrIxHighNo_G1_X30"
        Me.ctrIxHighNo_G1_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrIxHighNo_G1_X30.TabIndex = 3
        Me.ctrIxHighNo_G1_X30.Text = "No"
        Me.ctrIxHighNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrIxHighYes_G1_X30
        '
        Me.ctrIxHighYes_G1_X30.AutoSize = True
        Me.ctrIxHighYes_G1_X30.Checked = True
        Me.ctrIxHighYes_G1_X30.Location = New System.Drawing.Point(164, 17)
        Me.ctrIxHighYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighYes_G1_X30.Name = "ctrIxHighYes_G1_X30"
        Me.ctrIxHighYes_G1_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrIxHighYes_G1_X30.TabIndex = 4
        Me.ctrIxHighYes_G1_X30.TabStop = True
        Me.ctrIxHighYes_G1_X30.Text = "Yes"
        Me.ctrIxHighYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_sec4Grp1_X30
        '
        Me.lbl_sec4Grp1_X30.AutoSize = True
        Me.lbl_sec4Grp1_X30.Location = New System.Drawing.Point(185, 109)
        Me.lbl_sec4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec4Grp1_X30.Name = "lbl_sec4Grp1_X30"
        Me.lbl_sec4Grp1_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec4Grp1_X30.TabIndex = 10
        Me.lbl_sec4Grp1_X30.Text = "s"
        '
        'ctrIxHighDly_G1_X30
        '
        Me.ctrIxHighDly_G1_X30.DecimalPlaces = 2
        Me.ctrIxHighDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighDly_G1_X30.Location = New System.Drawing.Point(104, 107)
        Me.ctrIxHighDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighDly_G1_X30.Name = "ctrIxHighDly_G1_X30"
        Me.ctrIxHighDly_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIxHighDly_G1_X30.TabIndex = 7
        Me.ctrIxHighDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl4Grp1_X30
        '
        Me.lbl_tl4Grp1_X30.AutoSize = True
        Me.lbl_tl4Grp1_X30.Location = New System.Drawing.Point(16, 108)
        Me.lbl_tl4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl4Grp1_X30.Name = "lbl_tl4Grp1_X30"
        Me.lbl_tl4Grp1_X30.Size = New System.Drawing.Size(42, 17)
        Me.lbl_tl4Grp1_X30.TabIndex = 16
        Me.lbl_tl4Grp1_X30.Text = "tI>>>"
        '
        'lblThreshold4Grp1_X30
        '
        Me.lblThreshold4Grp1_X30.AutoSize = True
        Me.lblThreshold4Grp1_X30.Location = New System.Drawing.Point(15, 78)
        Me.lblThreshold4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold4Grp1_X30.Name = "lblThreshold4Grp1_X30"
        Me.lblThreshold4Grp1_X30.Size = New System.Drawing.Size(107, 17)
        Me.lblThreshold4Grp1_X30.TabIndex = 18
        Me.lblThreshold4Grp1_X30.Text = "I>>> Threshold"
        '
        'lblSampleGrp1_X30
        '
        Me.lblSampleGrp1_X30.AutoSize = True
        Me.lblSampleGrp1_X30.Location = New System.Drawing.Point(16, 48)
        Me.lblSampleGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSampleGrp1_X30.Name = "lblSampleGrp1_X30"
        Me.lblSampleGrp1_X30.Size = New System.Drawing.Size(92, 17)
        Me.lblSampleGrp1_X30.TabIndex = 16
        Me.lblSampleGrp1_X30.Text = "I>>> Sample"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(15, 19)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(46, 17)
        Me.Label150.TabIndex = 17
        Me.Label150.Text = "I>>>?"
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.ctrILowTms_G1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowIDMTCurve_G1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowDlyType_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_secGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowDly_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_tlGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_ktlGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.lblIDMTCurveGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowNo_G1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowYes_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_xlnGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowThreshold_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lblDelayTypeGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.lblThreshold1_Grp1_X30)
        Me.GroupBox93.Controls.Add(Me.Label165)
        Me.GroupBox93.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox93.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox93.Size = New System.Drawing.Size(242, 204)
        Me.GroupBox93.TabIndex = 0
        Me.GroupBox93.TabStop = False
        '
        'ctrILowTms_G1_X30
        '
        Me.ctrILowTms_G1_X30.DecimalPlaces = 2
        Me.ctrILowTms_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G1_X30.Location = New System.Drawing.Point(103, 133)
        Me.ctrILowTms_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowTms_G1_X30.Maximum = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctrILowTms_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G1_X30.Name = "ctrILowTms_G1_X30"
        Me.ctrILowTms_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrILowTms_G1_X30.TabIndex = 6
        Me.ctrILowTms_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowTms_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrILowIDMTCurve_G1_X30
        '
        Me.ctrILowIDMTCurve_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowIDMTCurve_G1_X30.FormattingEnabled = True
        Me.ctrILowIDMTCurve_G1_X30.Location = New System.Drawing.Point(103, 102)
        Me.ctrILowIDMTCurve_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowIDMTCurve_G1_X30.Name = "ctrILowIDMTCurve_G1_X30"
        Me.ctrILowIDMTCurve_G1_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrILowIDMTCurve_G1_X30.TabIndex = 5
        '
        'ctrILowDlyType_G1_X30
        '
        Me.ctrILowDlyType_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowDlyType_G1_X30.FormattingEnabled = True
        Me.ctrILowDlyType_G1_X30.Location = New System.Drawing.Point(103, 72)
        Me.ctrILowDlyType_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDlyType_G1_X30.Name = "ctrILowDlyType_G1_X30"
        Me.ctrILowDlyType_G1_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrILowDlyType_G1_X30.TabIndex = 4
        '
        'lbl_secGrp1_X30
        '
        Me.lbl_secGrp1_X30.AutoSize = True
        Me.lbl_secGrp1_X30.Location = New System.Drawing.Point(186, 165)
        Me.lbl_secGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_secGrp1_X30.Name = "lbl_secGrp1_X30"
        Me.lbl_secGrp1_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_secGrp1_X30.TabIndex = 19
        Me.lbl_secGrp1_X30.Text = "s"
        '
        'ctrILowDly_G1_X30
        '
        Me.ctrILowDly_G1_X30.DecimalPlaces = 2
        Me.ctrILowDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowDly_G1_X30.Location = New System.Drawing.Point(103, 163)
        Me.ctrILowDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDly_G1_X30.Name = "ctrILowDly_G1_X30"
        Me.ctrILowDly_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrILowDly_G1_X30.TabIndex = 7
        Me.ctrILowDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlGrp1_X30
        '
        Me.lbl_tlGrp1_X30.AutoSize = True
        Me.lbl_tlGrp1_X30.Location = New System.Drawing.Point(13, 165)
        Me.lbl_tlGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlGrp1_X30.Name = "lbl_tlGrp1_X30"
        Me.lbl_tlGrp1_X30.Size = New System.Drawing.Size(24, 17)
        Me.lbl_tlGrp1_X30.TabIndex = 13
        Me.lbl_tlGrp1_X30.Text = "tI>"
        '
        'lbl_ktlGrp1_X30
        '
        Me.lbl_ktlGrp1_X30.AutoSize = True
        Me.lbl_ktlGrp1_X30.Location = New System.Drawing.Point(13, 135)
        Me.lbl_ktlGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlGrp1_X30.Name = "lbl_ktlGrp1_X30"
        Me.lbl_ktlGrp1_X30.Size = New System.Drawing.Size(31, 17)
        Me.lbl_ktlGrp1_X30.TabIndex = 12
        Me.lbl_ktlGrp1_X30.Text = "ktI>"
        '
        'lblIDMTCurveGrp1_X30
        '
        Me.lblIDMTCurveGrp1_X30.AutoSize = True
        Me.lblIDMTCurveGrp1_X30.Location = New System.Drawing.Point(13, 105)
        Me.lblIDMTCurveGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIDMTCurveGrp1_X30.Name = "lblIDMTCurveGrp1_X30"
        Me.lblIDMTCurveGrp1_X30.Size = New System.Drawing.Size(101, 17)
        Me.lblIDMTCurveGrp1_X30.TabIndex = 11
        Me.lblIDMTCurveGrp1_X30.Text = "I> IDMT Curve"
        '
        'ctrILowNo_G1_X30
        '
        Me.ctrILowNo_G1_X30.AutoSize = True
        Me.ctrILowNo_G1_X30.Location = New System.Drawing.Point(103, 16)
        Me.ctrILowNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowNo_G1_X30.Name = "ctrILowNo_G1_X30"
        Me.ctrILowNo_G1_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrILowNo_G1_X30.TabIndex = 1
        Me.ctrILowNo_G1_X30.TabStop = True
        Me.ctrILowNo_G1_X30.Text = "No"
        Me.ctrILowNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrILowYes_G1_X30
        '
        Me.ctrILowYes_G1_X30.AutoSize = True
        Me.ctrILowYes_G1_X30.Checked = True
        Me.ctrILowYes_G1_X30.Location = New System.Drawing.Point(163, 16)
        Me.ctrILowYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowYes_G1_X30.Name = "ctrILowYes_G1_X30"
        Me.ctrILowYes_G1_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrILowYes_G1_X30.TabIndex = 2
        Me.ctrILowYes_G1_X30.TabStop = True
        Me.ctrILowYes_G1_X30.Text = "Yes"
        Me.ctrILowYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xlnGrp1_X30
        '
        Me.lbl_xlnGrp1_X30.AutoSize = True
        Me.lbl_xlnGrp1_X30.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xlnGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xlnGrp1_X30.Name = "lbl_xlnGrp1_X30"
        Me.lbl_xlnGrp1_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xlnGrp1_X30.TabIndex = 10
        Me.lbl_xlnGrp1_X30.Text = "x In"
        '
        'ctrILowThreshold_G1_X30
        '
        Me.ctrILowThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrILowThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowThreshold_G1_X30.Location = New System.Drawing.Point(103, 42)
        Me.ctrILowThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowThreshold_G1_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrILowThreshold_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrILowThreshold_G1_X30.Name = "ctrILowThreshold_G1_X30"
        Me.ctrILowThreshold_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrILowThreshold_G1_X30.TabIndex = 3
        Me.ctrILowThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowThreshold_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayTypeGrp1_X30
        '
        Me.lblDelayTypeGrp1_X30.AutoSize = True
        Me.lblDelayTypeGrp1_X30.Location = New System.Drawing.Point(13, 75)
        Me.lblDelayTypeGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayTypeGrp1_X30.Name = "lblDelayTypeGrp1_X30"
        Me.lblDelayTypeGrp1_X30.Size = New System.Drawing.Size(96, 17)
        Me.lblDelayTypeGrp1_X30.TabIndex = 5
        Me.lblDelayTypeGrp1_X30.Text = "I> Delay Type"
        '
        'lblThreshold1_Grp1_X30
        '
        Me.lblThreshold1_Grp1_X30.AutoSize = True
        Me.lblThreshold1_Grp1_X30.Location = New System.Drawing.Point(13, 44)
        Me.lblThreshold1_Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1_Grp1_X30.Name = "lblThreshold1_Grp1_X30"
        Me.lblThreshold1_Grp1_X30.Size = New System.Drawing.Size(89, 17)
        Me.lblThreshold1_Grp1_X30.TabIndex = 1
        Me.lblThreshold1_Grp1_X30.Text = "I> Threshold"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(13, 18)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(28, 17)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "I>?"
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.ctrIHighNo_G1_X30)
        Me.GroupBox104.Controls.Add(Me.ctrIHighYes_G1_X30)
        Me.GroupBox104.Controls.Add(Me.lbl_xln3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.lbl_sec3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.ctrIHighThreshold_G1_X30)
        Me.GroupBox104.Controls.Add(Me.ctrIHighDly_G1_X30)
        Me.GroupBox104.Controls.Add(Me.lbl_tl3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.lblThreshold3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.Label176)
        Me.GroupBox104.Location = New System.Drawing.Point(8, 223)
        Me.GroupBox104.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox104.Size = New System.Drawing.Size(242, 107)
        Me.GroupBox104.TabIndex = 1
        Me.GroupBox104.TabStop = False
        '
        'ctrIHighNo_G1_X30
        '
        Me.ctrIHighNo_G1_X30.AutoSize = True
        Me.ctrIHighNo_G1_X30.Location = New System.Drawing.Point(105, 15)
        Me.ctrIHighNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighNo_G1_X30.Name = "ctrIHighNo_G1_X30"
        Me.ctrIHighNo_G1_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrIHighNo_G1_X30.TabIndex = 0
        Me.ctrIHighNo_G1_X30.Text = "No"
        Me.ctrIHighNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrIHighYes_G1_X30
        '
        Me.ctrIHighYes_G1_X30.AutoSize = True
        Me.ctrIHighYes_G1_X30.Checked = True
        Me.ctrIHighYes_G1_X30.Location = New System.Drawing.Point(165, 15)
        Me.ctrIHighYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighYes_G1_X30.Name = "ctrIHighYes_G1_X30"
        Me.ctrIHighYes_G1_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrIHighYes_G1_X30.TabIndex = 0
        Me.ctrIHighYes_G1_X30.TabStop = True
        Me.ctrIHighYes_G1_X30.Text = "Yes"
        Me.ctrIHighYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln3Grp1_X30
        '
        Me.lbl_xln3Grp1_X30.AutoSize = True
        Me.lbl_xln3Grp1_X30.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xln3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln3Grp1_X30.Name = "lbl_xln3Grp1_X30"
        Me.lbl_xln3Grp1_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln3Grp1_X30.TabIndex = 12
        Me.lbl_xln3Grp1_X30.Text = "x In"
        '
        'lbl_sec3Grp1_X30
        '
        Me.lbl_sec3Grp1_X30.AutoSize = True
        Me.lbl_sec3Grp1_X30.Location = New System.Drawing.Point(188, 74)
        Me.lbl_sec3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec3Grp1_X30.Name = "lbl_sec3Grp1_X30"
        Me.lbl_sec3Grp1_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec3Grp1_X30.TabIndex = 10
        Me.lbl_sec3Grp1_X30.Text = "s"
        '
        'ctrIHighThreshold_G1_X30
        '
        Me.ctrIHighThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrIHighThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighThreshold_G1_X30.Location = New System.Drawing.Point(105, 42)
        Me.ctrIHighThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighThreshold_G1_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIHighThreshold_G1_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIHighThreshold_G1_X30.Name = "ctrIHighThreshold_G1_X30"
        Me.ctrIHighThreshold_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIHighThreshold_G1_X30.TabIndex = 1
        Me.ctrIHighThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIHighThreshold_G1_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIHighDly_G1_X30
        '
        Me.ctrIHighDly_G1_X30.DecimalPlaces = 2
        Me.ctrIHighDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighDly_G1_X30.Location = New System.Drawing.Point(105, 72)
        Me.ctrIHighDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighDly_G1_X30.Name = "ctrIHighDly_G1_X30"
        Me.ctrIHighDly_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIHighDly_G1_X30.TabIndex = 2
        Me.ctrIHighDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl3Grp1_X30
        '
        Me.lbl_tl3Grp1_X30.AutoSize = True
        Me.lbl_tl3Grp1_X30.Location = New System.Drawing.Point(16, 74)
        Me.lbl_tl3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl3Grp1_X30.Name = "lbl_tl3Grp1_X30"
        Me.lbl_tl3Grp1_X30.Size = New System.Drawing.Size(33, 17)
        Me.lbl_tl3Grp1_X30.TabIndex = 16
        Me.lbl_tl3Grp1_X30.Text = "tI>>"
        '
        'lblThreshold3Grp1_X30
        '
        Me.lblThreshold3Grp1_X30.AutoSize = True
        Me.lblThreshold3Grp1_X30.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold3Grp1_X30.Name = "lblThreshold3Grp1_X30"
        Me.lblThreshold3Grp1_X30.Size = New System.Drawing.Size(98, 17)
        Me.lblThreshold3Grp1_X30.TabIndex = 15
        Me.lblThreshold3Grp1_X30.Text = "I>> Threshold"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(16, 17)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(37, 17)
        Me.Label176.TabIndex = 14
        Me.Label176.Text = "I>>?"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.GroupBox61)
        Me.GroupBox60.Controls.Add(Me.GroupBox62)
        Me.GroupBox60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox60.Location = New System.Drawing.Point(270, 16)
        Me.GroupBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Size = New System.Drawing.Size(266, 359)
        Me.GroupBox60.TabIndex = 26
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "Earth Fault"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.ctrEFLowTMS_G1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowIDMTCurve_G1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowDlyType_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_sec1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowDly_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_tlo1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_ktlo1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_IDMTCurve1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowNo_G1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowYes_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_xln1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowThreshold_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lblDelayType1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.lblThreshold1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.Label276)
        Me.GroupBox61.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Size = New System.Drawing.Size(251, 205)
        Me.GroupBox61.TabIndex = 3
        Me.GroupBox61.TabStop = False
        '
        'ctrEFLowTMS_G1_X30
        '
        Me.ctrEFLowTMS_G1_X30.DecimalPlaces = 2
        Me.ctrEFLowTMS_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_X30.Location = New System.Drawing.Point(113, 133)
        Me.ctrEFLowTMS_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTMS_G1_X30.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTMS_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_X30.Name = "ctrEFLowTMS_G1_X30"
        Me.ctrEFLowTMS_G1_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowTMS_G1_X30.TabIndex = 4
        Me.ctrEFLowTMS_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTMS_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G1_X30
        '
        Me.ctrEFLowIDMTCurve_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G1_X30.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G1_X30.Location = New System.Drawing.Point(113, 102)
        Me.ctrEFLowIDMTCurve_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G1_X30.Name = "ctrEFLowIDMTCurve_G1_X30"
        Me.ctrEFLowIDMTCurve_G1_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowIDMTCurve_G1_X30.TabIndex = 3
        '
        'ctrEFLowDlyType_G1_X30
        '
        Me.ctrEFLowDlyType_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G1_X30.FormattingEnabled = True
        Me.ctrEFLowDlyType_G1_X30.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G1_X30.Name = "ctrEFLowDlyType_G1_X30"
        Me.ctrEFLowDlyType_G1_X30.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowDlyType_G1_X30.TabIndex = 2
        '
        'lbl_sec1Grp1_X30
        '
        Me.lbl_sec1Grp1_X30.AutoSize = True
    End Sub

End Class
