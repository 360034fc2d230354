' Code-behind for the main window of a relay configuration tool. It turns navigation-bar clicks
' into which tab page and toolbar buttons are shown, resets the record pages, restores one saved
' option from the registry and paints the X10 status page. The Private UInteger status words are
' bit fields. The display method reads them as they stand when it is called, and nothing shown
' here fills them. Each navigation click first hides every page and button and stops Timer1-3 and
' TimerX10. Only then does it run the per-page setup, so the order of these calls matters when
' adding a page.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Password As String
    Private Password_user As String
    Private objMutex As System.Threading.Mutex
    ''' <summary>
    ''' Relay self-check bits: &amp;H1 memory, &amp;H2 calibration, &amp;H8 clock and &amp;H10 ADC
    ''' errors, plus &amp;H4 clock loss, which is shown only when none of the error bits is set.
    ''' </summary>
    Private RlyStatus As UInteger
    ''' <summary>
    ''' LED bits, of which only the low 16 are looked at: bit 0 drives the trip LED label and bits 2
    ''' and 3 drive alarm_LED.
    ''' </summary>
    Private RlyLEDStatus As UInteger
    Private InputStatus As UInteger
    Private OutputStatus As UInteger
    ''' <summary>
    ''' Zero-based group number; the status page shows it plus one, so 0 is displayed as "1".
    ''' </summary>
    Private ActiveGroup As UInteger
    ''' <summary>
    ''' Stored as an integer count of thousandths and shown divided by 1000 with three decimals.
    ''' </summary>
    Private LeakageCurr As UInteger
    ''' <summary>
    ''' Bits 0 to 3 map to the leakage 1, leakage 2, TCS and CBS alarm labels in that order.
    ''' </summary>
    Private AlarmStatus As UInteger
    ''' <summary>
    ''' Bits 0 to 6 map to ZCT fault, leakage 1, leakage 2, panel test, input test, remote test and
    ''' aux 1 trip labels in that order.
    ''' </summary>
    Private TripStatus As UInteger
    ''' <summary>
    ''' Set by the X10 display to 0 (no alarm bit), 1 (only bit 2) or 2 (bit 3 set).
    ''' </summary>
    Private alarm_LED As Integer
    ''' <summary>
    ''' Cleared to 0 on every navigation click together with the timers.
    ''' </summary>
    Private AutoUpdate As Integer
    ''' <summary>
    ''' Reset text written to every X10 alarm and trip label before its bit is applied.
    ''' </summary>
    Private Const _OFF As String = "Off"
    Private Const _ON As String = "On"

    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents SplitContainer4 As SplitContainer
    Friend WithEvents ToolStrip1 As ToolStrip
    Private WithEvents tsbHelp As ToolStripSplitButton
    Friend WithEvents tsbCommSetting As ToolStripButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Timer3 As Timer
    Friend WithEvents tsbRemoteTrip As ToolStripButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents StatusLabel1 As Label
    Friend WithEvents StatusLabel3 As Label
    Friend WithEvents StatusLabel2 As Label
    Friend WithEvents btnReadFrmRelay As Button
    Friend WithEvents btnWriteAllSet As Button
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents Panel2 As Panel

