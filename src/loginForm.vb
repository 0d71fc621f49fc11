Public Class loginForm

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        If txtEmail.Text.Trim() = "" Then
            MessageBox.Show("Please enter your e-mail address", "Login")
            Exit Sub
        End If
        ' The licence is checked under this address.
        loginID = txtEmail.Text.Trim()
        Me.Close()
    End Sub

    Private Sub loginForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing without logging in ends the program without the quit prompts.
        If loginID = "" Then
            logInShown = True
            Environment.Exit(0)
        End If
    End Sub
End Class
