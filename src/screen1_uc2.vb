''' <summary>
''' Leads on from frmLoad.uc2 within frmLoad.Panel2: the login button swaps in frmLoad.uc3 and the
''' signup button swaps in frmLoad.uc4, each removing frmLoad.uc2 first.
''' </summary>
Public Class screen1_uc2
    Private Sub screen1_uc2_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc2_login.Click
        ' Removing frmLoad.uc2 before adding keeps it from staying in the panel beside the next
        ' control.
        frmLoad.Panel2.Controls.Remove(frmLoad.uc2)
        frmLoad.Panel2.Controls.Add(frmLoad.uc3)
    End Sub

    Private Sub screen1_uc2_signup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc2_signup.Click
        frmLoad.Panel2.Controls.Remove(frmLoad.uc2)
        frmLoad.Panel2.Controls.Add(frmLoad.uc4)
    End Sub

    Private Sub screen1_uc2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub screen1_uc2_terms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc2_terms.Click
        ' Process.Start passes the address to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.storage-service.example/terms.html")
    End Sub
End Class
