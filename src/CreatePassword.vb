''' <summary>
''' Collects a username and password, validates them, stores them in My.Settings, and writes the
''' user's first encrypted diary entry. It then replaces the login screen with the Diary form.
''' OK_Click must save the settings before calling Encode, because Encode reads the user and key
''' back from My.Settings rather than from the text boxes.
''' </summary>
Public Class CreatePassword

    Public CreateUser As Boolean = False

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The checks run in the order username, password, then match, and only the first failure
        ' is shown, so with every box empty the user sees the username message.
        If Not txtUsername.Text = "" Then
            If Not txtPassword.Text = "" Then
                If txtPassword.Text = txtConfirm.Text Then
                    My.Settings.User = txtUsername.Text
                    My.Settings.Password = txtPassword.Text
                    My.Settings.Save()
                    Encode()
                    LoginForm.Close()
                    Diary.Show()
                    Me.Close()
                Else
                    'passwords do not match
                    lblPasswordMatch.Visible = True
                    lblPasswordMatch.Text = "Passwords do not match!"
                End If
            Else
                'no password entered
                lblPasswordMatch.Visible = True
                lblPasswordMatch.Text = "You must enter a password!"
            End If
        Else
            'No username entered
            lblPasswordMatch.Visible = True
            lblPasswordMatch.Text = "You must enter a username!"
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
    Public Sub Encode()
        Dim strToEncode As String = "Congratulations! " & My.Settings.User & " you have started your diary!"
        Dim key As String = My.Settings.Password
        Dim Encrypt As Simple3Des = New Simple3Des(key)
        Dim strEncrypt As String = Encrypt.EncryptData(strToEncode)
        ' Passing False overwrites any existing file, so user Ann always gets
        ' Documents\AnnDiary.txt holding only this greeting.
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & My.Settings.User & "Diary.txt", strEncrypt, False)
    End Sub
End Class
