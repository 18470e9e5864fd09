<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diary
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Diary))
        Me.rtbText = New System.Windows.Forms.RichTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.statDiary = New System.Windows.Forms.StatusStrip()
        Me.statTextBox = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.drpBtnUser = New System.Windows.Forms.ToolStripDropDownButton()
        Me.itmChangPass = New System.Windows.Forms.ToolStripMenuItem()
        Me.itmSwitchUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.itmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlblUser = New System.Windows.Forms.ToolStripLabel()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.btnSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlstrpFonts = New System.Windows.Forms.ToolStripButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.FontDialog = New System.Windows.Forms.FontDialog()
        Me.rtbSetting = New System.Windows.Forms.RichTextBox()
        Me.rtbPath = New System.Windows.Forms.RichTextBox()
        Me.txtPassLoad = New System.Windows.Forms.TextBox()
        Me.txtUserLoad = New System.Windows.Forms.TextBox()
        Me.btnUsrInfoLoad = New System.Windows.Forms.Button()
        Me.rtbUserList = New System.Windows.Forms.RichTextBox()
        Me.statDiary.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbText
        '
        Me.rtbText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbText.Location = New System.Drawing.Point(0, 28)
        Me.rtbText.Name = "rtbText"
        Me.rtbText.Size = New System.Drawing.Size(437, 261)
        Me.rtbText.TabIndex = 0
        Me.rtbText.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(269, 292)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'statDiary
        '
        Me.statDiary.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statTextBox})
        Me.statDiary.Location = New System.Drawing.Point(0, 321)
        Me.statDiary.Name = "statDiary"
        Me.statDiary.Size = New System.Drawing.Size(437, 22)
        Me.statDiary.SizingGrip = False
        Me.statDiary.TabIndex = 2
        Me.statDiary.Text = "StatusStrip1"
        '
        'statTextBox
        '
        Me.statTextBox.Name = "statTextBox"
        Me.statTextBox.Size = New System.Drawing.Size(48, 17)
        Me.statTextBox.Text = "Ready..."
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(350, 292)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.drpBtnUser, Me.tlblUser, Me.SaveToolStripButton, Me.toolStripSeparator, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.toolStripSeparator1, Me.txtSearch, Me.btnSearch, Me.ToolStripSeparator2, Me.tlstrpFonts})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(437, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'drpBtnUser
        '
        Me.drpBtnUser.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.drpBtnUser.AutoSize = False
        Me.drpBtnUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.drpBtnUser.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmChangPass, Me.itmSwitchUser, Me.itmExit})
        Me.drpBtnUser.Image = CType(resources.GetObject("drpBtnUser.Image"), System.Drawing.Image)
        Me.drpBtnUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.drpBtnUser.Name = "drpBtnUser"
        Me.drpBtnUser.Size = New System.Drawing.Size(66, 22)
        Me.drpBtnUser.Text = "Alex"
        Me.drpBtnUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.drpBtnUser.ToolTipText = "Logged in user"
        '
        'itmChangPass
        '
        Me.itmChangPass.Name = "itmChangPass"
        Me.itmChangPass.Size = New System.Drawing.Size(168, 22)
        Me.itmChangPass.Text = "Change Password"
        '
        'itmSwitchUser
        '
        Me.itmSwitchUser.Name = "itmSwitchUser"
        Me.itmSwitchUser.Size = New System.Drawing.Size(168, 22)
        Me.itmSwitchUser.Text = "Switch User"
        '
        'itmExit
        '
        Me.itmExit.Name = "itmExit"
        Me.itmExit.Size = New System.Drawing.Size(168, 22)
        Me.itmExit.Text = "E&xit"
        '
        'tlblUser
        '
        Me.tlblUser.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tlblUser.Name = "tlblUser"
        Me.tlblUser.Size = New System.Drawing.Size(77, 22)
        Me.tlblUser.Text = "Logged in as:"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'txtSearch
        '
        Me.txtSearch.ForeColor = System.Drawing.Color.Silver
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 25)
        Me.txtSearch.Text = "Search"
        Me.txtSearch.ToolTipText = "Search for a word or phrase"
        '
        'btnSearch
        '
        Me.btnSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSearch.Image = My.Resources.Resources.Search
        Me.btnSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(23, 22)
        Me.btnSearch.Text = "Search"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tlstrpFonts
        '
        Me.tlstrpFonts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpFonts.Image = CType(resources.GetObject("tlstrpFonts.Image"), System.Drawing.Image)
        Me.tlstrpFonts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpFonts.Name = "tlstrpFonts"
        Me.tlstrpFonts.Size = New System.Drawing.Size(35, 22)
        Me.tlstrpFonts.Text = "Font"
        Me.tlstrpFonts.ToolTipText = "Change the font"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(12, 295)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(230, 20)
        Me.DateTimePicker1.TabIndex = 5
        '
        'FontDialog
        '
        Me.FontDialog.AllowVectorFonts = False
        Me.FontDialog.AllowVerticalFonts = False
        '
        'rtbSetting
        '
        Me.rtbSetting.Location = New System.Drawing.Point(11, 346)
        Me.rtbSetting.Name = "rtbSetting"
        Me.rtbSetting.Size = New System.Drawing.Size(347, 23)
        Me.rtbSetting.TabIndex = 6
        Me.rtbSetting.Text = ""
        Me.rtbSetting.Visible = False
        '
        'rtbPath
        '
        Me.rtbPath.Location = New System.Drawing.Point(11, 375)
        Me.rtbPath.Name = "rtbPath"
        Me.rtbPath.Size = New System.Drawing.Size(347, 23)
        Me.rtbPath.TabIndex = 7
        Me.rtbPath.Text = ""
        Me.rtbPath.Visible = False
        '
        'txtPassLoad
        '
        Me.txtPassLoad.Location = New System.Drawing.Point(118, 405)
        Me.txtPassLoad.Name = "txtPassLoad"
        Me.txtPassLoad.Size = New System.Drawing.Size(100, 20)
        Me.txtPassLoad.TabIndex = 8
        Me.txtPassLoad.Visible = False
        '
        'txtUserLoad
        '
        Me.txtUserLoad.Location = New System.Drawing.Point(11, 405)
        Me.txtUserLoad.Name = "txtUserLoad"
        Me.txtUserLoad.Size = New System.Drawing.Size(100, 20)
        Me.txtUserLoad.TabIndex = 9
        Me.txtUserLoad.Visible = False
        '
        'btnUsrInfoLoad
        '
        Me.btnUsrInfoLoad.Location = New System.Drawing.Point(224, 401)
        Me.btnUsrInfoLoad.Name = "btnUsrInfoLoad"
        Me.btnUsrInfoLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnUsrInfoLoad.TabIndex = 10
        Me.btnUsrInfoLoad.Text = "Load info"
        Me.btnUsrInfoLoad.UseVisualStyleBackColor = True
        Me.btnUsrInfoLoad.Visible = False
        '
        'rtbUserList
        '
        Me.rtbUserList.Location = New System.Drawing.Point(11, 431)
        Me.rtbUserList.Multiline = False
        Me.rtbUserList.Name = "rtbUserList"
        Me.rtbUserList.Size = New System.Drawing.Size(100, 20)
        Me.rtbUserList.TabIndex = 11
        Me.rtbUserList.Text = ""
        Me.rtbUserList.Visible = False
        '
        'Diary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 343)
        Me.Controls.Add(Me.rtbUserList)
        Me.Controls.Add(Me.btnUsrInfoLoad)
        Me.Controls.Add(Me.txtUserLoad)
        Me.Controls.Add(Me.txtPassLoad)
        Me.Controls.Add(Me.rtbPath)
        Me.Controls.Add(Me.rtbSetting)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.statDiary)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.rtbText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Diary"
        Me.Text = "Diary"
        Me.statDiary.ResumeLayout(False)
        Me.statDiary.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As Button
    Friend WithEvents statDiary As StatusStrip
    Friend WithEvents statTextBox As ToolStripStatusLabel
    Friend WithEvents btnExit As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents txtSearch As ToolStripTextBox
    Friend WithEvents btnSearch As ToolStripButton
    Friend WithEvents FontDialog As FontDialog
    Friend WithEvents rtbSetting As RichTextBox
    Friend WithEvents rtbPath As RichTextBox
    Public WithEvents rtbText As RichTextBox
    Public WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents tlblUser As ToolStripLabel
    Friend WithEvents drpBtnUser As ToolStripDropDownButton
    Friend WithEvents itmSwitchUser As ToolStripMenuItem
    Friend WithEvents itmExit As ToolStripMenuItem
    Friend WithEvents itmChangPass As ToolStripMenuItem
    Friend WithEvents txtPassLoad As TextBox
    Friend WithEvents txtUserLoad As TextBox
    Friend WithEvents btnUsrInfoLoad As Button
    Friend WithEvents rtbUserList As RichTextBox
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents toolStripSeparator As ToolStripSeparator
    Friend WithEvents CopyToolStripButton As ToolStripButton
    Friend WithEvents PasteToolStripButton As ToolStripButton
    Friend WithEvents toolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tlstrpFonts As ToolStripButton
End Class
