' Sets up the main window at start-up and reads relay settings over the serial link into the
' configuration controls. On load it enforces a single running instance, picks the icon,
' explorer-bar groups and tab captions from the model flags, then asks for a password and shows
' the admin group only at access level 0. The read button passes control to a per-model read
' routine chosen by the selected tab. The X20L routine sends a chain of retried requests whose
' replies are decoded into shared fields, and copies those fields into the controls only after
' every request has succeeded. The Set_to_ routines turn bit flags and raw numbers in those shared
' fields into check boxes, list indexes and scaled numeric values.
Imports System
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO.File

Partial Public Class FrmMain
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs once when the form loads. The steps must stay in this order: hide everything, enforce one
  ''' instance, apply model branding, check the password, then decide admin visibility.
  ''' </summary>
  Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '*******************GENERAL***********************************
    'First hide all the toolbar items and all tab pages when the program runs
    For Each ItemToolStrip As ToolStripItem In ToolStrip1.Items
      ' All toolbar items and tab pages start hidden, so a feature appears only if later code
      ' turns it on. Help is the only one restored here.
      ItemToolStrip.Visible = False
    Next
    For Each t As Janus.Windows.UI.Tab.UITabPage In UiTab1.TabPages
      t.TabVisible = False
    Next

    ' Help stays usable before login, so it is re-shown right after the blanket hide.
    tsbHelp.Visible = True
    tsbHelp.Enabled = True

    ' The status labels and the two relay buttons are hidden at start-up, so anything that needs
    ' them has to make them visible itself.
    StatusLabel1.Visible = False
    StatusLabel2.Visible = False
    StatusLabel3.Visible = False

    btnReadFrmRelay.Visible = False
    btnWriteAllSet.Visible = False

    'run only one instance of PI
    objMutex = New Mutex(False, MyName)
    ' WaitOne with a zero timeout returns at once. False means another process already owns the
    ' named mutex, so this copy releases its handle, tells the user and ends the whole process
    ' with End. The field keeps the owned mutex alive for the lifetime of the first instance.
    If Not objMutex.WaitOne(0, False) Then
      ' Already running - so exit.
      objMutex.Close()
      objMutex = Nothing
      MsgBox(MyName & " already running")
      End
    End If

    ' The icon path is picked from the first model flag that is true, in the order written below.
    ' If no flag is set, the last icon is used.
    Dim sIconPath As String
    '****************************************************************************
    If LanreBex_ELR_Model Then
      ' Only the first two branches rename MyName. The other models keep whatever MyName already
      ' holds.
      MyName = "ME-ELR"
      sIconPath = System.Environment.CurrentDirectory & "\icons\LanreBexELR.ico"
    ElseIf LanreBex_MK1000L_Model Then
      MyName = "ME-OCEF-DF"
      sIconPath = System.Environment.CurrentDirectory & "\icons\LanreBex.ico"
    ElseIf MK2200L_Model Then
      Dim MK2200L_MK1000L_Model As Boolean = False
      sIconPath = System.Environment.CurrentDirectory & "\icons\MK2200L.ico"
    ElseIf MK1000L_Model Then
      sIconPath = System.Environment.CurrentDirectory & "\icons\MK1000L.ico"
    Else
      sIconPath = System.Environment.CurrentDirectory & "\icons\GaldeVan.ico"
    End If
    ' The icon is loaded only when the file exists, so a missing icon file leaves the default form
    ' icon instead of raising an error.
    If System.IO.File.Exists(sIconPath) Then Me.Icon = New System.Drawing.Icon(sIconPath)
    '****************************************************************************
    '*******************END GENERAL*******************************

    explorerBarHome.Groups("GrpAnalyse").Visible = False

    ' This chain tests the model flags in a different order from the icon chain above. If more
    ' than one flag is true, the icon and the visible groups can come from different branches.
    ' Each branch hides the groups of the other models and relabels the group and tab captions it
    ' reuses.
    If MK2200L_Model Then
      explorerBarHome.Groups("GrpMK2200L").Text = "MK2200L"
      explorerBarHome.Groups("GrpMerCsELR").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = False
      explorerBarHome.Groups("GrpX20").Visible = False
      explorerBarHome.Groups("GrpX15").Visible = False
      explorerBarHome.Groups("GrpX10").Visible = False
      UiTab1.TabPages("MK2200L_Status").Text = "MK2200L Status Information"
      UiTab1.TabPages("MK2200L_Config").Text = "MK2200L Configuration"
    ElseIf MK1000L_Model Then
      explorerBarHome.Groups("GrpMK2200L").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = True
      explorerBarHome.Groups("GrpX30").Text = "MK1000L"
      explorerBarHome.Groups("GrpMerCsELR").Visible = False
      explorerBarHome.Groups("GrpX20").Visible = False
      explorerBarHome.Groups("GrpX15").Visible = False
      explorerBarHome.Groups("GrpX10").Visible = False
      UiTab1.TabPages("X30_Status").Text = "Status Information"
      UiTab1.TabPages("X30_Config").Text = "Configuration"
    ElseIf LanreBex_MK1000L_Model Then
      explorerBarHome.Groups("GrpMK2200L").Visible = True
      explorerBarHome.Groups("GrpMK2200L").Text = "LanreBex"
      explorerBarHome.Groups("GrpMerCsELR").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = False
      explorerBarHome.Groups("GrpX20").Visible = False
      explorerBarHome.Groups("GrpX15").Visible = False
      explorerBarHome.Groups("GrpX10").Visible = False
      UiTab1.TabPages("MK2200L_Status").Text = "Status Information"
      UiTab1.TabPages("MK2200L_Config").Text = "Configuration"
    ElseIf LanreBex_ELR_Model Then
      explorerBarHome.Groups("GrpMerCsELR").Visible = True
      explorerBarHome.Groups("GrpMerCsELR").Text = "Vantor ELR"
      explorerBarHome.Groups("GrpMK2200L").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = False
      explorerBarHome.Groups("GrpX20").Visible = False
      explorerBarHome.Groups("GrpX15").Visible = False
      explorerBarHome.Groups("GrpX10").Visible = False
      UiTab1.TabPages("MerCs_ELR_Status").Text = "Status Information"
    ElseIf X10_Model Then
      explorerBarHome.Groups("GrpMerCsELR").Visible = False
      explorerBarHome.Groups("GrpX10").Text = "X10"
      explorerBarHome.Groups("GrpMK2200L").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = False
      explorerBarHome.Groups("GrpX20").Visible = False
      explorerBarHome.Groups("GrpX15").Visible = False
      explorerBarHome.Groups("GrpX10").Visible = True
      UiTab1.TabPages("MerCs_ELR_Status").Text = "Status Information"
    ElseIf X15_Model Then
      explorerBarHome.Groups("GrpMerCsELR").Visible = False
      explorerBarHome.Groups("GrpX15").Text = "X15"
      explorerBarHome.Groups("GrpMK2200L").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = False
      explorerBarHome.Groups("GrpX20").Visible = False
      explorerBarHome.Groups("GrpX15").Visible = True
      explorerBarHome.Groups("GrpX10").Visible = False
      UiTab1.TabPages("MerCs_ELR_Status").Text = "Status Information"
    Else
      ' The fallback model reuses the MK2200L group and tabs under new captions. It also turns on
      ' the X30, X20 and X10 groups, and it leaves the X15 group and the MK2200L group's
      ' visibility unchanged.
      explorerBarHome.Groups("GrpMK2200L").Text = "X60"
      explorerBarHome.Groups("GrpMerCsELR").Visible = False
      explorerBarHome.Groups("GrpX30").Visible = True
      explorerBarHome.Groups("GrpX20").Visible = True
      explorerBarHome.Groups("GrpX10").Visible = True
      UiTab1.TabPages("MK2200L_Status").Text = "X60 Status Information"
      UiTab1.TabPages("MK2200L_Config").Text = "X60 Configuration"
    End If

    ' Tooltips are set on every group, including hidden ones, so these named groups and items must
    ' exist for every model or the lookups will fail.
    explorerBarHome.Groups("GrpMK2200L").Items("MK2200L_Status").ToolTipText = "View Status of MK2200L - Combined Overcurrent and Earth Fault Relay"
    explorerBarHome.Groups("GrpMK2200L").Items("MK2200L_Config").ToolTipText = "View and Change Settings of MK2200L - Combined Overcurrent and Earth Fault Relay"
    explorerBarHome.Groups("GrpX30").Items("X30_Status").ToolTipText = "View Status of X30 Combined Overcurrent and Earth Fault Relay"
    explorerBarHome.Groups("GrpX30").Items("X30_Config").ToolTipText = "View and Change Settings of X30 Combined Overcurrent and Earth Fault Relay"
    explorerBarHome.Groups("GrpX20").Items("X20_Status").ToolTipText = "View Status of X20 Earth Fault Relay"
    explorerBarHome.Groups("GrpX20").Items("X20_Config").ToolTipText = "View and Change Settings of X20 Earth Fault Relay"
    explorerBarHome.Groups("GrpMerCsELR").Items("MerCs_ELR_Status").ToolTipText = "View and Change Settings of MK2200L Earth Leakage Relay"
    explorerBarHome.Groups("GrpAnalyse").Items("FaultRecords").ToolTipText = "View Fault Records"
    explorerBarHome.Groups("GrpAnalyse").Items("EventRecords").ToolTipText = "View Event Records"
    explorerBarHome.Groups("GrpAdmin").Items("Password").ToolTipText = "Set/Change Password"

    ' The ELR model gets a different window title from the name chosen earlier, because this line
    ' overrides MyName just before the title is set.
    If LanreBex_ELR_Model Then MyName = "Earth Leakage Relay"
    Me.Text = MyName
    '-----------------------------------------------------------------------------
    'Get password***************************************
    Password = read_password()
    Password_user = read_user_password()
    ' The form is hidden while the modal password dialog is open and shown again only when a
    ' password is accepted.
    If Password <> "" Then
      Me.Hide()
      PswdEnter.ShowDialog()
      ' keyed_in_password is compared with a fixed sentinel string to detect a cancelled entry,
      ' and a cancel closes the form.
      If keyed_in_password = "The password entering has been canceled hahaha" Then
        Me.Close()
      Else
        ' A match with the admin password gives level 0. The user password is checked only after
        ' that fails.
        If keyed_in_password = Password Then
          access_level = 0
          Me.Show()
        ElseIf Password_user = "User_Password_Is_Being_Disabled_:)" Then
          MsgBox("Wrong Password", vbOKOnly + vbExclamation)
          Me.Close()
        Else
          ' A match with the user password gives level 1, which hides the admin group below.
          If keyed_in_password = Password_user Then
            access_level = 1
            Me.Show()
          Else
            MsgBox("Wrong Password", vbOKOnly + vbExclamation)
            Me.Close()
          End If
        End If
      End If
    End If
    '-------------------------------------------------------------------
    If access_level = 0 Then
      ' Only level 0 sees the admin group, and it opens already expanded.
      explorerBarHome.Groups("GrpAdmin").Visible = True
      explorerBarHome.Groups("GrpAdmin").Expanded = True
    Else
      explorerBarHome.Groups("GrpAdmin").Visible = False
    End If
  End Sub
  '-----------------------------------------------------------------------------

  Private Sub btnReadFrmRelay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReadFrmRelay.Click
    ' The first selected configuration tab in this order picks the read routine. If none of these
    ' tabs is selected, the click does nothing.
    If UiTab1.TabPages("MK2200L_Config").Selected Then
      ReadSettingFromRelay_MK2200L()
    ElseIf UiTab1.TabPages("X30_Config").Selected Then
      ReadSettingFromRelay_X30()
    ElseIf UiTab1.TabPages("X20_Config").Selected Then
      ReadSettingFromRelay_X20()
    ElseIf UiTab1.TabPages("X10_Config").Selected Then
      ReadSettingFromRelay_X10()
    ElseIf UiTab1.TabPages("X15_Config").Selected Then
      ReadSettingFromRelay_X15()
    End If
  End Sub

  ''' <summary>
  ''' Reads the full X20 setting set in six stages: model check, configuration, setting 3,
  ''' protection groups 1 and 2, inputs, then outputs. Any stage that fails all its attempts jumps
  ''' to Cannot_read, and the controls are not updated.
  ''' </summary>
  Private Sub ReadSettingFromRelay_X20L()
    Dim arrCommSend() As Byte
    Dim i As Integer
    Dim boolSuccess As Boolean
    Dim intX20_Status As Integer
    ' Declared as Integer but used as a flag: 1 means the relay answered as a different model, and
    ' that chooses the error text at Cannot_read.
    Dim boolWrongModel As Integer = 0

    ' If the port cannot be opened, nothing below runs. The error path still restores the cursor
    ' and re-enables the buttons.
    If Not (OpenSerialPort()) Then
      GoTo Cannot_read
    End If

    FailCount = 0
    Me.Cursor = Cursors.WaitCursor
    Disble_buttons_X20()
    ' Automatic updates are stopped before the request sequence, so no other traffic shares the
    ' port while the reads run.
    StopAutoUpdate()

    boolSuccess = False
    ' Each stage loops i from 0 to 5, which gives up to six attempts before failing.
    For i = 0 To 5
      intX20_Status = check_model_X20()
      ' check_model_X20 returns 1 when the relay matches and 2 when it is the wrong model. A wrong
      ' model stops retrying at once. Any other value counts as a failed attempt and the loop
      ' tries again.
      If intX20_Status = 1 Then
        boolSuccess = True
        boolWrongModel = 0
        Exit For
      ElseIf intX20_Status = 2 Then
        boolWrongModel = 1
        Exit For
      End If
    Next
    ' Reaching here without success covers both a wrong model and six failed attempts.
    ' boolWrongModel tells the two apart.
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    Show_Status1("Reading from Relay...", 0)

    boolSuccess = False
    For i = 0 To 5
      ' The request buffer is rebuilt on every attempt as eight bytes. Byte 0 is the relay
      ' address, and the last two bytes are left at zero here. The stages differ only in bytes 2,
      ' 3 and 5 and in the handler that decodes the reply.
      ReDim arrCommSend(7)
      arrCommSend(0) = RelayAddress
      arrCommSend(1) = 3
      arrCommSend(2) = 2
      arrCommSend(3) = 0
      arrCommSend(4) = 0
      arrCommSend(5) = 16
      arrCommSend(6) = &H0
      arrCommSend(7) = &H0

      ' A return value of 1 is the only success. The reply is decoded into shared fields right
      ' away, and the limits are checked before the next stage.
      If SendSerialData(arrCommSend) = 1 Then
        boolSuccess = True
        ' The date and time controls are passed to the decoder, so this stage also fills those two
        ' controls directly.
        Comm_to_Set_Configuration1(ctrReadDate_X20, ctrReadTime_X20)
        check_setting_limits_X20()
        Exit For
      End If
    Next
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    boolSuccess = False
    For i = 0 To 5
      ReDim arrCommSend(7)
      arrCommSend(0) = RelayAddress
      arrCommSend(1) = 3
      arrCommSend(2) = 2
      arrCommSend(3) = &H30
      arrCommSend(4) = &H0
      arrCommSend(5) = 3
      arrCommSend(6) = &H0
      arrCommSend(7) = &H0

      If SendSerialData(arrCommSend) = 1 Then
        boolSuccess = True
        Comm_to_Set_Configuration3()
        check_setting_limits_X20()
        Exit For
      End If
    Next
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    ' This stage and the next use the same request shape but a different byte 2. Their replies go
    ' to the group 1 and group 2 protection decoders.
    boolSuccess = False
    For i = 0 To 5
      ReDim arrCommSend(7)
      arrCommSend(0) = RelayAddress
      arrCommSend(1) = 3
      arrCommSend(2) = 3
      arrCommSend(3) = &H30
      arrCommSend(4) = &H0
      arrCommSend(5) = 19
      arrCommSend(6) = &H0
      arrCommSend(7) = &H0

      If SendSerialData(arrCommSend) = 1 Then
        boolSuccess = True
        Comm_to_Set_ProtectionG1_X20()
        check_setting_limits_X20()
        Exit For
      End If
    Next
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    boolSuccess = False
    For i = 0 To 5
      ReDim arrCommSend(7)
      arrCommSend(0) = RelayAddress
      arrCommSend(1) = 3
      arrCommSend(2) = 4
      arrCommSend(3) = &H30
      arrCommSend(4) = &H0
      arrCommSend(5) = 19
      arrCommSend(6) = &H0
      arrCommSend(7) = &H0

      If SendSerialData(arrCommSend) = 1 Then
        boolSuccess = True
        Comm_to_Set_ProtectionG2_X20()
        check_setting_limits_X20()
        Exit For
      End If
    Next
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    boolSuccess = False
    For i = 0 To 5
      ReDim arrCommSend(7)
      arrCommSend(0) = RelayAddress
      arrCommSend(1) = 3
      arrCommSend(2) = 2
      arrCommSend(3) = &H40
      arrCommSend(4) = &H0
      arrCommSend(5) = 10
      arrCommSend(6) = &H0
      arrCommSend(7) = &H0

      If SendSerialData(arrCommSend) = 1 Then
        boolSuccess = True
        Comm_to_Set_Input()
        check_setting_limits_X20()
        Exit For
      End If
    Next
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    boolSuccess = False
    For i = 0 To 5
      ReDim arrCommSend(7)
      arrCommSend(0) = RelayAddress
      arrCommSend(1) = 3
      arrCommSend(2) = 2
      arrCommSend(3) = &H70
      arrCommSend(4) = &H0
      arrCommSend(5) = 20
      arrCommSend(6) = &H0
      arrCommSend(7) = &H0

      If SendSerialData(arrCommSend) = 1 Then
        boolSuccess = True
        Comm_to_Set_Output()
        check_setting_limits_X20()
        Exit For
      End If
    Next
    If Not (boolSuccess) Then
      GoTo Cannot_read
    End If

    'Fill configuration values with those read in
    Set_to_Configuration_X20()
    ' The shared fields are copied into the controls only after all six stages have succeeded, so
    ' a failure part-way through leaves the controls showing the previous values.
    Set_to_Protection_G1_X20()
    Set_to_Protection_G2_X20()
    Set_to_Input_X20()
    Set_to_Output_X20()

    Show_Status1("Read OK", 0)
    Me.Cursor = Cursors.Default
    Enable_buttons_X20()
    Exit Sub

Cannot_read:
    ' The wrong-model message wins over the generic read error, but only when the model check
    ' itself reported a mismatch.
    If boolWrongModel = 1 Then
      Show_Status1("Error! Wrong target relay!", 1)
    Else
      Show_Status1("Read Error", 1)
    End If
    Me.Cursor = Cursors.Default
    Enable_buttons_X20()
  End Sub

  ''' <summary>
  ''' Mirrors the X10 output fields into the controls. Bit 0 of a relay function word picks list
  ''' index 1 when set. Bit 1 picks the logic index. Every check box is written both ways, so stale
  ''' state from an earlier read is always overwritten.
  ''' </summary>
  Private Sub Set_to_Output_X10()
    If (RelayFunc1 And &H1) <> &H0 Then
      ctrRly1Func_X10.SelectedIndex = 1
    Else
      ctrRly1Func_X10.SelectedIndex = 0
    End If

    If (RelayFunc1 And &H2) <> &H0 Then
      ctrRly1FuncLogic_X10.SelectedIndex = 1
    Else
      ctrRly1FuncLogic_X10.SelectedIndex = 0
    End If

    ' Bits 0 to 6 of RelayTripElement1 map in order to ZCT fault, leakage 1, leakage 2, panel
    ' test, input test, remote test and aux trip. For example, &H12 sets bits 1 and 4, which
    ' checks Leakage1Trip and InputTestTrip and clears the rest.
    If (RelayTripElement1 And &H1) <> &H0 Then
      ctrOp1ZCTFault_X10.Checked = True
    Else
      ctrOp1ZCTFault_X10.Checked = False
    End If

    If (RelayTripElement1 And &H2) <> &H0 Then
      ctrOp1Leakage1Trip_X10.Checked = True
    Else
      ctrOp1Leakage1Trip_X10.Checked = False
    End If

    If (RelayTripElement1 And &H4) <> &H0 Then
      ctrOp1Leakage2Trip_X10.Checked = True
    Else
      ctrOp1Leakage2Trip_X10.Checked = False
    End If

    If (RelayTripElement1 And &H8) <> &H0 Then
      ctrOp1PanelTestTrip_X10.Checked = True
    Else
      ctrOp1PanelTestTrip_X10.Checked = False
    End If

    If (RelayTripElement1 And &H10) <> &H0 Then
      ctrOp1InputTestTrip_X10.Checked = True
    Else
      ctrOp1InputTestTrip_X10.Checked = False
    End If

    If (RelayTripElement1 And &H20) <> &H0 Then
      ctrOp1RemoteTestTrip_X10.Checked = True
    Else
      ctrOp1RemoteTestTrip_X10.Checked = False
    End If

    If (RelayTripElement1 And &H40) <> &H0 Then
      ctrOp1AuxTrip_X10.Checked = True
    Else
      ctrOp1AuxTrip_X10.Checked = False
    End If

    If (RelayFunc2 And &H1) <> &H0 Then
      ctrRly2Func_X10.SelectedIndex = 1
    Else
      ctrRly2Func_X10.SelectedIndex = 0
    End If

    If (RelayFunc2 And &H2) <> &H0 Then
      ctrRly2FuncLogic_X10.SelectedIndex = 1
    Else
      ctrRly2FuncLogic_X10.SelectedIndex = 0
    End If

    ' Output 2 takes its trip bits from RelayTripStatus2, not from a trip-element field, but uses
    ' the same bit-to-box order as output 1.
    If (RelayTripStatus2 And &H1) <> &H0 Then
      ctrOp2ZCTFault_X10.Checked = True
    Else
      ctrOp2ZCTFault_X10.Checked = False
    End If
    If (RelayTripStatus2 And &H2) <> &H0 Then
      ctrOp2Leakage1Trip_X10.Checked = True
    Else
      ctrOp2Leakage1Trip_X10.Checked = False
    End If
    If (RelayTripStatus2 And &H4) <> &H0 Then
      ctrOp2Leakage2Trip_X10.Checked = True
    Else
      ctrOp2Leakage2Trip_X10.Checked = False
    End If
    If (RelayTripStatus2 And &H8) <> &H0 Then
      ctrOp2PanelTestTrip_X10.Checked = True
    Else
      ctrOp2PanelTestTrip_X10.Checked = False
    End If
    If (RelayTripStatus2 And &H10) <> &H0 Then
      ctrOp2InputTestTrip_X10.Checked = True
    Else
      ctrOp2InputTestTrip_X10.Checked = False
    End If
    If (RelayTripStatus2 And &H20) <> &H0 Then
      ctrOp2RemoteTestTrip_X10.Checked = True
    Else
      ctrOp2RemoteTestTrip_X10.Checked = False
    End If
    If (RelayTripStatus2 And &H40) <> &H0 Then
      ctrOp2AuxTrip_X10.Checked = True
    Else
      ctrOp2AuxTrip_X10.Checked = False
    End If
    ' Bits 0 to 3 of RelayAlarmStatus2 map to leakage alarm 1, leakage alarm 2, TCS alarm and
    ' conflict alarm. Higher bits are ignored for X10.
    If (RelayAlarmStatus2 And &H1) <> &H0 Then
      ctrOp2LeakageAlarm1_X10.Checked = True
    Else
      ctrOp2LeakageAlarm1_X10.Checked = False
    End If

    If (RelayAlarmStatus2 And &H2) <> &H0 Then
      ctrOp2LeakageAlarm2_X10.Checked = True
    Else
      ctrOp2LeakageAlarm2_X10.Checked = False
    End If
    If (RelayAlarmStatus2 And &H4) <> &H0 Then
      ctrOp2TCSAlarm_X10.Checked = True
    Else
      ctrOp2TCSAlarm_X10.Checked = False
    End If

    If (RelayAlarmStatus2 And &H8) <> &H0 Then
      ctrOp2ConflictAlarm_X10.Checked = True
    Else
      ctrOp2ConflictAlarm_X10.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Same mapping as the X10 routine, except for the output 2 alarm bits and an extra relay 3 logic
  ''' selector.
  ''' </summary>
  Private Sub Set_to_Output_X15()
    If (RelayFunc1 And &H1) <> &H0 Then
      ctrRly1Func_X15.SelectedIndex = 1
    Else
      ctrRly1Func_X15.SelectedIndex = 0
    End If

    If (RelayFunc1 And &H2) <> &H0 Then
      ctrRly1FuncLogic_X15.SelectedIndex = 1
    Else
      ctrRly1FuncLogic_X15.SelectedIndex = 0
    End If

    If (RelayTripElement1 And &H1) <> &H0 Then
      ctrOp1ZCTFault_X15.Checked = True
    Else
      ctrOp1ZCTFault_X15.Checked = False
    End If

    If (RelayTripElement1 And &H2) <> &H0 Then
      ctrOp1Leakage1Trip_X15.Checked = True
    Else
      ctrOp1Leakage1Trip_X15.Checked = False
    End If

    If (RelayTripElement1 And &H4) <> &H0 Then
      ctrOp1Leakage2Trip_X15.Checked = True
    Else
      ctrOp1Leakage2Trip_X15.Checked = False
    End If

    If (RelayTripElement1 And &H8) <> &H0 Then
      ctrOp1PanelTestTrip_X15.Checked = True
    Else
      ctrOp1PanelTestTrip_X15.Checked = False
    End If

    If (RelayTripElement1 And &H10) <> &H0 Then
      ctrOp1InputTestTrip_X15.Checked = True
    Else
      ctrOp1InputTestTrip_X15.Checked = False
    End If

    If (RelayTripElement1 And &H20) <> &H0 Then
      ctrOp1RemoteTestTrip_X15.Checked = True
    Else
      ctrOp1RemoteTestTrip_X15.Checked = False
    End If

    If (RelayTripElement1 And &H40) <> &H0 Then
      ctrOp1AuxTrip_X15.Checked = True
    Else
      ctrOp1AuxTrip_X15.Checked = False
    End If

    If (RelayFunc2 And &H1) <> &H0 Then
      ctrRly2Func_X15.SelectedIndex = 1
    Else
      ctrRly2Func_X15.SelectedIndex = 0
    End If

    If (RelayFunc2 And &H2) <> &H0 Then
      ctrRly2FuncLogic_X15.SelectedIndex = 1
    Else
      ctrRly2FuncLogic_X15.SelectedIndex = 0
    End If

    If (RelayTripStatus2 And &H1) <> &H0 Then
      ctrOp2ZCTFault_X15.Checked = True
    Else
      ctrOp2ZCTFault_X15.Checked = False
    End If
    If (RelayTripStatus2 And &H2) <> &H0 Then
      ctrOp2Leakage1Trip_X15.Checked = True
    Else
      ctrOp2Leakage1Trip_X15.Checked = False
    End If
    If (RelayTripStatus2 And &H4) <> &H0 Then
      ctrOp2Leakage2Trip_X15.Checked = True
    Else
      ctrOp2Leakage2Trip_X15.Checked = False
    End If
    If (RelayTripStatus2 And &H8) <> &H0 Then
      ctrOp2PanelTestTrip_X15.Checked = True
    Else
      ctrOp2PanelTestTrip_X15.Checked = False
    End If
    If (RelayTripStatus2 And &H10) <> &H0 Then
      ctrOp2InputTestTrip_X15.Checked = True
    Else
      ctrOp2InputTestTrip_X15.Checked = False
    End If
    If (RelayTripStatus2 And &H20) <> &H0 Then
      ctrOp2RemoteTestTrip_X15.Checked = True
    Else
      ctrOp2RemoteTestTrip_X15.Checked = False
    End If
    If (RelayTripStatus2 And &H40) <> &H0 Then
      ctrOp2AuxTrip_X15.Checked = True
    Else
      ctrOp2AuxTrip_X15.Checked = False
    End If

    If (RelayAlarmStatus2 And &H1) <> &H0 Then
      ctrOp2LeakageAlarm1_X15.Checked = True
    Else
      ctrOp2LeakageAlarm1_X15.Checked = False
    End If
    If (RelayAlarmStatus2 And &H2) <> &H0 Then
      ctrOp2LeakageAlarm2_X15.Checked = True
    Else
      ctrOp2LeakageAlarm2_X15.Checked = False
    End If
    ' For X15, alarm bits 2 to 4 mean blocking, setting conflict and ECM alarm, which differs from
    ' X10's bit 2 and bit 3 meanings. Bit 4 is read only here.
    If (RelayAlarmStatus2 And &H4) <> &H0 Then
      ctrOp2BlockingAlarm_X15.Checked = True
    Else
      ctrOp2BlockingAlarm_X15.Checked = False
    End If
    If (RelayAlarmStatus2 And &H8) <> &H0 Then
      ctrOp2SettingConflict_X15.Checked = True
    Else
      ctrOp2SettingConflict_X15.Checked = False
    End If
    If (RelayAlarmStatus2 And &H10) <> &H0 Then
      ctrOp2ECM_Alarm_X15.Checked = True
    Else
      ctrOp2ECM_Alarm_X15.Checked = False
    End If

    ' Only bit 1 of RelayFunc3 is used, and it sets the relay 3 logic index. Bit 0 of RelayFunc3
    ' is not read.
    If (RelayFunc3 And &H2) <> &H0 Then
      ctrRly3FuncLogic_X15.SelectedIndex = 1
    Else
      ctrRly3FuncLogic_X15.SelectedIndex = 0
    End If
  End Sub

  ''' <summary>
  ''' Mirrors the X20 output fields. Raw values become list indexes, selected link bits become check
  ''' boxes, and the CBFP delay is scaled down by 100.
  ''' </summary>
  Private Sub Set_to_Output_X20()
    ' The raw field is used directly as a list index, so it must fall within the control's item
    ' range, or setting SelectedIndex will throw.
    ctrOp1Rst_X20.SelectedIndex = Op1Rst

    ' Output 1 link bits used here are &H8, &H10, &H40 and &H400. Any other bits in Op1Link have
    ' no control.
    If (Op1Link And &H8) <> &H0 Then
      ctrOp1EFLow_X20.Checked = True
    Else
      ctrOp1EFLow_X20.Checked = False
    End If

    If (Op1Link And &H10) <> &H0 Then
      ctrOp1EFHigh_X20.Checked = True
    Else
      ctrOp1EFHigh_X20.Checked = False
    End If

    If (Op1Link And &H40) <> &H0 Then
      ctrOp1Aux1_X20.Checked = True
    Else
      ctrOp1Aux1_X20.Checked = False
    End If

    If (Op1Link And &H400) <> &H0 Then
      ctrOp1Control_X20.Checked = True
    Else
      ctrOp1Control_X20.Checked = False
    End If

    ' Op2Func and Op2Rst go straight into SelectedIndex, so the same range rule applies as for
    ' Op1Rst.
    ctrOp2Func_X20.SelectedIndex = Op2Func

    ctrOp2Rst_X20.SelectedIndex = Op2Rst

    If (Op2Link And &H8) <> &H0 Then
      ctrOp2EFLow_X20.Checked = True
    Else
      ctrOp2EFLow_X20.Checked = False
    End If

    If (Op2Link And &H10) <> &H0 Then
      ctrOp2EFHigh_X20.Checked = True
    Else
      ctrOp2EFHigh_X20.Checked = False
    End If

    If (Op2Link And &H40) <> &H0 Then
      ctrOp2Aux1_X20.Checked = True
    Else
      ctrOp2Aux1_X20.Checked = False
    End If

    If (Op2Link And &H100) <> &H0 Then
      ctrOp2TCS_X20.Checked = True
    Else
      ctrOp2TCS_X20.Checked = False
    End If

    If (Op2Link And &H400) <> &H0 Then
      ctrOp2Control_X20.Checked = True
    Else
      ctrOp2Control_X20.Checked = False
    End If

    ' key_pressed is raised to 1 only while values are assigned from code, and is set back to 0 at
    ' the end. Keep any new programmatic assignment inside this bracket.
    key_pressed = 1
    ' The stored delay is 100 times the displayed value. For example, 250 shows as 2.5.
    ctrOp2CBFP_Dly_X20.Value = Op2CBFP_Dly / 100

    ' This is an equality test, not a bit test. Only exactly 1 checks the box, so a value such as
    ' 3 leaves it unchecked.
    If Op2CBFP_InclAux = &H1 Then
      ctrOp2CBFP_InclAux_X20.Checked = True
    Else
      ctrOp2CBFP_InclAux_X20.Checked = False
    End If

    key_pressed = 0
  End Sub

  ''' <summary>
  ''' Rebuilds the X10 input 1 panel. Every optional control is hidden and cleared first, and then
  ''' only the ones the input type needs are shown.
  ''' </summary>
  Private Sub Set_to_Input_X10()
    ctrIp1TimerDelay_X10.Visible = False
    ctrIp1Trip_X10.Visible = False
    ctrIp1Alarm_X10.Visible = False
    ctrIp1OutputContact_X10.Visible = False
    ctrIp1TCSDelay_X10.Visible = False

    ' The mapping is inverted: when bit 0 is set, list index 0 is selected, and when it is clear,
    ' index 1 is selected.
    If (Ip1Func And &H1) <> &H0 Then
      ctrIp1Func_X10.SelectedIndex = 0
    Else
      ctrIp1Func_X10.SelectedIndex = 1
    End If

    ' Ip1Type is used as the list index and also chooses which optional controls appear below, so
    ' the list order must match the type codes.
    ctrIp1Type_X10.SelectedIndex = Ip1Type
    ctrIp1Trip_X10.Checked = False
    ctrIp1Alarm_X10.Checked = False
    ctrIp1OutputContact_X10.Checked = False
    lblTCSDelay_X10.Visible = False
    ctrIp1TCSDelay_X10.Visible = False

    lblCBFDelay_X10.Visible = False
    lblTimerDelay_X10.Visible = False
    ctrIp1TimerDelay_X10.Visible = False

    ' Type 1 shows the three check boxes. Ip1Rst bit 0 drives Alarm, bit 1 drives Trip and bit 2
    ' drives OutputContact. For example, a value of 5 checks Alarm and OutputContact. Type 2 shows
    ' no extra controls, and types not listed here also leave everything hidden.
    If Ip1Type = &H1 Then
      ctrIp1Trip_X10.Visible = True
      ctrIp1Alarm_X10.Visible = True
      ctrIp1OutputContact_X10.Visible = True
      If (Ip1Rst And &H1) <> &H0 Then
        ctrIp1Alarm_X10.Checked = True
      Else
        ctrIp1Alarm_X10.Checked = False
      End If
      If (Ip1Rst And &H2) <> &H0 Then
        ctrIp1Trip_X10.Checked = True
      Else
        ctrIp1Trip_X10.Checked = False
      End If
      If (Ip1Rst And &H4) <> &H0 Then
        ctrIp1OutputContact_X10.Checked = True
      Else
        ctrIp1OutputContact_X10.Checked = False
      End If
    ElseIf Ip1Type = &H2 Then
    ElseIf Ip1Type = &H6 Then
      ' Type 6 shows only the timer delay, stored as 100 times the displayed value and assigned
      ' inside the key_pressed bracket.
      lblTimerDelay_X10.Visible = True
      ctrIp1TimerDelay_X10.Visible = True
      key_pressed = 1
      ctrIp1TimerDelay_X10.Value = Ip1AuxTimer / 100
      key_pressed = 0
    End If
  End Sub
End Class
