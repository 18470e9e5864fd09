Public Class PasswordChange

    'Fields
    Dim plainTextPassChange As String

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        lblPasswordMatch.Visible = False

        If Not txtNewPassword.Text = "" Then 'if a new password was entered

            Decode() 'Decodes the file

            If Not lblPasswordMatch.Visible Then 'if the previous password was correct
                If Not txtNewPassword.Text = txtPrevPassword.Text Then 'If new password is not same as old password

                    If txtNewPassword.Text = txtConfirmPassword.Text Then 'If both new passwords are same

                        Encode() 'encode the file with the new password
                        My.Settings.Password = txtNewPassword.Text 'change password setting to new one
                        My.Settings.Save()

                        txtPrevPassword.Clear()
                        txtNewPassword.Clear()
                        txtConfirmPassword.Clear()

                        Diary.Show()
                        Me.Close()
                    Else
                        lblPasswordMatch.Visible = True
                        lblPasswordMatch.Text = "New passwords do not match!"
                    End If
                Else
                    lblPasswordMatch.Visible = True
                    lblPasswordMatch.Text = "Please enter a new password!"
                End If

            End If
        Else 'if textbox is empty

            lblPasswordMatch.Visible = True
            lblPasswordMatch.Text = "You must enter a new password!"

        End If


    End Sub

    Sub Encode()

        'Encodes the file with the new password

        Dim CryptedText As String

        Dim Simple3Des As New Simple3Des(txtNewPassword.Text)
        CryptedText = Simple3Des.EncryptData(plainTextPassChange)
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & My.Settings.User & "Diary.txt", CryptedText, False)


    End Sub

    Sub Decode()

        'Decodes the file and checks if the correct previous password was entered

        Dim EncodedText As String = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & My.Settings.User & "Diary.txt")

        Dim Simple3Des As New Simple3Des(txtPrevPassword.Text)
        Try
            plainTextPassChange = Simple3Des.DecryptData(EncodedText) 'Stores decoded text for re-encoding

        Catch ex As System.Security.Cryptography.CryptographicException 'the previous password is wrong
            lblPasswordMatch.Visible = True
            lblPasswordMatch.Text = "The previous password you entered is incorrect!"

        End Try


    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        Me.Close() 'Closes the window

    End Sub

End Class
