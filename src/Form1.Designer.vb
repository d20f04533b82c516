<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListViewCookies = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteCookiesAll = New System.Windows.Forms.Button()
        Me.btnDeleteChecked = New System.Windows.Forms.Button()
        Me.rbCookiesMain = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbCookiesLow = New System.Windows.Forms.RadioButton()
        Me.txtCookiesFolderL = New System.Windows.Forms.TextBox()
        Me.txtCookiesFolderM = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGoFirefox = New System.Windows.Forms.Button()
        Me.btnGoChrome = New System.Windows.Forms.Button()
        Me.btnGoIE = New System.Windows.Forms.Button()
        Me.btnGetCookies = New System.Windows.Forms.Button()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CookiesFolderPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewCookies
        '
        Me.ListViewCookies.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ListViewCookies.CheckBoxes = True
        Me.ListViewCookies.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListViewCookies.GridLines = True
        Me.ListViewCookies.Location = New System.Drawing.Point(20, 189)
        Me.ListViewCookies.Name = "ListViewCookies"
        Me.ListViewCookies.Size = New System.Drawing.Size(514, 404)
        Me.ListViewCookies.TabIndex = 2
        Me.ListViewCookies.UseCompatibleStateImageBehavior = False
        Me.ListViewCookies.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Cookie File Name"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Website"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Last Write Time"
        Me.ColumnHeader3.Width = 130
        '
        'btnDeleteCookiesAll
        '
        Me.btnDeleteCookiesAll.Location = New System.Drawing.Point(123, 160)
        Me.btnDeleteCookiesAll.Name = "btnDeleteCookiesAll"
        Me.btnDeleteCookiesAll.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteCookiesAll.TabIndex = 4
        Me.btnDeleteCookiesAll.Text = "Delete All"
        Me.btnDeleteCookiesAll.UseVisualStyleBackColor = True
        '
        'btnDeleteChecked
        '
        Me.btnDeleteChecked.Location = New System.Drawing.Point(22, 160)
        Me.btnDeleteChecked.Name = "btnDeleteChecked"
        Me.btnDeleteChecked.Size = New System.Drawing.Size(95, 23)
        Me.btnDeleteChecked.TabIndex = 5
        Me.btnDeleteChecked.Text = "Delete Checked"
        Me.btnDeleteChecked.UseVisualStyleBackColor = True
        '
        'rbCookiesMain
        '
        Me.rbCookiesMain.AutoSize = True
        Me.rbCookiesMain.Checked = True
        Me.rbCookiesMain.Location = New System.Drawing.Point(149, 100)
        Me.rbCookiesMain.Name = "rbCookiesMain"
        Me.rbCookiesMain.Size = New System.Drawing.Size(48, 17)
        Me.rbCookiesMain.TabIndex = 8
        Me.rbCookiesMain.TabStop = True
        Me.rbCookiesMain.Text = "Main"
        Me.rbCookiesMain.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Choose Cookie Folder"
        '
        'rbCookiesLow
        '
        Me.rbCookiesLow.AutoSize = True
        Me.rbCookiesLow.Location = New System.Drawing.Point(149, 130)
        Me.rbCookiesLow.Name = "rbCookiesLow"
        Me.rbCookiesLow.Size = New System.Drawing.Size(45, 17)
        Me.rbCookiesLow.TabIndex = 10
        Me.rbCookiesLow.Text = "Low"
        Me.rbCookiesLow.UseVisualStyleBackColor = True
        '
        'txtCookiesFolderL
        '
        Me.txtCookiesFolderL.Location = New System.Drawing.Point(204, 128)
        Me.txtCookiesFolderL.Name = "txtCookiesFolderL"
        Me.txtCookiesFolderL.Size = New System.Drawing.Size(330, 20)
        Me.txtCookiesFolderL.TabIndex = 1048
        '
        'txtCookiesFolderM
        '
        Me.txtCookiesFolderM.Location = New System.Drawing.Point(204, 100)
        Me.txtCookiesFolderM.Name = "txtCookiesFolderM"
        Me.txtCookiesFolderM.Size = New System.Drawing.Size(330, 20)
        Me.txtCookiesFolderM.TabIndex = 1047
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.SandyBrown
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(554, 24)
        Me.MenuStrip1.TabIndex = 1049
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CookiesFolderPathToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineHToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'btnGoFirefox
        '
        Me.btnGoFirefox.Image = Global.Cookie_Dealer.My.Resources.Resources.Firefox_32
        Me.btnGoFirefox.Location = New System.Drawing.Point(275, 39)
        Me.btnGoFirefox.Name = "btnGoFirefox"
        Me.btnGoFirefox.Size = New System.Drawing.Size(94, 45)
        Me.btnGoFirefox.TabIndex = 1061
        Me.btnGoFirefox.UseVisualStyleBackColor = True
        '
        'btnGoChrome
        '
        Me.btnGoChrome.Image = Global.Cookie_Dealer.My.Resources.Resources.Chrome_32
        Me.btnGoChrome.Location = New System.Drawing.Point(176, 39)
        Me.btnGoChrome.Name = "btnGoChrome"
        Me.btnGoChrome.Size = New System.Drawing.Size(94, 45)
        Me.btnGoChrome.TabIndex = 1060
        Me.btnGoChrome.UseVisualStyleBackColor = True
        '
        'btnGoIE
        '
        Me.btnGoIE.Image = Global.Cookie_Dealer.My.Resources.Resources.IE_32
        Me.btnGoIE.Location = New System.Drawing.Point(77, 39)
        Me.btnGoIE.Name = "btnGoIE"
        Me.btnGoIE.Size = New System.Drawing.Size(94, 45)
        Me.btnGoIE.TabIndex = 1059
        Me.btnGoIE.UseVisualStyleBackColor = True
        '
        'btnGetCookies
        '
        Me.btnGetCookies.Image = Global.Cookie_Dealer.My.Resources.Resources.refresh_32
        Me.btnGetCookies.Location = New System.Drawing.Point(20, 39)
        Me.btnGetCookies.Name = "btnGetCookies"
        Me.btnGetCookies.Size = New System.Drawing.Size(51, 45)
        Me.btnGetCookies.TabIndex = 1058
        Me.btnGetCookies.UseVisualStyleBackColor = True
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = Global.Cookie_Dealer.My.Resources.Resources._exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CookiesFolderPathToolStripMenuItem
        '
        Me.CookiesFolderPathToolStripMenuItem.Image = Global.Cookie_Dealer.My.Resources.Resources.folder
        Me.CookiesFolderPathToolStripMenuItem.Name = "CookiesFolderPathToolStripMenuItem"
        Me.CookiesFolderPathToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CookiesFolderPathToolStripMenuItem.Text = "Cookies Folder Path..."
        '
        'OnlineHToolStripMenuItem
        '
        Me.OnlineHToolStripMenuItem.Image = Global.Cookie_Dealer.My.Resources.Resources.help
        Me.OnlineHToolStripMenuItem.Name = "OnlineHToolStripMenuItem"
        Me.OnlineHToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.OnlineHToolStripMenuItem.Text = "Help Files..."
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = Global.Cookie_Dealer.My.Resources.Resources.version
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(554, 605)
        Me.Controls.Add(Me.btnGoFirefox)
        Me.Controls.Add(Me.btnGoChrome)
        Me.Controls.Add(Me.btnGoIE)
        Me.Controls.Add(Me.btnGetCookies)
        Me.Controls.Add(Me.txtCookiesFolderL)
        Me.Controls.Add(Me.txtCookiesFolderM)
        Me.Controls.Add(Me.rbCookiesLow)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbCookiesMain)
        Me.Controls.Add(Me.btnDeleteChecked)
        Me.Controls.Add(Me.btnDeleteCookiesAll)
        Me.Controls.Add(Me.ListViewCookies)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cookie Dealer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewCookies As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeleteCookiesAll As System.Windows.Forms.Button
    Friend WithEvents btnDeleteChecked As System.Windows.Forms.Button
    Friend WithEvents rbCookiesMain As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbCookiesLow As System.Windows.Forms.RadioButton
    Friend WithEvents txtCookiesFolderL As System.Windows.Forms.TextBox
    Friend WithEvents txtCookiesFolderM As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CookiesFolderPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGoFirefox As System.Windows.Forms.Button
    Friend WithEvents btnGoChrome As System.Windows.Forms.Button
    Friend WithEvents btnGoIE As System.Windows.Forms.Button
    Friend WithEvents btnGetCookies As System.Windows.Forms.Button

End Class
