<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.DbArchiveDatabase = New System.Windows.Forms.TextBox()
        Me.dblogindir = New System.Windows.Forms.TextBox()
        Me.navdbgb = New System.Windows.Forms.GroupBox()
        Me.navdbselect = New System.Windows.Forms.Button()
        Me.navdb = New System.Windows.Forms.ComboBox()
        Me.nextbutton = New System.Windows.Forms.Button()
        Me.dbauthorisedir = New System.Windows.Forms.TextBox()
        Me.dbcapturedir = New System.Windows.Forms.TextBox()
        Me.dbarchivedir = New System.Windows.Forms.TextBox()
        Me.v1dir = New System.Windows.Forms.TextBox()
        Me.sqlgbcmd = New System.Windows.Forms.GroupBox()
        Me.findsqlcmd = New System.Windows.Forms.Button()
        Me.sqlcmdlocationtb = New System.Windows.Forms.TextBox()
        Me.sqlgb = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.crossfail = New System.Windows.Forms.PictureBox()
        Me.ticksuccess = New System.Windows.Forms.PictureBox()
        Me.testbutton = New System.Windows.Forms.Button()
        Me.sql_sql_user = New System.Windows.Forms.TextBox()
        Me.sql_sql_pass = New System.Windows.Forms.TextBox()
        Me.sql_instance_name = New System.Windows.Forms.ComboBox()
        Me.sqlservercheck = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.browseforcsbutton = New System.Windows.Forms.Button()
        Me.currentsettingstb = New System.Windows.Forms.TextBox()
        Me.closebutton = New System.Windows.Forms.Button()
        Me.applybutton = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.navdbgb.SuspendLayout()
        Me.sqlgbcmd.SuspendLayout()
        Me.sqlgb.SuspendLayout()
        CType(Me.crossfail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ticksuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DbArchiveDatabase
        '
        Me.DbArchiveDatabase.Location = New System.Drawing.Point(264, 92)
        Me.DbArchiveDatabase.Name = "DbArchiveDatabase"
        Me.DbArchiveDatabase.Size = New System.Drawing.Size(154, 20)
        Me.DbArchiveDatabase.TabIndex = 127
        Me.DbArchiveDatabase.Visible = False
        '
        'dblogindir
        '
        Me.dblogindir.Location = New System.Drawing.Point(104, 92)
        Me.dblogindir.Name = "dblogindir"
        Me.dblogindir.Size = New System.Drawing.Size(154, 20)
        Me.dblogindir.TabIndex = 126
        Me.dblogindir.Visible = False
        '
        'navdbgb
        '
        Me.navdbgb.Controls.Add(Me.navdbselect)
        Me.navdbgb.Controls.Add(Me.navdb)
        Me.navdbgb.Enabled = False
        Me.navdbgb.Location = New System.Drawing.Point(12, 316)
        Me.navdbgb.Name = "navdbgb"
        Me.navdbgb.Size = New System.Drawing.Size(548, 75)
        Me.navdbgb.TabIndex = 125
        Me.navdbgb.TabStop = False
        Me.navdbgb.Text = "Dynamics NAV Database Selection"
        '
        'navdbselect
        '
        Me.navdbselect.Location = New System.Drawing.Point(393, 28)
        Me.navdbselect.Name = "navdbselect"
        Me.navdbselect.Size = New System.Drawing.Size(75, 23)
        Me.navdbselect.TabIndex = 1
        Me.navdbselect.Text = "Select"
        Me.navdbselect.UseVisualStyleBackColor = True
        '
        'navdb
        '
        Me.navdb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.navdb.FormattingEnabled = True
        Me.navdb.Location = New System.Drawing.Point(161, 28)
        Me.navdb.Name = "navdb"
        Me.navdb.Size = New System.Drawing.Size(226, 21)
        Me.navdb.TabIndex = 0
        '
        'nextbutton
        '
        Me.nextbutton.Enabled = False
        Me.nextbutton.Location = New System.Drawing.Point(404, 474)
        Me.nextbutton.Name = "nextbutton"
        Me.nextbutton.Size = New System.Drawing.Size(75, 23)
        Me.nextbutton.TabIndex = 124
        Me.nextbutton.Text = "Next >"
        Me.nextbutton.UseVisualStyleBackColor = True
        '
        'dbauthorisedir
        '
        Me.dbauthorisedir.Location = New System.Drawing.Point(264, 66)
        Me.dbauthorisedir.Name = "dbauthorisedir"
        Me.dbauthorisedir.Size = New System.Drawing.Size(154, 20)
        Me.dbauthorisedir.TabIndex = 123
        Me.dbauthorisedir.Visible = False
        '
        'dbcapturedir
        '
        Me.dbcapturedir.Location = New System.Drawing.Point(264, 40)
        Me.dbcapturedir.Name = "dbcapturedir"
        Me.dbcapturedir.Size = New System.Drawing.Size(154, 20)
        Me.dbcapturedir.TabIndex = 122
        Me.dbcapturedir.Visible = False
        '
        'dbarchivedir
        '
        Me.dbarchivedir.Location = New System.Drawing.Point(104, 66)
        Me.dbarchivedir.Name = "dbarchivedir"
        Me.dbarchivedir.Size = New System.Drawing.Size(154, 20)
        Me.dbarchivedir.TabIndex = 121
        Me.dbarchivedir.Visible = False
        '
        'v1dir
        '
        Me.v1dir.Location = New System.Drawing.Point(104, 40)
        Me.v1dir.Name = "v1dir"
        Me.v1dir.Size = New System.Drawing.Size(154, 20)
        Me.v1dir.TabIndex = 120
        Me.v1dir.Visible = False
        '
        'sqlgbcmd
        '
        Me.sqlgbcmd.Controls.Add(Me.findsqlcmd)
        Me.sqlgbcmd.Controls.Add(Me.sqlcmdlocationtb)
        Me.sqlgbcmd.Enabled = False
        Me.sqlgbcmd.Location = New System.Drawing.Point(12, 397)
        Me.sqlgbcmd.Name = "sqlgbcmd"
        Me.sqlgbcmd.Size = New System.Drawing.Size(548, 71)
        Me.sqlgbcmd.TabIndex = 117
        Me.sqlgbcmd.TabStop = False
        Me.sqlgbcmd.Text = "Browse to SQLCMD.exe"
        '
        'findsqlcmd
        '
        Me.findsqlcmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.findsqlcmd.Location = New System.Drawing.Point(80, 26)
        Me.findsqlcmd.Name = "findsqlcmd"
        Me.findsqlcmd.Size = New System.Drawing.Size(24, 23)
        Me.findsqlcmd.TabIndex = 7
        Me.findsqlcmd.Text = "..."
        Me.findsqlcmd.UseVisualStyleBackColor = True
        '
        'sqlcmdlocationtb
        '
        Me.sqlcmdlocationtb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sqlcmdlocationtb.Location = New System.Drawing.Point(110, 29)
        Me.sqlcmdlocationtb.Name = "sqlcmdlocationtb"
        Me.sqlcmdlocationtb.ReadOnly = True
        Me.sqlcmdlocationtb.Size = New System.Drawing.Size(357, 18)
        Me.sqlcmdlocationtb.TabIndex = 7
        Me.sqlcmdlocationtb.TabStop = False
        '
        'sqlgb
        '
        Me.sqlgb.Controls.Add(Me.Label4)
        Me.sqlgb.Controls.Add(Me.Label3)
        Me.sqlgb.Controls.Add(Me.Label2)
        Me.sqlgb.Controls.Add(Me.crossfail)
        Me.sqlgb.Controls.Add(Me.ticksuccess)
        Me.sqlgb.Controls.Add(Me.testbutton)
        Me.sqlgb.Controls.Add(Me.sql_sql_user)
        Me.sqlgb.Controls.Add(Me.sql_sql_pass)
        Me.sqlgb.Controls.Add(Me.sql_instance_name)
        Me.sqlgb.Controls.Add(Me.sqlservercheck)
        Me.sqlgb.Enabled = False
        Me.sqlgb.Location = New System.Drawing.Point(12, 201)
        Me.sqlgb.Name = "sqlgb"
        Me.sqlgb.Size = New System.Drawing.Size(548, 109)
        Me.sqlgb.TabIndex = 119
        Me.sqlgb.TabStop = False
        Me.sqlgb.Text = "SQL Connection"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(75, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "SQL Password:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "SQL Username:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(59, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "SQL Server Name:"
        '
        'crossfail
        '
        Me.crossfail.Image = CType(resources.GetObject("crossfail.Image"), System.Drawing.Image)
        Me.crossfail.Location = New System.Drawing.Point(472, 74)
        Me.crossfail.Name = "crossfail"
        Me.crossfail.Size = New System.Drawing.Size(16, 16)
        Me.crossfail.TabIndex = 87
        Me.crossfail.TabStop = False
        Me.crossfail.Visible = False
        '
        'ticksuccess
        '
        Me.ticksuccess.Image = CType(resources.GetObject("ticksuccess.Image"), System.Drawing.Image)
        Me.ticksuccess.Location = New System.Drawing.Point(472, 74)
        Me.ticksuccess.Name = "ticksuccess"
        Me.ticksuccess.Size = New System.Drawing.Size(16, 16)
        Me.ticksuccess.TabIndex = 86
        Me.ticksuccess.TabStop = False
        Me.ticksuccess.Visible = False
        '
        'testbutton
        '
        Me.testbutton.Enabled = False
        Me.testbutton.Location = New System.Drawing.Point(392, 70)
        Me.testbutton.Name = "testbutton"
        Me.testbutton.Size = New System.Drawing.Size(75, 23)
        Me.testbutton.TabIndex = 6
        Me.testbutton.Text = "Test"
        Me.testbutton.UseVisualStyleBackColor = True
        '
        'sql_sql_user
        '
        Me.sql_sql_user.Location = New System.Drawing.Point(161, 46)
        Me.sql_sql_user.Name = "sql_sql_user"
        Me.sql_sql_user.Size = New System.Drawing.Size(225, 20)
        Me.sql_sql_user.TabIndex = 4
        '
        'sql_sql_pass
        '
        Me.sql_sql_pass.Location = New System.Drawing.Point(161, 72)
        Me.sql_sql_pass.Name = "sql_sql_pass"
        Me.sql_sql_pass.Size = New System.Drawing.Size(225, 20)
        Me.sql_sql_pass.TabIndex = 5
        '
        'sql_instance_name
        '
        Me.sql_instance_name.FormattingEnabled = True
        Me.sql_instance_name.Location = New System.Drawing.Point(161, 19)
        Me.sql_instance_name.Name = "sql_instance_name"
        Me.sql_instance_name.Size = New System.Drawing.Size(225, 21)
        Me.sql_instance_name.TabIndex = 3
        '
        'sqlservercheck
        '
        Me.sqlservercheck.Location = New System.Drawing.Point(392, 17)
        Me.sqlservercheck.Name = "sqlservercheck"
        Me.sqlservercheck.Size = New System.Drawing.Size(75, 23)
        Me.sqlservercheck.TabIndex = 2
        Me.sqlservercheck.Text = "List"
        Me.sqlservercheck.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.browseforcsbutton)
        Me.GroupBox2.Controls.Add(Me.currentsettingstb)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(548, 71)
        Me.GroupBox2.TabIndex = 115
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Browse to CurrentSettings.xml"
        '
        'browseforcsbutton
        '
        Me.browseforcsbutton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.browseforcsbutton.Location = New System.Drawing.Point(80, 26)
        Me.browseforcsbutton.Name = "browseforcsbutton"
        Me.browseforcsbutton.Size = New System.Drawing.Size(24, 23)
        Me.browseforcsbutton.TabIndex = 1
        Me.browseforcsbutton.Text = "..."
        Me.browseforcsbutton.UseVisualStyleBackColor = True
        '
        'currentsettingstb
        '
        Me.currentsettingstb.Location = New System.Drawing.Point(110, 28)
        Me.currentsettingstb.Name = "currentsettingstb"
        Me.currentsettingstb.ReadOnly = True
        Me.currentsettingstb.Size = New System.Drawing.Size(357, 20)
        Me.currentsettingstb.TabIndex = 7
        Me.currentsettingstb.TabStop = False
        '
        'closebutton
        '
        Me.closebutton.Location = New System.Drawing.Point(485, 474)
        Me.closebutton.Name = "closebutton"
        Me.closebutton.Size = New System.Drawing.Size(75, 23)
        Me.closebutton.TabIndex = 118
        Me.closebutton.Text = "Close"
        Me.closebutton.UseVisualStyleBackColor = True
        '
        'applybutton
        '
        Me.applybutton.Enabled = False
        Me.applybutton.Location = New System.Drawing.Point(323, 474)
        Me.applybutton.Name = "applybutton"
        Me.applybutton.Size = New System.Drawing.Size(75, 23)
        Me.applybutton.TabIndex = 116
        Me.applybutton.Text = "Apply"
        Me.applybutton.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(548, 91)
        Me.PictureBox1.TabIndex = 114
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(572, 24)
        Me.MenuStrip1.TabIndex = 128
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 512)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 11, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(572, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 129
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(120, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(122, 17)
        Me.ToolStripStatusLabel2.Text = "Awaiting user input ..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 534)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DbArchiveDatabase)
        Me.Controls.Add(Me.dblogindir)
        Me.Controls.Add(Me.navdbgb)
        Me.Controls.Add(Me.nextbutton)
        Me.Controls.Add(Me.dbauthorisedir)
        Me.Controls.Add(Me.dbcapturedir)
        Me.Controls.Add(Me.dbarchivedir)
        Me.Controls.Add(Me.v1dir)
        Me.Controls.Add(Me.sqlgbcmd)
        Me.Controls.Add(Me.sqlgb)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.closebutton)
        Me.Controls.Add(Me.applybutton)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Microsoft Dynamics NAV 2017 - Initial Setup"
        Me.navdbgb.ResumeLayout(False)
        Me.sqlgbcmd.ResumeLayout(False)
        Me.sqlgbcmd.PerformLayout()
        Me.sqlgb.ResumeLayout(False)
        Me.sqlgb.PerformLayout()
        CType(Me.crossfail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ticksuccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DbArchiveDatabase As System.Windows.Forms.TextBox
    Friend WithEvents dblogindir As System.Windows.Forms.TextBox
    Friend WithEvents navdbgb As System.Windows.Forms.GroupBox
    Friend WithEvents navdbselect As System.Windows.Forms.Button
    Friend WithEvents navdb As System.Windows.Forms.ComboBox
    Friend WithEvents nextbutton As System.Windows.Forms.Button
    Friend WithEvents dbauthorisedir As System.Windows.Forms.TextBox
    Friend WithEvents dbcapturedir As System.Windows.Forms.TextBox
    Friend WithEvents dbarchivedir As System.Windows.Forms.TextBox
    Friend WithEvents v1dir As System.Windows.Forms.TextBox
    Friend WithEvents sqlgbcmd As System.Windows.Forms.GroupBox
    Friend WithEvents findsqlcmd As System.Windows.Forms.Button
    Friend WithEvents sqlcmdlocationtb As System.Windows.Forms.TextBox
    Friend WithEvents sqlgb As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents crossfail As System.Windows.Forms.PictureBox
    Friend WithEvents ticksuccess As System.Windows.Forms.PictureBox
    Friend WithEvents testbutton As System.Windows.Forms.Button
    Friend WithEvents sql_sql_user As System.Windows.Forms.TextBox
    Friend WithEvents sql_sql_pass As System.Windows.Forms.TextBox
    Friend WithEvents sql_instance_name As System.Windows.Forms.ComboBox
    Friend WithEvents sqlservercheck As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents browseforcsbutton As System.Windows.Forms.Button
    Friend WithEvents currentsettingstb As System.Windows.Forms.TextBox
    Friend WithEvents closebutton As System.Windows.Forms.Button
    Friend WithEvents applybutton As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
