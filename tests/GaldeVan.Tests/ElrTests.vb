' The earth-leakage relay variant (argument LanreBex_ELR, stand-in elr): its status page (update,
' auto update, clock sync, alarm-record deletes, export), then a wrong and a silent relay.
Public Class ElrTests
    Implements IDisposable

    Private Shared ReadOnly Records As String = "--records " & Relay.Root & "/stubs/RelaySim/records.txt"
    Private ReadOnly name As String = MyName

    ' The ELR start renames the program (MyName, a global): the name is put back for the next test.
    Public Sub Dispose() Implements IDisposable.Dispose
        MyName = name
    End Sub

    Private Shared Function Open(ByVal app As App) As App
        app.Open("GrpMerCsELR", "MerCs_ELR_Status")
        Return app
    End Function

    Private Shared Function Rows(ByVal app As App) As Integer
        Return Ui.Run(Function() app.Form.GridEX_AlarmRecMerCsELR.RecordCount)
    End Function

    <Fact>
    Public Sub UpdateNowFillsTheStatusPage()
        Using relay As New Relay("elr", Records), app As App = Open(New App("LanreBex_ELR"))
            Assert.False(Ui.Run(Function() app.Form.tsbRemoteEDM.Visible Or app.Form.tsbRemoteTrip.Visible))
            app.Press(app.Form.BtnUpdateStatus_MerCs_ELR)
            Assert.Equal("Read OK", app.Status())
            Assert.InRange(CInt(Ui.Run(Function() app.Form.lbl_CurrLeakage_MerCsELR.Text)), 24, 26)
            Assert.True(Ui.Run(Function() app.Form.lbl_TripLED_MerCsELR.Visible And app.Form.lbl_TripLED_MerCsELR.Text = "NORMAL"))
            Assert.Equal("Non Fail Safe 50Hz RMS 0 0", Ui.Run(Function() String.Join(" ", app.Form.lblContactMode_MerCsELR.Text, app.Form.lblOperatingFreq_MerCsELR.Text,
                                    app.Form.lblCurrDetectionMode_MerCsELR.Text, app.Form.lbl_I0_Setting_MerCs.Text, app.Form.lbl_TL0_Setting_MerCsELR.Text)))
            Assert.Equal(3, Rows(app))
            Assert.Contains("RX 01 03 30 0F 00 5A", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub AutoUpdatePollsWithTimer7()
        Using relay As New Relay("elr"), app As App = Open(New App("LanreBex_ELR"))
            ' An interval longer than a read, so that no tick has begun the next read when the
            ' status is looked at.
            Ui.Run(Sub() app.Form.ctrAutoUpdateInterval_MerCsELR.Value = 10D)
            Ui.Run(Sub() app.Form.ctrAutoUpdate_MerCsELR.Checked = True)
            Assert.Equal("Read OK", app.Status())
            Assert.True(Ui.Run(Function() app.Form.Timer7.Enabled And Not app.Form.BtnUpdateStatus_MerCs_ELR.Enabled))
            Ui.Run(Sub() app.Form.ctrAutoUpdateInterval_MerCsELR.Value = 0.5D)
            Ui.Run(Sub() app.Form.ctrAutoUpdate_MerCsELR.Checked = False)
            Assert.False(Ui.Run(Function() app.Form.Timer7.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub SyncClockBroadcastsTheTime()
        Using relay As New Relay("elr"), app As App = Open(New App("LanreBex_ELR"))
            app.Press(app.Form.btnSynAllRelay_MerCsELR)
            Assert.Equal("Synchronize date && time command sent", app.Status())
            Assert.Contains("RX 00 10 02 06 00 04 08", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteSelectedThenAllAlarmRecords()
        Using relay As New Relay("elr", Records), app As App = Open(New App("LanreBex_ELR"))
            app.Press(app.Form.BtnUpdateStatus_MerCs_ELR)
            ' The designer hides both buttons; shown here to click them.
            Ui.Run(Sub() app.Form.btnDeleteSelectedRCRD_MerCsELR.Visible = True)
            Ui.Run(Sub() app.Form.btnDeleteAllRCRD_MerCsELR.Visible = True)
            app.Press(app.Form.btnDeleteSelectedRCRD_MerCsELR)
            Assert.Equal("Delete 1 Record OK", app.Status())
            Assert.Equal(2, Rows(app))
            Assert.Contains("alarm record 1 deleted", relay.Log())
            app.Press(app.Form.btnDeleteAllRCRD_MerCsELR)
            Assert.Equal("Clear All Command Sent", app.Status())
            Assert.Equal(0, Rows(app))
        End Using
    End Sub

    <Fact>
    Public Sub ExportRecordsWritesTheList()
        Using relay As New Relay("elr", Records), app As App = Open(New App("LanreBex_ELR"))
            app.Press(app.Form.BtnUpdateStatus_MerCs_ELR)
            Dim file As String = relay.Dir & "/alarms.txt"
            app.Press(app.Form.tsbExportRecords, file)
            Assert.Equal("Export OK", app.Status())
            Assert.Contains("1. 02/05/24 08:15:30, tIo> Trip", IO.File.ReadAllText(file))
            app.Press(app.Form.tsbExportRecords, "Cancel")
            Assert.Equal("Export OK", app.Status())
        End Using
    End Sub

    <Fact>
    Public Sub WrongOrSilentRelayStopsTheRead()
        Using relay As New Relay("x10"), app As App = Open(New App("LanreBex_ELR"))
            Ui.Run(Sub() app.Form.ctrAutoUpdate_MerCsELR.Checked = True)
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.False(Ui.Run(Function() app.Form.ctrAutoUpdate_MerCsELR.Checked Or app.Form.Timer7.Enabled))
            Assert.DoesNotContain("RX 01 03 00 10", relay.Log())
        End Using
        Using relay As New Relay("elr", "--fault silent"), app As App = Open(New App("LanreBex_ELR"))
            app.Press(app.Form.BtnUpdateStatus_MerCs_ELR)
            Assert.Equal("Read Error", app.Status())
        End Using
    End Sub

End Class
