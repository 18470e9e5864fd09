Public Class LoginForm

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & txtUsername.Text & "Diary.txt") Then
            My.Settings.User = txtUsername.Text
            My.Settings.Password = txtPassword.Text
            Diary.Show()
            'The Diary closes again on a wrong password: the login window then stays for another try
            If Diary.Visible Then Me.Close()
        Else
            'No diary for this username
            lblNoDiary.Visible = True
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub btnCreateUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateUser.Click
        CreatePassword.Show()
    End Sub
End Class
