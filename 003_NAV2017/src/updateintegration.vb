Public Class updateintegration
    Private Sub closebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebutton.Click
        Me.Close()
        ' Closes the earlier forms too, so no previous step stays open once this screen closes.
        updatesystem.Close()
        splash.Close()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        updatesystem.Close()
        splash.Close()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog blocks until the About box closes, so this form stays hidden for exactly that
        ' time.
        Me.Visible = False
        AboutBox1.ShowDialog()
        Me.Visible = True
    End Sub
    Private Sub backbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backbutton.Click
        Me.Close()
        updatesystem.Show()
    End Sub
    Private Sub updatebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updatebutton.Click

    End Sub
End Class
