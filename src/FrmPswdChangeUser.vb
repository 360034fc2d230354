Imports Microsoft.Win32

Public Class FrmPswdChangeUser

    ''' <summary>
    ''' Holds the accepted new password between ctrBtnOK_Click and write_user_password, which reads
    ''' this field rather than taking a parameter.
    ''' </summary>
    Dim Current_User_Pswd As String

    Private Sub ctrBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnCancel.Click
        Me.Close()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Enabled_disabled_OK()
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConfirmNewPwd.TextChanged
        Enabled_disabled_OK()
    End Sub
    ''' <summary>
    ''' OK becomes enabled as soon as either box has text, so a mismatch between the boxes is caught
    ''' on click rather than by keeping the button disabled.
    ''' </summary>
    Private Sub Enabled_disabled_OK()
        If txtNewPwd.TextLength <> 0 Or txtConfirmNewPwd.TextLength <> 0 Then
            ctrBtnOK.Enabled = True
        Else
            ctrBtnOK.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The checks run in order: the boxes must match, then PswdChange.is_ansi_password must accept
    ''' the text, then the length limit applies; every rejection clears both boxes so the user
    ''' re-enters both.
    ''' </summary>
    Private Sub ctrBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnOK.Click

        If txtNewPwd.Text = txtConfirmNewPwd.Text Then
            If Not PswdChange.is_ansi_password(txtNewPwd.Text) Then
                MsgBox("New password contains characters that cannot be saved, please re-enter", MsgBoxStyle.Exclamation)
                txtNewPwd.Clear()
                txtConfirmNewPwd.Clear()
                txtNewPwd.Focus()
            ElseIf txtNewPwd.TextLength < 129 Then
                Current_User_Pswd = txtNewPwd.Text
                write_user_password()
                If Current_User_Pswd = "" Then
                    MsgBox("Password cleared", MsgBoxStyle.Information)
                Else
                    MsgBox("New password saved", MsgBoxStyle.Information)
                End If
                Me.Close()
            Else
                MsgBox("New password should have maximum of 128 characters", MsgBoxStyle.Exclamation)
                txtNewPwd.Clear()
                txtConfirmNewPwd.Clear()
            End If
        Else
            MsgBox("New password doesn't match, please re-enter", MsgBoxStyle.Exclamation)
            txtNewPwd.Clear()
            txtConfirmNewPwd.Clear()
            txtNewPwd.Focus()
        End If
    End Sub

    Private Sub write_user_password()
        Dim x_char As String, ASC_CODE, i As Integer
        Dim b() As Byte
        ' An empty password gives ReDim b(-1), a zero-length array, and the loop body then never
        ' runs, so an empty byte array is written.
        ReDim b(Current_User_Pswd.Length - 1)
        For i = 0 To Current_User_Pswd.Length - 1
            ' Each character becomes one byte from its Asc code; for example "Ab" gives bytes 65
            ' and 98. This relies on the earlier is_ansi_password check so that each code fits in
            ' a byte.
            x_char = Mid(Current_User_Pswd, i + 1, 1)
            ASC_CODE = Asc(x_char)
            b(i) = ASC_CODE
        Next

        ' The byte array is handed to WriteToRegistry as the value named "version" under the
        ' current user's hive.
        WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", _
             "version", b)
    End Sub


    Private Sub FrmPswdChangeUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Applies the same enabling rule as Enabled_disabled_OK and is called from the new-password
    ''' box's TextChanged handler.
    ''' </summary>
    Private Sub Enabled_disabled_OK_Button()
        If txtNewPwd.TextLength <> 0 Or txtConfirmNewPwd.TextLength <> 0 Then
            ctrBtnOK.Enabled = True
        Else
            ctrBtnOK.Enabled = False
        End If
    End Sub
    Private Sub txtNewPwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewPwd.TextChanged
        Enabled_disabled_OK_Button()
    End Sub

End Class
