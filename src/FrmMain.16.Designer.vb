Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Me.Label339.Text = "OFL Time Delay"
        Me.Label339.Visible = False
        Me.Panel61.Controls.Add(Me.ctrLeakageOFLNo_G1_P1_X15)
        Me.Panel61.Controls.Add(Me.ctrLeakageOFLYes_G1_P1_X15)
        Me.Panel61.Location = New System.Drawing.Point(108, 295)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(194, 30)
        Me.Panel61.TabIndex = 51
        Me.Panel61.Visible = False
        '
        'ctrLeakageOFLNo_G1_P1_X15
        '
        Me.ctrLeakageOFLNo_G1_P1_X15.AutoSize = True
        Me.ctrLeakageOFLNo_G1_P1_X15.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G1_P1_X15.Name = "ctrLeakageOFLNo_G1_P1_X15"
        Me.ctrLeakageOFLNo_G1_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageOFLNo_G1_P1_X15.TabIndex = 1
        Me.ctrLeakageOFLNo_G1_P1_X15.TabStop = True
        Me.ctrLeakageOFLNo_G1_P1_X15.Text = "No"
        Me.ctrLeakageOFLNo_G1_P1_X15.UseVisualStyleBackColor = True
        Me.ctrLeakageOFLNo_G1_P1_X15.Visible = False
        '
        'ctrLeakageOFLYes_G1_P1_X15
        '
        Me.ctrLeakageOFLYes_G1_P1_X15.AutoSize = True
        Me.ctrLeakageOFLYes_G1_P1_X15.Checked = True
        Me.ctrLeakageOFLYes_G1_P1_X15.Location = New System.Drawing.Point(101, 8)
        Me.ctrLeakageOFLYes_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G1_P1_X15.Name = "ctrLeakageOFLYes_G1_P1_X15"
        Me.ctrLeakageOFLYes_G1_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageOFLYes_G1_P1_X15.TabIndex = 2
        Me.ctrLeakageOFLYes_G1_P1_X15.TabStop = True
        Me.ctrLeakageOFLYes_G1_P1_X15.Text = "Yes"
        Me.ctrLeakageOFLYes_G1_P1_X15.UseVisualStyleBackColor = True
        Me.ctrLeakageOFLYes_G1_P1_X15.Visible = False
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(20, 307)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(104, 17)
        Me.Label340.TabIndex = 50
        Me.Label340.Text = "Leakage OFL?"
        Me.Label340.Visible = False
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.ctrAlarmResetYes_G1_P1_X15)
        Me.Panel62.Controls.Add(Me.ctrAlarmResetNo_G1_P1_X15)
        Me.Panel62.Location = New System.Drawing.Point(131, 196)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(133, 27)
        Me.Panel62.TabIndex = 49
        '
        'ctrAlarmResetYes_G1_P1_X15
        '
        Me.ctrAlarmResetYes_G1_P1_X15.AutoSize = True
        Me.ctrAlarmResetYes_G1_P1_X15.Checked = True
        Me.ctrAlarmResetYes_G1_P1_X15.Location = New System.Drawing.Point(77, 3)
        Me.ctrAlarmResetYes_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G1_P1_X15.Name = "ctrAlarmResetYes_G1_P1_X15"
        Me.ctrAlarmResetYes_G1_P1_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrAlarmResetYes_G1_P1_X15.TabIndex = 47
        Me.ctrAlarmResetYes_G1_P1_X15.TabStop = True
        Me.ctrAlarmResetYes_G1_P1_X15.Text = "Auto"
        Me.ctrAlarmResetYes_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetNo_G1_P1_X15
        '
        Me.ctrAlarmResetNo_G1_P1_X15.AutoSize = True
        Me.ctrAlarmResetNo_G1_P1_X15.Location = New System.Drawing.Point(4, 3)
        Me.ctrAlarmResetNo_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G1_P1_X15.Name = "ctrAlarmResetNo_G1_P1_X15"
        Me.ctrAlarmResetNo_G1_P1_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrAlarmResetNo_G1_P1_X15.TabIndex = 46
        Me.ctrAlarmResetNo_G1_P1_X15.TabStop = True
        Me.ctrAlarmResetNo_G1_P1_X15.Text = "Manual"
        Me.ctrAlarmResetNo_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(20, 201)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(89, 17)
        Me.Label341.TabIndex = 48
        Me.Label341.Text = "Alarm Reset"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(251, 118)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(109, 17)
        Me.Label342.TabIndex = 45
        Me.Label342.Text = "(Instantaneous)"
        '
        'cboSensitivity_G1_P1_X15
        '
        Me.cboSensitivity_G1_P1_X15.BackColor = System.Drawing.SystemColors.Window
        Me.cboSensitivity_G1_P1_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G1_P1_X15.FormattingEnabled = True
        Me.cboSensitivity_G1_P1_X15.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G1_P1_X15.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G1_P1_X15.Name = "cboSensitivity_G1_P1_X15"
        Me.cboSensitivity_G1_P1_X15.Size = New System.Drawing.Size(80, 25)
        Me.cboSensitivity_G1_P1_X15.TabIndex = 44
        '
        'nudTimeDelay_G1_P1_X15
        '
        Me.nudTimeDelay_G1_P1_X15.DecimalPlaces = 1
        Me.nudTimeDelay_G1_P1_X15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G1_P1_X15.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G1_P1_X15.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G1_P1_X15.Name = "nudTimeDelay_G1_P1_X15"
        Me.nudTimeDelay_G1_P1_X15.Size = New System.Drawing.Size(80, 25)
        Me.nudTimeDelay_G1_P1_X15.TabIndex = 43
        Me.nudTimeDelay_G1_P1_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G1_P1_X15
        '
        Me.cboThreshold_G1_P1_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G1_P1_X15.FormattingEnabled = True
        Me.cboThreshold_G1_P1_X15.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G1_P1_X15.Location = New System.Drawing.Point(135, 227)
        Me.cboThreshold_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G1_P1_X15.Name = "cboThreshold_G1_P1_X15"
        Me.cboThreshold_G1_P1_X15.Size = New System.Drawing.Size(80, 25)
        Me.cboThreshold_G1_P1_X15.TabIndex = 7
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.ctrLeakageNo_G1_P1_X15)
        Me.Panel63.Controls.Add(Me.ctrLeakageYes_G1_P1_X15)
        Me.Panel63.Location = New System.Drawing.Point(108, 25)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(194, 30)
        Me.Panel63.TabIndex = 42
        '
        'ctrLeakageNo_G1_P1_X15
        '
        Me.ctrLeakageNo_G1_P1_X15.AutoSize = True
        Me.ctrLeakageNo_G1_P1_X15.Location = New System.Drawing.Point(28, 6)
        Me.ctrLeakageNo_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G1_P1_X15.Name = "ctrLeakageNo_G1_P1_X15"
        Me.ctrLeakageNo_G1_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageNo_G1_P1_X15.TabIndex = 1
        Me.ctrLeakageNo_G1_P1_X15.TabStop = True
        Me.ctrLeakageNo_G1_P1_X15.Text = "No"
        Me.ctrLeakageNo_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageYes_G1_P1_X15
        '
        Me.ctrLeakageYes_G1_P1_X15.AutoSize = True
        Me.ctrLeakageYes_G1_P1_X15.Checked = True
        Me.ctrLeakageYes_G1_P1_X15.Location = New System.Drawing.Point(101, 6)
        Me.ctrLeakageYes_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G1_P1_X15.Name = "ctrLeakageYes_G1_P1_X15"
        Me.ctrLeakageYes_G1_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageYes_G1_P1_X15.TabIndex = 2
        Me.ctrLeakageYes_G1_P1_X15.TabStop = True
        Me.ctrLeakageYes_G1_P1_X15.Text = "Yes"
        Me.ctrLeakageYes_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(218, 230)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(21, 17)
        Me.Label344.TabIndex = 41
        Me.Label344.Text = "%"
        '
        'ctrAlarmNo_G1_P1_X15
        '
        Me.ctrAlarmNo_G1_P1_X15.AutoSize = True
        Me.ctrAlarmNo_G1_P1_X15.Location = New System.Drawing.Point(135, 174)
        Me.ctrAlarmNo_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G1_P1_X15.Name = "ctrAlarmNo_G1_P1_X15"
        Me.ctrAlarmNo_G1_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrAlarmNo_G1_P1_X15.TabIndex = 5
        Me.ctrAlarmNo_G1_P1_X15.TabStop = True
        Me.ctrAlarmNo_G1_P1_X15.Text = "No"
        Me.ctrAlarmNo_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G1_P1_X15
        '
        Me.ctrAlarmYes_G1_P1_X15.AutoSize = True
        Me.ctrAlarmYes_G1_P1_X15.Checked = True
        Me.ctrAlarmYes_G1_P1_X15.Location = New System.Drawing.Point(208, 174)
        Me.ctrAlarmYes_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G1_P1_X15.Name = "ctrAlarmYes_G1_P1_X15"
        Me.ctrAlarmYes_G1_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrAlarmYes_G1_P1_X15.TabIndex = 6
        Me.ctrAlarmYes_G1_P1_X15.TabStop = True
        Me.ctrAlarmYes_G1_P1_X15.Text = "Yes"
        Me.ctrAlarmYes_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(20, 228)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(73, 17)
        Me.Label345.TabIndex = 38
        Me.Label345.Text = "Threshold"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(20, 176)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(58, 17)
        Me.Label346.TabIndex = 37
        Me.Label346.Text = "Alarm ?"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(218, 117)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(34, 17)
        Me.Label347.TabIndex = 28
        Me.Label347.Text = "Sec"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(218, 94)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(17, 17)
        Me.Label348.TabIndex = 26
        Me.Label348.Text = "A"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(20, 117)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(81, 17)
        Me.Label349.TabIndex = 21
        Me.Label349.Text = "Time Delay"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(20, 93)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(73, 17)
        Me.Label350.TabIndex = 17
        Me.Label350.Text = "Sensitivity"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(20, 35)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(71, 17)
        Me.Label351.TabIndex = 13
        Me.Label351.Text = "Leakage?"
        '
        'btnWriteProGrp1Set_X15
        '
        Me.btnWriteProGrp1Set_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp1Set_X15.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp1Set_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp1Set_X15.Name = "btnWriteProGrp1Set_X15"
        Me.btnWriteProGrp1Set_X15.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp1Set_X15.TabIndex = 15
        Me.btnWriteProGrp1Set_X15.Text = "Write Protection Group 1 Settings"
        Me.btnWriteProGrp1Set_X15.UseVisualStyleBackColor = True
        '
        'UiTabPage36
        '
        Me.UiTabPage36.Controls.Add(Me.Panel64)
        Me.UiTabPage36.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage36.Name = "UiTabPage36"
        Me.UiTabPage36.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage36.TabStop = True
        Me.UiTabPage36.Text = "Protection Group 2"
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.GroupBox137)
        Me.Panel64.Controls.Add(Me.GroupBox138)
        Me.Panel64.Controls.Add(Me.btnWriteProGrp2Set_X15)
        Me.Panel64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel64.Location = New System.Drawing.Point(0, 0)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(816, 537)
        Me.Panel64.TabIndex = 0
        '
        'GroupBox137
        '
        Me.GroupBox137.Controls.Add(Me.Panel65)
        Me.GroupBox137.Controls.Add(Me.Label352)
        Me.GroupBox137.Controls.Add(Me.Panel66)
        Me.GroupBox137.Controls.Add(Me.Label353)
        Me.GroupBox137.Controls.Add(Me.Panel67)
        Me.GroupBox137.Controls.Add(Me.Label354)
        Me.GroupBox137.Controls.Add(Me.Panel68)
        Me.GroupBox137.Controls.Add(Me.Label355)
        Me.GroupBox137.Controls.Add(Me.Label356)
        Me.GroupBox137.Controls.Add(Me.cboSensitivity_G2_P2_X15)
        Me.GroupBox137.Controls.Add(Me.nudTimeDelay_G2_P2_X15)
        Me.GroupBox137.Controls.Add(Me.cboThreshold_G2_P2_X15)
        Me.GroupBox137.Controls.Add(Me.Panel69)
        Me.GroupBox137.Controls.Add(Me.Label357)
        Me.GroupBox137.Controls.Add(Me.ctrAlarmNo_G2_P2_X15)
        Me.GroupBox137.Controls.Add(Me.ctrAlarmYes_G2_P2_X15)
        Me.GroupBox137.Controls.Add(Me.Label358)
        Me.GroupBox137.Controls.Add(Me.Label359)
        Me.GroupBox137.Controls.Add(Me.Label360)
        Me.GroupBox137.Controls.Add(Me.Label361)
        Me.GroupBox137.Controls.Add(Me.Label362)
        Me.GroupBox137.Controls.Add(Me.Label364)
        Me.GroupBox137.Controls.Add(Me.Label365)
        Me.GroupBox137.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox137.Location = New System.Drawing.Point(425, 15)
        Me.GroupBox137.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox137.Name = "GroupBox137"
        Me.GroupBox137.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox137.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox137.TabIndex = 32
        Me.GroupBox137.TabStop = False
        Me.GroupBox137.Text = "Protection 2"
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.ctrInTripResetManual_G2_P2_X15)
        Me.Panel65.Controls.Add(Me.ctrInTripResetAuto_G2_P2_X15)
        Me.Panel65.Location = New System.Drawing.Point(129, 58)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(177, 30)
        Me.Panel65.TabIndex = 67
        '
        'ctrInTripResetManual_G2_P2_X15
        '
        Me.ctrInTripResetManual_G2_P2_X15.AutoSize = True
        Me.ctrInTripResetManual_G2_P2_X15.Location = New System.Drawing.Point(9, 6)
        Me.ctrInTripResetManual_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G2_P2_X15.Name = "ctrInTripResetManual_G2_P2_X15"
        Me.ctrInTripResetManual_G2_P2_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrInTripResetManual_G2_P2_X15.TabIndex = 1
        Me.ctrInTripResetManual_G2_P2_X15.TabStop = True
        Me.ctrInTripResetManual_G2_P2_X15.Text = "Manual"
        Me.ctrInTripResetManual_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G2_P2_X15
        '
        Me.ctrInTripResetAuto_G2_P2_X15.AutoSize = True
        Me.ctrInTripResetAuto_G2_P2_X15.Checked = True
        Me.ctrInTripResetAuto_G2_P2_X15.Location = New System.Drawing.Point(82, 6)
        Me.ctrInTripResetAuto_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G2_P2_X15.Name = "ctrInTripResetAuto_G2_P2_X15"
        Me.ctrInTripResetAuto_G2_P2_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrInTripResetAuto_G2_P2_X15.TabIndex = 2
        Me.ctrInTripResetAuto_G2_P2_X15.TabStop = True
        Me.ctrInTripResetAuto_G2_P2_X15.Text = "Auto"
        Me.ctrInTripResetAuto_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(19, 65)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(75, 17)
        Me.Label352.TabIndex = 66
        Me.Label352.Text = "Trip Reset"
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.ctrOFLTimeDelayNo_G2_P2_X15)
        Me.Panel66.Controls.Add(Me.ctrOFLTimeDelayYes_G2_P2_X15)
        Me.Panel66.Location = New System.Drawing.Point(109, 303)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(142, 30)
        Me.Panel66.TabIndex = 65
        Me.Panel66.Visible = False
        '
        'ctrOFLTimeDelayNo_G2_P2_X15
        '
        Me.ctrOFLTimeDelayNo_G2_P2_X15.AutoSize = True
        Me.ctrOFLTimeDelayNo_G2_P2_X15.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G2_P2_X15.Name = "ctrOFLTimeDelayNo_G2_P2_X15"
        Me.ctrOFLTimeDelayNo_G2_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrOFLTimeDelayNo_G2_P2_X15.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G2_P2_X15.TabStop = True
        Me.ctrOFLTimeDelayNo_G2_P2_X15.Text = "No"
        Me.ctrOFLTimeDelayNo_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G2_P2_X15
        '
        Me.ctrOFLTimeDelayYes_G2_P2_X15.AutoSize = True
        Me.ctrOFLTimeDelayYes_G2_P2_X15.Checked = True
        Me.ctrOFLTimeDelayYes_G2_P2_X15.Location = New System.Drawing.Point(86, 8)
        Me.ctrOFLTimeDelayYes_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G2_P2_X15.Name = "ctrOFLTimeDelayYes_G2_P2_X15"
        Me.ctrOFLTimeDelayYes_G2_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrOFLTimeDelayYes_G2_P2_X15.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G2_P2_X15.TabStop = True
        Me.ctrOFLTimeDelayYes_G2_P2_X15.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(14, 312)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(113, 17)
        Me.Label353.TabIndex = 62
        Me.Label353.Text = "OFL Time Delay"
        Me.Label353.Visible = False
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.ctrLeakageOFLNo_G2_P2_X15)
        Me.Panel67.Controls.Add(Me.ctrLeakageOFLYes_G2_P2_X15)
        Me.Panel67.Location = New System.Drawing.Point(102, 276)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(194, 30)
        Me.Panel67.TabIndex = 61
        Me.Panel67.Visible = False
        '
        'ctrLeakageOFLNo_G2_P2_X15
        '
        Me.ctrLeakageOFLNo_G2_P2_X15.AutoSize = True
        Me.ctrLeakageOFLNo_G2_P2_X15.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G2_P2_X15.Name = "ctrLeakageOFLNo_G2_P2_X15"
        Me.ctrLeakageOFLNo_G2_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageOFLNo_G2_P2_X15.TabIndex = 1
        Me.ctrLeakageOFLNo_G2_P2_X15.TabStop = True
        Me.ctrLeakageOFLNo_G2_P2_X15.Text = "No"
        Me.ctrLeakageOFLNo_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G2_P2_X15
        '
        Me.ctrLeakageOFLYes_G2_P2_X15.AutoSize = True
        Me.ctrLeakageOFLYes_G2_P2_X15.Checked = True
        Me.ctrLeakageOFLYes_G2_P2_X15.Location = New System.Drawing.Point(93, 8)
        Me.ctrLeakageOFLYes_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G2_P2_X15.Name = "ctrLeakageOFLYes_G2_P2_X15"
        Me.ctrLeakageOFLYes_G2_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageOFLYes_G2_P2_X15.TabIndex = 2
        Me.ctrLeakageOFLYes_G2_P2_X15.TabStop = True
        Me.ctrLeakageOFLYes_G2_P2_X15.Text = "Yes"
        Me.ctrLeakageOFLYes_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(14, 288)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(104, 17)
        Me.Label354.TabIndex = 60
        Me.Label354.Text = "Leakage OFL?"
        Me.Label354.Visible = False
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.ctrAlarmResetNo_G2_P2_X15)
        Me.Panel68.Controls.Add(Me.ctrAlarmResetYes_G2_P2_X15)
        Me.Panel68.Location = New System.Drawing.Point(133, 197)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(143, 31)
        Me.Panel68.TabIndex = 52
        '
        'ctrAlarmResetNo_G2_P2_X15
        '
        Me.ctrAlarmResetNo_G2_P2_X15.AutoSize = True
        Me.ctrAlarmResetNo_G2_P2_X15.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G2_P2_X15.Name = "ctrAlarmResetNo_G2_P2_X15"
        Me.ctrAlarmResetNo_G2_P2_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrAlarmResetNo_G2_P2_X15.TabIndex = 49
        Me.ctrAlarmResetNo_G2_P2_X15.TabStop = True
        Me.ctrAlarmResetNo_G2_P2_X15.Text = "Manual"
        Me.ctrAlarmResetNo_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G2_P2_X15
        '
        Me.ctrAlarmResetYes_G2_P2_X15.AutoSize = True
        Me.ctrAlarmResetYes_G2_P2_X15.Checked = True
        Me.ctrAlarmResetYes_G2_P2_X15.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G2_P2_X15.Name = "ctrAlarmResetYes_G2_P2_X15"
        Me.ctrAlarmResetYes_G2_P2_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrAlarmResetYes_G2_P2_X15.TabIndex = 50
        Me.ctrAlarmResetYes_G2_P2_X15.TabStop = True
        Me.ctrAlarmResetYes_G2_P2_X15.Text = "Auto"
        Me.ctrAlarmResetYes_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(20, 203)
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(89, 17)
        Me.Label355.TabIndex = 51
        Me.Label355.Text = "Alarm Reset"
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(251, 118)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(109, 17)
        Me.Label356.TabIndex = 48
        Me.Label356.Text = "(Instantaneous)"
        '
        'cboSensitivity_G2_P2_X15
        '
        Me.cboSensitivity_G2_P2_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G2_P2_X15.FormattingEnabled = True
        Me.cboSensitivity_G2_P2_X15.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G2_P2_X15.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G2_P2_X15.Name = "cboSensitivity_G2_P2_X15"
        Me.cboSensitivity_G2_P2_X15.Size = New System.Drawing.Size(80, 25)
        Me.cboSensitivity_G2_P2_X15.TabIndex = 47
        '
        'nudTimeDelay_G2_P2_X15
        '
        Me.nudTimeDelay_G2_P2_X15.DecimalPlaces = 1
        Me.nudTimeDelay_G2_P2_X15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G2_P2_X15.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G2_P2_X15.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G2_P2_X15.Name = "nudTimeDelay_G2_P2_X15"
        Me.nudTimeDelay_G2_P2_X15.Size = New System.Drawing.Size(80, 25)
        Me.nudTimeDelay_G2_P2_X15.TabIndex = 45
        Me.nudTimeDelay_G2_P2_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G2_P2_X15
        '
        Me.cboThreshold_G2_P2_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G2_P2_X15.FormattingEnabled = True
        Me.cboThreshold_G2_P2_X15.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G2_P2_X15.Location = New System.Drawing.Point(135, 229)
        Me.cboThreshold_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G2_P2_X15.Name = "cboThreshold_G2_P2_X15"
        Me.cboThreshold_G2_P2_X15.Size = New System.Drawing.Size(79, 25)
        Me.cboThreshold_G2_P2_X15.TabIndex = 14
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.ctrLeakageNo_G2_P2_X15)
        Me.Panel69.Controls.Add(Me.ctrLeakageYes_G2_P2_X15)
        Me.Panel69.Location = New System.Drawing.Point(129, 32)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(177, 25)
        Me.Panel69.TabIndex = 42
        '
        'ctrLeakageNo_G2_P2_X15
        '
        Me.ctrLeakageNo_G2_P2_X15.AutoSize = True
        Me.ctrLeakageNo_G2_P2_X15.Location = New System.Drawing.Point(8, 2)
        Me.ctrLeakageNo_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G2_P2_X15.Name = "ctrLeakageNo_G2_P2_X15"
        Me.ctrLeakageNo_G2_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageNo_G2_P2_X15.TabIndex = 8
        Me.ctrLeakageNo_G2_P2_X15.Text = "No"
        Me.ctrLeakageNo_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageYes_G2_P2_X15
        '
        Me.ctrLeakageYes_G2_P2_X15.AutoSize = True
        Me.ctrLeakageYes_G2_P2_X15.Checked = True
        Me.ctrLeakageYes_G2_P2_X15.Location = New System.Drawing.Point(81, 2)
        Me.ctrLeakageYes_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G2_P2_X15.Name = "ctrLeakageYes_G2_P2_X15"
        Me.ctrLeakageYes_G2_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageYes_G2_P2_X15.TabIndex = 9
        Me.ctrLeakageYes_G2_P2_X15.TabStop = True
        Me.ctrLeakageYes_G2_P2_X15.Text = "Yes"
        Me.ctrLeakageYes_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(217, 232)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(21, 17)
        Me.Label357.TabIndex = 41
        Me.Label357.Text = "%"
        '
        'ctrAlarmNo_G2_P2_X15
        '
        Me.ctrAlarmNo_G2_P2_X15.AutoSize = True
        Me.ctrAlarmNo_G2_P2_X15.Location = New System.Drawing.Point(137, 176)
        Me.ctrAlarmNo_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G2_P2_X15.Name = "ctrAlarmNo_G2_P2_X15"
        Me.ctrAlarmNo_G2_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrAlarmNo_G2_P2_X15.TabIndex = 12
        Me.ctrAlarmNo_G2_P2_X15.Text = "No"
        Me.ctrAlarmNo_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G2_P2_X15
        '
        Me.ctrAlarmYes_G2_P2_X15.AutoSize = True
        Me.ctrAlarmYes_G2_P2_X15.Checked = True
        Me.ctrAlarmYes_G2_P2_X15.Location = New System.Drawing.Point(210, 176)
        Me.ctrAlarmYes_G2_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G2_P2_X15.Name = "ctrAlarmYes_G2_P2_X15"
        Me.ctrAlarmYes_G2_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrAlarmYes_G2_P2_X15.TabIndex = 13
        Me.ctrAlarmYes_G2_P2_X15.TabStop = True
        Me.ctrAlarmYes_G2_P2_X15.Text = "Yes"
        Me.ctrAlarmYes_G2_P2_X15.UseVisualStyleBackColor = True
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(19, 230)
        Me.Label358.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(73, 17)
        Me.Label358.TabIndex = 38
        Me.Label358.Text = "Threshold"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(20, 178)
        Me.Label359.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(58, 17)
        Me.Label359.TabIndex = 37
        Me.Label359.Text = "Alarm ?"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(218, 117)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(34, 17)
        Me.Label360.TabIndex = 28
        Me.Label360.Text = "Sec"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(218, 94)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(17, 17)
        Me.Label361.TabIndex = 26
        Me.Label361.Text = "A"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(20, 117)
        Me.Label362.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(81, 17)
        Me.Label362.TabIndex = 21
        Me.Label362.Text = "Time Delay"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(20, 93)
        Me.Label364.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(73, 17)
        Me.Label364.TabIndex = 17
        Me.Label364.Text = "Sensitivity"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(20, 37)
        Me.Label365.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(71, 17)
        Me.Label365.TabIndex = 13
        Me.Label365.Text = "Leakage?"
        '
        'GroupBox138
        '
        Me.GroupBox138.Controls.Add(Me.Panel70)
        Me.GroupBox138.Controls.Add(Me.Label366)
        Me.GroupBox138.Controls.Add(Me.Panel71)
        Me.GroupBox138.Controls.Add(Me.Label367)
        Me.GroupBox138.Controls.Add(Me.Panel72)
        Me.GroupBox138.Controls.Add(Me.Label370)
        Me.GroupBox138.Controls.Add(Me.Panel73)
        Me.GroupBox138.Controls.Add(Me.Label371)
        Me.GroupBox138.Controls.Add(Me.Label372)
        Me.GroupBox138.Controls.Add(Me.cboSensitivity_G2_P1_X15)
        Me.GroupBox138.Controls.Add(Me.nudTimeDelay_G2_P1_X15)
        Me.GroupBox138.Controls.Add(Me.cboThreshold_G2_P1_X15)
        Me.GroupBox138.Controls.Add(Me.Panel74)
        Me.GroupBox138.Controls.Add(Me.Label373)
        Me.GroupBox138.Controls.Add(Me.ctrAlarmNo_G2_P1_X15)
        Me.GroupBox138.Controls.Add(Me.ctrAlarmYes_G2_P1_X15)
        Me.GroupBox138.Controls.Add(Me.Label379)
        Me.GroupBox138.Controls.Add(Me.Label381)
        Me.GroupBox138.Controls.Add(Me.Label383)
        Me.GroupBox138.Controls.Add(Me.Label384)
        Me.GroupBox138.Controls.Add(Me.Label385)
        Me.GroupBox138.Controls.Add(Me.Label386)
        Me.GroupBox138.Controls.Add(Me.Label387)
        Me.GroupBox138.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox138.Location = New System.Drawing.Point(29, 15)
        Me.GroupBox138.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox138.Name = "GroupBox138"
        Me.GroupBox138.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox138.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox138.TabIndex = 31
        Me.GroupBox138.TabStop = False
        Me.GroupBox138.Text = "Protection 1"
        '
        'Panel70
        '
        Me.Panel70.Controls.Add(Me.ctrInTripResetManual_G2_P1_X15)
        Me.Panel70.Controls.Add(Me.ctrInTripResetAuto_G2_P1_X15)
        Me.Panel70.Location = New System.Drawing.Point(108, 55)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(194, 30)
        Me.Panel70.TabIndex = 62
        '
        'ctrInTripResetManual_G2_P1_X15
        '
        Me.ctrInTripResetManual_G2_P1_X15.AutoSize = True
        Me.ctrInTripResetManual_G2_P1_X15.Location = New System.Drawing.Point(28, 6)
        Me.ctrInTripResetManual_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G2_P1_X15.Name = "ctrInTripResetManual_G2_P1_X15"
        Me.ctrInTripResetManual_G2_P1_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrInTripResetManual_G2_P1_X15.TabIndex = 1
        Me.ctrInTripResetManual_G2_P1_X15.TabStop = True
        Me.ctrInTripResetManual_G2_P1_X15.Text = "Manual"
        Me.ctrInTripResetManual_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G2_P1_X15
        '
        Me.ctrInTripResetAuto_G2_P1_X15.AutoSize = True
        Me.ctrInTripResetAuto_G2_P1_X15.Checked = True
        Me.ctrInTripResetAuto_G2_P1_X15.Location = New System.Drawing.Point(101, 6)
        Me.ctrInTripResetAuto_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G2_P1_X15.Name = "ctrInTripResetAuto_G2_P1_X15"
        Me.ctrInTripResetAuto_G2_P1_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrInTripResetAuto_G2_P1_X15.TabIndex = 2
        Me.ctrInTripResetAuto_G2_P1_X15.TabStop = True
        Me.ctrInTripResetAuto_G2_P1_X15.Text = "Auto"
        Me.ctrInTripResetAuto_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(20, 64)
        Me.Label366.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(75, 17)
        Me.Label366.TabIndex = 61
        Me.Label366.Text = "Trip Reset"
        '
        'Panel71
        '
        Me.Panel71.Controls.Add(Me.ctrOFLTimeDelayNo_G2_P1_X15)
        Me.Panel71.Controls.Add(Me.ctrOFLTimeDelayYes_G2_P1_X15)
        Me.Panel71.Location = New System.Drawing.Point(112, 303)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(142, 30)
        Me.Panel71.TabIndex = 60
        Me.Panel71.Visible = False
        '
        'ctrOFLTimeDelayNo_G2_P1_X15
        '
        Me.ctrOFLTimeDelayNo_G2_P1_X15.AutoSize = True
        Me.ctrOFLTimeDelayNo_G2_P1_X15.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G2_P1_X15.Name = "ctrOFLTimeDelayNo_G2_P1_X15"
        Me.ctrOFLTimeDelayNo_G2_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrOFLTimeDelayNo_G2_P1_X15.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G2_P1_X15.TabStop = True
        Me.ctrOFLTimeDelayNo_G2_P1_X15.Text = "No"
        Me.ctrOFLTimeDelayNo_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G2_P1_X15
        '
        Me.ctrOFLTimeDelayYes_G2_P1_X15.AutoSize = True
        Me.ctrOFLTimeDelayYes_G2_P1_X15.Checked = True
        Me.ctrOFLTimeDelayYes_G2_P1_X15.Location = New System.Drawing.Point(86, 8)
        Me.ctrOFLTimeDelayYes_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G2_P1_X15.Name = "ctrOFLTimeDelayYes_G2_P1_X15"
        Me.ctrOFLTimeDelayYes_G2_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrOFLTimeDelayYes_G2_P1_X15.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G2_P1_X15.TabStop = True
        Me.ctrOFLTimeDelayYes_G2_P1_X15.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(18, 312)
        Me.Label367.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(113, 17)
        Me.Label367.TabIndex = 57
        Me.Label367.Text = "OFL Time Delay"
        Me.Label367.Visible = False
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.ctrLeakageOFLNo_G2_P1_X15)
        Me.Panel72.Controls.Add(Me.ctrLeakageOFLYes_G2_P1_X15)
        Me.Panel72.Location = New System.Drawing.Point(106, 276)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(194, 30)
        Me.Panel72.TabIndex = 56
        Me.Panel72.Visible = False
        '
        'ctrLeakageOFLNo_G2_P1_X15
        '
        Me.ctrLeakageOFLNo_G2_P1_X15.AutoSize = True
        Me.ctrLeakageOFLNo_G2_P1_X15.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G2_P1_X15.Name = "ctrLeakageOFLNo_G2_P1_X15"
        Me.ctrLeakageOFLNo_G2_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageOFLNo_G2_P1_X15.TabIndex = 1
        Me.ctrLeakageOFLNo_G2_P1_X15.TabStop = True
        Me.ctrLeakageOFLNo_G2_P1_X15.Text = "No"
        Me.ctrLeakageOFLNo_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G2_P1_X15
        '
        Me.ctrLeakageOFLYes_G2_P1_X15.AutoSize = True
        Me.ctrLeakageOFLYes_G2_P1_X15.Checked = True
        Me.ctrLeakageOFLYes_G2_P1_X15.Location = New System.Drawing.Point(93, 8)
        Me.ctrLeakageOFLYes_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G2_P1_X15.Name = "ctrLeakageOFLYes_G2_P1_X15"
        Me.ctrLeakageOFLYes_G2_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageOFLYes_G2_P1_X15.TabIndex = 2
        Me.ctrLeakageOFLYes_G2_P1_X15.TabStop = True
        Me.ctrLeakageOFLYes_G2_P1_X15.Text = "Yes"
        Me.ctrLeakageOFLYes_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(18, 288)
        Me.Label370.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(104, 17)
        Me.Label370.TabIndex = 55
        Me.Label370.Text = "Leakage OFL?"
        Me.Label370.Visible = False
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.ctrAlarmResetNo_G2_P1_X15)
        Me.Panel73.Controls.Add(Me.ctrAlarmResetYes_G2_P1_X15)
        Me.Panel73.Location = New System.Drawing.Point(131, 195)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(138, 26)
        Me.Panel73.TabIndex = 52
        '
        'ctrAlarmResetNo_G2_P1_X15
        '
        Me.ctrAlarmResetNo_G2_P1_X15.AutoSize = True
        Me.ctrAlarmResetNo_G2_P1_X15.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G2_P1_X15.Name = "ctrAlarmResetNo_G2_P1_X15"
        Me.ctrAlarmResetNo_G2_P1_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrAlarmResetNo_G2_P1_X15.TabIndex = 49
        Me.ctrAlarmResetNo_G2_P1_X15.TabStop = True
        Me.ctrAlarmResetNo_G2_P1_X15.Text = "Manual"
        Me.ctrAlarmResetNo_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G2_P1_X15
        '
        Me.ctrAlarmResetYes_G2_P1_X15.AutoSize = True
        Me.ctrAlarmResetYes_G2_P1_X15.Checked = True
        Me.ctrAlarmResetYes_G2_P1_X15.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G2_P1_X15.Name = "ctrAlarmResetYes_G2_P1_X15"
        Me.ctrAlarmResetYes_G2_P1_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrAlarmResetYes_G2_P1_X15.TabIndex = 50
        Me.ctrAlarmResetYes_G2_P1_X15.TabStop = True
        Me.ctrAlarmResetYes_G2_P1_X15.Text = "Auto"
        Me.ctrAlarmResetYes_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(20, 201)
        Me.Label371.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(89, 17)
        Me.Label371.TabIndex = 51
        Me.Label371.Text = "Alarm Reset"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(251, 118)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(109, 17)
        Me.Label372.TabIndex = 47
        Me.Label372.Text = "(Instantaneous)"
        '
        'cboSensitivity_G2_P1_X15
        '
        Me.cboSensitivity_G2_P1_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G2_P1_X15.FormattingEnabled = True
        Me.cboSensitivity_G2_P1_X15.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G2_P1_X15.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G2_P1_X15.Name = "cboSensitivity_G2_P1_X15"
        Me.cboSensitivity_G2_P1_X15.Size = New System.Drawing.Size(80, 25)
        Me.cboSensitivity_G2_P1_X15.TabIndex = 46
        '
        'nudTimeDelay_G2_P1_X15
        '
        Me.nudTimeDelay_G2_P1_X15.DecimalPlaces = 1
        Me.nudTimeDelay_G2_P1_X15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G2_P1_X15.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G2_P1_X15.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G2_P1_X15.Name = "nudTimeDelay_G2_P1_X15"
        Me.nudTimeDelay_G2_P1_X15.Size = New System.Drawing.Size(80, 25)
        Me.nudTimeDelay_G2_P1_X15.TabIndex = 45
        Me.nudTimeDelay_G2_P1_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G2_P1_X15
        '
        Me.cboThreshold_G2_P1_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G2_P1_X15.FormattingEnabled = True
        Me.cboThreshold_G2_P1_X15.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G2_P1_X15.Location = New System.Drawing.Point(135, 227)
        Me.cboThreshold_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G2_P1_X15.Name = "cboThreshold_G2_P1_X15"
        Me.cboThreshold_G2_P1_X15.Size = New System.Drawing.Size(80, 25)
        Me.cboThreshold_G2_P1_X15.TabIndex = 7
        '
        'Panel74
        '
        Me.Panel74.Controls.Add(Me.ctrLeakageNo_G2_P1_X15)
        Me.Panel74.Controls.Add(Me.ctrLeakageYes_G2_P1_X15)
        Me.Panel74.Location = New System.Drawing.Point(132, 26)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(168, 27)
        Me.Panel74.TabIndex = 42
        '
        'ctrLeakageNo_G2_P1_X15
        '
        Me.ctrLeakageNo_G2_P1_X15.AutoSize = True
        Me.ctrLeakageNo_G2_P1_X15.Location = New System.Drawing.Point(4, 5)
        Me.ctrLeakageNo_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G2_P1_X15.Name = "ctrLeakageNo_G2_P1_X15"
        Me.ctrLeakageNo_G2_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageNo_G2_P1_X15.TabIndex = 1
        Me.ctrLeakageNo_G2_P1_X15.Text = "No"
        Me.ctrLeakageNo_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageYes_G2_P1_X15
        '
        Me.ctrLeakageYes_G2_P1_X15.AutoSize = True
        Me.ctrLeakageYes_G2_P1_X15.Checked = True
        Me.ctrLeakageYes_G2_P1_X15.Location = New System.Drawing.Point(77, 5)
        Me.ctrLeakageYes_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G2_P1_X15.Name = "ctrLeakageYes_G2_P1_X15"
        Me.ctrLeakageYes_G2_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageYes_G2_P1_X15.TabIndex = 2
        Me.ctrLeakageYes_G2_P1_X15.TabStop = True
        Me.ctrLeakageYes_G2_P1_X15.Text = "Yes"
        Me.ctrLeakageYes_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(218, 230)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(21, 17)
        Me.Label373.TabIndex = 41
        Me.Label373.Text = "%"
        '
        'ctrAlarmNo_G2_P1_X15
        '
        Me.ctrAlarmNo_G2_P1_X15.AutoSize = True
        Me.ctrAlarmNo_G2_P1_X15.Location = New System.Drawing.Point(135, 174)
        Me.ctrAlarmNo_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G2_P1_X15.Name = "ctrAlarmNo_G2_P1_X15"
        Me.ctrAlarmNo_G2_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrAlarmNo_G2_P1_X15.TabIndex = 5
        Me.ctrAlarmNo_G2_P1_X15.Text = "No"
        Me.ctrAlarmNo_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G2_P1_X15
        '
        Me.ctrAlarmYes_G2_P1_X15.AutoSize = True
        Me.ctrAlarmYes_G2_P1_X15.Checked = True
        Me.ctrAlarmYes_G2_P1_X15.Location = New System.Drawing.Point(208, 174)
        Me.ctrAlarmYes_G2_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G2_P1_X15.Name = "ctrAlarmYes_G2_P1_X15"
        Me.ctrAlarmYes_G2_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrAlarmYes_G2_P1_X15.TabIndex = 6
        Me.ctrAlarmYes_G2_P1_X15.TabStop = True
        Me.ctrAlarmYes_G2_P1_X15.Text = "Yes"
        Me.ctrAlarmYes_G2_P1_X15.UseVisualStyleBackColor = True
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(20, 228)
        Me.Label379.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(73, 17)
        Me.Label379.TabIndex = 38
        Me.Label379.Text = "Threshold"
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(20, 176)
        Me.Label381.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(58, 17)
        Me.Label381.TabIndex = 37
        Me.Label381.Text = "Alarm ?"
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(218, 117)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(34, 17)
        Me.Label383.TabIndex = 28
        Me.Label383.Text = "Sec"
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(218, 94)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(17, 17)
        Me.Label384.TabIndex = 26
        Me.Label384.Text = "A"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(20, 117)
        Me.Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(81, 17)
        Me.Label385.TabIndex = 21
        Me.Label385.Text = "Time Delay"
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(20, 93)
        Me.Label386.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(73, 17)
        Me.Label386.TabIndex = 17
        Me.Label386.Text = "Sensitivity"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(20, 35)
        Me.Label387.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(71, 17)
        Me.Label387.TabIndex = 13
        Me.Label387.Text = "Leakage?"
        '
        'btnWriteProGrp2Set_X15
        '
        Me.btnWriteProGrp2Set_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp2Set_X15.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp2Set_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp2Set_X15.Name = "btnWriteProGrp2Set_X15"
        Me.btnWriteProGrp2Set_X15.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp2Set_X15.TabIndex = 15
        Me.btnWriteProGrp2Set_X15.Text = "Write Protection Group 2 Settings"
        Me.btnWriteProGrp2Set_X15.UseVisualStyleBackColor = True
        '
        'UiTabPage37
        '
        Me.UiTabPage37.Controls.Add(Me.Panel75)
        Me.UiTabPage37.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage37.Name = "UiTabPage37"
        Me.UiTabPage37.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage37.TabStop = True
        Me.UiTabPage37.Text = "Input"
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.btnWriteInputSet_X15)
        Me.Panel75.Controls.Add(Me.GroupBox139)
        Me.Panel75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel75.Location = New System.Drawing.Point(0, 0)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(816, 537)
        Me.Panel75.TabIndex = 0
        '
        'btnWriteInputSet_X15
        '
        Me.btnWriteInputSet_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteInputSet_X15.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteInputSet_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteInputSet_X15.Name = "btnWriteInputSet_X15"
        Me.btnWriteInputSet_X15.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteInputSet_X15.TabIndex = 7
        Me.btnWriteInputSet_X15.Text = "Write Input Settings"
        Me.btnWriteInputSet_X15.UseVisualStyleBackColor = True
        '
        'GroupBox139
        '
        Me.GroupBox139.Controls.Add(Me.lblTCSDelay_X15)
        Me.GroupBox139.Controls.Add(Me.lblTCSDelaySec_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1TCSDelay_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1OutputContact_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1Type_X15)
        Me.GroupBox139.Controls.Add(Me.Label390)
        Me.GroupBox139.Controls.Add(Me.lblTimerDelay_X15)
        Me.GroupBox139.Controls.Add(Me.lblTimerDelaySec_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1TimerDelay_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1Alarm_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1Trip_X15)
        Me.GroupBox139.Controls.Add(Me.ctrIp1Func_X15)
        Me.GroupBox139.Controls.Add(Me.Label393)
        Me.GroupBox139.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox139.Location = New System.Drawing.Point(23, 19)
        Me.GroupBox139.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox139.Name = "GroupBox139"
        Me.GroupBox139.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox139.Size = New System.Drawing.Size(279, 298)
        Me.GroupBox139.TabIndex = 14
        Me.GroupBox139.TabStop = False
        Me.GroupBox139.Text = "Input 1"
        '
        'lblTCSDelay_X15
        '
        Me.lblTCSDelay_X15.AutoSize = True
        Me.lblTCSDelay_X15.Location = New System.Drawing.Point(27, 203)
        Me.lblTCSDelay_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay_X15.Name = "lblTCSDelay_X15"
        Me.lblTCSDelay_X15.Size = New System.Drawing.Size(79, 17)
        Me.lblTCSDelay_X15.TabIndex = 29
        Me.lblTCSDelay_X15.Text = "TCS Delay"
        Me.lblTCSDelay_X15.Visible = False
        '
        'lblTCSDelaySec_X15
        '
        Me.lblTCSDelaySec_X15.AutoSize = True
        Me.lblTCSDelaySec_X15.Location = New System.Drawing.Point(193, 203)
        Me.lblTCSDelaySec_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelaySec_X15.Name = "lblTCSDelaySec_X15"
        Me.lblTCSDelaySec_X15.Size = New System.Drawing.Size(16, 17)
        Me.lblTCSDelaySec_X15.TabIndex = 30
        Me.lblTCSDelaySec_X15.Text = "s"
        Me.lblTCSDelaySec_X15.Visible = False
        '
        'ctrIp1TCSDelay_X15
        '
        Me.ctrIp1TCSDelay_X15.DecimalPlaces = 2
        Me.ctrIp1TCSDelay_X15.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDelay_X15.Location = New System.Drawing.Point(112, 200)
        Me.ctrIp1TCSDelay_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TCSDelay_X15.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1TCSDelay_X15.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDelay_X15.Name = "ctrIp1TCSDelay_X15"
        Me.ctrIp1TCSDelay_X15.Size = New System.Drawing.Size(80, 25)
        Me.ctrIp1TCSDelay_X15.TabIndex = 8
        Me.ctrIp1TCSDelay_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TCSDelay_X15.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDelay_X15.Visible = False
        '
        'ctrIp1OutputContact_X15
        '
        Me.ctrIp1OutputContact_X15.AutoSize = True
        Me.ctrIp1OutputContact_X15.Checked = True
        Me.ctrIp1OutputContact_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1OutputContact_X15.Location = New System.Drawing.Point(30, 145)
        Me.ctrIp1OutputContact_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1OutputContact_X15.Name = "ctrIp1OutputContact_X15"
        Me.ctrIp1OutputContact_X15.Size = New System.Drawing.Size(172, 21)
    End Sub
End Class
