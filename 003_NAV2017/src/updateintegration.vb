''' <summary>
''' Applies an update by copying folders from an update root chosen by the user into destinations
''' read from the local machine registry. The browse button fills the updatefiles box, and
''' CopyUpdateFolder reads that box for every folder the update button copies. The progress bar and
''' status label advance as each group of folders is copied. Close and Exit also close the
''' updatesystem and splash forms, while Back shows updatesystem again.
''' </summary>
Public Class updateintegration
    Private Sub closebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebutton.Click
        Me.Close()
        updatesystem.Close()
        splash.Close()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        updatesystem.Close()
        splash.Close()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The form stays hidden while the modal About box is open and reappears when it returns.
        Me.Visible = False
        AboutBox1.ShowDialog()
        Me.Visible = True
    End Sub
    Private Sub backbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backbutton.Click
        Me.Close()
        updatesystem.Show()
    End Sub
    Private Sub browseforcsbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browseforcsbutton.Click
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.ShowDialog()
        updatefiles.Text = FolderBrowserDialog1.SelectedPath
    End Sub
    Private Sub updatebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatebutton.Click
        ' The update files have the layout of the install media, so each folder goes where the
        ' initial Apply copied it, to the folders held in the registry.
        Dim regsoftware As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        Dim v1dir As String = regsoftware.GetValue("V1HOMEDIR")
        Dim dbcapturedir As String = regsoftware.GetValue("DBCAPTUREDIR")

        ToolStripProgressBar1.Value = 10
        ToolStripStatusLabel1.Text = "Copying the updated utilities and process files ..."
        ' Update repaints the form so the new status shows before the copies, which run on the UI
        ' thread, block it.
        Me.Update()
        CopyUpdateFolder("DbLogin", regsoftware.GetValue("DBLOGINDIR"))
        CopyUpdateFolder("Process", v1dir & "\Process")
        CopyUpdateFolder("utils", v1dir & "\utils")
        CopyUpdateFolder("Styling", v1dir & "\Styling")

        ToolStripProgressBar1.Value = 50
        ToolStripStatusLabel1.Text = "Copying the updated DbArchive files ..."
        Me.Update()
        CopyUpdateFolder("DbArchive", regsoftware.GetValue("DBARCHIVEDIR"))

        ' DbCapture is copied only where its folder already exists, so an update never creates it.
        If My.Computer.FileSystem.DirectoryExists(dbcapturedir) Then
            ToolStripProgressBar1.Value = 70
            ToolStripStatusLabel1.Text = "DbCapture found - copying the updated DbCapture files ..."
            Me.Update()
            CopyUpdateFolder("DbCapture", dbcapturedir)
        End If

        ToolStripProgressBar1.Value = 100
        ToolStripStatusLabel1.Text = "Operation complete."
        Me.Update()
    End Sub
    Private Sub CopyUpdateFolder(ByVal folder As String, ByVal destination As String)
        ' An update need not hold every folder; the ones it holds overwrite the installed files.
        If My.Computer.FileSystem.DirectoryExists(updatefiles.Text & "\" & folder) Then
            ' With overwrite True the copy merges into the destination, replacing matching files
            ' and keeping the others.
            My.Computer.FileSystem.CopyDirectory(updatefiles.Text & "\" & folder, destination, True)
        End If
    End Sub
End Class
