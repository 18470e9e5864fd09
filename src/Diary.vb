Public Class Diary

    Dim rtbTextChanged As Boolean = False

    Private SearchBarText As String

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'Call for Simple 3 Des encrypt and decrypt instance for saving files
        Encode()

        statTextBox.Text = "Diary saved to " & My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & My.Settings.User & "Diary.txt"
        rtbTextChanged = False
    End Sub

    Private Sub Diary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Call for Simple 3 Des encrypt and decrypt instance for opening files
        Decode()

        'Set the user button text to the name of the current user
        drpBtnUser.Text = My.Settings.User

        'If the datepicker date doesn't exist in the diary, create a new empty entry
        If rtbText.Find(DateTimePicker1.Text) < 0 Then
            rtbText.Text = DateTimePicker1.Text & vbCrLf & vbCrLf & rtbText.Text
        End If
    End Sub

    Sub Encode()
        Dim fromfile, tofile As String

        'Take the text to encrypt
        fromfile = rtbText.Text

        'Encrypt the data
        Dim Enc3Des = New Simple3Des(My.Settings.Password)

        tofile = Enc3Des.EncryptData(fromfile)

        'Output data to the user's diary file
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & My.Settings.User & "Diary.txt", tofile, False)

    End Sub

    Sub Decode()
        Dim fromfile As String

        'Read the encrypted text from the user's diary file
        fromfile = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & My.Settings.User & "Diary.txt")

        'Decrypt the data
        Dim Enc3Des = New Simple3Des(My.Settings.Password)

        Try
            rtbText.Text = Enc3Des.DecryptData(fromfile)
        Catch ex As System.Security.Cryptography.CryptographicException
            MessageBox.Show("Incorrect password! Please use a different password!", "Wrong password!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'Close without saving, so that nothing is written over the diary under the wrong password
            Me.Close()
        End Try

    End Sub

    Private Sub rtbText_TextChanged(sender As Object, e As EventArgs) Handles rtbText.TextChanged
        statTextBox.Text = "Typing..."

        rtbTextChanged = True
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        'Look for text within the diary that matches the date picker's value
        Dim pos As Integer = rtbText.Find(DateTimePicker1.Text)

        If pos >= 0 Then
            'If an entry for the selected date is found, select that entry in the box
            rtbText.Select(pos, DateTimePicker1.Text.Length)
            rtbText.ScrollToCaret()
        Else
            statTextBox.Text = "There is no entry for this date!"
        End If

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_GotFocus(sender As Object, e As EventArgs) Handles txtSearch.GotFocus

        txtSearch.Text = ""

        txtSearch.ForeColor = Color.Black


    End Sub

    Private Sub txtSearch_LostFocus(sender As Object, e As EventArgs) Handles txtSearch.LostFocus

        'Store what was searched for
        SearchBarText = txtSearch.Text

        'Replace whatever was entered into the search box with the default text
        txtSearch.Text = "Search"

        'Make the text grey
        txtSearch.ForeColor = Color.Silver

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        'Nothing has been searched for yet
        If String.IsNullOrEmpty(SearchBarText) Then
            Exit Sub
        End If

        'Get the length of the search term and save it for searching
        Dim SearchTermLen As Integer = SearchBarText.Length

        'Make the rtb focused
        rtbText.Focus()

        'Find the search item using the rich textbox
        Dim SearchTermPos As Integer = rtbText.Find(SearchBarText)

        'If the search item was found
        If SearchTermPos >= 0 Then

            'Select the position of the search term and highlight it
            rtbText.Select(SearchTermPos, SearchTermLen)

            rtbText.SelectionBackColor = Color.AliceBlue
        Else
            statTextBox.Text = "Search text could not be found in your diary!"

        End If


    End Sub

    ''' <summary>
    ''' Clears the contents of the RichTextBox.
    ''' </summary>
    Private Sub ClearText()

        rtbText.Clear()

    End Sub


    Private Sub itmExit_Click(sender As Object, e As EventArgs) Handles itmExit.Click
        'Close the program
        Me.Close()

    End Sub


    Private Sub itmSwitchUser_Click(sender As Object, e As EventArgs) Handles itmSwitchUser.Click

        'Show the LoginForm
        LoginForm.Show()

        'Close the current form
        Me.Close()


    End Sub



    Private Sub itmChangPass_Click(sender As Object, e As EventArgs) Handles itmChangPass.Click

        'Show the PasswordChange form
        PasswordChange.Show()

        'Close the current form
        Me.Close()

    End Sub

    ''' <summary>
    ''' Changes the font style when the font button is clicked
    ''' </summary>
    Private Sub tlstrpFonts_Click(sender As Object, e As EventArgs) Handles tlstrpFonts.Click

        Try
            'Show the font dialog, check to see if the user clicked ok
            If (FontDialog.ShowDialog(Me.rtbText) = DialogResult.OK) Then

                'Change the font
                rtbText.Font = FontDialog.Font

            End If
        Catch ex As ArgumentException
            'If the font type is unsupported, show an error message to the user
            MessageBox.Show(rtbText, "Font type not supported. Please select a different font.", "Font Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        btnSave_Click(Me, e)
    End Sub

    Private Sub CopyToolStripButton_Click(sender As Object, e As EventArgs) Handles CopyToolStripButton.Click
        'Copy the selected text in the RichTextBox to the user's clipboard
        rtbText.Copy()

        'Set a text string message to let user know what happened
        statTextBox.Text = "Selected text copied to clipboard!"

    End Sub

    Private Sub PasteToolStripButton_Click(sender As Object, e As EventArgs) Handles PasteToolStripButton.Click
        'Paste the contents to the RichTextBox
        rtbText.Paste()

    End Sub

    ''' <summary>
    ''' Run this sub when the form closes: its close button, Exit, Switch User or Change Password.
    ''' </summary>
    Private Sub Diary_FormClosing(sender As Object, e As EventArgs) Handles MyBase.FormClosing

        Dim msgForm As DialogResult

        'Inform the user that changes have been made, so they're prompted to save again or discard changes 
        If rtbTextChanged = True Then

            'Show a MessageBox to ask the user if they want to save
            msgForm = MessageBox.Show("Do you want to save changes before proceeding?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Select Case msgForm

                'If yes is selected
                Case DialogResult.Yes
                    'Save the form
                    btnSave_Click(Me, e)

                Case DialogResult.No

            End Select
        End If

    End Sub

End Class
