' The X30 pages against the relay stand-in (model x30): each write of the Configuration page, the
' clock and its saved choice, and the Status Information page with its alarm records.
Imports System.IO

Public Class X30Tests

    Private Shared ReadOnly Records As String = Path.Combine(Relay.Root, "stubs/RelaySim/records.txt")

    ' Each test starts with Auto Update off, whatever an earlier one saved.
    Public Sub New()
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "AutoUpdate_X30", 0)
    End Sub

    ' The Configuration page, read from the relay.
    Private Shared Function ReadConfig(ByVal app As App) As FrmMain
        app.Open("GrpX30", "X30_Config")
        app.Press(app.Form.btnReadFrmRelay)
        Assert.Equal("Read OK", app.Status())
        Return app.Form
    End Function

    <Fact>
    Public Sub WriteConfigurationWithSyncSendsTheShownValuesAndTheClock()
        Using relay As New Relay("x30"), app As New App()
            Dim f = ReadConfig(app)
            Ui.Run(Sub()
                       f.ctrLCDOnTime_X30.Value = 45
                       f.ctrDmdNo_X30.Checked = True
                       f.ctrCLPU_ILow_X30.Checked = True
                       f.ctrSynTime_X30.Checked = True
                   End Sub)
            Assert.Equal({"Write Configuration settings to relay?"}, app.Press(f.btnWriteConfSet_X30, "OK"))
            Assert.Equal("Write OK", app.Status())
            Dim log = relay.Log()
            Assert.Contains("RX 01 10 02 0A 00 06 0C 00 01 00 00 00 00 00 2D 00 01 00 00", log)
            Assert.Contains("RX 01 10 02 20 00 03 06 00 00 00 64 03 E8", log) ' demand off
            Assert.Contains("RX 01 10 02 30 00 03 06 00 C8 03 E8 00 01", log) ' cold load on I>
            Assert.Contains("RX 01 10 02 06 00 04 08", log)
            Assert.Contains("# clock set to " & Now.ToString("yyyy-MM-dd"), log)
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfigurationWithoutSyncLeavesTheClock()
        Using relay As New Relay("x30"), app As New App()
            Dim f = ReadConfig(app)
            Ui.Run(Sub() f.ctrSynTime_X30.Checked = False)
            app.Press(f.btnWriteConfSet_X30, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 02 30 00 03", relay.Log())
            Assert.DoesNotContain("RX 01 10 02 06", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub WriteGroup1SendsTheShownValues()
        Using relay As New Relay("x30"), app As New App()
            Dim f = ReadConfig(app)
            Ui.Run(Sub() f.ctrILowThreshold_G1_X30.Value = 2.5D)
            Ui.Run(Sub() f.UiTabPage15.Selected = True) ' its tab, as the user clicks it
            app.Press(f.btnWriteProGrp1Set_X30, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 03 10 00 06 0C 00 01 00 FA 00 01 00 64 00 00 00 14", relay.Log())
        End Using
    End Sub

    ' Group 2 has the stages of group 1: the read shows them all and the write sends them all.
    <Fact>
    Public Sub Group2ShowsAndWritesEveryStage()
        Using relay As New Relay("x30"), app As New App()
            Dim f = ReadConfig(app)
            Assert.Equal(2D, Ui.Run(Function() f.ctrILowThreshold_G2_X30.Value))
            Assert.Equal("IDMT", Ui.Run(Function() f.ctrILowDlyType_G2_X30.Text))
            Assert.Equal(5D, Ui.Run(Function() f.ctrIHighThreshold_G2_X30.Value))
            Assert.True(Ui.Run(Function() f.ctrIxHighNo_G2_X30.Checked))
            Assert.Equal(80D, Ui.Run(Function() f.ctrThml_Alrm_G2_X30.Value))
            Assert.Equal(0.2D, Ui.Run(Function() f.ctrEFLowThreshold_G2_X30.Value))
            Ui.Run(Sub()
                       f.ctrILowThreshold_G2_X30.Value = 3D
                       f.ctrThml_Alrm_G2_X30.Value = 90D
                       f.ctrEFLowThreshold_G2_X30.Value = 0.3D
                   End Sub)
            Ui.Run(Sub() f.UiTabPage16.Selected = True) ' its tab, as the user clicks it
            app.Press(f.btnWriteProGrp2Set_X30, "OK")
            Assert.Equal("Write OK", app.Status())
            Dim log = relay.Log()
            Assert.Contains("RX 01 10 04 00 00 06 0C 00 01 00 64 00 64 00 64 00 64 00 5A", log)
            Assert.Contains("RX 01 10 04 10 00 06 0C 00 01 01 2C 00 01 00 64 00 00 00 14", log)
            Assert.Contains("RX 01 10 04 20 00 0E 1C 00 01 01 F4 00 0A", log)
            Assert.Contains("RX 01 10 04 30 00 06 0C 00 01 00 1E", log)
        End Using
    End Sub

    <Fact>
    Public Sub WriteInputSendsTheShownValues()
        Using relay As New Relay("x30"), app As New App()
            Dim f = ReadConfig(app)
            Ui.Run(Sub()
                       f.ctrIp1Func_X30.SelectedIndex = 3
                       f.ctrIp1Type_X30.SelectedIndex = 0
                       f.ctrIp1RstThml_X30.Checked = True
                   End Sub)
            Ui.Run(Sub() f.UiTabPage17.Selected = True) ' its tab, as the user clicks it
            app.Press(f.btnWriteInputSet_X30, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 02 40 00 0A 14 00 03 00 03 00 00 00 64 00 64 00 80", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub WriteOutputSendsTheShownValues()
        Using relay As New Relay("x30"), app As New App()
            Dim f = ReadConfig(app)
            Ui.Run(Sub() f.UiTabPage18.Selected = True) ' its tab, as the user clicks it
            Ui.Run(Sub()
                       f.ctrOp1Control_X30.Checked = False
                       f.ctrOp2Rst_X30.SelectedIndex = 0
                   End Sub)
            app.Press(f.btnWriteOutputSet_X30, "OK")
            Assert.Equal("Write OK", app.Status())
            ' IRF (0x26F) is not on the X30 page: it goes out as the last page read left it.
            Assert.Matches("RX 01 10 02 6F 00 04 08 00 0[01] 00 00 00 01 03 FF", relay.Log())
            Assert.Contains("RX 01 10 02 75 00 05 0A 00 01 00 00 07 FF", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub WriteAllSendsEverySection()
        Using relay As New Relay("x30"), app As New App()
            Dim f = app.Form
            app.Open("GrpX30", "X30_Config")
            app.Press(f.btnWriteAllSet, "OK")
            Assert.Equal("Write OK", app.Status())
            Dim log = relay.Log()
            For Each start In {"02 00", "02 0A", "02 20", "02 30", "03 00", "03 10", "03 20", "03 30", "03 40",
                               "04 00", "04 10", "04 20", "04 30", "04 40", "02 40", "02 6F", "02 75"}
                Assert.Contains("RX 01 10 " & start, log)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WriteRefusedByTheRelayGivesWriteError()
        Using relay As New Relay("x30", "--fault write-locked"), app As New App()
            Dim f = app.Form
            app.Open("GrpX30", "X30_Config")
            Ui.Run(Sub() f.UiTabPage16.Selected = True) ' its tab, as the user clicks it
            app.Press(f.btnWriteProGrp2Set_X30, "OK")
            Assert.Equal("Write Error", app.Status())
            Assert.Contains("RX 01 10 04 00", relay.Log())
            Assert.DoesNotContain("RX 01 10 04 10", relay.Log()) ' stops at the first refused block
        End Using
    End Sub

    ' The "Synchronize to Relay" choice is saved, comes back when the page opens again, and the
    ' broadcast sets the clock.
    <Fact>
    Public Sub SynchronizeChoiceComesBackAndSyncAllSetsTheClock()
        Using relay As New Relay("x30"), app As New App()
            Dim f = app.Form
            For Each choice In {True, False}
                app.Open("GrpX30", "X30_Config")
                Ui.Run(Sub() f.ctrSynTime_X30.Checked = choice)
                app.Open("GrpX30", "X30_Status")
                app.Open("GrpX30", "X30_Config")
                Assert.Equal(choice, Ui.Run(Function() f.ctrSynTime_X30.Checked))
            Next
            app.Press(f.btnSynAllRelay_X30)
            Assert.Equal("Synchronize date && time command sent", app.Status())
            Assert.Contains("RX 00 10 02 06 00 04 08", relay.Log())
            Assert.Contains("# clock set to " & Now.ToString("yyyy-MM-dd"), relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub UpdateNowShowsTheRelayStatus()
        Using relay As New Relay("x30", "--records " & Records), app As New App()
            Dim f = app.Form
            app.Open("GrpX30", "X30_Status")
            app.Press(f.BtnUpdateStatus_X30)
            Assert.Equal("Read OK", app.Status())
            Assert.Contains("RX 01 03 00 10 00 1F", relay.Log())
            Assert.Equal("", Ui.Run(Function() f.lbl_TripLED_X30.Text)) ' alarm records: not NORMAL
            Relay.WaitFor(Function() Ui.Run(Function() f.lbl_AlrmLED_X30.Text) = "ALARM/START", 3) ' Timer6
            Assert.Equal("Off", Ui.Run(Function() f.lbl_Rly1_X30.Text))
            Assert.Equal("Off", Ui.Run(Function() f.lbl_Input1_X30.Text))
            Assert.Equal("1", Ui.Run(Function() f.lbl_ActiveGrp_X30.Text))
            Assert.InRange(CDbl(Ui.Run(Function() f.lbl_IL1_X30.Text)), 12.2, 12.5)
            Assert.InRange(CDbl(Ui.Run(Function() f.lbl_IL2_Max_X30.Text)), 12.4, 12.6)
            Assert.InRange(CDbl(Ui.Run(Function() f.lbl_I0_Avg_X30.Text)), 0.49, 0.51)
            Assert.Equal(4, Ui.Run(Function() f.GridEX_AlarmRecX30.RecordCount))
            Assert.Equal(" 1. 02/05/24 08:15:30.250, tI> Trip, L1", Ui.Run(Function() f.GridEX_AlarmRecX30.CurrentRow.Cells("Records").Value))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateNowWithASilentRelayGivesReadError()
        Using relay As New Relay("x30", "--fault silent"), app As New App()
            app.Open("GrpX30", "X30_Status")
            app.Press(app.Form.BtnUpdateStatus_X30)
            Assert.Equal("Read Error", app.Status())
        End Using
    End Sub

    ' Auto Update reads on Timer2 at the interval shown; both are saved and come back.
    <Fact>
    Public Sub AutoUpdateReadsOnTimer2AndComesBack()
        Using relay As New Relay("x30"), app As New App()
            Dim f = app.Form
            app.Open("GrpX30", "X30_Status")
            Ui.Run(Sub()
                       f.ctrAutoUpdateInterval_X30.Value = 0.6D
                       f.ctrAutoUpdate_X30.Checked = True
                   End Sub)
            Assert.Equal(600, Ui.Run(Function() f.Timer2.Interval))
            Relay.WaitFor(Function() Split(relay.Log(), "RX 01 03 00 10 00 1F").Length > 3, 10)
            Assert.InRange(CDbl(Ui.Run(Function() f.lbl_IL1_X30.Text)), 12.2, 12.5)
            app.Open("GrpX30", "X30_Config")
            app.Open("GrpX30", "X30_Status")
            Assert.True(Ui.Run(Function() f.ctrAutoUpdate_X30.Checked And f.Timer2.Enabled))
            Assert.Equal(0.6D, Ui.Run(Function() f.ctrAutoUpdateInterval_X30.Value))
            Ui.Run(Sub() f.ctrAutoUpdate_X30.Checked = False)
            Assert.False(Ui.Run(Function() f.Timer2.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub AutoUpdateStopsAfterThreeFailedReads()
        Using relay As New Relay("x30", "--fault silent"), app As New App()
            Dim f = app.Form
            app.Open("GrpX30", "X30_Status")
            Ui.Run(Sub() f.ctrAutoUpdate_X30.Checked = True)
            Relay.WaitFor(Function() Not Ui.Run(Function() f.ctrAutoUpdate_X30.Checked), 15)
            Assert.False(Ui.Run(Function() f.Timer2.Enabled))
            Assert.Equal("Read Error", app.Status())
        End Using
    End Sub

    <Fact>
    Public Sub ResetMaxAvgSendsTheCommand()
        Using relay As New Relay("x30"), app As New App()
            app.Open("GrpX30", "X30_Status")
            app.Press(app.Form.btnRstMaxAvg_X30)
            Assert.Equal("Reset Maximum && Average OK", app.Status())
            Assert.Contains("RX 01 06 01 00 05 00", relay.Log())
            Assert.Contains("# max/avg reset", relay.Log())
        End Using
    End Sub

    ' Reads the status page and deletes its second record row with Clear Selected.
    Private Shared Sub DeleteSecondRow(ByVal app As App)
        Dim f = app.Form
        app.Open("GrpX30", "X30_Status")
        app.Press(f.BtnUpdateStatus_X30)
        Ui.Run(Sub()
                   Dim grid = CType(f.GridEX_AlarmRecX30.Controls(0), DataGridView)
                   grid.CurrentCell = grid.Rows(1).Cells(0)
               End Sub)
        app.Press(f.btnDeleteSelectedRCRD_X30)
    End Sub

    <Fact>
    Public Sub DeleteSelectedAndAllAlarmRecords()
        Using relay As New Relay("x30", "--records " & Records), app As New App()
            Dim f = app.Form
            DeleteSecondRow(app)
            Assert.Equal("Delete 1 Record OK", app.Status())
            Assert.Contains("# alarm record 2 deleted", relay.Log())
            Assert.Equal(3, Ui.Run(Function() f.GridEX_AlarmRecX30.RecordCount))
            app.Press(f.btnDeleteAllRCRD_X30)
            Assert.Equal("Clear All Command Sent", app.Status())
            Assert.Contains("# all alarm records deleted", relay.Log())
            Assert.Equal(0, Ui.Run(Function() f.GridEX_AlarmRecX30.RecordCount))
        End Using
    End Sub

    ' An empty slot before the selected record: the record the row shows is deleted.
    <Fact>
    Public Sub DeleteSelectedAfterAnEmptySlotDeletesTheRecordShown()
        Dim recs As String = Path.GetTempFileName()
        File.WriteAllLines(recs, {"alarm 2024-05-02 08:15:30.250 2 1", "alarm -", "alarm 2024-04-28 11:03:45.500 20 1"})
        Using relay As New Relay("x30", "--records " & recs), app As New App()
            DeleteSecondRow(app)
            Assert.Contains("# alarm record 3 deleted", relay.Log())
        End Using
    End Sub

    ' The context menu's export: RTF for a name ending in rtf, plain text otherwise.
    <Fact>
    Public Sub ExportAlarmRecordsFromTheContextMenu()
        Using relay As New Relay("x30", "--records " & Records), app As New App()
            Dim f = app.Form
            app.Open("GrpX30", "X30_Status")
            app.Press(f.BtnUpdateStatus_X30)
            app.Press(f.ExportRecordsToolStripMenuItem, relay.Dir & "/alarms.txt")
            Assert.Equal("Export OK", app.Status())
            Dim text = File.ReadAllLines(relay.Dir & "/alarms.txt")
            Assert.Equal("Alarm Records", text(0))
            Assert.Equal("2. 01/05/24 17:40:02.000, tI>> Trip,", text(4))
            app.Press(f.ExportRecordsToolStripMenuItem, relay.Dir & "/alarms.rtf")
            Dim rtf = File.ReadAllText(relay.Dir & "/alarms.rtf")
            Assert.StartsWith("{\rtf1", rtf)
            Assert.Contains("\cell 28/04/24\cell 11:03:45.500\cell Group Change,\cell", rtf)
        End Using
    End Sub

End Class
