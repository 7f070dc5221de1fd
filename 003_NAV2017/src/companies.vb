' Provides a form for assigning users from a local XML user list to companies read from a SQL
' Server database, and for saving those assignments to a mapping table. Connection details come
' from values under one HKLM registry key, with the password kept as DPAPI-protected bytes. On
' Shown the company dropdown is filled, with index 0 reserved for an all-companies entry. Loading
' a company fills the assigned list from the database, then fills the available list with the
' remaining XML users. Saving deletes the affected mapping rows and bulk-inserts the new ones in
' one transaction.
Imports Microsoft.Win32
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports SkinSoft.VisualStyler.Component
Imports System.Drawing
Imports System.Threading
Imports System.Xml
Imports System.Runtime.InteropServices
Imports System.Runtime
Imports System.Security
Imports System.Windows.Forms
Imports System.Windows.Forms.Control
Public Class companies


#Region "function byteToString"

    ' converts byte-array to string
    Private Function byteToString(ByVal value As Byte(), ByVal skipFirst As Boolean) As String

        Dim str As String = ""
        Dim i As Integer
        Dim j As Integer = 0
        If skipFirst Then
            j = 1
        End If

        For i = j To value.Length - 1
            str += Chr(value(i))
        Next i
        Return str
    End Function

#End Region

    ''' <summary>
    ''' Staging table for the bulk insert; its two columns are added in companies_Shown, and
    ''' savechanges_Click refills its rows on each save.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Sorted XML user names without the guest and default_user entries; the "move all" and "remove
    ''' all" handlers rebuild both list boxes from it.
    ''' </summary>
    Dim masterUserList As New List(Of String)

    Private Sub companies_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If check.Text = "1" Then
            backbutton.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Each button is enabled only when its source list has a selection or items; for example an
    ''' empty companyusers list disables both remove buttons.
    ''' </summary>
    Private Sub UpdateButtonStates()
        MoveUserToCompany.Enabled = (dbloginusers.SelectedIndex > -1)
        MoveAllUsersToCompany.Enabled = (dbloginusers.Items.Count > 0)
        RemoveUserFromCompany.Enabled = (companyusers.SelectedIndex > -1)
        RemoveAllUsersFromCompany.Enabled = (companyusers.Items.Count > 0)
    End Sub

    'to determine if the given user is already setup for this company
    Private Function UserInCompany(ByVal user As String) As Boolean

        Return False

    End Function
    ''' <summary>
    ''' Adds each master user not already in companyusers, so companyusers must be filled first for
    ''' the two lists to stay disjoint.
    ''' </summary>
    Private Sub PopulateUserListBoxes(ByRef masterUserList As List(Of String))
        dbloginusers.Items.Clear()
        For Each user As String In masterUserList
            If companyusers.Items.IndexOf(user) < 0 Then dbloginusers.Items.Add(user)
        Next
    End Sub

    ''' <summary>
    ''' Loads the selected company: reads the XML user list, then the company's assigned users from
    ''' the mapping table, then fills the available list from what is left.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ToolStripStatusLabel1.Text = companiesfound.Text + " company selected"
        dbloginusers.Items.Clear()
        reloadbutton.Enabled = True
        Dim regKey As Microsoft.Win32.RegistryKey
        regKey = Registry.LocalMachine
        ' CreateSubKey opens the key, or creates it if it does not exist, so a missing key gives
        ' Nothing values rather than an exception here.
        Dim company As RegistryKey = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")

        Dim NAVHOME As String = CType(company.GetValue("V1HOMEDIR"), String)

        Dim locs As String = NAVHOME + "\DbLogin\userlist.xml"
        Dim doc As New XmlDocument()
        ' With no resolver, external resources such as a DTD are not fetched while the file loads.
        doc.XmlResolver = Nothing
        doc.Load(locs)

        Dim Nodes As XmlNodeList = doc.SelectNodes("//USER/@name")

        masterUserList.Clear()
        For Each n As XmlNode In Nodes
            masterUserList.Add(n.InnerText)
        Next

        ' Guest user and Windows login aren't visible in Config => Users list, so remove from our list
        Dim index As Integer = masterUserList.IndexOf("guest")
        If index >= 0 Then masterUserList.RemoveAt(index)
        index = masterUserList.IndexOf("default_user")
        If index >= 0 Then masterUserList.RemoveAt(index)
        masterUserList.Sort()

        Try
            companyusers.Items.Clear()
            Dim regKey1 As Microsoft.Win32.RegistryKey
            regKey1 = Registry.LocalMachine
            Dim config As RegistryKey = regKey1.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim SQLSERVER As String = CType(config.GetValue("SQLINSTANCE"), String)

            Dim regKey4 As Microsoft.Win32.RegistryKey
            regKey4 = Registry.LocalMachine
            Dim config4 As RegistryKey = regKey4.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim sqluname As String = CType(config4.GetValue("SQLUNAME"), String)

            Dim regKey3 As Microsoft.Win32.RegistryKey
            regKey3 = Registry.LocalMachine
            Dim config3 As RegistryKey = regKey3.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            ' DPAPI with CurrentUser scope decrypts only under the Windows account that protected
            ' the bytes; any failure lands in the Catch below.
            Dim sqlpword As String = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(config3.GetValue("SQLPWORD"), Nothing, DataProtectionScope.CurrentUser))

            Dim company_name As String = "DbArchive"
            Dim connectionString2 As String = "Server=" + SQLSERVER + ";Database=" + company_name + ";uid=" + sqluname + ";pwd=" + sqlpword + ";"
            Using connection As New System.Data.SqlClient.SqlConnection(connectionString2)
                connection.Open()

                ' The first dropdown item stands for all companies, so then read the users of every company
                Dim command As New SqlCommand("select UNAME from dbo.DBA__FILTER_MAP where KEYVALUE = @keyvalue", connection)
                command.Parameters.AddWithValue("@keyvalue", companiesfound.Text)
                ' With the all-companies entry selected, the query is replaced with a distinct
                ' list of users across every company, and the parameter goes unused.
                If companiesfound.SelectedIndex = 0 Then
                    command.CommandText = "select distinct UNAME from dbo.DBA__FILTER_MAP"
                End If

                Dim reader As SqlDataReader = command.ExecuteReader()

                While reader.Read()

                    companyusers.Items.Add(reader.Item("UNAME"))

                End While
                connection.Close()

            End Using
        Catch ex As Exception
            ' On any read or connection failure the assigned list is emptied and the method
            ' returns before the available list is repopulated.
            companyusers.Items.Clear()
            MsgBox("ERROR: The users of this company could not be read from DbArchive, connectivity to the server has been changed or compromised." + vbCr, vbCritical Or vbOKOnly)
            ToolStripStatusLabel1.Text = "Configuration needed."
            UpdateButtonStates()
            Exit Sub
        End Try

        ' Runs only after companyusers is filled, so users already assigned to the company are
        ' left out of the available list.
        PopulateUserListBoxes(masterUserList)

        UpdateButtonStates()

    End Sub

    ''' <summary>
    ''' Each Close is wrapped on its own so that a failure closing one form does not stop the others
    ''' or this form from closing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try
            updatesystem.Close()
        Catch ex As Exception

        End Try

        Try
            splash.Close()
        Catch ex As Exception

        End Try

        Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Hides this form while the modal About dialog is open, then shows it again.
        Visible = False
        AboutBox1.ShowDialog()
        Visible = True
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        updatesystem.Close()
        splash.Close()
        Close()
    End Sub

    ''' <summary>
    ''' Rewrites the mapping rows for the selected company, or for every company when index 0 is
    ''' selected, using the current companyusers list for each.
    ''' </summary>
    Private Sub savechanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savechanges.Click

        'Each dropdown item beyond the first (**ALL COMPANIES**) is also a company - so treat the UI selected indexes as offset by one and add the UNAME, KEYVALUE for each user per company.

        Me.Enabled = False

        Dim startindex, endindex As Integer
        ' Index 0 is the all-companies entry, so the real companies span indexes 1 to Count-1; any
        ' other selection covers only itself.
        If companiesfound.SelectedIndex = 0 Then
            startindex = 1
            endindex = companiesfound.Items.Count - 1
        Else
            startindex = companiesfound.SelectedIndex
            endindex = companiesfound.SelectedIndex
        End If

        ToolStripStatusLabel1.Text = "Backing up existing data ..."
        ToolStripProgressBar1.Value = 20

        ' Update repaints the status text before Sleep blocks the UI thread, so the message is
        ' visible during the pause.
        Me.Update()
        Thread.Sleep(1000)

        dt.Rows.Clear()

        ' For example with four dropdown items and All selected, companies 1 to 3 each get every
        ' listed user; five users give 15 rows.
        For companyitem As Integer = startindex To endindex
            Dim company As String = CStr(companiesfound.Items(companyitem))
            ' Column 0 holds the user name and column 1 the company, matching the order in which
            ' companies_Shown added the columns.
            For i As Integer = 0 To companyusers.Items.Count - 1
                Dim newRow As DataRow
                newRow = dt.Rows.Add()
                newRow(0) = companyusers.Items(i).ToString
                newRow(1) = company
            Next
        Next

        Dim sqlString1 As String
        Dim connection As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Dim company_name As String
        Dim regKey As Microsoft.Win32.RegistryKey
        regKey = Registry.LocalMachine
        Dim CONFIGS As RegistryKey = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        Dim SQLSERVER As String = CType(CONFIGS.GetValue("SQLINSTANCE"), String)

        Dim regKey4 As Microsoft.Win32.RegistryKey
        regKey4 = Registry.LocalMachine
        Dim config4 As RegistryKey = regKey4.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        Dim sqluname As String = CType(config4.GetValue("SQLUNAME"), String)

        Dim regKey5 As Microsoft.Win32.RegistryKey
        regKey5 = Registry.LocalMachine
        Dim config5 As RegistryKey = regKey5.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        Dim sqlpword As String = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(config5.GetValue("SQLPWORD"), Nothing, DataProtectionScope.CurrentUser))

        company_name = "DbArchive"

        sqlString1 = "Server=" + SQLSERVER + ";Database=" + company_name + ";uid=" + sqluname + ";pwd=" + sqlpword + ";"

        ToolStripStatusLabel1.Text = "Committing values ..."
        ToolStripProgressBar1.Value = 40

        Me.Update()
        Thread.Sleep(1000)

        Dim Con1 As New SqlConnection(sqlString1)
        Try
            Con1.Open()
        Catch ex As Exception
            MsgBox("ERROR: Connection to the database has failed, the previous settings have been kept." + vbCr, vbCritical Or vbOKOnly)
            Me.Enabled = True
            Exit Sub
        End Try

        Dim updateCommand As SqlCommand
        Dim trans As SqlTransaction
        ' The delete and the bulk insert share this transaction, so a failure in either step rolls
        ' back both and leaves the earlier rows in place.
        trans = Con1.BeginTransaction()

        Try
            updateCommand = Con1.CreateCommand()
            updateCommand.Connection = Con1
            updateCommand.Transaction = trans
            ' A single company deletes only its own rows; the all-companies case clears the whole
            ' table, since every company is rewritten below.
            If companiesfound.SelectedIndex > 0 Then
                updateCommand.CommandText = "DELETE FROM DBA__FILTER_MAP where KEYVALUE = @keyvalue"
                updateCommand.Parameters.AddWithValue("@keyvalue", companiesfound.Text)
            Else
                updateCommand.CommandText = "DELETE FROM DBA__FILTER_MAP"
            End If
            updateCommand.ExecuteNonQuery()
        Catch ex As Exception
            trans.Rollback()
            Con1.Close()
            MsgBox("ERROR: Connection to the database has failed, the previous settings have been restored." + vbCr + vbCr + "This is a serious error and means one or more database settings have been modified outside the Connector which is not recommended." + vbCr + vbCr + "Navigate to HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\JALVERIA Limited\NAV2017 and check them, update as necessary, then try to Save these settings again." + vbCr, vbCritical Or vbOKOnly)
            Me.Enabled = True
            Exit Sub
        End Try


        ' No column mappings are set, so the staging columns map to the destination columns by
        ' position rather than by their display names.
        Dim bulkcopy As New SqlClient.SqlBulkCopy(Con1, SqlBulkCopyOptions.Default, trans)
        bulkcopy.BulkCopyTimeout = 300
        bulkcopy.DestinationTableName = "DBA__FILTER_MAP"
        bulkcopy.BatchSize = 10000

        Try
            bulkcopy.WriteToServer(dt)
        Catch ex As Exception
            ' Shows the full exception text before the rollback and the general error message.
            MessageBox.Show(ex.ToString)
            trans.Rollback()
            Con1.Close()
            MsgBox("ERROR: Committing the data to the database has failed, the previous settings have been restored." + vbCr + vbCr + "This is a serious error and means one or more database settings have been modified outside the Connector which is not recommended." + vbCr + vbCr + "Navigate to HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\JALVERIA Limited\NAV2017 and check them, update as necessary, then try to Save these settings again." + vbCr, vbCritical Or vbOKOnly)
            Me.Enabled = True
            Exit Sub
        End Try

        ' The commit runs only after both the delete and the insert have succeeded.
        trans.Commit()
        Con1.Close()

        ToolStripStatusLabel1.Text = "Operation completed successfully."
        ToolStripProgressBar1.Value = 100

        Me.Enabled = True

        Me.Update()

    End Sub

    ''' <summary>
    ''' Also runs on double-click; Add returns the new item's index, which selects the moved user in
    ''' companyusers.
    ''' </summary>
    Private Sub MoveUserToCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveUserToCompany.Click, dbloginusers.DoubleClick
        If dbloginusers.SelectedItems.Count > 0 Then
            Dim selectedUser As String = dbloginusers.SelectedItem.ToString()
            ' Removing the selected item clears the selection in dbloginusers, so the button state
            ' is recomputed at the end.
            dbloginusers.Items.Remove(dbloginusers.SelectedItem)
            companyusers.SelectedIndex = companyusers.Items.Add(selectedUser)
        End If

        UpdateButtonStates()
    End Sub

    ''' <summary>
    ''' Mirror of MoveUserToCompany_Click, moving the selected user back to the available list.
    ''' </summary>
    Private Sub RemoveUserFromCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveUserFromCompany.Click, companyusers.DoubleClick
        If companyusers.SelectedItems.Count > 0 Then
            Dim selectedUser As String = companyusers.SelectedItem.ToString()
            companyusers.Items.Remove(companyusers.SelectedItem)
            dbloginusers.SelectedIndex = dbloginusers.Items.Add(selectedUser)
        End If

        UpdateButtonStates()
    End Sub

    Private Sub MoveAllUsersToCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveAllUsersToCompany.Click
        MoveUserToCompany.Enabled = False
        ' Both lists are rebuilt from masterUserList, so any assigned user that is not in the XML
        ' list is dropped from companyusers.
        companyusers.Items.Clear()
        dbloginusers.Items.Clear()
        companyusers.Items.AddRange(masterUserList.ToArray)

        UpdateButtonStates()
    End Sub

    Private Sub RemoveAllUsersFromCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllUsersFromCompany.Click
        RemoveUserFromCompany.Enabled = False
        ' Leaves every master user available and nothing assigned; this reaches the database only
        ' when changes are saved.
        companyusers.Items.Clear()
        dbloginusers.Items.Clear()
        dbloginusers.Items.AddRange(masterUserList.ToArray)

        UpdateButtonStates()
    End Sub

    Private Sub dbloginusers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbloginusers.SelectedIndexChanged
        UpdateButtonStates()
    End Sub

    Private Sub companyusers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles companyusers.SelectedIndexChanged
        UpdateButtonStates()
    End Sub

    Private Sub backbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Disables both group boxes while loading; they are re-enabled only if the company query
    ''' succeeds.
    ''' </summary>
    Private Sub companies_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ToolStripStatusLabel1.Text = "Attempting to load companies ..."

        GroupBox4.Enabled = False
        GroupBox3.Enabled = False

        Me.Update()
        ' Update repaints the form before the two-second pause, which blocks the UI thread.
        Thread.Sleep(2000)

        Try
            ' Added first so that it sits at index 0, the index the other handlers treat as all
            ' companies.
            companiesfound.Items.Add("** All Companies **")


            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Registry.LocalMachine
            Dim config As RegistryKey = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim sqlinstance As String = CType(config.GetValue("SQLINSTANCE"), String)

            Dim regKey1 As Microsoft.Win32.RegistryKey
            regKey1 = Registry.LocalMachine
            Dim config1 As RegistryKey = regKey1.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim dbname As String = CType(config1.GetValue("DATABASE"), String)

            Dim regKey4 As Microsoft.Win32.RegistryKey
            regKey4 = Registry.LocalMachine
            Dim config4 As RegistryKey = regKey4.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim sqluname As String = CType(config4.GetValue("SQLUNAME"), String)

            Dim regKey5 As Microsoft.Win32.RegistryKey
            regKey5 = Registry.LocalMachine
            Dim config5 As RegistryKey = regKey5.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
            Dim sqlpword As String = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(config5.GetValue("SQLPWORD"), Nothing, DataProtectionScope.CurrentUser))

            Dim connectionString3 As String = "Server=" + sqlinstance + ";Database=" + dbname + ";uid=" + sqluname + ";pwd=" + sqlpword + ";"
            Using connection As New SqlClient.SqlConnection(connectionString3)
                connection.Open()
                Dim command As New SqlCommand("SELECT * from [dbo].[Company]", connection)
                Dim reader As SqlDataReader = command.ExecuteReader()
                ' Each company name is added to the dropdown and also recorded as a registry value
                ' named COMPANY_ followed by the name, set to "1".
                While reader.Read()
                    companiesfound.Items.Add(reader.Item("Name"))

                    regKey = Registry.LocalMachine
                    Dim companyKey As RegistryKey = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
                    companyKey.SetValue(CStr("COMPANY_" & reader.Item("Name")), "1")

                End While
                connection.Close()
            End Using

            companiesfound.Focus()
            companiesfound.Select()

            ' Opens the dropdown and selects the all-companies entry so the user can pick a
            ' company right away.
            companiesfound.DroppedDown = True
            companiesfound.SelectedIndex = 0

            GroupBox4.Enabled = True
            GroupBox3.Enabled = True

            Me.Update()

            ToolStripStatusLabel1.Text = "Companies loaded successfully."

            UpdateButtonStates()

            Me.Update()

        Catch ex As Exception
            MsgBox("ERROR: No companies have been found, connectivity to the server has been changed or comprimised." + vbCr, vbCritical Or vbOKOnly)
            ToolStripStatusLabel1.Text = "Configuration needed."
            Me.Update()
        End Try

        ' Runs whether or not loading succeeded; the first column takes user names and the second
        ' company names, and the bulk insert depends on that order.
        dt.Columns.Add("UNAME").ColumnName = "DbLogin User"
        dt.Columns.Add("KEYVALUE").ColumnName = "NAV Company"

    End Sub

    ''' <summary>
    ''' Re-reads the XML user list without touching companyusers, so users already assigned stay out
    ''' of the refreshed available list.
    ''' </summary>
    Private Sub reloadbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reloadbutton.Click

        dbloginusers.Items.Clear()

        Dim regKey As Microsoft.Win32.RegistryKey
        regKey = Registry.LocalMachine
        Dim company As RegistryKey = regKey.CreateSubKey("SOFTWARE\JALVERIA Limited\NAV2017")

        Dim NAVHOME As String = CType(company.GetValue("V1HOMEDIR"), String)

        Dim locs As String = NAVHOME + "\DbLogin\userlist.xml"
        Dim doc As New XmlDocument()
        doc.XmlResolver = Nothing
        doc.Load(locs)

        Dim Nodes As XmlNodeList = doc.SelectNodes("//USER/@name")

        masterUserList.Clear()
        For Each n As XmlNode In Nodes
            masterUserList.Add(n.InnerText)

        Next

        ' Guest user and Windows login aren't visible in Config => Users list, so remove from our list
        Dim index As Integer = masterUserList.IndexOf("guest")
        If index >= 0 Then masterUserList.RemoveAt(index)
        index = masterUserList.IndexOf("default_user")
        If index >= 0 Then masterUserList.RemoveAt(index)
        masterUserList.Sort()

        PopulateUserListBoxes(masterUserList)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Hide()
        dbcapadvanced.Show()

    End Sub

    Private Sub DocumentationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocumentationToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://support.wearev1.com/software/NAV/index.htm")
    End Sub

    ''' <summary>
    ''' Hides this form and shows the updatesystem form instead of closing.
    ''' </summary>
    Private Sub backbutton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backbutton.Click

        Hide()
        updatesystem.Show()

    End Sub

End Class
