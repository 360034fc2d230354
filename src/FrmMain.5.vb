' Turns relay status words held in shared form fields into label text and colours for the X15 and
' X20 status pages. It also restores per-page auto-update and clock-sync options from a key under
' the current user's registry hive. The two display routines read the same fields (RlyStatus,
' RlyLEDStatus, InputStatus, OutputStatus, ActiveGroup). They differ in how many relays they show,
' whether alarm and trip labels exist, and which current values they print. The registry readers
' share one key path and the form-wide AutoUpdate and AutoUpdateInterval fields, so whichever
' reader runs last leaves its values there. Each status reader also switches its page's timer on
' or off to match the saved checkbox state.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region " X9 Status "

    ''' <summary>
    ''' Current readings kept in hundredths: Status_to_Display_X20 divides each by 100 before
    ''' formatting, so a stored 1234 is shown as 12.34 through Display_Format.
    ''' </summary>
    Dim I0 As UInt32
    Dim I0_Max As UInt32
    Dim I0_Avg As UInt32

#End Region

    ''' <summary>
    ''' Scratch value shared by all three status readers; it holds whatever the most recently run
    ''' reader loaded, or 0 when that reader found no stored interval.
    ''' </summary>
    Dim AutoUpdateInterval As Single

    ''' <summary>
    ''' Declared WithEvents so a Handles clause can bind its Tick event;
    ''' Read_Window_setting_X10_Status switches it on or off to match the saved AutoUpdate_X10 flag.
    ''' </summary>
    Friend WithEvents TimerX10 As System.Windows.Forms.Timer

#End Region

#Region "X15 Functions "

    ''' <summary>
    ''' Repaints the X15 page from the shared status words; apart from alarm_LED it changes no
    ''' field, only label text, colours and visibility. ActiveGroup is zero-based and shown
    ''' one-based after widening to Long, so 0 displays as "1". LeakageCurr is divided by 1000 and
    ''' shown with three decimals, so 1234 appears as 1.234.
    ''' </summary>
    Private Sub Status_to_Display_X15()

        '==============Display Relay Status===============
        If (RlyStatus And &H1BUI) <> &H0 Then 'Real Trip happens
            ' &H1B masks bits 0, 1, 3 and 4 (1+2+8+16); bit 2, clock loss, is left out so it
            ' cannot force the Error state and is handled in the Else branch instead. While in
            ' this error state the alarm lamp is forced off and the LED bits are not consulted at
            ' all.
            lbl_TripLED_X15.Text = "Error"
            lbl_TripLED_X15.BackColor = Color.Red
            lbl_TripLED_X15.ForeColor = Color.WhiteSmoke
            alarm_LED = 0
            lbl_AlrmLED_X15.Text = "" : lbl_AlrmLED_X15.BackColor = Color.FromArgb(227, 238, 249)

            ' Text is cleared first so the checks below can tell whether a message is the first
            ' one; each later error is appended on a new line with vbCr. Example: RlyStatus = &H0A
            ' shows "Calibration Error" with "Clock Error" on the line below.
            lbl_Rlystatus_X15.BackColor = Color.Red : lbl_Rlystatus_X15.ForeColor = Color.White : lbl_Rlystatus_X15.Text = ""

            ' Memory error is tested first and assigns Text directly, relying on the label having
            ' just been cleared.
            If (RlyStatus And &H1UI) <> &H0 Then lbl_Rlystatus_X15.Visible = True : lbl_Rlystatus_X15.Text = "Memory Error"
            If (RlyStatus And &H2UI) <> &H0 Then lbl_Rlystatus_X15.Visible = True : If lbl_Rlystatus_X15.Text = "" Then lbl_Rlystatus_X15.Text = "Calibration Error" Else lbl_Rlystatus_X15.Text &= vbCr & "Calibration Error"
            If (RlyStatus And &H8UI) <> &H0 Then lbl_Rlystatus_X15.Visible = True : If lbl_Rlystatus_X15.Text = "" Then lbl_Rlystatus_X15.Text = "Clock Error" Else lbl_Rlystatus_X15.Text &= vbCr & "Clock Error"
            If (RlyStatus And &H10UI) <> &H0 Then lbl_Rlystatus_X15.Visible = True : If lbl_Rlystatus_X15.Text = "" Then lbl_Rlystatus_X15.Text = "ADC Error" Else lbl_Rlystatus_X15.Text &= vbCr & "ADC Error"
        Else 'Real Trip Not happens 
            ' Only reached when no error bit is set, so clock loss appears as a yellow warning
            ' rather than red, and the label is hidden when neither case applies.
            If (RlyStatus And &H4UI) <> &H0 Then 'Clockloss
                lbl_Rlystatus_X15.Visible = True : lbl_Rlystatus_X15.ForeColor = Color.Black : lbl_Rlystatus_X15.BackColor = Color.Yellow : lbl_Rlystatus_X15.Text = "Clock Loss"
            Else
                lbl_Rlystatus_X15.Visible = False
            End If

            '==============Display LED Status===============
            If (RlyLEDStatus And &HFFFFUI) = &H0 Then '// No trip
                ' Only the low 16 LED bits count here, so a word such as &H10000 still reads as
                ' NORMAL.
                lbl_TripLED_X15.Text = "NORMAL"
                lbl_TripLED_X15.BackColor = Color.Green
                lbl_TripLED_X15.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_X15.Text = "" : lbl_AlrmLED_X15.BackColor = Color.FromArgb(227, 238, 249)
            Else
                If (RlyLEDStatus And &H1UI) <> &H0 Then     '// TRIP happens
                    lbl_TripLED_X15.Text = "TRIP"
                    lbl_TripLED_X15.BackColor = Color.Red
                    lbl_TripLED_X15.ForeColor = Color.WhiteSmoke
                Else
                    ' Non-zero LED bits without bit 0 blank the trip lamp instead of showing
                    ' NORMAL, so an alarm-only word like &H4 leaves it empty on a WhiteSmoke
                    ' background.
                    lbl_TripLED_X15.Text = ""
                    lbl_TripLED_X15.BackColor = System.Drawing.Color.WhiteSmoke
                    lbl_TripLED_X15.ForeColor = Color.Black
                End If

                ' Bits 2 and 3 choose the alarm lamp state: &H4 alone gives 1 and &H8 gives 2.
                If (RlyLEDStatus And &HCUI) = &H0 Then
                    alarm_LED = 0
                    lbl_AlrmLED_X15.Text = "" : lbl_AlrmLED_X15.BackColor = Color.FromArgb(227, 238, 249)
                ElseIf (RlyLEDStatus And &HCUI) = &H4UI Then
                    alarm_LED = 1
                Else
                    ' Both bits set (&HC) also land here and give 2. For states 1 and 2 this
                    ' routine does not touch the alarm label; only alarm_LED changes.
                    alarm_LED = 2
                End If
            End If
        End If


        '=================Display Hardware I/O==========

        If (InputStatus And &H1UI) <> &H0 Then in_out_disp(lbl_Input1_X15, True) Else in_out_disp(lbl_Input1_X15, False)

        ' Relays 1 to 3 map to OutputStatus bits 0 to 2, and in_out_disp receives each bit's state
        ' for its label.
        If (OutputStatus And &H1UI) <> &H0 Then in_out_disp(lbl_Rly1_X15, True) Else in_out_disp(lbl_Rly1_X15, False)
        If (OutputStatus And &H2UI) <> &H0 Then in_out_disp(lbl_Rly2_X15, True) Else in_out_disp(lbl_Rly2_X15, False)
        If (OutputStatus And &H4UI) <> &H0 Then in_out_disp(lbl_Rly3_X15, True) Else in_out_disp(lbl_Rly3_X15, False)

        '=================Display Active Settings Group==========
        lbl_ActiveGrp_X15.Text = CStr(CLng(ActiveGroup) + 1)


        '===========================================
        lbl_I0_X15.Text = (LeakageCurr / 1000).ToString("0.000")

        '========================================
        lblLeakage1Alarm_X15.Text = _OFF : lblLeakage1Alarm_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblLeakage2Alarm_X15.Text = _OFF : lblLeakage2Alarm_X15.BackColor = Color.FromArgb(227, 238, 249)
        BlockAlarm_X15.Text = _OFF : BlockAlarm_X15.BackColor = Color.FromArgb(227, 238, 249)
        SettingConflict_X15.Text = _OFF : SettingConflict_X15.BackColor = Color.FromArgb(227, 238, 249)
        ECM_Alarm_X15.Text = _OFF : ECM_Alarm_X15.BackColor = Color.FromArgb(227, 238, 249)

        lblZCT_Fault_X15.Text = _OFF : lblZCT_Fault_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblLeakage1Trip_X15.Text = _OFF : lblLeakage1Trip_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblLeakage2Trip_X15.Text = _OFF : lblLeakage2Trip_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblPanelTestTrip_X15.Text = _OFF : lblPanelTestTrip_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblInputTestTrip_X15.Text = _OFF : lblInputTestTrip_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblRemoteTestTrip_X15.Text = _OFF : lblRemoteTestTrip_X15.BackColor = Color.FromArgb(227, 238, 249)
        lblAux1Trip_X15.Text = _OFF : lblAux1Trip_X15.BackColor = Color.FromArgb(227, 238, 249)

        ' Every alarm and trip label was reset to _OFF with the neutral background just above
        ' before in_out_disp gets its bit, so each refresh starts from the cleared look.
        ' AlarmStatus uses bits 0 to 4 and TripStatus bits 0 to 6; any higher bits are not shown.
        If (AlarmStatus And &H1UI) <> &H0 Then in_out_disp(lblLeakage1Alarm_X15, True) Else in_out_disp(lblLeakage1Alarm_X15, False)
        If (AlarmStatus And &H2UI) <> &H0 Then in_out_disp(lblLeakage2Alarm_X15, True) Else in_out_disp(lblLeakage2Alarm_X15, False)
        If (AlarmStatus And &H4UI) <> &H0 Then in_out_disp(BlockAlarm_X15, True) Else in_out_disp(BlockAlarm_X15, False)
        If (AlarmStatus And &H8UI) <> &H0 Then in_out_disp(SettingConflict_X15, True) Else in_out_disp(SettingConflict_X15, False)
        If (AlarmStatus And &H10UI) <> &H0 Then in_out_disp(ECM_Alarm_X15, True) Else in_out_disp(ECM_Alarm_X15, False)

        If (TripStatus And &H1UI) <> &H0 Then in_out_disp(lblZCT_Fault_X15, True) Else in_out_disp(lblZCT_Fault_X15, False)
        If (TripStatus And &H2UI) <> &H0 Then in_out_disp(lblLeakage1Trip_X15, True) Else in_out_disp(lblLeakage1Trip_X15, False)
        If (TripStatus And &H4UI) <> &H0 Then in_out_disp(lblLeakage2Trip_X15, True) Else in_out_disp(lblLeakage2Trip_X15, False)
        If (TripStatus And &H8UI) <> &H0 Then in_out_disp(lblPanelTestTrip_X15, True) Else in_out_disp(lblPanelTestTrip_X15, False)
        If (TripStatus And &H10UI) <> &H0 Then in_out_disp(lblInputTestTrip_X15, True) Else in_out_disp(lblInputTestTrip_X15, False)
        If (TripStatus And &H20UI) <> &H0 Then in_out_disp(lblRemoteTestTrip_X15, True) Else in_out_disp(lblRemoteTestTrip_X15, False)
        If (TripStatus And &H40UI) <> &H0 Then in_out_disp(lblAux1Trip_X15, True) Else in_out_disp(lblAux1Trip_X15, False)

    End Sub

#End Region

#Region "X20 Functions "

    ''' <summary>
    ''' Same relay, LED and alarm-lamp decoding as Status_to_Display_X15, but with one input, two
    ''' relays (OutputStatus bits 0 and 1) and no alarm or trip labels. It prints the I0, I0_Max and
    ''' I0_Avg fields in place of LeakageCurr.
    ''' </summary>
    Private Sub Status_to_Display_X20()
        '==============Display Relay Status===============
        If (RlyStatus And &H1BUI) <> &H0 Then 'Real Trip happens
            ' The error mask &H1B and the separate clock-loss branch match the X15 routine bit for
            ' bit.
            lbl_TripLED_X20.Text = "Error"
            lbl_TripLED_X20.BackColor = Color.Red
            lbl_TripLED_X20.ForeColor = Color.WhiteSmoke
            alarm_LED = 0
            lbl_AlrmLED_X20.Text = "" : lbl_AlrmLED_X20.BackColor = Color.FromArgb(227, 238, 249)

            lbl_Rlystatus_X20.BackColor = Color.Red : lbl_Rlystatus_X20.ForeColor = Color.White : lbl_Rlystatus_X20.Text = ""

            If (RlyStatus And &H1UI) <> &H0 Then lbl_Rlystatus_X20.Visible = True : lbl_Rlystatus_X20.Text = "Memory Error"
            If (RlyStatus And &H2UI) <> &H0 Then lbl_Rlystatus_X20.Visible = True : If lbl_Rlystatus_X20.Text = "" Then lbl_Rlystatus_X20.Text = "Calibration Error" Else lbl_Rlystatus_X20.Text &= vbCr & "Calibration Error"
            If (RlyStatus And &H8UI) <> &H0 Then lbl_Rlystatus_X20.Visible = True : If lbl_Rlystatus_X20.Text = "" Then lbl_Rlystatus_X20.Text = "Clock Error" Else lbl_Rlystatus_X20.Text &= vbCr & "Clock Error"
            If (RlyStatus And &H10UI) <> &H0 Then lbl_Rlystatus_X20.Visible = True : If lbl_Rlystatus_X20.Text = "" Then lbl_Rlystatus_X20.Text = "ADC Error" Else lbl_Rlystatus_X20.Text &= vbCr & "ADC Error"
        Else 'Real Trip Not happens 
            If (RlyStatus And &H4UI) <> &H0 Then 'Clockloss
                lbl_Rlystatus_X20.Visible = True : lbl_Rlystatus_X20.ForeColor = Color.Black : lbl_Rlystatus_X20.BackColor = Color.Yellow : lbl_Rlystatus_X20.Text = "Clock Loss"
            Else
                lbl_Rlystatus_X20.Visible = False
            End If

            '==============Display LED Status===============
            If (RlyLEDStatus And &HFFFFUI) = &H0 Then '// No trip
                lbl_TripLED_X20.Text = "NORMAL"
                lbl_TripLED_X20.BackColor = Color.Green
                lbl_TripLED_X20.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_X20.Text = "" : lbl_AlrmLED_X20.BackColor = Color.FromArgb(227, 238, 249)
            Else
                If (RlyLEDStatus And &H1UI) <> &H0 Then     '// TRIP happens
                    lbl_TripLED_X20.Text = "TRIP"
                    lbl_TripLED_X20.BackColor = Color.Red
                    lbl_TripLED_X20.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_X20.Text = ""
                    lbl_TripLED_X20.BackColor = System.Drawing.Color.WhiteSmoke
                    lbl_TripLED_X20.ForeColor = Color.Black
                End If

                ' &H4 alone gives 1; &H8 or &HC gives 2, and only state 0 clears the alarm label
                ' here.
                If (RlyLEDStatus And &HCUI) = &H0 Then
                    alarm_LED = 0
                    lbl_AlrmLED_X20.Text = "" : lbl_AlrmLED_X20.BackColor = Color.FromArgb(227, 238, 249)
                ElseIf (RlyLEDStatus And &HCUI) = &H4UI Then
                    alarm_LED = 1
                Else
                    alarm_LED = 2
                End If
            End If
        End If

        '=================Display Hardware I/O==========
        '---------------Input-----------------
        If (InputStatus And &H1UI) <> &H0 Then in_out_disp(lbl_Input1_X20, True) Else in_out_disp(lbl_Input1_X20, False)
        '---------------Output-----------------
        If (OutputStatus And &H1UI) <> &H0 Then in_out_disp(lbl_Rly1_X20, True) Else in_out_disp(lbl_Rly1_X20, False)
        If (OutputStatus And &H2UI) <> &H0 Then in_out_disp(lbl_Rly2_X20, True) Else in_out_disp(lbl_Rly2_X20, False)

        '=================Display Active Settings Group==========
        lbl_ActiveGrp_X20.Text = CStr(CLng(ActiveGroup) + 1)


        '===========================================
        lbl_I0_X20.Text = Display_Format(I0 / 100)
        ' Dividing a UInt32 with / yields a Double, so the hundredths survive until Display_Format
        ' shapes the text.
        lbl_I0_Max_X20.Text = Display_Format(I0_Max / 100)
        lbl_I0_Avg_X20.Text = Display_Format(I0_Avg / 100)

    End Sub

#End Region

#Region "X Series Functions "

    ''' <summary>
    ''' Restores the X10 page's auto-update checkbox, timer state and interval from the current
    ''' user's registry key, opened read-only. If opening throws, a warning is shown and ObjRegKey
    ''' stays Nothing, so the method returns and the controls keep their existing values. The same
    ''' happens when the key does not exist.
    ''' </summary>
    Private Sub Read_Window_setting_X10_Status()
        Dim ObjRegKey As Microsoft.Win32.RegistryKey
        Dim m_Keys As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ObjRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(m_Keys, False)
        Catch ex As Exception
            MsgBox("Cannot read from registry!" & vbCr & ex.Message & vbCr & "Using default settings.", MsgBoxStyle.Exclamation)
        End Try
        If ObjRegKey Is Nothing Then Exit Sub

        If ObjRegKey IsNot Nothing Then 'Value exists
            ' A missing value reads as 0, so auto-update stays off; any non-zero stored number is
            ' normalised to 1 in AutoUpdate and enables TimerX10.
            AutoUpdate = CInt(ObjRegKey.GetValue("AutoUpdate_X10", 0))
            If AutoUpdate <> 0 Then
                ctrAutoUpdate_X10.Checked = True
                TimerX10.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X10.Checked = False
                TimerX10.Enabled = False
                AutoUpdate = 0
            End If
        End If
        ' A missing interval reads as 0. The range test keeps the control's current value whenever
        ' the stored number lies outside its Minimum..Maximum, so a 0 is ignored if the minimum is
        ' above 0. Only an in-range value is written, converted to Decimal.
        AutoUpdateInterval = CSng(ObjRegKey.GetValue("AutoUpdateInterval_X10", 0))
        If AutoUpdateInterval < CSng(ctrAutoUpdateInterval_X10.Minimum) Or AutoUpdateInterval > CSng(ctrAutoUpdateInterval_X10.Maximum) Then
            'don’t do anything just use default settings
        Else
            ctrAutoUpdateInterval_X10.Value = CDec(AutoUpdateInterval)
        End If

        ' The key is closed on every path that opened it, since the early exit above is taken only
        ' when it is Nothing.
        ObjRegKey.Close()
    End Sub

    ''' <summary>
    ''' Same sequence as the X10 reader, using the _X15 value names, ctrAutoUpdate_X15,
    ''' ctrAutoUpdateInterval_X15 and TimerX15.
    ''' </summary>
    Private Sub Read_Window_setting_X15_Status()
        Dim ObjRegKey As Microsoft.Win32.RegistryKey
        Dim m_Keys As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ObjRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(m_Keys, False)
        Catch ex As Exception
            MsgBox("Cannot read from registry!" & vbCr & ex.Message & vbCr & "Using default settings.", MsgBoxStyle.Exclamation)
        End Try
        If ObjRegKey Is Nothing Then Exit Sub

        If ObjRegKey IsNot Nothing Then 'Value exists
            AutoUpdate = CInt(ObjRegKey.GetValue("AutoUpdate_X15", 0))
            If AutoUpdate <> 0 Then
                ctrAutoUpdate_X15.Checked = True
                TimerX15.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X15.Checked = False
                TimerX15.Enabled = False
                AutoUpdate = 0
            End If
        End If
        AutoUpdateInterval = CSng(ObjRegKey.GetValue("AutoUpdateInterval_X15", 0))
        If AutoUpdateInterval < CSng(ctrAutoUpdateInterval_X15.Minimum) Or AutoUpdateInterval > CSng(ctrAutoUpdateInterval_X15.Maximum) Then
            'don’t do anything just use default settings
        Else
            ctrAutoUpdateInterval_X15.Value = CDec(AutoUpdateInterval)
        End If

        ObjRegKey.Close()
    End Sub

    ''' <summary>
    ''' Same sequence again for X20, except that the timer switched on or off is Timer3.
    ''' </summary>
    Private Sub Read_Window_setting_X20_Status()
        Dim ObjRegKey As Microsoft.Win32.RegistryKey
        Dim m_Keys As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ObjRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(m_Keys, False)
        Catch ex As Exception
            MsgBox("Cannot read from registry!" & vbCr & ex.Message & vbCr & "Using default settings.", MsgBoxStyle.Exclamation)
        End Try
        If ObjRegKey Is Nothing Then Exit Sub

        If ObjRegKey IsNot Nothing Then 'Value exists
            AutoUpdate = CInt(ObjRegKey.GetValue("AutoUpdate_X20", 0))
            If AutoUpdate <> 0 Then
                ctrAutoUpdate_X20.Checked = True
                Timer3.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X20.Checked = False
                Timer3.Enabled = False
                AutoUpdate = 0
            End If
        End If
        AutoUpdateInterval = CSng(ObjRegKey.GetValue("AutoUpdateInterval_X20", 0))
        If AutoUpdateInterval < CSng(ctrAutoUpdateInterval_X20.Minimum) Or AutoUpdateInterval > CSng(ctrAutoUpdateInterval_X20.Maximum) Then
            'don’t do anything just use default settings
        Else
            ctrAutoUpdateInterval_X20.Value = CDec(AutoUpdateInterval)
        End If

        ObjRegKey.Close()
    End Sub

    ''' <summary>
    ''' Loads the X30 clock-sync flag into SynTime and sets its checkbox. Unlike the status readers
    ''' it shows no message: an exception while opening leaves the key Nothing, and SynTime and the
    ''' checkbox keep their values. A missing value reads as 0, which unchecks ctrSynTime_X30.
    ''' </summary>
    Private Sub Read_Window_setting_X30_Config()
        Dim ObjRegKey As Microsoft.Win32.RegistryKey
        Dim m_Keys As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ObjRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(m_Keys, False)
        Catch ex As Exception
        End Try

        If ObjRegKey IsNot Nothing Then 'Value exists
            SynTime = CUInt(ObjRegKey.GetValue("SynTime_X30", 0))
            If SynTime <> 0 Then ctrSynTime_X30.Checked = True Else ctrSynTime_X30.Checked = False
        End If


        ' Closed only when it was opened, so the Nothing case falls through without a call on a
        ' null reference.
        If ObjRegKey IsNot Nothing Then ObjRegKey.Close()
    End Sub

    ''' <summary>
    ''' Restores the saved X10 clock-sync option into SynTime, which Set_to_Configuration_X10 shows.
    ''' A missing value keeps the default that setDefaultValue_X10 set.
    ''' </summary>
    Private Sub Read_Window_setting_X10_Config()
        Dim ObjRegKey As Microsoft.Win32.RegistryKey
        Dim m_Keys As String = "SOFTWARE\Dorlaria\X-Series\"

        Try
            ObjRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(m_Keys, False)
        Catch ex As Exception
        End Try

        If ObjRegKey IsNot Nothing Then 'Value exists
            ' Unlike the X30 reader no checkbox is touched here; the stored value is converted
            ' with CUInt. The key is closed inside the branch because outside it the key is
            ' Nothing.
            SynTime = CUInt(ObjRegKey.GetValue("SynTime_X10", SynTime))
            ObjRegKey.Close()
        End If
    End Sub

#End Region

End Class
