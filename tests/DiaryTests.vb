''' <summary>
''' The diary's jobs, run through its own forms as the program joins them:
''' login, create user, Diary, change password.
''' </summary>
Public Class DiaryTests
    Implements IDisposable

    ''' <summary>
    ''' The program's default form instances; LoginForm's Diary.Show() goes through the same
    ''' instances, so a test can reach the window that a click opened.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.WindowsApplication2.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication2.My.MyProject.Forms
        End Get
    End Property

    Private Shared Function DiaryFile(ByVal user As String) As String
        ' Same path that LoginForm's OK handler tests for: user "ann" gives
        ' MyDocuments\annDiary.txt.
        Return FileIO.SpecialDirectories.MyDocuments & "\" & user & "Diary.txt"
    End Function

    'Writes a diary file as the program does
    Private Shared Sub MakeDiary(ByVal user As String, ByVal password As String, ByVal text As String)
        ' The file holds the Base64 cipher text, so the login's FileExists check finds it and
        ' Simple3Des with the same password reads it back.
        IO.File.WriteAllText(DiaryFile(user), New Simple3Des(password).EncryptData(text))
    End Sub

    Private Shared Function ReadDiary(ByVal user As String, ByVal password As String) As String
        ' Reverses MakeDiary; with any other password DecryptData throws CryptographicException,
        ' which ChangePasswordReEncryptsTheDiary uses to show that the old key no longer opens the
        ' file.
        Return New Simple3Des(password).DecryptData(IO.File.ReadAllText(DiaryFile(user)))
    End Function

    Private Shared Function Shown(Of T As Form)(ByVal form As T) As T
        form.Show()
        ' Lets pending window messages be handled before the test fills in fields or clicks.
        Application.DoEvents()
        Return form
    End Function

    'Logs in through the login window and returns the Diary that it opens
    Private Shared Function LogInAs(ByVal user As String, ByVal password As String) As Diary
        ' OK closes the login window only if the Diary stays visible, so Forms.Diary is returned
        ' whether the password was right or wrong and callers check Visible themselves.
        Dim login = Shown(Forms.LoginForm)
        login.txtUsername.Text = user
        login.txtPassword.Text = password
        login.OK.PerformClick()
        Return Forms.Diary
    End Function

    'Answers the modal dialog that the action opens (a message box or the font dialog); returns its title
    Private Shared Function Answer(ByVal result As DialogResult, ByVal action As Action) As String
        Dim title As String = Nothing
        ' A WinForms timer ticks on the UI thread, so it still fires inside the message loop of
        ' the modal dialog that action blocks in.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Takes the first open form whose Modal is true; if none ever
                                   ' appears, title stays Nothing.
                                   Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then
                                       ' Stopped at once, so later ticks cannot answer a second
                                       ' dialog.
                                       timer.Stop()
                                       title = dialog.Text
                                       ' Setting DialogResult on a modal form closes it, which
                                       ' returns control to action.
                                       dialog.DialogResult = result
                                   End If
                               End Sub
        ' Started before action, because action does not return until the dialog is answered.
        timer.Start()
        action()
        timer.Dispose()
        Return title
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is a copy because disposing a form removes it from OpenForms. xUnit makes a new
        ' instance per test and calls Dispose after it, so each test starts with no open forms and
        ' the My.Forms getters hand out fresh instances for disposed ones.
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub StartOpensTheLoginWindowAndEndsWithTheLastWindow()
        Dim app As New Global.WindowsApplication2.My.MyApplication()
        ' The startup members are protected on WindowsFormsApplicationBase, so they are reached by
        ' reflection as non-public instance members.
        Dim hidden = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim base = GetType(ApplicationServices.WindowsFormsApplicationBase)
        base.GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Assert.IsType(Of LoginForm)(base.GetProperty("MainForm", hidden).GetValue(app))
        ' AfterAllFormsClose keeps the program running after the login window closes while the
        ' Diary is still open.
        Assert.Equal(ApplicationServices.ShutdownMode.AfterAllFormsClose, base.GetProperty("ShutdownStyle", hidden).GetValue(app))
    End Sub

    <Fact>
    Public Sub CreateUserStartsTheDiary()
        Dim login = Shown(Forms.LoginForm)
        login.btnCreateUser.PerformClick()
        Dim create = Forms.CreatePassword
        create.txtUsername.Text = "ann"
        create.txtPassword.Text = "pw"
        create.txtConfirm.Text = "pw"
        create.OK.PerformClick()
        Dim text = "Congratulations! ann you have started your diary!"
        ' The new diary file starts with this greeting, encrypted under the chosen password.
        Assert.Equal(text, ReadDiary("ann", "pw"))
        Assert.Equal("ann", Global.WindowsApplication2.My.MySettings.Default.User)
        'What the next start reads holds the user, not the password that is the diary's key
        Dim saved As New Global.WindowsApplication2.My.MySettings()
        Assert.Equal("ann", saved.User)
        Assert.Equal("", saved.Password)
        ' Creating a user closes both the login and the create windows, leaving only the Diary.
        Assert.True(login.IsDisposed)
        Assert.True(create.IsDisposed)
        Assert.True(Forms.Diary.Visible)
        ' The Diary puts text before the stored entry, so only the end is compared.
        Assert.EndsWith(text, Forms.Diary.rtbText.Text)
    End Sub

    <Fact>
    Public Sub CreateUserChecksItsInput()
        Dim login = Shown(Forms.LoginForm)
        login.btnCreateUser.PerformClick()
        Dim create = Forms.CreatePassword
        ' Each case leaves one input missing or mismatched; the form must answer with the label
        ' message and stay open.
        Dim check = Sub(user As String, password As String, confirm As String, message As String)
                        create.txtUsername.Text = user
                        create.txtPassword.Text = password
                        create.txtConfirm.Text = confirm
                        create.OK.PerformClick()
                        Assert.Equal(message, create.lblPasswordMatch.Text)
                        Assert.True(create.lblPasswordMatch.Visible)
                    End Sub
        check("", "pw", "pw", "You must enter a username!")
        check("bob", "", "", "You must enter a password!")
        check("bob", "pw", "wp", "Passwords do not match!")
        ' No rejected attempt writes a diary file.
        Assert.False(IO.File.Exists(DiaryFile("bob")))
        create.Cancel.PerformClick()
        Assert.True(create.IsDisposed)
        ' Cancel closes only the create window; the login window stays open.
        Assert.True(login.Visible)
    End Sub

    <Fact>
    Public Sub LogInOpensTheUsersDiaryUnderTodaysDate()
        MakeDiary("cat", "pw", "Old entry")
        Dim diary = LogInAs("cat", "pw")
        Assert.True(diary.Visible)
        Assert.Equal("cat", diary.drpBtnUser.Text)
        ' The Diary starts its text with the date picker's text for today, followed by the stored
        ' entry.
        Assert.StartsWith(diary.DateTimePicker1.Text, diary.rtbText.Text)
        Assert.EndsWith("Old entry", diary.rtbText.Text)
    End Sub

    <Fact>
    Public Sub LogInTellsAWrongPasswordOrAMissingDiary()
        MakeDiary("dan", "pw", "Secret")
        ' The wrong-password message box is answered with OK.
        Assert.Equal("Wrong password!", Answer(DialogResult.OK, Sub() LogInAs("dan", "nope")))
        Assert.DoesNotContain("Secret", Forms.Diary.rtbText.Text)
        'The Diary closes unsaved and the login window stays for another try
        Assert.False(Forms.Diary.Visible)
        Assert.True(Forms.LoginForm.Visible)
        Dim login = Shown(Forms.LoginForm)
        ' The password stays empty: the missing file is reported before any decryption is tried.
        login.txtUsername.Text = "nobody"
        login.OK.PerformClick()
        Assert.True(login.lblNoDiary.Visible)
        Assert.True(login.Visible)
    End Sub

    <Fact>
    Public Sub SaveEncryptsTheTextIntoTheDiaryFile()
        ' An empty diary, so the saved file holds exactly what is typed.
        MakeDiary("eve", "pw", "")
        Dim diary = LogInAs("eve", "pw")
        diary.rtbText.Text = "Dear diary"
        diary.SaveToolStripButton.PerformClick()
        Assert.Equal("Dear diary", ReadDiary("eve", "pw"))
        Assert.Equal("Diary saved to " & DiaryFile("eve"), diary.statTextBox.Text)
        ' The text was just saved, so Exit closes without a prompt and the next login decrypts the
        ' new file.
        diary.btnExit.PerformClick()
        Assert.Contains("Dear diary", LogInAs("eve", "pw").rtbText.Text)
    End Sub

    <Fact>
    Public Sub SearchSelectsTheFirstMatch()
        MakeDiary("fay", "pw", "one two two")
        Dim diary = LogInAs("fay", "pw")
        ' Focus moves through the search box and back to the text, as a user's would, before the
        ' click.
        Dim search = Sub(word As String)
                         diary.txtSearch.Focus()
                         diary.txtSearch.Text = word
                         diary.rtbText.Focus()
                         diary.btnSearch.PerformClick()
                     End Sub
        search("two")
        ' In "one two two" the first match starts at index 4.
        Assert.Equal(diary.rtbText.Text.IndexOf("two"), diary.rtbText.SelectionStart)
        Assert.Equal("two", diary.rtbText.SelectedText)
        Assert.Equal(Color.AliceBlue, diary.rtbText.SelectionBackColor)
        search("three")
        Assert.Equal("Search text could not be found in your diary!", diary.statTextBox.Text)
        diary.statTextBox.Text = "Ready..."
        ' An empty search leaves the status text unchanged.
        search("")
        Assert.Equal("Ready...", diary.statTextBox.Text)
    End Sub

    <Fact>
    Public Sub PickingADateSelectsItsEntry()
        MakeDiary("gus", "pw", "")
        Dim diary = LogInAs("gus", "pw")
        ' An empty diary has no entry for yesterday.
        diary.DateTimePicker1.Value = Date.Today.AddDays(-1)
        Assert.Equal("There is no entry for this date!", diary.statTextBox.Text)
        Dim entry = diary.DateTimePicker1.Text
        ' A line holding the date's text becomes that date's entry; typing also sets the status.
        diary.rtbText.AppendText(vbLf & entry & vbLf)
        Assert.Equal("Typing...", diary.statTextBox.Text)
        diary.DateTimePicker1.Value = Date.Today
        ' Today is picked first because setting the same value again raises no ValueChanged.
        diary.DateTimePicker1.Value = Date.Today.AddDays(-1)
        Assert.Equal(diary.rtbText.Text.IndexOf(entry), diary.rtbText.SelectionStart)
    End Sub

    <Fact>
    Public Sub FontAppliesTheChosenFont()
        MakeDiary("hal", "pw", "")
        Dim diary = LogInAs("hal", "pw")
        ' Preset, so answering the font dialog with OK applies this 20-point font.
        diary.FontDialog.Font = New Font(FontFamily.GenericSerif, 20)
        Assert.Equal("Font", Answer(DialogResult.OK, AddressOf diary.tlstrpFonts.PerformClick))
        Assert.Equal(20, diary.rtbText.Font.Size)
    End Sub

    <Fact>
    Public Sub CopyAndPasteGoThroughTheClipboard()
        MakeDiary("ida", "pw", "")
        Dim diary = LogInAs("ida", "pw")
        diary.rtbText.Text = "copy me"
        ' Selects "copy", the first four characters.
        diary.rtbText.Select(0, 4)
        diary.CopyToolStripButton.PerformClick()
        Assert.Equal("Selected text copied to clipboard!", diary.statTextBox.Text)
        Assert.Equal("copy", Clipboard.GetText())
        ' Caret at the end, so the paste appends: "copy me" becomes "copy mecopy".
        diary.rtbText.Select(diary.rtbText.TextLength, 0)
        diary.PasteToolStripButton.PerformClick()
        Assert.StartsWith("copy mecopy", diary.rtbText.Text)
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveUnsavedChanges()
        MakeDiary("ivy", "pw", "")
        Dim diary = LogInAs("ivy", "pw")
        diary.rtbText.Text = "Kept"
        ' Yes saves before closing, so the file then holds "Kept".
        Assert.Equal("Save Changes", Answer(DialogResult.Yes, AddressOf diary.btnExit.PerformClick))
        Assert.True(diary.IsDisposed)
        Assert.Equal("Kept", ReadDiary("ivy", "pw"))
        diary = LogInAs("ivy", "pw")
        diary.rtbText.Text = "Dropped"
        ' No closes without writing, so the file still holds "Kept"; the menu's Exit asks the same
        ' question as the button.
        Answer(DialogResult.No, AddressOf diary.itmExit.PerformClick)
        Assert.True(diary.IsDisposed)
        Assert.Equal("Kept", ReadDiary("ivy", "pw"))
    End Sub

    <Fact>
    Public Sub SwitchUserAfterASaveShowsTheLoginWindow()
        MakeDiary("jo", "pw", "")
        Dim diary = LogInAs("jo", "pw")
        ' Saving first means switching user has no unsaved changes to ask about.
        diary.btnSave.PerformClick()
        diary.itmSwitchUser.PerformClick()
        Assert.True(diary.IsDisposed)
        Assert.True(Forms.LoginForm.Visible)
        MakeDiary("kim", "pw2", "Kim's diary")
        ' A second user can log in from the login window that comes back.
        Assert.EndsWith("Kim's diary", LogInAs("kim", "pw2").rtbText.Text)
    End Sub

    <Fact>
    Public Sub ChangePasswordReEncryptsTheDiary()
        MakeDiary("lea", "old", "Secret")
        Dim diary = LogInAs("lea", "old")
        ' Saved first so that no save prompt comes before the password dialog.
        diary.btnSave.PerformClick()
        diary.itmChangPass.PerformClick()
        Dim change = Forms.PasswordChange
        Assert.True(change.Visible)
        change.txtPrevPassword.Text = "old"
        change.txtNewPassword.Text = "new"
        change.txtConfirmPassword.Text = "new"
        change.OK.PerformClick()
        Assert.EndsWith("Secret", ReadDiary("lea", "new"))
        ' The old password no longer decrypts the re-encrypted file.
        Assert.Throws(Of Security.Cryptography.CryptographicException)(Function() ReadDiary("lea", "old"))
        Assert.Equal("new", Global.WindowsApplication2.My.MySettings.Default.Password)
        ' The in-memory settings hold the new password, while freshly loaded settings still read
        ' an empty one.
        Assert.Equal("", New Global.WindowsApplication2.My.MySettings().Password)
        Assert.True(Forms.Diary.Visible)
        Assert.EndsWith("Secret", Forms.Diary.rtbText.Text)
    End Sub

    <Fact>
    Public Sub ChangePasswordChecksItsInput()
        MakeDiary("max", "old", "Secret")
        ' Stores the user a login would have stored, since this test opens PasswordChange without
        ' logging in.
        Global.WindowsApplication2.My.MySettings.Default.User = "max"
        Dim change = Shown(Forms.PasswordChange)
        Dim check = Sub(previous As String, newPassword As String, confirm As String, message As String)
                        change.txtPrevPassword.Text = previous
                        change.txtNewPassword.Text = newPassword
                        change.txtConfirmPassword.Text = confirm
                        change.OK.PerformClick()
                        Assert.Equal(message, change.lblPasswordMatch.Text)
                        Assert.True(change.lblPasswordMatch.Visible)
                    End Sub
        ' In turn: no new password, a wrong previous one, a new one equal to the old, and a
        ' mismatched confirmation.
        check("old", "", "", "You must enter a new password!")
        check("bad", "new", "new", "The previous password you entered is incorrect!")
        check("old", "old", "old", "Please enter a new password!")
        check("old", "new", "wen", "New passwords do not match!")
        ' No rejected attempt re-encrypts the file; it still opens with the old password.
        Assert.Equal("Secret", ReadDiary("max", "old"))
        change.Cancel.PerformClick()
        Assert.True(change.IsDisposed)
    End Sub
End Class
