' The X15 variant (argument X15, stand-in x15): its status page (update, auto update, alarm-record
' deletes, remote EDM) and configuration page (read, the writes, clock sync, date/time formats),
' then a write-locked, a wrong and a silent relay.
Public Class X15Tests

    Private Shared ReadOnly Records As String = "--records " & Relay.Root & "/stubs/RelaySim/records.txt"

    Private Shared Function Rows(ByVal app As App) As Integer
        Return Ui.Run(Function() app.Form.GridEX_AlarmRecX15.RecordCount)
    End Function

    <Fact>
    Public Sub UpdateNowFillsTheStatusPage()
        Using relay As New Relay("x15", Records), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            app.Press(app.Form.BtnUpdateStatus_X15)
            Assert.Equal("Read OK", app.Status())
            Assert.Equal(3, Rows(app))
            Assert.StartsWith("0.02", Ui.Run(Function() app.Form.lbl_I0_X15.Text))
            Assert.Contains("RX 01 03 00 10 00 08", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub AutoUpdatePollsWithTimerX15AndIsRestored()
        Using relay As New Relay("x15"), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            Ui.Run(Sub() app.Form.ctrAutoUpdate_X15.Checked = True)
            Assert.Equal("Read OK", app.Status())
            Assert.True(Ui.Run(Function() app.Form.TimerX15.Enabled And Not app.Form.TimerX10.Enabled And Not app.Form.BtnUpdateStatus_X15.Enabled))
            Ui.Run(Sub() app.Form.TimerX15.Enabled = False)
            app.Open("GrpX15", "X15_Status")
            Assert.True(Ui.Run(Function() app.Form.TimerX15.Enabled And Not app.Form.TimerX10.Enabled))
            Ui.Run(Sub() app.Form.ctrAutoUpdate_X15.Checked = False)
            Assert.False(Ui.Run(Function() app.Form.TimerX15.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteSelectedThenAllAlarmRecords()
        Using relay As New Relay("x15", Records), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            app.Press(app.Form.BtnUpdateStatus_X15)
            app.Press(app.Form.btnDeleteSelectedRCRD_X15)
            Assert.Equal("Delete 1 Record OK", app.Status())
            Assert.Equal(2, Rows(app))
            Assert.Contains("alarm record 1 deleted", relay.Log())
            app.Press(app.Form.btnDeleteAllRCRD_X15)
            Assert.Equal("Clear All Command Sent", app.Status())
            Assert.Equal(0, Rows(app))
            Assert.Contains("all alarm records deleted", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub RemoteEdmSwitchesTheRelaysEdmAfterConfirming()
        Using relay As New Relay("x15"), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            Assert.Equal({"Turn EDM on?"}, app.Press(app.Form.tsbRemoteEDM, "OK"))
            Assert.Equal("Remote EDM On OK", app.Status())
            Assert.Contains("RX 01 10 02 17 00 01 02 00 01", relay.Log())
            Assert.Equal({"Turn EDM off?"}, app.Press(app.Form.tsbRemoteEDM, "Cancel"))
            Assert.DoesNotContain("RX 01 10 02 17 00 01 02 00 00", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub RemoteTripTripsTheRelayAndShowsIt()
        Using relay As New Relay("x15"), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            Assert.Equal({"Send remote trip command to relay?"}, app.Press(app.Form.tsbRemoteTrip, "OK"))
            Assert.Equal("Remote Trip OK", app.Status())
            Assert.Contains("RX 01 06 01 00 01 00", relay.Log())
            Assert.Equal("TRIP", Ui.Run(Function() app.Form.lbl_TripLED_X15.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ReadSettingsShowsTheRelayClockOnTheX15Page()
        Using relay As New Relay("x15"), app As New App("X15")
            app.Open("GrpX15", "X15_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read OK", app.Status())
            Assert.Equal(Now.ToString("dd/MM/yyyy"), Ui.Run(Function() app.Form.ctrReadDate_X15.Text))
            Assert.Equal("Last Read Date: ", Ui.Run(Function() app.Form.ctrReadDate_X10.Text))
            ' The stand-in's EDM is off: its monitor rate is greyed.
            Assert.False(Ui.Run(Function() app.Form.ctrEDM_Enable_X15.Checked Or app.Form.ctrMonitorRate_X15.Enabled))
            Ui.Run(Sub()
                       app.Form.ctrDateFormat_X15.SelectedIndex = 1
                       app.Form.ctrTimeFormat_X15.SelectedIndex = 0
                   End Sub)
            Assert.Equal(Now.ToString("MM/dd/yyyy"), Ui.Run(Function() app.Form.ctrReadDate_X15.Text))
            Assert.Matches("[AP]M$", Ui.Run(Function() app.Form.ctrReadTime_X15.Text))
        End Using
    End Sub

    <Fact>
    Public Sub EachWriteButtonWritesItsBlocks()
        Using relay As New Relay("x15"), app As New App("X15")
            app.Open("GrpX15", "X15_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Ui.Run(Sub() app.Form.ctrEDM_Enable_X15.Checked = True)
            Assert.True(Ui.Run(Function() app.Form.ctrMonitorRate_X15.Enabled))
            For Each b In {app.Form.btnWriteConfSet_X15, app.Form.btnWriteProGrp1Set_X15, app.Form.btnWriteProGrp2Set_X15,
                           app.Form.btnWriteInputSet_X15, app.Form.btnWriteOutputSet_X15}
                Ui.Run(Sub() CObj(b.Parent.Parent).Selected = True) ' the button's inner tab
                Assert.Single(app.Press(b, "OK"))
                Assert.Equal("Write OK", app.Status())
            Next
            Dim log = relay.Log()
            For Each frame In {"RX 01 10 02 04 00 02", "RX 01 10 02 0A 00 06", "RX 01 10 02 17 00 02 04 00 01 00 01",
                               "RX 01 10 03 00", "RX 01 10 03 08", "RX 01 10 04 00", "RX 01 10 04 08", "RX 01 10 02 40", "RX 01 10 02 75"}
                Assert.Contains(frame, log)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SyncClockAndWriteAll()
        Using relay As New Relay("x15"), app As New App("X15")
            app.Open("GrpX15", "X15_Config")
            app.Press(app.Form.btnSynAllRelay_X15)
            Assert.Equal("Synchronize date && time command sent", app.Status())
            Assert.Contains("RX 00 10 02 06 00 04 08", relay.Log())
            app.Press(app.Form.btnWriteAllSet, "OK")
            Assert.Equal("Write OK", app.Status())
            Assert.Contains("RX 01 10 02 75", relay.Log())
        End Using
    End Sub

    ' A relay whose status bit 10 is set refuses writes: nothing is sent to it.
    <Fact>
    Public Sub WriteLockedRelayGetsNoWrite()
        Using relay As New Relay("x15", "--fault write-locked"), app As New App("X15")
            app.Open("GrpX15", "X15_Config")
            app.Press(app.Form.btnWriteConfSet_X15, "OK")
            Assert.Equal("Write Error", app.Status())
            app.Press(app.Form.btnSynAllRelay_X15)
            Assert.Equal("Write Error", app.Status())
            app.Open("GrpX15", "X15_Status")
            Assert.Empty(app.Press(app.Form.tsbRemoteEDM))
            Assert.Equal("Write Error", app.Status())
            Assert.DoesNotMatch("RX 0[01] 10", relay.Log())
        End Using
    End Sub

    ' An X10 answers the model probe with another code: every X15 job stops before writing.
    <Fact>
    Public Sub WrongModelIsRefused()
        Using relay As New Relay("x10"), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            app.Press(app.Form.BtnUpdateStatus_X15)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.Empty(app.Press(app.Form.tsbRemoteEDM))
            Assert.Equal("Error! Wrong target relay!", app.Status())
            app.Open("GrpX15", "X15_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            app.Press(app.Form.btnWriteProGrp1Set_X15, "OK")
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.DoesNotContain("RX 01 10", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub SilentRelayGivesErrors()
        Using relay As New Relay("x15", "--fault silent"), app As New App("X15")
            app.Open("GrpX15", "X15_Status")
            app.Press(app.Form.BtnUpdateStatus_X15)
            Assert.Equal("Read Error", app.Status())
            Assert.Empty(app.Press(app.Form.tsbRemoteEDM))
            Assert.Equal("Write Error", app.Status())
        End Using
    End Sub

End Class
