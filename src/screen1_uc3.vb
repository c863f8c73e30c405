''' <summary>
''' Login panel hosted in frmLoad's Panel2. It checks that both boxes are filled and sends the
''' username with the password (hashed by mdlMD5 unless isdirectlogin is set) to the remote login
''' URL. A numeric, nonzero reply counts as success: it becomes mdlConfig.memberid, the details go
''' to mdlMD5.setRememberDetails, and frmLoad gives way to frmMain. Other links swap this panel for
''' uc4 or uc5, or open connection settings, and Enter in either box runs the login handler.
''' </summary>
Public Class screen1_uc3

    Private Sub screen1_uc3_label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc3_label2.Click
        ' Removing this panel before adding uc4 leaves Panel2 showing only the new one.
        frmLoad.Panel2.Controls.Remove(frmLoad.uc3)
        frmLoad.Panel2.Controls.Add(frmLoad.uc4)
    End Sub

    'On login
    Sub screen1_uc3_loginbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc3_loginbutton.Click

        ' Trim makes a whitespace-only entry count as empty.
        If Trim(screen1_uc3_username.Text) = "" Then
            MsgBox("Please enter username")
            screen1_uc3_username.Focus()
            Exit Sub
        End If

        If Trim(screen1_uc3_password.Text) = "" Then
            MsgBox("Please enter password")
            screen1_uc3_password.Focus()
            Exit Sub
        End If

        ' The box keeps what was typed, so a retry after no reply is hashed only once.
        Dim passwordhash As String = screen1_uc3_password.Text
        ' With direct login the typed text is sent unchanged.
        If mdlMD5.isdirectlogin = False Then
            passwordhash = mdlMD5.makeMD5Hash(screen1_uc3_password.Text)
        End If

        'try to login!
        Dim response
        ' Only the username is escaped. The rnd value from Rnd changes the query string on each
        ' call.
        response = mdlFunctions.xHT_getResponseText(mdlConfig.myRemoteURL & "/vb/v-" & mdlConfig.currentversion & "/processings.php?dowhat=login&username=" & Uri.EscapeDataString(screen1_uc3_username.Text) & "&password=" & passwordhash & "&uniquefolder=" & mdlConfig.uniquefolder & "&rnd=" & Rnd(99999))


        ' A blank reply is treated as a connection problem, and both boxes keep their text so the
        ' user can retry.
        If Trim(response) = "" Then
            errorMessageDialog.errmsg.Text = "Please check your internet connection." & vbNewLine & "Most likely you use a proxy server and you have to enter the proper information in the options dialog."
            errorMessageDialog.ShowDialog()
            Exit Sub
        End If

        'check if login data is ok:
        If IsNumeric(response) = False Or Trim(response) = "0" Then
            ' This rejects any non-numeric reply or a plain "0". The username is kept and only the
            ' password is cleared.
            MsgBox("Invalid username or password")
            screen1_uc3_password.Text = ""
            Exit Sub
        End If

        Try
            ' Nothing compares as 0 for a Long. So a reply like "00" passes the earlier check,
            ' converts to 0 and lands in the Else branch.
            If (CLng(response) <> Nothing) Then
                mdlConfig.memberid = response
                mdlMD5.setRememberDetails(screen1_uc3_username.Text, passwordhash, screen1_uc3_keepmelogged.Checked)
                frmLoad.Hide()
                frmMain.Show()
            Else
                MsgBox("Invalid username or password")
                screen1_uc3_password.Text = ""
            End If

        Catch ex As Exception
            ' A numeric reply too large for a Long makes CLng throw, which ends here with the same
            ' message.
            MsgBox("Invalid username or password")
            screen1_uc3_password.Text = ""
        End Try

    End Sub


    Private Sub screen1_uc3_forgotpassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc3_forgotpassword.Click
        frmLoad.Panel2.Controls.Remove(frmLoad.uc3)
        frmLoad.Panel2.Controls.Add(frmLoad.uc5)
    End Sub

    Private Sub screen1_uc3_connectionsettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc3_connectionsettings.Click
        frmConnectionSettings.ShowDialog()
    End Sub

    Private Sub screen1_uc3_username_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles screen1_uc3_username.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' The login handler ignores its arguments, so passing the KeyPress ones is harmless.
            screen1_uc3_loginbutton_Click(sender, e)
        End If
    End Sub

    Private Sub screen1_uc3_username_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc3_username.TextChanged

    End Sub

    Private Sub screen1_uc3_password_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles screen1_uc3_password.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            screen1_uc3_loginbutton_Click(sender, e)
        End If
    End Sub

    Private Sub screen1_uc3_password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc3_password.TextChanged

    End Sub

    Private Sub screen1_uc3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        screen1_uc3_username.Focus()
    End Sub
End Class
