''' <summary>
''' Drives the sign-in side of the program end to end: the welcome, login, sign-up,
''' forgotten-password and feature-tour panels that frmLoad swaps in and out of Panel2, and the
''' connection settings form. Each test begins with Welcome, which calls Harness.Fresh and
''' Harness.StartProgram and waits for the welcome panel; LoginScreen goes on from there to the
''' login panel uc3. Work on controls goes through Gui.Run, while clicks that raise a message or
''' open a modal form go through Gui.Post, with the message then read by Gui.Answer and the form
''' fetched by Gui.OpenForm. Server effects are checked against the storage server's answers and its
''' data folder. Being in the xUnit collection UI keeps these tests from running in parallel with
''' each other, as they share one program's forms, files and settings.
''' </summary>
<Collection("UI")>
Public Class AccountTests
    Private Function Welcome() As frmLoad
        Harness.Fresh()
        Dim load As frmLoad = Harness.StartProgram()
        ' The welcome screen counts as shown once uc1 sits in Panel2; the later asserts likewise
        ' judge each screen by which user control Panel2 holds.
        Assert.True(Gui.WaitFor(Function() load.Panel2.Controls.Contains(load.uc1)))
        Return load
    End Function

    Private Function LoginScreen() As frmLoad
        Dim load As frmLoad = Welcome()
        ' Start now on the welcome panel leads to uc2, whose login button leads to uc3, the login
        ' panel the callers then work on.
        Gui.Run(Sub()
                    Gui.Click(load.uc1.screen1_uc1_startnow)
                    Gui.Click(load.uc2.screen1_uc2_login)
                End Sub)
        Return load
    End Function

    <Fact>
    Public Sub J2_welcome_flow_leads_to_login_and_sign_up()
        Dim load As frmLoad = Welcome()
        Gui.Run(Sub() Gui.Click(load.uc1.screen1_uc1_startnow))
        ' Start now must replace uc1 with uc2, not add uc2 beside it.
        Assert.True(Gui.Run(Function() load.Panel2.Controls.Contains(load.uc2) And Not load.Panel2.Controls.Contains(load.uc1)))
        Gui.Run(Sub() Gui.Click(load.uc2.screen1_uc2_login))
        Assert.True(Gui.Run(Function() load.Panel2.Controls.Contains(load.uc3)))
        Gui.Run(Sub()
                    ' After label2 on the login panel, uc4 is swapped back out for uc2 by hand, so
                    ' that uc2's own sign-up button can then be tried.
                    Gui.Click(load.uc3.screen1_uc3_label2)
                    load.Panel2.Controls.Remove(load.uc4)
                    load.Panel2.Controls.Add(load.uc2)
                    Gui.Click(load.uc2.screen1_uc2_signup)
                End Sub)
        ' Sign up must bring in uc4 and take uc2 out.
        Assert.True(Gui.Run(Function() load.Panel2.Controls.Contains(load.uc4) And Not load.Panel2.Controls.Contains(load.uc2)))
    End Sub

    <Fact>
    Public Sub J3_login_checks_refuses_a_wrong_password_and_opens_the_main_window()
        Dim load As frmLoad = LoginScreen()
        ' The server's Members rereads members.txt for each request rather than keeping it, so a
        ' member added while the program runs is seen by the next login.
        Dim id As Long = Harness.AddMember("ann@example.com", "secret1")
        Dim uc3 As screen1_uc3 = load.uc3
        ' With both boxes empty the username check comes first; each of the next clicks fixes one
        ' box and meets the following check.
        Gui.Post(Sub() Gui.Click(uc3.screen1_uc3_loginbutton))
        Assert.Equal("Please enter username", Gui.Answer())
        Gui.Post(Sub()
                     uc3.screen1_uc3_username.Text = "ann@example.com"
                     Gui.Click(uc3.screen1_uc3_loginbutton)
                 End Sub)
        Assert.Equal("Please enter password", Gui.Answer())
        Gui.Post(Sub()
                     uc3.screen1_uc3_password.Text = "wrong"
                     Gui.Click(uc3.screen1_uc3_loginbutton)
                 End Sub)
        ' The server's login branch answers 0 when the stored hash differs from the one sent, and
        ' the client must report that with this message.
        Assert.Equal("Invalid username or password", Gui.Answer())
        ' A refused login must leave the password box empty.
        Assert.Equal("", Gui.Run(Function() uc3.screen1_uc3_password.Text))
        ' Enter in the password field logs in; "keep me logged in" unticked leaves no lld.dbg.
        Gui.Run(Sub()
                    uc3.screen1_uc3_password.Text = "secret1"
                    uc3.screen1_uc3_keepmelogged.Checked = False
                    ' OnKeyPress is protected, so it is reached by reflection; Chr(13) is the
                    ' carriage return that the Enter key types.
                    GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc3.screen1_uc3_password, {New KeyPressEventArgs(Chr(13))})
                End Sub)
        ' A successful login hides frmLoad and shows the default frmMain instance of My.Forms.
        Assert.True(Gui.Run(Function() Not load.Visible And WindowsApplication1.My.MyProject.Forms.frmMain.Visible))
        ' memberid must hold the id the server's login branch returns, the first field of the
        ' member's line.
        Assert.Equal(id, mdlConfig.memberid)
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "lld.dbg")))
    End Sub

    <Fact>
    Public Sub J3_no_reply_opens_the_error_dialog_and_its_proxy_settings()
        Dim load As frmLoad = LoginScreen()
        Harness.AddMember("amy@example.com", "secret1")
        Gui.Post(Sub()
                     ' Port 1 on the local machine is where the test expects no answer, so the
                     ' login request fails.
                     mdlConfig.myRemoteURL = "http://127.0.0.1:1"
                     load.uc3.screen1_uc3_username.Text = "amy@example.com"
                     load.uc3.screen1_uc3_password.Text = "secret1"
                     Gui.Click(load.uc3.screen1_uc3_loginbutton)
                 End Sub)
        ' The failed request must open errorMessageDialog, fetched by form name once it is open.
        Dim dialog As errorMessageDialog = Gui.OpenForm("errorMessageDialog")
        Assert.StartsWith("Please check your internet connection.", Gui.Run(Function() dialog.errmsg.Text))
        Gui.Post(Sub() dialog.cmdProxySettings.PerformClick())
        ' Setting DialogResult on a modal form closes it; cancelling the proxy settings must then
        ' also close the error dialog, as the next assert checks.
        Gui.OpenForm("frmConnectionSettings").DialogResult = DialogResult.Cancel
        Assert.True(Gui.WaitFor(Function() Not dialog.Visible))
        ' Trying again once the server answers logs in with the same password.
        Gui.Run(Sub()
                    ' With the server address restored, the same click on the same panel must now
                    ' log in.
                    mdlConfig.myRemoteURL = Harness.ServerUrl
                    Gui.Click(load.uc3.screen1_uc3_loginbutton)
                End Sub)
        Assert.True(Gui.Run(Function() WindowsApplication1.My.MyProject.Forms.frmMain.Visible))
    End Sub

    <Fact>
    Public Sub J3_ticked_login_is_remembered_and_J4_logs_in_at_the_next_start_without_hashing_again()
        Dim load As frmLoad = LoginScreen()
        Harness.AddMember("bob@example.com", "pa55")
        Gui.Run(Sub()
                    load.uc3.screen1_uc3_username.Text = "bob@example.com"
                    load.uc3.screen1_uc3_password.Text = "pa55"
                    load.uc3.screen1_uc3_keepmelogged.Checked = True
                    Gui.Click(load.uc3.screen1_uc3_loginbutton)
                End Sub)
        ' With keep-me-logged ticked, the login must leave lld.dbg beside the program.
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "lld.dbg")))
        Dim id As Long = mdlConfig.memberid
        Assert.NotEqual(0L, id)

        ' The next start: frmLoad_Shown finds the saved details and logs in with the saved hash.
        Gui.Run(Sub()
                    ' Clearing memberid and setting both My.Forms default instances to Nothing
                    ' makes the next StartProgram act as a new start, since My.Forms creates a new
                    ' default instance on its next use.
                    mdlConfig.memberid = 0
                    WindowsApplication1.My.MyProject.Forms.frmLoad = Nothing
                    WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
                End Sub)
        Dim again As frmLoad = Harness.StartProgram()
        Assert.True(Gui.WaitFor(Function() WindowsApplication1.My.MyProject.Forms.frmMain.Visible))
        Assert.Equal(id, mdlConfig.memberid)
        ' The password box must hold the hash of pa55 itself, which shows the saved hash was used
        ' as it is and not hashed a second time.
        Assert.Equal(mdlMD5.makeMD5Hash("pa55"), Gui.Run(Function() again.uc3.screen1_uc3_password.Text))

        ' A saved file that holds no second line is no remembered login: the welcome screen shows.
        File.WriteAllText(Path.Combine(Application.StartupPath, "lld.dbg"), "bob@example.com")
        Harness.Reset()
        Dim third As frmLoad = Harness.StartProgram()
        Assert.True(Gui.WaitFor(Function() third.Panel2.Controls.Contains(third.uc1)))
    End Sub

    <Fact>
    Public Sub J5_sign_up_checks_each_field_refuses_a_taken_email_and_shows_the_tour()
        Dim load As frmLoad = Welcome()
        Harness.AddMember("taken@example.com", "x")
        Dim uc4 As screen1_uc4 = load.uc4
        ' The test goes straight to the sign-up panel by swapping uc4 in for uc1.
        Gui.Run(Sub()
                    load.Panel2.Controls.Remove(load.uc1)
                    load.Panel2.Controls.Add(uc4)
                End Sub)
        ' Each key is the message one click on Create account must give, and its action then fixes
        ' just that field, so the next click fails on the next check: the empty form gives the
        ' firstname message, Cy is typed, then the email message, cy@ is typed so that the address
        ' check fails next, and so on to the policy box.
        Dim fill As New Dictionary(Of String, Action) From {
            {"Please enter firstname", Sub() uc4.screen1_uc4_firstname.Text = "Cy"},
            {"Please enter email", Sub() uc4.screen1_uc4_username.Text = "cy@"},
            {"Please enter valid email address", Sub() uc4.screen1_uc4_username.Text = "cy@example.com"},
            {"Please enter password", Sub() uc4.screen1_uc4_password.Text = "n3w"},
            {"You must agree to Brabezo Policy first.", Sub() uc4.screen1_uc4_agreetopolicy.Checked = True}}
        For Each check As KeyValuePair(Of String, Action) In fill
            Gui.Post(Sub() Gui.Click(uc4.screen1_uc4_createaccount))
            Assert.Equal(check.Key, Gui.Answer())
            Gui.Run(check.Value)
        Next
        ' With every field valid, only the email now clashes: the server's register branch answers
        ' 0 for an email already in members.txt, matched without regard to case.
        Gui.Post(Sub()
                     uc4.screen1_uc4_username.Text = "taken@example.com"
                     Gui.Click(uc4.screen1_uc4_createaccount)
                 End Sub)
        Assert.Equal("Email already exists, please try with some other email id.", Gui.Answer())

        Gui.Run(Sub()
                    ' Back on a free email the account is made and the feature tour panel uc6 must
                    ' show.
                    uc4.screen1_uc4_username.Text = "cy@example.com"
                    Gui.Click(uc4.screen1_uc4_createaccount)
                End Sub)
        Assert.True(Gui.Run(Function() load.Panel2.Controls.Contains(load.uc6)))
        ' The server makes the new id one more than the highest id in members.txt, or 1 when the
        ' list is empty.
        Dim newId As Long = mdlConfig.memberid
        Assert.NotEqual(0L, newId)

        ' The new member logs in with the same password.
        Gui.Run(Sub()
                    load.Panel2.Controls.Remove(load.uc6)
                    load.Panel2.Controls.Add(load.uc3)
                    load.uc3.screen1_uc3_username.Text = "cy@example.com"
                    load.uc3.screen1_uc3_password.Text = "n3w"
                    ' Clearing memberid first means the last assert can only pass if this login
                    ' sets it again.
                    mdlConfig.memberid = 0
                    Gui.Click(load.uc3.screen1_uc3_loginbutton)
                End Sub)
        Assert.Equal(newId, mdlConfig.memberid)
    End Sub

    <Fact>
    Public Sub J6_forgot_password_checks_the_email_and_sends_the_mail()
        Dim load As frmLoad = LoginScreen()
        Harness.AddMember("dee@example.com", "old")
        Dim uc5 As screen1_uc5 = load.uc5
        Gui.Run(Sub() Gui.Click(load.uc3.screen1_uc3_forgotpassword))
        Assert.True(Gui.Run(Function() load.Panel2.Controls.Contains(uc5)))
        Gui.Post(Sub() Gui.Click(uc5.screen1_uc5_getpassword))
        Assert.Equal("Please enter email", Gui.Answer())
        Gui.Post(Sub()
                     ' dee fails the address format check, so this click never needs the server.
                     uc5.screen1_uc5_username.Text = "dee"
                     Gui.Click(uc5.screen1_uc5_getpassword)
                 End Sub)
        Assert.Equal("Please enter valid email address", Gui.Answer())
        Gui.Post(Sub()
                     uc5.screen1_uc5_username.Text = "nobody@example.com"
                     Gui.Click(uc5.screen1_uc5_getpassword)
                 End Sub)
        Assert.Equal("Invalid Email Address, please enter a valid email id.", Gui.Answer())
        Gui.Post(Sub()
                     uc5.screen1_uc5_username.Text = "dee@example.com"
                     Gui.Click(uc5.screen1_uc5_getpassword)
                 End Sub)
        ' For a member, the server stores the hash of a new random password and writes that
        ' password to mail/<email>.txt in its data folder, which the last assert looks for.
        Assert.Equal("Success: Your password has been sent to your email address", Gui.Answer())
        ' Success returns to the login panel uc3 and removes uc5.
        Assert.True(Gui.Run(Function() load.Panel2.Controls.Contains(load.uc3) And Not load.Panel2.Controls.Contains(uc5)))
        Assert.True(File.Exists(Path.Combine(Harness.DataDir, "mail", "dee@example.com.txt")))
    End Sub

    <Fact>
    Public Sub J7_feature_tour_wraps_through_five_slides_and_starts_the_main_window()
        Dim load As frmLoad = Welcome()
        Dim uc6 As screen1_uc6 = load.uc6
        Gui.Run(Sub()
                    load.Panel2.Controls.Remove(load.uc1)
                    load.Panel2.Controls.Add(uc6)
                End Sub)
        ' slide reads the counter and the caption together as counter|text, so one assert checks
        ' both.
        Dim slide = Function() Gui.Run(Function() uc6.screen1_uc6_1of5.Text & "|" & uc6.screen1_uc6_text.Text)
        ' PictureBox2 steps back and PictureBox3 forward, wrapping at both ends: from slide 1,
        ' back gives 5 / 5, then forward twice gives 1 / 5 and 2 / 5.
        Gui.Run(Sub() Gui.Click(uc6.screen1_uc6_PictureBox2))
        Assert.Equal("5 / 5|SUPER EASY TO SHARE INFORMATION WITH YOUR FRIENDS, FAMILY AND COLLEAGUES", slide())
        Gui.Run(Sub() Gui.Click(uc6.screen1_uc6_PictureBox3))
        Assert.Equal("1 / 5|INSTANT AUTO-SYNC WITH YOUR PC, LAPTOP, SMARTPHONE & TABLET", slide())
        Gui.Run(Sub() Gui.Click(uc6.screen1_uc6_PictureBox3))
        Assert.Equal("2 / 5|AUTO-BACKUP, EVEN WHEN YOU ARE SLEEPING", slide())
        ' PictureBox4, here pressed on slide 2, ends the tour by hiding frmLoad and showing the
        ' main window.
        Gui.Run(Sub() Gui.Click(uc6.screen1_uc6_PictureBox4))
        Assert.True(Gui.Run(Function() Not load.Visible And WindowsApplication1.My.MyProject.Forms.frmMain.Visible))
    End Sub

    <Fact>
    Public Sub J8_connection_settings_load_save_refuse_a_bad_proxy_and_route_requests()
        ' Welcome is called only to start the program; its form is not needed here.
        Welcome()
        Dim conn As String = Path.Combine(Application.StartupPath, "uc.dbg")
        ' The fields of uc.dbg are split by ^^^^^: connection type 1 for a proxy, host, port, user
        ' name, password and an empty domain.
        File.WriteAllText(conn, "1^^^^^proxy.example^^^^^3128^^^^^u^^^^^p^^^^^")
        Gui.Post(Sub() WindowsApplication1.My.MyProject.Forms.frmConnectionSettings.ShowDialog())
        Dim form As frmConnectionSettings = Gui.OpenForm("frmConnectionSettings")
        ' Loading fills the proxy boxes from those fields, and type 1 ticks connectiontype1 and
        ' enables the proxy boxes.
        Assert.Equal("proxy.example:3128:u", Gui.Run(Function() form.proxy_url.Text & ":" & form.proxy_port.Text & ":" & form.proxy_username.Text))
        Assert.True(Gui.Run(Function() form.connectiontype1.Checked And form.proxy_url.Enabled))

        ' getProxyInUse reads the same settings: host and port make the proxy address, and the
        ' empty last field gives an empty domain.
        Dim proxy As Net.WebProxy = mdlFunctions.getProxyInUse()
        Assert.Equal(New Uri("http://proxy.example:3128"), proxy.Address)
        Dim cred As Net.NetworkCredential = proxy.Credentials
        Assert.Equal("u|p|", cred.UserName & "|" & cred.Password & "|" & cred.Domain)

        Gui.Post(Sub()
                     ' A port that is not a number must be refused with this message.
                     form.proxy_port.Text = "no port"
                     Gui.Click(form.cmdSave)
                 End Sub)
        Assert.Equal("Invalid proxy URL / PORT entered.", Gui.Answer())
        Gui.Post(Sub()
                     form.proxy_port.Text = "8080"
                     form.proxy_domain.Text = "corp"
                     Gui.Click(form.cmdSave)
                 End Sub)
        Assert.Equal("Setting saved", Gui.Answer())
        ' After saving, the new domain reaches the credentials while the user name and password
        ' stay u and p.
        cred = mdlFunctions.getProxyInUse().Credentials
        Assert.Equal("u|p|corp", cred.UserName & "|" & cred.Password & "|" & cred.Domain)
        ' The saved file must no longer hold the password as plain p between separators.
        Assert.DoesNotContain("^^^^^p^^^^^", File.ReadAllText(conn))

        Gui.Post(Sub()
                     ' Saving with connectiontype ticked must write just 0, and the proxy in use
                     ' then has no address.
                     form.connectiontype.Checked = True
                     Gui.Click(form.cmdSave)
                 End Sub)
        Assert.Equal("Setting saved", Gui.Answer())
        Assert.Equal("0", File.ReadAllText(conn))
        Assert.Null(mdlFunctions.getProxyInUse().Address)
        Gui.Run(Sub() form.Close())
    End Sub
End Class
