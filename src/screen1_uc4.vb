''' <summary>
''' Account-registration panel shown inside frmLoad.Panel2. The create-account handler checks the
''' form fields in order, then sends the escaped values plus uniquefolder to myRemoteURL through
''' xHT_getResponseText. A numeric, nonzero reply is stored in memberid, and the panel is swapped
''' for frmLoad.uc6. Clicking the label swaps back to frmLoad.uc3.
''' </summary>
Public Class screen1_uc4

    Private Sub screen1_uc4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        screen1_uc4_firstname.Focus()
    End Sub

    Private Sub screen1_uc4_label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc4_label2.Click
        ' Swaps this panel out for frmLoad.uc3 in the same container.
        frmLoad.Panel2.Controls.Remove(frmLoad.uc4)
        frmLoad.Panel2.Controls.Add(frmLoad.uc3)
    End Sub

    Private Sub screen1_uc4_createaccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc4_createaccount.Click
        ' The checks run in a fixed order, so each click reports only the first missing or invalid
        ' field and focuses it; the last name is never checked and may be blank.
        If Trim(screen1_uc4_firstname.Text) = "" Then
            MsgBox("Please enter firstname")
            screen1_uc4_firstname.Focus()
            Exit Sub
        ElseIf Trim(screen1_uc4_username.Text) = "" Then
            MsgBox("Please enter email")
            screen1_uc4_username.Focus()
            Exit Sub
        ElseIf IsValidEmail(screen1_uc4_username.Text) = False Then
            MsgBox("Please enter valid email address")
            screen1_uc4_username.Focus()
            Exit Sub
        ElseIf Trim(screen1_uc4_password.Text) = "" Then
            MsgBox("Please enter password")
            screen1_uc4_password.Focus()
            Exit Sub
        ElseIf screen1_uc4_agreetopolicy.Checked = False Then
            MsgBox("You must agree to Brabezo Policy first.")
            Exit Sub
        End If
        ' Each user-entered value goes through Uri.EscapeDataString so characters such as & or =
        ' cannot break the query string, while uniquefolder is appended as it stands.
        Dim strResult As Object = xHT_getResponseText(myRemoteURL & "/vb/processings.php?dowhat=register&username=" & Uri.EscapeDataString(screen1_uc4_username.Text) & "&password=" & Uri.EscapeDataString(screen1_uc4_password.Text) & "&firstname=" & Uri.EscapeDataString(screen1_uc4_firstname.Text) & "&lastname=" & Uri.EscapeDataString(screen1_uc4_lastname.Text) & "&uniquefolder=" & uniquefolder & "&rnd=" & Rnd(99999))
        If Trim(strResult) = "" Then
            MsgBox("There was an error connecting to the server, please check your internet connection.")
            Exit Sub
        ElseIf IsNumeric(strResult) = False Or Trim(strResult) = "0" Then
            MsgBox("Email already exists, please try with some other email id.")
            Exit Sub
        End If
        Try
            If CLng(strResult) <> 0 Then
                memberid = CLng(strResult)
                frmLoad.Panel2.Controls.Remove(frmLoad.uc4)
                frmLoad.Panel2.Controls.Add(frmLoad.uc6)
            Else
                MsgBox("Error: Something went wrong" & strResult)
            End If
        Catch ex As Exception
            MsgBox("Error: Something went wrong" & strResult)
        End Try


    End Sub

    Private Sub screen1_uc4_policy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc4_policy.Click
        System.Diagnostics.Process.Start("http://www.cloudvault.example/privacy-policy.html")

    End Sub


    Private Sub screen1_uc4_connectionsettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc4_connectionsettings.Click
        frmConnectionSettings.ShowDialog()
    End Sub
End Class
