' The Fault Records and Event Records pages of each model against the relay stand-in seeded with
' records: Update Now, the fault detail, export to RTF/TXT and to Excel, and the rules they rest on.
Imports System.IO
Imports System.Reflection

Public Class RecordTests

    Private Shared ReadOnly Ocef() As String = {
        "fault 2024-05-02 08:15:30.250 0 0 1 0 45600 45600 1250 1240 50",
        "fault 2024-05-01 17:40:02.000 0 1 7 1 120000 120000 119000 121000 80",
        "event 2024-05-01 12:00:00.000 14 0x0311",
        "event 2024-04-30 06:30:10.125 30 1"}
    Private Shared ReadOnly El() As String = {
        "fault 2024-05-02 08:15:30.250 1 0 0 0 30 100 45",
        "fault 2024-04-20 22:10:05.750 2 1 1 1 300 500 0xFFFF",
        "event 2024-05-02 08:15:30.250 1 1",
        "event 2024-04-30 06:30:10.125 30 1"}

    ' The stand-in's --records option for a record file of these lines.
    Private Shared Function Seed(ByVal ParamArray lines() As String) As String
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllLines(file, lines)
        Return "--records " & file
    End Function

    ' The record texts a grid shows.
    Private Shared Function Rows(ByVal grid As Object) As String()
        Return Ui.Run(Function() CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0)).Trim()).ToArray())
    End Function

    ' Clicks row n of a grid, as the user does: the press selects the row, and the click that
    ' follows is handled as soon as the program lets messages run.
    Private Shared Sub ClickRow(ByVal grid As Control, ByVal n As Integer)
        Ui.Run(Sub()
                   Dim g As DataGridView = CType(grid.Controls(0), DataGridView)
                   Dim click As MethodInfo = GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                   g.BeginInvoke(New Action(Sub() click.Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})))
                   g.CurrentCell = g.Rows(n).Cells(0)
               End Sub)
    End Sub

    Private Shared Function TempDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
    End Function

    <Fact>
    Public Sub UpdateFaultRecordsListsTheRelaysFaults()
        Using relay As New Relay("mk2200l", Seed(Ocef)), app As New App("MK2200L")
            app.Open("GrpMK2200L", "MK2200L_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            Assert.Equal("Read OK", app.Status())
            Assert.Equal({"1. 02/05/24 08:15:30.250, tI> Trip,  L1, 456A", "2. 01/05/24 17:40:02.000, tI>> Trip,  L1 L2 L3, 1200A"}, Rows(app.Form.GridEX1))
            Assert.Equal("2", Ui.Run(Function() app.Form.txtTotFaultRecords.Text))
            Assert.Equal("X60 Fault Record", Ui.Run(Function() app.Form.UiTab1.TabPages("FaultRecords").Text))
            Assert.Contains("RX 01 03 10 00 00 50", relay.Log())
            Assert.Contains("RX 01 03 10 2D 00 50", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub UpdateEventRecordsListsTheRelaysEvents()
        Using relay As New Relay("x20", Seed(Ocef)), app As New App()
            app.Open("GrpX20", "X20_EventRecords")
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            Assert.Equal("Read OK", app.Status())
            Assert.Equal({"1. 01/05/24 12:00:00.000, Set Change, G1 I>", "2. 30/04/24 06:30:10.125, Input Activate, Input 1"}, Rows(app.Form.GridEX3))
            Assert.Equal("2", Ui.Run(Function() app.Form.txtTotEventRecords.Text))
            Assert.Contains("RX 01 03 20 E0 00 60", relay.Log())
            Assert.Contains("RX 01 03 20 F0 00 3C", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub ClickingAFaultShowsItsDetail()
        Using relay As New Relay("x30", Seed(Ocef)), app As New App()
            app.Open("GrpX30", "X30_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            Assert.Contains("Threshold: tI>, Source: L1", Rows(app.Form.GridEX2))
            ClickRow(app.Form.GridEX1, 1)
            Assert.Equal({"Date & Time: 01/05/24 17:40:02.000", "Threshold: tI>>, Source: L1 L2 L3", "Magnitude: 1200A", "Active Setting Group: 2",
                          "IL1 Magnitude: 1200A", "IL2 Magnitude: 1190A", "IL3 Magnitude: 1210A", "Io Magnitude: 0.80A"}, Rows(app.Form.GridEX2))
            Assert.Equal(Rows(app.Form.GridEX1)(1), Ui.Run(Function() CType(app.Form.GridEX1.Controls(0), DataGridView).Rows(1).Cells(0).ToolTipText.Trim()))
        End Using
    End Sub

    ' X10 and X15 relays answer in the 10-register fault layout: the list names the leakage
    ' element, the detail the X10 settings.
    <Theory>
    <InlineData("x10", "GrpX10", "X10")>
    <InlineData("x15", "GrpX15", "X15")>
    Public Sub X10FaultsListTheLeakageElementAndShowTheirDetail(ByVal model As String, ByVal group As String, ByVal key As String)
        Using relay As New Relay(model, Seed(El)), app As New App(key)
            app.Open(group, key & "_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            Assert.Equal({"1. 02/05/24 08:15:30.250, Leakage 1", "2. 20/04/24 22:10:05.750, Leakage 2"}, Rows(app.Form.GridEX1))
            Assert.Contains("RX 01 03 10 00 00 32", relay.Log())
            ClickRow(app.Form.GridEX1, 1)
            Assert.Equal({"Date & Time: 20/04/24 22:10:05.750", "Group: Group 2", "Frequency: 60Hz", "Sensing: Fundamental",
                          "In Threshold: 300mA", "Time Delay: 0.5s", "In Trip: Overflow"}, Rows(app.Form.GridEX2))
        End Using
    End Sub

    <Fact>
    Public Sub ExportRecordsWritesRtfAndTxt()
        Dim dir As String = TempDir()
        Using relay As New Relay("x60", Seed(Ocef)), app As New App()
            app.Open("GrpMK2200L", "MK2200L_EventRecords")
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            app.Press(app.Form.ExportRecordsToolStripMenuItem, dir & "/events.txt")
            Assert.Equal("Export OK", app.Status())
            Assert.Equal({"1. 01/05/24 12:00:00.000, Set Change, G1 I>", "2. 30/04/24 06:30:10.125, Input Activate, Input 1"}, File.ReadAllLines(dir & "/events.txt").Skip(3))
            app.Open("GrpMK2200L", "MK2200L_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            app.Press(app.Form.ExportRecordsToolStripMenuItem, dir & "/faults.rtf")
            Dim rtf As String = File.ReadAllText(dir & "/faults.rtf")
            Assert.StartsWith("{\rtf1", rtf)
            Assert.Contains("\b0 1\cell 02/05/24\cell 08:15:30.250\cell tI> Trip\cell L1\cell 456A\cell 1\cell 456A\cell 12.5A\cell 12.4A\cell 0.50A\cell\row", rtf)
            app.Press(app.Form.ExportRecordsToolStripMenuItem, "Cancel")
            Assert.Equal({"events.txt", "faults.rtf"}, Directory.GetFiles(dir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        End Using
    End Sub

    ' X10/X15 records are written with their own texts and units (mA).
    <Fact>
    Public Sub ExportRecordsOfAnX15RelayWritesItsTexts()
        Dim dir As String = TempDir()
        Using relay As New Relay("x15", Seed(El)), app As New App("X15")
            app.Open("GrpX15", "X15_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            app.Press(app.Form.ExportRecordsToolStripMenuItem, dir & "/faults.txt")
            Assert.Equal("1. 02/05/24 08:15:30.250,  Group 1 50Hz RMS, 30mA, 45mA", File.ReadAllLines(dir & "/faults.txt")(3))
            app.Open("GrpX15", "X15_EventRecords")
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            app.Press(app.Form.ExportRecordsToolStripMenuItem, dir & "/events.rtf")
            Assert.Contains(" 1\cell 02/05/24\cell 08:15:30.250\cell In1 alarm pickup\cell", File.ReadAllText(dir & "/events.rtf"))
        End Using
    End Sub

    <Fact>
    Public Sub ExportToExcelWritesTheRecordGrids()
        Dim dir As String = TempDir()
        Using relay As New Relay("x10", Seed(El)), app As New App("X10")
            app.Open("GrpX10", "X10_EventRecords")
            Assert.Equal({"There is no record to display!"}, app.Press(app.Form.tsbExportToExcel, "OK"))
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            app.Press(app.Form.tsbExportToExcel, "Yes", dir & "/events.csv")
            Assert.Equal({"""Records""", """  1. 02/05/24 08:15:30.250, In1 alarm pickup""", """  2. 30/04/24 06:30:10.125, Group group 2"""}, File.ReadAllLines(dir & "/events.csv"))
            app.Open("GrpX10", "X10_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            app.Press(app.Form.tsbExportToExcel, "Yes", dir & "/faults.csv")
            Assert.Equal(""" 2. 20/04/24 22:10:05.750, Leakage 2""", File.ReadAllLines(dir & "/faults.csv")(2))
        End Using
    End Sub

    ' Empty slots (day or code 0) and slots the display rejects (year past 2199, a code outside
    ' the text table) are skipped; the numbers keep the relay's record numbers.
    <Fact>
    Public Sub EmptyAndInvalidSlotsAreSkipped()
        Using relay As New Relay("x30", Seed("fault -", Ocef(0), "fault -", Ocef(1),
                                            "event 2250-01-01 00:00:00 14 0x0311", "event -", Ocef(2), "event 2024-05-01 12:00:00 99 0", Ocef(3))), app As New App()
            app.Open("GrpX30", "X30_EventRecords")
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            Assert.Equal({"3. 01/05/24 12:00:00.000, Set Change, G1 I>", "5. 30/04/24 06:30:10.125, Input Activate, Input 1"}, Rows(app.Form.GridEX3))
            Assert.Equal("2", Ui.Run(Function() app.Form.txtTotEventRecords.Text))
            app.Open("GrpX30", "X30_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            Assert.Equal({"2.", "4."}, Rows(app.Form.GridEX1).Select(Function(r) r.Substring(0, 2)))
            Assert.Equal("2", Ui.Run(Function() app.Form.txtTotFaultRecords.Text))
        End Using
    End Sub

    ' The relay's model answer, not the sidebar item, chooses the layout: an X15 relay read from
    ' the X20 page gives X10/X15 faults.
    <Fact>
    Public Sub TheRelaysModelChoosesTheLayout()
        Using relay As New Relay("x15", Seed(El)), app As New App()
            app.Open("GrpX20", "X20_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            Assert.Equal({"1. 02/05/24 08:15:30.250, Leakage 1", "2. 20/04/24 22:10:05.750, Leakage 2"}, Rows(app.Form.GridEX1))
            Assert.Contains("RX 01 03 10 2D 00 32", relay.Log())
        End Using
    End Sub

    ' Show_RCRD_value_X10 adds the state of each X10/X15 event code.
    <Fact>
    Public Sub X15EventTextsShowTheState()
        Using relay As New Relay("x15", Seed("event 2024-05-02 08:00:00 3 1", "event 2024-05-02 08:00:00 3 0", "event 2024-05-02 08:00:00 7 1",
                                            "event 2024-05-02 08:00:00 14 0", "event 2024-05-02 08:00:00 17 1", "event 2024-05-02 08:00:00 31 1",
                                            "event 2024-05-02 08:00:00 33 0x020A", "event 2024-05-02 08:00:00 35 1")), app As New App("X15")
            app.Open("GrpX15", "X15_EventRecords")
            app.Press(app.Form.BtnUpdateRecord_EventRecords)
            Assert.Equal({"ZCT connection fault", "ZCT connection fault reset", "In2 protection trip", "Relay 1 unlatch", "IRF relay energise",
                          "Protection frequency - 60Hz", "Remote data change - register 020AH", "Acknowledge alarm"},
                         Rows(app.Form.GridEX3).Select(Function(r) r.Substring(r.IndexOf(", ") + 2)))
        End Using
    End Sub

    ' The X10 page reads only an X10/X15 relay; a relay that does not answer gives Read Error.
    <Theory>
    <InlineData("--fault wrong-model")>
    <InlineData("--fault silent")>
    Public Sub WrongOrSilentRelayGivesReadError(ByVal fault As String)
        Using relay As New Relay("x10", fault & " " & Seed(El)), app As New App("X10")
            app.Open("GrpX10", "X10_FaultRecords")
            app.Press(app.Form.BtnUpdateRecord_FaultRecords)
            Assert.Equal("Read Error", app.Status())
            Assert.Equal(0, Ui.Run(Function() app.Form.GridEX1.RecordCount))
            Assert.DoesNotContain("RX 01 03 10", relay.Log())
        End Using
    End Sub

    ' A relay with device code 00020110 has its record dates shown in the Persian calendar.
    <Fact>
    Public Sub Device00020110ShowsPersianDates()
        Using relay As New Relay("mk2200l", "--code 00020110 " & Seed(Ocef)), app As New App("MK2200L")
            Try
                app.Open("GrpMK2200L", "MK2200L_EventRecords")
                app.Press(app.Form.BtnUpdateRecord_EventRecords)
                Assert.Equal("1. 1403 Ordibehesht 12 12:00:00.000, Set Change, G1 I>", Rows(app.Form.GridEX3)(0))
            Finally
                Ui.Run(Sub() DateFormat = 0)
            End Try
        End Using
    End Sub

End Class
