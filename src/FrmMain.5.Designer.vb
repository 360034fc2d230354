Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(816, 529)
        Me.Panel4.TabIndex = 0
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_Thermal_MK2200L)
        Me.GroupBox38.Controls.Add(Me.Label183)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IEFHigh_MK2200L)
        Me.GroupBox38.Controls.Add(Me.Label184)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IEFLow_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPULevel_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IxHigh_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPUDelay_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IHigh_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_ILow_MK2200L)
        Me.GroupBox38.Controls.Add(Me.Label179)
        Me.GroupBox38.Controls.Add(Me.Label185)
        Me.GroupBox38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox38.Location = New System.Drawing.Point(553, 62)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Size = New System.Drawing.Size(259, 241)
        Me.GroupBox38.TabIndex = 27
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Cold Load Pick-up"
        '
        'ctrCLPU_Thermal_MK2200L
        '
        Me.ctrCLPU_Thermal_MK2200L.AutoSize = True
        Me.ctrCLPU_Thermal_MK2200L.Checked = True
        Me.ctrCLPU_Thermal_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_Thermal_MK2200L.Location = New System.Drawing.Point(29, 204)
        Me.ctrCLPU_Thermal_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_Thermal_MK2200L.Name = "ctrCLPU_Thermal_MK2200L"
        Me.ctrCLPU_Thermal_MK2200L.Size = New System.Drawing.Size(147, 21)
        Me.ctrCLPU_Thermal_MK2200L.TabIndex = 23
        Me.ctrCLPU_Thermal_MK2200L.Text = "Thermal Overload"
        Me.ctrCLPU_Thermal_MK2200L.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(21, 30)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(85, 17)
        Me.Label183.TabIndex = 22
        Me.Label183.Text = "CLPU Level"
        '
        'ctrCLPU_IEFHigh_MK2200L
        '
        Me.ctrCLPU_IEFHigh_MK2200L.AutoSize = True
        Me.ctrCLPU_IEFHigh_MK2200L.Checked = True
        Me.ctrCLPU_IEFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFHigh_MK2200L.Location = New System.Drawing.Point(29, 183)
        Me.ctrCLPU_IEFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFHigh_MK2200L.Name = "ctrCLPU_IEFHigh_MK2200L"
        Me.ctrCLPU_IEFHigh_MK2200L.Size = New System.Drawing.Size(59, 21)
        Me.ctrCLPU_IEFHigh_MK2200L.TabIndex = 22
        Me.ctrCLPU_IEFHigh_MK2200L.Text = "Io>>"
        Me.ctrCLPU_IEFHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(218, 59)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(16, 17)
        Me.Label184.TabIndex = 26
        Me.Label184.Text = "s"
        '
        'ctrCLPU_IEFLow_MK2200L
        '
        Me.ctrCLPU_IEFLow_MK2200L.AutoSize = True
        Me.ctrCLPU_IEFLow_MK2200L.Checked = True
        Me.ctrCLPU_IEFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFLow_MK2200L.Location = New System.Drawing.Point(29, 162)
        Me.ctrCLPU_IEFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFLow_MK2200L.Name = "ctrCLPU_IEFLow_MK2200L"
        Me.ctrCLPU_IEFLow_MK2200L.Size = New System.Drawing.Size(50, 21)
        Me.ctrCLPU_IEFLow_MK2200L.TabIndex = 21
        Me.ctrCLPU_IEFLow_MK2200L.Text = "Io>"
        Me.ctrCLPU_IEFLow_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrCLPULevel_MK2200L
        '
        Me.ctrCLPULevel_MK2200L.Location = New System.Drawing.Point(136, 27)
        Me.ctrCLPULevel_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPULevel_MK2200L.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.ctrCLPULevel_MK2200L.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ctrCLPULevel_MK2200L.Name = "ctrCLPULevel_MK2200L"
        Me.ctrCLPULevel_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrCLPULevel_MK2200L.TabIndex = 16
        Me.ctrCLPULevel_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPULevel_MK2200L.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ctrCLPU_IxHigh_MK2200L
        '
        Me.ctrCLPU_IxHigh_MK2200L.AutoSize = True
        Me.ctrCLPU_IxHigh_MK2200L.Checked = True
        Me.ctrCLPU_IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IxHigh_MK2200L.Location = New System.Drawing.Point(29, 142)
        Me.ctrCLPU_IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IxHigh_MK2200L.Name = "ctrCLPU_IxHigh_MK2200L"
        Me.ctrCLPU_IxHigh_MK2200L.Size = New System.Drawing.Size(60, 21)
        Me.ctrCLPU_IxHigh_MK2200L.TabIndex = 20
        Me.ctrCLPU_IxHigh_MK2200L.Text = "I>>>"
        Me.ctrCLPU_IxHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrCLPUDelay_MK2200L
        '
        Me.ctrCLPUDelay_MK2200L.DecimalPlaces = 2
        Me.ctrCLPUDelay_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrCLPUDelay_MK2200L.Location = New System.Drawing.Point(136, 56)
        Me.ctrCLPUDelay_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPUDelay_MK2200L.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrCLPUDelay_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrCLPUDelay_MK2200L.Name = "ctrCLPUDelay_MK2200L"
        Me.ctrCLPUDelay_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrCLPUDelay_MK2200L.TabIndex = 17
        Me.ctrCLPUDelay_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPUDelay_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'ctrCLPU_IHigh_MK2200L
        '
        Me.ctrCLPU_IHigh_MK2200L.AutoSize = True
        Me.ctrCLPU_IHigh_MK2200L.Checked = True
        Me.ctrCLPU_IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IHigh_MK2200L.Location = New System.Drawing.Point(29, 122)
        Me.ctrCLPU_IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IHigh_MK2200L.Name = "ctrCLPU_IHigh_MK2200L"
        Me.ctrCLPU_IHigh_MK2200L.Size = New System.Drawing.Size(51, 21)
        Me.ctrCLPU_IHigh_MK2200L.TabIndex = 19
        Me.ctrCLPU_IHigh_MK2200L.Text = "I>>"
        Me.ctrCLPU_IHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrCLPU_ILow_MK2200L
        '
        Me.ctrCLPU_ILow_MK2200L.AutoSize = True
        Me.ctrCLPU_ILow_MK2200L.Checked = True
        Me.ctrCLPU_ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_ILow_MK2200L.Location = New System.Drawing.Point(29, 101)
        Me.ctrCLPU_ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_ILow_MK2200L.Name = "ctrCLPU_ILow_MK2200L"
        Me.ctrCLPU_ILow_MK2200L.Size = New System.Drawing.Size(42, 21)
        Me.ctrCLPU_ILow_MK2200L.TabIndex = 18
        Me.ctrCLPU_ILow_MK2200L.Text = "I>"
        Me.ctrCLPU_ILow_MK2200L.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(218, 30)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(21, 17)
        Me.Label179.TabIndex = 23
        Me.Label179.Text = "%"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(21, 59)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(106, 17)
        Me.Label185.TabIndex = 25
        Me.Label185.Text = "CLPU Duration"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(507, 390)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(32, 17)
        Me.Label178.TabIndex = 30
        Me.Label178.Text = "min"
        '
        'ctrTimeWindow_MK2200L
        '
        Me.ctrTimeWindow_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrTimeWindow_MK2200L.Location = New System.Drawing.Point(449, 387)
        Me.ctrTimeWindow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeWindow_MK2200L.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrTimeWindow_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrTimeWindow_MK2200L.Name = "ctrTimeWindow_MK2200L"
        Me.ctrTimeWindow_MK2200L.Size = New System.Drawing.Size(56, 25)
        Me.ctrTimeWindow_MK2200L.TabIndex = 25
        Me.ctrTimeWindow_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrTimeWindow_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(295, 362)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(268, 17)
        Me.Label177.TabIndex = 31
        Me.Label177.Text = "Time Window for Measurements display"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ctrDmdNo_MK2200L)
        Me.GroupBox11.Controls.Add(Me.lbl_sec)
        Me.GroupBox11.Controls.Add(Me.ctrDmdYes_MK2200L)
        Me.GroupBox11.Controls.Add(Me.lbl_xln)
        Me.GroupBox11.Controls.Add(Me.ctrtIdmdDly_MK2200L)
        Me.GroupBox11.Controls.Add(Me.ctrIdmdThreshold_MK2200L)
        Me.GroupBox11.Controls.Add(Me.lbl_tldemand)
        Me.GroupBox11.Controls.Add(Me.lbl_ldemand)
        Me.GroupBox11.Controls.Add(Me.Label19)
        Me.GroupBox11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(553, 311)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(259, 149)
        Me.GroupBox11.TabIndex = 28
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Demand Alarm"
        '
        'ctrDmdNo_MK2200L
        '
        Me.ctrDmdNo_MK2200L.AutoSize = True
        Me.ctrDmdNo_MK2200L.Location = New System.Drawing.Point(136, 29)
        Me.ctrDmdNo_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDmdNo_MK2200L.Name = "ctrDmdNo_MK2200L"
        Me.ctrDmdNo_MK2200L.Size = New System.Drawing.Size(47, 21)
        Me.ctrDmdNo_MK2200L.TabIndex = 12
        Me.ctrDmdNo_MK2200L.Text = "No"
        Me.ctrDmdNo_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_sec
        '
        Me.lbl_sec.AutoSize = True
        Me.lbl_sec.Location = New System.Drawing.Point(218, 91)
        Me.lbl_sec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec.Name = "lbl_sec"
        Me.lbl_sec.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec.TabIndex = 8
        Me.lbl_sec.Text = "s"
        '
        'ctrDmdYes_MK2200L
        '
        Me.ctrDmdYes_MK2200L.AutoSize = True
        Me.ctrDmdYes_MK2200L.Checked = True
        Me.ctrDmdYes_MK2200L.Location = New System.Drawing.Point(198, 29)
        Me.ctrDmdYes_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDmdYes_MK2200L.Name = "ctrDmdYes_MK2200L"
        Me.ctrDmdYes_MK2200L.Size = New System.Drawing.Size(53, 21)
        Me.ctrDmdYes_MK2200L.TabIndex = 13
        Me.ctrDmdYes_MK2200L.TabStop = True
        Me.ctrDmdYes_MK2200L.Text = "Yes"
        Me.ctrDmdYes_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln
        '
        Me.lbl_xln.AutoSize = True
        Me.lbl_xln.Location = New System.Drawing.Point(218, 62)
        Me.lbl_xln.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln.Name = "lbl_xln"
        Me.lbl_xln.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln.TabIndex = 10
        Me.lbl_xln.Text = "x In"
        '
        'ctrtIdmdDly_MK2200L
        '
        Me.ctrtIdmdDly_MK2200L.DecimalPlaces = 2
        Me.ctrtIdmdDly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrtIdmdDly_MK2200L.Location = New System.Drawing.Point(136, 88)
        Me.ctrtIdmdDly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrtIdmdDly_MK2200L.Minimum = New Decimal(New Integer() {3, 0, 0, 131072})
        Me.ctrtIdmdDly_MK2200L.Name = "ctrtIdmdDly_MK2200L"
        Me.ctrtIdmdDly_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrtIdmdDly_MK2200L.TabIndex = 15
        Me.ctrtIdmdDly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrtIdmdDly_MK2200L.Value = New Decimal(New Integer() {3, 0, 0, 131072})
        '
        'ctrIdmdThreshold_MK2200L
        '
        Me.ctrIdmdThreshold_MK2200L.DecimalPlaces = 2
        Me.ctrIdmdThreshold_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIdmdThreshold_MK2200L.Location = New System.Drawing.Point(136, 59)
        Me.ctrIdmdThreshold_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIdmdThreshold_MK2200L.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIdmdThreshold_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIdmdThreshold_MK2200L.Name = "ctrIdmdThreshold_MK2200L"
        Me.ctrIdmdThreshold_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrIdmdThreshold_MK2200L.TabIndex = 14
        Me.ctrIdmdThreshold_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIdmdThreshold_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_tldemand
        '
        Me.lbl_tldemand.AutoSize = True
        Me.lbl_tldemand.Location = New System.Drawing.Point(17, 94)
        Me.lbl_tldemand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tldemand.Name = "lbl_tldemand"
        Me.lbl_tldemand.Size = New System.Drawing.Size(77, 17)
        Me.lbl_tldemand.TabIndex = 5
        Me.lbl_tldemand.Text = "tIdemand>"
        '
        'lbl_ldemand
        '
        Me.lbl_ldemand.AutoSize = True
        Me.lbl_ldemand.Location = New System.Drawing.Point(17, 65)
        Me.lbl_ldemand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ldemand.Name = "lbl_ldemand"
        Me.lbl_ldemand.Size = New System.Drawing.Size(73, 17)
        Me.lbl_ldemand.TabIndex = 1
        Me.lbl_ldemand.Text = "Idemand>"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 34)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 17)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Demand Alarm?"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label129)
        Me.GroupBox12.Controls.Add(Me.ctrLCDOnTime_MK2200L)
        Me.GroupBox12.Controls.Add(Me.ctrRstScroll_MK2200L)
        Me.GroupBox12.Controls.Add(Me.Label22)
        Me.GroupBox12.Controls.Add(Me.ctrLCDBrightness_MK2200L)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(261, 153)
        Me.GroupBox12.TabIndex = 24
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Display"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(205, 34)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(32, 17)
        Me.Label129.TabIndex = 8
        Me.Label129.Text = "min"
        '
        'ctrLCDOnTime_MK2200L
        '
        Me.ctrLCDOnTime_MK2200L.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_MK2200L.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_MK2200L.Name = "ctrLCDOnTime_MK2200L"
        Me.ctrLCDOnTime_MK2200L.Size = New System.Drawing.Size(56, 25)
        Me.ctrLCDOnTime_MK2200L.TabIndex = 9
        Me.ctrLCDOnTime_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_MK2200L
        '
        Me.ctrRstScroll_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_MK2200L.FormattingEnabled = True
        Me.ctrRstScroll_MK2200L.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_MK2200L.Name = "ctrRstScroll_MK2200L"
        Me.ctrRstScroll_MK2200L.Size = New System.Drawing.Size(88, 25)
        Me.ctrRstScroll_MK2200L.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 97)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 17)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_MK2200L
        '
        Me.ctrLCDBrightness_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_MK2200L.FormattingEnabled = True
        Me.ctrLCDBrightness_MK2200L.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_MK2200L.Name = "ctrLCDBrightness_MK2200L"
        Me.ctrLCDBrightness_MK2200L.Size = New System.Drawing.Size(88, 25)
        Me.ctrLCDBrightness_MK2200L.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(21, 66)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(112, 17)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "LCD Brightness"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(21, 34)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 17)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "LCD On Time"
        '
        'btnWriteConfSet_MK2200L
        '
        Me.btnWriteConfSet_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_MK2200L.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_MK2200L.Name = "btnWriteConfSet_MK2200L"
        Me.btnWriteConfSet_MK2200L.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_MK2200L.TabIndex = 29
        Me.btnWriteConfSet_MK2200L.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_MK2200L.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ctrSettingGrp_MK2200L)
        Me.GroupBox13.Controls.Add(Me.ctrChangeGrp_MK2200L)
        Me.GroupBox13.Controls.Add(Me.lblSettingGroup)
        Me.GroupBox13.Controls.Add(Me.Label36)
        Me.GroupBox13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox13.TabIndex = 22
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Group Select"
        '
        'ctrSettingGrp_MK2200L
        '
        Me.ctrSettingGrp_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_MK2200L.FormattingEnabled = True
        Me.ctrSettingGrp_MK2200L.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_MK2200L.Name = "ctrSettingGrp_MK2200L"
        Me.ctrSettingGrp_MK2200L.Size = New System.Drawing.Size(79, 25)
        Me.ctrSettingGrp_MK2200L.TabIndex = 8
        '
        'ctrChangeGrp_MK2200L
        '
        Me.ctrChangeGrp_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_MK2200L.FormattingEnabled = True
        Me.ctrChangeGrp_MK2200L.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_MK2200L.Name = "ctrChangeGrp_MK2200L"
        Me.ctrChangeGrp_MK2200L.Size = New System.Drawing.Size(79, 25)
        Me.ctrChangeGrp_MK2200L.TabIndex = 7
        '
        'lblSettingGroup
        '
        Me.lblSettingGroup.AutoSize = True
        Me.lblSettingGroup.Location = New System.Drawing.Point(21, 65)
        Me.lblSettingGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSettingGroup.Name = "lblSettingGroup"
        Me.lblSettingGroup.Size = New System.Drawing.Size(97, 17)
        Me.lblSettingGroup.TabIndex = 1
        Me.lblSettingGroup.Text = "Setting Group"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(21, 34)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(103, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Change Group"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(228, 29)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 17)
        Me.Label37.TabIndex = 26
        Me.Label37.Text = "Hz"
        '
        'ctrFreq_MK2200L
        '
        Me.ctrFreq_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_MK2200L.FormattingEnabled = True
        Me.ctrFreq_MK2200L.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_MK2200L.Name = "ctrFreq_MK2200L"
        Me.ctrFreq_MK2200L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_MK2200L.Size = New System.Drawing.Size(64, 25)
        Me.ctrFreq_MK2200L.TabIndex = 19
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(31, 29)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(108, 17)
        Me.Label38.TabIndex = 23
        Me.Label38.Text = "Line Frequency"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.GroupBox39)
        Me.GroupBox14.Controls.Add(Me.ctrReadTime_MK2200L)
        Me.GroupBox14.Controls.Add(Me.ctrReadDate_MK2200L)
        Me.GroupBox14.Controls.Add(Me.Label182)
        Me.GroupBox14.Controls.Add(Me.Label181)
        Me.GroupBox14.Controls.Add(Me.ctrTimeFormat_MK2200L)
        Me.GroupBox14.Controls.Add(Me.ctrDateFormat_MK2200L)
        Me.GroupBox14.Controls.Add(Me.Label43)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(9, 189)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox14.TabIndex = 21
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Date && Time"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.lblDateTimeBlink_MK2200L)
        Me.GroupBox39.Controls.Add(Me.btnSynAllRelay_MK2200L)
        Me.GroupBox39.Controls.Add(Me.ctrSynTime_MK2200L)
        Me.GroupBox39.Controls.Add(Me.lblDateTime_MK2200L)
        Me.GroupBox39.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox39.TabIndex = 0
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_MK2200L
        '
        Me.lblDateTimeBlink_MK2200L.AutoSize = True
        Me.lblDateTimeBlink_MK2200L.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_MK2200L.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_MK2200L.Name = "lblDateTimeBlink_MK2200L"
        Me.lblDateTimeBlink_MK2200L.Size = New System.Drawing.Size(14, 20)
        Me.lblDateTimeBlink_MK2200L.TabIndex = 26
        Me.lblDateTimeBlink_MK2200L.Tag = ""
        Me.lblDateTimeBlink_MK2200L.Text = " "
        '
        'btnSynAllRelay_MK2200L
        '
        Me.btnSynAllRelay_MK2200L.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_MK2200L.Name = "btnSynAllRelay_MK2200L"
        Me.btnSynAllRelay_MK2200L.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_MK2200L.TabIndex = 25
        Me.btnSynAllRelay_MK2200L.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrSynTime_MK2200L
        '
        Me.ctrSynTime_MK2200L.AutoSize = True
        Me.ctrSynTime_MK2200L.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_MK2200L.Name = "ctrSynTime_MK2200L"
        Me.ctrSynTime_MK2200L.Size = New System.Drawing.Size(168, 21)
        Me.ctrSynTime_MK2200L.TabIndex = 4
        Me.ctrSynTime_MK2200L.Text = "Synchronize to Relay"
        Me.ctrSynTime_MK2200L.UseVisualStyleBackColor = True
        '
        'lblDateTime_MK2200L
        '
        Me.lblDateTime_MK2200L.AutoSize = True
        Me.lblDateTime_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_MK2200L.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_MK2200L.Name = "lblDateTime_MK2200L"
        Me.lblDateTime_MK2200L.Size = New System.Drawing.Size(86, 17)
        Me.lblDateTime_MK2200L.TabIndex = 5
        Me.lblDateTime_MK2200L.Text = "Date && Time"
        '
        'ctrReadTime_MK2200L
        '
        Me.ctrReadTime_MK2200L.AutoSize = True
        Me.ctrReadTime_MK2200L.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_MK2200L.Name = "ctrReadTime_MK2200L"
        Me.ctrReadTime_MK2200L.Size = New System.Drawing.Size(119, 17)
        Me.ctrReadTime_MK2200L.TabIndex = 22
        Me.ctrReadTime_MK2200L.Text = "Last Read Time: "
        '
        'ctrReadDate_MK2200L
        '
        Me.ctrReadDate_MK2200L.AutoSize = True
        Me.ctrReadDate_MK2200L.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_MK2200L.Name = "ctrReadDate_MK2200L"
        Me.ctrReadDate_MK2200L.Size = New System.Drawing.Size(118, 17)
        Me.ctrReadDate_MK2200L.TabIndex = 21
        Me.ctrReadDate_MK2200L.Text = "Last Read Date: "
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(11, 203)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(119, 17)
        Me.Label182.TabIndex = 20
        Me.Label182.Text = "Last Read Time: "
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(11, 183)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(118, 17)
        Me.Label181.TabIndex = 19
        Me.Label181.Text = "Last Read Date: "
        '
        'ctrTimeFormat_MK2200L
        '
        Me.ctrTimeFormat_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_MK2200L.FormattingEnabled = True
        Me.ctrTimeFormat_MK2200L.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_MK2200L.Name = "ctrTimeFormat_MK2200L"
        Me.ctrTimeFormat_MK2200L.Size = New System.Drawing.Size(97, 25)
        Me.ctrTimeFormat_MK2200L.TabIndex = 6
        '
        'ctrDateFormat_MK2200L
        '
        Me.ctrDateFormat_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_MK2200L.FormattingEnabled = True
        Me.ctrDateFormat_MK2200L.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_MK2200L.Name = "ctrDateFormat_MK2200L"
        Me.ctrDateFormat_MK2200L.Size = New System.Drawing.Size(150, 25)
        Me.ctrDateFormat_MK2200L.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(11, 271)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(91, 17)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Time Format"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(11, 242)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(90, 17)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "Date Format"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.ctrECTPri_MK2200L)
        Me.GroupBox15.Controls.Add(Me.ctrLCTPri_MK2200L)
        Me.GroupBox15.Controls.Add(Me.Label49)
        Me.GroupBox15.Controls.Add(Me.Label51)
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.Label55)
        Me.GroupBox15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(263, 116)
        Me.GroupBox15.TabIndex = 20
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "CT Ratio"
        '
        'ctrECTPri_MK2200L
        '
        Me.ctrECTPri_MK2200L.Location = New System.Drawing.Point(144, 61)
        Me.ctrECTPri_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrECTPri_MK2200L.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ctrECTPri_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrECTPri_MK2200L.Name = "ctrECTPri_MK2200L"
        Me.ctrECTPri_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrECTPri_MK2200L.TabIndex = 3
        Me.ctrECTPri_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrECTPri_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrLCTPri_MK2200L
        '
        Me.ctrLCTPri_MK2200L.Location = New System.Drawing.Point(144, 32)
        Me.ctrLCTPri_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCTPri_MK2200L.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ctrLCTPri_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCTPri_MK2200L.Name = "ctrLCTPri_MK2200L"
        Me.ctrLCTPri_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrLCTPri_MK2200L.TabIndex = 2
        Me.ctrLCTPri_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCTPri_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(226, 64)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 17)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "A"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(226, 34)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(17, 17)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "A"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(21, 64)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(128, 17)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "E/Gnd CT Primary"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(21, 34)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(114, 17)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Line CT Primary"
        '
        'UiTabPage10
        '
        Me.UiTabPage10.Controls.Add(Me.Panel5)
        Me.UiTabPage10.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage10.Name = "UiTabPage10"
        Me.UiTabPage10.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage10.TabStop = True
        Me.UiTabPage10.Text = "Protection Group 1"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox19)
        Me.Panel5.Controls.Add(Me.GroupBox18)
        Me.Panel5.Controls.Add(Me.GroupBox16)
        Me.Panel5.Controls.Add(Me.btnWriteProGrp1Set_MK2200L)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(816, 537)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.GroupBox22)
        Me.GroupBox19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(541, 16)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Size = New System.Drawing.Size(271, 265)
        Me.GroupBox19.TabIndex = 27
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Thermal Overload"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ctrThml_T_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.lblTheta2Grp1)
        Me.GroupBox22.Controls.Add(Me.lbl_Theta1Grp1)
        Me.GroupBox22.Controls.Add(Me.lbl_ThetaGrp1)
        Me.GroupBox22.Controls.Add(Me.lblMinGrp1)
        Me.GroupBox22.Controls.Add(Me.lblPercentageGrp1)
        Me.GroupBox22.Controls.Add(Me.ctrThml_k_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.lblTheta3Grp1)
        Me.GroupBox22.Controls.Add(Me.ctrThml_Trip_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.lblPercentage1Grp1)
        Me.GroupBox22.Controls.Add(Me.ctrThml_Alrm_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.lblAlarmGrp1)
        Me.GroupBox22.Controls.Add(Me.lblTrpGrp1)
        Me.GroupBox22.Controls.Add(Me.lbl_kGrp1)
        Me.GroupBox22.Controls.Add(Me.ctrThmlNo_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.ctrThmlYes_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.lbl_xln5Grp1)
        Me.GroupBox22.Controls.Add(Me.ctrThmlThreshold_G1_MK2200L)
        Me.GroupBox22.Controls.Add(Me.lbl_TGrp1)
        Me.GroupBox22.Controls.Add(Me.lblThreshold5Grp1)
        Me.GroupBox22.Controls.Add(Me.Label94)
        Me.GroupBox22.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(255, 236)
        Me.GroupBox22.TabIndex = 5
        Me.GroupBox22.TabStop = False
        '
        'ctrThml_T_G1_MK2200L
        '
        Me.ctrThml_T_G1_MK2200L.Location = New System.Drawing.Point(121, 71)
        Me.ctrThml_T_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_T_G1_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_T_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_T_G1_MK2200L.Name = "ctrThml_T_G1_MK2200L"
        Me.ctrThml_T_G1_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_T_G1_MK2200L.TabIndex = 2
        Me.ctrThml_T_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_T_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta2Grp1
        '
        Me.lblTheta2Grp1.AutoSize = True
        Me.lblTheta2Grp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta2Grp1.Location = New System.Drawing.Point(21, 134)
        Me.lblTheta2Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta2Grp1.Name = "lblTheta2Grp1"
        Me.lblTheta2Grp1.Size = New System.Drawing.Size(15, 17)
        Me.lblTheta2Grp1.TabIndex = 25
        Me.lblTheta2Grp1.Text = "q"
        '
        'lbl_Theta1Grp1
        '
        Me.lbl_Theta1Grp1.AutoSize = True
        Me.lbl_Theta1Grp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_Theta1Grp1.Location = New System.Drawing.Point(32, 73)
        Me.lbl_Theta1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Theta1Grp1.Name = "lbl_Theta1Grp1"
        Me.lbl_Theta1Grp1.Size = New System.Drawing.Size(15, 17)
        Me.lbl_Theta1Grp1.TabIndex = 25
        Me.lbl_Theta1Grp1.Text = "q"
        '
        'lbl_ThetaGrp1
        '
        Me.lbl_ThetaGrp1.AutoSize = True
        Me.lbl_ThetaGrp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_ThetaGrp1.Location = New System.Drawing.Point(28, 45)
        Me.lbl_ThetaGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ThetaGrp1.Name = "lbl_ThetaGrp1"
        Me.lbl_ThetaGrp1.Size = New System.Drawing.Size(15, 17)
        Me.lbl_ThetaGrp1.TabIndex = 24
        Me.lbl_ThetaGrp1.Text = "q"
        '
        'lblMinGrp1
        '
        Me.lblMinGrp1.AutoSize = True
        Me.lblMinGrp1.Location = New System.Drawing.Point(204, 73)
        Me.lblMinGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMinGrp1.Name = "lblMinGrp1"
        Me.lblMinGrp1.Size = New System.Drawing.Size(32, 17)
        Me.lblMinGrp1.TabIndex = 21
        Me.lblMinGrp1.Text = "min"
        '
        'lblPercentageGrp1
        '
        Me.lblPercentageGrp1.AutoSize = True
        Me.lblPercentageGrp1.Location = New System.Drawing.Point(204, 134)
        Me.lblPercentageGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentageGrp1.Name = "lblPercentageGrp1"
        Me.lblPercentageGrp1.Size = New System.Drawing.Size(21, 17)
        Me.lblPercentageGrp1.TabIndex = 20
        Me.lblPercentageGrp1.Text = "%"
        '
        'ctrThml_k_G1_MK2200L
        '
        Me.ctrThml_k_G1_MK2200L.DecimalPlaces = 2
        Me.ctrThml_k_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThml_k_G1_MK2200L.Location = New System.Drawing.Point(121, 101)
        Me.ctrThml_k_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_k_G1_MK2200L.Maximum = New Decimal(New Integer() {15, 0, 0, 65536})
        Me.ctrThml_k_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_k_G1_MK2200L.Name = "ctrThml_k_G1_MK2200L"
        Me.ctrThml_k_G1_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_k_G1_MK2200L.TabIndex = 3
        Me.ctrThml_k_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_k_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta3Grp1
        '
        Me.lblTheta3Grp1.AutoSize = True
        Me.lblTheta3Grp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta3Grp1.Location = New System.Drawing.Point(21, 164)
        Me.lblTheta3Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta3Grp1.Name = "lblTheta3Grp1"
        Me.lblTheta3Grp1.Size = New System.Drawing.Size(15, 17)
        Me.lblTheta3Grp1.TabIndex = 23
        Me.lblTheta3Grp1.Text = "q"
        '
        'ctrThml_Trip_G1_MK2200L
        '
        Me.ctrThml_Trip_G1_MK2200L.Location = New System.Drawing.Point(121, 131)
        Me.ctrThml_Trip_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Trip_G1_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Trip_G1_MK2200L.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Trip_G1_MK2200L.Name = "ctrThml_Trip_G1_MK2200L"
        Me.ctrThml_Trip_G1_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_Trip_G1_MK2200L.TabIndex = 4
        Me.ctrThml_Trip_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Trip_G1_MK2200L.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblPercentage1Grp1
        '
        Me.lblPercentage1Grp1.AutoSize = True
        Me.lblPercentage1Grp1.Location = New System.Drawing.Point(204, 166)
        Me.lblPercentage1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage1Grp1.Name = "lblPercentage1Grp1"
        Me.lblPercentage1Grp1.Size = New System.Drawing.Size(21, 17)
        Me.lblPercentage1Grp1.TabIndex = 19
        Me.lblPercentage1Grp1.Text = "%"
        '
        'ctrThml_Alrm_G1_MK2200L
        '
        Me.ctrThml_Alrm_G1_MK2200L.Location = New System.Drawing.Point(121, 162)
        Me.ctrThml_Alrm_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Alrm_G1_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Alrm_G1_MK2200L.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Alrm_G1_MK2200L.Name = "ctrThml_Alrm_G1_MK2200L"
        Me.ctrThml_Alrm_G1_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrThml_Alrm_G1_MK2200L.TabIndex = 5
        Me.ctrThml_Alrm_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Alrm_G1_MK2200L.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblAlarmGrp1
        '
        Me.lblAlarmGrp1.AutoSize = True
        Me.lblAlarmGrp1.Location = New System.Drawing.Point(35, 164)
        Me.lblAlarmGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarmGrp1.Name = "lblAlarmGrp1"
        Me.lblAlarmGrp1.Size = New System.Drawing.Size(46, 17)
        Me.lblAlarmGrp1.TabIndex = 13
        Me.lblAlarmGrp1.Text = "Alarm"
        '
        'lblTrpGrp1
        '
        Me.lblTrpGrp1.AutoSize = True
        Me.lblTrpGrp1.Location = New System.Drawing.Point(33, 134)
        Me.lblTrpGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrpGrp1.Name = "lblTrpGrp1"
        Me.lblTrpGrp1.Size = New System.Drawing.Size(32, 17)
        Me.lblTrpGrp1.TabIndex = 12
        Me.lblTrpGrp1.Text = "Trip"
        '
        'lbl_kGrp1
        '
        Me.lbl_kGrp1.AutoSize = True
        Me.lbl_kGrp1.Location = New System.Drawing.Point(21, 103)
        Me.lbl_kGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_kGrp1.Name = "lbl_kGrp1"
        Me.lbl_kGrp1.Size = New System.Drawing.Size(15, 17)
        Me.lbl_kGrp1.TabIndex = 11
        Me.lbl_kGrp1.Text = "k"
        '
        'ctrThmlNo_G1_MK2200L
        '
        Me.ctrThmlNo_G1_MK2200L.AutoSize = True
        Me.ctrThmlNo_G1_MK2200L.Location = New System.Drawing.Point(149, 16)
        Me.ctrThmlNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlNo_G1_MK2200L.Name = "ctrThmlNo_G1_MK2200L"
        Me.ctrThmlNo_G1_MK2200L.Size = New System.Drawing.Size(47, 21)
        Me.ctrThmlNo_G1_MK2200L.TabIndex = 0
        Me.ctrThmlNo_G1_MK2200L.Text = "No"
        Me.ctrThmlNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrThmlYes_G1_MK2200L
        '
        Me.ctrThmlYes_G1_MK2200L.AutoSize = True
        Me.ctrThmlYes_G1_MK2200L.Checked = True
        Me.ctrThmlYes_G1_MK2200L.Location = New System.Drawing.Point(209, 16)
        Me.ctrThmlYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlYes_G1_MK2200L.Name = "ctrThmlYes_G1_MK2200L"
        Me.ctrThmlYes_G1_MK2200L.Size = New System.Drawing.Size(53, 21)
        Me.ctrThmlYes_G1_MK2200L.TabIndex = 0
        Me.ctrThmlYes_G1_MK2200L.TabStop = True
        Me.ctrThmlYes_G1_MK2200L.Text = "Yes"
        Me.ctrThmlYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln5Grp1
        '
        Me.lbl_xln5Grp1.AutoSize = True
        Me.lbl_xln5Grp1.Location = New System.Drawing.Point(205, 43)
        Me.lbl_xln5Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln5Grp1.Name = "lbl_xln5Grp1"
        Me.lbl_xln5Grp1.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln5Grp1.TabIndex = 10
        Me.lbl_xln5Grp1.Text = "x In"
        '
        'ctrThmlThreshold_G1_MK2200L
        '
        Me.ctrThmlThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrThmlThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThmlThreshold_G1_MK2200L.Location = New System.Drawing.Point(121, 41)
        Me.ctrThmlThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ctrThmlThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrThmlThreshold_G1_MK2200L.Name = "ctrThmlThreshold_G1_MK2200L"
        Me.ctrThmlThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrThmlThreshold_G1_MK2200L.TabIndex = 1
        Me.ctrThmlThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThmlThreshold_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_TGrp1
        '
        Me.lbl_TGrp1.AutoSize = True
        Me.lbl_TGrp1.Location = New System.Drawing.Point(21, 73)
        Me.lbl_TGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TGrp1.Name = "lbl_TGrp1"
        Me.lbl_TGrp1.Size = New System.Drawing.Size(17, 17)
        Me.lbl_TGrp1.TabIndex = 5
        Me.lbl_TGrp1.Text = "T"
        '
        'lblThreshold5Grp1
        '
        Me.lblThreshold5Grp1.AutoSize = True
        Me.lblThreshold5Grp1.Location = New System.Drawing.Point(21, 43)
        Me.lblThreshold5Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold5Grp1.Name = "lblThreshold5Grp1"
        Me.lblThreshold5Grp1.Size = New System.Drawing.Size(105, 17)
        Me.lblThreshold5Grp1.TabIndex = 1
        Me.lblThreshold5Grp1.Text = "I    > Threshold"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(21, 18)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(133, 17)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "Thermal Overload?"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.GroupBox20)
        Me.GroupBox18.Controls.Add(Me.GroupBox21)
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(270, 16)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(266, 359)
        Me.GroupBox18.TabIndex = 26
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Earth Fault"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.ctrEFLowTMS_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowIDMTCurve_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowDlyType_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lbl_sec3Grp1)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowDly_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lbl_tloGrp1)
        Me.GroupBox20.Controls.Add(Me.lbl_ktloGrp1)
        Me.GroupBox20.Controls.Add(Me.lbl_IDMTCurve1Grp1)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowNo_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowYes_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lbl_xln3Grp1)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowThreshold_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lblDelayType1Grp1)
        Me.GroupBox20.Controls.Add(Me.lblThreshold3Grp1)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(251, 205)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.TabStop = False
        '
        'ctrEFLowTMS_G1_MK2200L
        '
        Me.ctrEFLowTMS_G1_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowTMS_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_MK2200L.Location = New System.Drawing.Point(113, 133)
        Me.ctrEFLowTMS_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTMS_G1_MK2200L.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTMS_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_MK2200L.Name = "ctrEFLowTMS_G1_MK2200L"
        Me.ctrEFLowTMS_G1_MK2200L.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowTMS_G1_MK2200L.TabIndex = 4
        Me.ctrEFLowTMS_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTMS_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G1_MK2200L
        '
        Me.ctrEFLowIDMTCurve_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G1_MK2200L.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Location = New System.Drawing.Point(113, 102)
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Name = "ctrEFLowIDMTCurve_G1_MK2200L"
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowIDMTCurve_G1_MK2200L.TabIndex = 3
        '
        'ctrEFLowDlyType_G1_MK2200L
        '
        Me.ctrEFLowDlyType_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G1_MK2200L.FormattingEnabled = True
        Me.ctrEFLowDlyType_G1_MK2200L.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G1_MK2200L.Name = "ctrEFLowDlyType_G1_MK2200L"
        Me.ctrEFLowDlyType_G1_MK2200L.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowDlyType_G1_MK2200L.TabIndex = 2
        '
        'lbl_sec3Grp1
        '
        Me.lbl_sec3Grp1.AutoSize = True
        Me.lbl_sec3Grp1.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec3Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec3Grp1.Name = "lbl_sec3Grp1"
        Me.lbl_sec3Grp1.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec3Grp1.TabIndex = 19
        Me.lbl_sec3Grp1.Text = "s"
        '
        'ctrEFLowDly_G1_MK2200L
        '
        Me.ctrEFLowDly_G1_MK2200L.DecimalPlaces = 2
    End Sub

End Class
