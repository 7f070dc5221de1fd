Imports System.Linq
Imports Microsoft.Win32

Public Class MainTests
    Inherits WizardTest

    ''' <summary>
    ''' Reads one value of the wizard's key; a missing key or a missing value gives Nothing, which
    ''' TestRejectsWrongPassword relies on.
    ''' </summary>
    Private Shared Function Stored(name As String) As String
        Using k = Registry.LocalMachine.OpenSubKey(KeyPath)
            Return If(k Is Nothing, Nothing, CStr(k.GetValue(name)))
        End Using
    End Function

    ' Pumps the UI until the form shows (the splash waits two seconds first).
    Private Shared Function Shows(f As Form) As Boolean
        ' Polls up to 100 rounds of 100 ms, which is ten seconds in all.
        For i = 1 To 100
            Pump(100)
            If f.Visible Then Return True
        Next
        Return False
    End Function

    <Fact>
    Public Sub StartOpensMainThenUpdateSystem()
        Global.NAV2017.My.Forms.splash.Show()
        Assert.True(Shows(Global.NAV2017.My.Forms.main))
        ' Disposing every form makes My.Forms build a new splash, which reads the registry again
        ' and this time finds INTEGRATE set.
        CloseForms()
        Registry.LocalMachine.CreateSubKey(KeyPath).SetValue("INTEGRATE", "1")
        Global.NAV2017.My.Forms.splash.Show()
        Assert.True(Shows(Global.NAV2017.My.Forms.updatesystem))
        Assert.False(Global.NAV2017.My.Forms.main.Visible Or Global.NAV2017.My.Forms.splash.Visible)
    End Sub

    <Fact>
    Public Sub BrowseFillsFoldersAndRegistry()
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        Dim p = Path.Combine(temp, "CurrentSettings.xml")
        File.WriteAllText(p, "<iManager><Global><HomeDirectory>H</HomeDirectory></Global><ServerComponent>" &
            "<DbLogin><HomeDirectory>L</HomeDirectory></DbLogin><DbArchive><ArchiveHomeDirectory>A</ArchiveHomeDirectory>" &
            "<ArchiveDatabase><ArchiveDatabaseName>D</ArchiveDatabaseName></ArchiveDatabase></DbArchive>" &
            "<DbCapture><CapHomeDirectory>C</CapHomeDirectory></DbCapture><DbAuthorise><AuthHomeDirectory>U</AuthHomeDirectory></DbAuthorise>" &
            "</ServerComponent></iManager>")
        Answer("Open=" & p)
        f.browseforcsbutton.PerformClick()
        ' Each letter stands for one element of the settings file, so every text box and every
        ' registry value has taken the element at its own path.
        Assert.Equal("H L A D C U", String.Join(" ", f.v1dir.Text, f.dblogindir.Text, f.dbarchivedir.Text, f.DbArchiveDatabase.Text, f.dbcapturedir.Text, f.dbauthorisedir.Text))
        Assert.Equal("H L A D C U", String.Join(" ", {"V1HOMEDIR", "DBLOGINDIR", "DBARCHIVEDIR", "DBARCHIVEDATABASE", "DBCAPTUREDIR", "DBAUTHORISEDIR"}.Select(AddressOf Stored)))
        Assert.True(f.sqlgb.Enabled)
    End Sub

    <Fact>
    Public Sub BrowseRejectsOtherFile()
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        ' An XML file with a different name and root element is refused with a message box, which
        ' the second step answers.
        Dim p = Path.Combine(Path.GetTempPath(), "Other.xml")
        File.WriteAllText(p, "<x/>")
        Dim seen = Answer("Open=" & p, "OK")
        f.browseforcsbutton.PerformClick()
        Assert.Contains("not a valid file", String.Join("|", seen))
        f.Close()
    End Sub

    <Fact>
    Public Sub ListFindsLocalServer()
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        f.sqlgb.Enabled = True
        ' The stub SmoApplication probes local port 1433, so localhost appears in the list only
        ' when a server answers there.
        f.sqlservercheck.PerformClick()
        Assert.Contains("localhost", f.sql_instance_name.Items.Cast(Of String)())
        Assert.Equal("localhost", f.sql_instance_name.Text)
    End Sub

    ''' <summary>
    ''' Fills the connection fields as a user would and runs the test button; the caller checks the
    ''' outcome.
    ''' </summary>
    Private Shared Function TestLogin(password As String) As Global.NAV2017.main
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        f.sqlgb.Enabled = True
        f.sql_instance_name.Text = "localhost"
        f.sql_sql_user.Text = "sa"
        f.sql_sql_pass.Text = password
        f.testbutton.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub TestListsDatabasesAndStoresLogin()
        Using c As New SqlClient.SqlConnection("Data Source=localhost;User ID=sa;Password=Stand1n!;Initial Catalog=MainTestsNav")
            c.Open()
        End Using
        Dim f = TestLogin("Stand1n!")
        Assert.True(f.ticksuccess.Visible And f.navdbgb.Enabled)
        Assert.Contains("MainTestsNav", f.navdb.Items.Cast(Of String)())
        Assert.Equal({"localhost", "sa"}, {Stored("SQLINSTANCE"), Stored("SQLUNAME")})
        Dim password = Registry.LocalMachine.OpenSubKey(KeyPath).GetValue("SQLPWORD")
        ' The password is kept as DPAPI-protected UTF-8 bytes for the current user with no extra
        ' entropy, while the instance and user are kept as plain text.
        Assert.Equal("Stand1n!", Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(password, Nothing, DataProtectionScope.CurrentUser)))
    End Sub

    <Fact>
    Public Sub TestRejectsWrongPassword()
        Dim f = TestLogin("wrong")
        Assert.True(f.crossfail.Visible And Not f.ticksuccess.Visible)
        Assert.Equal("Connection failed, please try again.", f.ToolStripStatusLabel2.Text)
        ' The key was deleted before the test, so Nothing here shows that a failed test wrote no
        ' password.
        Assert.Null(Stored("SQLPWORD"))
    End Sub

    <Fact>
    Public Sub SelectDatabaseAndSqlcmd()
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        f.navdbgb.Enabled = True
        f.navdb.Items.Add("NAVDB")
        f.navdb.SelectedIndex = 0
        f.navdbselect.PerformClick()
        Dim p = Path.Combine(temp, "SQLCMD.EXE")
        ' This file and other.exe in SqlcmdRejectsOtherFile are both empty and differ only in
        ' name, so the name alone decides whether the file is accepted.
        File.WriteAllText(p, "")
        Answer("Open=" & p)
        f.findsqlcmd.PerformClick()
        Assert.Equal({"NAVDB", p}, {Stored("DATABASE"), Stored("SQLCMD")})
        Assert.Equal(p, f.sqlcmdlocationtb.Text)
        Assert.True(f.applybutton.Enabled)
    End Sub

    <Fact>
    Public Sub SqlcmdRejectsOtherFile()
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        f.sqlgbcmd.Enabled = True
        Dim p = Path.Combine(temp, "other.exe")
        File.WriteAllText(p, "")
        Dim seen = Answer("Open=" & p, "OK")
        f.findsqlcmd.PerformClick()
        Assert.Contains("not a valid file", String.Join("|", seen))
        Assert.False(f.applybutton.Enabled)
    End Sub

    ''' <summary>
    ''' Creates any missing parent folders before writing the file.
    ''' </summary>
    Private Shared Sub Make(root As String, name As String, text As String)
        Dim p = Path.Combine(root, name)
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        File.WriteAllText(p, text)
    End Sub

    ' Install media in temp: every installer and script logs its command line and its number of arguments.
    Private Function Media(ParamArray services As String()) As String
        Dim root = Path.Combine(temp, "media")
        ' Each run appends the script's file name, its arguments and their count ($#) to the log
        ' file named by the environment variable, so a path with a space that is passed unquoted
        ' shows up as extra arguments.
        Dim record = "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $* ($#)"" >> ""$NAV2017_SERVICES_LOG""" & vbLf
        ' Every value in this template (home folder, instance, database, sqlcmd path, server name,
        ' user and password) is a sample that the apply step replaces, as the expected text in
        ' ApplyInstallsFromMediaThenNextGoesToDbCapture shows.
        Dim def = "C:\\V1Home NAV2017DEV\\NAVDEMO Demo Database NAV (10-0) C:\\PROGRA~1\\MICROS~1\\110\\Tools\\Binn\\SQLCMD.EXE LIVE_DBA_SERVER,,""NAV2017DEV"" LIVE_DBA_USER,,""sa"" usage Passw0rd"
        For Each s In {"EDMPrintManagement", "EDMOutBoundManagement", "EDMImport", "NativeAttachments"}
            ' Only the requested services get an installer, so a service left out cannot be
            ' installed; the ini file is written for all four.
            If services.Contains(s) Then Make(root, $"Process/{s}/{s}.exe", record)
            Make(root, $"Process/{s}/{s}.ini", "C:\V1Home\x")
        Next
        Make(root, "DbLogin/userlist.xml", "<users/>")
        Make(root, "utils/run.bat", "cd C:\V1Home")
        ' This script echoes the literal tokens [V1INSTALL] and [V1PATH] instead of $*, so finding
        ' the media root and the home folder in the log shows the apply step replaced those tokens
        ' in the file.
        Make(root, "Styling/REBRAND.bat", record.Replace("$*", "[V1INSTALL] [V1PATH]"))
        Make(root, "DbArchive/a.def", def)
        Make(root, "DbCapture/defs/c.def", def)
        ' The address in this file is replaced by this machine's name, as asserted later.
        Make(root, "DbCapture/Upload/web.config", "172.26.49.225")
        Make(root, "DbCapture/DbCapture Communications Server/DbCapComms.exe", record)
        ' The .exe and .bat files are shell scripts here, and they run only with execute
        ' permission.
        Process.Start("chmod", "-R 755 " & root).WaitForExit()
        Return root
    End Function

    ' Fills the main form as the earlier steps leave it and applies from the media folder; returns the messages.
    Private Function Apply(f As Global.NAV2017.main, root As String, home As String) As String
        f.Show()
        f.v1dir.Text = home
        f.dblogindir.Text = home & "/DbLogin"
        f.dbarchivedir.Text = home & "/DbArchive"
        f.dbcapturedir.Text = home & "/DbCapture"
        f.sql_instance_name.Text = "localhost"
        f.sql_sql_user.Text = "dbuser"
        f.sql_sql_pass.Text = "pw"
        ' The database is added by hand because no test login has filled the list.
        f.navdb.Items.Add("NAVDB")
        f.navdb.SelectedIndex = 0
        f.sqlcmdlocationtb.Text = "/opt/SQLCMD"
        f.applybutton.Enabled = True
        ' The current directory and the log variable are saved and then restored in Finally, so a
        ' failing click leaves neither of them pointing into this test's folder.
        Dim before = {Environment.CurrentDirectory, Environment.GetEnvironmentVariable("NAV2017_SERVICES_LOG")}
        ' The media is found through the current directory, which is also the value the wizard
        ' stores as LOCALE.
        Environment.CurrentDirectory = root
        Environment.SetEnvironmentVariable("NAV2017_SERVICES_LOG", Path.Combine(temp, "services.log"))
        Try
            ' One Yes for the confirmation and one OK for the result; the timer stops after these
            ' two answers.
            Dim seen = Answer("Yes", "OK")
            f.applybutton.PerformClick()
            Return String.Join("|", seen)
        Finally
            Environment.CurrentDirectory = before(0)
            Environment.SetEnvironmentVariable("NAV2017_SERVICES_LOG", before(1))
        End Try
    End Function

    <Fact>
    Public Sub ApplyInstallsFromMediaThenNextGoesToDbCapture()
        Dim services = {"EDMPrintManagement", "EDMOutBoundManagement", "EDMImport", "NativeAttachments"}
        Dim root = Media(services), home = Path.Combine(temp, "V1 Home")
        ' A queue updater left behind by an earlier run.
        Make(home, "DbCapture/DbCapture Communications Server/DbCapCommsNAV.exe", "")
        Dim f = Global.NAV2017.My.Forms.main
        Assert.Contains("completed successfully", Apply(f, root, home))
        Dim expected = $"{home} localhost NAVDB /opt/SQLCMD LIVE_DBA_SERVER,,""{Environment.MachineName}"" LIVE_DBA_USER,,""dbuser"" usage pw"
        Assert.Equal({expected, expected}, {File.ReadAllText(home & "/DbArchive/a.def"), File.ReadAllText(home & "/DbCapture/defs/c.def")})
        ' Only the C:\V1Home prefix is replaced in the ini and batch files; the rest of the text,
        ' such as \x, stays as it was.
        Assert.Equal({Environment.MachineName, "cd " & home, home & "\x"}, {File.ReadAllText(home & "/DbCapture/Upload/web.config"), File.ReadAllText(home & "/utils/run.bat"), File.ReadAllText(home & "/Process/EDMImport/EDMImport.ini")})
        Assert.True(File.Exists(home & "/DbLogin/userlist.xml"))
        Dim ran = File.ReadAllText(Path.Combine(temp, "services.log"))
        Assert.Contains($"REBRAND.bat {root} {home}", ran)
        ' An empty file cannot write to the log, so the logged DbCapCommsNAV.exe run shows that
        ' the leftover file did not stop the queue update.
        Assert.Contains("DbCapCommsNAV.exe -debug 31499@any -queueupdate", ran)
        ' The NativeAttachments folder installs a service named EDMNativeAttachments, so the
        ' registered name is not always the folder name.
        For Each s In {"EDMPrintManagement", "EDMOutBoundManagement", "EDMImport", "EDMNativeAttachments"}
            Assert.Contains($"-name {s} -desc", ran)
            Assert.Contains($"sc config {s} start= delayed-auto", ran)
        Next
        For Each s In services
            ' The (7) is the argument count the installer script logged after its arguments.
            Assert.Contains($"{home}\Process\{s}\{s}.ini (7)", ran)
        Next
        ' INTEGRATE sends the next start to updatesystem, LOCALE keeps the media folder, and
        ' DBCAPINSTALLED enables the DbCapture choice in updatesystem, as UpdateTests shows.
        Assert.Equal({"1", root, "1"}, {Stored("INTEGRATE"), Stored("LOCALE"), Stored("DBCAPINSTALLED")})
        Assert.True(f.nextbutton.Enabled)
        f.nextbutton.PerformClick()
        Assert.True(Global.NAV2017.My.Forms.dbcapadvanced.Visible)
    End Sub

    <Fact>
    Public Sub ApplyStopsWhenAServiceCannotBeInstalled()
        Dim f = Global.NAV2017.My.Forms.main
        Dim seen = Apply(f, Media("EDMPrintManagement"), Path.Combine(temp, "V1Home"))
        ' The first message is the confirmation, so |ERROR matches a later message that starts
        ' with ERROR once the three missing installers stop the apply.
        Assert.Contains("|ERROR", seen)
        Assert.DoesNotContain("completed successfully", seen)
        Assert.True(f.applybutton.Enabled And Not f.nextbutton.Enabled)
    End Sub

    <Fact>
    Public Sub AboutThenExitEndsTheApp()
        Dim s = Global.NAV2017.My.Forms.splash
        Dim f = Global.NAV2017.My.Forms.main
        Dim a = Global.NAV2017.My.Forms.AboutBox1
        f.Show()
        Dim opened = False
        ' The handler records whether the about box ever became visible, whatever its state when
        ' the assertion runs.
        AddHandler a.VisibleChanged, Sub() opened = opened Or a.Visible
        Answer("OK")
        f.AboutToolStripMenuItem.PerformClick()
        Assert.True(opened And f.Visible)
        f.ExitToolStripMenuItem.PerformClick()
        ' Exit disposes the hidden splash along with main.
        Assert.True(f.IsDisposed And s.IsDisposed)
    End Sub

    <Fact>
    Public Sub StyleFileWithoutLicenceGoesOnUnskinned()
        ' Mono has no common program files folder (""), so the wizard looks under /ElviRa Shared.
        Dim styles = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & "/ElviRa Shared"
        ' Records whether the folder already existed, so cleanup removes only what this test
        ' added.
        Dim made = Not Directory.Exists(styles)
        Directory.CreateDirectory(styles & "/Styles/Current")
        ' An empty style file is enough for the wizard to try loading it, and the stub's
        ' LoadVisualStyle always throws a licence exception.
        File.WriteAllText(styles & "/Styles/Current/Forms.vssf", "")
        Try
            Dim seen = Answer("OK")
            Dim f As New Global.NAV2017.main()
            f.Show()
            ' Only one message, the licence failure, is shown, and the form still opens without a
            ' style.
            Assert.Equal({"Cannot load SkinSoft license"}, seen)
            Assert.True(f.Visible)
        Finally
            If made Then Directory.Delete(styles, True) Else File.Delete(styles & "/Styles/Current/Forms.vssf")
        End Try
    End Sub
End Class
