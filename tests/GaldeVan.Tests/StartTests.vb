' The start: the sidebar each start shows, and a sidebar click showing its page.
Public Class StartTests

    Private Shared Function Visible(ByVal app As App, ByVal group As String) As Boolean
        Return Ui.Run(Function() app.Form.explorerBarHome.Groups(group).Visible)
    End Function

    <Fact>
    Public Sub DefaultStartShowsTheX60Sidebar()
        Using app As New App()
            Assert.Equal("GaldeVan for X-Series Products", Ui.Run(Function() app.Form.Text))
            Assert.Equal("X60", Ui.Run(Function() app.Form.explorerBarHome.Groups("GrpMK2200L").Text))
            For Each g In {"GrpMK2200L", "GrpX30", "GrpX20", "GrpX10", "GrpAdmin"}
                Assert.True(Visible(app, g), g)
            Next
            Assert.False(Visible(app, "GrpX15"))
            Assert.False(Visible(app, "GrpMerCsELR"))
        End Using
    End Sub

    <Fact>
    Public Sub X15StartShowsTheX15Group()
        Using app As New App("X15")
            Assert.True(Visible(app, "GrpX15"))
            Assert.False(Visible(app, "GrpMK2200L"))
        End Using
    End Sub

    <Fact>
    Public Sub SidebarClickShowsItsPage()
        Using app As New App()
            app.Open("GrpX30", "X30_Config")
            Assert.True(Ui.Run(Function() app.Form.UiTab1.TabPages("X30_Config").TabVisible And app.Form.UiTab1.TabPages("X30_Config").Selected))
            Assert.False(Ui.Run(Function() app.Form.UiTab1.TabPages("MK2200L_Status").TabVisible))
        End Using
    End Sub

    <Fact>
    Public Sub CommSettingDialogStoresTheChoice()
        Using app As New App()
            Try
                app.Press(app.Form.tsbCommSetting, New Action(Of Form)(Sub(f)
                                                                         CType(f, Frm_comm_setting).ctrRelayAddress.Value = 7
                                                                         CType(f, Frm_comm_setting).ctrParity.SelectedIndex = 0
                                                                         CType(f, Frm_comm_setting).ctrBtnOK.PerformClick()
                                                                     End Sub))
                Assert.EndsWith(", None, 1, Address 7", Ui.Run(Function() app.Form.StatusLabel2.Text))
                Read_Comm_setting()
                Assert.Equal(7UI, RelayAddress)
            Finally
                RelayAddress = 1 : Parity = 1
                WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "RelayAddress", 1)
                WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "Parity", 1)
            End Try
        End Using
    End Sub

End Class
