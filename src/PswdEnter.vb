''' <summary>
''' Collects a password typed into TextBox1 and passes it on through keyed_in_password, a variable
''' declared outside this class. Pressing Enter copies the text into that variable and closes the
''' form. The OK and Cancel handlers set the same variable, with Cancel storing a fixed message
''' string instead of typed text. The Password property simply reads and writes the pwd field.
''' </summary>
Public Class PswdEnter
    Dim pwd As String = ""
    Dim success As Boolean = False
    Public Property Password() As String
        Get
            Password = pwd
        End Get
        Set(ByVal value As String)
            pwd = value
        End Set
    End Property

    Private Sub ctrBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        keyed_in_password = "The password entering has been canceled hahaha"
    End Sub

    Private Sub ctrBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        keyed_in_password = TextBox1.Text
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PswdEnter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            keyed_in_password = TextBox1.Text
            Me.Close()
        End If
    End Sub

End Class
