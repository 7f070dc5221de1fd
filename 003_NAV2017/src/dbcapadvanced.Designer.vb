<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dbcapadvanced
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dbcapadvanced))
        Me.nextbutton = New System.Windows.Forms.Button()
        Me.procexp = New System.Windows.Forms.Button()
        Me.autoexportclose = New System.Windows.Forms.Button()
        Me.pdfpollingapplybutton = New System.Windows.Forms.Button()
        Me.pdfpollingsclose = New System.Windows.Forms.Button()
        Me.autoexportapply = New System.Windows.Forms.Button()
        Me.queuemanagement = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.autookmins = New System.Windows.Forms.TextBox()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.seconds = New System.Windows.Forms.TextBox()
        Me.exporteddays = New System.Windows.Forms.TextBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.pfreqtb = New System.Windows.Forms.TextBox()
        Me.pia_configgb = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.pdfseconds = New System.Windows.Forms.TextBox()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.pdfimporttb = New System.Windows.Forms.TextBox()
        Me.browseforpdffileimportfolder = New System.Windows.Forms.Button()
        Me.importfolder = New System.Windows.Forms.TextBox()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.backbutton = New System.Windows.Forms.Button()
        Me.check = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.queuemanagement.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pia_configgb.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nextbutton
        '
        Me.nextbutton.Location = New System.Drawing.Point(351, 246)
        Me.nextbutton.Name = "nextbutton"
        Me.nextbutton.Size = New System.Drawing.Size(75, 23)
        Me.nextbutton.TabIndex = 140
        Me.nextbutton.Text = "Next >"
        Me.nextbutton.UseVisualStyleBackColor = True
        '
        'procexp
        '
        Me.procexp.BackgroundImage = CType(resources.GetObject("procexp.BackgroundImage"), System.Drawing.Image)
        Me.procexp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.procexp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.procexp.Location = New System.Drawing.Point(12, 246)
        Me.procexp.Name = "procexp"
        Me.procexp.Size = New System.Drawing.Size(24, 23)
        Me.procexp.TabIndex = 139
        Me.procexp.UseVisualStyleBackColor = True
        '
        'autoexportclose
        '
        Me.autoexportclose.Location = New System.Drawing.Point(513, 246)
        Me.autoexportclose.Name = "autoexportclose"
        Me.autoexportclose.Size = New System.Drawing.Size(75, 23)
        Me.autoexportclose.TabIndex = 135
        Me.autoexportclose.Text = "Close"
        Me.autoexportclose.UseVisualStyleBackColor = True
        '
        'pdfpollingapplybutton
        '
        Me.pdfpollingapplybutton.Location = New System.Drawing.Point(432, 100)
        Me.pdfpollingapplybutton.Name = "pdfpollingapplybutton"
        Me.pdfpollingapplybutton.Size = New System.Drawing.Size(75, 23)
        Me.pdfpollingapplybutton.TabIndex = 137
        Me.pdfpollingapplybutton.Text = "Apply"
        Me.pdfpollingapplybutton.UseVisualStyleBackColor = True
        '
        'pdfpollingsclose
        '
        Me.pdfpollingsclose.Location = New System.Drawing.Point(513, 100)
        Me.pdfpollingsclose.Name = "pdfpollingsclose"
        Me.pdfpollingsclose.Size = New System.Drawing.Size(75, 23)
        Me.pdfpollingsclose.TabIndex = 138
        Me.pdfpollingsclose.Text = "Close"
        Me.pdfpollingsclose.UseVisualStyleBackColor = True
        '
        'autoexportapply
        '
        Me.autoexportapply.Location = New System.Drawing.Point(432, 246)
        Me.autoexportapply.Name = "autoexportapply"
        Me.autoexportapply.Size = New System.Drawing.Size(75, 23)
        Me.autoexportapply.TabIndex = 134
        Me.autoexportapply.Text = "Apply"
        Me.autoexportapply.UseVisualStyleBackColor = True
        '
        'queuemanagement
        '
        Me.queuemanagement.Controls.Add(Me.TextBox5)
        Me.queuemanagement.Controls.Add(Me.autookmins)
        Me.queuemanagement.Controls.Add(Me.TrackBar5)
        Me.queuemanagement.Controls.Add(Me.TextBox10)
        Me.queuemanagement.Controls.Add(Me.seconds)
        Me.queuemanagement.Controls.Add(Me.exporteddays)
        Me.queuemanagement.Controls.Add(Me.TrackBar1)
        Me.queuemanagement.Controls.Add(Me.pfreqtb)
        Me.queuemanagement.Location = New System.Drawing.Point(12, 129)
        Me.queuemanagement.Name = "queuemanagement"
        Me.queuemanagement.Size = New System.Drawing.Size(576, 111)
        Me.queuemanagement.TabIndex = 133
        Me.queuemanagement.TabStop = False
        Me.queuemanagement.Text = "Queue Management"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(458, 62)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(58, 13)
        Me.TextBox5.TabIndex = 37
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "minutes"
        '
        'autookmins
        '
        Me.autookmins.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.autookmins.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.autookmins.Location = New System.Drawing.Point(428, 62)
        Me.autookmins.Name = "autookmins"
        Me.autookmins.ReadOnly = True
        Me.autookmins.Size = New System.Drawing.Size(24, 13)
        Me.autookmins.TabIndex = 36
        Me.autookmins.TabStop = False
        Me.autookmins.Text = "5"
        '
        'TrackBar5
        '
        Me.TrackBar5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar5.Location = New System.Drawing.Point(213, 62)
        Me.TrackBar5.Margin = New System.Windows.Forms.Padding(1)
        Me.TrackBar5.Maximum = 60
        Me.TrackBar5.Minimum = 5
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(211, 45)
        Me.TrackBar5.TabIndex = 34
        Me.TrackBar5.TickFrequency = 5
        Me.TrackBar5.Value = 5
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Location = New System.Drawing.Point(8, 62)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(197, 13)
        Me.TextBox10.TabIndex = 35
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "Check and AUTO Export OK every:"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'seconds
        '
        Me.seconds.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.seconds.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.seconds.Location = New System.Drawing.Point(458, 26)
        Me.seconds.Name = "seconds"
        Me.seconds.ReadOnly = True
        Me.seconds.Size = New System.Drawing.Size(58, 13)
        Me.seconds.TabIndex = 29
        Me.seconds.TabStop = False
        Me.seconds.Text = "days"
        '
        'exporteddays
        '
        Me.exporteddays.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.exporteddays.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.exporteddays.Location = New System.Drawing.Point(428, 26)
        Me.exporteddays.Name = "exporteddays"
        Me.exporteddays.ReadOnly = True
        Me.exporteddays.Size = New System.Drawing.Size(24, 13)
        Me.exporteddays.TabIndex = 28
        Me.exporteddays.TabStop = False
        Me.exporteddays.Text = "5"
        '
        'TrackBar1
        '
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.Location = New System.Drawing.Point(213, 26)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(1)
        Me.TrackBar1.Maximum = 30
        Me.TrackBar1.Minimum = 5
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(211, 45)
        Me.TrackBar1.TabIndex = 1
        Me.TrackBar1.TickFrequency = 5
        Me.TrackBar1.Value = 5
        '
        'pfreqtb
        '
        Me.pfreqtb.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pfreqtb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pfreqtb.Location = New System.Drawing.Point(8, 26)
        Me.pfreqtb.Name = "pfreqtb"
        Me.pfreqtb.ReadOnly = True
        Me.pfreqtb.Size = New System.Drawing.Size(197, 13)
        Me.pfreqtb.TabIndex = 26
        Me.pfreqtb.TabStop = False
        Me.pfreqtb.Text = "Check and Purge Exported older than:"
        Me.pfreqtb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pia_configgb
        '
        Me.pia_configgb.Controls.Add(Me.TextBox2)
        Me.pia_configgb.Controls.Add(Me.pdfseconds)
        Me.pia_configgb.Controls.Add(Me.TrackBar3)
        Me.pia_configgb.Controls.Add(Me.TextBox6)
        Me.pia_configgb.Controls.Add(Me.pdfimporttb)
        Me.pia_configgb.Controls.Add(Me.browseforpdffileimportfolder)
        Me.pia_configgb.Controls.Add(Me.importfolder)
        Me.pia_configgb.Location = New System.Drawing.Point(12, 12)
        Me.pia_configgb.Name = "pia_configgb"
        Me.pia_configgb.Size = New System.Drawing.Size(576, 82)
        Me.pia_configgb.TabIndex = 136
        Me.pia_configgb.TabStop = False
        Me.pia_configgb.Text = "PDF Polling"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(455, 44)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(58, 13)
        Me.TextBox2.TabIndex = 29
        Me.TextBox2.Text = "seconds"
        '
        'pdfseconds
        '
        Me.pdfseconds.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pdfseconds.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pdfseconds.Location = New System.Drawing.Point(428, 44)
        Me.pdfseconds.Name = "pdfseconds"
        Me.pdfseconds.Size = New System.Drawing.Size(24, 13)
        Me.pdfseconds.TabIndex = 28
        Me.pdfseconds.Text = "30"
        '
        'TrackBar3
        '
        Me.TrackBar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar3.Location = New System.Drawing.Point(213, 43)
        Me.TrackBar3.Margin = New System.Windows.Forms.Padding(1)
        Me.TrackBar3.Maximum = 120
        Me.TrackBar3.Minimum = 30
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(211, 45)
        Me.TrackBar3.TabIndex = 27
        Me.TrackBar3.TickFrequency = 30
        Me.TrackBar3.Value = 30
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Location = New System.Drawing.Point(6, 44)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(199, 13)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Text = "PDF Polling Frequency:"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pdfimporttb
        '
        Me.pdfimporttb.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pdfimporttb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pdfimporttb.Location = New System.Drawing.Point(8, 22)
        Me.pdfimporttb.Name = "pdfimporttb"
        Me.pdfimporttb.Size = New System.Drawing.Size(169, 13)
        Me.pdfimporttb.TabIndex = 25
        Me.pdfimporttb.Text = "PDF Import Folder:"
        Me.pdfimporttb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'browseforpdffileimportfolder
        '
        Me.browseforpdffileimportfolder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.browseforpdffileimportfolder.Location = New System.Drawing.Point(183, 17)
        Me.browseforpdffileimportfolder.Name = "browseforpdffileimportfolder"
        Me.browseforpdffileimportfolder.Size = New System.Drawing.Size(24, 23)
        Me.browseforpdffileimportfolder.TabIndex = 38
        Me.browseforpdffileimportfolder.Text = "..."
        Me.browseforpdffileimportfolder.UseVisualStyleBackColor = True
        '
        'importfolder
        '
        Me.importfolder.Location = New System.Drawing.Point(213, 19)
        Me.importfolder.Name = "importfolder"
        Me.importfolder.ReadOnly = True
        Me.importfolder.Size = New System.Drawing.Size(211, 20)
        Me.importfolder.TabIndex = 39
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
        'backbutton
        '
        Me.backbutton.Location = New System.Drawing.Point(42, 246)
        Me.backbutton.Name = "backbutton"
        Me.backbutton.Size = New System.Drawing.Size(75, 23)
        Me.backbutton.TabIndex = 143
        Me.backbutton.Text = "< Back"
        Me.backbutton.UseVisualStyleBackColor = True
        Me.backbutton.Visible = False
        '
        'check
        '
        Me.check.Location = New System.Drawing.Point(159, 101)
        Me.check.Name = "check"
        Me.check.Size = New System.Drawing.Size(100, 20)
        Me.check.TabIndex = 144
        Me.check.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 145
        '
        'dbcapadvanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.check)
        Me.Controls.Add(Me.backbutton)
        Me.Controls.Add(Me.nextbutton)
        Me.Controls.Add(Me.procexp)
        Me.Controls.Add(Me.autoexportclose)
        Me.Controls.Add(Me.pdfpollingapplybutton)
        Me.Controls.Add(Me.pdfpollingsclose)
        Me.Controls.Add(Me.autoexportapply)
        Me.Controls.Add(Me.queuemanagement)
        Me.Controls.Add(Me.pia_configgb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "dbcapadvanced"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Microsoft Dynamics NAV 2017 - DbCapture Advanced Options"
        Me.queuemanagement.ResumeLayout(False)
        Me.queuemanagement.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pia_configgb.ResumeLayout(False)
        Me.pia_configgb.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nextbutton As System.Windows.Forms.Button
    Friend WithEvents procexp As System.Windows.Forms.Button
    Friend WithEvents autoexportclose As System.Windows.Forms.Button
    Friend WithEvents pdfpollingapplybutton As System.Windows.Forms.Button
    Friend WithEvents pdfpollingsclose As System.Windows.Forms.Button
    Friend WithEvents autoexportapply As System.Windows.Forms.Button
    Friend WithEvents queuemanagement As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents autookmins As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents seconds As System.Windows.Forms.TextBox
    Friend WithEvents exporteddays As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents pfreqtb As System.Windows.Forms.TextBox
    Friend WithEvents pia_configgb As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents pdfseconds As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents pdfimporttb As System.Windows.Forms.TextBox
    Friend WithEvents browseforpdffileimportfolder As System.Windows.Forms.Button
    Friend WithEvents importfolder As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents backbutton As System.Windows.Forms.Button
    Friend WithEvents check As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
