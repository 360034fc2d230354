Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Me.ctrTimeWindow_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeWindow_X20.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrTimeWindow_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrTimeWindow_X20.Name = "ctrTimeWindow_X20"
        Me.ctrTimeWindow_X20.Size = New System.Drawing.Size(56, 25)
        Me.ctrTimeWindow_X20.TabIndex = 25
        Me.ctrTimeWindow_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrTimeWindow_X20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.Location = New System.Drawing.Point(295, 362)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(268, 17)
        Me.Label309.TabIndex = 31
        Me.Label309.Text = "Time Window for Measurements display"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.Label313)
        Me.GroupBox75.Controls.Add(Me.ctrLCDOnTime_X20)
        Me.GroupBox75.Controls.Add(Me.ctrRstScroll_X20)
        Me.GroupBox75.Controls.Add(Me.Label314)
        Me.GroupBox75.Controls.Add(Me.ctrLCDBrightness_X20)
        Me.GroupBox75.Controls.Add(Me.Label315)
        Me.GroupBox75.Controls.Add(Me.Label316)
        Me.GroupBox75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox75.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox75.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox75.Size = New System.Drawing.Size(261, 153)
        Me.GroupBox75.TabIndex = 24
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "Display"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(205, 34)
        Me.Label313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(32, 17)
        Me.Label313.TabIndex = 8
        Me.Label313.Text = "min"
        '
        'ctrLCDOnTime_X20
        '
        Me.ctrLCDOnTime_X20.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X20.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_X20.Name = "ctrLCDOnTime_X20"
        Me.ctrLCDOnTime_X20.Size = New System.Drawing.Size(56, 25)
        Me.ctrLCDOnTime_X20.TabIndex = 9
        Me.ctrLCDOnTime_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_X20
        '
        Me.ctrRstScroll_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X20.FormattingEnabled = True
        Me.ctrRstScroll_X20.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X20.Name = "ctrRstScroll_X20"
        Me.ctrRstScroll_X20.Size = New System.Drawing.Size(88, 25)
        Me.ctrRstScroll_X20.TabIndex = 11
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(21, 97)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(117, 17)
        Me.Label314.TabIndex = 5
        Me.Label314.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_X20
        '
        Me.ctrLCDBrightness_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X20.FormattingEnabled = True
        Me.ctrLCDBrightness_X20.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X20.Name = "ctrLCDBrightness_X20"
        Me.ctrLCDBrightness_X20.Size = New System.Drawing.Size(88, 25)
        Me.ctrLCDBrightness_X20.TabIndex = 10
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(21, 66)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(112, 17)
        Me.Label315.TabIndex = 1
        Me.Label315.Text = "LCD Brightness"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(21, 34)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(98, 17)
        Me.Label316.TabIndex = 0
        Me.Label316.Text = "LCD On Time"
        '
        'btnWriteConfSet_X20
        '
        Me.btnWriteConfSet_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X20.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X20.Name = "btnWriteConfSet_X20"
        Me.btnWriteConfSet_X20.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X20.TabIndex = 29
        Me.btnWriteConfSet_X20.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X20.UseVisualStyleBackColor = True
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.ctrSettingGrp_X20)
        Me.GroupBox78.Controls.Add(Me.ctrChangeGrp_X20)
        Me.GroupBox78.Controls.Add(Me.Label317)
        Me.GroupBox78.Controls.Add(Me.Label318)
        Me.GroupBox78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox78.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox78.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox78.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox78.TabIndex = 22
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "Group Select"
        '
        'ctrSettingGrp_X20
        '
        Me.ctrSettingGrp_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X20.FormattingEnabled = True
        Me.ctrSettingGrp_X20.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X20.Name = "ctrSettingGrp_X20"
        Me.ctrSettingGrp_X20.Size = New System.Drawing.Size(79, 25)
        Me.ctrSettingGrp_X20.TabIndex = 8
        '
        'ctrChangeGrp_X20
        '
        Me.ctrChangeGrp_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X20.FormattingEnabled = True
        Me.ctrChangeGrp_X20.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_X20.Name = "ctrChangeGrp_X20"
        Me.ctrChangeGrp_X20.Size = New System.Drawing.Size(79, 25)
        Me.ctrChangeGrp_X20.TabIndex = 7
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(21, 65)
        Me.Label317.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(97, 17)
        Me.Label317.TabIndex = 1
        Me.Label317.Text = "Setting Group"
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.Location = New System.Drawing.Point(21, 34)
        Me.Label318.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(103, 17)
        Me.Label318.TabIndex = 0
        Me.Label318.Text = "Change Group"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label319.Location = New System.Drawing.Point(228, 29)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(26, 17)
        Me.Label319.TabIndex = 26
        Me.Label319.Text = "Hz"
        '
        'ctrFreq_X20
        '
        Me.ctrFreq_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_X20.FormattingEnabled = True
        Me.ctrFreq_X20.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_X20.Name = "ctrFreq_X20"
        Me.ctrFreq_X20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_X20.Size = New System.Drawing.Size(64, 25)
        Me.ctrFreq_X20.TabIndex = 19
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label320.Location = New System.Drawing.Point(31, 29)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(108, 17)
        Me.Label320.TabIndex = 23
        Me.Label320.Text = "Line Frequency"
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.GroupBox82)
        Me.GroupBox79.Controls.Add(Me.ctrReadTime_X20)
        Me.GroupBox79.Controls.Add(Me.ctrReadDate_X20)
        Me.GroupBox79.Controls.Add(Me.Label325)
        Me.GroupBox79.Controls.Add(Me.Label326)
        Me.GroupBox79.Controls.Add(Me.ctrTimeFormat_X20)
        Me.GroupBox79.Controls.Add(Me.ctrDateFormat_X20)
        Me.GroupBox79.Controls.Add(Me.Label327)
        Me.GroupBox79.Controls.Add(Me.Label328)
        Me.GroupBox79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox79.Location = New System.Drawing.Point(9, 189)
        Me.GroupBox79.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox79.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox79.TabIndex = 21
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "Date && Time"
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.lblDateTimeBlink_X20)
        Me.GroupBox82.Controls.Add(Me.btnSynAllRelay_X20)
        Me.GroupBox82.Controls.Add(Me.ctrSynTime_X20)
        Me.GroupBox82.Controls.Add(Me.lblDateTime_X20)
        Me.GroupBox82.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox82.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox82.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox82.TabIndex = 0
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_X20
        '
        Me.lblDateTimeBlink_X20.AutoSize = True
        Me.lblDateTimeBlink_X20.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_X20.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_X20.Name = "lblDateTimeBlink_X20"
        Me.lblDateTimeBlink_X20.Size = New System.Drawing.Size(14, 20)
        Me.lblDateTimeBlink_X20.TabIndex = 26
        Me.lblDateTimeBlink_X20.Tag = ""
        Me.lblDateTimeBlink_X20.Text = " "
        '
        'btnSynAllRelay_X20
        '
        Me.btnSynAllRelay_X20.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_X20.Name = "btnSynAllRelay_X20"
        Me.btnSynAllRelay_X20.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_X20.TabIndex = 25
        Me.btnSynAllRelay_X20.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_X20.UseVisualStyleBackColor = True
        '
        'ctrSynTime_X20
        '
        Me.ctrSynTime_X20.AutoSize = True
        Me.ctrSynTime_X20.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_X20.Name = "ctrSynTime_X20"
        Me.ctrSynTime_X20.Size = New System.Drawing.Size(168, 21)
        Me.ctrSynTime_X20.TabIndex = 4
        Me.ctrSynTime_X20.Text = "Synchronize to Relay"
        Me.ctrSynTime_X20.UseVisualStyleBackColor = True
        '
        'lblDateTime_X20
        '
        Me.lblDateTime_X20.AutoSize = True
        Me.lblDateTime_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_X20.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_X20.Name = "lblDateTime_X20"
        Me.lblDateTime_X20.Size = New System.Drawing.Size(86, 17)
        Me.lblDateTime_X20.TabIndex = 5
        Me.lblDateTime_X20.Text = "Date && Time"
        '
        'ctrReadTime_X20
        '
        Me.ctrReadTime_X20.AutoSize = True
        Me.ctrReadTime_X20.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_X20.Name = "ctrReadTime_X20"
        Me.ctrReadTime_X20.Size = New System.Drawing.Size(119, 17)
        Me.ctrReadTime_X20.TabIndex = 22
        Me.ctrReadTime_X20.Text = "Last Read Time: "
        '
        'ctrReadDate_X20
        '
        Me.ctrReadDate_X20.AutoSize = True
        Me.ctrReadDate_X20.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_X20.Name = "ctrReadDate_X20"
        Me.ctrReadDate_X20.Size = New System.Drawing.Size(118, 17)
        Me.ctrReadDate_X20.TabIndex = 21
        Me.ctrReadDate_X20.Text = "Last Read Date: "
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(11, 203)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(119, 17)
        Me.Label325.TabIndex = 20
        Me.Label325.Text = "Last Read Time: "
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(11, 183)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(118, 17)
        Me.Label326.TabIndex = 19
        Me.Label326.Text = "Last Read Date: "
        '
        'ctrTimeFormat_X20
        '
        Me.ctrTimeFormat_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_X20.FormattingEnabled = True
        Me.ctrTimeFormat_X20.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_X20.Name = "ctrTimeFormat_X20"
        Me.ctrTimeFormat_X20.Size = New System.Drawing.Size(97, 25)
        Me.ctrTimeFormat_X20.TabIndex = 6
        '
        'ctrDateFormat_X20
        '
        Me.ctrDateFormat_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_X20.FormattingEnabled = True
        Me.ctrDateFormat_X20.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_X20.Name = "ctrDateFormat_X20"
        Me.ctrDateFormat_X20.Size = New System.Drawing.Size(150, 25)
        Me.ctrDateFormat_X20.TabIndex = 5
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(11, 271)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(91, 17)
        Me.Label327.TabIndex = 3
        Me.Label327.Text = "Time Format"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(11, 242)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(90, 17)
        Me.Label328.TabIndex = 1
        Me.Label328.Text = "Date Format"
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.ctrECTPri_X20)
        Me.GroupBox83.Controls.Add(Me.Label329)
        Me.GroupBox83.Controls.Add(Me.Label330)
        Me.GroupBox83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox83.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox83.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox83.Size = New System.Drawing.Size(263, 116)
        Me.GroupBox83.TabIndex = 20
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "CT Ratio"
        '
        'ctrECTPri_X20
        '
        Me.ctrECTPri_X20.Location = New System.Drawing.Point(144, 38)
        Me.ctrECTPri_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrECTPri_X20.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ctrECTPri_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrECTPri_X20.Name = "ctrECTPri_X20"
        Me.ctrECTPri_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrECTPri_X20.TabIndex = 3
        Me.ctrECTPri_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrECTPri_X20.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(226, 41)
        Me.Label329.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(17, 17)
        Me.Label329.TabIndex = 4
        Me.Label329.Text = "A"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(21, 41)
        Me.Label330.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(128, 17)
        Me.Label330.TabIndex = 1
        Me.Label330.Text = "E/Gnd CT Primary"
        '
        'UiTabPage20
        '
        Me.UiTabPage20.Controls.Add(Me.Panel21)
        Me.UiTabPage20.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage20.Name = "UiTabPage20"
        Me.UiTabPage20.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage20.TabStop = True
        Me.UiTabPage20.Text = "Protection Group 1"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.GroupBox84)
        Me.Panel21.Controls.Add(Me.btnWriteProGrp1Set_X20)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(816, 537)
        Me.Panel21.TabIndex = 0
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.GroupBox85)
        Me.GroupBox84.Controls.Add(Me.GroupBox86)
        Me.GroupBox84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox84.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox84.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox84.Size = New System.Drawing.Size(319, 359)
        Me.GroupBox84.TabIndex = 26
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "Earth Fault"
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.ctrEFLowTMS_G1_X20)
        Me.GroupBox85.Controls.Add(Me.ctrEFLowIDMTCurve_G1_X20)
        Me.GroupBox85.Controls.Add(Me.ctrEFLowDlyType_G1_X20)
        Me.GroupBox85.Controls.Add(Me.lbl_sec1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.ctrEFLowDly_G1_X20)
        Me.GroupBox85.Controls.Add(Me.lbl_tlo1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.lbl_ktlo1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.lbl_IDMTCurve1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.ctrEFLowNo_G1_X20)
        Me.GroupBox85.Controls.Add(Me.ctrEFLowYes_G1_X20)
        Me.GroupBox85.Controls.Add(Me.lbl_xln1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.ctrEFLowThreshold_G1_X20)
        Me.GroupBox85.Controls.Add(Me.lblDelayType1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.lblThreshold1Grp1_X20)
        Me.GroupBox85.Controls.Add(Me.Label338)
        Me.GroupBox85.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox85.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox85.Size = New System.Drawing.Size(299, 205)
        Me.GroupBox85.TabIndex = 3
        Me.GroupBox85.TabStop = False
        '
        'ctrEFLowTMS_G1_X20
        '
        Me.ctrEFLowTMS_G1_X20.DecimalPlaces = 2
        Me.ctrEFLowTMS_G1_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_X20.Location = New System.Drawing.Point(131, 133)
        Me.ctrEFLowTMS_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTMS_G1_X20.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTMS_G1_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_X20.Name = "ctrEFLowTMS_G1_X20"
        Me.ctrEFLowTMS_G1_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowTMS_G1_X20.TabIndex = 4
        Me.ctrEFLowTMS_G1_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTMS_G1_X20.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G1_X20
        '
        Me.ctrEFLowIDMTCurve_G1_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G1_X20.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G1_X20.Location = New System.Drawing.Point(131, 102)
        Me.ctrEFLowIDMTCurve_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G1_X20.Name = "ctrEFLowIDMTCurve_G1_X20"
        Me.ctrEFLowIDMTCurve_G1_X20.Size = New System.Drawing.Size(156, 25)
        Me.ctrEFLowIDMTCurve_G1_X20.TabIndex = 3
        '
        'ctrEFLowDlyType_G1_X20
        '
        Me.ctrEFLowDlyType_G1_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G1_X20.FormattingEnabled = True
        Me.ctrEFLowDlyType_G1_X20.Location = New System.Drawing.Point(131, 72)
        Me.ctrEFLowDlyType_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G1_X20.Name = "ctrEFLowDlyType_G1_X20"
        Me.ctrEFLowDlyType_G1_X20.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowDlyType_G1_X20.TabIndex = 2
        '
        'lbl_sec1Grp1_X20
        '
        Me.lbl_sec1Grp1_X20.AutoSize = True
        Me.lbl_sec1Grp1_X20.Location = New System.Drawing.Point(213, 165)
        Me.lbl_sec1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp1_X20.Name = "lbl_sec1Grp1_X20"
        Me.lbl_sec1Grp1_X20.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec1Grp1_X20.TabIndex = 19
        Me.lbl_sec1Grp1_X20.Text = "s"
        '
        'ctrEFLowDly_G1_X20
        '
        Me.ctrEFLowDly_G1_X20.DecimalPlaces = 2
        Me.ctrEFLowDly_G1_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G1_X20.Location = New System.Drawing.Point(131, 163)
        Me.ctrEFLowDly_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G1_X20.Name = "ctrEFLowDly_G1_X20"
        Me.ctrEFLowDly_G1_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowDly_G1_X20.TabIndex = 5
        Me.ctrEFLowDly_G1_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp1_X20
        '
        Me.lbl_tlo1Grp1_X20.AutoSize = True
        Me.lbl_tlo1Grp1_X20.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp1_X20.Name = "lbl_tlo1Grp1_X20"
        Me.lbl_tlo1Grp1_X20.Size = New System.Drawing.Size(32, 17)
        Me.lbl_tlo1Grp1_X20.TabIndex = 13
        Me.lbl_tlo1Grp1_X20.Text = "tIo>"
        '
        'lbl_ktlo1Grp1_X20
        '
        Me.lbl_ktlo1Grp1_X20.AutoSize = True
        Me.lbl_ktlo1Grp1_X20.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo1Grp1_X20.Name = "lbl_ktlo1Grp1_X20"
        Me.lbl_ktlo1Grp1_X20.Size = New System.Drawing.Size(39, 17)
        Me.lbl_ktlo1Grp1_X20.TabIndex = 12
        Me.lbl_ktlo1Grp1_X20.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp1_X20
        '
        Me.lbl_IDMTCurve1Grp1_X20.AutoSize = True
        Me.lbl_IDMTCurve1Grp1_X20.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp1_X20.Name = "lbl_IDMTCurve1Grp1_X20"
        Me.lbl_IDMTCurve1Grp1_X20.Size = New System.Drawing.Size(109, 17)
        Me.lbl_IDMTCurve1Grp1_X20.TabIndex = 11
        Me.lbl_IDMTCurve1Grp1_X20.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G1_X20
        '
        Me.ctrEFLowNo_G1_X20.AutoSize = True
        Me.ctrEFLowNo_G1_X20.Location = New System.Drawing.Point(131, 16)
        Me.ctrEFLowNo_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G1_X20.Name = "ctrEFLowNo_G1_X20"
        Me.ctrEFLowNo_G1_X20.Size = New System.Drawing.Size(47, 21)
        Me.ctrEFLowNo_G1_X20.TabIndex = 0
        Me.ctrEFLowNo_G1_X20.Text = "No"
        Me.ctrEFLowNo_G1_X20.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G1_X20
        '
        Me.ctrEFLowYes_G1_X20.AutoSize = True
        Me.ctrEFLowYes_G1_X20.Checked = True
        Me.ctrEFLowYes_G1_X20.Location = New System.Drawing.Point(196, 16)
        Me.ctrEFLowYes_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G1_X20.Name = "ctrEFLowYes_G1_X20"
        Me.ctrEFLowYes_G1_X20.Size = New System.Drawing.Size(53, 21)
        Me.ctrEFLowYes_G1_X20.TabIndex = 0
        Me.ctrEFLowYes_G1_X20.TabStop = True
        Me.ctrEFLowYes_G1_X20.Text = "Yes"
        Me.ctrEFLowYes_G1_X20.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp1_X20
        '
        Me.lbl_xln1Grp1_X20.AutoSize = True
        Me.lbl_xln1Grp1_X20.Location = New System.Drawing.Point(212, 44)
        Me.lbl_xln1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp1_X20.Name = "lbl_xln1Grp1_X20"
        Me.lbl_xln1Grp1_X20.Size = New System.Drawing.Size(38, 17)
        Me.lbl_xln1Grp1_X20.TabIndex = 10
        Me.lbl_xln1Grp1_X20.Text = "x Ion"
        '
        'ctrEFLowThreshold_G1_X20
        '
        Me.ctrEFLowThreshold_G1_X20.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G1_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_X20.Location = New System.Drawing.Point(131, 42)
        Me.ctrEFLowThreshold_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G1_X20.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G1_X20.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_X20.Name = "ctrEFLowThreshold_G1_X20"
        Me.ctrEFLowThreshold_G1_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowThreshold_G1_X20.TabIndex = 1
        Me.ctrEFLowThreshold_G1_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G1_X20.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp1_X20
        '
        Me.lblDelayType1Grp1_X20.AutoSize = True
        Me.lblDelayType1Grp1_X20.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp1_X20.Name = "lblDelayType1Grp1_X20"
        Me.lblDelayType1Grp1_X20.Size = New System.Drawing.Size(104, 17)
        Me.lblDelayType1Grp1_X20.TabIndex = 5
        Me.lblDelayType1Grp1_X20.Text = "Io> Delay Type"
        '
        'lblThreshold1Grp1_X20
        '
        Me.lblThreshold1Grp1_X20.AutoSize = True
        Me.lblThreshold1Grp1_X20.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp1_X20.Name = "lblThreshold1Grp1_X20"
        Me.lblThreshold1Grp1_X20.Size = New System.Drawing.Size(97, 17)
        Me.lblThreshold1Grp1_X20.TabIndex = 1
        Me.lblThreshold1Grp1_X20.Text = "Io> Threshold"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(16, 18)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(36, 17)
        Me.Label338.TabIndex = 0
        Me.Label338.Text = "Io>?"
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.ctrEFHighNo_G1_X20)
        Me.GroupBox86.Controls.Add(Me.ctrEFHighYes_G1_X20)
        Me.GroupBox86.Controls.Add(Me.lbl_xln2Grp1_X20)
        Me.GroupBox86.Controls.Add(Me.lbl_sec2Grp1_X20)
        Me.GroupBox86.Controls.Add(Me.ctrEFHighThreshold_G1_X20)
        Me.GroupBox86.Controls.Add(Me.ctrEFHighDly_G1_X20)
        Me.GroupBox86.Controls.Add(Me.lbl_tlo2Grp1_X20)
        Me.GroupBox86.Controls.Add(Me.lblThreshold2Grp1_X20)
        Me.GroupBox86.Controls.Add(Me.Label343)
        Me.GroupBox86.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox86.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox86.Size = New System.Drawing.Size(299, 114)
        Me.GroupBox86.TabIndex = 4
        Me.GroupBox86.TabStop = False
        '
        'ctrEFHighNo_G1_X20
        '
        Me.ctrEFHighNo_G1_X20.AutoSize = True
        Me.ctrEFHighNo_G1_X20.Location = New System.Drawing.Point(131, 15)
        Me.ctrEFHighNo_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G1_X20.Name = "ctrEFHighNo_G1_X20"
        Me.ctrEFHighNo_G1_X20.Size = New System.Drawing.Size(47, 21)
        Me.ctrEFHighNo_G1_X20.TabIndex = 0
        Me.ctrEFHighNo_G1_X20.Text = "No"
        Me.ctrEFHighNo_G1_X20.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G1_X20
        '
        Me.ctrEFHighYes_G1_X20.AutoSize = True
        Me.ctrEFHighYes_G1_X20.Checked = True
        Me.ctrEFHighYes_G1_X20.Location = New System.Drawing.Point(196, 15)
        Me.ctrEFHighYes_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G1_X20.Name = "ctrEFHighYes_G1_X20"
        Me.ctrEFHighYes_G1_X20.Size = New System.Drawing.Size(53, 21)
        Me.ctrEFHighYes_G1_X20.TabIndex = 0
        Me.ctrEFHighYes_G1_X20.TabStop = True
        Me.ctrEFHighYes_G1_X20.Text = "Yes"
        Me.ctrEFHighYes_G1_X20.UseVisualStyleBackColor = True
        '
        'lbl_xln2Grp1_X20
        '
        Me.lbl_xln2Grp1_X20.AutoSize = True
        Me.lbl_xln2Grp1_X20.Location = New System.Drawing.Point(212, 45)
        Me.lbl_xln2Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp1_X20.Name = "lbl_xln2Grp1_X20"
        Me.lbl_xln2Grp1_X20.Size = New System.Drawing.Size(38, 17)
        Me.lbl_xln2Grp1_X20.TabIndex = 12
        Me.lbl_xln2Grp1_X20.Text = "x Ion"
        '
        'lbl_sec2Grp1_X20
        '
        Me.lbl_sec2Grp1_X20.AutoSize = True
        Me.lbl_sec2Grp1_X20.Location = New System.Drawing.Point(213, 75)
        Me.lbl_sec2Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp1_X20.Name = "lbl_sec2Grp1_X20"
        Me.lbl_sec2Grp1_X20.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec2Grp1_X20.TabIndex = 10
        Me.lbl_sec2Grp1_X20.Text = "s"
        '
        'ctrEFHighThreshold_G1_X20
        '
        Me.ctrEFHighThreshold_G1_X20.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G1_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G1_X20.Location = New System.Drawing.Point(131, 43)
        Me.ctrEFHighThreshold_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G1_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G1_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G1_X20.Name = "ctrEFHighThreshold_G1_X20"
        Me.ctrEFHighThreshold_G1_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFHighThreshold_G1_X20.TabIndex = 1
        Me.ctrEFHighThreshold_G1_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G1_X20.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G1_X20
        '
        Me.ctrEFHighDly_G1_X20.DecimalPlaces = 2
        Me.ctrEFHighDly_G1_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G1_X20.Location = New System.Drawing.Point(131, 73)
        Me.ctrEFHighDly_G1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G1_X20.Name = "ctrEFHighDly_G1_X20"
        Me.ctrEFHighDly_G1_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFHighDly_G1_X20.TabIndex = 2
        Me.ctrEFHighDly_G1_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo2Grp1_X20
        '
        Me.lbl_tlo2Grp1_X20.AutoSize = True
        Me.lbl_tlo2Grp1_X20.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo2Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo2Grp1_X20.Name = "lbl_tlo2Grp1_X20"
        Me.lbl_tlo2Grp1_X20.Size = New System.Drawing.Size(41, 17)
        Me.lbl_tlo2Grp1_X20.TabIndex = 16
        Me.lbl_tlo2Grp1_X20.Text = "tIo>>"
        '
        'lblThreshold2Grp1_X20
        '
        Me.lblThreshold2Grp1_X20.AutoSize = True
        Me.lblThreshold2Grp1_X20.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold2Grp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp1_X20.Name = "lblThreshold2Grp1_X20"
        Me.lblThreshold2Grp1_X20.Size = New System.Drawing.Size(106, 17)
        Me.lblThreshold2Grp1_X20.TabIndex = 15
        Me.lblThreshold2Grp1_X20.Text = "Io>> Threshold"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(16, 17)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(45, 17)
        Me.Label343.TabIndex = 14
        Me.Label343.Text = "Io>>?"
        '
        'btnWriteProGrp1Set_X20
        '
        Me.btnWriteProGrp1Set_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp1Set_X20.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp1Set_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp1Set_X20.Name = "btnWriteProGrp1Set_X20"
        Me.btnWriteProGrp1Set_X20.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp1Set_X20.TabIndex = 28
        Me.btnWriteProGrp1Set_X20.Text = "Write Protection Group 1 Settings"
        Me.btnWriteProGrp1Set_X20.UseVisualStyleBackColor = True
        '
        'UiTabPage21
        '
        Me.UiTabPage21.Controls.Add(Me.Panel22)
        Me.UiTabPage21.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage21.Name = "UiTabPage21"
        Me.UiTabPage21.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage21.TabStop = True
        Me.UiTabPage21.Text = "Protection Group 2"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.GroupBox87)
        Me.Panel22.Controls.Add(Me.btnWriteProGrp2Set_X20)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(816, 537)
        Me.Panel22.TabIndex = 0
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.GroupBox88)
        Me.GroupBox87.Controls.Add(Me.GroupBox89)
        Me.GroupBox87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox87.Location = New System.Drawing.Point(14, 15)
        Me.GroupBox87.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox87.Size = New System.Drawing.Size(319, 359)
        Me.GroupBox87.TabIndex = 29
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "Earth Fault"
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.ctrEFLowTms_G2_X20)
        Me.GroupBox88.Controls.Add(Me.ctrEFLowIDMTCurve_G2_X20)
        Me.GroupBox88.Controls.Add(Me.ctrEFLowDlyType_G2_X20)
        Me.GroupBox88.Controls.Add(Me.lbl_sec1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.ctrEFLowDly_G2_X20)
        Me.GroupBox88.Controls.Add(Me.lbl_tlo1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.lbl_ktlo1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.lbl_IDMTCurve1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.ctrEFLowNo_G2_X20)
        Me.GroupBox88.Controls.Add(Me.ctrEFLowYes_G2_X20)
        Me.GroupBox88.Controls.Add(Me.lbl_xln1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.ctrEFLowThreshold_G2_X20)
        Me.GroupBox88.Controls.Add(Me.lblDelayType1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.lblThreshold1Grp2_X20)
        Me.GroupBox88.Controls.Add(Me.Label363)
        Me.GroupBox88.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox88.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox88.Size = New System.Drawing.Size(299, 205)
        Me.GroupBox88.TabIndex = 3
        Me.GroupBox88.TabStop = False
        '
        'ctrEFLowTms_G2_X20
        '
        Me.ctrEFLowTms_G2_X20.DecimalPlaces = 2
        Me.ctrEFLowTms_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTms_G2_X20.Location = New System.Drawing.Point(131, 133)
        Me.ctrEFLowTms_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTms_G2_X20.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTms_G2_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTms_G2_X20.Name = "ctrEFLowTms_G2_X20"
        Me.ctrEFLowTms_G2_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowTms_G2_X20.TabIndex = 4
        Me.ctrEFLowTms_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTms_G2_X20.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G2_X20
        '
        Me.ctrEFLowIDMTCurve_G2_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G2_X20.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G2_X20.Location = New System.Drawing.Point(131, 102)
        Me.ctrEFLowIDMTCurve_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G2_X20.Name = "ctrEFLowIDMTCurve_G2_X20"
        Me.ctrEFLowIDMTCurve_G2_X20.Size = New System.Drawing.Size(156, 25)
        Me.ctrEFLowIDMTCurve_G2_X20.TabIndex = 3
        '
        'ctrEFLowDlyType_G2_X20
        '
        Me.ctrEFLowDlyType_G2_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G2_X20.FormattingEnabled = True
        Me.ctrEFLowDlyType_G2_X20.Location = New System.Drawing.Point(131, 72)
        Me.ctrEFLowDlyType_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G2_X20.Name = "ctrEFLowDlyType_G2_X20"
        Me.ctrEFLowDlyType_G2_X20.Size = New System.Drawing.Size(128, 25)
        Me.ctrEFLowDlyType_G2_X20.TabIndex = 2
        '
        'lbl_sec1Grp2_X20
        '
        Me.lbl_sec1Grp2_X20.AutoSize = True
        Me.lbl_sec1Grp2_X20.Location = New System.Drawing.Point(213, 165)
        Me.lbl_sec1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp2_X20.Name = "lbl_sec1Grp2_X20"
        Me.lbl_sec1Grp2_X20.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec1Grp2_X20.TabIndex = 19
        Me.lbl_sec1Grp2_X20.Text = "s"
        '
        'ctrEFLowDly_G2_X20
        '
        Me.ctrEFLowDly_G2_X20.DecimalPlaces = 2
        Me.ctrEFLowDly_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G2_X20.Location = New System.Drawing.Point(131, 163)
        Me.ctrEFLowDly_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G2_X20.Name = "ctrEFLowDly_G2_X20"
        Me.ctrEFLowDly_G2_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowDly_G2_X20.TabIndex = 5
        Me.ctrEFLowDly_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp2_X20
        '
        Me.lbl_tlo1Grp2_X20.AutoSize = True
        Me.lbl_tlo1Grp2_X20.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp2_X20.Name = "lbl_tlo1Grp2_X20"
        Me.lbl_tlo1Grp2_X20.Size = New System.Drawing.Size(32, 17)
        Me.lbl_tlo1Grp2_X20.TabIndex = 13
        Me.lbl_tlo1Grp2_X20.Text = "tIo>"
        '
        'lbl_ktlo1Grp2_X20
        '
        Me.lbl_ktlo1Grp2_X20.AutoSize = True
        Me.lbl_ktlo1Grp2_X20.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo1Grp2_X20.Name = "lbl_ktlo1Grp2_X20"
        Me.lbl_ktlo1Grp2_X20.Size = New System.Drawing.Size(39, 17)
        Me.lbl_ktlo1Grp2_X20.TabIndex = 12
        Me.lbl_ktlo1Grp2_X20.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp2_X20
        '
        Me.lbl_IDMTCurve1Grp2_X20.AutoSize = True
        Me.lbl_IDMTCurve1Grp2_X20.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp2_X20.Name = "lbl_IDMTCurve1Grp2_X20"
        Me.lbl_IDMTCurve1Grp2_X20.Size = New System.Drawing.Size(109, 17)
        Me.lbl_IDMTCurve1Grp2_X20.TabIndex = 11
        Me.lbl_IDMTCurve1Grp2_X20.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G2_X20
        '
        Me.ctrEFLowNo_G2_X20.AutoSize = True
        Me.ctrEFLowNo_G2_X20.Location = New System.Drawing.Point(131, 16)
        Me.ctrEFLowNo_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G2_X20.Name = "ctrEFLowNo_G2_X20"
        Me.ctrEFLowNo_G2_X20.Size = New System.Drawing.Size(47, 21)
        Me.ctrEFLowNo_G2_X20.TabIndex = 0
        Me.ctrEFLowNo_G2_X20.Text = "No"
        Me.ctrEFLowNo_G2_X20.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G2_X20
        '
        Me.ctrEFLowYes_G2_X20.AutoSize = True
        Me.ctrEFLowYes_G2_X20.Checked = True
        Me.ctrEFLowYes_G2_X20.Location = New System.Drawing.Point(196, 16)
        Me.ctrEFLowYes_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G2_X20.Name = "ctrEFLowYes_G2_X20"
        Me.ctrEFLowYes_G2_X20.Size = New System.Drawing.Size(53, 21)
        Me.ctrEFLowYes_G2_X20.TabIndex = 0
        Me.ctrEFLowYes_G2_X20.TabStop = True
        Me.ctrEFLowYes_G2_X20.Text = "Yes"
        Me.ctrEFLowYes_G2_X20.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp2_X20
        '
        Me.lbl_xln1Grp2_X20.AutoSize = True
        Me.lbl_xln1Grp2_X20.Location = New System.Drawing.Point(212, 44)
        Me.lbl_xln1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp2_X20.Name = "lbl_xln1Grp2_X20"
        Me.lbl_xln1Grp2_X20.Size = New System.Drawing.Size(38, 17)
        Me.lbl_xln1Grp2_X20.TabIndex = 10
        Me.lbl_xln1Grp2_X20.Text = "x Ion"
        '
        'ctrEFLowThreshold_G2_X20
        '
        Me.ctrEFLowThreshold_G2_X20.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_X20.Location = New System.Drawing.Point(131, 42)
        Me.ctrEFLowThreshold_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G2_X20.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G2_X20.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_X20.Name = "ctrEFLowThreshold_G2_X20"
        Me.ctrEFLowThreshold_G2_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFLowThreshold_G2_X20.TabIndex = 1
        Me.ctrEFLowThreshold_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G2_X20.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp2_X20
        '
        Me.lblDelayType1Grp2_X20.AutoSize = True
        Me.lblDelayType1Grp2_X20.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp2_X20.Name = "lblDelayType1Grp2_X20"
        Me.lblDelayType1Grp2_X20.Size = New System.Drawing.Size(104, 17)
        Me.lblDelayType1Grp2_X20.TabIndex = 5
        Me.lblDelayType1Grp2_X20.Text = "Io> Delay Type"
        '
        'lblThreshold1Grp2_X20
        '
        Me.lblThreshold1Grp2_X20.AutoSize = True
        Me.lblThreshold1Grp2_X20.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp2_X20.Name = "lblThreshold1Grp2_X20"
        Me.lblThreshold1Grp2_X20.Size = New System.Drawing.Size(97, 17)
        Me.lblThreshold1Grp2_X20.TabIndex = 1
        Me.lblThreshold1Grp2_X20.Text = "Io> Threshold"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(16, 18)
        Me.Label363.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(36, 17)
        Me.Label363.TabIndex = 0
        Me.Label363.Text = "Io>?"
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.ctrEFHighNo_G2_X20)
        Me.GroupBox89.Controls.Add(Me.ctrEFHighYes_G2_X20)
        Me.GroupBox89.Controls.Add(Me.lbl_xln2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.lbl_sec2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.ctrEFHighThreshold_G2_X20)
        Me.GroupBox89.Controls.Add(Me.ctrEFHighDly_G2_X20)
        Me.GroupBox89.Controls.Add(Me.lbl_tlo2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.lblThreshold2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.Label368)
        Me.GroupBox89.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox89.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox89.Size = New System.Drawing.Size(299, 114)
        Me.GroupBox89.TabIndex = 4
        Me.GroupBox89.TabStop = False
        '
        'ctrEFHighNo_G2_X20
        '
        Me.ctrEFHighNo_G2_X20.AutoSize = True
        Me.ctrEFHighNo_G2_X20.Location = New System.Drawing.Point(131, 15)
        Me.ctrEFHighNo_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G2_X20.Name = "ctrEFHighNo_G2_X20"
        Me.ctrEFHighNo_G2_X20.Size = New System.Drawing.Size(47, 21)
        Me.ctrEFHighNo_G2_X20.TabIndex = 0
        Me.ctrEFHighNo_G2_X20.Text = "No"
        Me.ctrEFHighNo_G2_X20.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G2_X20
        '
        Me.ctrEFHighYes_G2_X20.AutoSize = True
        Me.ctrEFHighYes_G2_X20.Checked = True
        Me.ctrEFHighYes_G2_X20.Location = New System.Drawing.Point(196, 15)
        Me.ctrEFHighYes_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G2_X20.Name = "ctrEFHighYes_G2_X20"
        Me.ctrEFHighYes_G2_X20.Size = New System.Drawing.Size(53, 21)
        Me.ctrEFHighYes_G2_X20.TabIndex = 0
        Me.ctrEFHighYes_G2_X20.TabStop = True
        Me.ctrEFHighYes_G2_X20.Text = "Yes"
        Me.ctrEFHighYes_G2_X20.UseVisualStyleBackColor = True
        '
        'lbl_xln2Grp2_X20
        '
        Me.lbl_xln2Grp2_X20.AutoSize = True
        Me.lbl_xln2Grp2_X20.Location = New System.Drawing.Point(212, 45)
        Me.lbl_xln2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp2_X20.Name = "lbl_xln2Grp2_X20"
        Me.lbl_xln2Grp2_X20.Size = New System.Drawing.Size(38, 17)
        Me.lbl_xln2Grp2_X20.TabIndex = 12
        Me.lbl_xln2Grp2_X20.Text = "x Ion"
        '
        'lbl_sec2Grp2_X20
        '
        Me.lbl_sec2Grp2_X20.AutoSize = True
        Me.lbl_sec2Grp2_X20.Location = New System.Drawing.Point(213, 75)
        Me.lbl_sec2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp2_X20.Name = "lbl_sec2Grp2_X20"
        Me.lbl_sec2Grp2_X20.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec2Grp2_X20.TabIndex = 10
        Me.lbl_sec2Grp2_X20.Text = "s"
        '
        'ctrEFHighThreshold_G2_X20
        '
        Me.ctrEFHighThreshold_G2_X20.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G2_X20.Location = New System.Drawing.Point(131, 43)
        Me.ctrEFHighThreshold_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G2_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G2_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G2_X20.Name = "ctrEFHighThreshold_G2_X20"
        Me.ctrEFHighThreshold_G2_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFHighThreshold_G2_X20.TabIndex = 1
        Me.ctrEFHighThreshold_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G2_X20.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G2_X20
        '
        Me.ctrEFHighDly_G2_X20.DecimalPlaces = 2
        Me.ctrEFHighDly_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G2_X20.Location = New System.Drawing.Point(131, 73)
        Me.ctrEFHighDly_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G2_X20.Name = "ctrEFHighDly_G2_X20"
        Me.ctrEFHighDly_G2_X20.Size = New System.Drawing.Size(80, 25)
        Me.ctrEFHighDly_G2_X20.TabIndex = 2
        Me.ctrEFHighDly_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo2Grp2_X20
        '
        Me.lbl_tlo2Grp2_X20.AutoSize = True
        Me.lbl_tlo2Grp2_X20.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo2Grp2_X20.Name = "lbl_tlo2Grp2_X20"
        Me.lbl_tlo2Grp2_X20.Size = New System.Drawing.Size(41, 17)
        Me.lbl_tlo2Grp2_X20.TabIndex = 16
        Me.lbl_tlo2Grp2_X20.Text = "tIo>>"
        '
        'lblThreshold2Grp2_X20
        '
        Me.lblThreshold2Grp2_X20.AutoSize = True
        Me.lblThreshold2Grp2_X20.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp2_X20.Name = "lblThreshold2Grp2_X20"
        Me.lblThreshold2Grp2_X20.Size = New System.Drawing.Size(106, 17)
        Me.lblThreshold2Grp2_X20.TabIndex = 15
        Me.lblThreshold2Grp2_X20.Text = "Io>> Threshold"
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(16, 17)
        Me.Label368.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(45, 17)
        Me.Label368.TabIndex = 14
        Me.Label368.Text = "Io>>?"
        '
        'btnWriteProGrp2Set_X20
        '
        Me.btnWriteProGrp2Set_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp2Set_X20.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp2Set_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp2Set_X20.Name = "btnWriteProGrp2Set_X20"
        Me.btnWriteProGrp2Set_X20.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp2Set_X20.TabIndex = 30
        Me.btnWriteProGrp2Set_X20.Text = "Write Protection Group 2 Settings"
        Me.btnWriteProGrp2Set_X20.UseVisualStyleBackColor = True
        '
        'UiTabPage22
        '
        Me.UiTabPage22.Controls.Add(Me.Panel23)
        Me.UiTabPage22.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage22.Name = "UiTabPage22"
        Me.UiTabPage22.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage22.TabStop = True
        Me.UiTabPage22.Text = "Input"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.btnWriteInputSet_X20)
        Me.Panel23.Controls.Add(Me.GrpBoxInp1_X20)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(823, 574)
        Me.Panel23.TabIndex = 0
        '
        'btnWriteInputSet_X20
        '
        Me.btnWriteInputSet_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteInputSet_X20.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteInputSet_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteInputSet_X20.Name = "btnWriteInputSet_X20"
        Me.btnWriteInputSet_X20.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteInputSet_X20.TabIndex = 16
        Me.btnWriteInputSet_X20.Text = "Write Input Settings"
        Me.btnWriteInputSet_X20.UseVisualStyleBackColor = True
        '
        'GrpBoxInp1_X20
        '
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1Type_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblType1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblAusTimer1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblTCSDelay1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lbl_Sec1Inp1_X20)
    End Sub

End Class
