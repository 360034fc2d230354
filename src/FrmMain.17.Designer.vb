Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecX10_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ctrIp1OutputContact_X15.TabIndex = 5
        Me.ctrIp1OutputContact_X15.Text = "Output Contact Reset"
        Me.ctrIp1OutputContact_X15.UseVisualStyleBackColor = True
        '
        'ctrIp1Type_X15
        '
        Me.ctrIp1Type_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Type_X15.FormattingEnabled = True
        Me.ctrIp1Type_X15.Location = New System.Drawing.Point(111, 66)
        Me.ctrIp1Type_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Type_X15.Name = "ctrIp1Type_X15"
        Me.ctrIp1Type_X15.Size = New System.Drawing.Size(152, 25)
        Me.ctrIp1Type_X15.TabIndex = 2
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(27, 69)
        Me.Label390.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(64, 17)
        Me.Label390.TabIndex = 24
        Me.Label390.Text = "Function"
        '
        'lblTimerDelay_X15
        '
        Me.lblTimerDelay_X15.AutoSize = True
        Me.lblTimerDelay_X15.Location = New System.Drawing.Point(27, 175)
        Me.lblTimerDelay_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTimerDelay_X15.Name = "lblTimerDelay_X15"
        Me.lblTimerDelay_X15.Size = New System.Drawing.Size(86, 17)
        Me.lblTimerDelay_X15.TabIndex = 13
        Me.lblTimerDelay_X15.Text = "Timer Delay"
        Me.lblTimerDelay_X15.Visible = False
        '
        'lblTimerDelaySec_X15
        '
        Me.lblTimerDelaySec_X15.AutoSize = True
        Me.lblTimerDelaySec_X15.Location = New System.Drawing.Point(194, 175)
        Me.lblTimerDelaySec_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTimerDelaySec_X15.Name = "lblTimerDelaySec_X15"
        Me.lblTimerDelaySec_X15.Size = New System.Drawing.Size(16, 17)
        Me.lblTimerDelaySec_X15.TabIndex = 19
        Me.lblTimerDelaySec_X15.Text = "s"
        Me.lblTimerDelaySec_X15.Visible = False
        '
        'ctrIp1TimerDelay_X15
        '
        Me.ctrIp1TimerDelay_X15.DecimalPlaces = 2
        Me.ctrIp1TimerDelay_X15.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TimerDelay_X15.Location = New System.Drawing.Point(112, 172)
        Me.ctrIp1TimerDelay_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TimerDelay_X15.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1TimerDelay_X15.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TimerDelay_X15.Name = "ctrIp1TimerDelay_X15"
        Me.ctrIp1TimerDelay_X15.Size = New System.Drawing.Size(80, 25)
        Me.ctrIp1TimerDelay_X15.TabIndex = 6
        Me.ctrIp1TimerDelay_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TimerDelay_X15.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TimerDelay_X15.Visible = False
        '
        'ctrIp1Alarm_X15
        '
        Me.ctrIp1Alarm_X15.AutoSize = True
        Me.ctrIp1Alarm_X15.Checked = True
        Me.ctrIp1Alarm_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1Alarm_X15.Location = New System.Drawing.Point(30, 108)
        Me.ctrIp1Alarm_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Alarm_X15.Name = "ctrIp1Alarm_X15"
        Me.ctrIp1Alarm_X15.Size = New System.Drawing.Size(68, 21)
        Me.ctrIp1Alarm_X15.TabIndex = 4
        Me.ctrIp1Alarm_X15.Text = "Alarm"
        Me.ctrIp1Alarm_X15.UseVisualStyleBackColor = True
        '
        'ctrIp1Trip_X15
        '
        Me.ctrIp1Trip_X15.AutoSize = True
        Me.ctrIp1Trip_X15.Checked = True
        Me.ctrIp1Trip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1Trip_X15.Location = New System.Drawing.Point(30, 127)
        Me.ctrIp1Trip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Trip_X15.Name = "ctrIp1Trip_X15"
        Me.ctrIp1Trip_X15.Size = New System.Drawing.Size(54, 21)
        Me.ctrIp1Trip_X15.TabIndex = 3
        Me.ctrIp1Trip_X15.Text = "Trip"
        Me.ctrIp1Trip_X15.UseVisualStyleBackColor = True
        '
        'ctrIp1Func_X15
        '
        Me.ctrIp1Func_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Func_X15.FormattingEnabled = True
        Me.ctrIp1Func_X15.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp1Func_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Func_X15.Name = "ctrIp1Func_X15"
        Me.ctrIp1Func_X15.Size = New System.Drawing.Size(152, 25)
        Me.ctrIp1Func_X15.TabIndex = 1
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(27, 39)
        Me.Label393.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(39, 17)
        Me.Label393.TabIndex = 23
        Me.Label393.Text = "Type"
        '
        'UiTabPage38
        '
        Me.UiTabPage38.Controls.Add(Me.Panel76)
        Me.UiTabPage38.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage38.Name = "UiTabPage38"
        Me.UiTabPage38.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage38.TabStop = True
        Me.UiTabPage38.Text = "Output"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.GroupBox143)
        Me.Panel76.Controls.Add(Me.GroupBox140)
        Me.Panel76.Controls.Add(Me.btnWriteOutputSet_X15)
        Me.Panel76.Controls.Add(Me.GroupBox141)
        Me.Panel76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel76.Location = New System.Drawing.Point(0, 0)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(816, 537)
        Me.Panel76.TabIndex = 0
        '
        'GroupBox143
        '
        Me.GroupBox143.Controls.Add(Me.ctrRly3FuncLogic_X15)
        Me.GroupBox143.Controls.Add(Me.Label274)
        Me.GroupBox143.Controls.Add(Me.Label277)
        Me.GroupBox143.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox143.Location = New System.Drawing.Point(533, 13)
        Me.GroupBox143.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox143.Name = "GroupBox143"
        Me.GroupBox143.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox143.Size = New System.Drawing.Size(227, 441)
        Me.GroupBox143.TabIndex = 45
        Me.GroupBox143.TabStop = False
        Me.GroupBox143.Text = "Relay 3"
        '
        'ctrRly3FuncLogic_X15
        '
        Me.ctrRly3FuncLogic_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly3FuncLogic_X15.FormattingEnabled = True
        Me.ctrRly3FuncLogic_X15.Location = New System.Drawing.Point(91, 63)
        Me.ctrRly3FuncLogic_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly3FuncLogic_X15.Name = "ctrRly3FuncLogic_X15"
        Me.ctrRly3FuncLogic_X15.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly3FuncLogic_X15.TabIndex = 23
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(15, 66)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(59, 17)
        Me.Label274.TabIndex = 22
        Me.Label274.Text = "Failsafe"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(205, 463)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(16, 17)
        Me.Label277.TabIndex = 19
        Me.Label277.Text = "s"
        '
        'GroupBox140
        '
        Me.GroupBox140.Controls.Add(Me.ctrOp2ECM_Alarm_X15)
        Me.GroupBox140.Controls.Add(Me.lblCBFDelay_X15)
        Me.GroupBox140.Controls.Add(Me.lblCBFDelaySec_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2CBFDelay_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2InputTestTrip_X15)
        Me.GroupBox140.Controls.Add(Me.ctrRly2FuncLogic_X15)
        Me.GroupBox140.Controls.Add(Me.Label396)
        Me.GroupBox140.Controls.Add(Me.ctrRly2Func_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2SettingConflict_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2CBFAlarm_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2BlockingAlarm_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2LeakageAlarm2_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2LeakageAlarm1_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2AuxTrip_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2RemoteTestTrip_X15)
        Me.GroupBox140.Controls.Add(Me.Label397)
        Me.GroupBox140.Controls.Add(Me.ctrOp2PanelTestTrip_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2Leakage2Trip_X15)
        Me.GroupBox140.Controls.Add(Me.ctrOp2Leakage1Trip_X15)
        Me.GroupBox140.Controls.Add(Me.Label398)
        Me.GroupBox140.Controls.Add(Me.ctrOp2ZCTFault_X15)
        Me.GroupBox140.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox140.Location = New System.Drawing.Point(275, 13)
        Me.GroupBox140.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox140.Name = "GroupBox140"
        Me.GroupBox140.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox140.Size = New System.Drawing.Size(234, 441)
        Me.GroupBox140.TabIndex = 44
        Me.GroupBox140.TabStop = False
        Me.GroupBox140.Text = "Relay 2"
        '
        'ctrOp2ECM_Alarm_X15
        '
        Me.ctrOp2ECM_Alarm_X15.AutoSize = True
        Me.ctrOp2ECM_Alarm_X15.Checked = True
        Me.ctrOp2ECM_Alarm_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2ECM_Alarm_X15.Location = New System.Drawing.Point(20, 347)
        Me.ctrOp2ECM_Alarm_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2ECM_Alarm_X15.Name = "ctrOp2ECM_Alarm_X15"
        Me.ctrOp2ECM_Alarm_X15.Size = New System.Drawing.Size(103, 21)
        Me.ctrOp2ECM_Alarm_X15.TabIndex = 32
        Me.ctrOp2ECM_Alarm_X15.Text = "ECM Alarm"
        Me.ctrOp2ECM_Alarm_X15.UseVisualStyleBackColor = True
        '
        'lblCBFDelay_X15
        '
        Me.lblCBFDelay_X15.AutoSize = True
        Me.lblCBFDelay_X15.Location = New System.Drawing.Point(12, 387)
        Me.lblCBFDelay_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCBFDelay_X15.Name = "lblCBFDelay_X15"
        Me.lblCBFDelay_X15.Size = New System.Drawing.Size(79, 17)
        Me.lblCBFDelay_X15.TabIndex = 30
        Me.lblCBFDelay_X15.Text = "CBF Delay"
        Me.lblCBFDelay_X15.Visible = False
        '
        'lblCBFDelaySec_X15
        '
        Me.lblCBFDelaySec_X15.AutoSize = True
        Me.lblCBFDelaySec_X15.Location = New System.Drawing.Point(161, 387)
        Me.lblCBFDelaySec_X15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCBFDelaySec_X15.Name = "lblCBFDelaySec_X15"
        Me.lblCBFDelaySec_X15.Size = New System.Drawing.Size(16, 17)
        Me.lblCBFDelaySec_X15.TabIndex = 31
        Me.lblCBFDelaySec_X15.Text = "s"
        Me.lblCBFDelaySec_X15.Visible = False
        '
        'ctrOp2CBFDelay_X15
        '
        Me.ctrOp2CBFDelay_X15.DecimalPlaces = 2
        Me.ctrOp2CBFDelay_X15.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp2CBFDelay_X15.Location = New System.Drawing.Point(79, 384)
        Me.ctrOp2CBFDelay_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFDelay_X15.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp2CBFDelay_X15.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFDelay_X15.Name = "ctrOp2CBFDelay_X15"
        Me.ctrOp2CBFDelay_X15.Size = New System.Drawing.Size(80, 25)
        Me.ctrOp2CBFDelay_X15.TabIndex = 29
        Me.ctrOp2CBFDelay_X15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp2CBFDelay_X15.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFDelay_X15.Visible = False
        '
        'ctrOp2InputTestTrip_X15
        '
        Me.ctrOp2InputTestTrip_X15.AutoSize = True
        Me.ctrOp2InputTestTrip_X15.Checked = True
        Me.ctrOp2InputTestTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2InputTestTrip_X15.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp2InputTestTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2InputTestTrip_X15.Name = "ctrOp2InputTestTrip_X15"
        Me.ctrOp2InputTestTrip_X15.Size = New System.Drawing.Size(120, 21)
        Me.ctrOp2InputTestTrip_X15.TabIndex = 22
        Me.ctrOp2InputTestTrip_X15.Text = "Input Test Trip"
        Me.ctrOp2InputTestTrip_X15.UseVisualStyleBackColor = True
        '
        'ctrRly2FuncLogic_X15
        '
        Me.ctrRly2FuncLogic_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly2FuncLogic_X15.FormattingEnabled = True
        Me.ctrRly2FuncLogic_X15.Location = New System.Drawing.Point(94, 63)
        Me.ctrRly2FuncLogic_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly2FuncLogic_X15.Name = "ctrRly2FuncLogic_X15"
        Me.ctrRly2FuncLogic_X15.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly2FuncLogic_X15.TabIndex = 21
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(16, 66)
        Me.Label396.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(59, 17)
        Me.Label396.TabIndex = 20
        Me.Label396.Text = "Failsafe"
        '
        'ctrRly2Func_X15
        '
        Me.ctrRly2Func_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly2Func_X15.FormattingEnabled = True
        Me.ctrRly2Func_X15.Location = New System.Drawing.Point(94, 35)
        Me.ctrRly2Func_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly2Func_X15.Name = "ctrRly2Func_X15"
        Me.ctrRly2Func_X15.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly2Func_X15.TabIndex = 8
        '
        'ctrOp2SettingConflict_X15
        '
        Me.ctrOp2SettingConflict_X15.AutoSize = True
        Me.ctrOp2SettingConflict_X15.Checked = True
        Me.ctrOp2SettingConflict_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2SettingConflict_X15.Location = New System.Drawing.Point(20, 329)
        Me.ctrOp2SettingConflict_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2SettingConflict_X15.Name = "ctrOp2SettingConflict_X15"
        Me.ctrOp2SettingConflict_X15.Size = New System.Drawing.Size(169, 21)
        Me.ctrOp2SettingConflict_X15.TabIndex = 19
        Me.ctrOp2SettingConflict_X15.Text = "Setting Conflict Alarm"
        Me.ctrOp2SettingConflict_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2CBFAlarm_X15
        '
        Me.ctrOp2CBFAlarm_X15.AutoSize = True
        Me.ctrOp2CBFAlarm_X15.Checked = True
        Me.ctrOp2CBFAlarm_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2CBFAlarm_X15.Location = New System.Drawing.Point(15, 413)
        Me.ctrOp2CBFAlarm_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFAlarm_X15.Name = "ctrOp2CBFAlarm_X15"
        Me.ctrOp2CBFAlarm_X15.Size = New System.Drawing.Size(101, 21)
        Me.ctrOp2CBFAlarm_X15.TabIndex = 18
        Me.ctrOp2CBFAlarm_X15.Text = "CBF Alarm"
        Me.ctrOp2CBFAlarm_X15.UseVisualStyleBackColor = True
        Me.ctrOp2CBFAlarm_X15.Visible = False
        '
        'ctrOp2BlockingAlarm_X15
        '
        Me.ctrOp2BlockingAlarm_X15.AutoSize = True
        Me.ctrOp2BlockingAlarm_X15.Checked = True
        Me.ctrOp2BlockingAlarm_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2BlockingAlarm_X15.Location = New System.Drawing.Point(20, 310)
        Me.ctrOp2BlockingAlarm_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2BlockingAlarm_X15.Name = "ctrOp2BlockingAlarm_X15"
        Me.ctrOp2BlockingAlarm_X15.Size = New System.Drawing.Size(126, 21)
        Me.ctrOp2BlockingAlarm_X15.TabIndex = 17
        Me.ctrOp2BlockingAlarm_X15.Text = "Blocking Alarm"
        Me.ctrOp2BlockingAlarm_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2LeakageAlarm2_X15
        '
        Me.ctrOp2LeakageAlarm2_X15.AutoSize = True
        Me.ctrOp2LeakageAlarm2_X15.Checked = True
        Me.ctrOp2LeakageAlarm2_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2LeakageAlarm2_X15.Location = New System.Drawing.Point(20, 291)
        Me.ctrOp2LeakageAlarm2_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2LeakageAlarm2_X15.Name = "ctrOp2LeakageAlarm2_X15"
        Me.ctrOp2LeakageAlarm2_X15.Size = New System.Drawing.Size(90, 21)
        Me.ctrOp2LeakageAlarm2_X15.TabIndex = 16
        Me.ctrOp2LeakageAlarm2_X15.Text = "In2 Alarm"
        Me.ctrOp2LeakageAlarm2_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2LeakageAlarm1_X15
        '
        Me.ctrOp2LeakageAlarm1_X15.AutoSize = True
        Me.ctrOp2LeakageAlarm1_X15.Checked = True
        Me.ctrOp2LeakageAlarm1_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2LeakageAlarm1_X15.Location = New System.Drawing.Point(20, 272)
        Me.ctrOp2LeakageAlarm1_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2LeakageAlarm1_X15.Name = "ctrOp2LeakageAlarm1_X15"
        Me.ctrOp2LeakageAlarm1_X15.Size = New System.Drawing.Size(90, 21)
        Me.ctrOp2LeakageAlarm1_X15.TabIndex = 15
        Me.ctrOp2LeakageAlarm1_X15.Text = "In1 Alarm"
        Me.ctrOp2LeakageAlarm1_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2AuxTrip_X15
        '
        Me.ctrOp2AuxTrip_X15.AutoSize = True
        Me.ctrOp2AuxTrip_X15.Checked = True
        Me.ctrOp2AuxTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2AuxTrip_X15.Location = New System.Drawing.Point(20, 253)
        Me.ctrOp2AuxTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2AuxTrip_X15.Name = "ctrOp2AuxTrip_X15"
        Me.ctrOp2AuxTrip_X15.Size = New System.Drawing.Size(82, 21)
        Me.ctrOp2AuxTrip_X15.TabIndex = 14
        Me.ctrOp2AuxTrip_X15.Text = "Aux Trip"
        Me.ctrOp2AuxTrip_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2RemoteTestTrip_X15
        '
        Me.ctrOp2RemoteTestTrip_X15.AutoSize = True
        Me.ctrOp2RemoteTestTrip_X15.Checked = True
        Me.ctrOp2RemoteTestTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2RemoteTestTrip_X15.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp2RemoteTestTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2RemoteTestTrip_X15.Name = "ctrOp2RemoteTestTrip_X15"
        Me.ctrOp2RemoteTestTrip_X15.Size = New System.Drawing.Size(183, 21)
        Me.ctrOp2RemoteTestTrip_X15.TabIndex = 13
        Me.ctrOp2RemoteTestTrip_X15.Text = "Remote Command Trip"
        Me.ctrOp2RemoteTestTrip_X15.UseVisualStyleBackColor = True
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(205, 463)
        Me.Label397.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(16, 17)
        Me.Label397.TabIndex = 19
        Me.Label397.Text = "s"
        '
        'ctrOp2PanelTestTrip_X15
        '
        Me.ctrOp2PanelTestTrip_X15.AutoSize = True
        Me.ctrOp2PanelTestTrip_X15.Checked = True
        Me.ctrOp2PanelTestTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2PanelTestTrip_X15.Location = New System.Drawing.Point(20, 196)
        Me.ctrOp2PanelTestTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2PanelTestTrip_X15.Name = "ctrOp2PanelTestTrip_X15"
        Me.ctrOp2PanelTestTrip_X15.Size = New System.Drawing.Size(172, 21)
        Me.ctrOp2PanelTestTrip_X15.TabIndex = 12
        Me.ctrOp2PanelTestTrip_X15.Text = "Panel Button Test Trip"
        Me.ctrOp2PanelTestTrip_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2Leakage2Trip_X15
        '
        Me.ctrOp2Leakage2Trip_X15.AutoSize = True
        Me.ctrOp2Leakage2Trip_X15.Checked = True
        Me.ctrOp2Leakage2Trip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Leakage2Trip_X15.Location = New System.Drawing.Point(20, 177)
        Me.ctrOp2Leakage2Trip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Leakage2Trip_X15.Name = "ctrOp2Leakage2Trip_X15"
        Me.ctrOp2Leakage2Trip_X15.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp2Leakage2Trip_X15.TabIndex = 11
        Me.ctrOp2Leakage2Trip_X15.Text = "In2 Trip"
        Me.ctrOp2Leakage2Trip_X15.UseVisualStyleBackColor = True
        '
        'ctrOp2Leakage1Trip_X15
        '
        Me.ctrOp2Leakage1Trip_X15.AutoSize = True
        Me.ctrOp2Leakage1Trip_X15.Checked = True
        Me.ctrOp2Leakage1Trip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Leakage1Trip_X15.Location = New System.Drawing.Point(20, 158)
        Me.ctrOp2Leakage1Trip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Leakage1Trip_X15.Name = "ctrOp2Leakage1Trip_X15"
        Me.ctrOp2Leakage1Trip_X15.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp2Leakage1Trip_X15.TabIndex = 10
        Me.ctrOp2Leakage1Trip_X15.Text = "In1 Trip"
        Me.ctrOp2Leakage1Trip_X15.UseVisualStyleBackColor = True
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(17, 38)
        Me.Label398.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(47, 17)
        Me.Label398.TabIndex = 0
        Me.Label398.Text = "Reset"
        '
        'ctrOp2ZCTFault_X15
        '
        Me.ctrOp2ZCTFault_X15.AutoSize = True
        Me.ctrOp2ZCTFault_X15.Checked = True
        Me.ctrOp2ZCTFault_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2ZCTFault_X15.Location = New System.Drawing.Point(20, 139)
        Me.ctrOp2ZCTFault_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2ZCTFault_X15.Name = "ctrOp2ZCTFault_X15"
        Me.ctrOp2ZCTFault_X15.Size = New System.Drawing.Size(94, 21)
        Me.ctrOp2ZCTFault_X15.TabIndex = 9
        Me.ctrOp2ZCTFault_X15.Text = "ZCT Fault"
        Me.ctrOp2ZCTFault_X15.UseVisualStyleBackColor = True
        '
        'btnWriteOutputSet_X15
        '
        Me.btnWriteOutputSet_X15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteOutputSet_X15.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteOutputSet_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteOutputSet_X15.Name = "btnWriteOutputSet_X15"
        Me.btnWriteOutputSet_X15.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteOutputSet_X15.TabIndex = 20
        Me.btnWriteOutputSet_X15.Text = "Write Output Settings"
        Me.btnWriteOutputSet_X15.UseVisualStyleBackColor = True
        '
        'GroupBox141
        '
        Me.GroupBox141.Controls.Add(Me.ctrRly1FuncLogic_X15)
        Me.GroupBox141.Controls.Add(Me.Label399)
        Me.GroupBox141.Controls.Add(Me.ctrOp1InputTestTrip_X15)
        Me.GroupBox141.Controls.Add(Me.ctrRly1Func_X15)
        Me.GroupBox141.Controls.Add(Me.ctrOp1AuxTrip_X15)
        Me.GroupBox141.Controls.Add(Me.ctrOp1RemoteTestTrip_X15)
        Me.GroupBox141.Controls.Add(Me.Label401)
        Me.GroupBox141.Controls.Add(Me.ctrOp1PanelTestTrip_X15)
        Me.GroupBox141.Controls.Add(Me.ctrOp1Leakage2Trip_X15)
        Me.GroupBox141.Controls.Add(Me.ctrOp1Leakage1Trip_X15)
        Me.GroupBox141.Controls.Add(Me.Label402)
        Me.GroupBox141.Controls.Add(Me.ctrOp1ZCTFault_X15)
        Me.GroupBox141.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox141.Location = New System.Drawing.Point(21, 13)
        Me.GroupBox141.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox141.Name = "GroupBox141"
        Me.GroupBox141.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox141.Size = New System.Drawing.Size(227, 441)
        Me.GroupBox141.TabIndex = 39
        Me.GroupBox141.TabStop = False
        Me.GroupBox141.Text = "Relay 1"
        '
        'ctrRly1FuncLogic_X15
        '
        Me.ctrRly1FuncLogic_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly1FuncLogic_X15.FormattingEnabled = True
        Me.ctrRly1FuncLogic_X15.Location = New System.Drawing.Point(91, 63)
        Me.ctrRly1FuncLogic_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly1FuncLogic_X15.Name = "ctrRly1FuncLogic_X15"
        Me.ctrRly1FuncLogic_X15.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly1FuncLogic_X15.TabIndex = 23
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(15, 66)
        Me.Label399.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(59, 17)
        Me.Label399.TabIndex = 22
        Me.Label399.Text = "Failsafe"
        '
        'ctrOp1InputTestTrip_X15
        '
        Me.ctrOp1InputTestTrip_X15.AutoSize = True
        Me.ctrOp1InputTestTrip_X15.Checked = True
        Me.ctrOp1InputTestTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1InputTestTrip_X15.Enabled = False
        Me.ctrOp1InputTestTrip_X15.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp1InputTestTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1InputTestTrip_X15.Name = "ctrOp1InputTestTrip_X15"
        Me.ctrOp1InputTestTrip_X15.Size = New System.Drawing.Size(120, 21)
        Me.ctrOp1InputTestTrip_X15.TabIndex = 20
        Me.ctrOp1InputTestTrip_X15.Text = "Input Test Trip"
        Me.ctrOp1InputTestTrip_X15.UseVisualStyleBackColor = True
        '
        'ctrRly1Func_X15
        '
        Me.ctrRly1Func_X15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly1Func_X15.FormattingEnabled = True
        Me.ctrRly1Func_X15.Location = New System.Drawing.Point(91, 35)
        Me.ctrRly1Func_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly1Func_X15.Name = "ctrRly1Func_X15"
        Me.ctrRly1Func_X15.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly1Func_X15.TabIndex = 1
        '
        'ctrOp1AuxTrip_X15
        '
        Me.ctrOp1AuxTrip_X15.AutoSize = True
        Me.ctrOp1AuxTrip_X15.Checked = True
        Me.ctrOp1AuxTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1AuxTrip_X15.Enabled = False
        Me.ctrOp1AuxTrip_X15.Location = New System.Drawing.Point(20, 253)
        Me.ctrOp1AuxTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1AuxTrip_X15.Name = "ctrOp1AuxTrip_X15"
        Me.ctrOp1AuxTrip_X15.Size = New System.Drawing.Size(82, 21)
        Me.ctrOp1AuxTrip_X15.TabIndex = 7
        Me.ctrOp1AuxTrip_X15.Text = "Aux Trip"
        Me.ctrOp1AuxTrip_X15.UseVisualStyleBackColor = True
        '
        'ctrOp1RemoteTestTrip_X15
        '
        Me.ctrOp1RemoteTestTrip_X15.AutoSize = True
        Me.ctrOp1RemoteTestTrip_X15.Checked = True
        Me.ctrOp1RemoteTestTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1RemoteTestTrip_X15.Enabled = False
        Me.ctrOp1RemoteTestTrip_X15.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp1RemoteTestTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1RemoteTestTrip_X15.Name = "ctrOp1RemoteTestTrip_X15"
        Me.ctrOp1RemoteTestTrip_X15.Size = New System.Drawing.Size(183, 21)
        Me.ctrOp1RemoteTestTrip_X15.TabIndex = 6
        Me.ctrOp1RemoteTestTrip_X15.Text = "Remote Command Trip"
        Me.ctrOp1RemoteTestTrip_X15.UseVisualStyleBackColor = True
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(205, 463)
        Me.Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(16, 17)
        Me.Label401.TabIndex = 19
        Me.Label401.Text = "s"
        '
        'ctrOp1PanelTestTrip_X15
        '
        Me.ctrOp1PanelTestTrip_X15.AutoSize = True
        Me.ctrOp1PanelTestTrip_X15.Checked = True
        Me.ctrOp1PanelTestTrip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1PanelTestTrip_X15.Enabled = False
        Me.ctrOp1PanelTestTrip_X15.Location = New System.Drawing.Point(20, 196)
        Me.ctrOp1PanelTestTrip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1PanelTestTrip_X15.Name = "ctrOp1PanelTestTrip_X15"
        Me.ctrOp1PanelTestTrip_X15.Size = New System.Drawing.Size(172, 21)
        Me.ctrOp1PanelTestTrip_X15.TabIndex = 5
        Me.ctrOp1PanelTestTrip_X15.Text = "Panel Button Test Trip"
        Me.ctrOp1PanelTestTrip_X15.UseVisualStyleBackColor = True
        '
        'ctrOp1Leakage2Trip_X15
        '
        Me.ctrOp1Leakage2Trip_X15.AutoSize = True
        Me.ctrOp1Leakage2Trip_X15.Checked = True
        Me.ctrOp1Leakage2Trip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Leakage2Trip_X15.Enabled = False
        Me.ctrOp1Leakage2Trip_X15.Location = New System.Drawing.Point(20, 177)
        Me.ctrOp1Leakage2Trip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Leakage2Trip_X15.Name = "ctrOp1Leakage2Trip_X15"
        Me.ctrOp1Leakage2Trip_X15.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp1Leakage2Trip_X15.TabIndex = 4
        Me.ctrOp1Leakage2Trip_X15.Text = "In2 Trip"
        Me.ctrOp1Leakage2Trip_X15.UseVisualStyleBackColor = True
        '
        'ctrOp1Leakage1Trip_X15
        '
        Me.ctrOp1Leakage1Trip_X15.AutoSize = True
        Me.ctrOp1Leakage1Trip_X15.Checked = True
        Me.ctrOp1Leakage1Trip_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Leakage1Trip_X15.Enabled = False
        Me.ctrOp1Leakage1Trip_X15.Location = New System.Drawing.Point(20, 158)
        Me.ctrOp1Leakage1Trip_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Leakage1Trip_X15.Name = "ctrOp1Leakage1Trip_X15"
        Me.ctrOp1Leakage1Trip_X15.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp1Leakage1Trip_X15.TabIndex = 3
        Me.ctrOp1Leakage1Trip_X15.Text = "In1 Trip"
        Me.ctrOp1Leakage1Trip_X15.UseVisualStyleBackColor = True
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.Location = New System.Drawing.Point(16, 38)
        Me.Label402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(47, 17)
        Me.Label402.TabIndex = 0
        Me.Label402.Text = "Reset"
        '
        'ctrOp1ZCTFault_X15
        '
        Me.ctrOp1ZCTFault_X15.AutoSize = True
        Me.ctrOp1ZCTFault_X15.Checked = True
        Me.ctrOp1ZCTFault_X15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1ZCTFault_X15.Enabled = False
        Me.ctrOp1ZCTFault_X15.Location = New System.Drawing.Point(20, 139)
        Me.ctrOp1ZCTFault_X15.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1ZCTFault_X15.Name = "ctrOp1ZCTFault_X15"
        Me.ctrOp1ZCTFault_X15.Size = New System.Drawing.Size(94, 21)
        Me.ctrOp1ZCTFault_X15.TabIndex = 2
        Me.ctrOp1ZCTFault_X15.Text = "ZCT Fault"
        Me.ctrOp1ZCTFault_X15.UseVisualStyleBackColor = True
        '
        'UiTabPage24
        '
        Me.UiTabPage24.Controls.Add(Me.Panel29)
        Me.UiTabPage24.Key = "X10_Status"
        Me.UiTabPage24.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage24.Name = "UiTabPage24"
        Me.UiTabPage24.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage24.TabStop = True
        Me.UiTabPage24.Text = "X10 Status Information"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.GroupBox95)
        Me.Panel29.Controls.Add(Me.lbl_Rlystatus_X10)
        Me.Panel29.Controls.Add(Me.GroupBox96)
        Me.Panel29.Controls.Add(Me.GroupBox97)
        Me.Panel29.Controls.Add(Me.lbl_ActiveGrp_X10)
        Me.Panel29.Controls.Add(Me.Label160)
        Me.Panel29.Controls.Add(Me.GroupBox100)
        Me.Panel29.Controls.Add(Me.GroupBox101)
        Me.Panel29.Controls.Add(Me.GroupBox102)
        Me.Panel29.Controls.Add(Me.GroupBox103)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(0, 0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(818, 565)
        Me.Panel29.TabIndex = 1
        '
        'GroupBox95
        '
        Me.GroupBox95.Controls.Add(Me.GridEX_AlarmRecX10)
        Me.GroupBox95.Controls.Add(Me.btnDeleteSelectedRCRD_X10)
        Me.GroupBox95.Controls.Add(Me.btnDeleteAllRCRD_X10)
        Me.GroupBox95.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox95.Location = New System.Drawing.Point(465, 22)
        Me.GroupBox95.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox95.Size = New System.Drawing.Size(348, 567)
        Me.GroupBox95.TabIndex = 71
        Me.GroupBox95.TabStop = False
        Me.GroupBox95.Text = "Records"
        '
        'GridEX_AlarmRecX10
        '
        Me.GridEX_AlarmRecX10.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX_AlarmRecX10.AlternatingColors = True
        Me.GridEX_AlarmRecX10.ColumnAutoResize = True
        Me.GridEX_AlarmRecX10.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        GridEX_AlarmRecX10_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecX10_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecX10.DesignTimeLayout = GridEX_AlarmRecX10_DesignTimeLayout
        Me.GridEX_AlarmRecX10.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        Me.GridEX_AlarmRecX10.GroupByBoxVisible = False
        Me.GridEX_AlarmRecX10.Location = New System.Drawing.Point(7, 32)
        Me.GridEX_AlarmRecX10.Name = "GridEX_AlarmRecX10"
        Me.GridEX_AlarmRecX10.Size = New System.Drawing.Size(334, 466)
        Me.GridEX_AlarmRecX10.TabIndex = 63
        Me.GridEX_AlarmRecX10.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'btnDeleteSelectedRCRD_X10
        '
        Me.btnDeleteSelectedRCRD_X10.Enabled = False
        Me.btnDeleteSelectedRCRD_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_X10.Location = New System.Drawing.Point(7, 507)
        Me.btnDeleteSelectedRCRD_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_X10.Name = "btnDeleteSelectedRCRD_X10"
        Me.btnDeleteSelectedRCRD_X10.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_X10.TabIndex = 46
        Me.btnDeleteSelectedRCRD_X10.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_X10.UseVisualStyleBackColor = True
        '
        'btnDeleteAllRCRD_X10
        '
        Me.btnDeleteAllRCRD_X10.Enabled = False
        Me.btnDeleteAllRCRD_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_X10.Location = New System.Drawing.Point(208, 507)
        Me.btnDeleteAllRCRD_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_X10.Name = "btnDeleteAllRCRD_X10"
        Me.btnDeleteAllRCRD_X10.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_X10.TabIndex = 42
        Me.btnDeleteAllRCRD_X10.Text = "Clear All"
        Me.btnDeleteAllRCRD_X10.UseVisualStyleBackColor = True
        '
        'lbl_Rlystatus_X10
        '
        Me.lbl_Rlystatus_X10.BackColor = System.Drawing.Color.Red
        Me.lbl_Rlystatus_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rlystatus_X10.ForeColor = System.Drawing.Color.White
        Me.lbl_Rlystatus_X10.Location = New System.Drawing.Point(25, 184)
        Me.lbl_Rlystatus_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rlystatus_X10.Name = "lbl_Rlystatus_X10"
        Me.lbl_Rlystatus_X10.Size = New System.Drawing.Size(136, 53)
        Me.lbl_Rlystatus_X10.TabIndex = 70
        Me.lbl_Rlystatus_X10.Text = "Status"
        Me.lbl_Rlystatus_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox96
        '
        Me.GroupBox96.Controls.Add(Me.lbl_TripLED_X10)
        Me.GroupBox96.Controls.Add(Me.lbl_AlrmLED_X10)
        Me.GroupBox96.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox96.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox96.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox96.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox96.TabIndex = 65
        Me.GroupBox96.TabStop = False
        Me.GroupBox96.Text = "Relay Status"
        '
        'lbl_TripLED_X10
        '
        Me.lbl_TripLED_X10.BackColor = System.Drawing.Color.Red
        Me.lbl_TripLED_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_X10.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_X10.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_X10.Name = "lbl_TripLED_X10"
        Me.lbl_TripLED_X10.Size = New System.Drawing.Size(137, 28)
        Me.lbl_TripLED_X10.TabIndex = 31
        Me.lbl_TripLED_X10.Text = "TRIP"
        Me.lbl_TripLED_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_AlrmLED_X10
        '
        Me.lbl_AlrmLED_X10.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_X10.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_X10.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_X10.Name = "lbl_AlrmLED_X10"
        Me.lbl_AlrmLED_X10.Size = New System.Drawing.Size(137, 28)
        Me.lbl_AlrmLED_X10.TabIndex = 32
        Me.lbl_AlrmLED_X10.Text = "ALARM/START"
        Me.lbl_AlrmLED_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.GroupBox98)
        Me.GroupBox97.Controls.Add(Me.GroupBox99)
        Me.GroupBox97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox97.Location = New System.Drawing.Point(192, 122)
        Me.GroupBox97.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox97.Size = New System.Drawing.Size(161, 426)
        Me.GroupBox97.TabIndex = 66
        Me.GroupBox97.TabStop = False
        '
        'GroupBox98
        '
        Me.GroupBox98.Controls.Add(Me.Label143)
        Me.GroupBox98.Controls.Add(Me.Label149)
        Me.GroupBox98.Controls.Add(Me.Label145)
        Me.GroupBox98.Controls.Add(Me.Label147)
        Me.GroupBox98.Controls.Add(Me.Label148)
        Me.GroupBox98.Controls.Add(Me.lblLeakage1Alarm)
        Me.GroupBox98.Controls.Add(Me.lblLeakage2Alarm)
        Me.GroupBox98.Controls.Add(Me.lblTCSAlarm)
        Me.GroupBox98.Controls.Add(Me.lblCBSAlarm)
        Me.GroupBox98.Controls.Add(Me.lblSettingConflictAlarm)
        Me.GroupBox98.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox98.Location = New System.Drawing.Point(11, 18)
        Me.GroupBox98.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox98.Size = New System.Drawing.Size(142, 180)
        Me.GroupBox98.TabIndex = 18
        Me.GroupBox98.TabStop = False
        Me.GroupBox98.Text = "Alarm Status"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(10, 43)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(72, 17)
        Me.Label143.TabIndex = 83
        Me.Label143.Text = "In1 Alarm:"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(10, 134)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(61, 17)
        Me.Label149.TabIndex = 87
        Me.Label149.Text = "Conflict:"
        Me.Label149.Visible = False
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(10, 66)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(72, 17)
        Me.Label145.TabIndex = 84
        Me.Label145.Text = "In2 Alarm:"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(10, 89)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(67, 17)
        Me.Label147.TabIndex = 85
        Me.Label147.Text = "Blocking:"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(10, 112)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(110, 17)
        Me.Label148.TabIndex = 86
        Me.Label148.Text = "Setting Conflict:"
        '
        'lblLeakage1Alarm
        '
        Me.lblLeakage1Alarm.AutoSize = True
        Me.lblLeakage1Alarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage1Alarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage1Alarm.Location = New System.Drawing.Point(105, 43)
        Me.lblLeakage1Alarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage1Alarm.Name = "lblLeakage1Alarm"
        Me.lblLeakage1Alarm.Size = New System.Drawing.Size(30, 19)
        Me.lblLeakage1Alarm.TabIndex = 72
        Me.lblLeakage1Alarm.Text = _OFF
        '
        'lblLeakage2Alarm
        '
        Me.lblLeakage2Alarm.AutoSize = True
        Me.lblLeakage2Alarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage2Alarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage2Alarm.Location = New System.Drawing.Point(105, 65)
        Me.lblLeakage2Alarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage2Alarm.Name = "lblLeakage2Alarm"
        Me.lblLeakage2Alarm.Size = New System.Drawing.Size(30, 19)
        Me.lblLeakage2Alarm.TabIndex = 73
        Me.lblLeakage2Alarm.Text = _OFF
        '
        'lblTCSAlarm
        '
        Me.lblTCSAlarm.AutoSize = True
        Me.lblTCSAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTCSAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCSAlarm.Location = New System.Drawing.Point(105, 88)
        Me.lblTCSAlarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSAlarm.Name = "lblTCSAlarm"
        Me.lblTCSAlarm.Size = New System.Drawing.Size(30, 19)
        Me.lblTCSAlarm.TabIndex = 74
        Me.lblTCSAlarm.Text = _OFF
        '
        'lblCBSAlarm
        '
        Me.lblCBSAlarm.AutoSize = True
        Me.lblCBSAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCBSAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBSAlarm.Location = New System.Drawing.Point(105, 110)
        Me.lblCBSAlarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCBSAlarm.Name = "lblCBSAlarm"
        Me.lblCBSAlarm.Size = New System.Drawing.Size(30, 19)
        Me.lblCBSAlarm.TabIndex = 75
        Me.lblCBSAlarm.Text = _OFF
        '
        'lblSettingConflictAlarm
        '
        Me.lblSettingConflictAlarm.AutoSize = True
        Me.lblSettingConflictAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSettingConflictAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettingConflictAlarm.Location = New System.Drawing.Point(105, 133)
        Me.lblSettingConflictAlarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSettingConflictAlarm.Name = "lblSettingConflictAlarm"
        Me.lblSettingConflictAlarm.Size = New System.Drawing.Size(30, 19)
        Me.lblSettingConflictAlarm.TabIndex = 76
        Me.lblSettingConflictAlarm.Text = _OFF
        Me.lblSettingConflictAlarm.Visible = False
        '
        'GroupBox99
        '
        Me.GroupBox99.Controls.Add(Me.Label159)
        Me.GroupBox99.Controls.Add(Me.lblInputTestTrip)
        Me.GroupBox99.Controls.Add(Me.Label155)
        Me.GroupBox99.Controls.Add(Me.Label157)
        Me.GroupBox99.Controls.Add(Me.Label156)
        Me.GroupBox99.Controls.Add(Me.Label154)
        Me.GroupBox99.Controls.Add(Me.Label151)
        Me.GroupBox99.Controls.Add(Me.Label152)
        Me.GroupBox99.Controls.Add(Me.lblZCT_Fault)
        Me.GroupBox99.Controls.Add(Me.lblLeakage1Trip)
        Me.GroupBox99.Controls.Add(Me.lblLeakage2Trip)
        Me.GroupBox99.Controls.Add(Me.lblPanelTestTrip)
        Me.GroupBox99.Controls.Add(Me.lblRemoteTestTrip)
        Me.GroupBox99.Controls.Add(Me.lblAux1Trip)
        Me.GroupBox99.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox99.Location = New System.Drawing.Point(10, 206)
        Me.GroupBox99.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox99.Size = New System.Drawing.Size(143, 208)
        Me.GroupBox99.TabIndex = 17
        Me.GroupBox99.TabStop = False
        Me.GroupBox99.Text = "Trip Status"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(11, 128)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(74, 17)
        Me.Label159.TabIndex = 95
        Me.Label159.Text = "Input Test:"
        '
        'lblInputTestTrip
        '
        Me.lblInputTestTrip.AutoSize = True
        Me.lblInputTestTrip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInputTestTrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputTestTrip.Location = New System.Drawing.Point(106, 126)
        Me.lblInputTestTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInputTestTrip.Name = "lblInputTestTrip"
        Me.lblInputTestTrip.Size = New System.Drawing.Size(30, 19)
        Me.lblInputTestTrip.TabIndex = 94
        Me.lblInputTestTrip.Text = _OFF
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(11, 82)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(72, 17)
        Me.Label155.TabIndex = 90
        Me.Label155.Text = "In2 Alarm:"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(11, 172)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(48, 17)
        Me.Label157.TabIndex = 93
        Me.Label157.Text = "Aux 1:"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(11, 105)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(80, 17)
        Me.Label156.TabIndex = 91
        Me.Label156.Text = "Panel Test:"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(11, 59)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(72, 17)
        Me.Label154.TabIndex = 89
        Me.Label154.Text = "In1 Alarm:"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(11, 36)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(76, 17)
        Me.Label151.TabIndex = 88
        Me.Label151.Text = "ZCT Fault:"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(11, 150)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(95, 17)
        Me.Label152.TabIndex = 92
        Me.Label152.Text = "Remote Test:"
        '
        'lblZCT_Fault
        '
        Me.lblZCT_Fault.AutoSize = True
        Me.lblZCT_Fault.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZCT_Fault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZCT_Fault.Location = New System.Drawing.Point(106, 34)
        Me.lblZCT_Fault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZCT_Fault.Name = "lblZCT_Fault"
        Me.lblZCT_Fault.Size = New System.Drawing.Size(30, 19)
        Me.lblZCT_Fault.TabIndex = 77
        Me.lblZCT_Fault.Text = _OFF
        '
        'lblLeakage1Trip
        '
        Me.lblLeakage1Trip.AutoSize = True
        Me.lblLeakage1Trip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage1Trip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage1Trip.Location = New System.Drawing.Point(106, 57)
        Me.lblLeakage1Trip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage1Trip.Name = "lblLeakage1Trip"
        Me.lblLeakage1Trip.Size = New System.Drawing.Size(30, 19)
        Me.lblLeakage1Trip.TabIndex = 78
        Me.lblLeakage1Trip.Text = _OFF
        '
        'lblLeakage2Trip
        '
        Me.lblLeakage2Trip.AutoSize = True
        Me.lblLeakage2Trip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage2Trip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage2Trip.Location = New System.Drawing.Point(106, 80)
        Me.lblLeakage2Trip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage2Trip.Name = "lblLeakage2Trip"
        Me.lblLeakage2Trip.Size = New System.Drawing.Size(30, 19)
        Me.lblLeakage2Trip.TabIndex = 79
        Me.lblLeakage2Trip.Text = _OFF
        '
        'lblPanelTestTrip
        '
        Me.lblPanelTestTrip.AutoSize = True
        Me.lblPanelTestTrip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPanelTestTrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelTestTrip.Location = New System.Drawing.Point(106, 103)
        Me.lblPanelTestTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPanelTestTrip.Name = "lblPanelTestTrip"
        Me.lblPanelTestTrip.Size = New System.Drawing.Size(30, 19)
        Me.lblPanelTestTrip.TabIndex = 80
        Me.lblPanelTestTrip.Text = _OFF
        '
        'lblRemoteTestTrip
        '
        Me.lblRemoteTestTrip.AutoSize = True
        Me.lblRemoteTestTrip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemoteTestTrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteTestTrip.Location = New System.Drawing.Point(106, 149)
        Me.lblRemoteTestTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRemoteTestTrip.Name = "lblRemoteTestTrip"
        Me.lblRemoteTestTrip.Size = New System.Drawing.Size(30, 19)
        Me.lblRemoteTestTrip.TabIndex = 81

    End Sub

End Class
