Imports Microsoft.Win32

''' <summary>
''' Tests in one xUnit collection never run in parallel with each other, so the shared registry key,
''' config module fields and forms these tests touch are not raced by another test in this
''' collection.
''' </summary>
<Collection("UI")>
Public Class WindowTests
    ''' <summary>
    ''' Returns the default value of the folder shell verb's Command subkey under the current user's
    ''' classes, or Nothing when the key does not exist, which is how the tests tell that the
    ''' context entry is unregistered.
    ''' </summary>
    Private Shared Function ContextCommand() As Object
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Classes\Folder\Shell\Brabezo\Command")
        ' An empty value name reads the key's default value.
        Return If(key Is Nothing, Nothing, key.GetValue(""))
    End Function

    <Fact>
    Public Sub J9_main_window_shows_version_sync_view_size_and_registers_the_context_entry_until_exit()
        Dim main As frmMain = Harness.Login()
        Assert.Equal("V 1.2.3", Gui.Run(Function() main.lblversiontag.Text))
        Assert.True(Gui.Run(Function() main.Panel2.Controls.Contains(main.uc3)))
        ' The limit reads 5120 MB; with no files synced yet the used part is 0 MB.
        Assert.True(Gui.WaitFor(Function() main.lblSizeInfo.Text = "0 MB of 5120 MB"))
        ' The command is the executable path followed by a quoted "%1", so the right-clicked
        ' folder's path is passed as one argument even when it contains spaces.
        Assert.Equal(Application.ExecutablePath & " ""%1""", ContextCommand())
        ' The click is posted rather than run, so the test stays free to answer the confirmation
        ' box it raises; Gui.Answer returns that box's text for the assertion.
        Gui.Post(Sub() main.notify_mnuclose.PerformClick())
        Assert.Equal("Are you sure you wish to Exit", Gui.Answer(DialogResult.Yes))
        Assert.True(Gui.WaitFor(Function() main.IsDisposed Or Not main.Visible))
        Assert.Null(ContextCommand())
    End Sub

    <Fact>
    Public Sub J16_pages_show_in_the_embedded_browser_for_the_member()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.LocalFolder("Docs")
        Gui.Run(Sub() main.uc3.checkAndAddFolder(docs))
        ' Every navigation of the embedded browser is recorded in order, so the newest URL is
        ' always the last entry.
        Dim pages As List(Of String) = Gui.Run(Function() Harness.RecordNavigation(main.uc2.screen2_uc2_webrowser))
        ' Each call first returns to the home view uc1, so seeing uc2 active afterwards proves
        ' that this click made the switch.
        Dim page = Function(open As Action) As String
                       Gui.Run(Sub()
                                   main.showActiveControl(main.uc1)
                                   open()
                               End Sub)
                       Assert.True(Gui.Run(Function() main.Panel2.Controls.Contains(main.uc2)))
                       Return pages.Last()
                   End Function
        Dim site As String = "http://www.cloudlocker.example/user/app_index.php?name_page="
        ' Every expected URL ends with the member id from the config module; the page name sits
        ' between the base address and this suffix.
        Dim m As String = "&member_id=" & mdlConfig.memberid
        Assert.Equal(site & "app_mybrabezo" & m, page(Sub() main.MyBrabezoToolStripMenuItem.PerformClick()))
        Assert.Equal(site & "app_mycollection&type=music" & m, page(Sub() main.mnu_Brabezo_Music.PerformClick()))
        Assert.Equal(site & "app_settings" & m, page(Sub() Gui.Click(main.userphoto)))
        Assert.Equal(site & "app_contacts" & m, page(Sub() Gui.Click(main.uc1.screen2_uc1_link_contact)))
        Assert.Equal("http://www.brabezo.example/user/app_index.php?name_page=app_sync" & m, page(Sub() Gui.Click(main.uc3.lblAllPcs)))
        ' The share icon of the first sync folder adds sync_dir, made of the config's unique
        ' folder value, a pipe and the folder name, here "Docs".
        Assert.Equal("http://www.syncservice.example/user/app_index.php?name_page=app_sync" & m & "&sync_dir=" & mdlConfig.uniquefolder & "|Docs",
                     page(Sub() Gui.Click(Harness.Part(mdlConfig.syncfol(0), "displaypanel_pic_shareoption"))))
    End Sub

    <Fact>
    Public Sub J15_offline_pauses_shows_the_notice_and_restarts_when_the_server_is_back()
        Dim main As frmMain = Harness.Login()
        Harness.ServerOnline(False)
        Try
            ' The second argument extends the wait, because the offline view uc4 only shows once
            ' the app notices the server is gone.
            Assert.True(Gui.WaitFor(Function() main.Panel2.Controls.Contains(main.uc4), 40))
            Assert.False(mdlConfig.isinternetavailable)
        Finally
            Harness.ServerOnline(True)
        End Try
        ' After the server returns, the window is disposed and the exit mode is "signout", so the
        ' restart goes through the sign-out path.
        Assert.True(Gui.WaitFor(Function() main.IsDisposed, 40))
        Assert.Equal("signout", mdlConfig.appexitmode)
    End Sub

    <Fact>
    Public Sub J18_a_sync_folders_name_opens_it_in_explorer()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.LocalFolder("Docs")
        ' Adding the folder and clicking its label run in one step, so the first sync folder entry
        ' already exists when its label is looked up.
        Gui.Run(Sub()
                    main.uc3.checkAndAddFolder(docs)
                    Gui.Click(Harness.Part(mdlConfig.syncfol(0), "displaypanel_label"))
                End Sub)
        Assert.True(Gui.WaitFor(Function() Harness.Opened().Contains(docs)))
    End Sub

    <Fact>
    Public Sub J19_close_hides_to_the_tray_show_brings_back_exit_asks_and_sign_out_forgets_the_login()
        ' Walks the tray flow in order: close only hides, the tray Show item restores, a tray
        ' double-click restores a minimized window, answering No to exit keeps it open, and
        ' sign-out disposes it.
        Dim main As frmMain = Harness.Login()
        Gui.Run(Sub() Gui.Click(main.cmdClose))
        Assert.False(Gui.Run(Function() main.Visible))
        Gui.Run(Sub() main.notify_showbrabezo.PerformClick())
        Assert.True(Gui.Run(Function() main.Visible))
        Gui.Run(Sub()
                    main.mnu_Brabezo_exit.PerformClick()
                    main.WindowState = FormWindowState.Minimized
                    ' OnMouseDoubleClick is protected, so reflection raises the tray icon's
                    ' double-click with a left-button, two-click event.
                    GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.NotifyIcon1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                End Sub)
        Assert.True(Gui.Run(Function() main.Visible And main.WindowState = FormWindowState.Normal))

        Gui.Post(Sub() main.notify_mnuclose.PerformClick())
        Assert.Equal("Are you sure you wish to Exit", Gui.Answer(DialogResult.No))
        Assert.True(Gui.Run(Function() main.Visible And Not main.IsDisposed))

        ' A file is written where the remembered login is kept; its removal after sign-out is how
        ' the test detects the forgotten login.
        File.WriteAllText(Path.Combine(Application.StartupPath, "lld.dbg"), "remembered")
        Gui.Run(Sub() main.notify_signout.PerformClick())
        Assert.True(Gui.Run(Function() main.IsDisposed))
        Assert.Equal("signout", mdlConfig.appexitmode)
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "lld.dbg")))
    End Sub

    <Fact>
    Public Sub J20_about_shows_name_and_version_and_OK_closes_it()
        Dim main As frmMain = Harness.Login()
        ' Posted so the test can go on while the about box is open, then fetched by its form name.
        Gui.Post(Sub() main.mnu_help_about.PerformClick())
        Dim about As Form_AboutBrabezo = Gui.OpenForm("Form_AboutBrabezo")
        Assert.Equal("Brabezo|Version 1.2.3", Gui.Run(Function() about.lblProductName.Text & "|" & about.lblVersion.Text))
        Gui.Run(Sub() about.cmdOK.PerformClick())
        Assert.True(Gui.WaitFor(Function() Not about.Visible))
    End Sub

    <Fact>
    Public Sub J21_transfer_status_lists_the_transfer_in_progress_and_nothing_when_idle()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.SyncedFolder(main)
        ' Opens the transfer status window, copies its list items and closes it again, so each
        ' call sees a fresh snapshot.
        Dim listed = Function() As String()
                         Gui.Post(Sub() main.mnu_Tools_TransferStatus.PerformClick())
                         Dim status As frmTransferStatus = Gui.OpenForm("frmTransferStatus")
                         Dim items As String() = Gui.Run(Function() status.lstTransfer.Items.Cast(Of String).ToArray())
                         Gui.Run(Sub() status.Close())
                         Return items
                     End Function
        Assert.Empty(listed())

        ' A server that takes the upload and never answers keeps it in progress.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 makes the OS pick a free port, read back from LocalEndpoint below.
        silent.Start()
        Dim held As New List(Of Net.Sockets.Socket)
        ' Only one connection is accepted; its socket is kept open and never answered, so the
        ' upload stays in progress at 0%.
        silent.BeginAcceptSocket(Sub(r) held.Add(silent.EndAcceptSocket(r)), Nothing)
        mdlConfig.myRemoteURL = "http://127.0.0.1:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port
        Try
            File.WriteAllText(Path.Combine(docs, "b.txt"), "b")
            Dim folder As SyncFolder = mdlConfig.syncfol(0)
            Assert.True(Gui.WaitFor(Function() folder.getTransferInProgress() <> ""))
            ' The single listed entry must end with a pipe, the file's full path, two spaces and
            ' "0%".
            Assert.EndsWith("|" & Path.Combine(docs, "b.txt") & "  0%", Assert.Single(listed()))
        Finally
            ' Stopping the listener and closing the held socket releases the stalled upload.
            silent.Stop()
            held.ForEach(Sub(connection) connection.Close())
        End Try
    End Sub

    <Fact>
    Public Sub J22_home_screen_links_open_their_view_and_hover_swaps_the_image()
        Dim main As frmMain = Harness.Login()
        Dim link As PictureBox = main.uc1.screen2_uc1_link_sync
        Gui.Run(Sub()
                    main.showActiveControl(main.uc1)
                    Gui.Click(link)
                End Sub)
        Assert.True(Gui.Run(Function() main.Panel2.Controls.Contains(main.uc3) And Not main.Panel2.Controls.Contains(main.uc1)))
        ' OnMouseHover and OnMouseLeave are protected members of Control, so reflection raises
        ' them on the link picture.
        Dim raise = Sub(name As String) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {EventArgs.Empty})
        Dim before As Drawing.Image = link.Image
        Gui.Run(Sub() raise("OnMouseHover"))
        Dim hovered As Drawing.Image = link.Image
        Gui.Run(Sub() raise("OnMouseLeave"))
        Assert.NotSame(before, hovered)
        ' Images are compared by reference: hovering must set a new image and leaving must set yet
        ' another.
        Assert.NotSame(hovered, link.Image)
    End Sub

    <Fact>
    Public Sub J23_dragging_the_top_strip_moves_the_window_and_keeps_it_on_the_screen()
        Dim main As frmMain = Harness.Login()
        Dim load As frmLoad = Gui.Run(Function() WindowsApplication1.My.MyProject.Forms.frmLoad)
        For Each f As Form In New Form() {main, load}
            ' The drag strip is a private field, read by reflection for both the main and the load
            ' form.
            Dim strip As Panel = f.GetType().GetField("_form_panel_move", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
            Dim mouse = Sub(name As String, x As Integer, y As Integer) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(strip, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
            Dim where As Drawing.Point = Gui.Run(Function()
                                                     f.Show()
                                                     f.Location = New Drawing.Point(100, 100)
                                                     mouse("OnMouseDown", 50, 10)
                                                     ' Down at (50, 10) and a move to (58, 14) give a
                                                     ' delta of (8, 4), so the form goes from (100, 100)
                                                     ' to (108, 104).
                                                     mouse("OnMouseMove", 58, 14)
                                                     Return f.Location
                                                 End Function)
            Assert.Equal(New Drawing.Point(108, 104), where)
            Dim bounds As Drawing.Rectangle = Windows.Forms.Screen.PrimaryScreen.Bounds
            where = Gui.Run(Function()
                                ' Releasing a full screen width to the right would push the form
                                ' off screen; its X is clamped to the screen width minus the form
                                ' width, so its right edge meets the primary screen's right edge.
                                mouse("OnMouseUp", 50 + bounds.Width, 10)
                                Return f.Location
                            End Function)
            Assert.Equal(bounds.Width - f.Width, where.X)
        Next
    End Sub
End Class
