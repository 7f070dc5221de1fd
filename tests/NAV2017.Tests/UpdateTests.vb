Imports System.Linq
Imports Microsoft.Win32

' An existing integration: updatesystem and the forms it leads to. Each test writes its own registry
' values and files under a temporary folder and removes them afterwards.
Public Class UpdateTests
    Inherits WizardTest

    Private ReadOnly home As String = Path.Combine(temp, "V1 home")
    Private ReadOnly log As String = Path.Combine(temp, "services.log")
    ''' <summary>
    ''' Read when the test object is built, before the constructor points the variable at this
    ''' test's log.
    ''' </summary>
    Private ReadOnly oldLog As String = Environment.GetEnvironmentVariable("NAV2017_SERVICES_LOG")
    ''' <summary>
    ''' Created after the base constructor has deleted the key, so each test starts with V1HOMEDIR
    ''' as the only value.
    ''' </summary>
    Private ReadOnly settings As RegistryKey = Registry.LocalMachine.CreateSubKey(KeyPath)

    Public Sub New()
        File.WriteAllText(log, "")
        Environment.SetEnvironmentVariable("NAV2017_SERVICES_LOG", log)
        settings.SetValue("V1HOMEDIR", home)
    End Sub

    ''' <summary>
    ''' The base cleanup runs first; the service keys that the apply steps register under SYSTEM are
    ''' outside the wizard key, so they are removed separately.
    ''' </summary>
    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Environment.SetEnvironmentVariable("NAV2017_SERVICES_LOG", oldLog)
        Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\CurrentControlSet\Services\DbCapturePDFFileWatcher", False)
        Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\CurrentControlSet\Services\DbCaptureQueueManagement", False)
    End Sub

    <Fact>
    Public Sub NextOpensEachChoiceAndBackReturns()
        ' Setting DBCAPINSTALLED to 1 enables the DbCapture choice; compare
        ' DbCaptureOptionNeedsDbCaptureInstalled.
        settings.SetValue("DBCAPINSTALLED", "1")
        Dim u = Global.NAV2017.My.Forms.updatesystem
        u.Show()
        Assert.True(u.atbodbc.Enabled)

        u.updatecb.Checked = True
        u.nextbutton.PerformClick()
        ' Each choice hides updatesystem, and the back button of the form it opens brings
        ' updatesystem back.
        Assert.False(u.Visible)
        Assert.True(Global.NAV2017.My.Forms.updateintegration.Visible)
        Global.NAV2017.My.Forms.updateintegration.backbutton.PerformClick()
        Assert.True(u.Visible)

        ' companies loads from SQL Server, which no setting here names: its error is answered.
        Dim seen = Answer("OK")
        u.companyaccesscb.Checked = True
        u.nextbutton.PerformClick()
        Dim c = Global.NAV2017.My.Forms.companies
        ' Three seconds cover the pause before the companies form loads and then fails for lack of
        ' SQL settings.
        Pump(3000)
        Assert.Single(seen)
        Assert.True(c.Visible And c.backbutton.Visible)
        c.backbutton.PerformClick()
        Assert.True(u.Visible And Not c.Visible)

        u.atbodbc.Checked = True
        u.nextbutton.PerformClick()
        Dim d = Global.NAV2017.My.Forms.dbcapadvanced
        ' Opened from updatesystem, the form shows back and hides next; opened on its own, as in
        ' NoToTheQuestionChangesNothing, its next button works.
        Assert.True(d.Visible And d.backbutton.Visible And Not d.nextbutton.Visible)
        ' The import folder defaults to OCRIMPORT under the stored home folder.
        Assert.Equal(home & "\OCRIMPORT", d.importfolder.Text)
        d.backbutton.PerformClick()
        Assert.True(u.Visible And Not d.Visible)
    End Sub

    <Fact>
    Public Sub DbCaptureOptionNeedsDbCaptureInstalled()
        Dim u = Global.NAV2017.My.Forms.updatesystem
        u.Show()
        Assert.False(u.atbodbc.Enabled)
    End Sub

    <Fact>
    Public Sub UpdateCopiesTheBrowsedFilesIntoTheInstallation()
        ' DbArchive sits outside the home folder, so its files must follow DBARCHIVEDIR rather
        ' than the home folder.
        settings.SetValue("DBARCHIVEDIR", Path.Combine(temp, "DbArchive"))
        Dim update = Path.Combine(temp, "update")
        Directory.CreateDirectory(Path.Combine(update, "utils"))
        Directory.CreateDirectory(Path.Combine(update, "DbArchive", "defs"))
        File.WriteAllText(Path.Combine(update, "utils", "queue.bat"), "new utils")
        File.WriteAllText(Path.Combine(update, "DbArchive", "defs", "V1.def"), "new def")
        Directory.CreateDirectory(Path.Combine(home, "utils"))
        File.WriteAllText(Path.Combine(home, "utils", "queue.bat"), "installed utils")
        Dim f = Global.NAV2017.My.Forms.updateintegration
        f.Show()

        ' The folder dialog opens on the update folder and is answered with OK.
        f.FolderBrowserDialog1.SelectedPath = update
        Answer("OK")
        f.browseforcsbutton.PerformClick()
        Assert.Equal(update, f.updatefiles.Text)
        f.updatebutton.PerformClick()
        Assert.Equal("new utils", File.ReadAllText(Path.Combine(home, "utils", "queue.bat")))
        Assert.Equal("new def", File.ReadAllText(Path.Combine(temp, "DbArchive", "defs", "V1.def")))
        Assert.Equal("Operation complete.", f.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub PdfPickupApplyInstallsTheWatcherWithTheChosenValues()
        ' The ini template holds the sample home folder, poll folder and wait time that the apply
        ' step replaces.
        Dim d = ShowAdvanced("DbCapturePDFFileWatcher", "home=C:\V1Home" & vbLf & "poll=C:\V1Home\OCRIMPORT" & vbLf & "cmd1-wait-time=10")
        ' The def file writes its paths with doubled backslashes, and those are replaced too.
        File.WriteAllText(Path.Combine(home, "DbCapture", "defs", "PDF_Pickup.def"), "HOME=""C:\\V1Home"" POLL=""C:\\V1Home\\OCRIMPORT""")
        Dim ocr = Directory.CreateDirectory(Path.Combine(temp, "ocr")).FullName
        d.FolderBrowserDialog1.SelectedPath = ocr
        Answer("OK")
        d.browseforpdffileimportfolder.PerformClick()
        Assert.Equal("PDF Folder Directory confirmed.", d.ToolStripStatusLabel2.Text)
        ' The slider value is the poll interval in seconds, and it is shown in the status text.
        Slide(d.TrackBar3, 90)
        Assert.Equal("Polling " & ocr & " every 90 seconds.", d.ToolStripStatusLabel2.Text)

        Answer("Yes")
        d.pdfpollingapplybutton.PerformClick()
        ' home and poll take the chosen folders, and cmd1-wait-time takes the slider value, so 10
        ' becomes 90.
        Assert.Equal("home=" & home & vbLf & "poll=" & ocr & vbLf & "cmd1-wait-time=90", File.ReadAllText(Watcher("DbCapturePDFFileWatcher.ini")))
        Assert.Equal("HOME=""" & home & """ POLL=""" & ocr & """", File.ReadAllText(Path.Combine(home, "DbCapture", "defs", "PDF_Pickup.def")))
        ' The service description names the chosen poll folder.
        Assert.Contains(ocr, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\DbCapturePDFFileWatcher").GetValue("description"))
        d.procexp.PerformClick()
        Pump(1000)
        Dim lines = File.ReadAllText(log)
        Assert.Contains("net stop DbCapturePDFFileWatcher", lines)
        ' The home folder contains a space, yet the installer logged 3 arguments (-install, the
        ' display name and the ini path), so both the name and the path reach it whole.
        Assert.Contains("DbCapturePDFFileWatcher.exe -install DbCapture: PDF Pickup " & home & "\DbCapture\DbCaptureFileWatcher\DbCapturePDFFileWatcher.ini (3)", lines)
        Assert.Contains("services.msc", lines)
        Assert.Equal("Operation completed successfully.", d.ToolStripStatusLabel2.Text)
        d.pdfpollingsclose.PerformClick()
        Assert.True(d.IsDisposed)
    End Sub

    <Fact>
    Public Sub QueueApplyRewritesOnlyThePlaceholdersTheTemplatesHold()
        Dim d = ShowAdvanced("DbCaptureQueueManagement", "home=C:\V1Home" & vbLf & "cmd1-wait-time=60" & vbLf & "cmd2-wait-time=30")
        Dim defs = Path.Combine(home, "DbCapture", "defs")
        File.WriteAllText(Path.Combine(defs, "DbCaptureNAV_QueueManagement.def"), "HOME=""C:\\V1Home"" PURGE=-7d")
        File.WriteAllText(Path.Combine(defs, "DbCaptureNAV_AUTOACCEPTOK.def"), "HOME=""D:\\Other""")
        ' TrackBar1 sets the purge age in days, and 12 turns PURGE=-7d into -12d in the queue def.
        Slide(d.TrackBar1, 12)
        Assert.Equal("Check for and purge documents that have been Exported older than 12 days.", d.ToolStripStatusLabel2.Text)
        ' TrackBar5's value is shown in autookmins and written as cmd1-wait-time.
        Slide(d.TrackBar5, 15)
        Assert.Equal("15", d.autookmins.Text)

        Answer("Yes")
        d.autoexportapply.PerformClick()
        ' cmd2 holds 30, not the template's 60, and the AUTOACCEPTOK def names no C:\V1Home: both stay as they were.
        Assert.Equal("home=" & home & vbLf & "cmd1-wait-time=15" & vbLf & "cmd2-wait-time=30", File.ReadAllText(Watcher("DbCaptureQueueManagement.ini")))
        Assert.Equal("HOME=""" & home & """ PURGE=-12d", File.ReadAllText(Path.Combine(defs, "DbCaptureNAV_QueueManagement.def")))
        Assert.Equal("HOME=""D:\\Other""", File.ReadAllText(Path.Combine(defs, "DbCaptureNAV_AUTOACCEPTOK.def")))
        Assert.Contains("DbCapture queue", Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\DbCaptureQueueManagement").GetValue("description"))
        Dim lines = File.ReadAllText(log)
        Assert.Contains("net stop DbCaptureQueueManagement", lines)
        Assert.Contains("DbCaptureQueueManagement.exe -install DbCapture: Queue Management " & home & "\DbCapture\DbCaptureFileWatcher\DbCaptureQueueManagement.ini (3)", lines)
        ' After a successful apply the queue group is disabled.
        Assert.False(d.queuemanagement.Enabled)
    End Sub

    <Fact>
    Public Sub ApplyWithoutTheShippedFilesSaysSoAndCanBeTriedAgain()
        ' An empty template and no LOCALE value leave both applies without the shipped files.
        Dim d = ShowAdvanced("DbCaptureQueueManagement", "")
        settings.DeleteValue("LOCALE")
        ' Each apply takes a Yes for its question and an OK for its error, which makes four
        ' dialogs in all.
        Dim seen = Answer("Yes", "OK", "Yes", "OK")
        d.pdfpollingapplybutton.PerformClick()
        ' After the error, the form and the button are enabled again, so the apply can be run
        ' again.
        Assert.True(d.Enabled And d.pdfpollingapplybutton.Enabled)
        d.autoexportapply.PerformClick()
        Assert.True(d.Enabled And d.autoexportapply.Enabled)
        Assert.Equal(2, seen.Where(Function(m) m.StartsWith("ERROR")).Count())
    End Sub

    <Fact>
    Public Sub NoToTheQuestionChangesNothing()
        Dim d = ShowAdvanced("DbCapturePDFFileWatcher", "cmd1-wait-time=10")
        Answer("No")
        d.pdfpollingapplybutton.PerformClick()
        Assert.False(Directory.Exists(Path.Combine(home, "DbCapture", "DbCaptureFileWatcher")))
        Assert.Null(Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\DbCapturePDFFileWatcher"))
        ' The empty log shows that no installer or command ran.
        Assert.Equal("", File.ReadAllText(log))

        ' Next goes on to company access (its SQL Server error answered).
        Dim seen = Answer("OK")
        d.nextbutton.PerformClick()
        Pump(3000)
        ' The companies form fails to load here as well, and exactly one message appears for it.
        Assert.Single(seen)
        Assert.True(Global.NAV2017.My.Forms.companies.Visible And Not d.Visible)
    End Sub

    ' dbcapadvanced as the initial setup opens it, with the shipped service files in LOCALE: an installer
    ' that logs its command line, and the given ini template.
    Private Function ShowAdvanced(service As String, ini As String) As Global.NAV2017.dbcapadvanced
        ' The shipped files sit under LOCALE in DbCapture\DbCaptureFileWatcher, and Watcher gives
        ' the place under home where the apply step puts the installed copies.
        Dim media = Path.Combine(temp, "media", "DbCapture", "DbCaptureFileWatcher")
        Directory.CreateDirectory(media)
        Directory.CreateDirectory(Path.Combine(home, "DbCapture", "defs"))
        settings.SetValue("LOCALE", Path.Combine(temp, "media"))
        Dim exe = Path.Combine(media, service & ".exe")
        ' The installer is a script that logs its name, its arguments and their count; chmod makes
        ' it runnable.
        File.WriteAllText(exe, "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $* ($#)"" >> ""$NAV2017_SERVICES_LOG""" & vbLf)
        Process.Start("chmod", "+x """ & exe & """").WaitForExit()
        File.WriteAllText(Path.Combine(media, service & ".ini"), ini)
        Dim d = Global.NAV2017.My.Forms.dbcapadvanced
        d.Show()
        Return d
    End Function

    Private Function Watcher(name As String) As String
        Return Path.Combine(home, "DbCapture", "DbCaptureFileWatcher", name)
    End Function

    Private Sub Slide(bar As TrackBar, value As Integer)
        ' Setting Value raises ValueChanged but not Scroll, so OnScroll is invoked through
        ' reflection to raise Scroll as a drag would, and the status assertions come after that.
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub
End Class
