' Lets the operator turn the user password on or off and allow or block remote trip. Each choice
' is copied into the shared flags User_Pswd_option and allow_remote_trip and written to the
' current user's registry through WriteToRegistry. Two buttons open the master and user password
' dialogs.
Imports Microsoft.Win32

Public Class PswdOption

    Private Sub ctrBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnOK.Click
        Me.Close()
    End Sub

    Private Sub BtnSetMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetMaster.Click
        ' Disposing the default form instance makes the next reference create a new one, so each
        ' dialog opens with its fields reset.
        PswdChange.Dispose()
        PswdChange.ShowDialog()
    End Sub

    Private Sub BtnSetUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetUser.Click
        FrmPswdChangeUser.Dispose()
        FrmPswdChangeUser.ShowDialog()
    End Sub

    Private Sub PswdOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ctrAllowTrip is loaded first because setting CtrEnableUser can raise its CheckedChanged
        ' handler, which copies ctrAllowTrip.Checked back into allow_remote_trip and writes it
        ' out.
        ctrAllowTrip.Checked = allow_remote_trip
        CtrEnableUser.Checked = User_Pswd_option

        ' The remote-trip box can only be changed while a user password is enabled.
        If CtrEnableUser.Checked = True Then
            BtnSetUser.Enabled = True
            ctrAllowTrip.Enabled = True
        Else
            BtnSetUser.Enabled = False
            ctrAllowTrip.Enabled = False
        End If

        If LanreBex_ELR_Model Then
            ctrAllowTrip.Visible = False
        End If

        ToolTip1.SetToolTip(CtrEnableUser, "User Password allows viewing of relay settings only")
        ToolTip1.SetToolTip(ctrAllowTrip, "Allow / not allow user to remote trip relay")
    End Sub

    Private Sub CtrEnableUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEnableUser.CheckedChanged
        If CtrEnableUser.Checked = True Then
            BtnSetUser.Enabled = True
            ctrAllowTrip.Enabled = True
        Else
            BtnSetUser.Enabled = False
            ctrAllowTrip.Enabled = False
        End If
        User_Pswd_option = CtrEnableUser.Checked
        allow_remote_trip = ctrAllowTrip.Checked

        ' "Policy" holds the user-password flag and "Format" the remote-trip flag;
        ' ctrAllowTrip_CheckedChanged writes "Format" only.
        WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Policy", User_Pswd_option)
        WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Format", allow_remote_trip)
    End Sub

    Private Sub ctrAllowTrip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAllowTrip.CheckedChanged
        allow_remote_trip = ctrAllowTrip.Checked
        WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Format", allow_remote_trip)
    End Sub
End Class
