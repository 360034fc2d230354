Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        Me.lblRemoteTestTrip.Text = _OFF
        '
        'lblAux1Trip
        '
        Me.lblAux1Trip.AutoSize = True
        Me.lblAux1Trip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAux1Trip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAux1Trip.Location = New System.Drawing.Point(106, 172)
        Me.lblAux1Trip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAux1Trip.Name = "lblAux1Trip"
        Me.lblAux1Trip.Size = New System.Drawing.Size(30, 19)
        Me.lblAux1Trip.TabIndex = 82
        Me.lblAux1Trip.Text = _OFF
        '
        'lbl_ActiveGrp_X10
        '
        Me.lbl_ActiveGrp_X10.AutoSize = True
        Me.lbl_ActiveGrp_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ActiveGrp_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ActiveGrp_X10.Location = New System.Drawing.Point(144, 144)
        Me.lbl_ActiveGrp_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ActiveGrp_X10.Name = "lbl_ActiveGrp_X10"
        Me.lbl_ActiveGrp_X10.Size = New System.Drawing.Size(18, 19)
        Me.lbl_ActiveGrp_X10.TabIndex = 69
        Me.lbl_ActiveGrp_X10.Text = "1"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(13, 144)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(99, 17)
        Me.Label160.TabIndex = 68
        Me.Label160.Text = "Active Group: "
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.BtnUpdateStatus_X10)
        Me.GroupBox100.Controls.Add(Me.ctrAutoUpdate_X10)
        Me.GroupBox100.Controls.Add(Me.ctrAutoUpdateInterval_X10)
        Me.GroupBox100.Controls.Add(Me.Label161)
        Me.GroupBox100.Controls.Add(Me.Label162)
        Me.GroupBox100.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox100.Location = New System.Drawing.Point(15, 260)
        Me.GroupBox100.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox100.Size = New System.Drawing.Size(169, 159)
        Me.GroupBox100.TabIndex = 67
        Me.GroupBox100.TabStop = False
        Me.GroupBox100.Text = "Update From Relay"
        '
        'BtnUpdateStatus_X10
        '
        Me.BtnUpdateStatus_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_X10.Location = New System.Drawing.Point(19, 28)
        Me.BtnUpdateStatus_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_X10.Name = "BtnUpdateStatus_X10"
        Me.BtnUpdateStatus_X10.Size = New System.Drawing.Size(138, 44)
        Me.BtnUpdateStatus_X10.TabIndex = 41
        Me.BtnUpdateStatus_X10.Text = "Update Now"
        Me.BtnUpdateStatus_X10.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_X10
        '
        Me.ctrAutoUpdate_X10.AutoSize = True
        Me.ctrAutoUpdate_X10.Location = New System.Drawing.Point(24, 89)
        Me.ctrAutoUpdate_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_X10.Name = "ctrAutoUpdate_X10"
        Me.ctrAutoUpdate_X10.Size = New System.Drawing.Size(120, 23)
        Me.ctrAutoUpdate_X10.TabIndex = 33
        Me.ctrAutoUpdate_X10.Text = "Auto Update"
        Me.ctrAutoUpdate_X10.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_X10
        '
        Me.ctrAutoUpdateInterval_X10.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X10.Location = New System.Drawing.Point(84, 117)
        Me.ctrAutoUpdateInterval_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_X10.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_X10.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X10.Name = "ctrAutoUpdateInterval_X10"
        Me.ctrAutoUpdateInterval_X10.Size = New System.Drawing.Size(64, 26)
        Me.ctrAutoUpdateInterval_X10.TabIndex = 35
        Me.ctrAutoUpdateInterval_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_X10.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(151, 119)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(17, 19)
        Me.Label161.TabIndex = 34
        Me.Label161.Text = "s"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(20, 119)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(61, 19)
        Me.Label162.TabIndex = 36
        Me.Label162.Text = "Interval"
        '
        'GroupBox101
        '
        Me.GroupBox101.Controls.Add(Me.Label164)
        Me.GroupBox101.Controls.Add(Me.lbl_Input1_X10)
        Me.GroupBox101.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox101.Location = New System.Drawing.Point(361, 163)
        Me.GroupBox101.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox101.Size = New System.Drawing.Size(98, 70)
        Me.GroupBox101.TabIndex = 64
        Me.GroupBox101.TabStop = False
        Me.GroupBox101.Text = "Input"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(5, 30)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(55, 17)
        Me.Label164.TabIndex = 18
        Me.Label164.Text = "Input 1:"
        '
        'lbl_Input1_X10
        '
        Me.lbl_Input1_X10.AutoSize = True
        Me.lbl_Input1_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input1_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input1_X10.Location = New System.Drawing.Point(66, 28)
        Me.lbl_Input1_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input1_X10.Name = "lbl_Input1_X10"
        Me.lbl_Input1_X10.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Input1_X10.TabIndex = 20
        Me.lbl_Input1_X10.Text = _ON
        '
        'GroupBox102
        '
        Me.GroupBox102.Controls.Add(Me.lbl_Rly3_X10)
        Me.GroupBox102.Controls.Add(Me.Label91)
        Me.GroupBox102.Controls.Add(Me.Label167)
        Me.GroupBox102.Controls.Add(Me.lbl_Rly1_X10)
        Me.GroupBox102.Controls.Add(Me.Label169)
        Me.GroupBox102.Controls.Add(Me.lbl_Rly2_X10)
        Me.GroupBox102.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox102.Location = New System.Drawing.Point(361, 22)
        Me.GroupBox102.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox102.Size = New System.Drawing.Size(98, 119)
        Me.GroupBox102.TabIndex = 63
        Me.GroupBox102.TabStop = False
        Me.GroupBox102.Text = "Output"
        '
        'lbl_Rly3_X10
        '
        Me.lbl_Rly3_X10.AutoSize = True
        Me.lbl_Rly3_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly3_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly3_X10.Location = New System.Drawing.Point(68, 88)
        Me.lbl_Rly3_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly3_X10.Name = "lbl_Rly3_X10"
        Me.lbl_Rly3_X10.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly3_X10.TabIndex = 28
        Me.lbl_Rly3_X10.Text = _OFF
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(7, 88)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(61, 17)
        Me.Label91.TabIndex = 27
        Me.Label91.Text = "Relay 3:"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(7, 30)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(61, 17)
        Me.Label167.TabIndex = 18
        Me.Label167.Text = "Relay 1:"
        '
        'lbl_Rly1_X10
        '
        Me.lbl_Rly1_X10.AutoSize = True
        Me.lbl_Rly1_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_X10.Location = New System.Drawing.Point(68, 30)
        Me.lbl_Rly1_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_X10.Name = "lbl_Rly1_X10"
        Me.lbl_Rly1_X10.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly1_X10.TabIndex = 20
        Me.lbl_Rly1_X10.Text = _ON
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(7, 59)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(61, 17)
        Me.Label169.TabIndex = 21
        Me.Label169.Text = "Relay 2:"
        '
        'lbl_Rly2_X10
        '
        Me.lbl_Rly2_X10.AutoSize = True
        Me.lbl_Rly2_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_X10.Location = New System.Drawing.Point(68, 59)
        Me.lbl_Rly2_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_X10.Name = "lbl_Rly2_X10"
        Me.lbl_Rly2_X10.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly2_X10.TabIndex = 23
        Me.lbl_Rly2_X10.Text = _OFF
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.Label172)
        Me.GroupBox103.Controls.Add(Me.lbl_I0_X10)
        Me.GroupBox103.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox103.Location = New System.Drawing.Point(191, 22)
        Me.GroupBox103.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox103.Size = New System.Drawing.Size(162, 91)
        Me.GroupBox103.TabIndex = 62
        Me.GroupBox103.TabStop = False
        Me.GroupBox103.Text = "Leakage Current"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label172.Location = New System.Drawing.Point(92, 41)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(17, 17)
        Me.Label172.TabIndex = 29
        Me.Label172.Text = "A"
        '
        'lbl_I0_X10
        '
        Me.lbl_I0_X10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_X10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_X10.Location = New System.Drawing.Point(40, 36)
        Me.lbl_I0_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_X10.Name = "lbl_I0_X10"
        Me.lbl_I0_X10.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_X10.TabIndex = 28
        Me.lbl_I0_X10.Text = "0.00"
        Me.lbl_I0_X10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UiTabPage25
        '
        Me.UiTabPage25.Controls.Add(Me.UiTab5)
        Me.UiTabPage25.Key = "X10_Config"
        Me.UiTabPage25.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage25.Name = "UiTabPage25"
        Me.UiTabPage25.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage25.TabStop = True
        Me.UiTabPage25.Text = "X10 Configuration"
        '
        'UiTab5
        '
        Me.UiTab5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab5.FirstTabOffset = 3
        Me.UiTab5.Location = New System.Drawing.Point(0, 0)
        Me.UiTab5.Name = "UiTab5"
        Me.UiTab5.Size = New System.Drawing.Size(818, 565)
        Me.UiTab5.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.ImageWithText
        Me.UiTab5.TabIndex = 3
        Me.UiTab5.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage26, Me.UiTabPage27, Me.UiTabPage28, Me.UiTabPage29, Me.UiTabPage30})
        Me.UiTab5.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.WhidbeyApplication
        '
        'UiTabPage26
        '
        Me.UiTabPage26.Controls.Add(Me.Panel1)
        Me.UiTabPage26.Location = New System.Drawing.Point(1, 31)
        Me.UiTabPage26.Name = "UiTabPage26"
        Me.UiTabPage26.Size = New System.Drawing.Size(816, 533)
        Me.UiTabPage26.TabStop = True
        Me.UiTabPage26.Text = "Configuration"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ctrCurr_X10)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.GroupBox41)
        Me.Panel1.Controls.Add(Me.btnWriteConfSet_X10)
        Me.Panel1.Controls.Add(Me.GroupBox43)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.ctrFreq_X10)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.GroupBox44)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 533)
        Me.Panel1.TabIndex = 0
        '
        'ctrCurr_X10
        '
        Me.ctrCurr_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrCurr_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrCurr_X10.FormattingEnabled = True
        Me.ctrCurr_X10.Location = New System.Drawing.Point(429, 25)
        Me.ctrCurr_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCurr_X10.Name = "ctrCurr_X10"
        Me.ctrCurr_X10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrCurr_X10.Size = New System.Drawing.Size(114, 25)
        Me.ctrCurr_X10.TabIndex = 27
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(298, 29)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(123, 17)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "Current Detection"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Label70)
        Me.GroupBox41.Controls.Add(Me.ctrLCDOnTime_X10)
        Me.GroupBox41.Controls.Add(Me.ctrRstScroll_X10)
        Me.GroupBox41.Controls.Add(Me.Label73)
        Me.GroupBox41.Controls.Add(Me.ctrLCDBrightness_X10)
        Me.GroupBox41.Controls.Add(Me.Label77)
        Me.GroupBox41.Controls.Add(Me.Label81)
        Me.GroupBox41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox41.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Size = New System.Drawing.Size(261, 191)
        Me.GroupBox41.TabIndex = 24
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Display"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(205, 34)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(32, 17)
        Me.Label70.TabIndex = 8
        Me.Label70.Text = "min"
        '
        'ctrLCDOnTime_X10
        '
        Me.ctrLCDOnTime_X10.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X10.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_X10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_X10.Name = "ctrLCDOnTime_X10"
        Me.ctrLCDOnTime_X10.Size = New System.Drawing.Size(56, 25)
        Me.ctrLCDOnTime_X10.TabIndex = 8
        Me.ctrLCDOnTime_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_X10
        '
        Me.ctrRstScroll_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X10.FormattingEnabled = True
        Me.ctrRstScroll_X10.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X10.Name = "ctrRstScroll_X10"
        Me.ctrRstScroll_X10.Size = New System.Drawing.Size(88, 25)
        Me.ctrRstScroll_X10.TabIndex = 10
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(21, 97)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(117, 17)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_X10
        '
        Me.ctrLCDBrightness_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X10.FormattingEnabled = True
        Me.ctrLCDBrightness_X10.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X10.Name = "ctrLCDBrightness_X10"
        Me.ctrLCDBrightness_X10.Size = New System.Drawing.Size(88, 25)
        Me.ctrLCDBrightness_X10.TabIndex = 9
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(21, 66)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(112, 17)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = "LCD Brightness"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(21, 34)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(98, 17)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "LCD On Time"
        '
        'btnWriteConfSet_X10
        '
        Me.btnWriteConfSet_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X10.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X10.Name = "btnWriteConfSet_X10"
        Me.btnWriteConfSet_X10.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X10.TabIndex = 12
        Me.btnWriteConfSet_X10.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X10.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.ctrSettingGrp_X10)
        Me.GroupBox43.Controls.Add(Me.ctrChangeGrp_X10)
        Me.GroupBox43.Controls.Add(Me.Label82)
        Me.GroupBox43.Controls.Add(Me.Label85)
        Me.GroupBox43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox43.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox43.TabIndex = 22
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Group Select"
        '
        'ctrSettingGrp_X10
        '
        Me.ctrSettingGrp_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X10.FormattingEnabled = True
        Me.ctrSettingGrp_X10.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X10.Name = "ctrSettingGrp_X10"
        Me.ctrSettingGrp_X10.Size = New System.Drawing.Size(79, 25)
        Me.ctrSettingGrp_X10.TabIndex = 7
        '
        'ctrChangeGrp_X10
        '
        Me.ctrChangeGrp_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X10.FormattingEnabled = True
        Me.ctrChangeGrp_X10.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_X10.Name = "ctrChangeGrp_X10"
        Me.ctrChangeGrp_X10.Size = New System.Drawing.Size(79, 25)
        Me.ctrChangeGrp_X10.TabIndex = 6
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(21, 65)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(97, 17)
        Me.Label82.TabIndex = 1
        Me.Label82.Text = "Setting Group"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(21, 34)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(103, 17)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Change Group"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(228, 29)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(26, 17)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "Hz"
        '
        'ctrFreq_X10
        '
        Me.ctrFreq_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_X10.FormattingEnabled = True
        Me.ctrFreq_X10.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_X10.Name = "ctrFreq_X10"
        Me.ctrFreq_X10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_X10.Size = New System.Drawing.Size(64, 25)
        Me.ctrFreq_X10.TabIndex = 1
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(31, 29)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(108, 17)
        Me.Label90.TabIndex = 23
        Me.Label90.Text = "Line Frequency"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.GroupBox45)
        Me.GroupBox44.Controls.Add(Me.ctrReadTime_X10)
        Me.GroupBox44.Controls.Add(Me.ctrReadDate_X10)
        Me.GroupBox44.Controls.Add(Me.Label97)
        Me.GroupBox44.Controls.Add(Me.Label98)
        Me.GroupBox44.Controls.Add(Me.ctrTimeFormat_X10)
        Me.GroupBox44.Controls.Add(Me.ctrDateFormat_X10)
        Me.GroupBox44.Controls.Add(Me.Label99)
        Me.GroupBox44.Controls.Add(Me.Label100)
        Me.GroupBox44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox44.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox44.TabIndex = 21
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Date && Time"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.lblDateTimeBlink_X10)
        Me.GroupBox45.Controls.Add(Me.btnSynAllRelay_X10)
        Me.GroupBox45.Controls.Add(Me.ctrSynTime_X10)
        Me.GroupBox45.Controls.Add(Me.lblDateTime_X10)
        Me.GroupBox45.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox45.TabIndex = 0
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_X10
        '
        Me.lblDateTimeBlink_X10.AutoSize = True
        Me.lblDateTimeBlink_X10.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_X10.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_X10.Name = "lblDateTimeBlink_X10"
        Me.lblDateTimeBlink_X10.Size = New System.Drawing.Size(14, 20)
        Me.lblDateTimeBlink_X10.TabIndex = 26
        Me.lblDateTimeBlink_X10.Tag = ""
        Me.lblDateTimeBlink_X10.Text = " "
        '
        'btnSynAllRelay_X10
        '
        Me.btnSynAllRelay_X10.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_X10.Name = "btnSynAllRelay_X10"
        Me.btnSynAllRelay_X10.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_X10.TabIndex = 3
        Me.btnSynAllRelay_X10.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_X10.UseVisualStyleBackColor = True
        '
        'ctrSynTime_X10
        '
        Me.ctrSynTime_X10.AutoSize = True
        Me.ctrSynTime_X10.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_X10.Name = "ctrSynTime_X10"
        Me.ctrSynTime_X10.Size = New System.Drawing.Size(168, 21)
        Me.ctrSynTime_X10.TabIndex = 2
        Me.ctrSynTime_X10.Text = "Synchronize to Relay"
        Me.ctrSynTime_X10.UseVisualStyleBackColor = True
        '
        'lblDateTime_X10
        '
        Me.lblDateTime_X10.AutoSize = True
        Me.lblDateTime_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_X10.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_X10.Name = "lblDateTime_X10"
        Me.lblDateTime_X10.Size = New System.Drawing.Size(86, 17)
        Me.lblDateTime_X10.TabIndex = 5
        Me.lblDateTime_X10.Text = "Date && Time"
        '
        'ctrReadTime_X10
        '
        Me.ctrReadTime_X10.AutoSize = True
        Me.ctrReadTime_X10.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_X10.Name = "ctrReadTime_X10"
        Me.ctrReadTime_X10.Size = New System.Drawing.Size(119, 17)
        Me.ctrReadTime_X10.TabIndex = 22
        Me.ctrReadTime_X10.Text = "Last Read Time: "
        '
        'ctrReadDate_X10
        '
        Me.ctrReadDate_X10.AutoSize = True
        Me.ctrReadDate_X10.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_X10.Name = "ctrReadDate_X10"
        Me.ctrReadDate_X10.Size = New System.Drawing.Size(118, 17)
        Me.ctrReadDate_X10.TabIndex = 21
        Me.ctrReadDate_X10.Text = "Last Read Date: "
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(11, 203)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(119, 17)
        Me.Label97.TabIndex = 20
        Me.Label97.Text = "Last Read Time: "
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(11, 183)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(118, 17)
        Me.Label98.TabIndex = 19
        Me.Label98.Text = "Last Read Date: "
        '
        'ctrTimeFormat_X10
        '
        Me.ctrTimeFormat_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_X10.FormattingEnabled = True
        Me.ctrTimeFormat_X10.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_X10.Name = "ctrTimeFormat_X10"
        Me.ctrTimeFormat_X10.Size = New System.Drawing.Size(97, 25)
        Me.ctrTimeFormat_X10.TabIndex = 5
        '
        'ctrDateFormat_X10
        '
        Me.ctrDateFormat_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_X10.FormattingEnabled = True
        Me.ctrDateFormat_X10.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_X10.Name = "ctrDateFormat_X10"
        Me.ctrDateFormat_X10.Size = New System.Drawing.Size(150, 25)
        Me.ctrDateFormat_X10.TabIndex = 4
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(11, 271)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(91, 17)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "Time Format"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(11, 242)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(90, 17)
        Me.Label100.TabIndex = 1
        Me.Label100.Text = "Date Format"
        '
        'UiTabPage27
        '
        Me.UiTabPage27.Controls.Add(Me.Panel25)
        Me.UiTabPage27.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage27.Name = "UiTabPage27"
        Me.UiTabPage27.Size = New System.Drawing.Size(816, 537)
        Me.UiTabPage27.TabStop = True
        Me.UiTabPage27.Text = "Protection Group 1"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.GroupBox40)
        Me.Panel25.Controls.Add(Me.GroupBox63)
        Me.Panel25.Controls.Add(Me.btnWriteProGrp1Set_X10)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(0, 0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(816, 537)
        Me.Panel25.TabIndex = 0
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Panel48)
        Me.GroupBox40.Controls.Add(Me.Label197)
        Me.GroupBox40.Controls.Add(Me.Panel43)
        Me.GroupBox40.Controls.Add(Me.Label175)
        Me.GroupBox40.Controls.Add(Me.Panel39)
        Me.GroupBox40.Controls.Add(Me.Label180)
        Me.GroupBox40.Controls.Add(Me.Panel37)
        Me.GroupBox40.Controls.Add(Me.Label138)
        Me.GroupBox40.Controls.Add(Me.lblTimeDelayG1_P2)
        Me.GroupBox40.Controls.Add(Me.cboSensitivity_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.nudTimeDelay_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.cboThreshold_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.Panel31)
        Me.GroupBox40.Controls.Add(Me.Label9)
        Me.GroupBox40.Controls.Add(Me.ctrAlarmNo_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.ctrAlarmYes_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.Label101)
        Me.GroupBox40.Controls.Add(Me.Label102)
        Me.GroupBox40.Controls.Add(Me.Label103)
        Me.GroupBox40.Controls.Add(Me.Label104)
        Me.GroupBox40.Controls.Add(Me.Label107)
        Me.GroupBox40.Controls.Add(Me.Label111)
        Me.GroupBox40.Controls.Add(Me.Label112)
        Me.GroupBox40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox40.Location = New System.Drawing.Point(425, 15)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox40.TabIndex = 29
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Protection 2"
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.ctrInTripResetManual_G1_P2_X10)
        Me.Panel48.Controls.Add(Me.ctrInTripResetAuto_G1_P2_X10)
        Me.Panel48.Location = New System.Drawing.Point(129, 58)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(177, 30)
        Me.Panel48.TabIndex = 62
        '
        'ctrInTripResetManual_G1_P2_X10
        '
        Me.ctrInTripResetManual_G1_P2_X10.AutoSize = True
        Me.ctrInTripResetManual_G1_P2_X10.Location = New System.Drawing.Point(9, 6)
        Me.ctrInTripResetManual_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G1_P2_X10.Name = "ctrInTripResetManual_G1_P2_X10"
        Me.ctrInTripResetManual_G1_P2_X10.Size = New System.Drawing.Size(75, 21)
        Me.ctrInTripResetManual_G1_P2_X10.TabIndex = 1
        Me.ctrInTripResetManual_G1_P2_X10.TabStop = True
        Me.ctrInTripResetManual_G1_P2_X10.Text = "Manual"
        Me.ctrInTripResetManual_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G1_P2_X10
        '
        Me.ctrInTripResetAuto_G1_P2_X10.AutoSize = True
        Me.ctrInTripResetAuto_G1_P2_X10.Checked = True
        Me.ctrInTripResetAuto_G1_P2_X10.Location = New System.Drawing.Point(82, 6)
        Me.ctrInTripResetAuto_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G1_P2_X10.Name = "ctrInTripResetAuto_G1_P2_X10"
        Me.ctrInTripResetAuto_G1_P2_X10.Size = New System.Drawing.Size(58, 21)
        Me.ctrInTripResetAuto_G1_P2_X10.TabIndex = 2
        Me.ctrInTripResetAuto_G1_P2_X10.TabStop = True
        Me.ctrInTripResetAuto_G1_P2_X10.Text = "Auto"
        Me.ctrInTripResetAuto_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(19, 65)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(75, 17)
        Me.Label197.TabIndex = 61
        Me.Label197.Text = "Trip Reset"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.ctrOFLTimeDelayNo_G1_P2_X10)
        Me.Panel43.Controls.Add(Me.ctrOFLTimeDelayYes_G1_P2_X10)
        Me.Panel43.Location = New System.Drawing.Point(119, 322)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(187, 30)
        Me.Panel43.TabIndex = 60
        Me.Panel43.Visible = False
        '
        'ctrOFLTimeDelayNo_G1_P2_X10
        '
        Me.ctrOFLTimeDelayNo_G1_P2_X10.AutoSize = True
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Name = "ctrOFLTimeDelayNo_G1_P2_X10"
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Size = New System.Drawing.Size(47, 21)
        Me.ctrOFLTimeDelayNo_G1_P2_X10.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G1_P2_X10.TabStop = True
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Text = "No"
        Me.ctrOFLTimeDelayNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G1_P2_X10
        '
        Me.ctrOFLTimeDelayYes_G1_P2_X10.AutoSize = True
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Checked = True
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Location = New System.Drawing.Point(94, 8)
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Name = "ctrOFLTimeDelayYes_G1_P2_X10"
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Size = New System.Drawing.Size(53, 21)
        Me.ctrOFLTimeDelayYes_G1_P2_X10.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G1_P2_X10.TabStop = True
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(24, 331)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(113, 17)
        Me.Label175.TabIndex = 57
        Me.Label175.Text = "OFL Time Delay"
        Me.Label175.Visible = False
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.ctrLeakageOFLNo_G1_P2_X10)
        Me.Panel39.Controls.Add(Me.ctrLeakageOFLYes_G1_P2_X10)
        Me.Panel39.Location = New System.Drawing.Point(112, 295)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(194, 30)
        Me.Panel39.TabIndex = 56
        Me.Panel39.Visible = False
        '
        'ctrLeakageOFLNo_G1_P2_X10
        '
        Me.ctrLeakageOFLNo_G1_P2_X10.AutoSize = True
        Me.ctrLeakageOFLNo_G1_P2_X10.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G1_P2_X10.Name = "ctrLeakageOFLNo_G1_P2_X10"
        Me.ctrLeakageOFLNo_G1_P2_X10.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageOFLNo_G1_P2_X10.TabIndex = 1
        Me.ctrLeakageOFLNo_G1_P2_X10.TabStop = True
        Me.ctrLeakageOFLNo_G1_P2_X10.Text = "No"
        Me.ctrLeakageOFLNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G1_P2_X10
        '
        Me.ctrLeakageOFLYes_G1_P2_X10.AutoSize = True
        Me.ctrLeakageOFLYes_G1_P2_X10.Checked = True
        Me.ctrLeakageOFLYes_G1_P2_X10.Location = New System.Drawing.Point(101, 8)
        Me.ctrLeakageOFLYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G1_P2_X10.Name = "ctrLeakageOFLYes_G1_P2_X10"
        Me.ctrLeakageOFLYes_G1_P2_X10.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageOFLYes_G1_P2_X10.TabIndex = 2
        Me.ctrLeakageOFLYes_G1_P2_X10.TabStop = True
        Me.ctrLeakageOFLYes_G1_P2_X10.Text = "Yes"
        Me.ctrLeakageOFLYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(24, 307)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(104, 17)
        Me.Label180.TabIndex = 55
        Me.Label180.Text = "Leakage OFL?"
        Me.Label180.Visible = False
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.ctrAlarmResetNo_G1_P2_X10)
        Me.Panel37.Controls.Add(Me.ctrAlarmResetYes_G1_P2_X10)
        Me.Panel37.Location = New System.Drawing.Point(133, 197)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(128, 29)
        Me.Panel37.TabIndex = 52
        '
        'ctrAlarmResetNo_G1_P2_X10
        '
        Me.ctrAlarmResetNo_G1_P2_X10.AutoSize = True
        Me.ctrAlarmResetNo_G1_P2_X10.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G1_P2_X10.Name = "ctrAlarmResetNo_G1_P2_X10"
        Me.ctrAlarmResetNo_G1_P2_X10.Size = New System.Drawing.Size(75, 21)
        Me.ctrAlarmResetNo_G1_P2_X10.TabIndex = 49
        Me.ctrAlarmResetNo_G1_P2_X10.TabStop = True
        Me.ctrAlarmResetNo_G1_P2_X10.Text = "Manual"
        Me.ctrAlarmResetNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G1_P2_X10
        '
        Me.ctrAlarmResetYes_G1_P2_X10.AutoSize = True
        Me.ctrAlarmResetYes_G1_P2_X10.Checked = True
        Me.ctrAlarmResetYes_G1_P2_X10.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G1_P2_X10.Name = "ctrAlarmResetYes_G1_P2_X10"
        Me.ctrAlarmResetYes_G1_P2_X10.Size = New System.Drawing.Size(58, 21)
        Me.ctrAlarmResetYes_G1_P2_X10.TabIndex = 50
        Me.ctrAlarmResetYes_G1_P2_X10.TabStop = True
        Me.ctrAlarmResetYes_G1_P2_X10.Text = "Auto"
        Me.ctrAlarmResetYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(20, 203)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(89, 17)
        Me.Label138.TabIndex = 51
        Me.Label138.Text = "Alarm Reset"
        '
        'lblTimeDelayG1_P2
        '
        Me.lblTimeDelayG1_P2.AutoSize = True
        Me.lblTimeDelayG1_P2.Location = New System.Drawing.Point(251, 118)
        Me.lblTimeDelayG1_P2.Name = "lblTimeDelayG1_P2"
        Me.lblTimeDelayG1_P2.Size = New System.Drawing.Size(109, 17)
        Me.lblTimeDelayG1_P2.TabIndex = 46
        Me.lblTimeDelayG1_P2.Text = "(Instantaneous)"
        '
        'cboSensitivity_G1_P2_X10
        '
        Me.cboSensitivity_G1_P2_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G1_P2_X10.FormattingEnabled = True
        Me.cboSensitivity_G1_P2_X10.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G1_P2_X10.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G1_P2_X10.Name = "cboSensitivity_G1_P2_X10"
        Me.cboSensitivity_G1_P2_X10.Size = New System.Drawing.Size(80, 25)
        Me.cboSensitivity_G1_P2_X10.TabIndex = 45
        '
        'nudTimeDelay_G1_P2_X10
        '
        Me.nudTimeDelay_G1_P2_X10.DecimalPlaces = 1
        Me.nudTimeDelay_G1_P2_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G1_P2_X10.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G1_P2_X10.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G1_P2_X10.Name = "nudTimeDelay_G1_P2_X10"
        Me.nudTimeDelay_G1_P2_X10.Size = New System.Drawing.Size(80, 25)
        Me.nudTimeDelay_G1_P2_X10.TabIndex = 44
        Me.nudTimeDelay_G1_P2_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G1_P2_X10
        '
        Me.cboThreshold_G1_P2_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G1_P2_X10.FormattingEnabled = True
        Me.cboThreshold_G1_P2_X10.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G1_P2_X10.Location = New System.Drawing.Point(135, 229)
        Me.cboThreshold_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G1_P2_X10.Name = "cboThreshold_G1_P2_X10"
        Me.cboThreshold_G1_P2_X10.Size = New System.Drawing.Size(79, 25)
        Me.cboThreshold_G1_P2_X10.TabIndex = 14
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.ctrLeakageYes_G1_P2_X10)
        Me.Panel31.Controls.Add(Me.ctrLeakageNo_G1_P2_X10)
        Me.Panel31.Location = New System.Drawing.Point(129, 30)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(177, 27)
        Me.Panel31.TabIndex = 42
        '
        'ctrLeakageYes_G1_P2_X10
        '
        Me.ctrLeakageYes_G1_P2_X10.AutoSize = True
        Me.ctrLeakageYes_G1_P2_X10.Checked = True
        Me.ctrLeakageYes_G1_P2_X10.Location = New System.Drawing.Point(81, 4)
        Me.ctrLeakageYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G1_P2_X10.Name = "ctrLeakageYes_G1_P2_X10"
        Me.ctrLeakageYes_G1_P2_X10.Size = New System.Drawing.Size(53, 21)
        Me.ctrLeakageYes_G1_P2_X10.TabIndex = 9
        Me.ctrLeakageYes_G1_P2_X10.TabStop = True
        Me.ctrLeakageYes_G1_P2_X10.Text = "Yes"
        Me.ctrLeakageYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageNo_G1_P2_X10
        '
        Me.ctrLeakageNo_G1_P2_X10.AutoSize = True
        Me.ctrLeakageNo_G1_P2_X10.Location = New System.Drawing.Point(8, 4)
        Me.ctrLeakageNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G1_P2_X10.Name = "ctrLeakageNo_G1_P2_X10"
        Me.ctrLeakageNo_G1_P2_X10.Size = New System.Drawing.Size(47, 21)
        Me.ctrLeakageNo_G1_P2_X10.TabIndex = 8
        Me.ctrLeakageNo_G1_P2_X10.Text = "No"
        Me.ctrLeakageNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(217, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 17)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "%"
        '
        'ctrAlarmNo_G1_P2_X10
        '
        Me.ctrAlarmNo_G1_P2_X10.AutoSize = True
        Me.ctrAlarmNo_G1_P2_X10.Location = New System.Drawing.Point(137, 176)
        Me.ctrAlarmNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G1_P2_X10.Name = "ctrAlarmNo_G1_P2_X10"
        Me.ctrAlarmNo_G1_P2_X10.Size = New System.Drawing.Size(47, 21)
        Me.ctrAlarmNo_G1_P2_X10.TabIndex = 12
        Me.ctrAlarmNo_G1_P2_X10.Text = "No"
        Me.ctrAlarmNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G1_P2_X10
        '
        Me.ctrAlarmYes_G1_P2_X10.AutoSize = True
        Me.ctrAlarmYes_G1_P2_X10.Checked = True
        Me.ctrAlarmYes_G1_P2_X10.Location = New System.Drawing.Point(210, 176)
        Me.ctrAlarmYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G1_P2_X10.Name = "ctrAlarmYes_G1_P2_X10"
        Me.ctrAlarmYes_G1_P2_X10.Size = New System.Drawing.Size(53, 21)
        Me.ctrAlarmYes_G1_P2_X10.TabIndex = 13
        Me.ctrAlarmYes_G1_P2_X10.TabStop = True
        Me.ctrAlarmYes_G1_P2_X10.Text = "Yes"
        Me.ctrAlarmYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(19, 230)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(73, 17)
        Me.Label101.TabIndex = 38
        Me.Label101.Text = "Threshold"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(20, 178)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(58, 17)
        Me.Label102.TabIndex = 37
        Me.Label102.Text = "Alarm ?"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(218, 117)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(34, 17)
        Me.Label103.TabIndex = 28
        Me.Label103.Text = "Sec"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(218, 94)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(17, 17)
        Me.Label104.TabIndex = 26
        Me.Label104.Text = "A"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(20, 117)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(81, 17)
        Me.Label107.TabIndex = 21
        Me.Label107.Text = "Time Delay"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(20, 93)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(73, 17)
        Me.Label111.TabIndex = 17
        Me.Label111.Text = "Sensitivity"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(20, 37)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(71, 17)
        Me.Label112.TabIndex = 13
        Me.Label112.Text = "Leakage?"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.Panel47)
        Me.GroupBox63.Controls.Add(Me.Label186)
        Me.GroupBox63.Controls.Add(Me.Panel42)
        Me.GroupBox63.Controls.Add(Me.Label170)
        Me.GroupBox63.Controls.Add(Me.Panel38)
        Me.GroupBox63.Controls.Add(Me.Label96)
        Me.GroupBox63.Controls.Add(Me.Panel36)
        Me.GroupBox63.Controls.Add(Me.Label131)
        Me.GroupBox63.Controls.Add(Me.lblTimeDelayG1_P1)
        Me.GroupBox63.Controls.Add(Me.cboSensitivity_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.nudTimeDelay_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.cboThreshold_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.Panel30)
        Me.GroupBox63.Controls.Add(Me.Label8)
        Me.GroupBox63.Controls.Add(Me.ctrAlarmNo_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.ctrAlarmYes_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.Label105)
        Me.GroupBox63.Controls.Add(Me.Label106)
        Me.GroupBox63.Controls.Add(Me.Label6)
        Me.GroupBox63.Controls.Add(Me.Label2)
        Me.GroupBox63.Controls.Add(Me.Label108)
        Me.GroupBox63.Controls.Add(Me.Label109)
        Me.GroupBox63.Controls.Add(Me.Label110)
        Me.GroupBox63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox63.Location = New System.Drawing.Point(29, 15)
        Me.GroupBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox63.TabIndex = 26
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "Protection 1"
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.ctrInTripResetManual_G1_P1_X10)
        Me.Panel47.Controls.Add(Me.ctrInTripResetAuto_G1_P1_X10)
        Me.Panel47.Location = New System.Drawing.Point(108, 55)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(194, 30)
        Me.Panel47.TabIndex = 57
        '
        'ctrInTripResetManual_G1_P1_X10
        '
        Me.ctrInTripResetManual_G1_P1_X10.AutoSize = True
        Me.ctrInTripResetManual_G1_P1_X10.Location = New System.Drawing.Point(28, 6)
        Me.ctrInTripResetManual_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G1_P1_X10.Name = "ctrInTripResetManual_G1_P1_X10"
        Me.ctrInTripResetManual_G1_P1_X10.Size = New System.Drawing.Size(75, 21)
        Me.ctrInTripResetManual_G1_P1_X10.TabIndex = 1
        Me.ctrInTripResetManual_G1_P1_X10.TabStop = True
        Me.ctrInTripResetManual_G1_P1_X10.Text = "Manual"
        Me.ctrInTripResetManual_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G1_P1_X10
        '
        Me.ctrInTripResetAuto_G1_P1_X10.AutoSize = True
        Me.ctrInTripResetAuto_G1_P1_X10.Checked = True
        Me.ctrInTripResetAuto_G1_P1_X10.Location = New System.Drawing.Point(101, 6)
        Me.ctrInTripResetAuto_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)

    End Sub
End Class
