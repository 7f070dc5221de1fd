' Lets the user pick one of three options and, on Next, hides itself and opens the form that
' handles that choice. On load it reads a registry flag that decides whether the database-capture
' option can be chosen. Exit, Close and the form's own closing all close the splash form as well.
Imports Microsoft.Win32

Public Class updatesystem
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        My.Forms.splash.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog blocks until the About box is closed, so this form stays hidden exactly that
        ' long and then reappears.
        Me.Visible = False
        My.Forms.AboutBox1.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub closebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebutton.Click
        Me.Close()
        My.Forms.splash.Close()
    End Sub

    Private Sub nextbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextbutton.Click
        ' The checks run in order and the first checked option wins. If none is checked, Next does
        ' nothing.
        If updatecb.Checked = True Then
            Me.Hide()
            My.Forms.updateintegration.Show()

        ElseIf companyaccesscb.Checked = True Then
            Me.Hide()
            My.Forms.companies.check.Text = "1"
            My.Forms.companies.backbutton.Visible = True
            My.Forms.companies.Show()
        ElseIf atbodbc.Checked Then
            Me.Hide()
            ' The capture form is opened with its back button shown and its next button hidden.
            My.Forms.dbcapadvanced.check.Text = "1"
            My.Forms.dbcapadvanced.backbutton.Visible = True
            My.Forms.dbcapadvanced.nextbutton.Visible = False
            My.Forms.dbcapadvanced.Show()
        End If
    End Sub

    Private Sub updatesystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The companies option is selected by default each time the form loads.
        companyaccesscb.Checked = True
        Dim regvalue As String

        Dim RegKey As RegistryKey
        Dim subkey As RegistryKey
        RegKey = Registry.LocalMachine
        ' The key is only read, so it is opened read-only. If it or DBCAPINSTALLED is missing, the
        ' comparison below fails and the capture option stays disabled.
        subkey = RegKey.OpenSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        regvalue = CStr(subkey?.GetValue("DBCAPINSTALLED"))
        subkey?.Close()

        ' Only the exact string "1" enables the option. A missing value gives Nothing, which
        ' compares unequal.
        If regvalue = "1" Then
            PictureBox2.Enabled = True
            atbodbc.Enabled = True
        Else
            PictureBox2.Enabled = False
            atbodbc.Enabled = False

        End If
    End Sub

    Private Sub DocumentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentationToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://support.example/software/NAV/index.htm")
    End Sub

    Private Sub updatesystem_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The splash form is also closed when the window is closed through its title bar.
        My.Forms.splash.Close()
        Me.Close()
    End Sub
End Class
