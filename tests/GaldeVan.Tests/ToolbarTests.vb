' The toolbar: settings files, Excel export, relay password reset, remote trip, help, about and the
' export of the status page's alarm records.
Imports System.IO

Public Class ToolbarTests

    Private Shared Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "gvtool." & Guid.NewGuid().ToString("N") & ext)
    End Function

    <Fact>
    Public Sub SavedSettingFileLoadsBack()
        Using relay As New Relay("x30"), app As New App()
            Dim f = TempFile(".dat")
            app.Open("GrpX30", "X30_Config")
            Ui.Run(Sub() app.Form.ctrILowThreshold_G1_X30.Value = 3D)
            app.Press(app.Form.tsbSave, f)
            Assert.Equal("File Saving OK", app.Status())
            Dim lines = File.ReadAllLines(f)
            Assert.Equal("X-Series V1.0 Setting File", lines(0))
            Assert.Equal(105, lines.Length)
            Ui.Run(Sub() app.Form.ctrILowThreshold_G1_X30.Value = 4D)
            app.Press(app.Form.tsbLoad, f)
            Assert.Equal("File Loading OK", app.Status())
            Assert.Equal(3D, Ui.Run(Function() app.Form.ctrILowThreshold_G1_X30.Value))
        End Using
    End Sub

    ' A file whose phase IDMT curve lies past the five curves loads the last curve.
    <Fact>
    Public Sub SettingFileCurvePastTheListLoadsTheLastCurve()
        Using relay As New Relay("x30"), app As New App()
            Dim f = TempFile(".dat")
            app.Open("GrpX30", "X30_Config")
            app.Press(app.Form.tsbSave, f)
            Dim lines = File.ReadAllLines(f), sum As UInteger = 0
            lines(23) = "5"
            For i = 2 To 103
                sum += CUInt(lines(i))
            Next
            lines(104) = CStr((Not sum) And &HFFFFUI)
            File.WriteAllLines(f, lines)
            app.Press(app.Form.tsbLoad, f)
            Assert.Equal("File Loading OK", app.Status())
            Assert.Equal(4, Ui.Run(Function() app.Form.ctrILowIDMTCurve_G1_X30.SelectedIndex))
        End Using
    End Sub

    ' The X10 file has its own, shorter layout; a file of the other layout is refused on the X10
    ' page, and a changed value fails either layout's checksum.
    <Fact>
    Public Sub SettingFileChecksumAndLayout()
        Using relay As New Relay("x10"), app As New App()
            Dim x10 = TempFile(".dat"), x30 = TempFile(".dat")
            app.Open("GrpX10", "X10_Config")
            Dim delay = app.Form.nudTimeDelay_G1_P1_X10, before = Ui.Run(Function() delay.Value)
            app.Press(app.Form.tsbSave, x10)
            Assert.Equal(2 + 46 + 1, File.ReadAllLines(x10).Length)
            Ui.Run(Sub() delay.Value = delay.Maximum)
            app.Press(app.Form.tsbLoad, x10)
            Assert.Equal("File Loading OK", app.Status())
            Assert.Equal(before, Ui.Run(Function() delay.Value))

            app.Open("GrpX30", "X30_Config")
            app.Press(app.Form.tsbSave, x30)
            app.Open("GrpX10", "X10_Config")
            Assert.Equal({"File Error"}, app.Press(app.Form.tsbLoad, x30, "OK"))
            Assert.Equal("File Loading Error", app.Status())

            For Each f In {x10, x30}
                Dim lines = File.ReadAllLines(f)
                lines(2) = CStr(CInt(lines(2)) + 1)
                File.WriteAllLines(f, lines)
            Next
            Assert.Equal({"File Error"}, app.Press(app.Form.tsbLoad, x10, "OK"))
            app.Open("GrpX30", "X30_Config")
            Assert.Equal({"File Error"}, app.Press(app.Form.tsbLoad, x30, "OK"))
        End Using
    End Sub

    <Fact>
    Public Sub ExportToExcelWritesTheSettings()
        Using relay As New Relay("x30"), app As New App()
            Dim f = TempFile(".csv")
            app.Open("GrpX30", "X30_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Dim boxes = app.Press(app.Form.tsbExportToExcel, "Yes", f)
            Assert.StartsWith("No Microsoft Excel installed", boxes.Single())
            Dim text = File.ReadAllText(f)
            Assert.Contains("""Line CT"",""" & Ui.Run(Function() app.Form.ctrLCTPri_X30.Value) & " A""", text)
        End Using
    End Sub

    ' On a record page the grid is exported, and only when it has rows.
    <Fact>
    Public Sub ResetRelayPasswordSendsCommand7()
        Using relay As New Relay("x30"), app As New App()
            app.Open("GrpX30", "X30_Config")
            Assert.Equal({"Reset relay password to 0000?"}, app.Press(app.Form.tsbResetRelayPwd, "Cancel"))
            Assert.DoesNotContain("RX 01 06 01 00 07 00", relay.Log())
            app.Press(app.Form.tsbResetRelayPwd, "OK")
            Assert.Equal("Reset Password OK", app.Status())
            Assert.Contains("password reset", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub RemoteTripTripsTheRelay()
        Using relay As New Relay("x30"), app As New App()
            app.Open("GrpX30", "X30_Status")
            Assert.Equal({"Send remote trip command to relay?"}, app.Press(app.Form.tsbRemoteTrip, "OK"))
            Assert.Equal("Remote Trip OK", app.Status())
            Assert.Contains("RX 01 06 01 00 01 00", relay.Log())
            Assert.Contains("remote trip", relay.Log())
        End Using
    End Sub

    ' The trip is sent only to the model of the page and only after the user confirms; at access
    ' level 1 the button is there only when remote trip is allowed.
    <Fact>
    Public Sub RemoteTripChecksModelConfirmationAndAccess()
        Using relay As New Relay("x20", "--fault wrong-model"), app As New App()
            app.Open("GrpX20", "X20_Status")
            app.Press(app.Form.tsbRemoteTrip, "Cancel")
            Assert.DoesNotContain("RX 01 03 00 00", relay.Log())
            app.Press(app.Form.tsbRemoteTrip, "OK")
            Assert.Equal("Error! Wrong target relay!", app.Status())
            Assert.DoesNotContain("RX 01 06 01 00 01 00", relay.Log())
            Try
                access_level = 1 : allow_remote_trip = 0
                app.Open("GrpX20", "X20_Status")
                Assert.False(Ui.Run(Function() app.Form.tsbRemoteTrip.Enabled))
                allow_remote_trip = 1
                app.Open("GrpX20", "X20_Status")
                Assert.True(Ui.Run(Function() app.Form.tsbRemoteTrip.Enabled))
            Finally
                access_level = 0 : allow_remote_trip = 0
            End Try
        End Using
    End Sub

    ' The viewer stand-in (tests/run.sh names it in MONO_HELP_VIEWER) records the file and topic.
    <Fact>
    Public Sub HelpShowsTheTopicOfThePage()
        Using app As New App()
            Dim log = Environment.GetEnvironmentVariable("HELP_VIEWER_LOG"), help = app.Form.ToolStrip1.Items("tsbHelp")
            File.Delete(log)
            Dim items = {"MK2200L_Config", "MK2200L_Status"}
            For n = 1 To 2
                app.Open("GrpMK2200L", items(n - 1))
                Ui.Run(Sub() CType(help, ToolStripSplitButton).PerformButtonClick())
                Relay.WaitFor(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length = n)
            Next
            Dim calls = File.ReadAllLines(log)
            Assert.EndsWith("/HelpFile/HSA-MK2200.chm::/relayconfig.htm", calls(0))
            Assert.EndsWith("/HelpFile/HSA-MK2200.chm::/statusinfo.htm", calls(1))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndCopyright()
        Using app As New App()
            Dim boxes = Ui.Press(Sub() app.Form.tsmAbout.PerformClick(), "OK")
            Assert.Equal(Version & vbCr & "Copyright " & Copyright, boxes.Single())
        End Using
    End Sub

    <Fact>
    Public Sub ExportRecordsWritesTheAlarmRecords()
        Using relay As New Relay("x30", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App()
            Dim f = TempFile(".txt")
            app.Open("GrpX30", "X30_Status")
            app.Press(app.Form.BtnUpdateStatus_X30)
            app.Press(app.Form.tsbExportRecords, f)
            Assert.Equal("Export OK", app.Status())
            Assert.Contains("Group Change", File.ReadAllText(f))
        End Using
    End Sub

End Class
