' Provides an advanced settings form that installs and configures two background Windows services:
' a PDF folder poller and a queue manager. Each Apply handler follows the same order. It reads the
' home and source folders from the application's HKLM registry key, stops the running service, and
' copies its exe and ini from the source folder. It then rewrites template paths and timings in
' the ini and def files, runs the exe with -install, and writes the service's description under
' the Services registry key. Trackbars only update the text fields and status line that the Apply
' handlers later read.
Imports Microsoft.Win32 'To allow the advanced option to write to the registry
Imports System.IO

Public Class dbcapadvanced

    ''' <summary>
    ''' Appends the full path of every .DBCP file under path to filelist, depth first, with each
    ''' folder's files added before its subfolders are visited. An exception from any subfolder is
    ''' caught here, so that subtree is skipped and its siblings are still searched. Files already
    ''' added from that subtree stay in the list. An exception from the top-level path itself
    ''' reaches the caller.
    ''' </summary>
    Public Sub GetAllAccessibleFiles(ByVal path As String, ByVal filelist As List(Of String))
        For Each filename As String In Directory.GetFiles(path, "*.DBCP")
            filelist.Add(filename)
        Next

        For Each subdir As String In Directory.GetDirectories(path)
            Try
                GetAllAccessibleFiles(subdir, filelist)
            Catch e As Exception
            End Try
        Next
    End Sub

    Private Sub dbcapadvanced_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim v1 As RegistryKey = Registry.LocalMachine
        ' The key is only read, so it is opened read-only. A missing key or value gives Nothing,
        ' which leaves the folder as "\OCRIMPORT".
        Dim k1 As RegistryKey = v1.OpenSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        Dim v1homedir As String = k1?.GetValue("V1HOMEDIR")

        Me.importfolder.Text = v1homedir + "\OCRIMPORT"

        ' Only a check text of exactly "1" swaps the wizard buttons so that Back shows and Next is
        ' hidden. Any other value leaves them as designed.
        If Me.check.Text = "1" Then
            Me.backbutton.Visible = True
            Me.nextbutton.Visible = False
            Me.Update()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Copies the browser's SelectedPath into importfolder whatever the dialog result. If the first
    ''' browse is cancelled, SelectedPath is an empty string, so the text is cleared.
    ''' </summary>
    Private Sub browseforpdffileimportfolder_Click(sender As Object, e As EventArgs) Handles browseforpdffileimportfolder.Click
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        Me.FolderBrowserDialog1.ShowDialog()
        Me.importfolder.Text = Me.FolderBrowserDialog1.SelectedPath

        ' A path without a directory separator, such as the empty result of a cancelled first
        ' browse, leaves Apply in its current state.
        If Me.importfolder.Text.Contains(Path.DirectorySeparatorChar) Then
            Me.ToolStripStatusLabel2.Text = "PDF Folder Directory confirmed."
            Me.pdfpollingapplybutton.Enabled = True
            Me.Update()
        End If
    End Sub

    Private Sub pdfpollingapplybutton_Click(sender As Object, e As EventArgs) Handles pdfpollingapplybutton.Click
        ' Shows the folder and seconds exactly as typed, so the user confirms the same text that
        ' is later written into the ini and def files.
        Dim strMessage As String = "Click Yes to poll the " + Me.importfolder.Text + " directory every " + Me.pdfseconds.Text + " seconds." + vbCr + "Click No to cancel and return the settings." + vbCr
        Dim Buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question
        Dim Title As String = "Are you sure?"
        Dim response As MsgBoxResult = MsgBox(strMessage, Buttons, Title)

        If response = vbYes Then
            ' The form stays disabled while the steps below run on the UI thread. Update forces
            ' each status and progress change to repaint before the blocking Sleep calls.
            Me.Enabled = False
            Me.pia_configgb.Enabled = False
            Me.pdfpollingapplybutton.Enabled = False

            Me.ToolStripStatusLabel2.Text = "Copying new files ..."
            Me.ToolStripProgressBar1.Value = 20
            Me.Update()
            Threading.Thread.Sleep(1000)

            Dim v1 As RegistryKey = Registry.LocalMachine
            ' CreateSubKey opens the key writable and creates it if absent. Writing under HKLM
            ' needs administrator rights. LOCALE is the folder the templates are copied from, and
            ' V1HOMEDIR is the install target.
            Dim k1 As RegistryKey = v1.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim locale As String = k1.GetValue("LOCALE")
            Dim v1homedir As String = k1.GetValue("V1HOMEDIR")

            Dim fileexists As Boolean = My.Computer.FileSystem.DirectoryExists(v1homedir + "\DbCapture\DbCaptureFileWatcher")
            If fileexists = False Then
                My.Computer.FileSystem.CreateDirectory(v1homedir + "\DbCapture\DbCaptureFileWatcher")
            End If

            ' The running service executable must be stopped before it is overwritten, so Shell
            ' waits for net stop to finish.
            Shell("net stop DbCapturePDFFileWatcher", AppWinStyle.Hide, True)
            Threading.Thread.Sleep(3000)

            Try
                ' Overwrite is True so that reapplying replaces the copy already installed. If
                ' either copy fails, the controls are re-enabled and the handler exits before any
                ' file edit or service install.
                My.Computer.FileSystem.CopyFile(locale + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.exe", v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.exe", True)
                My.Computer.FileSystem.CopyFile(locale + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.ini", v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.ini", True)
            Catch ex As Exception
                MsgBox("ERROR: " & ex.Message & vbCr, vbCritical)
                Me.Enabled = True
                Me.pia_configgb.Enabled = True
                Me.pdfpollingapplybutton.Enabled = True
                Exit Sub
            End Try

            Try
                Dim iniFile As String = v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.ini"
                ' The folder replacement must run before the generic C:\V1Home replacement. For
                ' example, with home D:\V1 and folder E:\Scans, C:\V1Home\OCRIMPORT becomes
                ' E:\Scans. If the order were reversed, that entry would already read
                ' D:\V1\OCRIMPORT and the folder would never be substituted.
                System.IO.File.WriteAllText(iniFile, System.IO.File.ReadAllText(iniFile).Replace("C:\V1Home\OCRIMPORT", importfolder.Text))
                System.IO.File.WriteAllText(iniFile, System.IO.File.ReadAllText(iniFile).Replace("C:\V1Home", v1homedir))
                ' Matches only the literal template value of 10. For example, pdfseconds "30"
                ' produces cmd1-wait-time=30, and an ini already edited to another value is left
                ' unchanged.
                System.IO.File.WriteAllText(iniFile, System.IO.File.ReadAllText(iniFile).Replace("cmd1-wait-time=10", "cmd1-wait-time=" + pdfseconds.Text + ""))
            Catch ex As Exception
            End Try

            Me.ToolStripStatusLabel2.Text = "Installing 'DbCapture: PDF Pickup' service ..."
            Me.ToolStripProgressBar1.Value = 50
            Me.Update()
            Threading.Thread.Sleep(2000)

            Try
                Dim defPickupFile As String = v1homedir + "\DbCapture\defs\PDF_Pickup.def"
                ' The def file stores backslashes doubled, so both the search text and the
                ' replacement are escaped. For example, E:\Scans is written as E:\\Scans.
                System.IO.File.WriteAllText(defPickupFile, System.IO.File.ReadAllText(defPickupFile).Replace("C:\\V1Home\\OCRIMPORT", importfolder.Text.Replace("\", "\\")))
                System.IO.File.WriteAllText(defPickupFile, System.IO.File.ReadAllText(defPickupFile).Replace("C:\\V1Home", v1homedir.Replace("\", "\\")))
            Catch ex As Exception
            End Try
            ' Shell does not wait for the install, so the following sleep lets it create the
            ' service key before its description is written.
            Shell("""" + v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.exe"" -install ""DbCapture: PDF Pickup"" """ + v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.ini""", AppWinStyle.MinimizedFocus)
            Threading.Thread.Sleep(2000)

            Dim regService As RegistryKey = Registry.LocalMachine
            ' Creating the service's key and writing a description value sets the text shown in
            ' the Services console.
            Dim regSubKeyService As RegistryKey = regService.CreateSubKey("SYSTEM\CurrentControlSet\Services\DbCapturePDFFileWatcher")

            ' The chosen folder replaces the template's C:\V1Home\OCRIMPORT in the ini and def above,
            ' and is named in this description and the messages.
            regSubKeyService.SetValue("description", "Periodically polls the " + importfolder.Text + " directory and its sub-directories for PDF files. When found, they are processed and added to the DbCapture system.")

            Me.Enabled = True
            Me.pdfpollingapplybutton.Enabled = False
            Me.ToolStripStatusLabel2.Text = "Operation completed successfully."
            Me.ToolStripProgressBar1.Value = 100
            Me.Update()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the PDF apply for the queue management service, using exporteddays and autookmins
    ''' instead of the folder and seconds.
    ''' </summary>
    Private Sub autoexportapply_Click(sender As Object, e As EventArgs) Handles autoexportapply.Click
        Dim strMessage As String = "Click Yes to purge Exported documents older than " + Me.exporteddays.Text + " days and automatically check for and export documents in an OK state every " + Me.autookmins.Text + " minutes." + vbCr + "Click No to cancel and return the settings." + vbCr
        Dim Buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question
        Dim Title As String = "Are you sure?"
        Dim response As MsgBoxResult = MsgBox(strMessage, Buttons, Title)

        If response = vbYes Then
            Me.Enabled = False
            Me.autoexportapply.Enabled = False

            Me.ToolStripStatusLabel2.Text = "Copying new files ..."
            Me.ToolStripProgressBar1.Value = 20
            Me.Update()
            Threading.Thread.Sleep(1000)

            Dim v1 As RegistryKey = Registry.LocalMachine
            Dim k1 As RegistryKey = v1.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim locale As String = k1.GetValue("LOCALE")
            Dim v1homedir As String = k1.GetValue("V1HOMEDIR")

            Dim fileexists As Boolean = My.Computer.FileSystem.DirectoryExists(v1homedir + "\DbCapture\DbCaptureFileWatcher")
            If fileexists = False Then
                My.Computer.FileSystem.CreateDirectory(v1homedir + "\DbCapture\DbCaptureFileWatcher")
            End If

            ' Waits for the queue service to stop so that its exe can be overwritten by the copy
            ' below.
            Shell("net stop DbCaptureQueueManagement", AppWinStyle.Hide, True)
            Threading.Thread.Sleep(3000)

            Try
                My.Computer.FileSystem.CopyFile(locale + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.exe", v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.exe", True)
                My.Computer.FileSystem.CopyFile(locale + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.ini", v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.ini", True)
            Catch ex As Exception
                MsgBox("ERROR: " & ex.Message & vbCr, vbCritical)
                Me.Enabled = True
                Me.autoexportapply.Enabled = True
                Exit Sub
            End Try

            Try
                Dim iniFile As String = v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.ini"
                System.IO.File.WriteAllText(iniFile, System.IO.File.ReadAllText(iniFile).Replace("C:\V1Home", v1homedir))
                ' Both command wait times take the same autookmins value, and each is changed only
                ' if its template still reads 60.
                System.IO.File.WriteAllText(iniFile, System.IO.File.ReadAllText(iniFile).Replace("cmd1-wait-time=60", "cmd1-wait-time=" + autookmins.Text + ""))
                System.IO.File.WriteAllText(iniFile, System.IO.File.ReadAllText(iniFile).Replace("cmd2-wait-time=60", "cmd2-wait-time=" + autookmins.Text + ""))
            Catch ex As Exception
            End Try

            Try
                Dim defAutoAcceptFile As String = v1homedir + "\DbCapture\defs\DbCaptureNAV_AUTOACCEPTOK.def"
                ' The auto-accept def only needs the home path, written with doubled backslashes
                ' like the other def files.
                System.IO.File.WriteAllText(defAutoAcceptFile, System.IO.File.ReadAllText(defAutoAcceptFile).Replace("C:\\V1Home", v1homedir.Replace("\", "\\")))
            Catch ex As Exception
            End Try

            Try
                Dim defQueueManagementFile As String = v1homedir + "\DbCapture\defs\DbCaptureNAV_QueueManagement.def"
                System.IO.File.WriteAllText(defQueueManagementFile, System.IO.File.ReadAllText(defQueueManagementFile).Replace("C:\\V1Home", v1homedir.Replace("\", "\\")))
                ' Replaces every occurrence of -7d. For example, exporteddays "30" turns -7d into
                ' -30d.
                System.IO.File.WriteAllText(defQueueManagementFile, System.IO.File.ReadAllText(defQueueManagementFile).Replace("-7d", "-" + exporteddays.Text + "d"))
            Catch ex As Exception
            End Try

            Me.ToolStripStatusLabel2.Text = "Installing 'DbCapture: Queue Management' service ..."
            Me.ToolStripProgressBar1.Value = 50
            Me.Update()
            Threading.Thread.Sleep(2000)

            Shell("""" + v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.exe"" -install ""DbCapture: Queue Management"" """ + v1homedir + "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.ini""", AppWinStyle.MinimizedFocus)
            Threading.Thread.Sleep(2000)
            Dim regService As RegistryKey = Registry.LocalMachine
            Dim regSubKeyService As RegistryKey = regService.CreateSubKey("SYSTEM\CurrentControlSet\Services\DbCaptureQueueManagement")
            regSubKeyService.SetValue("description", "Periodically polls the DbCapture queue checking for documents to be moved, purged or accepted automatically.")

            Me.Enabled = True
            ' Re-enables the form and disables the queuemanagement control, then reports
            ' completion.
            Me.queuemanagement.Enabled = False
            Me.ToolStripStatusLabel2.Text = "Operation completed successfully."
            Me.ToolStripProgressBar1.Value = 100
            Me.Update()
        End If
    End Sub

    Private Sub TrackBar3_Scroll(sender As Object, e As EventArgs) Handles TrackBar3.Scroll

        ' The integer trackbar value is converted to text implicitly. That text field is what the
        ' Apply handler writes into the ini.
        Me.pdfseconds.Text = Me.TrackBar3.Value
        Me.ToolStripStatusLabel2.Text = "Polling " + importfolder.Text + " every " + pdfseconds.Text + " seconds."

        Me.Update()

    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' Updates only the days field and the status preview. Nothing is written until the Apply
        ' handler runs.
        Me.exporteddays.Text = Me.TrackBar1.Value
        Me.ToolStripStatusLabel2.Text = "Check for and purge documents that have been Exported older than " + exporteddays.Text + " days."

        Me.Update()
    End Sub

    Private Sub TrackBar5_Scroll(sender As Object, e As EventArgs) Handles TrackBar5.Scroll

        ' The same minutes value later feeds both cmd1 and cmd2 wait times.
        Me.autookmins.Text = Me.TrackBar5.Value
        Me.ToolStripStatusLabel2.Text = "Check for and auto accept documents that are in an OK state every " + autookmins.Text + " minutes."

        Me.Update()
    End Sub

    Private Sub autoexportclose_Click(sender As Object, e As EventArgs) Handles autoexportclose.Click
        ' Closes this form and also the updatesystem form's default instance.
        Me.Close()
        NAV2017.updatesystem.Close()
    End Sub

    Private Sub pdfpollingsclose_Click(sender As Object, e As EventArgs) Handles pdfpollingsclose.Click
        Me.Close()
        NAV2017.updatesystem.Close()
    End Sub

    Private Sub procexp_Click(sender As Object, e As EventArgs) Handles procexp.Click
        ' Opens the Windows Services console so the installed services and their descriptions can
        ' be checked.
        System.Diagnostics.Process.Start("services.msc")
    End Sub

    Private Sub backbutton_Click(sender As Object, e As EventArgs) Handles backbutton.Click
        ' Hide keeps this form's field values, so returning to it restores the previous settings.
        Me.Hide()
        updatesystem.Show()
    End Sub

    Private Sub nextbutton_Click(sender As Object, e As EventArgs) Handles nextbutton.Click
        Me.Hide()
        companies.Show()
    End Sub
End Class
