Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecMerCsELR_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        '
        'ctrOp1Aux2_MK2200L
        '
        Me.ctrOp1Aux2_MK2200L.Name = "ctrOp1Aux2_MK2200L"
        Me.ctrOp1Aux2_MK2200L.Size = New System.Drawing.Size(72, 23)
        Me.ctrOp1Aux2_MK2200L.TabIndex = 10
        Me.ctrOp1Aux2_MK2200L.Text = "Aux 2"
        Me.ctrOp1Aux2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1Aux1_MK2200L
        '
        Me.ctrOp1Aux1_MK2200L.AutoSize = True
        Me.ctrOp1Aux1_MK2200L.Checked = True
        Me.ctrOp1Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Aux1_MK2200L.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp1Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Aux1_MK2200L.Name = "ctrOp1Aux1_MK2200L"
        Me.ctrOp1Aux1_MK2200L.Size = New System.Drawing.Size(72, 23)
        Me.ctrOp1Aux1_MK2200L.TabIndex = 9
        Me.ctrOp1Aux1_MK2200L.Text = "Aux 1"
        Me.ctrOp1Aux1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1Rst_MK2200L
        '
        Me.ctrOp1Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp1Rst_MK2200L.FormattingEnabled = True
        Me.ctrOp1Rst_MK2200L.Location = New System.Drawing.Point(84, 62)
        Me.ctrOp1Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Rst_MK2200L.Name = "ctrOp1Rst_MK2200L"
        Me.ctrOp1Rst_MK2200L.Size = New System.Drawing.Size(84, 26)
        Me.ctrOp1Rst_MK2200L.TabIndex = 2
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(16, 66)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(50, 19)
        Me.Label193.TabIndex = 25
        Me.Label193.Text = "Reset"
        '
        'ctrOp1Thml_MK2200L
        '
        Me.ctrOp1Thml_MK2200L.AutoSize = True
        Me.ctrOp1Thml_MK2200L.Checked = True
        Me.ctrOp1Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Thml_MK2200L.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp1Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Thml_MK2200L.Name = "ctrOp1Thml_MK2200L"
        Me.ctrOp1Thml_MK2200L.Size = New System.Drawing.Size(115, 23)
        Me.ctrOp1Thml_MK2200L.TabIndex = 8
        Me.ctrOp1Thml_MK2200L.Text = "Thermal OL"
        Me.ctrOp1Thml_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1EFHigh_MK2200L
        '
        Me.ctrOp1EFHigh_MK2200L.AutoSize = True
        Me.ctrOp1EFHigh_MK2200L.Checked = True
        Me.ctrOp1EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFHigh_MK2200L.Location = New System.Drawing.Point(20, 195)
        Me.ctrOp1EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFHigh_MK2200L.Name = "ctrOp1EFHigh_MK2200L"
        Me.ctrOp1EFHigh_MK2200L.Size = New System.Drawing.Size(65, 23)
        Me.ctrOp1EFHigh_MK2200L.TabIndex = 7
        Me.ctrOp1EFHigh_MK2200L.Text = "Io>>"
        Me.ctrOp1EFHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1EFLow_MK2200L
        '
        Me.ctrOp1EFLow_MK2200L.AutoSize = True
        Me.ctrOp1EFLow_MK2200L.Checked = True
        Me.ctrOp1EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFLow_MK2200L.Location = New System.Drawing.Point(20, 176)
        Me.ctrOp1EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFLow_MK2200L.Name = "ctrOp1EFLow_MK2200L"
        Me.ctrOp1EFLow_MK2200L.Size = New System.Drawing.Size(55, 23)
        Me.ctrOp1EFLow_MK2200L.TabIndex = 6
        Me.ctrOp1EFLow_MK2200L.Text = "Io>"
        Me.ctrOp1EFLow_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1IxHigh_MK2200L
        '
        Me.ctrOp1IxHigh_MK2200L.AutoSize = True
        Me.ctrOp1IxHigh_MK2200L.Checked = True
        Me.ctrOp1IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1IxHigh_MK2200L.Location = New System.Drawing.Point(20, 157)
        Me.ctrOp1IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1IxHigh_MK2200L.Name = "ctrOp1IxHigh_MK2200L"
        Me.ctrOp1IxHigh_MK2200L.Size = New System.Drawing.Size(66, 23)
        Me.ctrOp1IxHigh_MK2200L.TabIndex = 5
        Me.ctrOp1IxHigh_MK2200L.Text = "I>>>"
        Me.ctrOp1IxHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1IHigh_MK2200L
        '
        Me.ctrOp1IHigh_MK2200L.AutoSize = True
        Me.ctrOp1IHigh_MK2200L.Checked = True
        Me.ctrOp1IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1IHigh_MK2200L.Location = New System.Drawing.Point(20, 138)
        Me.ctrOp1IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1IHigh_MK2200L.Name = "ctrOp1IHigh_MK2200L"
        Me.ctrOp1IHigh_MK2200L.Size = New System.Drawing.Size(56, 23)
        Me.ctrOp1IHigh_MK2200L.TabIndex = 4
        Me.ctrOp1IHigh_MK2200L.Text = "I>>"
        Me.ctrOp1IHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(16, 38)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(72, 19)
        Me.Label194.TabIndex = 0
        Me.Label194.Text = "Function"
        '
        'ctrOp1ILow_MK2200L
        '
        Me.ctrOp1ILow_MK2200L.AutoSize = True
        Me.ctrOp1ILow_MK2200L.Checked = True
        Me.ctrOp1ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1ILow_MK2200L.Location = New System.Drawing.Point(20, 119)
        Me.ctrOp1ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1ILow_MK2200L.Name = "ctrOp1ILow_MK2200L"
        Me.ctrOp1ILow_MK2200L.Size = New System.Drawing.Size(46, 23)
        Me.ctrOp1ILow_MK2200L.TabIndex = 3
        Me.ctrOp1ILow_MK2200L.Text = "I>"
        Me.ctrOp1ILow_MK2200L.UseVisualStyleBackColor = True
        '
        'UiTabPage31
        '
        Me.UiTabPage31.Controls.Add(Me.Panel46)
        Me.UiTabPage31.Key = "MerCs_ELR_Status"
        Me.UiTabPage31.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage31.Name = "UiTabPage31"
        Me.UiTabPage31.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage31.TabStop = True
        Me.UiTabPage31.Text = "MerCs ELR Status"
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.GroupBox119)
        Me.Panel46.Controls.Add(Me.GroupBox116)
        Me.Panel46.Controls.Add(Me.GroupBox115)
        Me.Panel46.Controls.Add(Me.GroupBox117)
        Me.Panel46.Controls.Add(Me.GroupBox113)
        Me.Panel46.Controls.Add(Me.GroupBox114)
        Me.Panel46.Controls.Add(Me.GroupBox118)
        Me.Panel46.Controls.Add(Me.GroupBox120)
        Me.Panel46.Controls.Add(Me.GroupBox121)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel46.Location = New System.Drawing.Point(0, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(818, 565)
        Me.Panel46.TabIndex = 0
        '
        'GroupBox119
        '
        Me.GroupBox119.Controls.Add(Me.lblDateTimeBlink_MerCsELR)
        Me.GroupBox119.Controls.Add(Me.btnSynAllRelay_MerCsELR)
        Me.GroupBox119.Controls.Add(Me.ctrSynTime_MerCsELR)
        Me.GroupBox119.Controls.Add(Me.lblDateTime_MerCsELR)
        Me.GroupBox119.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox119.Location = New System.Drawing.Point(198, 273)
        Me.GroupBox119.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox119.Name = "GroupBox119"
        Me.GroupBox119.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox119.Size = New System.Drawing.Size(264, 134)
        Me.GroupBox119.TabIndex = 84
        Me.GroupBox119.TabStop = False
        Me.GroupBox119.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_MerCsELR
        '
        Me.lblDateTimeBlink_MerCsELR.AutoSize = True
        Me.lblDateTimeBlink_MerCsELR.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_MerCsELR.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_MerCsELR.Name = "lblDateTimeBlink_MerCsELR"
        Me.lblDateTimeBlink_MerCsELR.Size = New System.Drawing.Size(14, 20)
        Me.lblDateTimeBlink_MerCsELR.TabIndex = 26
        Me.lblDateTimeBlink_MerCsELR.Tag = ""
        Me.lblDateTimeBlink_MerCsELR.Text = " "
        '
        'btnSynAllRelay_MerCsELR
        '
        Me.btnSynAllRelay_MerCsELR.Location = New System.Drawing.Point(20, 69)
        Me.btnSynAllRelay_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_MerCsELR.Name = "btnSynAllRelay_MerCsELR"
        Me.btnSynAllRelay_MerCsELR.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_MerCsELR.TabIndex = 25
        Me.btnSynAllRelay_MerCsELR.Text = "Synchronize to Relay"
        Me.btnSynAllRelay_MerCsELR.UseVisualStyleBackColor = True
        '
        'ctrSynTime_MerCsELR
        '
        Me.ctrSynTime_MerCsELR.AutoSize = True
        Me.ctrSynTime_MerCsELR.Checked = True
        Me.ctrSynTime_MerCsELR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrSynTime_MerCsELR.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_MerCsELR.Name = "ctrSynTime_MerCsELR"
        Me.ctrSynTime_MerCsELR.Size = New System.Drawing.Size(168, 21)
        Me.ctrSynTime_MerCsELR.TabIndex = 4
        Me.ctrSynTime_MerCsELR.Text = "Synchronize to Relay"
        Me.ctrSynTime_MerCsELR.UseVisualStyleBackColor = True
        Me.ctrSynTime_MerCsELR.Visible = False
        '
        'lblDateTime_MerCsELR
        '
        Me.lblDateTime_MerCsELR.AutoSize = True
        Me.lblDateTime_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_MerCsELR.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_MerCsELR.Name = "lblDateTime_MerCsELR"
        Me.lblDateTime_MerCsELR.Size = New System.Drawing.Size(86, 17)
        Me.lblDateTime_MerCsELR.TabIndex = 5
        Me.lblDateTime_MerCsELR.Text = "Date && Time"
        '
        'GroupBox116
        '
        Me.GroupBox116.Controls.Add(Me.Label199)
        Me.GroupBox116.Controls.Add(Me.lbl_TL0_Setting_MerCsELR)
        Me.GroupBox116.Controls.Add(Me.Label204)
        Me.GroupBox116.Controls.Add(Me.Label189)
        Me.GroupBox116.Controls.Add(Me.lbl_I0_Setting_MerCs)
        Me.GroupBox116.Controls.Add(Me.Label198)
        Me.GroupBox116.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox116.Location = New System.Drawing.Point(9, 273)
        Me.GroupBox116.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Name = "GroupBox116"
        Me.GroupBox116.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Size = New System.Drawing.Size(179, 109)
        Me.GroupBox116.TabIndex = 83
        Me.GroupBox116.TabStop = False
        Me.GroupBox116.Text = "Real Time"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label199.Location = New System.Drawing.Point(137, 73)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(29, 17)
        Me.Label199.TabIndex = 32
        Me.Label199.Text = "ms"
        '
        'lbl_TL0_Setting_MerCsELR
        '
        Me.lbl_TL0_Setting_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_TL0_Setting_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_TL0_Setting_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_TL0_Setting_MerCsELR.Location = New System.Drawing.Point(85, 68)
        Me.lbl_TL0_Setting_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TL0_Setting_MerCsELR.Name = "lbl_TL0_Setting_MerCsELR"
        Me.lbl_TL0_Setting_MerCsELR.Size = New System.Drawing.Size(49, 25)
        Me.lbl_TL0_Setting_MerCsELR.TabIndex = 31
        Me.lbl_TL0_Setting_MerCsELR.Text = "0.00"
        Me.lbl_TL0_Setting_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label204.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label204.Location = New System.Drawing.Point(20, 72)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(76, 17)
        Me.Label204.TabIndex = 30
        Me.Label204.Text = "tlo Setting:"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label189.Location = New System.Drawing.Point(137, 40)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(30, 17)
        Me.Label189.TabIndex = 29
        Me.Label189.Text = "mA"
        '
        'lbl_I0_Setting_MerCs
        '
        Me.lbl_I0_Setting_MerCs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Setting_MerCs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Setting_MerCs.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_Setting_MerCs.Location = New System.Drawing.Point(85, 36)
        Me.lbl_I0_Setting_MerCs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Setting_MerCs.Name = "lbl_I0_Setting_MerCs"
        Me.lbl_I0_Setting_MerCs.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Setting_MerCs.TabIndex = 28
        Me.lbl_I0_Setting_MerCs.Text = "0.00"
        Me.lbl_I0_Setting_MerCs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label198.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label198.Location = New System.Drawing.Point(20, 40)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(76, 17)
        Me.Label198.TabIndex = 27
        Me.Label198.Text = "Io Setting: "
        '
        'GroupBox115
        '
        Me.GroupBox115.Controls.Add(Me.lblCurrDetectionMode_MerCsELR)
        Me.GroupBox115.Controls.Add(Me.lblOperatingFreq_MerCsELR)
        Me.GroupBox115.Controls.Add(Me.lblContactMode_MerCsELR)
        Me.GroupBox115.Controls.Add(Me.Label168)
        Me.GroupBox115.Controls.Add(Me.Label200)
        Me.GroupBox115.Controls.Add(Me.Label201)
        Me.GroupBox115.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox115.Location = New System.Drawing.Point(194, 142)
        Me.GroupBox115.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Name = "GroupBox115"
        Me.GroupBox115.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Size = New System.Drawing.Size(266, 123)
        Me.GroupBox115.TabIndex = 82
        Me.GroupBox115.TabStop = False
        Me.GroupBox115.Text = "DIPSW Status"
        '
        'lblCurrDetectionMode_MerCsELR
        '
        Me.lblCurrDetectionMode_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCurrDetectionMode_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrDetectionMode_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrDetectionMode_MerCsELR.Location = New System.Drawing.Point(154, 82)
        Me.lblCurrDetectionMode_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrDetectionMode_MerCsELR.Name = "lblCurrDetectionMode_MerCsELR"
        Me.lblCurrDetectionMode_MerCsELR.Size = New System.Drawing.Size(104, 25)
        Me.lblCurrDetectionMode_MerCsELR.TabIndex = 101
        Me.lblCurrDetectionMode_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOperatingFreq_MerCsELR
        '
        Me.lblOperatingFreq_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOperatingFreq_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperatingFreq_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingFreq_MerCsELR.Location = New System.Drawing.Point(154, 54)
        Me.lblOperatingFreq_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOperatingFreq_MerCsELR.Name = "lblOperatingFreq_MerCsELR"
        Me.lblOperatingFreq_MerCsELR.Size = New System.Drawing.Size(104, 25)
        Me.lblOperatingFreq_MerCsELR.TabIndex = 100
        Me.lblOperatingFreq_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblContactMode_MerCsELR
        '
        Me.lblContactMode_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblContactMode_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContactMode_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactMode_MerCsELR.Location = New System.Drawing.Point(154, 26)
        Me.lblContactMode_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblContactMode_MerCsELR.Name = "lblContactMode_MerCsELR"
        Me.lblContactMode_MerCsELR.Size = New System.Drawing.Size(104, 25)
        Me.lblContactMode_MerCsELR.TabIndex = 99
        Me.lblContactMode_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(5, 86)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(166, 17)
        Me.Label168.TabIndex = 98
        Me.Label168.Text = "Current Detection Mode:"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(5, 59)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(149, 17)
        Me.Label200.TabIndex = 89
        Me.Label200.Text = "Operating Frequency:"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(5, 32)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(102, 17)
        Me.Label201.TabIndex = 88
        Me.Label201.Text = "Contact Mode:"
        '
        'GroupBox117
        '
        Me.GroupBox117.Controls.Add(Me.Label218)
        Me.GroupBox117.Controls.Add(Me.Label220)
        Me.GroupBox117.Controls.Add(Me.Label231)
        Me.GroupBox117.Controls.Add(Me.lblZipTrip_MerCsELR)
        Me.GroupBox117.Controls.Add(Me.lblRTCError_MerCsELR)
        Me.GroupBox117.Controls.Add(Me.lblEEPROM_MerCsELR)
        Me.GroupBox117.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox117.Location = New System.Drawing.Point(9, 142)
        Me.GroupBox117.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Name = "GroupBox117"
        Me.GroupBox117.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Size = New System.Drawing.Size(177, 123)
        Me.GroupBox117.TabIndex = 17
        Me.GroupBox117.TabStop = False
        Me.GroupBox117.Text = "System Status"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.Location = New System.Drawing.Point(28, 36)
        Me.Label218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(68, 17)
        Me.Label218.TabIndex = 90
        Me.Label218.Text = "ZCT Trip:"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(28, 80)
        Me.Label220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(76, 17)
        Me.Label220.TabIndex = 93
        Me.Label220.Text = "EEPROM:"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(28, 59)
        Me.Label231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(80, 17)
        Me.Label231.TabIndex = 92
        Me.Label231.Text = "RTC Error:"
        '
        'lblZipTrip_MerCsELR
        '
        Me.lblZipTrip_MerCsELR.AutoSize = True
        Me.lblZipTrip_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZipTrip_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZipTrip_MerCsELR.Location = New System.Drawing.Point(122, 34)
        Me.lblZipTrip_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZipTrip_MerCsELR.Name = "lblZipTrip_MerCsELR"
        Me.lblZipTrip_MerCsELR.Size = New System.Drawing.Size(30, 19)
        Me.lblZipTrip_MerCsELR.TabIndex = 77
        Me.lblZipTrip_MerCsELR.Text = _OFF
        '
        'lblRTCError_MerCsELR
        '
        Me.lblRTCError_MerCsELR.AutoSize = True
        Me.lblRTCError_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRTCError_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRTCError_MerCsELR.Location = New System.Drawing.Point(122, 57)
        Me.lblRTCError_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRTCError_MerCsELR.Name = "lblRTCError_MerCsELR"
        Me.lblRTCError_MerCsELR.Size = New System.Drawing.Size(30, 19)
        Me.lblRTCError_MerCsELR.TabIndex = 78
        Me.lblRTCError_MerCsELR.Text = _OFF
        '
        'lblEEPROM_MerCsELR
        '
        Me.lblEEPROM_MerCsELR.AutoSize = True
        Me.lblEEPROM_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEEPROM_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEEPROM_MerCsELR.Location = New System.Drawing.Point(122, 80)
        Me.lblEEPROM_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEEPROM_MerCsELR.Name = "lblEEPROM_MerCsELR"
        Me.lblEEPROM_MerCsELR.Size = New System.Drawing.Size(30, 19)
        Me.lblEEPROM_MerCsELR.TabIndex = 79
        Me.lblEEPROM_MerCsELR.Text = _OFF
        '
        'GroupBox113
        '
        Me.GroupBox113.Controls.Add(Me.GridEX_AlarmRecMerCsELR)
        Me.GroupBox113.Controls.Add(Me.btnDeleteSelectedRCRD_MerCsELR)
        Me.GroupBox113.Controls.Add(Me.btnDeleteAllRCRD_MerCsELR)
        Me.GroupBox113.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox113.Location = New System.Drawing.Point(468, 18)
        Me.GroupBox113.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox113.Name = "GroupBox113"
        Me.GroupBox113.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox113.Size = New System.Drawing.Size(348, 567)
        Me.GroupBox113.TabIndex = 81
        Me.GroupBox113.TabStop = False
        Me.GroupBox113.Text = "Records"
        '
        'GridEX_AlarmRecMerCsELR
        '
        Me.GridEX_AlarmRecMerCsELR.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX_AlarmRecMerCsELR.AlternatingColors = True
        Me.GridEX_AlarmRecMerCsELR.ColumnAutoResize = True
        Me.GridEX_AlarmRecMerCsELR.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX_AlarmRecMerCsELR_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecMerCsELR_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecMerCsELR.DesignTimeLayout = GridEX_AlarmRecMerCsELR_DesignTimeLayout
        Me.GridEX_AlarmRecMerCsELR.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatting
        Me.GridEX_AlarmRecMerCsELR.GroupByBoxVisible = False
        Me.GridEX_AlarmRecMerCsELR.Location = New System.Drawing.Point(7, 32)
        Me.GridEX_AlarmRecMerCsELR.Name = "GridEX_AlarmRecMerCsELR"
        Me.GridEX_AlarmRecMerCsELR.Size = New System.Drawing.Size(334, 466)
        Me.GridEX_AlarmRecMerCsELR.TabIndex = 63
        Me.GridEX_AlarmRecMerCsELR.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'btnDeleteSelectedRCRD_MerCsELR
        '
        Me.btnDeleteSelectedRCRD_MerCsELR.Enabled = False
        Me.btnDeleteSelectedRCRD_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_MerCsELR.Location = New System.Drawing.Point(7, 507)
        Me.btnDeleteSelectedRCRD_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_MerCsELR.Name = "btnDeleteSelectedRCRD_MerCsELR"
        Me.btnDeleteSelectedRCRD_MerCsELR.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_MerCsELR.TabIndex = 46
        Me.btnDeleteSelectedRCRD_MerCsELR.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_MerCsELR.UseVisualStyleBackColor = True
        Me.btnDeleteSelectedRCRD_MerCsELR.Visible = False
        '
        'btnDeleteAllRCRD_MerCsELR
        '
        Me.btnDeleteAllRCRD_MerCsELR.Enabled = False
        Me.btnDeleteAllRCRD_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_MerCsELR.Location = New System.Drawing.Point(208, 507)
        Me.btnDeleteAllRCRD_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_MerCsELR.Name = "btnDeleteAllRCRD_MerCsELR"
        Me.btnDeleteAllRCRD_MerCsELR.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_MerCsELR.TabIndex = 42
        Me.btnDeleteAllRCRD_MerCsELR.Text = "Clear All"
        Me.btnDeleteAllRCRD_MerCsELR.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_MerCsELR.Visible = False
        '
        'GroupBox114
        '
        Me.GroupBox114.Controls.Add(Me.lbl_TripLED_MerCsELR)
        Me.GroupBox114.Controls.Add(Me.lbl_AlrmLED_MerCsELR)
        Me.GroupBox114.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox114.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox114.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox114.Name = "GroupBox114"
        Me.GroupBox114.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox114.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox114.TabIndex = 75
        Me.GroupBox114.TabStop = False
        Me.GroupBox114.Text = "Relay Status"
        '
        'lbl_TripLED_MerCsELR
        '
        Me.lbl_TripLED_MerCsELR.BackColor = System.Drawing.Color.Red
        Me.lbl_TripLED_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_MerCsELR.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_MerCsELR.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_MerCsELR.Name = "lbl_TripLED_MerCsELR"
        Me.lbl_TripLED_MerCsELR.Size = New System.Drawing.Size(137, 28)
        Me.lbl_TripLED_MerCsELR.TabIndex = 31
        Me.lbl_TripLED_MerCsELR.Text = "TRIP"
        Me.lbl_TripLED_MerCsELR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_TripLED_MerCsELR.Visible = False
        '
        'lbl_AlrmLED_MerCsELR
        '
        Me.lbl_AlrmLED_MerCsELR.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_MerCsELR.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_MerCsELR.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_MerCsELR.Name = "lbl_AlrmLED_MerCsELR"
        Me.lbl_AlrmLED_MerCsELR.Size = New System.Drawing.Size(137, 28)
        Me.lbl_AlrmLED_MerCsELR.TabIndex = 32
        Me.lbl_AlrmLED_MerCsELR.Text = "ALARM/START"
        Me.lbl_AlrmLED_MerCsELR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_AlrmLED_MerCsELR.Visible = False
        '
        'GroupBox118
        '
        Me.GroupBox118.Controls.Add(Me.BtnUpdateStatus_MerCs_ELR)
        Me.GroupBox118.Controls.Add(Me.ctrAutoUpdate_MerCsELR)
        Me.GroupBox118.Controls.Add(Me.ctrAutoUpdateInterval_MerCsELR)
        Me.GroupBox118.Controls.Add(Me.Label257)
        Me.GroupBox118.Controls.Add(Me.Label258)
        Me.GroupBox118.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox118.Location = New System.Drawing.Point(10, 396)
        Me.GroupBox118.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Name = "GroupBox118"
        Me.GroupBox118.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Size = New System.Drawing.Size(178, 159)
        Me.GroupBox118.TabIndex = 77
        Me.GroupBox118.TabStop = False
        Me.GroupBox118.Text = "Update From Relay"
        '
        'BtnUpdateStatus_MerCs_ELR
        '
        Me.BtnUpdateStatus_MerCs_ELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_MerCs_ELR.Location = New System.Drawing.Point(19, 28)
        Me.BtnUpdateStatus_MerCs_ELR.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_MerCs_ELR.Name = "BtnUpdateStatus_MerCs_ELR"
        Me.BtnUpdateStatus_MerCs_ELR.Size = New System.Drawing.Size(138, 44)
        Me.BtnUpdateStatus_MerCs_ELR.TabIndex = 41
        Me.BtnUpdateStatus_MerCs_ELR.Text = "Update Now"
        Me.BtnUpdateStatus_MerCs_ELR.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_MerCsELR
        '
        Me.ctrAutoUpdate_MerCsELR.AutoSize = True
        Me.ctrAutoUpdate_MerCsELR.Location = New System.Drawing.Point(24, 89)
        Me.ctrAutoUpdate_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_MerCsELR.Name = "ctrAutoUpdate_MerCsELR"
        Me.ctrAutoUpdate_MerCsELR.Size = New System.Drawing.Size(120, 23)
        Me.ctrAutoUpdate_MerCsELR.TabIndex = 33
        Me.ctrAutoUpdate_MerCsELR.Text = "Auto Update"
        Me.ctrAutoUpdate_MerCsELR.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_MerCsELR
        '
        Me.ctrAutoUpdateInterval_MerCsELR.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_MerCsELR.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_MerCsELR.Location = New System.Drawing.Point(84, 117)
        Me.ctrAutoUpdateInterval_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_MerCsELR.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_MerCsELR.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_MerCsELR.Name = "ctrAutoUpdateInterval_MerCsELR"
        Me.ctrAutoUpdateInterval_MerCsELR.Size = New System.Drawing.Size(64, 26)
        Me.ctrAutoUpdateInterval_MerCsELR.TabIndex = 35
        Me.ctrAutoUpdateInterval_MerCsELR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_MerCsELR.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(151, 119)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(17, 19)
        Me.Label257.TabIndex = 34
        Me.Label257.Text = "s"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(20, 119)
        Me.Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(61, 19)
        Me.Label258.TabIndex = 36
        Me.Label258.Text = "Interval"
        '
        'GroupBox120
        '
        Me.GroupBox120.Controls.Add(Me.Label265)
        Me.GroupBox120.Controls.Add(Me.lbl_Rly1_MerCsELR)
        Me.GroupBox120.Controls.Add(Me.Label268)
        Me.GroupBox120.Controls.Add(Me.lbl_Rly2_MerCsELR)
        Me.GroupBox120.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox120.Location = New System.Drawing.Point(348, 18)
        Me.GroupBox120.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox120.Name = "GroupBox120"
        Me.GroupBox120.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox120.Size = New System.Drawing.Size(114, 110)
        Me.GroupBox120.TabIndex = 73
        Me.GroupBox120.TabStop = False
        Me.GroupBox120.Text = "Output"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.Location = New System.Drawing.Point(13, 30)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(61, 17)
        Me.Label265.TabIndex = 18
        Me.Label265.Text = "Relay 1:"
        '
        'lbl_Rly1_MerCsELR
        '
        Me.lbl_Rly1_MerCsELR.AutoSize = True
        Me.lbl_Rly1_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_MerCsELR.Location = New System.Drawing.Point(74, 30)
        Me.lbl_Rly1_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_MerCsELR.Name = "lbl_Rly1_MerCsELR"
        Me.lbl_Rly1_MerCsELR.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly1_MerCsELR.TabIndex = 20
        Me.lbl_Rly1_MerCsELR.Text = _OFF
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.Location = New System.Drawing.Point(13, 59)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(61, 17)
        Me.Label268.TabIndex = 21
        Me.Label268.Text = "Relay 2:"
        '
        'lbl_Rly2_MerCsELR
        '
        Me.lbl_Rly2_MerCsELR.AutoSize = True
        Me.lbl_Rly2_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_MerCsELR.Location = New System.Drawing.Point(74, 59)
        Me.lbl_Rly2_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_MerCsELR.Name = "lbl_Rly2_MerCsELR"
        Me.lbl_Rly2_MerCsELR.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly2_MerCsELR.TabIndex = 23
        Me.lbl_Rly2_MerCsELR.Text = _OFF
        '
        'GroupBox121
        '
        Me.GroupBox121.Controls.Add(Me.Label271)
        Me.GroupBox121.Controls.Add(Me.lbl_CurrLeakage_MerCsELR)
        Me.GroupBox121.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox121.Location = New System.Drawing.Point(194, 18)
        Me.GroupBox121.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox121.Name = "GroupBox121"
        Me.GroupBox121.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox121.Size = New System.Drawing.Size(143, 110)
        Me.GroupBox121.TabIndex = 72
        Me.GroupBox121.TabStop = False
        Me.GroupBox121.Text = "Leakage Current"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label271.Location = New System.Drawing.Point(92, 41)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(30, 17)
        Me.Label271.TabIndex = 29
        Me.Label271.Text = "mA"
        '
        'lbl_CurrLeakage_MerCsELR
        '
        Me.lbl_CurrLeakage_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_CurrLeakage_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_CurrLeakage_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_CurrLeakage_MerCsELR.Location = New System.Drawing.Point(40, 36)
        Me.lbl_CurrLeakage_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CurrLeakage_MerCsELR.Name = "lbl_CurrLeakage_MerCsELR"
        Me.lbl_CurrLeakage_MerCsELR.Size = New System.Drawing.Size(49, 25)
        Me.lbl_CurrLeakage_MerCsELR.TabIndex = 28
        Me.lbl_CurrLeakage_MerCsELR.Text = "0.00"
        Me.lbl_CurrLeakage_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.Panel9)
        Me.UiTabPage3.Key = "X30_Status"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "X30 Status Information"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox34)
        Me.Panel9.Controls.Add(Me.GroupBox37)
        Me.Panel9.Controls.Add(Me.Label223)
        Me.Panel9.Controls.Add(Me.GroupBox50)
        Me.Panel9.Controls.Add(Me.lbl_Rlystatus_X30)
        Me.Panel9.Controls.Add(Me.GroupBox42)
        Me.Panel9.Controls.Add(Me.lbl_ActiveGrp_X30)
        Me.Panel9.Controls.Add(Me.Label205)
        Me.Panel9.Controls.Add(Me.GroupBox46)
        Me.Panel9.Controls.Add(Me.GroupBox47)
        Me.Panel9.Controls.Add(Me.GroupBox48)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(818, 565)
        Me.Panel9.TabIndex = 0
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.btnRstMaxAvg_X30)
        Me.GroupBox34.Controls.Add(Me.GroupBox35)
        Me.GroupBox34.Controls.Add(Me.GroupBox36)
        Me.GroupBox34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox34.Location = New System.Drawing.Point(197, 187)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Size = New System.Drawing.Size(140, 391)
        Me.GroupBox34.TabIndex = 63
        Me.GroupBox34.TabStop = False
        '
        'btnRstMaxAvg_X30
        '
        Me.btnRstMaxAvg_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRstMaxAvg_X30.Location = New System.Drawing.Point(5, 335)
        Me.btnRstMaxAvg_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRstMaxAvg_X30.Name = "btnRstMaxAvg_X30"
        Me.btnRstMaxAvg_X30.Size = New System.Drawing.Size(131, 46)
        Me.btnRstMaxAvg_X30.TabIndex = 20
        Me.btnRstMaxAvg_X30.Text = "Reset Maximum and Average Current"
        Me.btnRstMaxAvg_X30.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.lbl_I0_Max_X30)
        Me.GroupBox35.Controls.Add(Me.lbl_IL1_Max_X30)
        Me.GroupBox35.Controls.Add(Me.lbl_IL3_Max_X30)
        Me.GroupBox35.Controls.Add(Me.lbl_IL2_Max_X30)
        Me.GroupBox35.Controls.Add(Me.Label10)
        Me.GroupBox35.Controls.Add(Me.Label12)
        Me.GroupBox35.Controls.Add(Me.Label13)
        Me.GroupBox35.Controls.Add(Me.Label16)
        Me.GroupBox35.Controls.Add(Me.Label31)
        Me.GroupBox35.Controls.Add(Me.Label56)
        Me.GroupBox35.Controls.Add(Me.Label60)
        Me.GroupBox35.Controls.Add(Me.Label62)
        Me.GroupBox35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox35.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(127, 158)
        Me.GroupBox35.TabIndex = 18
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Maximum"
        '
        'lbl_I0_Max_X30
        '
        Me.lbl_I0_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_Max_X30.Location = New System.Drawing.Point(53, 118)
        Me.lbl_I0_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Max_X30.Name = "lbl_I0_Max_X30"
        Me.lbl_I0_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Max_X30.TabIndex = 28
        Me.lbl_I0_Max_X30.Text = "0.00"
        Me.lbl_I0_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_Max_X30
        '
        Me.lbl_IL1_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_Max_X30.Location = New System.Drawing.Point(53, 29)
        Me.lbl_IL1_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_Max_X30.Name = "lbl_IL1_Max_X30"
        Me.lbl_IL1_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_Max_X30.TabIndex = 19
        Me.lbl_IL1_Max_X30.Text = "0.00"
        Me.lbl_IL1_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL3_Max_X30
        '
        Me.lbl_IL3_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_Max_X30.Location = New System.Drawing.Point(53, 89)
        Me.lbl_IL3_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_Max_X30.Name = "lbl_IL3_Max_X30"
        Me.lbl_IL3_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_Max_X30.TabIndex = 25
        Me.lbl_IL3_Max_X30.Text = "0.00"
        Me.lbl_IL3_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL2_Max_X30
        '
        Me.lbl_IL2_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_Max_X30.Location = New System.Drawing.Point(53, 59)
        Me.lbl_IL2_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_Max_X30.Name = "lbl_IL2_Max_X30"
        Me.lbl_IL2_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_Max_X30.TabIndex = 22
        Me.lbl_IL2_Max_X30.Text = "0.00"
        Me.lbl_IL2_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(102, 118)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 17)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "A"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(102, 30)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 17)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "A"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(102, 89)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 17)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "A"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(102, 59)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 17)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "A"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(15, 30)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 17)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "IL1: "
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(23, 118)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(27, 17)
        Me.Label56.TabIndex = 27
        Me.Label56.Text = "Io: "
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(15, 59)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(35, 17)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "IL2: "
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(15, 89)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(35, 17)
        Me.Label62.TabIndex = 24
        Me.Label62.Text = "IL3: "
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.lbl_IL2_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.Label64)
        Me.GroupBox36.Controls.Add(Me.Label66)
        Me.GroupBox36.Controls.Add(Me.Label67)
        Me.GroupBox36.Controls.Add(Me.Label68)
        Me.GroupBox36.Controls.Add(Me.lbl_I0_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.lbl_IL1_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.Label71)
        Me.GroupBox36.Controls.Add(Me.Label72)
        Me.GroupBox36.Controls.Add(Me.lbl_IL3_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.Label74)
        Me.GroupBox36.Controls.Add(Me.Label75)
        Me.GroupBox36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox36.Location = New System.Drawing.Point(5, 174)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Size = New System.Drawing.Size(127, 156)
        Me.GroupBox36.TabIndex = 17
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Average"
        '
        'lbl_IL2_Avg_X30
        '
        Me.lbl_IL2_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_Avg_X30.Location = New System.Drawing.Point(53, 60)
        Me.lbl_IL2_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_Avg_X30.Name = "lbl_IL2_Avg_X30"
        Me.lbl_IL2_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_Avg_X30.TabIndex = 22
        Me.lbl_IL2_Avg_X30.Text = "0.00"
        Me.lbl_IL2_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(102, 119)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(17, 17)
        Me.Label64.TabIndex = 29
        Me.Label64.Text = "A"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(102, 31)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(17, 17)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "A"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(102, 90)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(17, 17)
        Me.Label67.TabIndex = 26
        Me.Label67.Text = "A"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(102, 60)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(17, 17)
        Me.Label68.TabIndex = 23
        Me.Label68.Text = "A"
        '
        'lbl_I0_Avg_X30
        '
        Me.lbl_I0_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_Avg_X30.Location = New System.Drawing.Point(53, 119)
        Me.lbl_I0_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Avg_X30.Name = "lbl_I0_Avg_X30"
        Me.lbl_I0_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Avg_X30.TabIndex = 28
        Me.lbl_I0_Avg_X30.Text = "0.00"
        Me.lbl_I0_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_Avg_X30
        '
        Me.lbl_IL1_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_Avg_X30.Location = New System.Drawing.Point(53, 30)
        Me.lbl_IL1_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_Avg_X30.Name = "lbl_IL1_Avg_X30"
        Me.lbl_IL1_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_Avg_X30.TabIndex = 19
    End Sub

End Class