#Region "------------X50 Util-----------"

    ''' <summary>
    ''' Every click starts from the same blank state. All tab pages and toolbar items are hidden,
    ''' auto update is cleared and Timer1-3 and TimerX10 are stopped. Only then is the page for the
    ''' clicked key shown, so nothing from the previous page stays visible or running.
    ''' </summary>
    Private Sub explorerBarHome_ItemClick(ByVal sender As System.Object, ByVal e As Janus.Windows.ExplorerBar.ItemEventArgs) Handles explorerBarHome.ItemClick
        SplitContainer4.Panel1.Enabled = True
        SplitContainer3.Panel2.Enabled = True
        ToolTip1.SetToolTip(StatusLabel2, "Double click to change Communication Settings")
        ' Read_Comm_setting runs before Show_Comm_setting; InitEventRecord and InitFaultRecord
        ' call the same pair again.
        Read_Comm_setting()
        Show_Comm_setting()
        ' Hides every page. Only the branch matching the key turns one back on, so a key with no
        ' branch, such as "Password", leaves no tab visible.
        For Each uiPage As Janus.Windows.UI.Tab.UITabPage In UiTab1.TabPages
            uiPage.TabVisible = False
        Next
        UiTab1.Enabled = True
        ' Every toolbar item is hidden and disabled. Help and communication settings are restored
        ' just below, and export is restored only by the record branches, so each page adds back
        ' only its own buttons.
        For Each appItem As ToolStripItem In Me.ToolStrip1.Items
            appItem.Visible = False
            appItem.Enabled = False
        Next
        tsbHelp.Visible = True
        tsbHelp.Enabled = True
        Show_Status1("Ready", 0)
        StatusLabel1.Visible = True
        StatusLabel2.Visible = True
        StatusLabel3.Visible = True
        tsbCommSetting.Visible = True
        tsbCommSetting.Enabled = True
        btnReadFrmRelay.Visible = False
        btnReadFrmRelay.Enabled = False
        btnWriteAllSet.Visible = False
        btnWriteAllSet.Visible = False
        AutoUpdate = 0
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        TimerX10.Enabled = False
        ' Keys are compared with String.Equals, which is case-sensitive, so a key must match
        ' exactly or no page is shown.
        If e.Item.Key.Equals("MK2200L_Status") Then
            UiTab1.TabPages("MK2200L_Status").TabVisible = True
            UiTab1.TabPages("MK2200L_Status").Enabled = True
            UiTab1.TabPages("MK2200L_Status").Selected = True
            ' For each status page the order is: enable the status controls, load saved window
            ' options, then paint from the current status fields.
            enabledStatusSetting()
            Read_Window_setting_MK2200L_Status()
            Status_to_Display_MK2200L()
        ElseIf e.Item.Key.Equals("MK2200L_Config") Then
            UiTab1.TabPages("MK2200L_Config").TabVisible = True
            UiTab1.TabPages("MK2200L_Config").Enabled = True
            UiTab1.TabPages("MK2200L_Config").Selected = True
            ' Config pages swap the status setup for enabledConfigSetting and load their
            ' parameters instead of painting status.
            enabledConfigSetting()
            loadParameters_MK2200L()
        ElseIf e.Item.Key.Equals("X30_Status") Then
            UiTab1.TabPages("X30_Status").TabVisible = True
            UiTab1.TabPages("X30_Status").Enabled = True
            UiTab1.TabPages("X30_Status").Selected = True
            enabledStatusSetting()
            Read_Window_setting_X30_Status()
            Status_to_Display_X30()
        ElseIf e.Item.Key.Equals("X30_Config") Then
            UiTab1.TabPages("X30_Config").TabVisible = True
            UiTab1.TabPages("X30_Config").Enabled = True
            UiTab1.TabPages("X30_Config").Selected = True
            enabledConfigSetting()
            loadParameters_X30()
        ElseIf e.Item.Key.Equals("X20_Status") Then
            UiTab1.TabPages("X20_Status").TabVisible = True
            UiTab1.TabPages("X20_Status").Enabled = True
            UiTab1.TabPages("X20_Status").Selected = True
            enabledStatusSetting()
            Read_Window_setting_X20_Status()
            Status_to_Display_X20()
        ElseIf e.Item.Key.Equals("X20_Config") Then
            UiTab1.TabPages("X20_Config").TabVisible = True
            UiTab1.TabPages("X20_Config").Enabled = True
            UiTab1.TabPages("X20_Config").Selected = True
            enabledConfigSetting()
            loadParameters_X20()
        ElseIf e.Item.Key.Equals("X15_Status") Then
            UiTab1.TabPages("X15_Status").TabVisible = True
            UiTab1.TabPages("X15_Status").Enabled = True
            UiTab1.TabPages("X15_Status").Selected = True
            enabledStatusSetting()
            Read_Window_setting_X15_Status()
            Status_to_Display_X15()
        ElseIf e.Item.Key.Equals("X15_Config") Then
            UiTab1.TabPages("X15_Config").TabVisible = True
            UiTab1.TabPages("X15_Config").Enabled = True
            UiTab1.TabPages("X15_Config").Selected = True
            enabledConfigSetting()
            loadParameters_X15()
        ElseIf e.Item.Key.Equals("X10_Status") Then
            UiTab1.TabPages("X10_Status").TabVisible = True
            UiTab1.TabPages("X10_Status").Enabled = True
            UiTab1.TabPages("X10_Status").Selected = True
            enabledStatusSetting()
            Read_Window_setting_X10_Status()
            Status_to_Display_X10()
        ElseIf e.Item.Key.Equals("X10_Config") Then
            UiTab1.TabPages("X10_Config").TabVisible = True
            UiTab1.TabPages("X10_Config").Enabled = True
            UiTab1.TabPages("X10_Config").Selected = True
            enabledConfigSetting()
            loadParameters_X10()
        ElseIf e.Item.Key.Equals("MerCs_ELR_Status") Then
            UiTab1.TabPages("MerCs_ELR_Status").TabVisible = True
            UiTab1.TabPages("MerCs_ELR_Status").Enabled = True
            UiTab1.TabPages("MerCs_ELR_Status").Selected = True
            enabledStatusSetting()
            ' Runs after enabledStatusSetting, so whatever that call does to the remote trip
            ' button, it ends hidden and disabled here.
            tsbRemoteTrip.Visible = False
            tsbRemoteTrip.Enabled = False
        ElseIf e.Item.Key.Equals("MK2200L_FaultRecords") Or e.Item.Key.Equals("X30_FaultRecords") _
            Or e.Item.Key.Equals("X20_FaultRecords") Or e.Item.Key.Equals("X15_FaultRecords") Or e.Item.Key.Equals("X10_FaultRecords") Then
            Me.tsbExportToExcel.Visible = True
            Me.tsbExportToExcel.Enabled = True
            UiTab1.TabPages("FaultRecords").TabVisible = True
            UiTab1.TabPages("FaultRecords").Enabled = True
            UiTab1.TabPages("FaultRecords").Selected = True
            If e.Item.Key.Equals("MK2200L_FaultRecords") Then
                UiTab1.TabPages("FaultRecords").Text = "X60 Fault Record"
            ElseIf e.Item.Key.Equals("X30_FaultRecords") Then
                UiTab1.TabPages("FaultRecords").Text = "X30 Fault Record"
            ElseIf e.Item.Key.Equals("X20_FaultRecords") Then
                UiTab1.TabPages("FaultRecords").Text = "X20 Fault Record"
            ElseIf e.Item.Key.Equals("X15_FaultRecords") Then
                UiTab1.TabPages("FaultRecords").Text = "X15 Fault Record"
            ElseIf e.Item.Key.Equals("X10_FaultRecords") Then
                UiTab1.TabPages("FaultRecords").Text = "X10 Fault Record"
            End If
            ' Resets the shown total to "0" for whichever model was picked.
            InitFaultRecord()
        ElseIf e.Item.Key.Equals("MK2200L_EventRecords") Or e.Item.Key.Equals("X30_EventRecords") _
            Or e.Item.Key.Equals("X20_EventRecords") Or e.Item.Key.Equals("X15_EventRecords") Or e.Item.Key.Equals("X10_EventRecords") Then
            Me.tsbExportToExcel.Visible = True
            Me.tsbExportToExcel.Enabled = True
            UiTab1.TabPages("EventRecords").TabVisible = True
            UiTab1.TabPages("EventRecords").Enabled = True
            UiTab1.TabPages("EventRecords").Selected = True
            If e.Item.Key.Equals("MK2200L_EventRecords") Then
                UiTab1.TabPages("EventRecords").Text = "X60 Event Record"
            ElseIf e.Item.Key.Equals("X30_EventRecords") Then
                UiTab1.TabPages("EventRecords").Text = "X30 Event Record"
            ElseIf e.Item.Key.Equals("X20_EventRecords") Then
                UiTab1.TabPages("EventRecords").Text = "X20 Event Record"
            ElseIf e.Item.Key.Equals("X15_EventRecords") Then
                UiTab1.TabPages("EventRecords").Text = "X15 Event Record"
            ElseIf e.Item.Key.Equals("X10_EventRecords") Then
                UiTab1.TabPages("EventRecords").Text = "X10 Event Record"
            End If
            InitEventRecord()
        ElseIf e.Item.Key.Equals("Password") Then
            ' The password item shows no tab; it only hides the communication settings button and
            ' opens the PswdOption dialog.
            tsbCommSetting.Visible = False
            tsbCommSetting.Enabled = False
            PswdOption.Dispose()
            PswdOption.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Prepares the shared event-record page. It sets the total to "0" and reloads the
    ''' communication settings display. When LanreBex_ELR_Model is set, it hides the total and its
    ''' label, and this method never shows them again.
    ''' </summary>
    Private Sub InitEventRecord()
        ToolTip1.SetToolTip(StatusLabel2, "Double click to change Communication Settings")
        txtTotEventRecords.Text = "0"
        Read_Comm_setting()
        Show_Comm_setting()
        If LanreBex_ELR_Model Then
            Label382.Visible = False
            txtTotEventRecords.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fault-record counterpart of InitEventRecord with the same steps, working on
    ''' txtTotFaultRecords and Label380.
    ''' </summary>
    Private Sub InitFaultRecord()
        ToolTip1.SetToolTip(StatusLabel2, "Double click to change Communication Settings")
        txtTotFaultRecords.Text = "0"
        Read_Comm_setting()
        Show_Comm_setting()
        If LanreBex_ELR_Model Then
            Label380.Visible = False
            txtTotFaultRecords.Visible = False
        End If
    End Sub

