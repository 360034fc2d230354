Imports Microsoft.Win32

Public Class PswdChange

    ''' <summary>
    ''' Holds the stored password read at load time. An empty value means no password is set, which
    ''' disables the current-password box. After a successful save it holds the new password.
    ''' </summary>
    Dim Current_Pswd As String

    Private Sub ctrBtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles ctrBtnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Decides from the stored password whether the current-password box applies. When none is set,
    ''' focus goes straight to the new-password box.
    ''' </summary>
    Private Sub PswdOption_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Current_Pswd = read_password()

        'Check existing Current password
        If Current_Pswd = "" Then

            TextBox1.Enabled = False

        Else

            TextBox1.Enabled = True

        End If

        If TextBox1.Enabled Then

            TextBox1.Focus()

        Else

            TextBox2.Focus()

        End If

    End Sub

    Private Sub write_password()

        Dim I As Integer
        Dim temp As String
        ' Sized to one byte per character, so an empty password gives a zero-length array and the
        ' loop below does not run.
        Dim temp_byte(Current_Pswd.Length - 1) As Byte

        For I = 0 To Current_Pswd.Length - 1

            temp = Mid(Current_Pswd, I + 1, 1)

            ' Asc gives the character's ANSI code; the caller must first pass is_ansi_password so
            ' each code fits in a Byte.
            temp_byte(I) = Asc(temp)

        Next

        WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Shell", temp_byte)

    End Sub

    ''' <summary>
    ''' Accepts a string only if every character has a code from 0 to 255 and Chr of that code gives
    ''' back the same character, so it fits in one byte. An empty string passes.
    ''' </summary>
    Friend Shared Function is_ansi_password(pswd As String) As Boolean

        For Each ch As Char In pswd

            Dim code As Integer = Asc(ch)

            If code < 0 OrElse code > 255 OrElse Chr(code) <> ch Then Return False

        Next

        Return True

    End Function

    Private Sub ctrBtnOK_Click(sender As System.Object, e As System.EventArgs) Handles ctrBtnOK.Click

        ' The typed current password is compared only when a stored one exists; with none stored,
        ' any entry is accepted.
        If (TextBox1.Enabled And Current_Pswd = TextBox1.Text) Or (TextBox1.Enabled = False) Then

            If TextBox2.Text = TextBox3.Text Then

                ' A new value equal to the stored one is either rejected or, when both are empty,
                ' treated as nothing to change.
                If TextBox2.Text <> Current_Pswd Then

                    If Not is_ansi_password(TextBox2.Text) Then

                        MsgBox("New password contains characters that cannot be saved, please re-enter", MsgBoxStyle.Exclamation)

                        TextBox2.Clear()
                        TextBox3.Clear()

                        TextBox2.Focus()

                    ElseIf TextBox2.TextLength < 129 Then
                        'Save new password

                        Current_Pswd = TextBox2.Text

                        ' Current_Pswd is assigned first because write_password reads that field.
                        ' Saving an empty string clears the password.
                        write_password()

                        If Current_Pswd = "" Then

                            MsgBox("Password cleared", MsgBoxStyle.Information)

                        Else

                            MsgBox("New password saved", MsgBoxStyle.Information)

                        End If

                        Me.Close()

                    Else

                        MsgBox("New password should have maximum of 128 characters", MsgBoxStyle.Exclamation)

                        TextBox2.Clear()
                        TextBox3.Clear()

                    End If

                Else

                    If Current_Pswd <> "" Then
                        'Both New and Current Password are the same

                        MsgBox("New and current password cannot be the same, please re-enter", MsgBoxStyle.Exclamation)

                        TextBox2.Clear()
                        TextBox3.Clear()

                        TextBox2.Focus()

                    Else

                        ' No password is stored and the new fields are empty, so the dialog closes
                        ' without writing anything.
                        Me.Close()

                    End If


                End If


            Else

                'New and Confirm passwords doesn't match

                MsgBox("New password doesn't match, please re-enter", MsgBoxStyle.Exclamation)

                TextBox2.Clear()
                TextBox3.Clear()

                TextBox2.Focus()

            End If

        Else

            ' Only the current-password box is cleared; the new-password entries are kept.
            MsgBox("Wrong current password, please re-enter", MsgBoxStyle.Exclamation)

            'Clear Current Password
            TextBox1.Clear()
            TextBox1.Focus()

        End If

    End Sub

End Class
