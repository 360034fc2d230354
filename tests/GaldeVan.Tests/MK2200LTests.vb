' The MK2200L/X60 pages against the relay stand-in: the settings read and writes, the edit handlers,
' the clock sync and its remembered choice, the status page, its commands and its error paths.
Imports System.IO
Imports System.Reflection

Public Class MK2200LTests

    ' Every setting shown on the X60 Configuration page, by control name.
    Private Shared Function Shown(ByVal app As App) As Dictionary(Of String, String)
        Return Ui.Run(Function()
                          Dim d As New Dictionary(Of String, String)
                          For Each f As FieldInfo In GetType(FrmMain).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
                              Dim n As String = f.Name.TrimStart("_"c)
                              If Not n.StartsWith("ctr") OrElse Not n.EndsWith("_MK2200L") OrElse n.Contains("AutoUpdate") OrElse n.Contains("SynTime") Then Continue For
                              Dim c As Object = f.GetValue(app.Form)
                              If TypeOf c Is NumericUpDown Then d(n) = CType(c, NumericUpDown).Value.ToString()
                              If TypeOf c Is ComboBox Then d(n) = CType(c, ComboBox).SelectedIndex.ToString()
                              If TypeOf c Is CheckBox Then d(n) = CType(c, CheckBox).Checked.ToString()
                              If TypeOf c Is RadioButton Then d(n) = CType(c, RadioButton).Checked.ToString()
                          Next
                          Return d
                      End Function)
    End Function

    ' Brings the tab pages that hold a control to the front, as the user does; tells whether it shows.
    Private Shared Function Reveal(ByVal c As Control) As Boolean
        Return Ui.Run(Function()
                          Dim p As Control = c.Parent
                          Do Until p Is Nothing
                              If p.GetType().Name = "UITabPage" Then CObj(p).Selected = True
                              p = p.Parent
                          Loop
                          Return c.Visible
                      End Function)
    End Function

    Private Shared Function Click(ByVal app As App, ByVal button As Button, ByVal ParamArray answers() As String) As List(Of String)
        Reveal(button)
        Return app.Press(button, answers)
    End Function

    Private Shared Function Count(ByVal text As String, ByVal part As String) As Integer
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function

    <Fact>
    Public Sub ReadSettingsFillsEveryPage()
        Using relay As New Relay("mk2200l"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            Ui.Run(Sub()
                       Dim f = app.Form
                       f.ctrLCTPri_MK2200L.Value = 500 : f.ctrCLPULevel_MK2200L.Value = 300 : f.ctrDmdNo_MK2200L.Checked = True
                       f.ctrILowThreshold_G1_MK2200L.Value = 3 : f.ctrILowThreshold_G2_MK2200L.Value = 4
                       f.ctrThml_Alrm_G2_MK2200L.Value = 120 : f.ctrIp1Func_MK2200L.SelectedIndex = 0
                       f.ctrOp2Func_MK2200L.SelectedIndex = 3 : f.ctrOp3Control_MK2200L.Checked = False
                   End Sub)
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read OK", app.Status())
            Dim s = Shown(app)
            For Each kv In {"ctrLCTPri=100", "ctrCLPULevel=200", "ctrDmdYes=True", "ctrTimeFormat=1", "ctrILowThreshold_G1=2", "ctrILowThreshold_G2=2",
                            "ctrThml_Alrm_G2=80", "ctrIp1Func=1", "ctrIp1Type=1", "ctrOp2Func=1", "ctrOp3Control=True", "ctrOp1Rst=1"}
                Assert.Equal(kv, kv.Split("="c)(0) & "=" & s(kv.Split("="c)(0) & "_MK2200L"))
            Next
            Assert.True(Reveal(app.Form.ctrIp1AuxTimer_MK2200L))
            Assert.True(Reveal(app.Form.ctrOp2ILow_MK2200L))
            Assert.Contains("RX 01 03 02 6F 00 15", relay.Log())
        End Using
    End Sub

    ' Reads the relay, changes the page, writes with the button, and reads again: the relay must
    ' give back every value shown, after the frames named.
    Private Shared Function WriteAndReadBack(ByVal model As String, ByVal change As Action(Of FrmMain), ByVal button As Func(Of FrmMain, Button), ByVal ParamArray frames() As String) As String
        Using relay As New Relay(model), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Ui.Run(Sub() change(app.Form))
            Dim before = Shown(app)
            Assert.Single(Click(app, button(app.Form), "OK"))
            Assert.Equal("Write OK", app.Status())
            For Each f In frames
                Assert.Contains("RX 01 10 " & f, relay.Log())
            Next
            app.Press(app.Form.btnReadFrmRelay)
            Dim after = Shown(app)
            For Each k In before.Keys
                Assert.True(before(k) = after(k), k & ": " & before(k) & " shown, " & after(k) & " read back")
            Next
            Return relay.Log()
        End Using
    End Function

    <Fact>
    Public Sub WriteConfigurationWithAndWithoutTheClock()
        Dim log = WriteAndReadBack("mk2200l", Sub(f)
                                                  f.ctrLCTPri_MK2200L.Value = 400
                                                  f.ctrCLPU_IHigh_MK2200L.Checked = True
                                                  f.ctrSynTime_MK2200L.Checked = True
                                              End Sub, Function(f) f.btnWriteConfSet_MK2200L, "02 00 00 06", "02 0A 00 06", "02 20 00 03", "02 30 00 03", "02 06 00 04")
        Assert.Contains("# clock set to", log)
        log = WriteAndReadBack("x60", Sub(f) f.ctrSynTime_MK2200L.Checked = False, Function(f) f.btnWriteConfSet_MK2200L, "02 30 00 03")
        Assert.DoesNotContain("RX 01 10 02 06", log)
    End Sub

    <Fact>
    Public Sub WriteGroup1()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrILowThreshold_G1_MK2200L.Value = 3
                                        f.ctrEFHighDly_G1_MK2200L.Value = 0.5D
                                    End Sub, Function(f) f.btnWriteProGrp1Set_MK2200L, "03 00 00 06", "03 10 00 06", "03 20 00 0E", "03 30 00 06", "03 40 00 03")
    End Sub

    <Fact>
    Public Sub WriteGroup2()
        WriteAndReadBack("x60", Sub(f)
                                    f.ctrILowThreshold_G2_MK2200L.Value = 3
                                    f.ctrThmlNo_G2_MK2200L.Checked = True
                                    f.ctrThml_Alrm_G2_MK2200L.Value = 150
                                    f.ctrEFHighDly_G2_MK2200L.Value = 0.5D
                                End Sub, Function(f) f.btnWriteProGrp2Set_MK2200L, "04 00 00 06 0C 00 00 00 64 00 64 00 64 00 64 00 96", "04 10 00 06", "04 20 00 0E", "04 30 00 06", "04 40 00 03")
    End Sub

    <Fact>
    Public Sub WriteInput()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrIp1Func_MK2200L.SelectedIndex = 4
                                        f.ctrIp1BlkEFLow_MK2200L.Checked = False
                                        f.ctrIp2Func_MK2200L.SelectedIndex = 5
                                        f.ctrIp2Type_MK2200L.SelectedIndex = 0
                                        f.ctrIp2TCSDly_MK2200L.Value = 2
                                    End Sub, Function(f) f.btnWriteInputSet_MK2200L, "02 40 00 0A 14 00 84")
    End Sub

    <Fact>
    Public Sub WriteOutput()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrOp2Func_MK2200L.SelectedIndex = 3
                                        f.ctrOp2CBFP_Dly_MK2200L.Value = 0.5D
                                        f.ctrOp4Func_MK2200L.SelectedIndex = 2
                                    End Sub, Function(f) f.btnWriteOutputSet_MK2200L, "02 6F 00 04", "02 75 00 05 0A 00 03", "02 7A 00 05", "02 7F 00 05 0A 00 02")
    End Sub

    <Fact>
    Public Sub WriteAll()
        WriteAndReadBack("x60", Sub(f)
                                    f.ctrLCTPri_MK2200L.Value = 400
                                    f.ctrILowThreshold_G2_MK2200L.Value = 3
                                    f.ctrIp2Func_MK2200L.SelectedIndex = 1
                                    f.ctrOp4Func_MK2200L.SelectedIndex = 1
                                End Sub, Function(f) f.btnWriteAllSet, "02 00 00 06", "03 00 00 06", "04 40 00 03", "02 40 00 0A", "02 7F 00 05")
    End Sub

    ' The page's edit handlers: the fields each input and relay-2 function shows, the group-2 thermal
    ' switch, and the spin steps of the new step handlers.
    <Fact>
    Public Sub EditingShowsAndStepsTheFields()
        Using app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            Dim f = app.Form
            For Each inp In {New Control() {f.ctrIp1Func_MK2200L, f.ctrIp1AuxTimer_MK2200L, f.ctrIp1RstThml_MK2200L, f.ctrIp1BlkThml_MK2200L, f.ctrIp1TCSDly_MK2200L},
                               New Control() {f.ctrIp2Func_MK2200L, f.ctrIp2AuxTimer_MK2200L, f.ctrIp2RstThml_MK2200L, f.ctrIp2BlkThml_MK2200L, f.ctrIp2TCSDly_MK2200L}}
                ' function index, and the one field of AuxTimer, RstThml, BlkThml, TCSDly it shows (0: none)
                For Each kv In {"1 1", "2 1", "3 2", "4 3", "5 4", "0 0"}
                    Ui.Run(Sub() CType(inp(0), ComboBox).SelectedIndex = CInt(kv.Split(" "c)(0)))
                    For k = 1 To 4
                        Assert.True(Reveal(inp(k)) = (k = CInt(kv.Split(" "c)(1))), inp(0).Name & " " & kv & ": " & inp(k).Name)
                    Next
                Next
            Next
            Ui.Run(Sub() f.ctrOp2Func_MK2200L.SelectedIndex = 3)
            Assert.True(Reveal(f.ctrOp2CBFP_Dly_MK2200L))
            Assert.False(Reveal(f.ctrOp2ILow_MK2200L))
            Ui.Run(Sub() f.ctrThmlNo_G2_MK2200L.Checked = True)
            Assert.False(Ui.Run(Function() f.ctrThml_Alrm_G2_MK2200L.Enabled Or f.ctrThmlThreshold_G2_MK2200L.Enabled))
            Ui.Run(Sub() f.ctrThmlYes_G2_MK2200L.Checked = True)
            Assert.True(Ui.Run(Function() f.ctrThml_Alrm_G2_MK2200L.Enabled And f.lblTheta6_1Grp2.Enabled))
            For Each box In New NumericUpDown() {f.ctrThmlThreshold_G2_MK2200L, f.ctrIp1AuxTimer_MK2200L, f.ctrIp2TCSDly_MK2200L}
                Ui.Run(Sub()
                           box.Value = 1 : box.UpButton()
                       End Sub)
                Assert.Equal(1.1D, Ui.Run(Function() box.Value))
                Assert.Equal(1, Ui.Run(Function() box.DecimalPlaces))
            Next
        End Using
    End Sub

    ' The "Synchronize to Relay" choice is saved and comes back the next time the page is set up.
    <Fact>
    Public Sub SyncChoiceIsRemembered()
        For Each choice In {False, True}
            Using app As New App()
                app.Open("GrpMK2200L", "MK2200L_Config")
                Ui.Run(Sub() app.Form.ctrSynTime_MK2200L.Checked = choice)
            End Using
            Using app As New App()
                app.Open("GrpMK2200L", "MK2200L_Config")
                Assert.Equal(choice, Ui.Run(Function() app.Form.ctrSynTime_MK2200L.Checked))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SynchronizeAllRelaysBroadcastsTheClock()
        Using relay As New Relay("mk2200l"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            app.Press(app.Form.btnSynAllRelay_MK2200L)
            Assert.Equal("Synchronize date && time command sent", app.Status())
            Relay.WaitFor(Function() Count(relay.Log(), "# clock set to") = 6, 5)
            Assert.Equal(6, Count(relay.Log(), "RX 00 10 02 06 00 04 08"))
        End Using
    End Sub

    <Fact>
    Public Sub StatusUpdateNowShowsTheRelay()
        Using relay As New Relay("mk2200l", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Status")
            app.Press(app.Form.BtnUpdateStatus_MK2200L)
            Assert.Equal("Read OK", app.Status())
            Dim f = app.Form
            Assert.Equal({"12.", "12.", "0.50", "1", "Off", "Off"}, Ui.Run(Function() {f.lbl_IL1_MK2200L.Text.Substring(0, 3), f.lbl_IL2_Max_MK2200L.Text.Substring(0, 3), f.lbl_I0_Avg_MK2200L.Text, f.lbl_ActiveGrp_MK2200L.Text, f.lbl_Rly1_MK2200L.Text, f.lbl_Input1_MK2200L.Text}))
            Assert.InRange(CDbl(Ui.Run(Function() f.lbl_Freq_MK2200L.Text)), 49.9, 50.1)
            Assert.Equal("", Ui.Run(Function() f.lbl_TripLED_MK2200L.Text))
            Assert.Equal(4, Ui.Run(Function() f.GridEX_AlarmRecMK2200L.RecordCount))
            Assert.Contains("RX 01 03 30 0F 00 5A", relay.Log())
        End Using
    End Sub

    ' Auto Update polls on Timer1 at the interval set; both are remembered, and a settings read on
    ' the Configuration page stops the polling it restores there, with a message.
    <Fact>
    Public Sub AutoUpdateIsRememberedAndStoppedForSettings()
        Try
            Using relay As New Relay("mk2200l"), app As New App()
                app.Open("GrpMK2200L", "MK2200L_Status")
                Ui.Run(Sub()
                           app.Form.ctrAutoUpdateInterval_MK2200L.Value = 1
                           app.Form.ctrAutoUpdate_MK2200L.Checked = True
                       End Sub)
                Dim n = Count(relay.Log(), "RX 01 03 00 10")
                Relay.WaitFor(Function() Count(relay.Log(), "RX 01 03 00 10") >= n + 2, 5)
                app.Open("GrpMK2200L", "MK2200L_EventRecords")
                app.Open("GrpMK2200L", "MK2200L_Status")
                Assert.Equal(1000, Ui.Run(Function() app.Form.Timer1.Interval))
            End Using
            Using relay As New Relay("mk2200l"), app As New App()
                app.Open("GrpMK2200L", "MK2200L_Status")
                Assert.True(Ui.Run(Function() app.Form.ctrAutoUpdate_MK2200L.Checked And app.Form.Timer1.Enabled))
                app.Open("GrpMK2200L", "MK2200L_Config")
                Assert.Equal({"Auto Update of Status Window will be disabled"}, app.Press(app.Form.btnReadFrmRelay, "OK"))
                Assert.Equal("Read OK", app.Status())
                Assert.False(Ui.Run(Function() app.Form.ctrAutoUpdate_MK2200L.Checked Or app.Form.Timer1.Enabled))
            End Using
            Using app As New App()
                app.Open("GrpMK2200L", "MK2200L_Status")
                Assert.False(Ui.Run(Function() app.Form.ctrAutoUpdate_MK2200L.Checked))
            End Using
        Finally ' a failed run must not leave polling on for the other tests
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Dorlaria\X-Series\").SetValue("AutoUpdate_X60", 0)
        End Try
    End Sub

    <Fact>
    Public Sub ResetMaxAvgAndThermal()
        Using relay As New Relay("x60"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Status")
            app.Press(app.Form.btnRstMaxAvg_MK2200L)
            Assert.Contains("RX 01 06 01 00 05 00", relay.Log())
            Assert.Contains("# max/avg reset", relay.Log())
            app.Press(app.Form.bthRstThml_MK2200L)
            Assert.Equal("Reset Thermal OK", app.Status())
            Assert.Contains("# thermal reset", relay.Log())
            Assert.Equal({"0", "NORMAL"}, Ui.Run(Function() {app.Form.lbl_Thermal_MK2200L.Text, app.Form.lbl_TripLED_MK2200L.Text}))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteSelectedAndAllAlarmRecords()
        Using relay As New Relay("mk2200l", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Status")
            app.Press(app.Form.BtnUpdateStatus_MK2200L)
            Ui.Run(Sub()
                       Dim g = Ui.Find(Of DataGridView)(app.Form.GridEX_AlarmRecMK2200L).First()
                       g.CurrentCell = g.Rows(1).Cells(0)
                   End Sub)
            app.Press(app.Form.btnDeleteSelectedRCRD_MK2200L)
            Assert.Equal("Delete 1 Record OK", app.Status())
            Assert.Contains("# alarm record 2 deleted", relay.Log())
            Assert.Equal(3, Ui.Run(Function() app.Form.GridEX_AlarmRecMK2200L.RecordCount))
            app.Press(app.Form.btnDeleteAllRCRD_MK2200L)
            Assert.Contains("# all alarm records deleted", relay.Log())
            Assert.Equal(0, Ui.Run(Function() app.Form.GridEX_AlarmRecMK2200L.RecordCount))
        End Using
    End Sub

    <Fact>
    Public Sub ExportAlarmRecordsFromTheGridMenu()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        Using relay As New Relay("mk2200l", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Status")
            app.Press(app.Form.BtnUpdateStatus_MK2200L)
            Ui.Press(Sub() app.Form.ExportRecordsToolStripMenuItem.PerformClick(), file)
            Assert.Equal("Export OK", app.Status())
            Assert.Contains("4. 27/04/24 09:00:00.000, Relay Latch, R1 R2", IO.File.ReadAllText(file))
            IO.File.Delete(file)
        End Using
    End Sub

    ' A relay of another model is refused at once, by every exchange of the pages.
    <Fact>
    Public Sub WrongModelIsRefused()
        Using relay As New Relay("mk2200l", "--fault wrong-model"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            For Each b In New Button() {app.Form.btnWriteProGrp2Set_MK2200L, app.Form.btnWriteInputSet_MK2200L, app.Form.btnWriteAllSet}
                Click(app, b, "OK")
                Assert.Equal("Error! Wrong target relay!", app.Status())
            Next
            app.Open("GrpMK2200L", "MK2200L_Status")
            Ui.Run(Sub() app.Form.ctrAutoUpdate_MK2200L.Checked = True)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.False(Ui.Run(Function() app.Form.ctrAutoUpdate_MK2200L.Checked Or app.Form.Timer1.Enabled))
            Assert.DoesNotContain("RX 01 10", relay.Log())
            Assert.DoesNotContain("RX 01 06", relay.Log())
        End Using
    End Sub

    ' A relay that never answers, or refuses writes: errors, nothing shown as done.
    <Fact>
    Public Sub SilentOrRefusingRelayGivesErrors()
        Using relay As New Relay("x60", "--fault silent"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read Error", app.Status())
            Click(app, app.Form.btnWriteProGrp2Set_MK2200L, "OK")
            Assert.Equal("Write Error", app.Status())
            app.Open("GrpMK2200L", "MK2200L_Status")
            app.Press(app.Form.BtnUpdateStatus_MK2200L)
            Assert.Equal("Read Error", app.Status())
        End Using
        Using relay As New Relay("mk2200l", "--fault write-locked"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            Click(app, app.Form.btnWriteInputSet_MK2200L, "OK")
            Assert.Equal("Write Error", app.Status())
            Assert.Equal(11, Count(relay.Log(), "RX 01 10 02 40"))
        End Using
    End Sub

End Class
