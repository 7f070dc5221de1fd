<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class companies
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(companies))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.savechanges = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.companyusers = New System.Windows.Forms.ListBox
        Me.RemoveUserFromCompany = New System.Windows.Forms.Button
        Me.RemoveAllUsersFromCompany = New System.Windows.Forms.Button
        Me.MoveAllUsersToCompany = New System.Windows.Forms.Button
        Me.MoveUserToCompany = New System.Windows.Forms.Button
        Me.dbloginusers = New System.Windows.Forms.ListBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.companiesfound = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.backbutton = New System.Windows.Forms.Button
        Me.check = New System.Windows.Forms.TextBox
        Me.reloadbutton = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(548, 91)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(570, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentationToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'DocumentationToolStripMenuItem
        '
        Me.DocumentationToolStripMenuItem.Name = "DocumentationToolStripMenuItem"
        Me.DocumentationToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DocumentationToolStripMenuItem.Text = "Documentation"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(548, 80)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Information"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(514, 45)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(485, 535)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'savechanges
        '
        Me.savechanges.Location = New System.Drawing.Point(405, 535)
        Me.savechanges.Name = "savechanges"
        Me.savechanges.Size = New System.Drawing.Size(75, 23)
        Me.savechanges.TabIndex = 6
        Me.savechanges.Text = "Save"
        Me.savechanges.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.companyusers)
        Me.GroupBox3.Controls.Add(Me.RemoveUserFromCompany)
        Me.GroupBox3.Controls.Add(Me.RemoveAllUsersFromCompany)
        Me.GroupBox3.Controls.Add(Me.MoveAllUsersToCompany)
        Me.GroupBox3.Controls.Add(Me.MoveUserToCompany)
        Me.GroupBox3.Controls.Add(Me.dbloginusers)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 291)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(548, 238)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Configured for this Company"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "DbLogin Users"
        '
        'companyusers
        '
        Me.companyusers.FormattingEnabled = True
        Me.companyusers.Location = New System.Drawing.Point(317, 43)
        Me.companyusers.Name = "companyusers"
        Me.companyusers.Size = New System.Drawing.Size(210, 173)
        Me.companyusers.Sorted = True
        Me.companyusers.TabIndex = 5
        '
        'RemoveUserFromCompany
        '
        Me.RemoveUserFromCompany.Location = New System.Drawing.Point(236, 159)
        Me.RemoveUserFromCompany.Name = "RemoveUserFromCompany"
        Me.RemoveUserFromCompany.Size = New System.Drawing.Size(75, 23)
        Me.RemoveUserFromCompany.TabIndex = 4
        Me.RemoveUserFromCompany.Text = "<"
        Me.ToolTip1.SetToolTip(Me.RemoveUserFromCompany, "Remove the selected user from this company")
        Me.RemoveUserFromCompany.UseVisualStyleBackColor = True
        '
        'RemoveAllUsersFromCompany
        '
        Me.RemoveAllUsersFromCompany.Location = New System.Drawing.Point(236, 130)
        Me.RemoveAllUsersFromCompany.Name = "RemoveAllUsersFromCompany"
        Me.RemoveAllUsersFromCompany.Size = New System.Drawing.Size(75, 23)
        Me.RemoveAllUsersFromCompany.TabIndex = 3
        Me.RemoveAllUsersFromCompany.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.RemoveAllUsersFromCompany, "Remove all users configured for this company")
        Me.RemoveAllUsersFromCompany.UseVisualStyleBackColor = True
        '
        'MoveAllUsersToCompany
        '
        Me.MoveAllUsersToCompany.Location = New System.Drawing.Point(236, 101)
        Me.MoveAllUsersToCompany.Name = "MoveAllUsersToCompany"
        Me.MoveAllUsersToCompany.Size = New System.Drawing.Size(75, 23)
        Me.MoveAllUsersToCompany.TabIndex = 2
        Me.MoveAllUsersToCompany.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.MoveAllUsersToCompany, "Add all DbLogin users")
        Me.MoveAllUsersToCompany.UseVisualStyleBackColor = True
        '
        'MoveUserToCompany
        '
        Me.MoveUserToCompany.Location = New System.Drawing.Point(236, 72)
        Me.MoveUserToCompany.Name = "MoveUserToCompany"
        Me.MoveUserToCompany.Size = New System.Drawing.Size(75, 23)
        Me.MoveUserToCompany.TabIndex = 1
        Me.MoveUserToCompany.Text = ">"
        Me.ToolTip1.SetToolTip(Me.MoveUserToCompany, "Add the selected user")
        Me.MoveUserToCompany.UseVisualStyleBackColor = True
        '
        'dbloginusers
        '
        Me.dbloginusers.FormattingEnabled = True
        Me.dbloginusers.Location = New System.Drawing.Point(20, 43)
        Me.dbloginusers.Name = "dbloginusers"
        Me.dbloginusers.Size = New System.Drawing.Size(210, 173)
        Me.dbloginusers.Sorted = True
        Me.dbloginusers.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 574)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 11, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(570, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 104
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(122, 17)
        Me.ToolStripStatusLabel1.Text = "Awaiting user input ..."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.companiesfound)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(548, 75)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dynamics NAV Company Selection"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(393, 28)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Select"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'companiesfound
        '
        Me.companiesfound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.companiesfound.FormattingEnabled = True
        Me.companiesfound.Location = New System.Drawing.Point(109, 28)
        Me.companiesfound.Name = "companiesfound"
        Me.companiesfound.Size = New System.Drawing.Size(278, 21)
        Me.companiesfound.TabIndex = 0
        '
        'backbutton
        '
        Me.backbutton.Location = New System.Drawing.Point(12, 535)
        Me.backbutton.Name = "backbutton"
        Me.backbutton.Size = New System.Drawing.Size(75, 23)
        Me.backbutton.TabIndex = 105
        Me.backbutton.Text = "< Back"
        Me.backbutton.UseVisualStyleBackColor = True
        Me.backbutton.Visible = False
        '
        'check
        '
        Me.check.Location = New System.Drawing.Point(350, 55)
        Me.check.Name = "check"
        Me.check.Size = New System.Drawing.Size(100, 20)
        Me.check.TabIndex = 106
        Me.check.Visible = False
        '
        'reloadbutton
        '
        Me.reloadbutton.Location = New System.Drawing.Point(324, 535)
        Me.reloadbutton.Name = "reloadbutton"
        Me.reloadbutton.Size = New System.Drawing.Size(75, 23)
        Me.reloadbutton.TabIndex = 107
        Me.reloadbutton.Text = "Reload"
        Me.reloadbutton.UseVisualStyleBackColor = True
        '
        'companies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(570, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.reloadbutton)
        Me.Controls.Add(Me.check)
        Me.Controls.Add(Me.backbutton)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.savechanges)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "companies"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Microsoft Dynamics NAV 2017 - Company Configuration"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents savechanges As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents companiesfound As System.Windows.Forms.ComboBox
    Friend WithEvents companyusers As System.Windows.Forms.ListBox
    Friend WithEvents RemoveUserFromCompany As System.Windows.Forms.Button
    Friend WithEvents RemoveAllUsersFromCompany As System.Windows.Forms.Button
    Friend WithEvents MoveAllUsersToCompany As System.Windows.Forms.Button
    Friend WithEvents MoveUserToCompany As System.Windows.Forms.Button
    Friend WithEvents dbloginusers As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents backbutton As System.Windows.Forms.Button
    Friend WithEvents check As System.Windows.Forms.TextBox
    Friend WithEvents reloadbutton As System.Windows.Forms.Button
End Class
