' The MK2200L/X60 pages against the relay stand-in: read, the writes, the sync choice, the status
' page and its commands.
Imports System.IO
Imports System.Reflection

Public Class MK2200LTests

    ' Every setting shown on the X60 Configuration page, by control name.
    Private Shared Function Shown(ByVal app As App) As Dictionary(Of String, String)
        Return Ui.Run(Function()
                          Dim d As New Dictionary(Of String, String)
                          For Each f As FieldInfo In GetType(FrmMain).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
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

    ' Brings the tab pages that hold a control to the front, as the user does, and tells whether it shows.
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

    <Fact>
    Public Sub ReadSettingsFillsEveryPage()
        Using relay As New Relay("mk2200l"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            Ui.Run(Sub()
                       Dim f = app.Form
                       f.ctrLCTPri_MK2200L.Value = 500 : f.ctrCLPULevel_MK2200L.Value = 300
                       f.ctrILowThreshold_G1_MK2200L.Value = 3 : f.ctrILowThreshold_G2_MK2200L.Value = 4
                       f.ctrEFHighThreshold_G2_MK2200L.Value = 2 : f.ctrIp1Func_MK2200L.SelectedIndex = 0
                       f.ctrOp2Func_MK2200L.SelectedIndex = 3
                   End Sub)
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read OK", app.Status())
            Dim s = Shown(app)
            Assert.Equal("100", s("ctrLCTPri_MK2200L"))
            Assert.Equal("200", s("ctrCLPULevel_MK2200L"))
            Assert.Equal("2", s("ctrILowThreshold_G1_MK2200L"))
            Assert.Equal("2", s("ctrILowThreshold_G2_MK2200L"))
            Assert.Equal("1", s("ctrEFHighThreshold_G2_MK2200L"))
            Assert.Equal("1", s("ctrIp1Func_MK2200L"))
            Assert.Equal("1", s("ctrOp2Func_MK2200L"))
            Assert.True(Reveal(app.Form.ctrIp1AuxTimer_MK2200L))
            Assert.False(Reveal(app.Form.ctrIp2AuxTimer_MK2200L))
            Assert.True(Reveal(app.Form.ctrOp2ILow_MK2200L))
        End Using
    End Sub

    Private Shared Sub WriteAndReadBack(ByVal model As String, ByVal change As Action(Of FrmMain), ByVal button As Func(Of FrmMain, Button), ByVal frames() As String)
        Using relay As New Relay(model), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Ui.Run(Sub() change(app.Form))
            Dim before = Shown(app)
            Dim boxes = Click(app, button(app.Form), "OK")
            Assert.Equal("Write OK", app.Status())
            For Each f In frames
                Assert.Contains("RX 01 10 " & f, relay.Log())
            Next
            app.Press(app.Form.btnReadFrmRelay)
            Dim after = Shown(app)
            For Each k In before.Keys
                Assert.True(before(k) = after(k), k & ": " & before(k) & " <> " & after(k))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WriteGroup2()
        WriteAndReadBack("x60", Sub(f)
                                    f.ctrILowThreshold_G2_MK2200L.Value = 3
                                    f.ctrThmlNo_G2_MK2200L.Checked = True
                                    f.ctrEFHighDly_G2_MK2200L.Value = 0.5D
                                End Sub, Function(f) f.btnWriteProGrp2Set_MK2200L, {"04 00 00 06", "04 10 00 06", "04 20 00 0E", "04 30 00 06", "04 40 00 03"})
    End Sub

    <Fact>
    Public Sub WriteGroup1()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrILowThreshold_G1_MK2200L.Value = 3
                                        f.ctrEFHighDly_G1_MK2200L.Value = 0.5D
                                    End Sub, Function(f) f.btnWriteProGrp1Set_MK2200L, {"03 00 00 06", "03 10 00 06", "03 20 00 0E", "03 30 00 06", "03 40 00 03"})
    End Sub

    <Fact>
    Public Sub WriteInput()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrIp1Func_MK2200L.SelectedIndex = 4
                                        f.ctrIp1BlkEFLow_MK2200L.Checked = False
                                        f.ctrIp2Func_MK2200L.SelectedIndex = 5
                                        f.ctrIp2TCSDly_MK2200L.Value = 2
                                    End Sub, Function(f) f.btnWriteInputSet_MK2200L, {"02 40 00 0A"})
    End Sub

    <Fact>
    Public Sub WriteOutput()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrOp2Func_MK2200L.SelectedIndex = 3
                                        f.ctrOp2CBFP_Dly_MK2200L.Value = 0.5D
                                        f.ctrOp4Func_MK2200L.SelectedIndex = 2
                                    End Sub, Function(f) f.btnWriteOutputSet_MK2200L, {"02 6F 00 04", "02 75 00 05", "02 7A 00 05", "02 7F 00 05"})
    End Sub

    <Fact>
    Public Sub WriteConfiguration()
        WriteAndReadBack("mk2200l", Sub(f)
                                        f.ctrLCTPri_MK2200L.Value = 400
                                        f.ctrCLPU_IHigh_MK2200L.Checked = True
                                        f.ctrSynTime_MK2200L.Checked = True
                                    End Sub, Function(f) f.btnWriteConfSet_MK2200L, {"02 00 00 06", "02 0A 00 06", "02 20 00 03", "02 30 00 03", "02 06 00 04"})
    End Sub

    <Fact>
    Public Sub WriteAll()
        WriteAndReadBack("x60", Sub(f)
                                    f.ctrLCTPri_MK2200L.Value = 400
                                    f.ctrILowThreshold_G2_MK2200L.Value = 3
                                    f.ctrIp2Func_MK2200L.SelectedIndex = 1
                                End Sub, Function(f) f.btnWriteAllSet, {"02 00 00 06", "03 00 00 06", "04 40 00 03", "02 40 00 0A", "02 7F 00 05"})
    End Sub

    <Fact>
    Public Sub StatusUpdateNow()
        Using relay As New Relay("mk2200l", "--records " & Relay.Root & "/stubs/RelaySim/records.txt"), app As New App()
            app.Open("GrpMK2200L", "MK2200L_Status")
            app.Press(app.Form.BtnUpdateStatus_MK2200L)
            Assert.Equal("Read OK", app.Status())
            Assert.Equal("1", Ui.Run(Function() app.Form.lbl_ActiveGrp_MK2200L.Text))
            Assert.Equal(4, Ui.Run(Function() app.Form.GridEX_AlarmRecMK2200L.RecordCount))
        End Using
    End Sub

End Class
