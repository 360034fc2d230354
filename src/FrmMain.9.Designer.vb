Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecX30_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.lbl_IL1_Avg_X30.Text = "0.00"
        Me.lbl_IL1_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(15, 30)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(35, 17)
        Me.Label71.TabIndex = 18
        Me.Label71.Text = "IL1: "
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(22, 118)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(27, 17)
        Me.Label72.TabIndex = 27
        Me.Label72.Text = "Io: "
        Me.lbl_IL3_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_Avg_X30.Location = New System.Drawing.Point(53, 90)
        Me.lbl_IL3_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_Avg_X30.Name = "lbl_IL3_Avg_X30"
        Me.lbl_IL3_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_Avg_X30.TabIndex = 25
        Me.lbl_IL3_Avg_X30.Text = "0.00"
        Me.lbl_IL3_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(15, 59)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(35, 17)
        Me.Label74.TabIndex = 21
        Me.Label74.Text = "IL2: "
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(15, 89)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(35, 17)
        Me.Label75.TabIndex = 24
        Me.Label75.Text = "IL3: "
        Me.GroupBox37.Controls.Add(Me.Label76)
        Me.GroupBox37.Controls.Add(Me.lbl_IL2_X30)
        Me.GroupBox37.Controls.Add(Me.Label78)
        Me.GroupBox37.Controls.Add(Me.Label79)
        Me.GroupBox37.Controls.Add(Me.Label80)
        Me.GroupBox37.Controls.Add(Me.lbl_I0_X30)
        Me.GroupBox37.Controls.Add(Me.lbl_IL1_X30)
        Me.GroupBox37.Controls.Add(Me.Label83)
        Me.GroupBox37.Controls.Add(Me.Label84)
        Me.GroupBox37.Controls.Add(Me.lbl_IL3_X30)
        Me.GroupBox37.Controls.Add(Me.Label86)
        Me.GroupBox37.Controls.Add(Me.Label88)
        Me.GroupBox37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox37.Location = New System.Drawing.Point(198, 22)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Size = New System.Drawing.Size(139, 159)
        Me.GroupBox37.TabIndex = 62
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Real Time"
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(106, 56)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(17, 17)
        Me.Label76.TabIndex = 23
        Me.Label76.Text = "A"
        Me.lbl_IL2_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_X30.Location = New System.Drawing.Point(57, 56)
        Me.lbl_IL2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_X30.Name = "lbl_IL2_X30"
        Me.lbl_IL2_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_X30.TabIndex = 22
        Me.lbl_IL2_X30.Text = "0.00"
        Me.lbl_IL2_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(106, 115)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(17, 17)
        Me.Label78.TabIndex = 29
        Me.Label78.Text = "A"
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(106, 27)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(17, 17)
        Me.Label79.TabIndex = 20
        Me.Label79.Text = "A"
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(106, 86)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 17)
        Me.Label80.TabIndex = 26
        Me.Label80.Text = "A"
        Me.lbl_I0_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_X30.Location = New System.Drawing.Point(57, 115)
        Me.lbl_I0_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_X30.Name = "lbl_I0_X30"
        Me.lbl_I0_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_X30.TabIndex = 28
        Me.lbl_I0_X30.Text = "0.00"
        Me.lbl_I0_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbl_IL1_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_X30.Location = New System.Drawing.Point(57, 27)
        Me.lbl_IL1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_X30.Name = "lbl_IL1_X30"
        Me.lbl_IL1_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_X30.TabIndex = 19
        Me.lbl_IL1_X30.Text = "0.00"
        Me.lbl_IL1_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(15, 30)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(35, 17)
        Me.Label83.TabIndex = 18
        Me.Label83.Text = "IL1: "
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(22, 118)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(27, 17)
        Me.Label84.TabIndex = 27
        Me.Label84.Text = "Io: "
        Me.lbl_IL3_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_X30.Location = New System.Drawing.Point(57, 86)
        Me.lbl_IL3_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_X30.Name = "lbl_IL3_X30"
        Me.lbl_IL3_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_X30.TabIndex = 25
        Me.lbl_IL3_X30.Text = "0.00"
        Me.lbl_IL3_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(15, 59)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(35, 17)
        Me.Label86.TabIndex = 21
        Me.Label86.Text = "IL2: "
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(15, 89)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(35, 17)
        Me.Label88.TabIndex = 24
        Me.Label88.Text = "IL3: "
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(387, 509)
        Me.Label223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(83, 23)
        Me.Label223.TabIndex = 61
        Me.Label223.Text = "Label223"
        Me.Label223.Visible = False
        Me.GroupBox50.Controls.Add(Me.GridEX_AlarmRecX30)
        Me.GroupBox50.Controls.Add(Me.btnDeleteSelectedRCRD_X30)
        Me.GroupBox50.Controls.Add(Me.btnDeleteAllRCRD_X30)
        Me.GroupBox50.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox50.Location = New System.Drawing.Point(465, 22)
        Me.GroupBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Size = New System.Drawing.Size(348, 567)
        Me.GroupBox50.TabIndex = 60
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "Records"
        Me.GridEX_AlarmRecX30.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX_AlarmRecX30.AlternatingColors = True
        Me.GridEX_AlarmRecX30.ColumnAutoResize = True
        Me.GridEX_AlarmRecX30.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX_AlarmRecX30_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecX30_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecX30.DesignTimeLayout = GridEX_AlarmRecX30_DesignTimeLayout
        Me.GridEX_AlarmRecX30.FocusCellDisplayMode = CType(1, Janus.Windows.GridEX.FocusCellDisplayMode)
        Me.GridEX_AlarmRecX30.GroupByBoxVisible = False
        Me.GridEX_AlarmRecX30.Location = New System.Drawing.Point(7, 32)
        Me.GridEX_AlarmRecX30.Name = "GridEX_AlarmRecX30"
        Me.GridEX_AlarmRecX30.Size = New System.Drawing.Size(334, 466)
        Me.GridEX_AlarmRecX30.TabIndex = 62
        Me.GridEX_AlarmRecX30.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        Me.btnDeleteSelectedRCRD_X30.Enabled = False
        Me.btnDeleteSelectedRCRD_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_X30.Location = New System.Drawing.Point(7, 507)
        Me.btnDeleteSelectedRCRD_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_X30.Name = "btnDeleteSelectedRCRD_X30"
        Me.btnDeleteSelectedRCRD_X30.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_X30.TabIndex = 46
        Me.btnDeleteSelectedRCRD_X30.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_X30.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_X30.Enabled = False
        Me.btnDeleteAllRCRD_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_X30.Location = New System.Drawing.Point(208, 507)
        Me.btnDeleteAllRCRD_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_X30.Name = "btnDeleteAllRCRD_X30"
        Me.btnDeleteAllRCRD_X30.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_X30.TabIndex = 42
        Me.btnDeleteAllRCRD_X30.Text = "Clear All"
        Me.btnDeleteAllRCRD_X30.UseVisualStyleBackColor = True
        Me.lbl_Rlystatus_X30.BackColor = System.Drawing.Color.Red
        Me.lbl_Rlystatus_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rlystatus_X30.ForeColor = System.Drawing.Color.White
        Me.lbl_Rlystatus_X30.Location = New System.Drawing.Point(25, 184)
        Me.lbl_Rlystatus_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rlystatus_X30.Name = "lbl_Rlystatus_X30"
        Me.lbl_Rlystatus_X30.Size = New System.Drawing.Size(136, 53)
        Me.lbl_Rlystatus_X30.TabIndex = 59
        Me.lbl_Rlystatus_X30.Text = "Status"
        Me.lbl_Rlystatus_X30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox42.Controls.Add(Me.lbl_TripLED_X30)
        Me.GroupBox42.Controls.Add(Me.lbl_AlrmLED_X30)
        Me.GroupBox42.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox42.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox42.TabIndex = 54
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Relay Status"
        Me.lbl_TripLED_X30.BackColor = System.Drawing.Color.Red
        Me.lbl_TripLED_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_X30.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_X30.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_X30.Name = "lbl_TripLED_X30"
        Me.lbl_TripLED_X30.Size = New System.Drawing.Size(137, 28)
        Me.lbl_TripLED_X30.TabIndex = 31
        Me.lbl_TripLED_X30.Text = "TRIP"
        Me.lbl_TripLED_X30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_AlrmLED_X30.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_X30.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_X30.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_X30.Name = "lbl_AlrmLED_X30"
        Me.lbl_AlrmLED_X30.Size = New System.Drawing.Size(137, 28)
        Me.lbl_AlrmLED_X30.TabIndex = 32
        Me.lbl_AlrmLED_X30.Text = "ALARM/START"
        Me.lbl_AlrmLED_X30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_ActiveGrp_X30.AutoSize = True
        Me.lbl_ActiveGrp_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ActiveGrp_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ActiveGrp_X30.Location = New System.Drawing.Point(144, 144)
        Me.lbl_ActiveGrp_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ActiveGrp_X30.Name = "lbl_ActiveGrp_X30"
        Me.lbl_ActiveGrp_X30.Size = New System.Drawing.Size(18, 19)
        Me.lbl_ActiveGrp_X30.TabIndex = 58
        Me.lbl_ActiveGrp_X30.Text = "1"
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.Location = New System.Drawing.Point(13, 144)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(99, 17)
        Me.Label205.TabIndex = 57
        Me.Label205.Text = "Active Group: "
        Me.GroupBox46.Controls.Add(Me.BtnUpdateStatus_X30)
        Me.GroupBox46.Controls.Add(Me.ctrAutoUpdate_X30)
        Me.GroupBox46.Controls.Add(Me.ctrAutoUpdateInterval_X30)
        Me.GroupBox46.Controls.Add(Me.Label206)
        Me.GroupBox46.Controls.Add(Me.Label207)
        Me.GroupBox46.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox46.Location = New System.Drawing.Point(15, 260)
        Me.GroupBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Size = New System.Drawing.Size(169, 159)
        Me.GroupBox46.TabIndex = 56
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Update From Relay"
        Me.BtnUpdateStatus_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_X30.Location = New System.Drawing.Point(19, 28)
        Me.BtnUpdateStatus_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_X30.Name = "BtnUpdateStatus_X30"
        Me.BtnUpdateStatus_X30.Size = New System.Drawing.Size(138, 44)
        Me.BtnUpdateStatus_X30.TabIndex = 41
        Me.BtnUpdateStatus_X30.Text = "Update Now"
        Me.BtnUpdateStatus_X30.UseVisualStyleBackColor = True
        Me.ctrAutoUpdate_X30.AutoSize = True
        Me.ctrAutoUpdate_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrAutoUpdate_X30.Location = New System.Drawing.Point(24, 89)
        Me.ctrAutoUpdate_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_X30.Name = "ctrAutoUpdate_X30"
        Me.ctrAutoUpdate_X30.Size = New System.Drawing.Size(109, 21)
        Me.ctrAutoUpdate_X30.TabIndex = 33
        Me.ctrAutoUpdate_X30.Text = "Auto Update"
        Me.ctrAutoUpdate_X30.UseVisualStyleBackColor = True
        Me.ctrAutoUpdateInterval_X30.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrAutoUpdateInterval_X30.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X30.Location = New System.Drawing.Point(84, 117)
        Me.ctrAutoUpdateInterval_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_X30.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X30.Name = "ctrAutoUpdateInterval_X30"
        Me.ctrAutoUpdateInterval_X30.Size = New System.Drawing.Size(64, 25)
        Me.ctrAutoUpdateInterval_X30.TabIndex = 35
        Me.ctrAutoUpdateInterval_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(151, 119)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(16, 17)
        Me.Label206.TabIndex = 34
        Me.Label206.Text = "s"
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(20, 119)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(54, 17)
        Me.Label207.TabIndex = 36
        Me.Label207.Text = "Interval"
        Me.GroupBox47.Controls.Add(Me.Label208)
        Me.GroupBox47.Controls.Add(Me.lbl_Input1_X30)
        Me.GroupBox47.Controls.Add(Me.Label210)
        Me.GroupBox47.Controls.Add(Me.lbl_Input2_X30)
        Me.GroupBox47.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox47.Location = New System.Drawing.Point(345, 136)
        Me.GroupBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Size = New System.Drawing.Size(114, 88)
        Me.GroupBox47.TabIndex = 53
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "Input"
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(13, 30)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(55, 17)
        Me.Label208.TabIndex = 18
        Me.Label208.Text = "Input 1:"
        Me.lbl_Input1_X30.AutoSize = True
        Me.lbl_Input1_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input1_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input1_X30.Location = New System.Drawing.Point(74, 30)
        Me.lbl_Input1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input1_X30.Name = "lbl_Input1_X30"
        Me.lbl_Input1_X30.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Input1_X30.TabIndex = 20
        Me.lbl_Input1_X30.Text = _ON
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(13, 59)
        Me.Label210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(55, 17)
        Me.Label210.TabIndex = 21
        Me.Label210.Text = "Input 2:"
        Me.Label210.Visible = False
        Me.lbl_Input2_X30.AutoSize = True
        Me.lbl_Input2_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input2_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input2_X30.Location = New System.Drawing.Point(74, 59)
        Me.lbl_Input2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input2_X30.Name = "lbl_Input2_X30"
        Me.lbl_Input2_X30.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Input2_X30.TabIndex = 23
        Me.lbl_Input2_X30.Text = _OFF
        Me.lbl_Input2_X30.Visible = False
        Me.GroupBox48.Controls.Add(Me.Label212)
        Me.GroupBox48.Controls.Add(Me.lbl_Rly4_X30)
        Me.GroupBox48.Controls.Add(Me.Label214)
        Me.GroupBox48.Controls.Add(Me.lbl_Rly1_X30)
        Me.GroupBox48.Controls.Add(Me.Label216)
        Me.GroupBox48.Controls.Add(Me.lbl_Rly3_X30)
        Me.GroupBox48.Controls.Add(Me.lbl_Rly2_X30)
        Me.GroupBox48.Controls.Add(Me.Label219)
        Me.GroupBox48.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox48.Location = New System.Drawing.Point(345, 22)
        Me.GroupBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Size = New System.Drawing.Size(114, 110)
        Me.GroupBox48.TabIndex = 52
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Output"
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.Location = New System.Drawing.Point(13, 118)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(61, 17)
        Me.Label212.TabIndex = 30
        Me.Label212.Text = "Relay 4:"
        Me.Label212.Visible = False
        Me.lbl_Rly4_X30.AutoSize = True
        Me.lbl_Rly4_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly4_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly4_X30.Location = New System.Drawing.Point(74, 118)
        Me.lbl_Rly4_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly4_X30.Name = "lbl_Rly4_X30"
        Me.lbl_Rly4_X30.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly4_X30.TabIndex = 29
        Me.lbl_Rly4_X30.Text = _OFF
        Me.lbl_Rly4_X30.Visible = False
        Me.Label214.AutoSize = True
        Me.Label214.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.Location = New System.Drawing.Point(13, 30)
        Me.Label214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(61, 17)
        Me.Label214.TabIndex = 18
        Me.Label214.Text = "Relay 1:"
        Me.lbl_Rly1_X30.AutoSize = True
        Me.lbl_Rly1_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_X30.Location = New System.Drawing.Point(74, 30)
        Me.lbl_Rly1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_X30.Name = "lbl_Rly1_X30"
        Me.lbl_Rly1_X30.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly1_X30.TabIndex = 20
        Me.lbl_Rly1_X30.Text = _ON
        Me.Label216.AutoSize = True
        Me.Label216.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.Location = New System.Drawing.Point(13, 59)
        Me.Label216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(61, 17)
        Me.Label216.TabIndex = 21
        Me.Label216.Text = "Relay 2:"
        Me.lbl_Rly3_X30.AutoSize = True
        Me.lbl_Rly3_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly3_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly3_X30.Location = New System.Drawing.Point(74, 89)
        Me.lbl_Rly3_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly3_X30.Name = "lbl_Rly3_X30"
        Me.lbl_Rly3_X30.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly3_X30.TabIndex = 26
        Me.lbl_Rly3_X30.Text = _OFF
        Me.lbl_Rly3_X30.Visible = False
        Me.lbl_Rly2_X30.AutoSize = True
        Me.lbl_Rly2_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_X30.Location = New System.Drawing.Point(74, 59)
        Me.lbl_Rly2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_X30.Name = "lbl_Rly2_X30"
        Me.lbl_Rly2_X30.Size = New System.Drawing.Size(30, 19)
        Me.lbl_Rly2_X30.TabIndex = 23
        Me.lbl_Rly2_X30.Text = _OFF
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.Location = New System.Drawing.Point(13, 89)
        Me.Label219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(61, 17)
        Me.Label219.TabIndex = 24
        Me.Label219.Text = "Relay 3:"
        Me.Label219.Visible = False
        Me.UiTabPage4.Controls.Add(Me.Panel10)
        Me.UiTabPage4.Key = "X30_Config"
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(818, 565)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "X30 Configuration"
        Me.Panel10.Controls.Add(Me.UiTab3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(818, 565)
        Me.Panel10.TabIndex = 0
        Me.UiTab3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab3.FirstTabOffset = 3
        Me.UiTab3.Location = New System.Drawing.Point(0, 0)
        Me.UiTab3.Name = "UiTab3"
        Me.UiTab3.Size = New System.Drawing.Size(818, 565)
        Me.UiTab3.TabDisplay = CType(1, Janus.Windows.UI.Tab.TabDisplay)
        Me.UiTab3.TabIndex = 1
        Me.UiTab3.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage14, Me.UiTabPage15, Me.UiTabPage16, Me.UiTabPage17, Me.UiTabPage18})
        Me.UiTab3.VisualStyle = CType(7, Janus.Windows.UI.Tab.TabVisualStyle)
        Me.UiTabPage14.Controls.Add(Me.Panel15)
        Me.UiTabPage14.Location = New System.Drawing.Point(1, 31)
        Me.UiTabPage14.Name = "UiTabPage14"
        Me.UiTabPage14.Size = New System.Drawing.Size(816, 533)
        Me.UiTabPage14.TabStop = True
        Me.UiTabPage14.Text = "Configuration"
        Me.Panel15.Controls.Add(Me.GroupBox77)
        Me.Panel15.Controls.Add(Me.GroupBox51)
        Me.Panel15.Controls.Add(Me.Label228)
        Me.Panel15.Controls.Add(Me.ctrTimeWindow_X30)
        Me.Panel15.Controls.Add(Me.Label229)
        Me.Panel15.Controls.Add(Me.GroupBox53)
        Me.Panel15.Controls.Add(Me.btnWriteConfSet_X30)
        Me.Panel15.Controls.Add(Me.GroupBox54)
        Me.Panel15.Controls.Add(Me.Label241)
        Me.Panel15.Controls.Add(Me.ctrFreq_X30)
        Me.Panel15.Controls.Add(Me.Label242)
        Me.Panel15.Controls.Add(Me.GroupBox55)
        Me.Panel15.Controls.Add(Me.GroupBox57)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(816, 533)
        Me.Panel15.TabIndex = 0
        Me.GroupBox77.Controls.Add(Me.ctrDmdNo_X30)
        Me.GroupBox77.Controls.Add(Me.lbl_sec_X30)
        Me.GroupBox77.Controls.Add(Me.ctrDmdYes_X30)
        Me.GroupBox77.Controls.Add(Me.lbl_xln_X30)
        Me.GroupBox77.Controls.Add(Me.ctrtIdmdDly_X30)
        Me.GroupBox77.Controls.Add(Me.ctrIdmdThreshold_X30)
        Me.GroupBox77.Controls.Add(Me.lbl_tldemand_X30)
        Me.GroupBox77.Controls.Add(Me.lbl_ldemand_X30)
        Me.GroupBox77.Controls.Add(Me.Label142)
        Me.GroupBox77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox77.Location = New System.Drawing.Point(553, 311)
        Me.GroupBox77.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox77.Size = New System.Drawing.Size(259, 149)
        Me.GroupBox77.TabIndex = 32
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "Demand Alarm"
        Me.ctrDmdNo_X30.AutoSize = True
        Me.ctrDmdNo_X30.Location = New System.Drawing.Point(136, 29)
        Me.ctrDmdNo_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDmdNo_X30.Name = "ctrDmdNo_X30"
        Me.ctrDmdNo_X30.Size = New System.Drawing.Size(47, 21)
        Me.ctrDmdNo_X30.TabIndex = 12
        Me.ctrDmdNo_X30.Text = "No"
        Me.ctrDmdNo_X30.UseVisualStyleBackColor = True
        Me.lbl_sec_X30.AutoSize = True
        Me.lbl_sec_X30.Location = New System.Drawing.Point(218, 91)
        Me.lbl_sec_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec_X30.Name = "lbl_sec_X30"
        Me.lbl_sec_X30.Size = New System.Drawing.Size(16, 17)
        Me.lbl_sec_X30.TabIndex = 8
        Me.lbl_sec_X30.Text = "s"
        Me.ctrDmdYes_X30.AutoSize = True
        Me.ctrDmdYes_X30.Checked = True
        Me.ctrDmdYes_X30.Location = New System.Drawing.Point(198, 29)
        Me.ctrDmdYes_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDmdYes_X30.Name = "ctrDmdYes_X30"
        Me.ctrDmdYes_X30.Size = New System.Drawing.Size(53, 21)
        Me.ctrDmdYes_X30.TabIndex = 13
        Me.ctrDmdYes_X30.TabStop = True
        Me.ctrDmdYes_X30.Text = "Yes"
        Me.ctrDmdYes_X30.UseVisualStyleBackColor = True
        Me.lbl_xln_X30.AutoSize = True
        Me.lbl_xln_X30.Location = New System.Drawing.Point(218, 62)
        Me.lbl_xln_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln_X30.Name = "lbl_xln_X30"
        Me.lbl_xln_X30.Size = New System.Drawing.Size(30, 17)
        Me.lbl_xln_X30.TabIndex = 10
        Me.lbl_xln_X30.Text = "x In"
        Me.ctrtIdmdDly_X30.DecimalPlaces = 2
        Me.ctrtIdmdDly_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrtIdmdDly_X30.Location = New System.Drawing.Point(136, 88)
        Me.ctrtIdmdDly_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrtIdmdDly_X30.Minimum = New Decimal(New Integer() {3, 0, 0, 131072})
        Me.ctrtIdmdDly_X30.Name = "ctrtIdmdDly_X30"
        Me.ctrtIdmdDly_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrtIdmdDly_X30.TabIndex = 15
        Me.ctrtIdmdDly_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrtIdmdDly_X30.Value = New Decimal(New Integer() {3, 0, 0, 131072})
        Me.ctrIdmdThreshold_X30.DecimalPlaces = 2
        Me.ctrIdmdThreshold_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIdmdThreshold_X30.Location = New System.Drawing.Point(136, 59)
        Me.ctrIdmdThreshold_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIdmdThreshold_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIdmdThreshold_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIdmdThreshold_X30.Name = "ctrIdmdThreshold_X30"
        Me.ctrIdmdThreshold_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrIdmdThreshold_X30.TabIndex = 14
        Me.ctrIdmdThreshold_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIdmdThreshold_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.lbl_tldemand_X30.AutoSize = True
        Me.lbl_tldemand_X30.Location = New System.Drawing.Point(17, 94)
        Me.lbl_tldemand_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tldemand_X30.Name = "lbl_tldemand_X30"
        Me.lbl_tldemand_X30.Size = New System.Drawing.Size(77, 17)
        Me.lbl_tldemand_X30.TabIndex = 5
        Me.lbl_tldemand_X30.Text = "tIdemand>"
        Me.lbl_ldemand_X30.AutoSize = True
        Me.lbl_ldemand_X30.Location = New System.Drawing.Point(17, 65)
        Me.lbl_ldemand_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ldemand_X30.Name = "lbl_ldemand_X30"
        Me.lbl_ldemand_X30.Size = New System.Drawing.Size(73, 17)
        Me.lbl_ldemand_X30.TabIndex = 1
        Me.lbl_ldemand_X30.Text = "Idemand>"
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(17, 34)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(113, 17)
        Me.Label142.TabIndex = 0
        Me.Label142.Text = "Demand Alarm?"
        Me.GroupBox51.Controls.Add(Me.ctrCLPU_Thermal_X30)
        Me.GroupBox51.Controls.Add(Me.ctrCLPU_IxHigh_X30)
        Me.GroupBox51.Controls.Add(Me.ctrCLPU_IHigh_X30)
        Me.GroupBox51.Controls.Add(Me.ctrCLPU_ILow_X30)
        Me.GroupBox51.Controls.Add(Me.Label224)
        Me.GroupBox51.Controls.Add(Me.Label225)
        Me.GroupBox51.Controls.Add(Me.ctrCLPULevel_X30)
        Me.GroupBox51.Controls.Add(Me.ctrCLPUDelay_X30)
        Me.GroupBox51.Controls.Add(Me.ctrCLPU_IEFHigh_X30)
        Me.GroupBox51.Controls.Add(Me.ctrCLPU_IEFLow_X30)
        Me.GroupBox51.Controls.Add(Me.Label226)
        Me.GroupBox51.Controls.Add(Me.Label227)
        Me.GroupBox51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox51.Location = New System.Drawing.Point(553, 62)
        Me.GroupBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Size = New System.Drawing.Size(259, 241)
        Me.GroupBox51.TabIndex = 27
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "Cold Load Pick-up"
        Me.ctrCLPU_Thermal_X30.AutoSize = True
        Me.ctrCLPU_Thermal_X30.Checked = True
        Me.ctrCLPU_Thermal_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_Thermal_X30.Location = New System.Drawing.Point(29, 204)
        Me.ctrCLPU_Thermal_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_Thermal_X30.Name = "ctrCLPU_Thermal_X30"
        Me.ctrCLPU_Thermal_X30.Size = New System.Drawing.Size(147, 21)
        Me.ctrCLPU_Thermal_X30.TabIndex = 30
        Me.ctrCLPU_Thermal_X30.Text = "Thermal Overload"
        Me.ctrCLPU_Thermal_X30.UseVisualStyleBackColor = True
        Me.ctrCLPU_IxHigh_X30.AutoSize = True
        Me.ctrCLPU_IxHigh_X30.Checked = True
        Me.ctrCLPU_IxHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IxHigh_X30.Location = New System.Drawing.Point(29, 142)
        Me.ctrCLPU_IxHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IxHigh_X30.Name = "ctrCLPU_IxHigh_X30"
        Me.ctrCLPU_IxHigh_X30.Size = New System.Drawing.Size(60, 21)
        Me.ctrCLPU_IxHigh_X30.TabIndex = 29
        Me.ctrCLPU_IxHigh_X30.Text = "I>>>"
        Me.ctrCLPU_IxHigh_X30.UseVisualStyleBackColor = True
        Me.ctrCLPU_IHigh_X30.AutoSize = True
        Me.ctrCLPU_IHigh_X30.Checked = True
        Me.ctrCLPU_IHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IHigh_X30.Location = New System.Drawing.Point(29, 122)
        Me.ctrCLPU_IHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IHigh_X30.Name = "ctrCLPU_IHigh_X30"
        Me.ctrCLPU_IHigh_X30.Size = New System.Drawing.Size(51, 21)
        Me.ctrCLPU_IHigh_X30.TabIndex = 28
        Me.ctrCLPU_IHigh_X30.Text = "I>>"
        Me.ctrCLPU_IHigh_X30.UseVisualStyleBackColor = True
        Me.ctrCLPU_ILow_X30.AutoSize = True
        Me.ctrCLPU_ILow_X30.Checked = True
        Me.ctrCLPU_ILow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_ILow_X30.Location = New System.Drawing.Point(29, 101)
        Me.ctrCLPU_ILow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_ILow_X30.Name = "ctrCLPU_ILow_X30"
        Me.ctrCLPU_ILow_X30.Size = New System.Drawing.Size(42, 21)
        Me.ctrCLPU_ILow_X30.TabIndex = 27
        Me.ctrCLPU_ILow_X30.Text = "I>"
        Me.ctrCLPU_ILow_X30.UseVisualStyleBackColor = True
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(21, 30)
        Me.Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(85, 17)
        Me.Label224.TabIndex = 22
        Me.Label224.Text = "CLPU Level"
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(218, 59)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(16, 17)
        Me.Label225.TabIndex = 26
        Me.Label225.Text = "s"
        Me.ctrCLPULevel_X30.Location = New System.Drawing.Point(136, 27)
        Me.ctrCLPULevel_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPULevel_X30.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.ctrCLPULevel_X30.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ctrCLPULevel_X30.Name = "ctrCLPULevel_X30"
        Me.ctrCLPULevel_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrCLPULevel_X30.TabIndex = 16
        Me.ctrCLPULevel_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPULevel_X30.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ctrCLPUDelay_X30.DecimalPlaces = 2
        Me.ctrCLPUDelay_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrCLPUDelay_X30.Location = New System.Drawing.Point(136, 56)
        Me.ctrCLPUDelay_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPUDelay_X30.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrCLPUDelay_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrCLPUDelay_X30.Name = "ctrCLPUDelay_X30"
        Me.ctrCLPUDelay_X30.Size = New System.Drawing.Size(80, 25)
        Me.ctrCLPUDelay_X30.TabIndex = 17
        Me.ctrCLPUDelay_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPUDelay_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrCLPU_IEFHigh_X30.AutoSize = True
        Me.ctrCLPU_IEFHigh_X30.Checked = True
        Me.ctrCLPU_IEFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFHigh_X30.Location = New System.Drawing.Point(29, 183)
        Me.ctrCLPU_IEFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFHigh_X30.Name = "ctrCLPU_IEFHigh_X30"
        Me.ctrCLPU_IEFHigh_X30.Size = New System.Drawing.Size(59, 21)
        Me.ctrCLPU_IEFHigh_X30.TabIndex = 19
        Me.ctrCLPU_IEFHigh_X30.Text = "Io>>"
        Me.ctrCLPU_IEFHigh_X30.UseVisualStyleBackColor = True
        Me.ctrCLPU_IEFLow_X30.AutoSize = True
        Me.ctrCLPU_IEFLow_X30.Checked = True
        Me.ctrCLPU_IEFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFLow_X30.Location = New System.Drawing.Point(29, 162)
        Me.ctrCLPU_IEFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFLow_X30.Name = "ctrCLPU_IEFLow_X30"
        Me.ctrCLPU_IEFLow_X30.Size = New System.Drawing.Size(50, 21)
        Me.ctrCLPU_IEFLow_X30.TabIndex = 18
        Me.ctrCLPU_IEFLow_X30.Text = "Io>"
        Me.ctrCLPU_IEFLow_X30.UseVisualStyleBackColor = True
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(218, 30)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(21, 17)
        Me.Label226.TabIndex = 23
        Me.Label226.Text = "%"
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(21, 59)
        Me.Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(106, 17)
        Me.Label227.TabIndex = 25
        Me.Label227.Text = "CLPU Duration"
        Me.Label228.AutoSize = True
        Me.Label228.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.Location = New System.Drawing.Point(507, 390)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(32, 17)
        Me.Label228.TabIndex = 30
        Me.Label228.Text = "min"
        Me.ctrTimeWindow_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrTimeWindow_X30.Location = New System.Drawing.Point(449, 387)
        Me.ctrTimeWindow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeWindow_X30.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrTimeWindow_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrTimeWindow_X30.Name = "ctrTimeWindow_X30"
        Me.ctrTimeWindow_X30.Size = New System.Drawing.Size(56, 25)
        Me.ctrTimeWindow_X30.TabIndex = 25
        Me.ctrTimeWindow_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrTimeWindow_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label229.AutoSize = True
        Me.Label229.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.Location = New System.Drawing.Point(295, 362)
        Me.Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(268, 17)
        Me.Label229.TabIndex = 31
        Me.Label229.Text = "Time Window for Measurements display"
        Me.GroupBox53.Controls.Add(Me.Label235)
        Me.GroupBox53.Controls.Add(Me.ctrLCDOnTime_X30)
        Me.GroupBox53.Controls.Add(Me.ctrRstScroll_X30)
        Me.GroupBox53.Controls.Add(Me.Label236)
        Me.GroupBox53.Controls.Add(Me.ctrLCDBrightness_X30)
        Me.GroupBox53.Controls.Add(Me.Label237)
        Me.GroupBox53.Controls.Add(Me.Label238)
        Me.GroupBox53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox53.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox53.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox53.Size = New System.Drawing.Size(261, 153)
        Me.GroupBox53.TabIndex = 24
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "Display"
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(205, 34)
        Me.Label235.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(32, 17)
        Me.Label235.TabIndex = 8
        Me.Label235.Text = "min"
        Me.ctrLCDOnTime_X30.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X30.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_X30.Name = "ctrLCDOnTime_X30"
        Me.ctrLCDOnTime_X30.Size = New System.Drawing.Size(56, 25)
        Me.ctrLCDOnTime_X30.TabIndex = 9
        Me.ctrLCDOnTime_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrRstScroll_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X30.FormattingEnabled = True
        Me.ctrRstScroll_X30.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X30.Name = "ctrRstScroll_X30"
        Me.ctrRstScroll_X30.Size = New System.Drawing.Size(88, 25)
        Me.ctrRstScroll_X30.TabIndex = 11
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(21, 97)
        Me.Label236.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(117, 17)
        Me.Label236.TabIndex = 5
        Me.Label236.Text = "Reset Key Scroll"
        Me.ctrLCDBrightness_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X30.FormattingEnabled = True
        Me.ctrLCDBrightness_X30.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X30.Name = "ctrLCDBrightness_X30"
        Me.ctrLCDBrightness_X30.Size = New System.Drawing.Size(88, 25)
        Me.ctrLCDBrightness_X30.TabIndex = 10
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(21, 66)
        Me.Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(112, 17)
        Me.Label237.TabIndex = 1
        Me.Label237.Text = "LCD Brightness"
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(21, 34)
        Me.Label238.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(98, 17)
        Me.Label238.TabIndex = 0
        Me.Label238.Text = "LCD On Time"
        Me.btnWriteConfSet_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X30.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X30.Name = "btnWriteConfSet_X30"
        Me.btnWriteConfSet_X30.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X30.TabIndex = 29
        Me.btnWriteConfSet_X30.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X30.UseVisualStyleBackColor = True
        Me.GroupBox54.Controls.Add(Me.ctrSettingGrp_X30)
        Me.GroupBox54.Controls.Add(Me.ctrChangeGrp_X30)
        Me.GroupBox54.Controls.Add(Me.Label239)
        Me.GroupBox54.Controls.Add(Me.Label240)
        Me.GroupBox54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox54.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Padding = New System.Windows.Forms.Padding(4)
    End Sub
End Class
