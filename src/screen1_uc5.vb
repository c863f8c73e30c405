' Password-recovery panel hosted in frmLoad.Panel2, which it swaps for the signup panel (uc4) or
' the login panel (uc3). Get-password checks the email locally, then sends it to the remote
' server. A nonzero numeric reply counts as success: it is stored in memberid and the view returns
' to uc3.
Imports System.Data.OleDb
Imports System.Management
Public Class screen1_uc5

    Private Sub screen1_uc5_signup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc5_signup.Click
        ' Removing uc5 before adding the next panel keeps a single panel in Panel2 at a time.
        frmLoad.Panel2.Controls.Remove(frmLoad.uc5)
        frmLoad.Panel2.Controls.Add(frmLoad.uc4)
    End Sub

    Private Sub screen1_uc5_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc5_login.Click
        frmLoad.Panel2.Controls.Remove(frmLoad.uc5)
        frmLoad.Panel2.Controls.Add(frmLoad.uc3)
    End Sub

    Private Sub screen1_uc5_getpassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc5_getpassword.Click
        If Trim(screen1_uc5_username.Text) = "" Then
            MsgBox("Please enter email", MsgBoxStyle.OkOnly)
            screen1_uc5_username.Focus()
            Exit Sub
        End If

        If Not IsValidEmail(screen1_uc5_username.Text) Then
            MsgBox("Please enter valid email address", MsgBoxStyle.OkOnly)
            screen1_uc5_username.Focus()
            Exit Sub
        End If

        ' Rnd(99999) appends a random number so each request URL differs.
        Dim x As Object = xHT_getResponseText(myRemoteURL & "/vb/v-" & currentversion & "/processings.php?dowhat=getpassword&username=" & screen1_uc5_username.Text & "&rnd=" & Rnd(99999))
        ' An empty reply is treated as a connection failure, kept apart from a rejected email.
        If Trim(x) = "" Then
            MsgBox("There was an error connecting to the server, please check your internet connection.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' A non-numeric reply such as "abc", or "0", stops here; "42" continues.
        If Not IsNumeric(x) Or Trim(x) = "0" Then
            MsgBox("Invalid Email Address, please enter a valid email id.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Try
            ' CLng can still throw for numeric text outside the Long range, which the Catch
            ' reports.
            If CLng(x) <> 0 Then
                memberid = CLng(x)
                frmLoad.Panel2.Controls.Remove(frmLoad.uc5)
                frmLoad.Panel2.Controls.Add(frmLoad.uc3)
                MsgBox("Success: Your password has been sent to your email address", MsgBoxStyle.OkOnly)
            Else
                MsgBox("Error: Something went wrong" & x, MsgBoxStyle.OkOnly)
            End If
        Catch ex As Exception
            MsgBox("Error: Something went wrong" & x, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub screen1_uc5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        screen1_uc5_username.Focus()
    End Sub
End Class
