' The X10 pages against the relay stand-in (model x10): read and write settings, clock sync, status
' and alarm records; then the write lock, the wrong model and the relay that never answers.
Public Class X10Tests

    <Fact>
    Public Sub ReadSettingsFillsEveryPage()
        Using relay As New Relay("x10"), app As New App()
            app.Open("GrpX10", "X10_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read OK", app.Status())
            Dim f = app.Form
            Assert.Equal(30D, Ui.Run(Function() f.ctrLCDOnTime_X10.Value))
            Assert.Equal("24-hour", Ui.Run(Function() f.ctrTimeFormat_X10.Text))
            Assert.Equal(Now.ToString("dd/MM/yyyy"), Ui.Run(Function() f.ctrReadDate_X10.Text))
            Assert.Equal("0.03", Ui.Run(Function() f.cboSensitivity_G1_P1_X10.Text))
            Assert.Equal("0.1", Ui.Run(Function() f.nudTimeDelay_G1_P1_X10.Text))
            Assert.Equal("0.30", Ui.Run(Function() f.cboSensitivity_G2_P2_X10.Text))
            Assert.Equal("0.5", Ui.Run(Function() f.nudTimeDelay_G2_P2_X10.Text))
            Assert.True(Ui.Run(Function() f.ctrLeakageYes_G2_P2_X10.Checked))
            Assert.Equal("60", Ui.Run(Function() f.cboThreshold_G2_P2_X10.Text))
            Assert.Equal("Active High", Ui.Run(Function() f.ctrIp1Func_X10.Text))
            Assert.Equal("Auto", Ui.Run(Function() f.ctrRly2Func_X10.Text))
            Assert.True(Ui.Run(Function() f.ctrOp2LeakageAlarm2_X10.Checked))
            Assert.False(Ui.Run(Function() f.ctrOp2ZCTFault_X10.Checked))
            For Each block In {"02 04 00 0C", "03 00 00 15", "04 00 00 15", "02 40 00 04", "02 70 00 09"}
                Assert.Contains("RX 01 03 " & block, relay.Log())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfigurationWithAndWithoutClock()
        Using relay As New Relay("x10"), app As New App()
            app.Open("GrpX10", "X10_Config")
            Dim f = app.Form
            Ui.Run(Sub()
                       f.ctrFreq_X10.SelectedIndex = 1
                       f.ctrLCDOnTime_X10.Value = 45
                       f.ctrSynTime_X10.Checked = False
                   End Sub)
            app.Press(f.btnWriteConfSet_X10, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 02 04 00 02 04 00 01 00 00", relay.Log())
            Assert.Matches("RX 01 10 02 0A 00 06 0C( ..){7} 2D", relay.Log())
            Assert.DoesNotContain("clock set", relay.Log())
            Ui.Run(Sub() f.ctrSynTime_X10.Checked = True)
            app.Press(f.btnWriteConfSet_X10, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 02 06 00 04 08", relay.Log())
            Assert.Contains("clock set to " & Now.ToString("yyyy-MM-dd"), relay.Log())
        End Using
    End Sub

    ' Each page's write button; the page opened afresh (defaults) and read back shows the values.
    <Fact>
    Public Sub WriteGroupsInputAndOutput()
        Using relay As New Relay("x10"), app As New App()
            app.Open("GrpX10", "X10_Config")
            Dim f = app.Form
            Ui.Run(Sub()
                       f.cboSensitivity_G1_P1_X10.SelectedItem = "0.10"
                       f.nudTimeDelay_G1_P1_X10.Value = 0.3D
                       f.cboThreshold_G2_P2_X10.SelectedItem = "75"
                       f.ctrIp1Type_X10.SelectedIndex = 6
                       f.ctrIp1TimerDelay_X10.Value = 1.5D
                       f.ctrOp2ZCTFault_X10.Checked = True
                   End Sub)
            For Each p In {f.UiTabPage27, f.UiTabPage28, f.UiTabPage29, f.UiTabPage30}
                Ui.Run(Sub() p.Selected = True)
                app.Press(Ui.Find(Of Button)(p).First(Function(b) b.Text.StartsWith("Write")), "OK")
                Assert.Equal("Write OK", app.Status())
            Next
            Assert.Contains("RX 01 10 03 00 00 07 0E 00 01 00 00 00 64 01 2C", relay.Log())
            Assert.Matches("RX 01 10 02 40 00 04 08 01 06 00 .. 00 96", relay.Log())
            app.Open("GrpX10", "X10_Config")
            app.Press(f.btnReadFrmRelay)
            Assert.Equal("0.10", Ui.Run(Function() f.cboSensitivity_G1_P1_X10.Text))
            Assert.Equal("0.3", Ui.Run(Function() f.nudTimeDelay_G1_P1_X10.Text))
            Assert.Equal("75", Ui.Run(Function() f.cboThreshold_G2_P2_X10.Text))
            Assert.Equal(1.5D, Ui.Run(Function() f.ctrIp1TimerDelay_X10.Value))
            Assert.True(Ui.Run(Function() f.ctrOp2ZCTFault_X10.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub WriteAllSendsEveryPage()
        Using relay As New Relay("x10"), app As New App()
            app.Open("GrpX10", "X10_Config")
            app.Press(app.Form.btnWriteAllSet, "OK")
            Assert.Equal("Write OK", app.Status())
            For Each block In {"02 04 00 02", "02 0A 00 06", "03 00 00 07", "03 08 00 07", "04 00 00 07", "04 08 00 07", "02 40 00 04", "02 70 00 02", "02 75 00 03"}
                Assert.Contains("RX 01 10 " & block, relay.Log())
            Next
        End Using
    End Sub

    ' Sync All as the first thing after the start (port still closed); the box's choice survives
    ' reopening the page.
    <Fact>
    Public Sub SynchronizeAllRelaysAndKeepTheChoice()
        Using relay As New Relay("x10"), app As New App()
            app.Open("GrpX10", "X10_Config")
            Dim f = app.Form
            app.Press(f.btnSynAllRelay_X10)
            Assert.StartsWith("Synchronize date", app.Status())
            Assert.Contains("RX 00 10 02 06 00 04 08", relay.Log())
            Assert.Contains("clock set to " & Now.ToString("yyyy-MM-dd"), relay.Log())
            Ui.Run(Sub() f.ctrSynTime_X10.Checked = False)
            app.Open("GrpX10", "X10_Config")
            Assert.False(Ui.Run(Function() f.ctrSynTime_X10.Checked))
            Ui.Run(Sub() f.ctrSynTime_X10.Checked = True)
            app.Open("GrpX10", "X10_Config")
            Assert.True(Ui.Run(Function() f.ctrSynTime_X10.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateNowShowsStatusAndAlarmRecords()
        Using relay As New Relay("x10", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App("X10")
            app.Open("GrpX10", "X10_Status")
            Dim f = app.Form
            app.Press(f.BtnUpdateStatus_X10)
            Assert.Equal("Read OK", app.Status())
            Assert.StartsWith("0.02", Ui.Run(Function() f.lbl_I0_X10.Text))
            Assert.Equal("1", Ui.Run(Function() f.lbl_ActiveGrp_X10.Text))
            Assert.Equal("Off", Ui.Run(Function() f.lbl_Rly1_X10.Text))
            Assert.Equal("Off", Ui.Run(Function() f.lbl_Input1_X10.Text))
            Assert.Equal("", Ui.Run(Function() f.lbl_TripLED_X10.Text))
            Relay.WaitFor(Function() Ui.Run(Function() f.lbl_AlrmLED_X10.Text) = "ALARM/START", 2)
            Assert.False(Ui.Run(Function() f.explorerBarHome.Groups("GrpX30").Visible))
            Dim rows = Ui.Run(Function() CType(f.GridEX_AlarmRecX10.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList())
            Assert.Equal({" 1. 02/05/24 08:15:30.250, In2 Alarm, L1", " 2. 01/05/24 17:40:02.000, In1 Trip,", " 3. 27/04/24 09:00:00.000, Relay 1 ON,"}, rows)
            Assert.Contains("RX 01 03 30 0F 00 5A", relay.Log())
        End Using
    End Sub

    ' Export Alarm Records (toolbar) names each record as the status page lists it.
    <Fact>
    Public Sub ExportAlarmRecordsNamesThemAsThePage()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Using relay As New Relay("x10", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App("X10")
            app.Open("GrpX10", "X10_Status")
            Dim f = app.Form
            app.Press(f.BtnUpdateStatus_X10)
            Dim rows = Ui.Run(Function() CType(f.GridEX_AlarmRecX10.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).Trim()).ToList())
            app.Press(f.tsbExportRecords, dir & "/alarms.txt")
            Assert.Equal("Export OK", app.Status())
            Dim txt = IO.File.ReadAllText(dir & "/alarms.txt")
            For Each row In rows
                Assert.Contains(row, txt)
            Next
            app.Press(f.tsbExportRecords, dir & "/alarms.rtf")
            Assert.Contains("\cell 08:15:30.250\cell In2 Alarm, L1\cell", IO.File.ReadAllText(dir & "/alarms.rtf"))
        End Using
        IO.Directory.Delete(dir, True)
    End Sub

    ' Auto Update polls while the status page is shown, at the interval set (kept in the registry),
    ' stops on a records page and comes back with the status page; clearing the box stops it.
    <Fact>
    Public Sub AutoUpdatePollsOnlyOnTheStatusPage()
        Using relay As New Relay("x10"), app As New App()
            app.Open("GrpX10", "X10_Status")
            Dim f = app.Form
            Dim polls = Function() System.Text.RegularExpressions.Regex.Matches(relay.Log(), "RX 01 03 00 10 00 08").Count
            Dim stays = Sub(n As Integer)
                            Threading.Thread.Sleep(800)
                            Assert.Equal(n, polls())
                        End Sub
            Ui.Run(Sub() f.ctrAutoUpdate_X10.Checked = True)
            Assert.Equal(1, polls())
            Assert.False(Ui.Run(Function() f.BtnUpdateStatus_X10.Enabled))
            Ui.Run(Sub() f.ctrAutoUpdateInterval_X10.Value = 0.6D)
            Assert.Equal(600, Ui.Run(Function() f.TimerX10.Interval))
            app.Open("GrpX10", "X10_FaultRecords")
            Threading.Thread.Sleep(300)
            stays(polls())
            app.Open("GrpX10", "X10_Status")
            Dim m = polls()
            Relay.WaitFor(Function() polls() >= m + 1)
            Ui.Run(Sub() f.ctrAutoUpdate_X10.Checked = False)
            Threading.Thread.Sleep(300)
            stays(polls())
            Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Dorlaria\X-Series")
            Assert.Equal(0.6F, CSng(key.GetValue("AutoUpdateInterval_X10")))
            Ui.Run(Sub() f.ctrAutoUpdateInterval_X10.Value = 0.5D)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteSelectedThenAllAlarmRecords()
        Using relay As New Relay("x10", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App()
            app.Open("GrpX10", "X10_Status")
            Dim f = app.Form
            app.Press(f.BtnUpdateStatus_X10)
            Ui.Run(Sub()
                       Dim g = Ui.Find(Of DataGridView)(f.GridEX_AlarmRecX10).First()
                       g.CurrentCell = g.Rows(1).Cells(0)
                   End Sub)
            app.Press(f.btnDeleteSelectedRCRD_X10)
            Assert.Equal("Delete 1 Record OK", app.Status())
            Assert.Contains("alarm record 2 deleted", relay.Log())
            Assert.Equal(2, Ui.Run(Function() f.GridEX_AlarmRecX10.RecordCount))
            app.Press(f.btnDeleteAllRCRD_X10)
            Assert.Equal("Clear All Command Sent", app.Status())
            Assert.Contains("all alarm records deleted", relay.Log())
            Assert.Equal(0, Ui.Run(Function() f.GridEX_AlarmRecX10.RecordCount))
        End Using
    End Sub

    ' gotWriteAccess: status bit 10 set refuses every write, and nothing is written.
    <Fact>
    Public Sub WriteLockedRelayRefusesEveryWrite()
        Using relay As New Relay("x10", "--fault write-locked"), app As New App()
            app.Open("GrpX10", "X10_Config")
            Dim f = app.Form
            For Each p In {f.UiTabPage26, f.UiTabPage27, f.UiTabPage28, f.UiTabPage29, f.UiTabPage30}
                Ui.Run(Sub() p.Selected = True)
                app.Press(Ui.Find(Of Button)(p).First(Function(b) b.Text.StartsWith("Write")), "OK")
                Assert.Equal("Write Error", app.Status())
            Next
            app.Press(f.btnWriteAllSet, "OK")
            Assert.Equal("Write Error", app.Status())
            Ui.Run(Sub() f.UiTabPage26.Selected = True)
            app.Press(f.btnSynAllRelay_X10)
            Assert.Equal("Write Error", app.Status())
            Assert.DoesNotMatch("RX 0[01] 10 ", relay.Log())
            Assert.Contains("RX 01 03 00 10 00 01", relay.Log())
        End Using
    End Sub

    ' A relay of another model: reads and writes stop at the model check.
    <Fact>
    Public Sub WrongModelIsRefused()
        Using relay As New Relay("x10", "--fault wrong-model"), app As New App()
            app.Open("GrpX10", "X10_Config")
            Dim f = app.Form
            app.Press(f.btnReadFrmRelay)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            app.Press(f.btnWriteConfSet_X10, "OK")
            Assert.Equal("Error! Wrong target relay!", app.Status())
            app.Open("GrpX10", "X10_Status")
            app.Press(f.BtnUpdateStatus_X10)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.DoesNotContain("RX 01 10", relay.Log())
        End Using
    End Sub

    ' A relay that never answers: the status read and the writes report errors.
    <Fact>
    Public Sub SilentRelayGivesReadAndWriteErrors()
        Using relay As New Relay("x10", "--fault silent"), app As New App()
            app.Open("GrpX10", "X10_Status")
            app.Press(app.Form.BtnUpdateStatus_X10)
            Assert.Equal("Read Error", app.Status())
            app.Open("GrpX10", "X10_Config")
            app.Press(app.Form.btnWriteConfSet_X10, "OK")
            Assert.Equal("Write Error", app.Status())
        End Using
    End Sub

End Class
