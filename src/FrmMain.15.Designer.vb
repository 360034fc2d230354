Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Me.lbl_Input1_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input1_X15.Location = New System.Drawing.Point(66, 28)
        Me.lbl_Input1_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input1_X15.Name = "lbl_Input1_X15"
        Me.lbl_Input1_X15.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Input1_X15.TabIndex = 20
        Me.lbl_Input1_X15.Text = _ON
        '
        'GroupBox129
        '
        Me.GroupBox129.Controls.Add(Me.lbl_Rly3_X15)
        Me.GroupBox129.Controls.Add(Me.Label292)
        Me.GroupBox129.Controls.Add(Me.Label294)
        Me.GroupBox129.Controls.Add(Me.lbl_Rly1_X15)
        Me.GroupBox129.Controls.Add(Me.Label305)
        Me.GroupBox129.Controls.Add(Me.lbl_Rly2_X15)
        Me.GroupBox129.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox129.Location = New System.Drawing.Point(361, 22)
        Me.GroupBox129.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox129.Name = "GroupBox129"
        Me.GroupBox129.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox129.Size = New System.Drawing.Size(98, 119)
        Me.GroupBox129.TabIndex = 63
        Me.GroupBox129.TabStop = False
        Me.GroupBox129.Text = "Output"
        '
        'lbl_Rly3_X15
        '
        Me.lbl_Rly3_X15.AutoSize = True
        Me.lbl_Rly3_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly3_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly3_X15.Location = New System.Drawing.Point(68, 88)
        Me.lbl_Rly3_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly3_X15.Name = "lbl_Rly3_X15"
        Me.lbl_Rly3_X15.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly3_X15.TabIndex = 28
        Me.lbl_Rly3_X15.Text = _OFF
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label292.Location = New System.Drawing.Point(7, 88)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(61, 17)
        Me.Label292.TabIndex = 27
        Me.Label292.Text = "Relay 3:"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label294.Location = New System.Drawing.Point(7, 30)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(61, 17)
        Me.Label294.TabIndex = 18
        Me.Label294.Text = "Relay 1:"
        '
        'lbl_Rly1_X15
        '
        Me.lbl_Rly1_X15.AutoSize = True
        Me.lbl_Rly1_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_X15.Location = New System.Drawing.Point(68, 30)
        Me.lbl_Rly1_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_X15.Name = "lbl_Rly1_X15"
        Me.lbl_Rly1_X15.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly1_X15.TabIndex = 20
        Me.lbl_Rly1_X15.Text = _ON
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label305.Location = New System.Drawing.Point(7, 59)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(61, 17)
        Me.Label305.TabIndex = 21
        Me.Label305.Text = "Relay 2:"
        '
        'lbl_Rly2_X15
        '
        Me.lbl_Rly2_X15.AutoSize = True
        Me.lbl_Rly2_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_X15.Location = New System.Drawing.Point(68, 59)
        Me.lbl_Rly2_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_X15.Name = "lbl_Rly2_X15"
        Me.lbl_Rly2_X15.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly2_X15.TabIndex = 23
        Me.lbl_Rly2_X15.Text = _OFF
        '
        'GroupBox130
        '
        Me.GroupBox130.Controls.Add(Me.Label311)
        Me.GroupBox130.Controls.Add(Me.lbl_I0_X15)
        Me.GroupBox130.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox130.Location = New System.Drawing.Point(191, 22)
        Me.GroupBox130.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox130.Name = "GroupBox130"
        Me.GroupBox130.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox130.Size = New System.Drawing.Size(162, 91)
        Me.GroupBox130.TabIndex = 62
        Me.GroupBox130.TabStop = False
        Me.GroupBox130.Text = "Leakage Current"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label311.Location = New System.Drawing.Point(92, 41)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(17, 17)
        Me.Label311.TabIndex = 29
        Me.Label311.Text = "A"
        '
        'lbl_I0_X15
        '
        Me.lbl_I0_X15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_X15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_X15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_X15.Location = New System.Drawing.Point(40, 36)
        Me.lbl_I0_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_X15.Name = "lbl_I0_X15"
        Me.lbl_I0_X15.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_X15.TabIndex = 28
        Me.lbl_I0_X15.Text = "0.00"
        Me.lbl_I0_X15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UiTabPage33
        '
        Me.UiTabPage33.Controls.Add(Me.UiTab6)
        Me.UiTabPage33.Key = "X15_Config"
        Me.UiTabPage33.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage33.Name = "UiTabPage33"
        Me.UiTabPage33.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage33.TabStop = True
        Me.UiTabPage33.Text = "X15 Configuration"
        '
        'UiTab6
        '
        Me.UiTab6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab6.FirstTabOffset = 3
        Me.UiTab6.Location = New System.Drawing.Point(0, 0)
        Me.UiTab6.Name = "UiTab6"
        Me.UiTab6.Size = New System.Drawing.Size(818, 565)
        Me.UiTab6.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.ImageAndTextVertical
        Me.UiTab6.TabIndex = 4
        Me.UiTab6.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage34, Me.UiTabPage35, Me.UiTabPage36, Me.UiTabPage37, Me.UiTabPage38})
        Me.UiTab6.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage34
        '
        Me.UiTabPage34.Controls.Add(Me.Panel52)
        Me.UiTabPage34.Location = New System.Drawing.Point(1, 31)
        Me.UiTabPage34.Name = "UiTabPage34"
        Me.UiTabPage34.Size = New System.Drawing.Size(816, 533)
        Me.UiTabPage34.TabStop = True
        Me.UiTabPage34.Text = "Configuration"
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.GroupBox142)
        Me.Panel52.Controls.Add(Me.ctrCurr_X15)
        Me.Panel52.Controls.Add(Me.Label211)
        Me.Panel52.Controls.Add(Me.GroupBox131)
        Me.Panel52.Controls.Add(Me.btnWriteConfSet_X15)
        Me.Panel52.Controls.Add(Me.GroupBox132)
        Me.Panel52.Controls.Add(Me.Label254)
        Me.Panel52.Controls.Add(Me.ctrFreq_X15)
        Me.Panel52.Controls.Add(Me.Label259)
        Me.Panel52.Controls.Add(Me.GroupBox133)
        Me.Panel52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel52.Location = New System.Drawing.Point(0, 0)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(816, 533)
        Me.Panel52.TabIndex = 0
        '
        'GroupBox142
        '
        Me.GroupBox142.Controls.Add(Me.Panel77)
        Me.GroupBox142.Controls.Add(Me.Label273)
        Me.GroupBox142.Controls.Add(Me.ctrMonitorRate_X15)
        Me.GroupBox142.Controls.Add(Me.Label275)
        Me.GroupBox142.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox142.Location = New System.Drawing.Point(551, 62)
        Me.GroupBox142.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox142.Name = "GroupBox142"
        Me.GroupBox142.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox142.Size = New System.Drawing.Size(263, 116)
        Me.GroupBox142.TabIndex = 29
        Me.GroupBox142.TabStop = False
        Me.GroupBox142.Text = "EDM"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.ctrEDM_Disable_X15)
        Me.Panel77.Controls.Add(Me.ctrEDM_Enable_X15)
        Me.Panel77.Location = New System.Drawing.Point(91, 21)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(157, 30)
        Me.Panel77.TabIndex = 44
        '
        'ctrEDM_Disable_X15
        '
        Me.ctrEDM_Disable_X15.AutoSize = True
        Me.ctrEDM_Disable_X15.Location = New System.Drawing.Point(13, 6)
        Me.ctrEDM_Disable_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEDM_Disable_X15.Name = "ctrEDM_Disable_X15"
        Me.ctrEDM_Disable_X15.Size = New System.Drawing.Size(78, 21)
        Me.ctrEDM_Disable_X15.TabIndex = 1
        Me.ctrEDM_Disable_X15.TabStop = True
        Me.ctrEDM_Disable_X15.Text = "Disable"
        Me.ctrEDM_Disable_X15.UseVisualStyleBackColor = True
        '
        'ctrEDM_Enable_X15
        '
        Me.ctrEDM_Enable_X15.AutoSize = True
        Me.ctrEDM_Enable_X15.Checked = True
        Me.ctrEDM_Enable_X15.Location = New System.Drawing.Point(88, 6)
        Me.ctrEDM_Enable_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEDM_Enable_X15.Name = "ctrEDM_Enable_X15"
        Me.ctrEDM_Enable_X15.Size = New System.Drawing.Size(74, 21)
        Me.ctrEDM_Enable_X15.TabIndex = 2
        Me.ctrEDM_Enable_X15.TabStop = True
        Me.ctrEDM_Enable_X15.Text = "Enable"
        Me.ctrEDM_Enable_X15.UseVisualStyleBackColor = True
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(21, 31)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(48, 17)
        Me.Label273.TabIndex = 43
        Me.Label273.Text = "EDM?"
        '
        'ctrMonitorRate_X15
        '
        Me.ctrMonitorRate_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrMonitorRate_X15.FormattingEnabled = True
        Me.ctrMonitorRate_X15.Location = New System.Drawing.Point(104, 62)
        Me.ctrMonitorRate_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrMonitorRate_X15.Name = "ctrMonitorRate_X15"
        Me.ctrMonitorRate_X15.Size = New System.Drawing.Size(139, 25)
        Me.ctrMonitorRate_X15.TabIndex = 9
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(21, 66)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(84, 17)
        Me.Label275.TabIndex = 1
        Me.Label275.Text = "Monitor rate"
        '
        'ctrCurr_X15
        '
        Me.ctrCurr_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrCurr_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrCurr_X15.FormattingEnabled = True
        Me.ctrCurr_X15.Location = New System.Drawing.Point(429, 25)
        Me.ctrCurr_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCurr_X15.Name = "ctrCurr_X15"
        Me.ctrCurr_X15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrCurr_X15.Size = New System.Drawing.Size(114, 25)
        Me.ctrCurr_X15.TabIndex = 27
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.Location = New System.Drawing.Point(298, 29)
        Me.Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(123, 17)
        Me.Label211.TabIndex = 28
        Me.Label211.Text = "Current Detection"
        '
        'GroupBox131
        '
        Me.GroupBox131.Controls.Add(Me.Label213)
        Me.GroupBox131.Controls.Add(Me.ctrLCDOnTime_X15)
        Me.GroupBox131.Controls.Add(Me.ctrRstScroll_X15)
        Me.GroupBox131.Controls.Add(Me.Label215)
        Me.GroupBox131.Controls.Add(Me.ctrLCDBrightness_X15)
        Me.GroupBox131.Controls.Add(Me.Label243)
        Me.GroupBox131.Controls.Add(Me.Label244)
        Me.GroupBox131.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox131.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox131.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox131.Name = "GroupBox131"
        Me.GroupBox131.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox131.Size = New System.Drawing.Size(261, 191)
        Me.GroupBox131.TabIndex = 24
        Me.GroupBox131.TabStop = False
        Me.GroupBox131.Text = "Display"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(205, 34)
        Me.Label213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(32, 17)
        Me.Label213.TabIndex = 8
        Me.Label213.Text = "min"
        '
        'ctrLCDOnTime_X15
        '
        Me.ctrLCDOnTime_X15.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X15.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_X15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_X15.Name = "ctrLCDOnTime_X15"
        Me.ctrLCDOnTime_X15.Size = New System.Drawing.Size(56, 25)
        Me.ctrLCDOnTime_X15.TabIndex = 8
        Me.ctrLCDOnTime_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_X15
        '
        Me.ctrRstScroll_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X15.FormattingEnabled = True
        Me.ctrRstScroll_X15.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X15.Name = "ctrRstScroll_X15"
        Me.ctrRstScroll_X15.Size = New System.Drawing.Size(88, 25)
        Me.ctrRstScroll_X15.TabIndex = 10
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(21, 97)
        Me.Label215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(117, 17)
        Me.Label215.TabIndex = 5
        Me.Label215.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_X15
        '
        Me.ctrLCDBrightness_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X15.FormattingEnabled = True
        Me.ctrLCDBrightness_X15.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X15.Name = "ctrLCDBrightness_X15"
        Me.ctrLCDBrightness_X15.Size = New System.Drawing.Size(88, 25)
        Me.ctrLCDBrightness_X15.TabIndex = 9
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(21, 66)
        Me.Label243.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(112, 17)
        Me.Label243.TabIndex = 1
        Me.Label243.Text = "LCD Brightness"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(21, 34)
        Me.Label244.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(98, 17)
        Me.Label244.TabIndex = 0
        Me.Label244.Text = "LCD On Time"
        '
        'btnWriteConfSet_X15
        '
        Me.btnWriteConfSet_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X15.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X15.Name = "btnWriteConfSet_X15"
        Me.btnWriteConfSet_X15.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X15.TabIndex = 12
        Me.btnWriteConfSet_X15.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X15.UseVisualStyleBackColor = True
        '
        'GroupBox132
        '
        Me.GroupBox132.Controls.Add(Me.ctrSettingGrp_X15)
        Me.GroupBox132.Controls.Add(Me.ctrChangeGrp_X15)
        Me.GroupBox132.Controls.Add(Me.Label245)
        Me.GroupBox132.Controls.Add(Me.Label252)
        Me.GroupBox132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox132.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox132.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox132.Name = "GroupBox132"
        Me.GroupBox132.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox132.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox132.TabIndex = 22
        Me.GroupBox132.TabStop = False
        Me.GroupBox132.Text = "Group Select"
        '
        'ctrSettingGrp_X15
        '
        Me.ctrSettingGrp_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X15.FormattingEnabled = True
        Me.ctrSettingGrp_X15.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X15.Name = "ctrSettingGrp_X15"
        Me.ctrSettingGrp_X15.Size = New System.Drawing.Size(79, 25)
        Me.ctrSettingGrp_X15.TabIndex = 7
        '
        'ctrChangeGrp_X15
        '
        Me.ctrChangeGrp_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X15.FormattingEnabled = True
        Me.ctrChangeGrp_X15.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_X15.Name = "ctrChangeGrp_X15"
        Me.ctrChangeGrp_X15.Size = New System.Drawing.Size(79, 25)
        Me.ctrChangeGrp_X15.TabIndex = 6
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(21, 65)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(97, 17)
        Me.Label245.TabIndex = 1
        Me.Label245.Text = "Setting Group"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(21, 34)
        Me.Label252.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(103, 17)
        Me.Label252.TabIndex = 0
        Me.Label252.Text = "Change Group"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.Location = New System.Drawing.Point(228, 29)
        Me.Label254.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(26, 17)
        Me.Label254.TabIndex = 26
        Me.Label254.Text = "Hz"
        '
        'ctrFreq_X15
        '
        Me.ctrFreq_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_X15.FormattingEnabled = True
        Me.ctrFreq_X15.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_X15.Name = "ctrFreq_X15"
        Me.ctrFreq_X15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_X15.Size = New System.Drawing.Size(64, 25)
        Me.ctrFreq_X15.TabIndex = 1
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.Location = New System.Drawing.Point(31, 29)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(108, 17)
        Me.Label259.TabIndex = 23
        Me.Label259.Text = "Line Frequency"
        '
        'GroupBox133
        '
        Me.GroupBox133.Controls.Add(Me.GroupBox134)
        Me.GroupBox133.Controls.Add(Me.ctrReadTime_X15)
        Me.GroupBox133.Controls.Add(Me.ctrReadDate_X15)
        Me.GroupBox133.Controls.Add(Me.Label278)
        Me.GroupBox133.Controls.Add(Me.Label279)
        Me.GroupBox133.Controls.Add(Me.ctrTimeFormat_X15)
        Me.GroupBox133.Controls.Add(Me.ctrDateFormat_X15)
        Me.GroupBox133.Controls.Add(Me.Label280)
        Me.GroupBox133.Controls.Add(Me.Label287)
        Me.GroupBox133.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox133.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox133.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox133.Name = "GroupBox133"
        Me.GroupBox133.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox133.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox133.TabIndex = 21
        Me.GroupBox133.TabStop = False
        Me.GroupBox133.Text = "Date && Time"
        '
        'GroupBox134
        '
        Me.GroupBox134.Controls.Add(Me.lblDateTimeBlink_X15)
        Me.GroupBox134.Controls.Add(Me.btnSynAllRelay_X15)
        Me.GroupBox134.Controls.Add(Me.ctrSynTime_X15)
        Me.GroupBox134.Controls.Add(Me.lblDateTime_X15)
        Me.GroupBox134.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox134.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox134.Name = "GroupBox134"
        Me.GroupBox134.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox134.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox134.TabIndex = 0
        Me.GroupBox134.TabStop = False
        Me.GroupBox134.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_X15
        '
        Me.lblDateTimeBlink_X15.AutoSize = True
        Me.lblDateTimeBlink_X15.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_X15.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_X15.Name = "lblDateTimeBlink_X15"
        Me.lblDateTimeBlink_X15.Size = New System.Drawing.Size(14, 20)
        Me.lblDateTimeBlink_X15.TabIndex = 26
        Me.lblDateTimeBlink_X15.Tag = ""
        Me.lblDateTimeBlink_X15.Text = " "
        '
        'btnSynAllRelay_X15
        '
        Me.btnSynAllRelay_X15.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_X15.Name = "btnSynAllRelay_X15"
        Me.btnSynAllRelay_X15.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_X15.TabIndex = 3
        Me.btnSynAllRelay_X15.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_X15.UseVisualStyleBackColor = True
        '
        'ctrSynTime_X15
        '
        Me.ctrSynTime_X15.AutoSize = True
        Me.ctrSynTime_X15.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_X15.Name = "ctrSynTime_X15"
        Me.ctrSynTime_X15.Size = New System.Drawing.Size(168, 21)
        Me.ctrSynTime_X15.TabIndex = 2
        Me.ctrSynTime_X15.Text = "Synchronize to Relay"
        Me.ctrSynTime_X15.UseVisualStyleBackColor = True
        '
        'lblDateTime_X15
        '
        Me.lblDateTime_X15.AutoSize = True
        Me.lblDateTime_X15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_X15.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_X15.Name = "lblDateTime_X15"
        Me.lblDateTime_X15.Size = New System.Drawing.Size(86, 17)
        Me.lblDateTime_X15.TabIndex = 5
        Me.lblDateTime_X15.Text = "Date && Time"
        '
        'ctrReadTime_X15
        '
        Me.ctrReadTime_X15.AutoSize = True
        Me.ctrReadTime_X15.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_X15.Name = "ctrReadTime_X15"
        Me.ctrReadTime_X15.Size = New System.Drawing.Size(119, 17)
        Me.ctrReadTime_X15.TabIndex = 22
        Me.ctrReadTime_X15.Text = "Last Read Time: "
        '
        'ctrReadDate_X15
        '
        Me.ctrReadDate_X15.AutoSize = True
        Me.ctrReadDate_X15.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_X15.Name = "ctrReadDate_X15"
        Me.ctrReadDate_X15.Size = New System.Drawing.Size(118, 17)
        Me.ctrReadDate_X15.TabIndex = 21
        Me.ctrReadDate_X15.Text = "Last Read Date: "
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(11, 203)
        Me.Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(119, 17)
        Me.Label278.TabIndex = 20
        Me.Label278.Text = "Last Read Time: "
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(11, 183)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(118, 17)
        Me.Label279.TabIndex = 19
        Me.Label279.Text = "Last Read Date: "
        '
        'ctrTimeFormat_X15
        '
        Me.ctrTimeFormat_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_X15.FormattingEnabled = True
        Me.ctrTimeFormat_X15.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_X15.Name = "ctrTimeFormat_X15"
        Me.ctrTimeFormat_X15.Size = New System.Drawing.Size(97, 25)
        Me.ctrTimeFormat_X15.TabIndex = 5
        '
        'ctrDateFormat_X15
        '
        Me.ctrDateFormat_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_X15.FormattingEnabled = True
        Me.ctrDateFormat_X15.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_X15.Name = "ctrDateFormat_X15"
        Me.ctrDateFormat_X15.Size = New System.Drawing.Size(150, 25)
        Me.ctrDateFormat_X15.TabIndex = 4
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(11, 271)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(91, 17)
        Me.Label280.TabIndex = 3
        Me.Label280.Text = "Time Format"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(11, 242)
        Me.Label287.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(90, 17)
        Me.Label287.TabIndex = 1
        Me.Label287.Text = "Date Format"
        '
        'UiTabPage35
        '
        Me.UiTabPage35.Controls.Add(Me.Panel53)
        Me.UiTabPage35.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage35.Name = "UiTabPage35"
        Me.UiTabPage35.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage35.TabStop = True
        Me.UiTabPage35.Text = "Protection Group 1"
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.GroupBox135)
        Me.Panel53.Controls.Add(Me.GroupBox136)
        Me.Panel53.Controls.Add(Me.btnWriteProGrp1Set_X15)
        Me.Panel53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel53.Location = New System.Drawing.Point(0, 0)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(816, 537)
        Me.Panel53.TabIndex = 0
        '
        'GroupBox135
        '
        Me.GroupBox135.Controls.Add(Me.Panel54)
        Me.GroupBox135.Controls.Add(Me.Label288)
        Me.GroupBox135.Controls.Add(Me.Panel55)
        Me.GroupBox135.Controls.Add(Me.Label299)
        Me.GroupBox135.Controls.Add(Me.Panel56)
        Me.GroupBox135.Controls.Add(Me.Label308)
        Me.GroupBox135.Controls.Add(Me.Panel57)
        Me.GroupBox135.Controls.Add(Me.Label321)
        Me.GroupBox135.Controls.Add(Me.Label322)
        Me.GroupBox135.Controls.Add(Me.cboSensitivity_G1_P2_X15)
        Me.GroupBox135.Controls.Add(Me.nudTimeDelay_G1_P2_X15)
        Me.GroupBox135.Controls.Add(Me.cboThreshold_G1_P2_X15)
        Me.GroupBox135.Controls.Add(Me.Panel58)
        Me.GroupBox135.Controls.Add(Me.Label323)
        Me.GroupBox135.Controls.Add(Me.ctrAlarmNo_G1_P2_X15)
        Me.GroupBox135.Controls.Add(Me.ctrAlarmYes_G1_P2_X15)
        Me.GroupBox135.Controls.Add(Me.Label324)
        Me.GroupBox135.Controls.Add(Me.Label331)
        Me.GroupBox135.Controls.Add(Me.Label332)
        Me.GroupBox135.Controls.Add(Me.Label333)
        Me.GroupBox135.Controls.Add(Me.Label334)
        Me.GroupBox135.Controls.Add(Me.Label335)
        Me.GroupBox135.Controls.Add(Me.Label336)
        Me.GroupBox135.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox135.Location = New System.Drawing.Point(425, 15)
        Me.GroupBox135.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox135.Name = "GroupBox135"
        Me.GroupBox135.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox135.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox135.TabIndex = 29
        Me.GroupBox135.TabStop = False
        Me.GroupBox135.Text = "Protection 2"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.ctrInTripResetManual_G1_P2_X15)
        Me.Panel54.Controls.Add(Me.ctrInTripResetAuto_G1_P2_X15)
        Me.Panel54.Location = New System.Drawing.Point(129, 58)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(177, 30)
        Me.Panel54.TabIndex = 62
        '
        'ctrInTripResetManual_G1_P2_X15
        '
        Me.ctrInTripResetManual_G1_P2_X15.AutoSize = True
        Me.ctrInTripResetManual_G1_P2_X15.Location = New System.Drawing.Point(9, 6)
        Me.ctrInTripResetManual_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G1_P2_X15.Name = "ctrInTripResetManual_G1_P2_X15"
        Me.ctrInTripResetManual_G1_P2_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrInTripResetManual_G1_P2_X15.TabIndex = 1
        Me.ctrInTripResetManual_G1_P2_X15.TabStop = True
        Me.ctrInTripResetManual_G1_P2_X15.Text = "Manual"
        Me.ctrInTripResetManual_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G1_P2_X15
        '
        Me.ctrInTripResetAuto_G1_P2_X15.AutoSize = True
        Me.ctrInTripResetAuto_G1_P2_X15.Checked = True
        Me.ctrInTripResetAuto_G1_P2_X15.Location = New System.Drawing.Point(82, 6)
        Me.ctrInTripResetAuto_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G1_P2_X15.Name = "ctrInTripResetAuto_G1_P2_X15"
        Me.ctrInTripResetAuto_G1_P2_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrInTripResetAuto_G1_P2_X15.TabIndex = 2
        Me.ctrInTripResetAuto_G1_P2_X15.TabStop = True
        Me.ctrInTripResetAuto_G1_P2_X15.Text = "Auto"
        Me.ctrInTripResetAuto_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(19, 65)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(75, 17)
        Me.Label288.TabIndex = 61
        Me.Label288.Text = "Trip Reset"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.ctrOFLTimeDelayNo_G1_P2_X15)
        Me.Panel55.Controls.Add(Me.ctrOFLTimeDelayYes_G1_P2_X15)
        Me.Panel55.Location = New System.Drawing.Point(119, 322)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(187, 30)
        Me.Panel55.TabIndex = 60
        Me.Panel55.Visible = False
        '
        'ctrOFLTimeDelayNo_G1_P2_X15
        '
        Me.ctrOFLTimeDelayNo_G1_P2_X15.AutoSize = True
        Me.ctrOFLTimeDelayNo_G1_P2_X15.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G1_P2_X15.Name = "ctrOFLTimeDelayNo_G1_P2_X15"
        Me.ctrOFLTimeDelayNo_G1_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrOFLTimeDelayNo_G1_P2_X15.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G1_P2_X15.TabStop = True
        Me.ctrOFLTimeDelayNo_G1_P2_X15.Text = "No"
        Me.ctrOFLTimeDelayNo_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G1_P2_X15
        '
        Me.ctrOFLTimeDelayYes_G1_P2_X15.AutoSize = True
        Me.ctrOFLTimeDelayYes_G1_P2_X15.Checked = True
        Me.ctrOFLTimeDelayYes_G1_P2_X15.Location = New System.Drawing.Point(94, 8)
        Me.ctrOFLTimeDelayYes_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G1_P2_X15.Name = "ctrOFLTimeDelayYes_G1_P2_X15"
        Me.ctrOFLTimeDelayYes_G1_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrOFLTimeDelayYes_G1_P2_X15.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G1_P2_X15.TabStop = True
        Me.ctrOFLTimeDelayYes_G1_P2_X15.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(24, 331)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(113, 17)
        Me.Label299.TabIndex = 57
        Me.Label299.Text = "OFL Time Delay"
        Me.Label299.Visible = False
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.ctrLeakageOFLNo_G1_P2_X15)
        Me.Panel56.Controls.Add(Me.ctrLeakageOFLYes_G1_P2_X15)
        Me.Panel56.Location = New System.Drawing.Point(112, 295)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(194, 30)
        Me.Panel56.TabIndex = 56
        Me.Panel56.Visible = False
        '
        'ctrLeakageOFLNo_G1_P2_X15
        '
        Me.ctrLeakageOFLNo_G1_P2_X15.AutoSize = True
        Me.ctrLeakageOFLNo_G1_P2_X15.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G1_P2_X15.Name = "ctrLeakageOFLNo_G1_P2_X15"
        Me.ctrLeakageOFLNo_G1_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageOFLNo_G1_P2_X15.TabIndex = 1
        Me.ctrLeakageOFLNo_G1_P2_X15.TabStop = True
        Me.ctrLeakageOFLNo_G1_P2_X15.Text = "No"
        Me.ctrLeakageOFLNo_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G1_P2_X15
        '
        Me.ctrLeakageOFLYes_G1_P2_X15.AutoSize = True
        Me.ctrLeakageOFLYes_G1_P2_X15.Checked = True
        Me.ctrLeakageOFLYes_G1_P2_X15.Location = New System.Drawing.Point(101, 8)
        Me.ctrLeakageOFLYes_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G1_P2_X15.Name = "ctrLeakageOFLYes_G1_P2_X15"
        Me.ctrLeakageOFLYes_G1_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageOFLYes_G1_P2_X15.TabIndex = 2
        Me.ctrLeakageOFLYes_G1_P2_X15.TabStop = True
        Me.ctrLeakageOFLYes_G1_P2_X15.Text = "Yes"
        Me.ctrLeakageOFLYes_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(24, 307)
        Me.Label308.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(104, 17)
        Me.Label308.TabIndex = 55
        Me.Label308.Text = "Leakage OFL?"
        Me.Label308.Visible = False
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.ctrAlarmResetNo_G1_P2_X15)
        Me.Panel57.Controls.Add(Me.ctrAlarmResetYes_G1_P2_X15)
        Me.Panel57.Location = New System.Drawing.Point(133, 197)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(128, 29)
        Me.Panel57.TabIndex = 52
        '
        'ctrAlarmResetNo_G1_P2_X15
        '
        Me.ctrAlarmResetNo_G1_P2_X15.AutoSize = True
        Me.ctrAlarmResetNo_G1_P2_X15.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G1_P2_X15.Name = "ctrAlarmResetNo_G1_P2_X15"
        Me.ctrAlarmResetNo_G1_P2_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrAlarmResetNo_G1_P2_X15.TabIndex = 49
        Me.ctrAlarmResetNo_G1_P2_X15.TabStop = True
        Me.ctrAlarmResetNo_G1_P2_X15.Text = "Manual"
        Me.ctrAlarmResetNo_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G1_P2_X15
        '
        Me.ctrAlarmResetYes_G1_P2_X15.AutoSize = True
        Me.ctrAlarmResetYes_G1_P2_X15.Checked = True
        Me.ctrAlarmResetYes_G1_P2_X15.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G1_P2_X15.Name = "ctrAlarmResetYes_G1_P2_X15"
        Me.ctrAlarmResetYes_G1_P2_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrAlarmResetYes_G1_P2_X15.TabIndex = 50
        Me.ctrAlarmResetYes_G1_P2_X15.TabStop = True
        Me.ctrAlarmResetYes_G1_P2_X15.Text = "Auto"
        Me.ctrAlarmResetYes_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(20, 203)
        Me.Label321.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(89, 17)
        Me.Label321.TabIndex = 51
        Me.Label321.Text = "Alarm Reset"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(251, 118)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(109, 17)
        Me.Label322.TabIndex = 46
        Me.Label322.Text = "(Instantaneous)"
        '
        'cboSensitivity_G1_P2_X15
        '
        Me.cboSensitivity_G1_P2_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G1_P2_X15.FormattingEnabled = True
        Me.cboSensitivity_G1_P2_X15.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G1_P2_X15.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G1_P2_X15.Name = "cboSensitivity_G1_P2_X15"
        Me.cboSensitivity_G1_P2_X15.Size = New System.Drawing.Size(80, 25)
        Me.cboSensitivity_G1_P2_X15.TabIndex = 45
        '
        'nudTimeDelay_G1_P2_X15
        '
        Me.nudTimeDelay_G1_P2_X15.DecimalPlaces = 1
        Me.nudTimeDelay_G1_P2_X15.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G1_P2_X15.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G1_P2_X15.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G1_P2_X15.Name = "nudTimeDelay_G1_P2_X15"
        Me.nudTimeDelay_G1_P2_X15.Size = New System.Drawing.Size(80, 25)
        Me.nudTimeDelay_G1_P2_X15.TabIndex = 44
        Me.nudTimeDelay_G1_P2_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G1_P2_X15
        '
        Me.cboThreshold_G1_P2_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G1_P2_X15.FormattingEnabled = True
        Me.cboThreshold_G1_P2_X15.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G1_P2_X15.Location = New System.Drawing.Point(135, 229)
        Me.cboThreshold_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G1_P2_X15.Name = "cboThreshold_G1_P2_X15"
        Me.cboThreshold_G1_P2_X15.Size = New System.Drawing.Size(79, 25)
        Me.cboThreshold_G1_P2_X15.TabIndex = 14
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.ctrLeakageYes_G1_P2_X15)
        Me.Panel58.Controls.Add(Me.ctrLeakageNo_G1_P2_X15)
        Me.Panel58.Location = New System.Drawing.Point(129, 30)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(177, 27)
        Me.Panel58.TabIndex = 42
        '
        'ctrLeakageYes_G1_P2_X15
        '
        Me.ctrLeakageYes_G1_P2_X15.AutoSize = True
        Me.ctrLeakageYes_G1_P2_X15.Checked = True
        Me.ctrLeakageYes_G1_P2_X15.Location = New System.Drawing.Point(81, 4)
        Me.ctrLeakageYes_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G1_P2_X15.Name = "ctrLeakageYes_G1_P2_X15"
        Me.ctrLeakageYes_G1_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageYes_G1_P2_X15.TabIndex = 9
        Me.ctrLeakageYes_G1_P2_X15.TabStop = True
        Me.ctrLeakageYes_G1_P2_X15.Text = "Yes"
        Me.ctrLeakageYes_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrLeakageNo_G1_P2_X15
        '
        Me.ctrLeakageNo_G1_P2_X15.AutoSize = True
        Me.ctrLeakageNo_G1_P2_X15.Location = New System.Drawing.Point(8, 4)
        Me.ctrLeakageNo_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G1_P2_X15.Name = "ctrLeakageNo_G1_P2_X15"
        Me.ctrLeakageNo_G1_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageNo_G1_P2_X15.TabIndex = 8
        Me.ctrLeakageNo_G1_P2_X15.Text = "No"
        Me.ctrLeakageNo_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(217, 232)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(21, 17)
        Me.Label323.TabIndex = 41
        Me.Label323.Text = "%"
        '
        'ctrAlarmNo_G1_P2_X15
        '
        Me.ctrAlarmNo_G1_P2_X15.AutoSize = True
        Me.ctrAlarmNo_G1_P2_X15.Location = New System.Drawing.Point(137, 176)
        Me.ctrAlarmNo_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G1_P2_X15.Name = "ctrAlarmNo_G1_P2_X15"
        Me.ctrAlarmNo_G1_P2_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrAlarmNo_G1_P2_X15.TabIndex = 12
        Me.ctrAlarmNo_G1_P2_X15.Text = "No"
        Me.ctrAlarmNo_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G1_P2_X15
        '
        Me.ctrAlarmYes_G1_P2_X15.AutoSize = True
        Me.ctrAlarmYes_G1_P2_X15.Checked = True
        Me.ctrAlarmYes_G1_P2_X15.Location = New System.Drawing.Point(210, 176)
        Me.ctrAlarmYes_G1_P2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G1_P2_X15.Name = "ctrAlarmYes_G1_P2_X15"
        Me.ctrAlarmYes_G1_P2_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrAlarmYes_G1_P2_X15.TabIndex = 13
        Me.ctrAlarmYes_G1_P2_X15.TabStop = True
        Me.ctrAlarmYes_G1_P2_X15.Text = "Yes"
        Me.ctrAlarmYes_G1_P2_X15.UseVisualStyleBackColor = True
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(19, 230)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(73, 17)
        Me.Label324.TabIndex = 38
        Me.Label324.Text = "Threshold"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(20, 178)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(58, 17)
        Me.Label331.TabIndex = 37
        Me.Label331.Text = "Alarm ?"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(218, 117)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(34, 17)
        Me.Label332.TabIndex = 28
        Me.Label332.Text = "Sec"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(218, 94)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(17, 17)
        Me.Label333.TabIndex = 26
        Me.Label333.Text = "A"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(20, 117)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(81, 17)
        Me.Label334.TabIndex = 21
        Me.Label334.Text = "Time Delay"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(20, 93)
        Me.Label335.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(73, 17)
        Me.Label335.TabIndex = 17
        Me.Label335.Text = "Sensitivity"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(20, 37)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(71, 17)
        Me.Label336.TabIndex = 13
        Me.Label336.Text = "Leakage?"
        '
        'GroupBox136
        '
        Me.GroupBox136.Controls.Add(Me.Panel59)
        Me.GroupBox136.Controls.Add(Me.Label337)
        Me.GroupBox136.Controls.Add(Me.Panel60)
        Me.GroupBox136.Controls.Add(Me.Label339)
        Me.GroupBox136.Controls.Add(Me.Panel61)
        Me.GroupBox136.Controls.Add(Me.Label340)
        Me.GroupBox136.Controls.Add(Me.Panel62)
        Me.GroupBox136.Controls.Add(Me.Label341)
        Me.GroupBox136.Controls.Add(Me.Label342)
        Me.GroupBox136.Controls.Add(Me.cboSensitivity_G1_P1_X15)
        Me.GroupBox136.Controls.Add(Me.nudTimeDelay_G1_P1_X15)
        Me.GroupBox136.Controls.Add(Me.cboThreshold_G1_P1_X15)
        Me.GroupBox136.Controls.Add(Me.Panel63)
        Me.GroupBox136.Controls.Add(Me.Label344)
        Me.GroupBox136.Controls.Add(Me.ctrAlarmNo_G1_P1_X15)
        Me.GroupBox136.Controls.Add(Me.ctrAlarmYes_G1_P1_X15)
        Me.GroupBox136.Controls.Add(Me.Label345)
        Me.GroupBox136.Controls.Add(Me.Label346)
        Me.GroupBox136.Controls.Add(Me.Label347)
        Me.GroupBox136.Controls.Add(Me.Label348)
        Me.GroupBox136.Controls.Add(Me.Label349)
        Me.GroupBox136.Controls.Add(Me.Label350)
        Me.GroupBox136.Controls.Add(Me.Label351)
        Me.GroupBox136.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox136.Location = New System.Drawing.Point(29, 15)
        Me.GroupBox136.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox136.Name = "GroupBox136"
        Me.GroupBox136.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox136.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox136.TabIndex = 26
        Me.GroupBox136.TabStop = False
        Me.GroupBox136.Text = "Protection 1"
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.ctrInTripResetManual_G1_P1_X15)
        Me.Panel59.Controls.Add(Me.ctrInTripResetAuto_G1_P1_X15)
        Me.Panel59.Location = New System.Drawing.Point(108, 55)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(194, 30)
        Me.Panel59.TabIndex = 57
        '
        'ctrInTripResetManual_G1_P1_X15
        '
        Me.ctrInTripResetManual_G1_P1_X15.AutoSize = True
        Me.ctrInTripResetManual_G1_P1_X15.Location = New System.Drawing.Point(28, 6)
        Me.ctrInTripResetManual_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G1_P1_X15.Name = "ctrInTripResetManual_G1_P1_X15"
        Me.ctrInTripResetManual_G1_P1_X15.Size = New System.Drawing.Size(75, 21)
        Me.ctrInTripResetManual_G1_P1_X15.TabIndex = 1
        Me.ctrInTripResetManual_G1_P1_X15.TabStop = True
        Me.ctrInTripResetManual_G1_P1_X15.Text = "Manual"
        Me.ctrInTripResetManual_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G1_P1_X15
        '
        Me.ctrInTripResetAuto_G1_P1_X15.AutoSize = True
        Me.ctrInTripResetAuto_G1_P1_X15.Checked = True
        Me.ctrInTripResetAuto_G1_P1_X15.Location = New System.Drawing.Point(101, 6)
        Me.ctrInTripResetAuto_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G1_P1_X15.Name = "ctrInTripResetAuto_G1_P1_X15"
        Me.ctrInTripResetAuto_G1_P1_X15.Size = New System.Drawing.Size(58, 21)
        Me.ctrInTripResetAuto_G1_P1_X15.TabIndex = 2
        Me.ctrInTripResetAuto_G1_P1_X15.TabStop = True
        Me.ctrInTripResetAuto_G1_P1_X15.Text = "Auto"
        Me.ctrInTripResetAuto_G1_P1_X15.UseVisualStyleBackColor = True
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(20, 64)
        Me.Label337.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(75, 17)
        Me.Label337.TabIndex = 56
        Me.Label337.Text = "Trip Reset"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.ctrOFLTimeDelayNo_G1_P1_X15)
        Me.Panel60.Controls.Add(Me.ctrOFLTimeDelayYes_G1_P1_X15)
        Me.Panel60.Location = New System.Drawing.Point(114, 322)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(142, 30)
        Me.Panel60.TabIndex = 55
        Me.Panel60.Visible = False
        '
        'ctrOFLTimeDelayNo_G1_P1_X15
        '
        Me.ctrOFLTimeDelayNo_G1_P1_X15.AutoSize = True
        Me.ctrOFLTimeDelayNo_G1_P1_X15.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G1_P1_X15.Name = "ctrOFLTimeDelayNo_G1_P1_X15"
        Me.ctrOFLTimeDelayNo_G1_P1_X15.Size = New System.Drawing.Size(47, 21)
        Me.ctrOFLTimeDelayNo_G1_P1_X15.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G1_P1_X15.TabStop = True
        Me.ctrOFLTimeDelayNo_G1_P1_X15.Text = "No"
        Me.ctrOFLTimeDelayNo_G1_P1_X15.UseVisualStyleBackColor = True
        Me.ctrOFLTimeDelayNo_G1_P1_X15.Visible = False
        '
        'ctrOFLTimeDelayYes_G1_P1_X15
        '
        Me.ctrOFLTimeDelayYes_G1_P1_X15.AutoSize = True
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Checked = True
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Location = New System.Drawing.Point(94, 8)
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Name = "ctrOFLTimeDelayYes_G1_P1_X15"
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Size = New System.Drawing.Size(53, 21)
        Me.ctrOFLTimeDelayYes_G1_P1_X15.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G1_P1_X15.TabStop = True
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G1_P1_X15.UseVisualStyleBackColor = True
        Me.ctrOFLTimeDelayYes_G1_P1_X15.Visible = False
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(20, 331)
        Me.Label339.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(113, 17)
        Me.Label339.TabIndex = 52
    End Sub
End Class
