Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEX3_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.Label136)
        Me.GroupBox91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox91.Location = New System.Drawing.Point(23, 19)
        Me.GroupBox91.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox91.Size = New System.Drawing.Size(279, 298)
        Me.GroupBox91.TabIndex = 14
        Me.GroupBox91.TabStop = False
        Me.GroupBox91.Text = "Input 1"
        '
        'lblTCSDelay_X10
        '
        Me.lblTCSDelay_X10.AutoSize = True
        Me.lblTCSDelay_X10.Location = New System.Drawing.Point(27, 203)
        Me.lblTCSDelay_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay_X10.Name = "lblTCSDelay_X10"
        Me.lblTCSDelay_X10.Size = New System.Drawing.Size(79, 17)
        Me.lblTCSDelay_X10.TabIndex = 29
        Me.lblTCSDelay_X10.Text = "TCS Delay"
        Me.lblTCSDelay_X10.Visible = False
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(193, 203)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(16, 17)
        Me.Label132.TabIndex = 30
        Me.Label132.Text = "s"
        Me.Label132.Visible = False
        '
        'ctrIp1TCSDelay_X10
        '
        Me.ctrIp1TCSDelay_X10.DecimalPlaces = 2
        Me.ctrIp1TCSDelay_X10.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDelay_X10.Location = New System.Drawing.Point(112, 200)
        Me.ctrIp1TCSDelay_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TCSDelay_X10.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1TCSDelay_X10.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDelay_X10.Name = "ctrIp1TCSDelay_X10"
        Me.ctrIp1TCSDelay_X10.Size = New System.Drawing.Size(80, 25)
        Me.ctrIp1TCSDelay_X10.TabIndex = 8
        Me.ctrIp1TCSDelay_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TCSDelay_X10.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDelay_X10.Visible = False
        '
        'ctrIp1OutputContact_X10
        '
        Me.ctrIp1OutputContact_X10.AutoSize = True
        Me.ctrIp1OutputContact_X10.Checked = True
        Me.ctrIp1OutputContact_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1OutputContact_X10.Location = New System.Drawing.Point(30, 145)
        Me.ctrIp1OutputContact_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1OutputContact_X10.Name = "ctrIp1OutputContact_X10"
        Me.ctrIp1OutputContact_X10.Size = New System.Drawing.Size(172, 21)
        Me.ctrIp1OutputContact_X10.TabIndex = 5
        Me.ctrIp1OutputContact_X10.Text = "Output Contact Reset"
        Me.ctrIp1OutputContact_X10.UseVisualStyleBackColor = True
        '
        'ctrIp1Type_X10
        '
        Me.ctrIp1Type_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Type_X10.FormattingEnabled = True
        Me.ctrIp1Type_X10.Location = New System.Drawing.Point(111, 66)
        Me.ctrIp1Type_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Type_X10.Name = "ctrIp1Type_X10"
        Me.ctrIp1Type_X10.Size = New System.Drawing.Size(152, 25)
        Me.ctrIp1Type_X10.TabIndex = 2
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(27, 69)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(64, 17)
        Me.Label130.TabIndex = 24
        Me.Label130.Text = "Function"
        '
        'lblTimerDelay_X10
        '
        Me.lblTimerDelay_X10.AutoSize = True
        Me.lblTimerDelay_X10.Location = New System.Drawing.Point(27, 175)
        Me.lblTimerDelay_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTimerDelay_X10.Name = "lblTimerDelay_X10"
        Me.lblTimerDelay_X10.Size = New System.Drawing.Size(86, 17)
        Me.lblTimerDelay_X10.TabIndex = 13
        Me.lblTimerDelay_X10.Text = "Timer Delay"
        Me.lblTimerDelay_X10.Visible = False
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(194, 175)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(16, 17)
        Me.Label133.TabIndex = 19
        Me.Label133.Text = "s"
        Me.Label133.Visible = False
        '
        'ctrIp1TimerDelay_X10
        '
        Me.ctrIp1TimerDelay_X10.DecimalPlaces = 2
        Me.ctrIp1TimerDelay_X10.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TimerDelay_X10.Location = New System.Drawing.Point(112, 172)
        Me.ctrIp1TimerDelay_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TimerDelay_X10.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1TimerDelay_X10.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TimerDelay_X10.Name = "ctrIp1TimerDelay_X10"
        Me.ctrIp1TimerDelay_X10.Size = New System.Drawing.Size(80, 25)
        Me.ctrIp1TimerDelay_X10.TabIndex = 6
        Me.ctrIp1TimerDelay_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TimerDelay_X10.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TimerDelay_X10.Visible = False
        '
        'ctrIp1Alarm_X10
        '
        Me.ctrIp1Alarm_X10.AutoSize = True
        Me.ctrIp1Alarm_X10.Checked = True
        Me.ctrIp1Alarm_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1Alarm_X10.Location = New System.Drawing.Point(30, 108)
        Me.ctrIp1Alarm_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Alarm_X10.Name = "ctrIp1Alarm_X10"
        Me.ctrIp1Alarm_X10.Size = New System.Drawing.Size(68, 21)
        Me.ctrIp1Alarm_X10.TabIndex = 4
        Me.ctrIp1Alarm_X10.Text = "Alarm"
        Me.ctrIp1Alarm_X10.UseVisualStyleBackColor = True
        '
        'ctrIp1Trip_X10
        '
        Me.ctrIp1Trip_X10.AutoSize = True
        Me.ctrIp1Trip_X10.Checked = True
        Me.ctrIp1Trip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1Trip_X10.Location = New System.Drawing.Point(30, 127)
        Me.ctrIp1Trip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Trip_X10.Name = "ctrIp1Trip_X10"
        Me.ctrIp1Trip_X10.Size = New System.Drawing.Size(54, 21)
        Me.ctrIp1Trip_X10.TabIndex = 3
        Me.ctrIp1Trip_X10.Text = "Trip"
        Me.ctrIp1Trip_X10.UseVisualStyleBackColor = True
        '
        'ctrIp1Func_X10
        '
        Me.ctrIp1Func_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Func_X10.FormattingEnabled = True
        Me.ctrIp1Func_X10.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp1Func_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Func_X10.Name = "ctrIp1Func_X10"
        Me.ctrIp1Func_X10.Size = New System.Drawing.Size(152, 25)
        Me.ctrIp1Func_X10.TabIndex = 1
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(27, 39)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(39, 17)
        Me.Label136.TabIndex = 23
        Me.Label136.Text = "Type"
        '
        'UiTabPage30
        '
        Me.UiTabPage30.Controls.Add(Me.Panel28)
        Me.UiTabPage30.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage30.Name = "UiTabPage30"
        Me.UiTabPage30.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage30.TabStop = True
        Me.UiTabPage30.Text = "Output"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.GroupBox76)
        Me.Panel28.Controls.Add(Me.btnWriteOutputSet_X10)
        Me.Panel28.Controls.Add(Me.GroupBox94)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(0, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(816, 537)
        Me.Panel28.TabIndex = 0
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.lblCBFDelay_X10)
        Me.GroupBox76.Controls.Add(Me.lblCBFDelaySec)
        Me.GroupBox76.Controls.Add(Me.ctrIp1CBFDelay_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2InputTestTrip_X10)
        Me.GroupBox76.Controls.Add(Me.ctrRly2FuncLogic_X10)
        Me.GroupBox76.Controls.Add(Me.Label69)
        Me.GroupBox76.Controls.Add(Me.ctrRly2Func_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2ConflictAlarm_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2CBFAlarm_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2TCSAlarm_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2LeakageAlarm2_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2LeakageAlarm1_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2AuxTrip_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2RemoteTestTrip_X10)
        Me.GroupBox76.Controls.Add(Me.Label135)
        Me.GroupBox76.Controls.Add(Me.ctrOp2PanelTestTrip_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2Leakage2Trip_X10)
        Me.GroupBox76.Controls.Add(Me.ctrOp2Leakage1Trip_X10)
        Me.GroupBox76.Controls.Add(Me.Label137)
        Me.GroupBox76.Controls.Add(Me.ctrOp2ZCTFault_X10)
        Me.GroupBox76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox76.Location = New System.Drawing.Point(275, 13)
        Me.GroupBox76.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox76.Size = New System.Drawing.Size(234, 441)
        Me.GroupBox76.TabIndex = 44
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "Relay 2"
        '
        'lblCBFDelay_X10
        '
        Me.lblCBFDelay_X10.AutoSize = True
        Me.lblCBFDelay_X10.Location = New System.Drawing.Point(12, 387)
        Me.lblCBFDelay_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCBFDelay_X10.Name = "lblCBFDelay_X10"
        Me.lblCBFDelay_X10.Size = New System.Drawing.Size(79, 17)
        Me.lblCBFDelay_X10.TabIndex = 30
        Me.lblCBFDelay_X10.Text = "CBF Delay"
        Me.lblCBFDelay_X10.Visible = False
        '
        'lblCBFDelaySec
        '
        Me.lblCBFDelaySec.AutoSize = True
        Me.lblCBFDelaySec.Location = New System.Drawing.Point(161, 387)
        Me.lblCBFDelaySec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCBFDelaySec.Name = "lblCBFDelaySec"
        Me.lblCBFDelaySec.Size = New System.Drawing.Size(16, 17)
        Me.lblCBFDelaySec.TabIndex = 31
        Me.lblCBFDelaySec.Text = "s"
        Me.lblCBFDelaySec.Visible = False
        '
        'ctrIp1CBFDelay_X10
        '
        Me.ctrIp1CBFDelay_X10.DecimalPlaces = 2
        Me.ctrIp1CBFDelay_X10.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1CBFDelay_X10.Location = New System.Drawing.Point(79, 384)
        Me.ctrIp1CBFDelay_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1CBFDelay_X10.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrIp1CBFDelay_X10.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrIp1CBFDelay_X10.Name = "ctrIp1CBFDelay_X10"
        Me.ctrIp1CBFDelay_X10.Size = New System.Drawing.Size(80, 25)
        Me.ctrIp1CBFDelay_X10.TabIndex = 29
        Me.ctrIp1CBFDelay_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1CBFDelay_X10.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrIp1CBFDelay_X10.Visible = False
        '
        'ctrOp2InputTestTrip_X10
        '
        Me.ctrOp2InputTestTrip_X10.AutoSize = True
        Me.ctrOp2InputTestTrip_X10.Checked = True
        Me.ctrOp2InputTestTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2InputTestTrip_X10.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp2InputTestTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2InputTestTrip_X10.Name = "ctrOp2InputTestTrip_X10"
        Me.ctrOp2InputTestTrip_X10.Size = New System.Drawing.Size(120, 21)
        Me.ctrOp2InputTestTrip_X10.TabIndex = 22
        Me.ctrOp2InputTestTrip_X10.Text = "Input Test Trip"
        Me.ctrOp2InputTestTrip_X10.UseVisualStyleBackColor = True
        '
        'ctrRly2FuncLogic_X10
        '
        Me.ctrRly2FuncLogic_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly2FuncLogic_X10.FormattingEnabled = True
        Me.ctrRly2FuncLogic_X10.Location = New System.Drawing.Point(94, 63)
        Me.ctrRly2FuncLogic_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly2FuncLogic_X10.Name = "ctrRly2FuncLogic_X10"
        Me.ctrRly2FuncLogic_X10.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly2FuncLogic_X10.TabIndex = 21
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(16, 66)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(59, 17)
        Me.Label69.TabIndex = 20
        Me.Label69.Text = "Failsafe"
        '
        'ctrRly2Func_X10
        '
        Me.ctrRly2Func_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly2Func_X10.FormattingEnabled = True
        Me.ctrRly2Func_X10.Location = New System.Drawing.Point(94, 35)
        Me.ctrRly2Func_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly2Func_X10.Name = "ctrRly2Func_X10"
        Me.ctrRly2Func_X10.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly2Func_X10.TabIndex = 8
        '
        'ctrOp2ConflictAlarm_X10
        '
        Me.ctrOp2ConflictAlarm_X10.AutoSize = True
        Me.ctrOp2ConflictAlarm_X10.Checked = True
        Me.ctrOp2ConflictAlarm_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2ConflictAlarm_X10.Location = New System.Drawing.Point(20, 329)
        Me.ctrOp2ConflictAlarm_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2ConflictAlarm_X10.Name = "ctrOp2ConflictAlarm_X10"
        Me.ctrOp2ConflictAlarm_X10.Size = New System.Drawing.Size(169, 21)
        Me.ctrOp2ConflictAlarm_X10.TabIndex = 19
        Me.ctrOp2ConflictAlarm_X10.Text = "Setting Conflict Alarm"
        Me.ctrOp2ConflictAlarm_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2CBFAlarm_X10
        '
        Me.ctrOp2CBFAlarm_X10.AutoSize = True
        Me.ctrOp2CBFAlarm_X10.Checked = True
        Me.ctrOp2CBFAlarm_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2CBFAlarm_X10.Location = New System.Drawing.Point(15, 413)
        Me.ctrOp2CBFAlarm_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFAlarm_X10.Name = "ctrOp2CBFAlarm_X10"
        Me.ctrOp2CBFAlarm_X10.Size = New System.Drawing.Size(101, 21)
        Me.ctrOp2CBFAlarm_X10.TabIndex = 18
        Me.ctrOp2CBFAlarm_X10.Text = "CBF Alarm"
        Me.ctrOp2CBFAlarm_X10.UseVisualStyleBackColor = True
        Me.ctrOp2CBFAlarm_X10.Visible = False
        '
        'ctrOp2TCSAlarm_X10
        '
        Me.ctrOp2TCSAlarm_X10.AutoSize = True
        Me.ctrOp2TCSAlarm_X10.Checked = True
        Me.ctrOp2TCSAlarm_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2TCSAlarm_X10.Location = New System.Drawing.Point(20, 310)
        Me.ctrOp2TCSAlarm_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2TCSAlarm_X10.Name = "ctrOp2TCSAlarm_X10"
        Me.ctrOp2TCSAlarm_X10.Size = New System.Drawing.Size(126, 21)
        Me.ctrOp2TCSAlarm_X10.TabIndex = 17
        Me.ctrOp2TCSAlarm_X10.Text = "Blocking Alarm"
        Me.ctrOp2TCSAlarm_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2LeakageAlarm2_X10
        '
        Me.ctrOp2LeakageAlarm2_X10.AutoSize = True
        Me.ctrOp2LeakageAlarm2_X10.Checked = True
        Me.ctrOp2LeakageAlarm2_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2LeakageAlarm2_X10.Location = New System.Drawing.Point(20, 291)
        Me.ctrOp2LeakageAlarm2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2LeakageAlarm2_X10.Name = "ctrOp2LeakageAlarm2_X10"
        Me.ctrOp2LeakageAlarm2_X10.Size = New System.Drawing.Size(90, 21)
        Me.ctrOp2LeakageAlarm2_X10.TabIndex = 16
        Me.ctrOp2LeakageAlarm2_X10.Text = "In2 Alarm"
        Me.ctrOp2LeakageAlarm2_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2LeakageAlarm1_X10
        '
        Me.ctrOp2LeakageAlarm1_X10.AutoSize = True
        Me.ctrOp2LeakageAlarm1_X10.Checked = True
        Me.ctrOp2LeakageAlarm1_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2LeakageAlarm1_X10.Location = New System.Drawing.Point(20, 272)
        Me.ctrOp2LeakageAlarm1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2LeakageAlarm1_X10.Name = "ctrOp2LeakageAlarm1_X10"
        Me.ctrOp2LeakageAlarm1_X10.Size = New System.Drawing.Size(90, 21)
        Me.ctrOp2LeakageAlarm1_X10.TabIndex = 15
        Me.ctrOp2LeakageAlarm1_X10.Text = "In1 Alarm"
        Me.ctrOp2LeakageAlarm1_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2AuxTrip_X10
        '
        Me.ctrOp2AuxTrip_X10.AutoSize = True
        Me.ctrOp2AuxTrip_X10.Checked = True
        Me.ctrOp2AuxTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2AuxTrip_X10.Location = New System.Drawing.Point(20, 253)
        Me.ctrOp2AuxTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2AuxTrip_X10.Name = "ctrOp2AuxTrip_X10"
        Me.ctrOp2AuxTrip_X10.Size = New System.Drawing.Size(82, 21)
        Me.ctrOp2AuxTrip_X10.TabIndex = 14
        Me.ctrOp2AuxTrip_X10.Text = "Aux Trip"
        Me.ctrOp2AuxTrip_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2RemoteTestTrip_X10
        '
        Me.ctrOp2RemoteTestTrip_X10.AutoSize = True
        Me.ctrOp2RemoteTestTrip_X10.Checked = True
        Me.ctrOp2RemoteTestTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2RemoteTestTrip_X10.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp2RemoteTestTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2RemoteTestTrip_X10.Name = "ctrOp2RemoteTestTrip_X10"
        Me.ctrOp2RemoteTestTrip_X10.Size = New System.Drawing.Size(183, 21)
        Me.ctrOp2RemoteTestTrip_X10.TabIndex = 13
        Me.ctrOp2RemoteTestTrip_X10.Text = "Remote Command Trip"
        Me.ctrOp2RemoteTestTrip_X10.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(205, 463)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(16, 17)
        Me.Label135.TabIndex = 19
        Me.Label135.Text = "s"
        '
        'ctrOp2PanelTestTrip_X10
        '
        Me.ctrOp2PanelTestTrip_X10.AutoSize = True
        Me.ctrOp2PanelTestTrip_X10.Checked = True
        Me.ctrOp2PanelTestTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2PanelTestTrip_X10.Location = New System.Drawing.Point(20, 196)
        Me.ctrOp2PanelTestTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2PanelTestTrip_X10.Name = "ctrOp2PanelTestTrip_X10"
        Me.ctrOp2PanelTestTrip_X10.Size = New System.Drawing.Size(172, 21)
        Me.ctrOp2PanelTestTrip_X10.TabIndex = 12
        Me.ctrOp2PanelTestTrip_X10.Text = "Panel Button Test Trip"
        Me.ctrOp2PanelTestTrip_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2Leakage2Trip_X10
        '
        Me.ctrOp2Leakage2Trip_X10.AutoSize = True
        Me.ctrOp2Leakage2Trip_X10.Checked = True
        Me.ctrOp2Leakage2Trip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Leakage2Trip_X10.Location = New System.Drawing.Point(20, 177)
        Me.ctrOp2Leakage2Trip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Leakage2Trip_X10.Name = "ctrOp2Leakage2Trip_X10"
        Me.ctrOp2Leakage2Trip_X10.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp2Leakage2Trip_X10.TabIndex = 11
        Me.ctrOp2Leakage2Trip_X10.Text = "In2 Trip"
        Me.ctrOp2Leakage2Trip_X10.UseVisualStyleBackColor = True
        '
        'ctrOp2Leakage1Trip_X10
        '
        Me.ctrOp2Leakage1Trip_X10.AutoSize = True
        Me.ctrOp2Leakage1Trip_X10.Checked = True
        Me.ctrOp2Leakage1Trip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Leakage1Trip_X10.Location = New System.Drawing.Point(20, 158)
        Me.ctrOp2Leakage1Trip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Leakage1Trip_X10.Name = "ctrOp2Leakage1Trip_X10"
        Me.ctrOp2Leakage1Trip_X10.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp2Leakage1Trip_X10.TabIndex = 10
        Me.ctrOp2Leakage1Trip_X10.Text = "In1 Trip"
        Me.ctrOp2Leakage1Trip_X10.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(17, 38)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(47, 17)
        Me.Label137.TabIndex = 0
        Me.Label137.Text = "Reset"
        '
        'ctrOp2ZCTFault_X10
        '
        Me.ctrOp2ZCTFault_X10.AutoSize = True
        Me.ctrOp2ZCTFault_X10.Checked = True
        Me.ctrOp2ZCTFault_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2ZCTFault_X10.Location = New System.Drawing.Point(20, 139)
        Me.ctrOp2ZCTFault_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2ZCTFault_X10.Name = "ctrOp2ZCTFault_X10"
        Me.ctrOp2ZCTFault_X10.Size = New System.Drawing.Size(94, 21)
        Me.ctrOp2ZCTFault_X10.TabIndex = 9
        Me.ctrOp2ZCTFault_X10.Text = "ZCT Fault"
        Me.ctrOp2ZCTFault_X10.UseVisualStyleBackColor = True
        '
        'btnWriteOutputSet_X10
        '
        Me.btnWriteOutputSet_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteOutputSet_X10.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteOutputSet_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteOutputSet_X10.Name = "btnWriteOutputSet_X10"
        Me.btnWriteOutputSet_X10.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteOutputSet_X10.TabIndex = 20
        Me.btnWriteOutputSet_X10.Text = "Write Output Settings"
        Me.btnWriteOutputSet_X10.UseVisualStyleBackColor = True
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.ctrRly1FuncLogic_X10)
        Me.GroupBox94.Controls.Add(Me.Label173)
        Me.GroupBox94.Controls.Add(Me.ctrOp1InputTestTrip_X10)
        Me.GroupBox94.Controls.Add(Me.ctrRly1Func_X10)
        Me.GroupBox94.Controls.Add(Me.ctrOp1AuxTrip_X10)
        Me.GroupBox94.Controls.Add(Me.ctrOp1RemoteTestTrip_X10)
        Me.GroupBox94.Controls.Add(Me.Label144)
        Me.GroupBox94.Controls.Add(Me.ctrOp1PanelTestTrip_X10)
        Me.GroupBox94.Controls.Add(Me.ctrOp1Leakage2Trip_X10)
        Me.GroupBox94.Controls.Add(Me.ctrOp1Leakage1Trip_X10)
        Me.GroupBox94.Controls.Add(Me.Label146)
        Me.GroupBox94.Controls.Add(Me.ctrOp1ZCTFault_X10)
        Me.GroupBox94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox94.Location = New System.Drawing.Point(21, 13)
        Me.GroupBox94.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox94.Size = New System.Drawing.Size(227, 441)
        Me.GroupBox94.TabIndex = 39
        Me.GroupBox94.TabStop = False
        Me.GroupBox94.Text = "Relay 1"
        '
        'ctrRly1FuncLogic_X10
        '
        Me.ctrRly1FuncLogic_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly1FuncLogic_X10.FormattingEnabled = True
        Me.ctrRly1FuncLogic_X10.Location = New System.Drawing.Point(91, 63)
        Me.ctrRly1FuncLogic_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly1FuncLogic_X10.Name = "ctrRly1FuncLogic_X10"
        Me.ctrRly1FuncLogic_X10.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly1FuncLogic_X10.TabIndex = 23
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(15, 66)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(59, 17)
        Me.Label173.TabIndex = 22
        Me.Label173.Text = "Failsafe"
        '
        'ctrOp1InputTestTrip_X10
        '
        Me.ctrOp1InputTestTrip_X10.AutoSize = True
        Me.ctrOp1InputTestTrip_X10.Checked = True
        Me.ctrOp1InputTestTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1InputTestTrip_X10.Enabled = False
        Me.ctrOp1InputTestTrip_X10.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp1InputTestTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1InputTestTrip_X10.Name = "ctrOp1InputTestTrip_X10"
        Me.ctrOp1InputTestTrip_X10.Size = New System.Drawing.Size(120, 21)
        Me.ctrOp1InputTestTrip_X10.TabIndex = 20
        Me.ctrOp1InputTestTrip_X10.Text = "Input Test Trip"
        Me.ctrOp1InputTestTrip_X10.UseVisualStyleBackColor = True
        '
        'ctrRly1Func_X10
        '
        Me.ctrRly1Func_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRly1Func_X10.FormattingEnabled = True
        Me.ctrRly1Func_X10.Location = New System.Drawing.Point(91, 35)
        Me.ctrRly1Func_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRly1Func_X10.Name = "ctrRly1Func_X10"
        Me.ctrRly1Func_X10.Size = New System.Drawing.Size(102, 25)
        Me.ctrRly1Func_X10.TabIndex = 1
        '
        'ctrOp1AuxTrip_X10
        '
        Me.ctrOp1AuxTrip_X10.AutoSize = True
        Me.ctrOp1AuxTrip_X10.Checked = True
        Me.ctrOp1AuxTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1AuxTrip_X10.Enabled = False
        Me.ctrOp1AuxTrip_X10.Location = New System.Drawing.Point(20, 253)
        Me.ctrOp1AuxTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1AuxTrip_X10.Name = "ctrOp1AuxTrip_X10"
        Me.ctrOp1AuxTrip_X10.Size = New System.Drawing.Size(82, 21)
        Me.ctrOp1AuxTrip_X10.TabIndex = 7
        Me.ctrOp1AuxTrip_X10.Text = "Aux Trip"
        Me.ctrOp1AuxTrip_X10.UseVisualStyleBackColor = True
        '
        'ctrOp1RemoteTestTrip_X10
        '
        Me.ctrOp1RemoteTestTrip_X10.AutoSize = True
        Me.ctrOp1RemoteTestTrip_X10.Checked = True
        Me.ctrOp1RemoteTestTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1RemoteTestTrip_X10.Enabled = False
        Me.ctrOp1RemoteTestTrip_X10.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp1RemoteTestTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1RemoteTestTrip_X10.Name = "ctrOp1RemoteTestTrip_X10"
        Me.ctrOp1RemoteTestTrip_X10.Size = New System.Drawing.Size(183, 21)
        Me.ctrOp1RemoteTestTrip_X10.TabIndex = 6
        Me.ctrOp1RemoteTestTrip_X10.Text = "Remote Command Trip"
        Me.ctrOp1RemoteTestTrip_X10.UseVisualStyleBackColor = True
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(205, 463)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(16, 17)
        Me.Label144.TabIndex = 19
        Me.Label144.Text = "s"
        '
        'ctrOp1PanelTestTrip_X10
        '
        Me.ctrOp1PanelTestTrip_X10.AutoSize = True
        Me.ctrOp1PanelTestTrip_X10.Checked = True
        Me.ctrOp1PanelTestTrip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1PanelTestTrip_X10.Enabled = False
        Me.ctrOp1PanelTestTrip_X10.Location = New System.Drawing.Point(20, 196)
        Me.ctrOp1PanelTestTrip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1PanelTestTrip_X10.Name = "ctrOp1PanelTestTrip_X10"
        Me.ctrOp1PanelTestTrip_X10.Size = New System.Drawing.Size(172, 21)
        Me.ctrOp1PanelTestTrip_X10.TabIndex = 5
        Me.ctrOp1PanelTestTrip_X10.Text = "Panel Button Test Trip"
        Me.ctrOp1PanelTestTrip_X10.UseVisualStyleBackColor = True
        '
        'ctrOp1Leakage2Trip_X10
        '
        Me.ctrOp1Leakage2Trip_X10.AutoSize = True
        Me.ctrOp1Leakage2Trip_X10.Checked = True
        Me.ctrOp1Leakage2Trip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Leakage2Trip_X10.Enabled = False
        Me.ctrOp1Leakage2Trip_X10.Location = New System.Drawing.Point(20, 177)
        Me.ctrOp1Leakage2Trip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Leakage2Trip_X10.Name = "ctrOp1Leakage2Trip_X10"
        Me.ctrOp1Leakage2Trip_X10.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp1Leakage2Trip_X10.TabIndex = 4
        Me.ctrOp1Leakage2Trip_X10.Text = "In2 Trip"
        Me.ctrOp1Leakage2Trip_X10.UseVisualStyleBackColor = True
        '
        'ctrOp1Leakage1Trip_X10
        '
        Me.ctrOp1Leakage1Trip_X10.AutoSize = True
        Me.ctrOp1Leakage1Trip_X10.Checked = True
        Me.ctrOp1Leakage1Trip_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Leakage1Trip_X10.Enabled = False
        Me.ctrOp1Leakage1Trip_X10.Location = New System.Drawing.Point(20, 158)
        Me.ctrOp1Leakage1Trip_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Leakage1Trip_X10.Name = "ctrOp1Leakage1Trip_X10"
        Me.ctrOp1Leakage1Trip_X10.Size = New System.Drawing.Size(77, 21)
        Me.ctrOp1Leakage1Trip_X10.TabIndex = 3
        Me.ctrOp1Leakage1Trip_X10.Text = "In1 Trip"
        Me.ctrOp1Leakage1Trip_X10.UseVisualStyleBackColor = True
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(16, 38)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(47, 17)
        Me.Label146.TabIndex = 0
        Me.Label146.Text = "Reset"
        '
        'ctrOp1ZCTFault_X10
        '
        Me.ctrOp1ZCTFault_X10.AutoSize = True
        Me.ctrOp1ZCTFault_X10.Checked = True
        Me.ctrOp1ZCTFault_X10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1ZCTFault_X10.Enabled = False
        Me.ctrOp1ZCTFault_X10.Location = New System.Drawing.Point(20, 139)
        Me.ctrOp1ZCTFault_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1ZCTFault_X10.Name = "ctrOp1ZCTFault_X10"
        Me.ctrOp1ZCTFault_X10.Size = New System.Drawing.Size(94, 21)
        Me.ctrOp1ZCTFault_X10.TabIndex = 2
        Me.ctrOp1ZCTFault_X10.Text = "ZCT Fault"
        Me.ctrOp1ZCTFault_X10.UseVisualStyleBackColor = True
        '
        'UiTabPage7
        '
        Me.UiTabPage7.Controls.Add(Me.Panel13)
        Me.UiTabPage7.Key = "FaultRecords"
        Me.UiTabPage7.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage7.Name = "UiTabPage7"
        Me.UiTabPage7.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage7.TabStop = True
        Me.UiTabPage7.Text = "Fault Records"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.GroupBox90)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(818, 565)
        Me.Panel13.TabIndex = 0
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.txtTotFaultRecords)
        Me.GroupBox90.Controls.Add(Me.GridEX2)
        Me.GroupBox90.Controls.Add(Me.GridEX1)
        Me.GroupBox90.Controls.Add(Me.chbFaultRecords)
        Me.GroupBox90.Controls.Add(Me.Label380)
        Me.GroupBox90.Controls.Add(Me.BtnUpdateRecord_FaultRecords)
        Me.GroupBox90.Controls.Add(Me.btnDeleteSelectedRCRD_FaultRecords)
        Me.GroupBox90.Controls.Add(Me.Label378)
        Me.GroupBox90.Controls.Add(Me.btnDeleteAllRCRD_FaultRecords)
        Me.GroupBox90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox90.Location = New System.Drawing.Point(13, 11)
        Me.GroupBox90.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox90.Size = New System.Drawing.Size(800, 569)
        Me.GroupBox90.TabIndex = 40
        Me.GroupBox90.TabStop = False
        Me.GroupBox90.Text = "Fault Records"
        '
        'txtTotFaultRecords
        '
        Me.txtTotFaultRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtTotFaultRecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotFaultRecords.Location = New System.Drawing.Point(658, 538)
        Me.txtTotFaultRecords.Name = "txtTotFaultRecords"
        Me.txtTotFaultRecords.ReadOnly = True
        Me.txtTotFaultRecords.Size = New System.Drawing.Size(128, 19)
        Me.txtTotFaultRecords.TabIndex = 60
        Me.txtTotFaultRecords.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridEX2
        '
        Me.GridEX2.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX2.AlternatingColors = True
        Me.GridEX2.ColumnAutoResize = True
        Me.GridEX2.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX2_DesignTimeLayout.LayoutString = resources.GetString("GridEX2_DesignTimeLayout.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEX2_DesignTimeLayout
        Me.GridEX2.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.NeverVisible
        Me.GridEX2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.Location = New System.Drawing.Point(402, 44)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.Size = New System.Drawing.Size(384, 435)
        Me.GridEX2.TabIndex = 59
        Me.GridEX2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GridEX1
        '
        Me.GridEX1.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX1.AlternatingColors = True
        Me.GridEX1.ColumnAutoResize = True
        Me.GridEX1.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.NeverVisible
        Me.GridEX1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(7, 44)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.RowFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.GridEX1.Size = New System.Drawing.Size(384, 435)
        Me.GridEX1.TabIndex = 58
        Me.GridEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'chbFaultRecords
        '
        Me.chbFaultRecords.AutoSize = True
        Me.chbFaultRecords.Location = New System.Drawing.Point(275, 508)
        Me.chbFaultRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.chbFaultRecords.Name = "chbFaultRecords"
        Me.chbFaultRecords.Size = New System.Drawing.Size(154, 23)
        Me.chbFaultRecords.TabIndex = 57
        Me.chbFaultRecords.Text = "chbFaultRecords"
        Me.chbFaultRecords.UseVisualStyleBackColor = True
        Me.chbFaultRecords.Visible = False
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label380.Location = New System.Drawing.Point(544, 536)
        Me.Label380.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(107, 19)
        Me.Label380.TabIndex = 55
        Me.Label380.Text = "Total records:"
        '
        'BtnUpdateRecord_FaultRecords
        '
        Me.BtnUpdateRecord_FaultRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateRecord_FaultRecords.Location = New System.Drawing.Point(6, 482)
        Me.BtnUpdateRecord_FaultRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateRecord_FaultRecords.Name = "BtnUpdateRecord_FaultRecords"
        Me.BtnUpdateRecord_FaultRecords.Size = New System.Drawing.Size(139, 44)
        Me.BtnUpdateRecord_FaultRecords.TabIndex = 54
        Me.BtnUpdateRecord_FaultRecords.Text = "Update Now"
        Me.BtnUpdateRecord_FaultRecords.UseVisualStyleBackColor = True
        '
        'btnDeleteSelectedRCRD_FaultRecords
        '
        Me.btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        Me.btnDeleteSelectedRCRD_FaultRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_FaultRecords.Location = New System.Drawing.Point(454, 482)
        Me.btnDeleteSelectedRCRD_FaultRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_FaultRecords.Name = "btnDeleteSelectedRCRD_FaultRecords"
        Me.btnDeleteSelectedRCRD_FaultRecords.Size = New System.Drawing.Size(139, 44)
        Me.btnDeleteSelectedRCRD_FaultRecords.TabIndex = 3
        Me.btnDeleteSelectedRCRD_FaultRecords.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_FaultRecords.UseVisualStyleBackColor = True
        Me.btnDeleteSelectedRCRD_FaultRecords.Visible = False
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label378.Location = New System.Drawing.Point(405, 23)
        Me.Label378.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(58, 19)
        Me.Label378.TabIndex = 45
        Me.Label378.Text = "Details"
        '
        'btnDeleteAllRCRD_FaultRecords
        '
        Me.btnDeleteAllRCRD_FaultRecords.Enabled = False
        Me.btnDeleteAllRCRD_FaultRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_FaultRecords.Location = New System.Drawing.Point(647, 482)
        Me.btnDeleteAllRCRD_FaultRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_FaultRecords.Name = "btnDeleteAllRCRD_FaultRecords"
        Me.btnDeleteAllRCRD_FaultRecords.Size = New System.Drawing.Size(139, 44)
        Me.btnDeleteAllRCRD_FaultRecords.TabIndex = 4
        Me.btnDeleteAllRCRD_FaultRecords.Text = "Clear ALL"
        Me.btnDeleteAllRCRD_FaultRecords.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_FaultRecords.Visible = False
        '
        'UiTabPage8
        '
        Me.UiTabPage8.Controls.Add(Me.Panel14)
        Me.UiTabPage8.Key = "EventRecords"
        Me.UiTabPage8.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage8.Name = "UiTabPage8"
        Me.UiTabPage8.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage8.TabStop = True
        Me.UiTabPage8.Text = "Event Records"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.GroupBox92)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(818, 565)
        Me.Panel14.TabIndex = 0
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.txtTotEventRecords)
        Me.GroupBox92.Controls.Add(Me.Label382)
        Me.GroupBox92.Controls.Add(Me.GridEX3)
        Me.GroupBox92.Controls.Add(Me.btnDeleteSelectedRCRD_EventRecords)
        Me.GroupBox92.Controls.Add(Me.BtnUpdateRecord_EventRecords)
        Me.GroupBox92.Controls.Add(Me.btnDeleteAllRCRD_EventRecords)
        Me.GroupBox92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox92.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox92.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox92.Size = New System.Drawing.Size(785, 568)
        Me.GroupBox92.TabIndex = 54
        Me.GroupBox92.TabStop = False
        Me.GroupBox92.Text = "Event Records"
        '
        'txtTotEventRecords
        '
        Me.txtTotEventRecords.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtTotEventRecords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotEventRecords.Location = New System.Drawing.Point(650, 538)
        Me.txtTotEventRecords.Name = "txtTotEventRecords"
        Me.txtTotEventRecords.ReadOnly = True
        Me.txtTotEventRecords.Size = New System.Drawing.Size(128, 19)
        Me.txtTotEventRecords.TabIndex = 63
        Me.txtTotEventRecords.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label382.Location = New System.Drawing.Point(534, 537)
        Me.Label382.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(107, 19)
        Me.Label382.TabIndex = 61
        Me.Label382.Text = "Total records:"
        '
        'GridEX3
        '
        Me.GridEX3.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX3.AlternatingColors = True
        Me.GridEX3.ColumnAutoResize = True
        Me.GridEX3.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX3_DesignTimeLayout.LayoutString = resources.GetString("GridEX3_DesignTimeLayout.LayoutString")
        Me.GridEX3.DesignTimeLayout = GridEX3_DesignTimeLayout
        Me.GridEX3.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.NeverVisible
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.Location = New System.Drawing.Point(8, 25)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.Size = New System.Drawing.Size(770, 455)
        Me.GridEX3.TabIndex = 60
        Me.GridEX3.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnDeleteSelectedRCRD_EventRecords
        '
        Me.btnDeleteSelectedRCRD_EventRecords.Enabled = False
        Me.btnDeleteSelectedRCRD_EventRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_EventRecords.Location = New System.Drawing.Point(306, 483)
        Me.btnDeleteSelectedRCRD_EventRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_EventRecords.Name = "btnDeleteSelectedRCRD_EventRecords"
        Me.btnDeleteSelectedRCRD_EventRecords.Size = New System.Drawing.Size(139, 44)
        Me.btnDeleteSelectedRCRD_EventRecords.TabIndex = 46
        Me.btnDeleteSelectedRCRD_EventRecords.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_EventRecords.UseVisualStyleBackColor = True
        Me.btnDeleteSelectedRCRD_EventRecords.Visible = False
        '
        'BtnUpdateRecord_EventRecords
        '
        Me.BtnUpdateRecord_EventRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateRecord_EventRecords.Location = New System.Drawing.Point(8, 483)
        Me.BtnUpdateRecord_EventRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateRecord_EventRecords.Name = "BtnUpdateRecord_EventRecords"
        Me.BtnUpdateRecord_EventRecords.Size = New System.Drawing.Size(139, 44)
        Me.BtnUpdateRecord_EventRecords.TabIndex = 60
        Me.BtnUpdateRecord_EventRecords.Text = "Update Now"
        Me.BtnUpdateRecord_EventRecords.UseVisualStyleBackColor = True
        '
        'btnDeleteAllRCRD_EventRecords
        '
        Me.btnDeleteAllRCRD_EventRecords.Enabled = False
        Me.btnDeleteAllRCRD_EventRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_EventRecords.Location = New System.Drawing.Point(639, 483)
        Me.btnDeleteAllRCRD_EventRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_EventRecords.Name = "btnDeleteAllRCRD_EventRecords"
        Me.btnDeleteAllRCRD_EventRecords.Size = New System.Drawing.Size(139, 44)
        Me.btnDeleteAllRCRD_EventRecords.TabIndex = 42
        Me.btnDeleteAllRCRD_EventRecords.Text = "Clear ALL"
        Me.btnDeleteAllRCRD_EventRecords.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_EventRecords.Visible = False
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel1.Location = New System.Drawing.Point(2, 36)
        Me.StatusLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(293, 21)
        Me.StatusLabel1.TabIndex = 70
        Me.StatusLabel1.Text = "Ready"
        Me.StatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLabel3
        '
        Me.StatusLabel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatusLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel3.Location = New System.Drawing.Point(729, 36)
        Me.StatusLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel3.Name = "StatusLabel3"
        Me.StatusLabel3.Size = New System.Drawing.Size(92, 21)
        Me.StatusLabel3.TabIndex = 69
        Me.StatusLabel3.Text = "Port: Close"
        Me.StatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLabel2
        '
        Me.StatusLabel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatusLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StatusLabel2.Location = New System.Drawing.Point(303, 36)
        Me.StatusLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.StatusLabel2.Size = New System.Drawing.Size(420, 21)
        Me.StatusLabel2.TabIndex = 68
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReadFrmRelay
        '
        Me.btnReadFrmRelay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadFrmRelay.Location = New System.Drawing.Point(2, 2)
        Me.btnReadFrmRelay.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReadFrmRelay.Name = "btnReadFrmRelay"
        Me.btnReadFrmRelay.Size = New System.Drawing.Size(199, 33)
        Me.btnReadFrmRelay.TabIndex = 10
        Me.btnReadFrmRelay.Text = "Read Settings From Relay"
        Me.btnReadFrmRelay.UseVisualStyleBackColor = True
        '
        'btnWriteAllSet
        '
        Me.btnWriteAllSet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteAllSet.Location = New System.Drawing.Point(655, 3)
        Me.btnWriteAllSet.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteAllSet.Name = "btnWriteAllSet"
        Me.btnWriteAllSet.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteAllSet.TabIndex = 11
        Me.btnWriteAllSet.Text = "Write All Settings"
        Me.btnWriteAllSet.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'Timer3
        '
        Me.Timer3.Interval = 10000
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 10000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearSelectedToolStripMenuItem, Me.ExportRecordsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(188, 52)
        '
        'ClearSelectedToolStripMenuItem
        '
        Me.ClearSelectedToolStripMenuItem.Name = "ClearSelectedToolStripMenuItem"
        Me.ClearSelectedToolStripMenuItem.Size = New System.Drawing.Size(187, 24)
        Me.ClearSelectedToolStripMenuItem.Text = "Clear Selected"
        Me.ClearSelectedToolStripMenuItem.Visible = False
        '
        'ExportRecordsToolStripMenuItem
        '
        Me.ExportRecordsToolStripMenuItem.Enabled = False
        Me.ExportRecordsToolStripMenuItem.Name = "ExportRecordsToolStripMenuItem"
        Me.ExportRecordsToolStripMenuItem.Size = New System.Drawing.Size(187, 24)
        Me.ExportRecordsToolStripMenuItem.Text = "&Export Records..."
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 10
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 500
        '
        'TimerX10
        '
        Me.TimerX10.Interval = 10000
        '
        'TimerX15
        '
        Me.TimerX15.Interval = 10000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(18.0!, 41.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1008, 714)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(8, 6, 8, 6)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "V2.0"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.explorerBarHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GridEX_AlarmRecMK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ctrAutoUpdateInterval_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UiTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab2.ResumeLayout(False)
        Me.UiTabPage9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        CType(Me.ctrCLPULevel_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrCLPUDelay_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrTimeWindow_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.ctrtIdmdDly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIdmdThreshold_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.ctrLCDOnTime_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
    End Sub

End Class
