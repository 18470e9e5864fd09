<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordChange
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents lblPreviousPassword As System.Windows.Forms.Label
    Friend WithEvents lblNewPassword As System.Windows.Forms.Label
    Friend WithEvents txtPrevPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordChange))
        Me.lblPreviousPassword = New System.Windows.Forms.Label()
        Me.lblNewPassword = New System.Windows.Forms.Label()
        Me.txtPrevPassword = New System.Windows.Forms.TextBox()
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.lblConfirmPassword = New System.Windows.Forms.Label()
        Me.lblPasswordMatch = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.rtbUserList = New System.Windows.Forms.RichTextBox()
        Me.txtUserLoad = New System.Windows.Forms.TextBox()
        Me.txtPassLoad = New System.Windows.Forms.TextBox()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPreviousPassword
        '
        Me.lblPreviousPassword.Location = New System.Drawing.Point(172, 24)
        Me.lblPreviousPassword.Name = "lblPreviousPassword"
        Me.lblPreviousPassword.Size = New System.Drawing.Size(220, 23)
        Me.lblPreviousPassword.TabIndex = 0
        Me.lblPreviousPassword.Text = "Previous Password"
        Me.lblPreviousPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNewPassword
        '
        Me.lblNewPassword.Location = New System.Drawing.Point(172, 65)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(220, 23)
        Me.lblNewPassword.TabIndex = 10
        Me.lblNewPassword.Text = "New Password"
        Me.lblNewPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrevPassword
        '
        Me.txtPrevPassword.Location = New System.Drawing.Point(174, 44)
        Me.txtPrevPassword.Name = "txtPrevPassword"
        Me.txtPrevPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPrevPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtPrevPassword.TabIndex = 1
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(174, 85)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtNewPassword.TabIndex = 2
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(197, 161)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 23)
        Me.OK.TabIndex = 4
        Me.OK.Text = "&OK"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(300, 161)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(94, 23)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "&Cancel"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Location = New System.Drawing.Point(176, 126)
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtConfirmPassword.TabIndex = 3
        '
        'lblConfirmPassword
        '
        Me.lblConfirmPassword.Location = New System.Drawing.Point(174, 106)
        Me.lblConfirmPassword.Name = "lblConfirmPassword"
        Me.lblConfirmPassword.Size = New System.Drawing.Size(220, 23)
        Me.lblConfirmPassword.TabIndex = 6
        Me.lblConfirmPassword.Text = "Confirm New Password"
        Me.lblConfirmPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPasswordMatch
        '
        Me.lblPasswordMatch.AutoSize = True
        Me.lblPasswordMatch.ForeColor = System.Drawing.Color.Red
        Me.lblPasswordMatch.Location = New System.Drawing.Point(174, 9)
        Me.lblPasswordMatch.Name = "lblPasswordMatch"
        Me.lblPasswordMatch.Size = New System.Drawing.Size(121, 13)
        Me.lblPasswordMatch.TabIndex = 8
        Me.lblPasswordMatch.Text = "Password do not match!"
        Me.lblPasswordMatch.Visible = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackgroundImage = My.Resources.Resources.Diary
        Me.LogoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LogoPictureBox.Location = New System.Drawing.Point(5, 14)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(165, 165)
        Me.LogoPictureBox.TabIndex = 9
        Me.LogoPictureBox.TabStop = False
        '
        'rtbUserList
        '
        Me.rtbUserList.Location = New System.Drawing.Point(234, 227)
        Me.rtbUserList.Multiline = False
        Me.rtbUserList.Name = "rtbUserList"
        Me.rtbUserList.Size = New System.Drawing.Size(100, 20)
        Me.rtbUserList.TabIndex = 17
        Me.rtbUserList.Text = ""
        '
        'txtUserLoad
        '
        Me.txtUserLoad.Location = New System.Drawing.Point(21, 227)
        Me.txtUserLoad.Name = "txtUserLoad"
        Me.txtUserLoad.Size = New System.Drawing.Size(100, 20)
        Me.txtUserLoad.TabIndex = 16
        '
        'txtPassLoad
        '
        Me.txtPassLoad.Location = New System.Drawing.Point(128, 227)
        Me.txtPassLoad.Name = "txtPassLoad"
        Me.txtPassLoad.Size = New System.Drawing.Size(100, 20)
        Me.txtPassLoad.TabIndex = 15
        '
        'PasswordChange
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(401, 198)
        Me.Controls.Add(Me.rtbUserList)
        Me.Controls.Add(Me.txtUserLoad)
        Me.Controls.Add(Me.txtPassLoad)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.lblPasswordMatch)
        Me.Controls.Add(Me.txtConfirmPassword)
        Me.Controls.Add(Me.lblConfirmPassword)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.txtPrevPassword)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.lblPreviousPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PasswordChange"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents lblPasswordMatch As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents rtbUserList As System.Windows.Forms.RichTextBox
    Friend WithEvents txtUserLoad As System.Windows.Forms.TextBox
    Friend WithEvents txtPassLoad As System.Windows.Forms.TextBox

End Class
