Imports Microsoft.Win32

Public Class splash

    Private Sub splash_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()

        ' Apply writes INTEGRATE = "1", so a machine that already has the integration goes to the
        ' update options; a new machine starts the initial setup.
        Dim regvalue As String = ""
        Dim subkey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\JALVERIA Limited\NAV2017")
        If Not subkey Is Nothing Then
            regvalue = CStr(subkey.GetValue("INTEGRATE"))
            subkey.Close()
        End If

        If regvalue = "1" Then
            updatesystem.Show()
        Else
            main.Show()
        End If

        ' The splash stays the main form while hidden; closing it ends the application.
        Me.Hide()
    End Sub

End Class
