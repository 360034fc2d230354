' The relay stand-in on the serial line: a read of the X30 settings, and a relay that never answers.
Public Class RelayTests

    <Fact>
    Public Sub X30ReadSettingsFillsTheControls()
        Using relay As New Relay("x30"), app As New App()
            app.Open("GrpX30", "X30_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read OK", app.Status())
            Assert.Equal(2D, Ui.Run(Function() app.Form.ctrILowThreshold_G1_X30.Value))
            Assert.Equal(5D, Ui.Run(Function() app.Form.ctrIHighThreshold_G1_X30.Value))
            Assert.Contains("RX 01 03 02 00", relay.Log())
        End Using
    End Sub

    <Fact>
    Public Sub SilentRelayGivesReadError()
        Using relay As New Relay("x30", "--fault silent"), app As New App()
            app.Open("GrpX30", "X30_Config")
            app.Press(app.Form.btnReadFrmRelay)
            Assert.Equal("Read Error", app.Status())
        End Using
    End Sub

End Class
