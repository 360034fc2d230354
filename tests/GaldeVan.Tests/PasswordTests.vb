Imports Microsoft.Win32

' Passwords: the login at start, and Administration > Change Password (master password, user
' password, allow remote trip), through the program's own dialogs and the registry values it keeps.
Public Class PasswordTests

    Private Const Key As String = "SOFTWARE\Microsoft\.NETFramework\Security"

    Private Shared Sub Store(ByVal name As String, ByVal value As Object)
        Registry.CurrentUser.CreateSubKey(Key).SetValue(name, value)
    End Sub

    ' The tests of a run share one registry: each leaves no password behind for the others' starts.
    Private Shared Sub Forget()
        Dim k As RegistryKey = Registry.CurrentUser.CreateSubKey(Key)
        For Each name In {"Shell", "version", "Policy", "Format"}
            k.DeleteValue(name, False)
        Next
        access_level = 0
        ' The dialogs are the program's default instances, owned by a FrmMain now disposed: disposed
        ' here too, so that none is left for the finalizer at the end of the run.
        Ui.Run(Sub()
                   With GaldeVan.My.MyProject.Forms
                       .PswdEnter = Nothing : .PswdOption = Nothing : .PswdChange = Nothing : .FrmPswdChangeUser = Nothing
                   End With
               End Sub)
    End Sub

    Private Shared Function Visible(ByVal app As App, ByVal group As String) As Boolean
        Return Ui.Run(Function() app.Form.explorerBarHome.Groups(group).Visible)
    End Function

    ' Administration > Change Password, with its dialogs acted on by the given acts.
    Private Shared Function ChangePassword(ByVal app As App, ByVal act As Action(Of PswdOption), ByVal ParamArray answers() As String) As List(Of String)
        Dialog(Of PswdOption)(act)
        Return Ui.Press(Sub() app.Form.explorerBarHome.Groups("GrpAdmin").Items("Password").PerformClick(), answers)
    End Function

    <Fact>
    Public Sub MasterPasswordLogsInAsAdministrator()
        Try
            Store("Shell", Text.Encoding.ASCII.GetBytes("adm1"))
            Using app As New App("", "adm1")
                Assert.True(app.Prompted)
                Assert.Empty(app.Texts)
                Assert.True(Ui.Run(Function() app.Form.Visible))
                Assert.Equal(0, access_level)
                Assert.True(Visible(app, "GrpAdmin"))
            End Using
        Finally
            Forget()
        End Try
    End Sub

    <Fact>
    Public Sub UserPasswordLogsInViewOnly()
        Try
            Store("Shell", Text.Encoding.ASCII.GetBytes("adm1"))
            Store("version", Text.Encoding.ASCII.GetBytes("usr1"))
            Store("Policy", -1)
            Using app As New App("", "usr1")
                Assert.True(app.Prompted And Ui.Run(Function() app.Form.Visible))
                Assert.Equal(1, access_level)
                Assert.False(Visible(app, "GrpAdmin"))
                app.Open("GrpX30", "X30_Config")
                Assert.False(Ui.Run(Function() app.Form.btnWriteAllSet.Enabled Or app.Form.btnWriteConfSet_X30.Enabled Or app.Form.btnWriteProGrp1Set_X30.Enabled Or app.Form.tsbSave.Enabled))
                Assert.True(Ui.Run(Function() app.Form.btnReadFrmRelay.Enabled))
            End Using
        Finally
            Forget()
        End Try
    End Sub

    ' A wrong password, and the user password while the user password is disabled, close the program.
    <Theory>
    <InlineData("nope", -1)>
    <InlineData("usr1", 0)>
    Public Sub WrongPasswordCloses(ByVal password As String, ByVal policy As Integer)
        Try
            Store("Shell", Text.Encoding.ASCII.GetBytes("adm1"))
            Store("version", Text.Encoding.ASCII.GetBytes("usr1"))
            Store("Policy", policy)
            Using app As New App("", password, "OK")
                Assert.Equal({"Wrong Password"}, app.Texts)
                Assert.False(Ui.Run(Function() app.Form.Visible))
            End Using
        Finally
            Forget()
        End Try
    End Sub

    <Fact>
    Public Sub SetMasterPasswordIsAskedAtNextStart()
        Try
            Using app As New App()
                Dialog(Of PswdChange)(Sub(c)
                                          c.TextBox2.Text = "adm1" : c.TextBox3.Text = "adm1"
                                          c.ctrBtnOK.PerformClick()
                                      End Sub)
                Assert.Equal({"New password saved"}, ChangePassword(app, Sub(o)
                                                                            o.BtnSetMaster.PerformClick()
                                                                            o.ctrBtnOK.PerformClick()
                                                                        End Sub, "OK"))
            End Using
            Using app As New App("", "adm1")
                Assert.True(app.Prompted)
                Assert.Empty(app.Texts)
                Assert.True(Visible(app, "GrpAdmin"))
            End Using
        Finally
            Forget()
        End Try
    End Sub

    ' The master password changes only with the right old password, a matching confirmation, and
    ' at most 128 characters.
    <Fact>
    Public Sub ChangeMasterPasswordChecksOldConfirmAndLength()
        Try
            Store("Shell", Text.Encoding.ASCII.GetBytes("adm1"))
            Using app As New App("", "adm1")
                Dim tries = {({"bad", "new1", "new1"}), ({"adm1", "new1", "new2"}), ({"adm1", New String("x"c, 129), New String("x"c, 129)}), ({"adm1", "new1", "new1"})}
                Dialog(Of PswdChange)(Sub(c)
                                          For Each t In tries
                                              c.TextBox1.Text = t(0) : c.TextBox2.Text = t(1) : c.TextBox3.Text = t(2)
                                              c.ctrBtnOK.PerformClick()
                                          Next
                                      End Sub)
                Assert.Equal({"Wrong current password, please re-enter", "New password doesn't match, please re-enter",
                              "New password should have maximum of 128 characters", "New password saved"},
                             ChangePassword(app, Sub(o)
                                                     o.BtnSetMaster.PerformClick()
                                                     o.ctrBtnOK.PerformClick()
                                                 End Sub, "OK", "OK", "OK", "OK"))
                Assert.Equal("new1", read_password())
            End Using
        Finally
            Forget()
        End Try
    End Sub

    ' Enable the user password with remote trip and set it (OK follows either box), then disable it.
    <Fact>
    Public Sub UserPasswordIsSetEnabledAndDisabled()
        Try
            Using app As New App()
                Dim okAfterConfirm As Boolean
                Dialog(Of FrmPswdChangeUser)(Sub(u)
                                                 u.txtConfirmNewPwd.Text = "usr1"
                                                 okAfterConfirm = u.ctrBtnOK.Enabled
                                                 u.txtNewPwd.Text = "usr1"
                                                 u.ctrBtnOK.PerformClick()
                                             End Sub)
                Assert.Equal({"New password saved"}, ChangePassword(app, Sub(o)
                                                                            o.CtrEnableUser.Checked = True
                                                                            o.ctrAllowTrip.Checked = True
                                                                            o.BtnSetUser.PerformClick()
                                                                            o.ctrBtnOK.PerformClick()
                                                                        End Sub, "OK"))
                Assert.True(okAfterConfirm)
                Assert.Equal("usr1", read_user_password())
                Assert.NotEqual(0, allow_remote_trip)

                Dim loaded As Boolean
                ChangePassword(app, Sub(o)
                                        loaded = o.CtrEnableUser.Checked And o.ctrAllowTrip.Checked
                                        o.CtrEnableUser.Checked = False
                                        o.ctrBtnOK.PerformClick()
                                    End Sub)
                Assert.True(loaded)
                Assert.Equal("User_Password_Is_Being_Disabled_:)", read_user_password())
            End Using
        Finally
            Forget()
        End Try
    End Sub

End Class
