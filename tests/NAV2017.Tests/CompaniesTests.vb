Imports System.Data.SqlClient
Imports System.Linq
Imports Microsoft.Win32

' Needs the SQL Server stand-in on localhost (user sa, password Stand1n!), as test.sh starts it.
Public Class CompaniesTests
    Inherits WizardTest

    ''' <summary>
    ''' VB runs field initializers after the base constructor, so this key is created after
    ''' WizardTest has deleted the old one.
    ''' </summary>
    Private ReadOnly key As RegistryKey = Registry.LocalMachine.CreateSubKey(KeyPath)
    Private Const nav As String = "CompaniesTestNav"

    ''' <summary>
    ''' Starts every test with five login users, the SQL settings in the registry, the companies
    ''' Alpha and Beta, and zoe mapped to Beta.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(temp, "DbLogin"))
        Users("zoe", "guest", "bob", "default_user", "amy")
        ' Only the first two parts of each split are stored, so a value must not itself contain an
        ' equals sign.
        For Each v In {"SQLINSTANCE=localhost", "DATABASE=" & nav, "SQLUNAME=sa", "V1HOMEDIR=" & temp}
            key.SetValue(v.Split("="c)(0), v.Split("="c)(1))
        Next
        ' The password is stored as DPAPI-protected UTF-8 bytes for the current user, which is the
        ' form MainTests expects the wizard to write after a successful test login.
        key.SetValue("SQLPWORD", ProtectedData.Protect(Text.Encoding.UTF8.GetBytes("Stand1n!"), Nothing, DataProtectionScope.CurrentUser))
        Sql(nav, "DROP TABLE IF EXISTS [dbo].[Company]; CREATE TABLE [dbo].[Company] ([Name] nvarchar(30) NOT NULL); INSERT INTO [dbo].[Company] ([Name]) VALUES ('Alpha'), ('Beta')")
        Sql("DbArchive", "DROP TABLE IF EXISTS dbo.DBA__FILTER_MAP; CREATE TABLE dbo.DBA__FILTER_MAP (UNAME nvarchar(50), KEYVALUE nvarchar(30)); " &
            "INSERT INTO dbo.DBA__FILTER_MAP (UNAME, KEYVALUE) VALUES ('zoe', 'Beta')")
    End Sub

    Private Sub Users(ParamArray names As String())
        File.WriteAllText(Path.Combine(temp, "DbLogin", "userlist.xml"),
            "<USERLIST>" & String.Concat(names.Select(Function(n) "<USER name=""" & n & """/>")) & "</USERLIST>")
    End Sub

    ''' <summary>
    ''' Returns each row's first two columns as first@second; a statement with no result set, such
    ''' as the DROP and INSERT batches above, gives an empty list.
    ''' </summary>
    Private Shared Function Sql(database As String, text As String) As List(Of String)
        Dim rows As New List(Of String)
        Using c As New SqlConnection("Server=localhost;Database=" & database & ";uid=sa;pwd=Stand1n!;"), cmd As New SqlCommand(text, c)
            c.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    rows.Add(r(0) & "@" & r(1))
                End While
            End Using
        End Using
        Return rows
    End Function

    Private Shared Function Mapping() As List(Of String)
        Return Sql("DbArchive", "SELECT UNAME, KEYVALUE FROM dbo.DBA__FILTER_MAP ORDER BY KEYVALUE, UNAME")
    End Function

    Private Shared Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    ' The form loads its companies once it is shown (after a two-second pause).
    Private Shared Function Loaded() As Global.NAV2017.companies
        ' My.Forms gives the same instance the wizard itself shows, and builds a new one once that
        ' form is disposed, so a closed form is loaded again.
        Dim f = Global.NAV2017.My.Forms.companies
        Dim untilTime = DateTime.Now.AddSeconds(20)
        ' Stops on either final status or after 20 seconds; a timeout is not reported here and
        ' only shows up later as a failed assertion.
        Do Until f.ToolStripStatusLabel1.Text.EndsWith("successfully.") OrElse f.ToolStripStatusLabel1.Text.EndsWith("needed.") OrElse DateTime.Now > untilTime
            Pump(50)
        Loop
        Return f
    End Function

    Private Shared Sub SelectCompany(f As Global.NAV2017.companies, name As String)
        ' Button5 is clicked after the selection, and the tests read both user lists only after
        ' that click.
        f.companiesfound.SelectedItem = name
        f.Button5.PerformClick()
    End Sub

    <Fact>
    Public Sub MapUsersToOneCompanyFromUpdateSystem()
        Dim u = Global.NAV2017.My.Forms.updatesystem
        u.Show()
        u.nextbutton.PerformClick()
        Dim f = Loaded()
        Assert.Equal({"** All Companies **", "Alpha", "Beta"}, f.companiesfound.Items.Cast(Of String)())
        ' Beta is the one company that starts with a mapped user, and it is the one flagged in the
        ' registry.
        Assert.Equal("1", key.GetValue("COMPANY_Beta"))
        SelectCompany(f, "Beta")
        ' Of the five listed users, zoe already belongs to Beta and guest and default_user are
        ' left out, which leaves amy and bob in sorted order.
        Assert.Equal({"amy", "bob"}, Items(f.dbloginusers))
        Assert.Equal({"zoe"}, Items(f.companyusers))
        Assert.False(f.MoveUserToCompany.Enabled)
        f.dbloginusers.SelectedItem = "bob"
        Assert.True(f.MoveUserToCompany.Enabled)
        f.MoveUserToCompany.PerformClick()
        f.dbloginusers.SelectedItem = "amy"
        ' ListBox has no PerformClick, so the protected OnDoubleClick is invoked through
        ' reflection; the double-click moves amy just as the button moved bob.
        f.dbloginusers.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dbloginusers, {EventArgs.Empty})
        Assert.Equal({"amy", "bob", "zoe"}, Items(f.companyusers))
        f.companyusers.SelectedItem = "zoe"
        f.RemoveUserFromCompany.PerformClick()
        ' The reload reads the rewritten file again; zoe, just removed from Beta, is listed again
        ' alongside carl.
        Users("zoe", "carl")
        f.reloadbutton.PerformClick()
        Assert.Equal({"carl", "zoe"}, Items(f.dbloginusers))
        f.savechanges.PerformClick()
        Assert.Equal("Operation completed successfully.", f.ToolStripStatusLabel1.Text)
        ' amy and bob are saved even though the rewritten login list no longer names them, and
        ' zoe's old row is gone.
        Assert.Equal({"amy@Beta", "bob@Beta"}, Mapping())

        f.backbutton.PerformClick()
        Assert.True(u.Visible)
        f.Close()
        u.nextbutton.PerformClick()
        f = Loaded()
        SelectCompany(f, "Beta")
        Assert.Equal({"amy", "bob"}, Items(f.companyusers))
        Assert.Equal({"carl", "zoe"}, Items(f.dbloginusers))
    End Sub

    <Fact>
    Public Sub MapAllUsersToAllCompaniesFromMain()
        Dim m = Global.NAV2017.My.Forms.main
        m.Show()
        m.nextbutton.Enabled = True
        m.nextbutton.PerformClick()
        Dim f = Loaded()
        Assert.False(f.backbutton.Visible)
        SelectCompany(f, "** All Companies **")
        Assert.Equal({"zoe"}, Items(f.companyusers))
        f.RemoveAllUsersFromCompany.PerformClick()
        Assert.Equal({"amy", "bob", "zoe"}, Items(f.dbloginusers))
        Assert.False(f.RemoveAllUsersFromCompany.Enabled)
        f.MoveAllUsersToCompany.PerformClick()
        Assert.Empty(Items(f.dbloginusers))
        Assert.False(f.MoveAllUsersToCompany.Enabled)
        f.savechanges.PerformClick()
        ' Three users on two companies give six rows, with zoe@Beta appearing only once, so saving
        ' replaces the earlier mapping instead of adding to it.
        Assert.Equal({"amy@Alpha", "bob@Alpha", "zoe@Alpha", "amy@Beta", "bob@Beta", "zoe@Beta"}, Mapping())

        f.Close()
        Global.NAV2017.My.Forms.companies.Show()
        f = Loaded()
        SelectCompany(f, "** All Companies **")
        Assert.Equal({"amy", "bob", "zoe"}, Items(f.companyusers))
        SelectCompany(f, "Alpha")
        Assert.Equal({"amy", "bob", "zoe"}, Items(f.companyusers))
        Assert.Empty(Items(f.dbloginusers))
    End Sub

    <Fact>
    Public Sub FailedBulkCopyKeepsOldMapping()
        ' The 60-character name is wider than the 50-character UNAME column, so writing it to the
        ' mapping table fails.
        Users("amy", New String("x"c, 60))
        Global.NAV2017.My.Forms.companies.Show()
        Dim f = Loaded()
        SelectCompany(f, "Beta")
        f.MoveAllUsersToCompany.PerformClick()
        ' Answer starts before the click because message boxes are modal, and the click returns
        ' only after each one has been answered.
        Dim seen = Answer("OK", "OK")
        f.savechanges.PerformClick()
        Assert.Contains("Committing the data to the database has failed", String.Join("|", seen))
        Assert.Equal({"zoe@Beta"}, Mapping())
    End Sub

    <Fact>
    Public Sub UnreachableMappingIsReportedAndTheFormStaysUsable()
        Global.NAV2017.My.Forms.companies.Show()
        Dim f = Loaded()
        Sql("DbArchive", "DROP TABLE dbo.DBA__FILTER_MAP")
        Dim seen = Answer("OK", "OK")
        SelectCompany(f, "Beta")
        Assert.Empty(Items(f.dbloginusers))
        Assert.Equal("Configuration needed.", f.ToolStripStatusLabel1.Text)
        ' Port 1 in the host,port form of the instance name makes the server unreachable for the
        ' save.
        key.SetValue("SQLINSTANCE", "localhost,1")
        f.savechanges.PerformClick()
        ' The form is usable again after the failed save; the select and the save each showed one
        ' ERROR message.
        Assert.True(f.Enabled)
        Assert.Equal(2, seen.Where(Function(m) m.StartsWith("ERROR")).Count())
    End Sub

    <Fact>
    Public Sub FailedLoadAsksForConfiguration()
        Sql(nav, "DROP TABLE [dbo].[Company]")
        ' Answer starts before Show because the load runs on its own after the form appears.
        Dim seen = Answer("OK")
        Global.NAV2017.My.Forms.companies.Show()
        Dim f = Loaded()
        Assert.Equal("Configuration needed.", f.ToolStripStatusLabel1.Text)
        Assert.Contains("No companies have been found", String.Join("|", seen))
    End Sub
End Class