#Region "------------X20 Util-----------"

    ''' <summary>
    ''' Restores the X20 time-sync checkbox from a read-only key under HKEY_CURRENT_USER.
    ''' </summary>
    Private Sub Read_Window_setting_X20_Config()
        Dim RegKey2 As Microsoft.Win32.RegistryKey
        Dim RegLocation2 = "SOFTWARE\Dorlaria\X-Series\"

        ' Any exception from opening the key is swallowed. A missing or unopenable key gives
        ' Nothing, so the checkbox keeps its current state.
        Try
            RegKey2 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegLocation2, False)
        Catch ex As Exception

        End Try
        If Not RegKey2 Is Nothing Then
            ' A missing value reads as the default 0 and leaves the box unchecked; any non-zero
            ' stored value checks it.
            SynTime = RegKey2.GetValue("SynTime_X20", 0)
            If SynTime <> 0 Then
                ctrSynTime_X20.Checked = True
            Else
                ctrSynTime_X20.Checked = False
            End If
            ' The key is closed only on the path where it was opened.
            RegKey2.Close()
        End If
    End Sub

    ''' <summary>
    ''' Repaints the X10 status page from RlyStatus, RlyLEDStatus, InputStatus, OutputStatus,
    ''' ActiveGroup, LeakageCurr, AlarmStatus and TripStatus. It reads no device itself, so the
    ''' caller must have updated those fields first.
    ''' </summary>
    Private Sub Status_to_Display_X10()

        ' &H1B is &H1 + &H2 + &H8 + &H10, the four error bits; &H4 (clock loss) is left out and
        ' handled in the Else branch.
        If (RlyStatus And &H1BUI) <> 0 Then
            lbl_TripLED_X10.Text = "Error"
            lbl_TripLED_X10.BackColor = Color.Red
            lbl_TripLED_X10.ForeColor = Color.WhiteSmoke
            alarm_LED = 0
            lbl_AlrmLED_X10.Text = ""
            lbl_AlrmLED_X10.BackColor = Color.FromArgb(227, 238, 249)
            lbl_Rlystatus_X10.BackColor = Color.Red
            lbl_Rlystatus_X10.ForeColor = Color.White
            ' Starts empty so the first error found sets the text and each later one is appended
            ' after vbCr. For example, RlyStatus = &H3 gives "Memory Error", a line break, then
            ' "Calibration Error".
            lbl_Rlystatus_X10.Text = ""
            If (RlyStatus And &H1UI) <> 0 Then
                lbl_Rlystatus_X10.Visible = True
                lbl_Rlystatus_X10.Text = "Memory Error"
            End If
            If (RlyStatus And &H2UI) <> 0 Then
                lbl_Rlystatus_X10.Visible = True
                If lbl_Rlystatus_X10.Text = "" Then
                    lbl_Rlystatus_X10.Text = "Calibration Error"
                Else
                    lbl_Rlystatus_X10.Text = lbl_Rlystatus_X10.Text & vbCr & "Calibration Error"
                End If
            End If
            If (RlyStatus And &H8UI) <> 0 Then
                lbl_Rlystatus_X10.Visible = True
                If lbl_Rlystatus_X10.Text = "" Then
                    lbl_Rlystatus_X10.Text = "Clock Error"
                Else
                    lbl_Rlystatus_X10.Text = lbl_Rlystatus_X10.Text & vbCr & "Clock Error"
                End If
            End If
            If (RlyStatus And &H10UI) <> 0 Then
                lbl_Rlystatus_X10.Visible = True
                If lbl_Rlystatus_X10.Text = "" Then
                    lbl_Rlystatus_X10.Text = "ADC Error"
                Else
                    lbl_Rlystatus_X10.Text = lbl_Rlystatus_X10.Text & vbCr & "ADC Error"
                End If
            End If
        Else
            ' Reached only with no error bit set, so a clock loss is hidden whenever a real error
            ' is being shown.
            If (RlyStatus And &H4UI) <> 0 Then
                lbl_Rlystatus_X10.Visible = True
                lbl_Rlystatus_X10.ForeColor = Color.Black
                lbl_Rlystatus_X10.BackColor = Color.Yellow
                lbl_Rlystatus_X10.Text = "Clock Loss"
            Else
                lbl_Rlystatus_X10.Visible = False
            End If
            ' Only the low 16 bits count: a value of &H10000 still reads as NORMAL and clears the
            ' alarm label.
            If (RlyLEDStatus And &HFFFFUI) = 0 Then
                lbl_TripLED_X10.Text = "NORMAL"
                lbl_TripLED_X10.BackColor = Color.Green
                lbl_TripLED_X10.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_X10.Text = ""
                lbl_AlrmLED_X10.BackColor = Color.FromArgb(227, 238, 249)
            Else
                ' Bit 0 alone decides the trip LED. Without it the label is blanked in neutral
                ' colours even though another LED bit is set.
                If (RlyLEDStatus And &H1UI) <> 0 Then
                    lbl_TripLED_X10.Text = "TRIP"
                    lbl_TripLED_X10.BackColor = Color.Red
                    lbl_TripLED_X10.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_X10.Text = ""
                    lbl_TripLED_X10.BackColor = Color.WhiteSmoke
                    lbl_TripLED_X10.ForeColor = Color.Black
                End If
                ' &HC covers bits 2 and 3. alarm_LED becomes 1 when only bit 2 is set and 2 when
                ' bit 3 is set. When both are clear, it is 0 and the alarm label is blanked.
                If (RlyLEDStatus And &HCUI) = 0 Then
                    alarm_LED = 0
                    lbl_AlrmLED_X10.Text = ""
                    lbl_AlrmLED_X10.BackColor = Color.FromArgb(227, 238, 249)
                ElseIf (RlyLEDStatus And &HCUI) = &H4UI Then
                    alarm_LED = 1
                Else
                    alarm_LED = 2
                End If
            End If
        End If
        ' Only input bit 0 and output bits 0 to 2 have labels; in_out_disp receives True or False
        ' per bit.
        If (InputStatus And &H1UI) <> 0 Then
            in_out_disp(lbl_Input1_X10, True)
        Else
            in_out_disp(lbl_Input1_X10, False)
        End If
        If (OutputStatus And &H1UI) <> 0 Then
            in_out_disp(lbl_Rly1_X10, True)
        Else
            in_out_disp(lbl_Rly1_X10, False)
        End If
        If (OutputStatus And &H2UI) <> 0 Then
            in_out_disp(lbl_Rly2_X10, True)
        Else
            in_out_disp(lbl_Rly2_X10, False)
        End If
        If (OutputStatus And &H4UI) <> 0 Then
            in_out_disp(lbl_Rly3_X10, True)
        Else
            in_out_disp(lbl_Rly3_X10, False)
        End If
        ' The UInteger plus the Integer 1 is widened before being turned into the label text, so 0
        ' shows as "1".
        lbl_ActiveGrp_X10.Text = ActiveGroup + 1

        ' Divides as a Double and formats to exactly three decimals. For example, 1234 shows
        ' "1.234" and 5 shows "0.005".
        lbl_I0_X10.Text = (LeakageCurr / 1000).ToString("0.000")
        ' Every alarm and trip label is first reset to _OFF with the pale background; in_out_disp
        ' then applies each label's bit below.
        lblLeakage1Alarm.Text = _OFF
        lblLeakage1Alarm.BackColor = Color.FromArgb(227, 238, 249)
        lblLeakage2Alarm.Text = _OFF
        lblLeakage2Alarm.BackColor = Color.FromArgb(227, 238, 249)
        lblTCSAlarm.Text = _OFF
        lblTCSAlarm.BackColor = Color.FromArgb(227, 238, 249)
        lblCBSAlarm.Text = _OFF
        lblCBSAlarm.BackColor = Color.FromArgb(227, 238, 249)
        ' lblSettingConflictAlarm gets only this reset, because none of the AlarmStatus bits below
        ' is mapped to it.
        lblSettingConflictAlarm.Text = _OFF
        lblSettingConflictAlarm.BackColor = Color.FromArgb(227, 238, 249)

        lblZCT_Fault.Text = _OFF
        lblZCT_Fault.BackColor = Color.FromArgb(227, 238, 249)
        lblLeakage1Trip.Text = _OFF
        lblLeakage1Trip.BackColor = Color.FromArgb(227, 238, 249)
        lblLeakage2Trip.Text = _OFF
        lblLeakage2Trip.BackColor = Color.FromArgb(227, 238, 249)
        lblPanelTestTrip.Text = _OFF
        lblPanelTestTrip.BackColor = Color.FromArgb(227, 238, 249)
        lblInputTestTrip.Text = _OFF
        lblInputTestTrip.BackColor = Color.FromArgb(227, 238, 249)
        lblRemoteTestTrip.Text = _OFF
        lblRemoteTestTrip.BackColor = Color.FromArgb(227, 238, 249)
        lblAux1Trip.Text = _OFF
        lblAux1Trip.BackColor = Color.FromArgb(227, 238, 249)

        ' Alarm bits are tested one by one and independently, so several alarms can show at once;
        ' for example, AlarmStatus = &H5 marks leakage 1 and TCS.
        If (AlarmStatus And &H1UI) <> 0 Then
            in_out_disp(lblLeakage1Alarm, True)
        Else
            in_out_disp(lblLeakage1Alarm, False)
        End If
        If (AlarmStatus And &H2UI) <> 0 Then
            in_out_disp(lblLeakage2Alarm, True)
        Else
            in_out_disp(lblLeakage2Alarm, False)
        End If
        If (AlarmStatus And &H4UI) <> 0 Then
            in_out_disp(lblTCSAlarm, True)
        Else
            in_out_disp(lblTCSAlarm, False)
        End If
        If (AlarmStatus And &H8UI) <> 0 Then
            in_out_disp(lblCBSAlarm, True)
        Else
            in_out_disp(lblCBSAlarm, False)
        End If
        ' Trip bits are also independent. For example, TripStatus = &H22 passes True for leakage 1
        ' (&H2) and remote test (&H20) and False for the other five.
        If (TripStatus And &H1UI) <> 0 Then
            in_out_disp(lblZCT_Fault, True)
        Else
            in_out_disp(lblZCT_Fault, False)
        End If
        If (TripStatus And &H2UI) <> 0 Then
            in_out_disp(lblLeakage1Trip, True)
        Else
            in_out_disp(lblLeakage1Trip, False)
        End If
        If (TripStatus And &H4UI) <> 0 Then
            in_out_disp(lblLeakage2Trip, True)
        Else
            in_out_disp(lblLeakage2Trip, False)
        End If
        If (TripStatus And &H8UI) <> 0 Then
            in_out_disp(lblPanelTestTrip, True)
        Else
            in_out_disp(lblPanelTestTrip, False)
        End If
        If (TripStatus And &H10UI) <> 0 Then
            in_out_disp(lblInputTestTrip, True)
        Else
            in_out_disp(lblInputTestTrip, False)
        End If
        If (TripStatus And &H20UI) <> 0 Then
            in_out_disp(lblRemoteTestTrip, True)
        Else
            in_out_disp(lblRemoteTestTrip, False)
        End If
        If (TripStatus And &H40UI) <> 0 Then
            in_out_disp(lblAux1Trip, True)
        Else
            in_out_disp(lblAux1Trip, False)
        End If

    End Sub

#End Region

#End Region

End Class
