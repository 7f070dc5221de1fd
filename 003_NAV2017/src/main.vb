Imports System.Xml
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.SqlClient
Imports System
Imports System.IO
Imports System.ComponentModel
Imports SkinSoft.VisualStyler
Imports SkinSoft.VisualStyler.Licensing
Imports Microsoft.Win32

''' <summary>
''' Form that walks the user through one setup sequence. The user picks a settings XML file, lists
''' or types a SQL Server, tests the SQL login, picks a database, locates SQLCMD and then applies.
''' Each step enables the control group for the next step, so the handlers are meant to run in that
''' order. Every confirmed value is written at once under the same HKEY_LOCAL_MACHINE subkey. That
''' means a later failure leaves the earlier values in place, and a rerun overwrites them.
''' </summary>
Public Class main

    ' For Get Short Path Name
    Public Declare Function GetShortPathName Lib "kernel32" Alias _
    "GetShortPathNameA" (ByVal lpszLongPath As String, _
    ByVal lpszShortPath As String, ByVal cchBuffer As Integer) As Integer

    ''' <summary>
    ''' Applies the application-wide skin before the form is used, but only when the style file
    ''' exists under the common program files folder. If the file is missing, the default look is
    ''' kept without notice. Any exception while styling is swallowed, so a skinning problem never
    ''' stops the form from opening.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Dim KeyFile As String
        Dim StyleFile As String

        ' CommonProgramFiles resolves per machine, so the style paths below follow whatever drive
        ' and folder Windows reports rather than a fixed location.
        Dim commonFilesPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonProgramFiles)

        KeyFile = commonFilesPath & "\ElviRa Shared\Styles\Current\Controls.isl"
        StyleFile = commonFilesPath & "\ElviRa Shared\Styles\Current\Forms.vssf"

        Try
            ' Only the style file's presence is checked; the license comes from the assembly's
            ' embedded resources, not from disk.
            If (File.Exists(StyleFile)) Then
                Dim vs As New SkinSoft.VisualStyler.VisualStyler()
                Dim res As ComponentResourceManager = New ComponentResourceManager()
                ' The resource manager looks up the embedded "NAV2017.skin" resource set in the
                ' running assembly; an absent entry surfaces at GetObject below, not here.
                Dim myResourceManagerSkin As System.Resources.ResourceManager = New System.Resources.ResourceManager("NAV2017.skin", System.Reflection.Assembly.GetExecutingAssembly())
                ' The VisualStyler license key is loaded from the embedded resources.
                Dim licenseKey As VisualStylerLicense = Nothing
                If Not myResourceManagerSkin Is Nothing Then
                    ' GetObject gives Nothing for a missing entry, and CType of Nothing stays
                    ' Nothing, so a missing license falls through to the message branch rather
                    ' than throwing.
                    licenseKey = CType(myResourceManagerSkin.GetObject("visualStyler1.License"), VisualStylerLicense)
                End If
                ' Without a license no style is loaded at all; the user sees one message and the
                ' form continues unskinned.
                If Not licenseKey Is Nothing Then
                    vs.License = licenseKey
                    vs.CustomBackgroundPaint = True
                    vs.SkinSystemControls = True
                    vs.SkinToggleButtons = True
                    vs.SkinCommonDialogs = True
                    vs.UseSystemFonts = False
                    vs.GlobalExcludeTag = "XC"
                    vs.GlobalIncludeTag = "IC"
                    vs.ToolStripStyle = SkinSoft.VisualStyler.ToolStripRenderStyle.Office2007
                    ' Establish the hooks for custom skinning by activating the system
                    ' drawing and visual styles hooks.
                    vs.HookSystemDrawing = True
                    vs.HookVisualStyles = True
                    vs.HookSystemColors = True
                    ' Specify the controls to be skinned
                    vs.TargetControls = TargetControls.All
                    ' Make VisualStyler skin the entire application.
                    vs.SkinMode = SkinMode.AppSkin
                    ' Add shadows on the forms
                    vs.ShadowStyle = ShadowStyle.Standard
                    ' Loading comes last so that every option set above is in force when the style
                    ' is applied to the whole application.
                    vs.LoadVisualStyle(StyleFile)
                Else
                    MsgBox("Cannot load SkinSoft license")
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Kills every running process whose ProcessName equals the argument exactly. ProcessName
    ''' carries no ".exe", so callers pass the bare name, for example "DbCapCommsNAV". No match does
    ''' nothing, and a Kill that throws stops the loop, which is why the caller wraps this in Try.
    ''' </summary>
    Public Function killprocess(ByVal processname As String)
        Dim allproc() As Process = Process.GetProcesses()
        Dim i As Integer
        ' GetUpperBound(0) is the last index, so an empty process array runs the loop zero times.
        For i = 0 To allproc.GetUpperBound(0)
            If allproc(i).ProcessName = processname Then
                allproc(i).Kill()
            End If
        Next i
    End Function

    ''' <summary>
    ''' Wraps a value in double quotes so a path with spaces stays one command-line argument. For
    ''' example, C:\Program Files\A.ini becomes "C:\Program Files\A.ini". Quotes already inside the
    ''' value are not escaped.
    ''' </summary>
    Public Function Quote(ByVal s As String) As String
        Return ControlChars.Quote & s & ControlChars.Quote
    End Function

    ''' <summary>
    ''' Masks the password box and puts focus on the settings-file browse button, the first step of
    ''' the sequence.
    ''' </summary>
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        sql_sql_pass.PasswordChar = "*"
        browseforcsbutton.Select()
        browseforcsbutton.Focus()
        browseforcsbutton.Update()
    End Sub

    ''' <summary>
    ''' Closing also closes the splash form, which is what ends the application when this form is
    ''' not the last one open.
    ''' </summary>
    Private Sub closebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebutton.Click
        Me.Close()
        splash.Close()
    End Sub

    ''' <summary>
    ''' The test button is enabled only when instance, user and password are all non-blank after
    ''' trimming. For example, a user name of three spaces counts as empty and keeps the button
    ''' disabled. And evaluates all three terms; there is no short-circuit, which is harmless here.
    ''' </summary>
    Private Sub TESTBUTTONCHECK()
        If sql_instance_name.Text.Trim.Length > 0 And sql_sql_user.Text.Trim.Length > 0 And sql_sql_pass.Text.Trim.Length > 0 Then
            testbutton.Enabled = True
        Else
            testbutton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the instance drop-down by network discovery. The group is disabled during the scan so
    ''' the list can't be edited while it is rebuilt. The sleeps only pace the progress bar. The
    ''' outer Catch re-enables the group so the user can still type a server name by hand.
    ''' </summary>
    Private Sub sqlservercheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sqlservercheck.Click


        Try
            sqlgb.Enabled = False
            Me.Update()
            sql_instance_name.Items.Clear()

            ToolStripStatusLabel2.Text = "Gathering SQL Information, please wait ..."
            ToolStripProgressBar1.Value = 10
            Me.Update()
            System.Threading.Thread.Sleep(1000)
            ToolStripProgressBar1.Value = 30
            Me.Update()

            ' EnumAvailableSqlServers(False) asks for servers across the network, not only local
            ' ones; each returned row's "Name" column holds the server\instance text shown in the
            ' list.
            Dim sqlServers As System.Data.DataTable = SmoApplication.EnumAvailableSqlServers(False)

            For Each instance As System.Data.DataRow In sqlServers.Rows
                sql_instance_name.Items.Add(instance("Name"))
            Next

            ToolStripProgressBar1.Value = 80
            Me.Update()
            System.Threading.Thread.Sleep(500)
            ToolStripProgressBar1.Value = 100
            Me.Update()
            'We will select the first SQL Server item, should be the local server, if we know that ...
            Try

                ' On an empty list, setting index 0 throws and the throw is swallowed. The combo
                ' text then stays empty, which routes to the warning branch below.
                sql_instance_name.SelectedIndex = 0
            Catch ex As Exception
            End Try

            Try
                ' A non-empty selection opens the drop-down for the user to confirm. Exit Sub
                ' skips the rest, so the warning is never shown after a successful discovery.
                If sql_instance_name.Text.Trim.Length > 0 Then
                    ToolStripStatusLabel2.Text = "Awaiting user input ..."
                    ToolStripProgressBar1.Value = 0
                    sqlgb.Enabled = True
                    sql_instance_name.Focus()
                    sql_instance_name.Select()
                    sql_instance_name.DroppedDown = True
                    Me.Update()
                    Exit Sub

                ElseIf sql_instance_name.Text.Trim.Length = 0 Then
                    ToolStripStatusLabel2.Text = "WARNING: No SQL Servers accessible by this server"
                    ToolStripProgressBar1.Value = 0
                    Me.Update()
                    MsgBox("WARNING: The installer has been unable to locate any SQL Servers accessible by this machine." & vbCr & vbCr & _
                        "If however you are aware of a restriction in it's discovery or are certain it exists, enter its address in the 'SQL Server Name' drop down box and attempt to create the database." & vbCr)
                    ToolStripStatusLabel2.Text = "Awaiting user input ..."
                    Me.Update()
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' Reached only when discovery itself throws; the group is re-enabled so manual entry
            ' remains possible.
            MsgBox("ERROR: Unable to run the check for SQL Servers. Please enter the Server name manually in the 'SQL Server Name' drop down.")
            sqlgb.Enabled = True
            Me.Update()
        End Try


    End Sub

    ''' <summary>
    ''' Reads install locations from the chosen settings XML into the form and the registry. The
    ''' name must contain "CurrentSettings.xml" as a case-sensitive substring. A cancelled dialog
    ''' leaves FileName as "*.xml", which fails that test and shows the invalid-file message.
    ''' </summary>
    Private Sub browseforcsbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browseforcsbutton.Click

        OpenFileDialog1.FileName = "*.xml"
        OpenFileDialog1.ShowDialog()
        currentsettingstb.Text = OpenFileDialog1.FileName

        If currentsettingstb.Text.Contains("CurrentSettings.xml") Then

            ' The SQL group is enabled before parsing, so it stays enabled even if the XML turns
            ' out to be unreadable.
            sqlgb.Enabled = True
            sqlservercheck.Focus()
            sqlservercheck.Select()

            Try
            Dim archivedatabase As String
            Dim archivedir As String
            Dim authorisedir As String
            Dim capturedir As String
            Dim logindir As String

            'Read the settings file, for example:
            'C:\Program Files (x86)\ElviRa\Dynamics NAV 2017\CurrentSettings.xml

            Dim NAVSettingsXML As New XmlDocument()
            ' With no resolver, loading does not fetch external DTDs or entities referenced by the
            ' file.
            NAVSettingsXML.XmlResolver = Nothing
            ' Load the XML file
            NAVSettingsXML.Load(currentsettingstb.Text)

            'Now the file is loaded, read the settings out of the XML and store them.
            Dim v1home As String = (NAVSettingsXML.SelectSingleNode("/iManager/Global/HomeDirectory")).InnerText
            v1dir.Text = v1home
            Dim regKey As Microsoft.Win32.RegistryKey
            Dim regsoftware As RegistryKey
            regKey = Microsoft.Win32.Registry.LocalMachine
            ' CreateSubKey opens the key if it exists or creates it, so repeated runs just
            ' overwrite values. Writing under LocalMachine needs administrative rights, and a
            ' denial also lands in the Catch below.
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("V1HOMEDIR", v1dir.Text)

            logindir = (NAVSettingsXML.SelectSingleNode("/iManager/ServerComponent/DbLogin/HomeDirectory")).InnerText
            dblogindir.Text = logindir
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("DBLOGINDIR", dblogindir.Text)

            ' The archive directory and archive database name come from different nodes under
            ' DbArchive; each is stored under its own registry value name.
            archivedir = (NAVSettingsXML.SelectSingleNode("/iManager/ServerComponent/DbArchive/ArchiveHomeDirectory")).InnerText
            dbarchivedir.Text = archivedir
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("DBARCHIVEDIR", dbarchivedir.Text)

            archivedatabase = (NAVSettingsXML.SelectSingleNode("/iManager/ServerComponent/DbArchive/ArchiveDatabase/ArchiveDatabaseName")).InnerText
            DbArchiveDatabase.Text = archivedatabase
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("DBARCHIVEDATABASE", DbArchiveDatabase.Text)

            capturedir = (NAVSettingsXML.SelectSingleNode("/iManager/ServerComponent/DbCapture/CapHomeDirectory")).InnerText
            dbcapturedir.Text = capturedir
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("DBCAPTUREDIR", dbcapturedir.Text)

            authorisedir = (NAVSettingsXML.SelectSingleNode("/iManager/ServerComponent/DbAuthorise/AuthHomeDirectory")).InnerText
            dbauthorisedir.Text = authorisedir
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("DBAUTHORISEDIR", dbauthorisedir.Text)

            ToolStripStatusLabel2.Text = "Please click List to find your SQL Server"
            Me.Update()
            Catch ex As Exception
                ' Reached for a file that has the right name but missing nodes or broken XML;
                ' unlike the Else branch, the path text is left in the box.
                MsgBox("ERROR: " & currentsettingstb.Text & " is not a valid file, please try again." & vbCr, vbCritical)
            End Try

        Else
            ' A wrong file name clears the box and returns focus to Browse so the step can be
            ' repeated.
            MsgBox("ERROR: " & currentsettingstb.Text & " is not a valid file, please try again." & vbCr, vbCritical)
            currentsettingstb.Text = ""
            browseforcsbutton.Select()
            browseforcsbutton.Focus()
            Me.Update()
        End If

    End Sub

    ''' <summary>
    ''' All three inputs share one check, so the test button tracks every change of server, user or
    ''' password.
    ''' </summary>
    Private Sub sql_instance_name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sql_instance_name.SelectedIndexChanged
        Call TESTBUTTONCHECK()
    End Sub

    Private Sub sql_sql_user_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sql_sql_user.TextChanged
        Call TESTBUTTONCHECK()
    End Sub

    Private Sub sql_sql_pass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sql_sql_pass.TextChanged
        Call TESTBUTTONCHECK()
    End Sub

    ''' <summary>
    ''' Tests SQL authentication with the entered server, user and password, then lists user
    ''' databases. Inputs are locked during the attempt and unlocked afterwards whatever the
    ''' outcome. On failure, no registry values are written and the database group stays as it was.
    ''' </summary>
    Private Sub testbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testbutton.Click

        Me.Update()
        'On clicking the button, confirm if the SQL connection works with the credentials provided.
        ticksuccess.Visible = False
        crossfail.Visible = False
        Me.Update()
        sql_instance_name.Enabled = False
        sql_sql_user.Enabled = False
        sql_sql_pass.Enabled = False
        sqlservercheck.Enabled = False
        testbutton.Enabled = False
        Me.Update()

        Try

            Dim ConString As String
            ToolStripStatusLabel2.Text = "Checking connection ..."
            Me.Update()
            System.Threading.Thread.Sleep(1500)

            ' With no integrated-security flag set, the builder produces a SQL-authentication
            ' string from server, user and password. Values with separators such as ';' are
            ' escaped by the builder rather than spliced in.
            Dim builder As New SqlClient.SqlConnectionStringBuilder()
            builder.DataSource = sql_instance_name.Text
            builder.UserID = sql_sql_user.Text
            builder.Password = sql_sql_pass.Text
            ConString = builder.ConnectionString
            Dim myConnection As New SqlClient.SqlConnection(ConString)
            ' Open throwing for any reason (unreachable server, bad login) is the only failure
            ' signal; it jumps straight to the cross icon.
            myConnection.Open()
            ticksuccess.BringToFront()
            ticksuccess.Visible = True
            ToolStripStatusLabel2.Text = "Test successful, now confirm the database for Dynamics NAV then click Select"
            ' On success the server group is locked and the database group is opened, moving the
            ' user to the next step.
            sqlgb.Enabled = False
            Me.Update()
            myConnection.Close()
            Me.Update()
            navdbgb.Enabled = True
            Me.Update()

            'We know that the connection works at this point, so store the values in the registry here too.
            Dim regKey As Microsoft.Win32.RegistryKey
            Dim regsoftware As RegistryKey

            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("SQLINSTANCE", sql_instance_name.Text)
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("SQLUNAME", sql_sql_user.Text)
            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            ' The password is stored as DPAPI-protected bytes with CurrentUser scope. Only the
            ' same Windows user on this machine can unprotect it, and SetValue on a byte array
            ' writes a binary registry value.
            regsoftware.SetValue("SQLPWORD", ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(sql_sql_pass.Text), Nothing, DataProtectionScope.CurrentUser))
            'Now we've tested the connection works, we can poll the server for databases and list them.
            'System databases are skipped to remove the clutter.

            Using connection As New SqlClient.SqlConnection(ConString)
                connection.Open()

                ' System databases have ids 1 to 4 (master, tempdb, model, msdb), so dbid > 4
                ' keeps only user databases.
                Dim command As New SqlClient.SqlCommand("SELECT [name] FROM master.dbo.sysdatabases WHERE dbid > 4", connection)
                Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
                navdb.Items.Clear()
                While reader.Read()

                    navdb.Items.Add(reader("name"))

                End While
            End Using
            navdb.Focus()
            navdb.Select()
            navdb.DroppedDown = True
            ' With no user databases the list stays empty and nothing is preselected; navdb.Text
            ' is then whatever the user types.
            If navdb.Items.Count > 0 Then navdb.SelectedIndex = 0

        Catch ex As Exception
            crossfail.BringToFront()
            crossfail.Visible = True
            ToolStripStatusLabel2.Text = "Connection failed, please try again."
            Me.Update()
        End Try
        Me.Update()
        ' These run after both success and failure. sqlservercheck is not re-enabled, so discovery
        ' cannot be rerun after a test.
        sql_instance_name.Enabled = True
        testbutton.Enabled = True
        sql_sql_user.Enabled = True
        sql_sql_pass.Enabled = True
        Me.Update()
    End Sub

    ''' <summary>
    ''' Records the SQLCMD path in short 8.3 form and enables Apply. The chosen path must contain
    ''' uppercase "SQLCMD" (the check is case-sensitive). The short form is what later replaces the
    ''' sample short SQLCMD path inside the .def files.
    ''' </summary>
    Private Sub findsqlcmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findsqlcmd.Click


        OpenFileDialog1.FileName = "*.exe"
        OpenFileDialog1.ShowDialog()
        sqlcmdlocationtb.Text = OpenFileDialog1.FileName

        If sqlcmdlocationtb.Text.Contains("SQLCMD") Then

            Dim strShortPath As String
            Dim lngRet As Integer

            ' GetShortPathName fills a caller-supplied buffer; 260 spaces gives room for a
            ' standard maximum path.
            strShortPath = Space(260)
            lngRet = GetShortPathName(sqlcmdlocationtb.Text, strShortPath, Len(strShortPath))
            ' The API returns the number of characters written, and Left trims the padding. A
            ' failure returns 0 and leaves an empty string, which is still stored and displayed.
            strShortPath = Strings.Left(strShortPath, lngRet)
            sqlcmdlocationtb.Text = strShortPath

            'Register the SQLCMD location here too.
            Dim regKey As Microsoft.Win32.RegistryKey
            Dim regsoftware As RegistryKey
            regKey = Microsoft.Win32.Registry.LocalMachine

            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("SQLCMD", sqlcmdlocationtb.Text)
            ' Apply becomes available only here, after the last input is confirmed.
            applybutton.Enabled = True
            applybutton.Focus()
            applybutton.Select()
            ToolStripStatusLabel2.Text = "All settings confirmed, please click Apply when ready"
            Me.Update()
        Else
            MsgBox("ERROR: " & sqlcmdlocationtb.Text & " is not a valid file, please try again." & vbCr, vbCritical)
            sqlcmdlocationtb.Text = ""
            findsqlcmd.Select()
            findsqlcmd.Focus()
            Me.Update()
        End If
    End Sub

    ''' <summary>
    ''' Performs the installation after a Yes/No confirmation. It flags integration in the registry,
    ''' copies folders from the current directory, patches sample paths and credentials in .bat,
    ''' .def and .ini files, and registers four services. It then optionally prepares DbCapture. A
    ''' failed service start shows its message, re-enables Apply and exits. Steps already done stay
    ''' done, and a rerun repeats them with overwrite.
    ''' </summary>
    Private Sub applybutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applybutton.Click

        'Ask the user if they're sure they want to carry on.
        Dim msg As MsgBoxResult
        msg = MsgBox("You are about to copy files and make changes to your JALVERIA environment. Ensure no JALVERIA clients are open, services will be restarted as part of the process.", MsgBoxStyle.YesNo + Microsoft.VisualBasic.MsgBoxStyle.Question, "Are you sure?")
        If msg = MsgBoxResult.Yes Then

            applybutton.Enabled = False
            Me.Update()

            ToolStripProgressBar1.Value = 10
            ToolStripStatusLabel2.Text = "Copying utilities and updating files needed by the integration ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)

            Dim regKey As Microsoft.Win32.RegistryKey
            Dim regsoftware As RegistryKey

            'Write the key to register this as an integration service for the dash only.

            regKey = Microsoft.Win32.Registry.LocalMachine
            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            ' Stored as the string "1", not a number, so readers must compare text.
            regsoftware.SetValue("INTEGRATE", "1")

            'Copy the folders over to the correct places (overwrite files if they exist)
            'and adjust the BAT files to point to the [V1HOMEDIR] directory.

            ' get the current working directory
            Dim initialPath As String = System.Environment.CurrentDirectory

            regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            regsoftware.SetValue("LOCALE", initialPath)

            ' The True argument overwrites existing files; these copies are outside any Try, so a
            ' missing source folder raises an unhandled error here.
            My.Computer.FileSystem.CopyDirectory(System.Environment.CurrentDirectory & "\DbLogin", dblogindir.Text, True)

            My.Computer.FileSystem.CopyDirectory(System.Environment.CurrentDirectory & "\Process", v1dir.Text & "\Process", True)
            My.Computer.FileSystem.CopyDirectory(System.Environment.CurrentDirectory & "\utils", v1dir.Text & "\utils", True)
            My.Computer.FileSystem.CopyDirectory(System.Environment.CurrentDirectory & "\Styling", v1dir.Text & "\Styling", True)

            Try
                Dim curDirector As String
                ' Each token is replaced in a separate read-write pass. [V1INSTALL] becomes the
                ' working directory and [V1PATH] the home directory. For example, with home D:\V1,
                ' "[V1PATH]\x" becomes "D:\V1\x".
                For Each curDirector In Directory.GetFiles(v1dir.Text & "\Styling", "*.bat")

                    File.WriteAllText(curDirector, File.ReadAllText(curDirector).Replace("[V1INSTALL]", initialPath))

                    File.WriteAllText(curDirector, File.ReadAllText(curDirector).Replace("[V1PATH]", v1dir.Text))
                Next

                System.Threading.Thread.Sleep(500)
                ' Shell starts REBRAND.bat hidden and returns at once; the 500 ms pause only gives
                ' the file writes a moment, and any failure in this block is ignored.
                Shell(v1dir.Text & "\Styling\REBRAND.bat", AppWinStyle.Hide)
            Catch ex As Exception
            End Try

            Try
                Dim curDirector As String
                For Each curDirector In Directory.GetFiles(v1dir.Text & "\utils", "*.bat")

                    ' Batch files use single backslashes, so the sample home path is replaced
                    ' verbatim with the home directory.
                    File.WriteAllText(curDirector, File.ReadAllText(curDirector).Replace("C:\V1Home", v1dir.Text))

                Next

            Catch ex As Exception
            End Try

            ToolStripProgressBar1.Value = 20
            ToolStripStatusLabel2.Text = "Adding standard DbScanner Global Profiles to DbLogin ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)


            My.Computer.FileSystem.CopyDirectory(System.Environment.CurrentDirectory & "\DbArchive", dbarchivedir.Text, True)

            'Then locate all files with the extension .def
            'and replace the sample values with the values for this installation, where \ = \\

            For Each CurrentDef As String In System.IO.Directory.GetFiles(dbarchivedir.Text, "*.def")

                ' The .def samples hold paths with doubled backslashes, so each replacement value
                ' is doubled too. For example, D:\V1 is written as D:\\V1. The instance sample is
                ' replaced before the bare machine-name sample a few lines down; the reverse order
                ' would split the longer pattern first.
                File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("C:\\V1Home", v1dir.Text.Replace("\", "\\")))
                File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("NAV2017DEV\\NAVDEMO", sql_instance_name.Text.Replace("\", "\\")))
                File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("Demo Database NAV (10-0)", navdb.Text.Replace("\", "\\")))
                File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("C:\\PROGRA~1\\MICROS~1\\110\\Tools\\Binn\\SQLCMD.EXE", sqlcmdlocationtb.Text.Replace("\", "\\")))
                ' Runs after the instance replacement, so only remaining stand-alone occurrences
                ' of the sample machine name become this machine's name.
                File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("NAV2017DEV", System.Environment.MachineName))
                ' \b limits the match to the whole word "sa", so text such as "usa" is untouched.
                ' The lambda returns the user name literally, so a '$' in it is not read as a
                ' substitution pattern.
                File.WriteAllText(CurrentDef, System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(CurrentDef), "\bsa\b", Function(m) sql_sql_user.Text))
                ' The sample password text is replaced with the entered password exactly as typed;
                ' String.Replace treats no characters specially.
                File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("Passw0rd", sql_sql_pass.Text))

            Next

            ToolStripProgressBar1.Value = 25
            ToolStripStatusLabel2.Text = "Copying DbArchive def files and applying above values to V1_SETTINGS ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)

            'Now we'll start to load up the process services, first out of the batch is the EDM Print Management.

            'Configure "EDM Print Management"
            '#samplefile C:\V1Home\Process\EDMPrintManagement\EDMPrintManagement.ini 
            '#service_display_name DbArchive: EDM Print Management 
            '#service_description This service periodically polls the C:\V1Home\BCPRINTING directory and any files created by clicking the 'Print Barcode' 
            '#button on any supported Dyncamics NAV Page are then printed to the designated printer as specified in the BCPRINTER.ini file
            '#service_command C:\V1Home\Process\EDMPrintManagement\EDMPrintManagement.exe - 
            'name "EDMPrintManagement" - install "DbArchive: EDM Print Management" "C:\V1Home\Process\EDMPrintManagement\EDMPrintManagement.ini"

            Try
                ' Each service executable installs itself from the -name, -desc and -install
                ' arguments plus its .ini path. Process.Start does not wait, so the .ini patch and
                ' sc call that follow can run while installation is still in progress.
                Dim startInfoEDMPrint = New ProcessStartInfo()
                startInfoEDMPrint.FileName = v1dir.Text & "\Process\EDMPrintManagement\EDMPrintManagement.exe"
                startInfoEDMPrint.Arguments = " -name EDMPrintManagement -desc " & Chr(34) & "This service periodically polls the " & v1dir.Text & "\BCPRINTING directory and any files created by clicking the 'Print Barcode' button on any supported Dyncamics NAV Page are then printed to the designated printer as specified in the BCPRINTER.ini file." & Chr(34) & " -install " & Chr(34) & "DbArchive: EDM Print Management" & Chr(34) & " " & Quote(v1dir.Text & "\Process\EDMPrintManagement\EDMPrintManagement.ini")
                startInfoEDMPrint.WindowStyle = ProcessWindowStyle.Hidden

                Process.Start(startInfoEDMPrint)
            Catch ex As Exception
                ' Only a failure to start the installer is caught; Apply is re-enabled so the
                ' whole sequence can be rerun.
                MsgBox("ERROR: " & ex.Message & vbCr, vbCritical)
                applybutton.Enabled = True
                Exit Sub
            End Try

            ' Rewrites the sample home path in this service's .ini files after the installer was
            ' launched with that file's path.
            For Each editdirectory As String In Directory.GetFiles(v1dir.Text & "\Process\EDMPrintManagement", "*.ini")
                'Replace the sample install location with the install location of JALVERIA.
                File.WriteAllText(editdirectory, File.ReadAllText(editdirectory).Replace("C:\V1Home", v1dir.Text))
            Next
            Try
                ' sc needs the space after "start=". Shell returns without waiting for sc, and a
                ' failing sc is not reported here.
                Shell("sc config EDMPrintManagement start= delayed-auto", AppWinStyle.Hide)

            Catch ex As Exception
            End Try

            ToolStripProgressBar1.Value = 30
            ToolStripStatusLabel2.Text = "Installing EDM Print Management Service ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)

            'Configure "EDM Outbound Management" service
            '#service_display_name DbArchive: EDM Outbound Management 
            '#service_description This service periodically polls the C:\V1Home\OUTBOUND directory and any PDF files tagged for email delivery.
            '#service_command C:\V1Home\Process\EDMOutBoundManagement\EDMOutBoundManagement.exe - 
            'name "EDMOutBoundManagement" - install "DbArchive: EDM Outbound Management" "C:\V1Home\Process\EDMOutBoundManagement\EDMOutBoundManagement.ini"

            Try
                Dim startInfoEDMOutBound = New ProcessStartInfo()
                startInfoEDMOutBound.FileName = v1dir.Text & "\Process\EDMOutBoundManagement\EDMOutBoundManagement.exe"
                ' Same install pattern as the print service, with its own name, description,
                ' display name and .ini file.
                startInfoEDMOutBound.Arguments = " -name EDMOutBoundManagement -desc " & Chr(34) & "This service periodically polls the " & v1dir.Text & "\OUTBOUND directory and any PDF files tagged for email delivery." & Chr(34) & " -install " & Chr(34) & "DbArchive: EDM Outbound Management" & Chr(34) & " " & Quote(v1dir.Text & "\Process\EDMOutBoundManagement\EDMOutBoundManagement.ini")
                startInfoEDMOutBound.WindowStyle = ProcessWindowStyle.Hidden
                Process.Start(startInfoEDMOutBound)
            Catch ex As Exception
                MsgBox("ERROR: " & ex.Message & vbCr, vbCritical)
                applybutton.Enabled = True
                Exit Sub
            End Try

            'Find all files in \process\EDMOutBoundManagement\ ending in *.ini and rename them in v1home
            For Each editdirectory As String In Directory.GetFiles(v1dir.Text & "\Process\EDMOutBoundManagement", "*.ini")
                'Replace the sample install location with the install location of JALVERIA.
                File.WriteAllText(editdirectory, File.ReadAllText(editdirectory).Replace("C:\V1Home", v1dir.Text))
            Next
            Try
                Shell("sc config EDMOutBoundManagement start= delayed-auto", AppWinStyle.Hide)

            Catch ex As Exception
            End Try

            ToolStripProgressBar1.Value = 35
            ToolStripStatusLabel2.Text = "Installing EDM Outbound Management Service ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)

            ' Then set "EDM Import Service"
            Try

                Dim startInfoEDMImport = New ProcessStartInfo()
                startInfoEDMImport.FileName = v1dir.Text & "\Process\EDMImport\EDMImport.exe"
                ' Same install pattern again, for the import service.
                startInfoEDMImport.Arguments = " -name EDMImport -desc " & Chr(34) & "This service periodically polls the " & v1dir.Text & "\EDMIMPORT directory (accessible to clients via a share) and any images copied into the automatically created sub-directories is archived against the Transaction / Vendor / Customer." & Chr(34) & " -install " & Chr(34) & "DbArchive: EDM Import Service" & Chr(34) & " " & Quote(v1dir.Text & "\Process\EDMImport\EDMImport.ini")
                startInfoEDMImport.WindowStyle = ProcessWindowStyle.Hidden
                Process.Start(startInfoEDMImport)

            Catch ex As Exception
                MsgBox("ERROR: " & ex.Message & vbCr, vbCritical)
                applybutton.Enabled = True
                Exit Sub
            End Try

            For Each editdirectory As String In Directory.GetFiles(v1dir.Text & "\Process\EDMImport", "*.ini")
                'Replace the sample install location with the install location of JALVERIA.
                File.WriteAllText(editdirectory, File.ReadAllText(editdirectory).Replace("C:\V1Home", v1dir.Text))
            Next
            Try
                Shell("sc config EDMImport start= delayed-auto", AppWinStyle.Hide)

            Catch ex As Exception
            End Try

            ToolStripProgressBar1.Value = 40
            ToolStripStatusLabel2.Text = "Installing EDM Import Service ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)

            ' Finally, start the native attachment archiving service.

            Try
                Dim startInfoEDMNativeAttachmentsArchive = New ProcessStartInfo()
                startInfoEDMNativeAttachmentsArchive.FileName = v1dir.Text & "\Process\NativeAttachments\NativeAttachments.exe"
                ' Same install pattern for the attachment archiving service, whose description
                ' names no directory.
                startInfoEDMNativeAttachmentsArchive.Arguments = " -name EDMNativeAttachments -desc " & Chr(34) & "This service periodically polls the Dynamics NAV database for native attachments to the supported transactions and when found, archives them automatically in DbArchive" & Chr(34) & " -install " & Chr(34) & "DbArchive: Native Document Archiving" & Chr(34) & " " & Quote(v1dir.Text & "\Process\NativeAttachments\NativeAttachments.ini")
                startInfoEDMNativeAttachmentsArchive.WindowStyle = ProcessWindowStyle.Hidden
                Process.Start(startInfoEDMNativeAttachmentsArchive)

            Catch ex As Exception
                MsgBox("ERROR: " & ex.Message & vbCr, vbCritical)
                applybutton.Enabled = True
                Exit Sub
            End Try
            Try
                ' Here the start type is set before this service's .ini files are patched, the
                ' reverse of the three services above.
                Shell("sc config EDMNativeAttachments start= delayed-auto", AppWinStyle.Hide)
            Catch ex As Exception
            End Try

            For Each editdirectory As String In Directory.GetFiles(v1dir.Text & "\Process\NativeAttachments", "*.ini")
                'Replace the sample install location with the install location of JALVERIA.
                File.WriteAllText(editdirectory, File.ReadAllText(editdirectory).Replace("C:\V1Home", v1dir.Text))
            Next

            ToolStripProgressBar1.Value = 45
            ToolStripStatusLabel2.Text = "Installing Native Document Archiving Service ..."
            Me.Update()
            System.Threading.Thread.Sleep(3000)

            ' The DbCapture step runs only if the capture directory read from the settings file
            ' exists; the Next handler repeats the same test to choose the next form.
            If My.Computer.FileSystem.DirectoryExists(dbcapturedir.Text) Then

                'Here we locate and fix the DCS EXE files to be able to bypass not having Dynamics CRM on our installations.
                'DbCapCommsNAV.exe

                ToolStripProgressBar1.Value = 50
                ToolStripStatusLabel2.Text = "DbCapture found - copying profiles and def files - running a queueupdate ..."
                Me.Update()
                System.Threading.Thread.Sleep(3000)

                Try
                    ' Copy failures are ignored, so the steps below work on whatever is already in
                    ' the capture directory.
                    My.Computer.FileSystem.CopyDirectory(System.Environment.CurrentDirectory & "\DbCapture", dbcapturedir.Text, True)
                Catch ex As Exception
                End Try

                Try
                    ' All three deletes share one Try, so if the first file is missing the other
                    ' two are not attempted.
                    My.Computer.FileSystem.DeleteFile(dbcapturedir.Text & "\Profile\DbCapture.DBCP")
                    My.Computer.FileSystem.DeleteFile(dbcapturedir.Text & "\defs\Invoices.def")
                    My.Computer.FileSystem.DeleteFile(dbcapturedir.Text & "\defs\InvoicesExport.def")
                Catch ex As Exception
                End Try

                Try
                    For Each CurrentDef As String In System.IO.Directory.GetFiles(dbcapturedir.Text & "\defs", "*.def")

                        File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("C:\\V1Home", v1dir.Text.Replace("\", "\\")))
                        File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("NAV2017DEV\\NAVDEMO", sql_instance_name.Text.Replace("\", "\\")))
                        File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("Demo Database NAV (10-0)", navdb.Text.Replace("\", "\\")))
                        File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("C:\\PROGRA~1\\MICROS~1\\110\\Tools\\Binn\\SQLCMD.EXE", sqlcmdlocationtb.Text.Replace("\", "\\")))
                        ' Unlike the archive defs, the machine name is replaced only inside the
                        ' quoted LIVE_DBA_SERVER field. For example, LIVE_DBA_SERVER,,"NAV2017DEV"
                        ' becomes LIVE_DBA_SERVER,,"HOSTNAME".
                        File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("LIVE_DBA_SERVER,,""NAV2017DEV""", "LIVE_DBA_SERVER,," & Chr(34) & System.Environment.MachineName & Chr(34)))
                        File.WriteAllText(CurrentDef, System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(CurrentDef), "\bsa\b", Function(m) sql_sql_user.Text))
                        File.WriteAllText(CurrentDef, File.ReadAllText(CurrentDef).Replace("Passw0rd", sql_sql_pass.Text))

                    Next
                Catch ex As Exception
                End Try

                'Now instantiate the application process to run as DbCapComms.exe
                Dim sourcepath As String = dbcapturedir.Text & "\DbCapture Communications Server\DbCapComms.exe"
                Dim destinationpath As String = dbcapturedir.Text & "\DbCapture Communications Server\DbCapCommsNAV.exe"
                ' The communications server is run from a copy under a different name, and
                ' killprocess matches process names exactly. Only this copy is killed later, not a
                ' running DbCapComms process.
                My.Computer.FileSystem.CopyFile(sourcepath, destinationpath, True)

                Try
                    Dim startInfoDbCapComms = New ProcessStartInfo()
                    startInfoDbCapComms.FileName = dbcapturedir.Text & "\DbCapture Communications Server\DbCapCommsNAV.exe"
                    ' The queue update runs under the copied executable with the debug and
                    ' queueupdate switches, hidden.
                    startInfoDbCapComms.Arguments = "-debug 31499@any -queueupdate"
                    startInfoDbCapComms.WindowStyle = ProcessWindowStyle.Hidden
                    Process.Start(startInfoDbCapComms)
                Catch ex As Exception
                End Try

                ' A fixed 10-second wait; whether the queue update actually finished is not
                ' checked before the kill.
                System.Threading.Thread.Sleep(10000)

                Try
                    killprocess("DbCapCommsNAV")
                Catch ex As Exception
                End Try

                Try
                    ' Removes the temporary copy; a delete that fails, for example while the
                    ' process is still exiting, is ignored and leaves the copy behind.
                    My.Computer.FileSystem.DeleteFile(dbcapturedir.Text & "\DbCapture Communications Server\DbCapCommsNAV.exe")
                Catch ex As Exception
                End Try

                ToolStripProgressBar1.Value = 70
                ToolStripStatusLabel2.Text = "Altering paths in webservice configuration files ..."
                Me.Update()
                System.Threading.Thread.Sleep(3000)

                Try
                    Dim EditUploadFilesDbCapture As String

                    For Each EditUploadFilesDbCapture In Directory.GetFiles(dbcapturedir.Text & "\Upload", "*.config")

                        ' Replaces a fixed sample host address in every upload .config file with
                        ' this machine's name.
                        File.WriteAllText(EditUploadFilesDbCapture, File.ReadAllText(EditUploadFilesDbCapture).Replace("172.26.49.225", System.Environment.MachineName))
                    Next

                Catch ex As Exception
                End Try

                initialPath = System.Environment.CurrentDirectory
                regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
                ' Set only when the DbCapture block ran to this point; no other path writes it.
                regsoftware.SetValue("DBCAPINSTALLED", "1")

            End If

            ToolStripProgressBar1.Value = 100
            ToolStripStatusLabel2.Text = "Operation complete."
            Me.Update()
            System.Threading.Thread.Sleep(1500)

            ' Reached after all service starts succeeded; Apply stays disabled so the sequence
            ' cannot run twice without restarting, and Next is opened.
            MsgBox("The initial setup has completed successfully, ensuring to consult the documentation click Next > to continue.", MsgBoxStyle.Information)
            applybutton.Enabled = False
            nextbutton.Enabled = True
            nextbutton.Focus()
            nextbutton.Select()
            Me.Update()


        ElseIf msg = MsgBoxResult.No Then
            ' A No answer changes nothing; Apply stays enabled.
            MsgBox("Operation cancelled.", vbExclamation)
            'Exit the procedure here.
        End If
    End Sub

    ''' <summary>
    ''' Continues to the DbCapture configuration form when the capture directory exists, otherwise
    ''' to the companies form. This form is hidden, not closed, so it stays loaded behind the next
    ''' one.
    ''' </summary>
    Private Sub nextbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextbutton.Click
        If My.Computer.FileSystem.DirectoryExists(dbcapturedir.Text) Then
            'Open the next Form and arrive at the point to run the next level of configuration and offers the user the wrappers to configure DbCapture.
            Me.Hide()
            dbcapadvanced.Show()
        Else : Me.Hide()
            companies.Show()
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen database name and moves the user on to locating SQLCMD. navdb.Text is
    ''' stored as is, so a typed name not in the list is accepted.
    ''' </summary>
    Private Sub navdbselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navdbselect.Click
        navdbgb.Enabled = False
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim regsoftware As RegistryKey

        regKey = Microsoft.Win32.Registry.LocalMachine

        regsoftware = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        regsoftware.SetValue("DATABASE", navdb.Text)
        ToolStripStatusLabel2.Text = "Database confirmed, confirm location of SQLCMD.exe"
        Me.Update()
        ' Enabling the SQLCMD group here enforces the order: database first, then SQLCMD, then
        ' Apply.
        sqlgbcmd.Enabled = True

        findsqlcmd.Focus()
        findsqlcmd.Select()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Same behaviour as the Close button: both this form and the splash form are closed.
        Me.Close()
        splash.Close()

    End Sub

    Private Sub DocumentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentationToolStripMenuItem.Click
        ' Process.Start with a web address opens it through the default handler for the address.
        Process.Start("http://support.example/software/NAV/index.htm")

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click


        ' The form is hidden while the About box is shown modally and shown again once that dialog
        ' closes.
        Me.Visible = False
        AboutBox1.ShowDialog()
        Me.Visible = True

    End Sub

End Class
