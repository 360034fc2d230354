' The X20 pages against the relay stand-in: reading and writing the settings, the clock sync and its
' remembered choice, the status page with its records, and the wrong-model, silent and locked relays.
Public Class X20Tests

    Private Shared ReadOnly Records As String = "--records " & Relay.Root & "/stubs/RelaySim/records.txt"

    Private Shared Function Count(ByVal log As String, ByVal frame As String) As Integer
        Return (log.Length - log.Replace(frame, "").Length) \ frame.Length
    End Function

    Private Shared Function Config() As App
        Dim app As New App()
        app.Open("GrpX20", "X20_Config")
        Return app
    End Function

    ' Shows a tab of the page (0 Configuration, 1 and 2 the groups, 3 Input, 4 Output), as the user
    ' does before pressing its Write button.
    Private Shared Sub Tab(ByVal app As App, ByVal n As Integer)
        Ui.Run(Sub() app.Form.UiTab4.TabPages(n).Selected = True)
    End Sub

    <Fact>
    Public Sub ReadSettingsFillsEveryTab()
        Using relay As New Relay("x20"), app As App = Config()
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read OK", app.Status())
            Dim f As FrmMain = app.Form
            Assert.Equal({15D, 30D, 200D, 10D}, Ui.Run(Function() {f.ctrTimeWindow_X20.Value, f.ctrLCDOnTime_X20.Value, f.ctrCLPULevel_X20.Value, f.ctrCLPUDelay_X20.Value}))
            Assert.Equal("24-hour", Ui.Run(Function() f.ctrTimeFormat_X20.Text))
            Assert.Equal({0.2D, 1D, 1D, 0.05D}, Ui.Run(Function() {f.ctrEFLowThreshold_G1_X20.Value, f.ctrEFLowDly_G1_X20.Value, f.ctrEFHighThreshold_G1_X20.Value, f.ctrEFHighDly_G1_X20.Value}))
            Assert.Equal({0.2D, 1D}, Ui.Run(Function() {f.ctrEFLowThreshold_G2_X20.Value, f.ctrEFHighThreshold_G2_X20.Value}))
            Assert.Equal({"Aux 1", "Active High", "Auto", "Start"}, Ui.Run(Function() {f.ctrIp1Func_X20.Text, f.ctrIp1Type_X20.Text, f.ctrOp1Rst_X20.Text, f.ctrOp2Func_X20.Text}))
            Assert.True(Ui.Run(Function() f.ctrOp1Control_X20.Checked And f.ctrOp2TCS_X20.Checked))
            For Each block In {"02 00 00 10", "02 30 00 03", "03 30 00 13", "04 30 00 13", "02 40 00 0A", "02 70 00 14"}
                Assert.Contains("RX 01 03 " & block, relay.Log())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfigurationWithAndWithoutClock()
        Using relay As New Relay("x20"), app As App = Config()
            Ui.Run(Sub()
                       app.Form.ctrSynTime_X20.Checked = True
                       app.Form.ctrLCDOnTime_X20.Value = 45
                   End Sub)
            app.Press(app.Form.btnWriteConfSet_X20, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Matches("RX 01 10 02 0A 00 06 0C( \w\w){6} 00 2D", relay.Log())
            Assert.Contains("RX 01 10 02 30 00 03 06", relay.Log())
            Assert.Contains("RX 01 10 02 06 00 04 08", relay.Log())
            Assert.Contains("# clock set to " & Now.ToString("yyyy-MM-dd"), relay.Log())
            Ui.Run(Sub() app.Form.ctrSynTime_X20.Checked = False)
            app.Press(app.Form.btnWriteConfSet_X20, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Equal(2, Count(relay.Log(), "RX 01 10 02 30 00 03 06"))
            Assert.Equal(1, Count(relay.Log(), "RX 01 10 02 06 00 04 08"))
            Ui.Run(Sub() app.Form.ctrSynTime_X20.Checked = True)
        End Using
    End Sub

    <Fact>
    Public Sub WriteProtectionGroupsAndInput()
        Using relay As New Relay("x20"), app As App = Config()
            Ui.Run(Sub()
                       app.Form.ctrEFLowThreshold_G1_X20.Value = 0.5D
                       app.Form.ctrEFHighThreshold_G2_X20.Value = 2D
                       app.Form.ctrIp1Func_X20.SelectedIndex = 1
                       app.Form.ctrIp1Type_X20.SelectedIndex = 0
                   End Sub)
            For n = 1 To 3
                Tab(app, n)
                app.Press({app.Form.btnWriteProGrp1Set_X20, app.Form.btnWriteProGrp2Set_X20, app.Form.btnWriteInputSet_X20}(n - 1), "OK")
                Assert.Equal("Write OK", app.Status())
            Next
            Assert.Contains("RX 01 10 03 30 00 06 0C 00 01 00 32 00", relay.Log())
            Assert.Contains("RX 01 10 04 40 00 03 06 00 01 00 C8 00", relay.Log())
            Assert.Contains("RX 01 10 02 40 00 0A 14 00 01 00", relay.Log())
            Assert.DoesNotContain("TX 01 90", relay.Log())
        End Using
    End Sub

    ' A strict relay (no --lenient) takes the output frames only if each says what it carries.
    <Fact>
    Public Sub WriteOutputAndWriteAll()
        Using relay As New Relay("x20"), app As App = Config()
            Ui.Run(Sub() app.Form.ctrOp1Rst_X20.SelectedIndex = 0)
            Tab(app, 4)
            app.Press(app.Form.btnWriteOutputSet_X20, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 02 71 00 02 04 00 00 07 FF", relay.Log())
            app.Press(app.Form.btnWriteAllSet, "OK")
            Assert.Equal("Write OK", app.Status())
            For Each start In {"02 00", "02 0A", "02 30", "03 30", "03 40", "04 30", "04 40", "02 40", "02 71", "02 75", "02 7A", "02 7F"}
                Assert.Contains("TX 01 10 " & start, relay.Log())
            Next
            Assert.DoesNotContain("TX 01 90", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub SynchronizeAllRelaysBroadcastsTheClock()
        Using relay As New Relay("x20"), app As App = Config()
            app.Press(app.Form.btnSynAllRelay_X20)
            Assert.Equal("Synchronize date && time command sent", app.Status())
            Assert.Equal(6, Count(relay.Log(), "RX 00 10 02 06 00 04 08"))
            Assert.Contains("# clock set to " & Now.ToString("yyyy-MM-dd"), relay.Log())
            Assert.DoesNotContain("TX", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub SynchronizeChoiceComesBackOnReopenAndRestart()
        For Each choice In {False, True}
            Using app As App = Config()
                Ui.Run(Sub() app.Form.ctrSynTime_X20.Checked = choice)
                app.Open("GrpX20", "X20_Config")
                Assert.Equal(choice, Ui.Run(Function() app.Form.ctrSynTime_X20.Checked))
            End Using
            Using app As App = Config()
                Assert.Equal(choice, Ui.Run(Function() app.Form.ctrSynTime_X20.Checked))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub UpdateNowShowsStatusAndRecords()
        Using relay As New Relay("x20", Records), app As New App()
            app.Open("GrpX20", "X20_Status")
            app.Press(app.Form.BtnUpdateStatus_X20)
            Assert.Equal("Read OK", app.Status())
            Dim f As FrmMain = app.Form
            Assert.Equal({"0.50", "0.50", "0.50", "Off", "Off", "Off", "1", ""}, Ui.Run(Function() {f.lbl_I0_X20.Text, f.lbl_I0_Max_X20.Text, f.lbl_I0_Avg_X20.Text,
                f.lbl_Input1_X20.Text, f.lbl_Rly1_X20.Text, f.lbl_Rly2_X20.Text, f.lbl_ActiveGrp_X20.Text, f.lbl_TripLED_X20.Text}))
            Relay.WaitFor(Function() Ui.Run(Function() f.lbl_AlrmLED_X20.Text) = "ALARM/START", 2)
            Assert.Equal(4, Ui.Run(Function() f.GridEX_AlarmRecX20.RecordCount))
            Assert.Equal(" 1. 02/05/24 08:15:30.250, tI> Trip, L1", Ui.Run(Function() f.GridEX_AlarmRecX20.CurrentRow.Cells("Records").Value))
        End Using
    End Sub

    ' The grid shows 50 slots and the status read fills 30: the rest must not keep an event read's records.
    <Fact>
    Public Sub AlarmGridShowsNoRecordsOfAnEarlierEventRead()
        Dim recs As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(recs, Enumerable.Range(10, 40).Select(Function(m) "event 2024-04-01 10:" & m & ":00 14 0x0311").Concat({"alarm 2024-05-02 08:15:30 2 1"}))
        Using relay As New Relay("x20", "--records " & recs), app As New App()
            app.Open("GrpX20", "X20_EventRecords")
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            Assert.Equal("40", Ui.Run(Function() app.Form.txtTotEventRecords.Text))
            app.Open("GrpX20", "X20_Status")
            app.Press(app.Form.BtnUpdateStatus_X20)
            Assert.Equal(1, Ui.Run(Function() app.Form.GridEX_AlarmRecX20.RecordCount))
        End Using
        IO.File.Delete(recs)
    End Sub

    <Fact>
    Public Sub AutoUpdatePollsAtTheSavedInterval()
        Using relay As New Relay("x20"), app As New App()
            app.Open("GrpX20", "X20_Status")
            Ui.Run(Sub() app.Form.ctrAutoUpdate_X20.Checked = True)
            Assert.Equal(500, Ui.Run(Function() app.Form.Timer3.Interval))
            Relay.WaitFor(Function() Count(relay.Log(), "RX 01 03 00 10") >= 3, 5)
            Ui.Run(Sub() app.Form.ctrAutoUpdateInterval_X20.Value = 1D)
            Assert.Equal(1000, Ui.Run(Function() app.Form.Timer3.Interval))
            Ui.Run(Sub() app.Form.ctrAutoUpdate_X20.Checked = False)
            Assert.False(Ui.Run(Function() app.Form.Timer3.Enabled))
        End Using
        Using app As New App()
            app.Open("GrpX20", "X20_Status")
            Assert.Equal(1D, Ui.Run(Function() app.Form.ctrAutoUpdateInterval_X20.Value))
            Assert.False(Ui.Run(Function() app.Form.ctrAutoUpdate_X20.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub ResetMaxAvgDeleteAndExportRecords()
        Using relay As New Relay("x20", Records), app As New App()
            app.Open("GrpX20", "X20_Status")
            app.Press(app.Form.btnRstMaxAvg_X20)
            Assert.Equal("Reset Maximum && Average OK", app.Status())
            Assert.Contains("# max/avg reset", relay.Log())
            Dim file As String = relay.Dir & "/alarms.rtf"
            app.Press(app.Form.ExportRecordsToolStripMenuItem, file)
            Assert.Contains("1\cell 02/05/24\cell 08:15:30.250\cell tI> Trip, L1\cell", IO.File.ReadAllText(file))
            Ui.Run(Sub()
                       Dim rows As DataGridView = Ui.Find(Of DataGridView)(app.Form.GridEX_AlarmRecX20)(0)
                       rows.CurrentCell = rows.Rows(1).Cells(0)
                   End Sub)
            app.Press(app.Form.btnDeleteSelectedRCRD_X20)
            Assert.Equal("Delete 1 Record OK", app.Status())
            Assert.Contains("# alarm record 2 deleted", relay.Log())
            Assert.Equal(3, Ui.Run(Function() app.Form.GridEX_AlarmRecX20.RecordCount))
            app.Press(app.Form.btnDeleteAllRCRD_X20)
            Assert.Contains("# all alarm records deleted", relay.Log())
            Assert.Equal(0, Ui.Run(Function() app.Form.GridEX_AlarmRecX20.RecordCount))
            Assert.Equal("NORMAL", Ui.Run(Function() app.Form.lbl_TripLED_X20.Text))
        End Using
    End Sub

    ' A relay that answers with another model's code is given up on at the first answer (2).
    <Fact>
    Public Sub WrongModelStopsEveryJobAtOnce()
        Using relay As New Relay("x20", "--fault wrong-model"), app As App = Config()
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Tab(app, 4)
            app.Press(app.Form.btnWriteOutputSet_X20, "OK")
            Assert.Equal("Error! Wrong target relay!", app.Status())
            app.Open("GrpX20", "X20_Status")
            Ui.Run(Sub() app.Form.ctrAutoUpdate_X20.Checked = True)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.False(Ui.Run(Function() app.Form.ctrAutoUpdate_X20.Checked Or app.Form.Timer3.Enabled))
            Assert.Equal(3, Count(relay.Log(), "RX 01 03 00 00 00 04"))
            Assert.Equal(3, Count(relay.Log(), "RX "))
        End Using
    End Sub

    <Fact>
    Public Sub SilentOrLockedRelayGivesErrors()
        Using relay As New Relay("x20", "--fault silent"), app As New App()
            app.Open("GrpX20", "X20_Status")
            app.Press(app.Form.BtnUpdateStatus_X20)
            Assert.Equal("Read Error", app.Status())
            Assert.Equal(6, Count(relay.Log(), "RX 01 03 00 00 00 04"))
        End Using
        Using relay As New Relay("x20", "--fault write-locked"), app As App = Config()
            Tab(app, 4)
            app.Press(app.Form.btnWriteOutputSet_X20, "OK")
            Assert.Equal("Write Error", app.Status())
            Assert.Equal(11, Count(relay.Log(), "RX 01 10 02 71"))
            Assert.DoesNotContain("RX 01 10 02 75", relay.Log())
        End Using
    End Sub

End Class
