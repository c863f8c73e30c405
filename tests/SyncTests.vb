<Collection("UI")>
Public Class SyncTests
    ''' <summary>
    ''' The member's sync list holds one "localpath|displayname" line per added folder, in the order
    ''' they were added.
    ''' </summary>
    Private Function SyncLines() As String()
        Return File.ReadAllLines(mdlConfig.usersyncfile)
    End Function

    <Fact>
    Public Sub J10_add_folder_names_clashes_refuses_overlaps_and_attaches_again_after_a_restart()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.LocalFolder("Docs", "a.txt", "a")
        ' A second, empty folder also named Docs, used below to show that a clashing display name
        ' gets " (1)" appended.
        Dim other As String = Harness.LocalFolder("Docs")
        Gui.Run(Sub() main.uc3.checkAndAddFolder(docs))
        Assert.Equal({docs & "|Docs"}, SyncLines())
        Assert.Equal(1, Gui.Run(Function() main.uc3.Panel2.Controls.Count))

        ' Checks the folder itself, a folder inside it and its parent; each is created first so
        ' every path exists and only the overlap can cause the refusal.
        For Each overlap As String In {docs, Path.Combine(docs, "Sub"), Path.GetDirectoryName(docs)}
            Directory.CreateDirectory(overlap)
            ' Post rather than Run: the refusal is a modal message box, and Run would wait on it
            ' until its 60-second timeout.
            Gui.Post(Sub() main.uc3.checkAndAddFolder(overlap))
            Assert.Equal("Folder already in MyBrabezo", Gui.Answer())
        Next

        ' A second start of the program with a folder argument adds it to the running one.
        Gui.Run(Sub() Harness.SecondStart(other))
        ' The second Docs is listed as "Docs (1)", while the first folder's a.txt still reaches
        ' the server under the name Docs.
        Assert.Equal({docs & "|Docs", other & "|Docs (1)"}, SyncLines())
        Assert.Equal(2, Gui.Run(Function() main.uc3.Panel2.Controls.Count))
        Assert.True(Gui.WaitFor(Function() File.Exists(Path.Combine(Harness.Stored("Docs"), "a.txt"))))

        ' The next start attaches both folders again.
        Dim id As Long = mdlConfig.memberid
        ' An empty exitmode lets Close go through without the exit question, as Gui.Shutdown also
        ' does before disposing frmMain.
        Gui.Run(Sub()
                    main.exitmode = ""
                    main.Close()
                End Sub)
        ' Reset zeroes memberid along with the folders and forms; putting it back makes the next
        ' frmMain start as the same member.
        Harness.Reset()
        mdlConfig.memberid = id
        ' Reset set the default instance to Nothing, so reading it here creates a fresh frmMain,
        ' which reads the sync list when shown.
        Dim again As frmMain = Gui.Run(Function()
                                           Dim m As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain
                                           m.Show()
                                           Return m
                                       End Function)
        ' Both lines of the sync list come back as two panels and two SyncFolder entries.
        Assert.Equal(2, Gui.Run(Function() again.uc3.Panel2.Controls.Count))
        Assert.Equal(2, mdlConfig.syncfol.Length)
    End Sub

    <Fact>
    Public Sub J11_sync_up_at_start_and_live_then_chunks_a_big_file()
        Dim main As frmMain = Harness.Login()
        ' The arguments after the name are pairs of relative path and content; "Sub/Deep.txt" also
        ' creates the subfolder.
        Dim docs As String = Harness.LocalFolder("Docs", "Same.txt", "BBBB", "New.txt", "new", "Sub/Deep.txt", "deep", "Old.txt", "old", "Diff.txt", "local")
        ' The server already holds Same.txt (same size), and Gone.txt, which was deleted here.
        Dim stored As String = Harness.Stored("Docs")
        Directory.CreateDirectory(stored)
        ' Same.txt has four bytes on both sides and the server's content is kept below, so an
        ' equal size counts as unchanged. Diff.txt differs in size and the local copy wins.
        ' Gone.txt exists only on the server and is expected to be removed there.
        File.WriteAllText(Path.Combine(stored, "Same.txt"), "AAAA")
        File.WriteAllText(Path.Combine(stored, "Gone.txt"), "gone")
        File.WriteAllText(Path.Combine(stored, "Diff.txt"), "older copy")
        ' A name that begins another one on the other side is still a different entry.
        File.WriteAllText(Path.Combine(docs, "Memo.txt"), "abc")
        ' Each pair has one name that begins the other: local Memo.txt must still go up beside
        ' Memo.txt.bak, and server Plan.txt must be removed even though local Plan.txt.bak shares
        ' its start; Pic/Pictures and Artwork/Art test the same for folders.
        File.WriteAllText(Path.Combine(stored, "Memo.txt.bak"), "xyz")
        File.WriteAllText(Path.Combine(docs, "Plan.txt.bak"), "p")
        File.WriteAllText(Path.Combine(stored, "Plan.txt"), "p")
        Directory.CreateDirectory(Path.Combine(docs, "Pic"))
        Directory.CreateDirectory(Path.Combine(stored, "Pictures"))
        Directory.CreateDirectory(Path.Combine(docs, "Artwork"))
        Directory.CreateDirectory(Path.Combine(stored, "Art"))
        Gui.Run(Sub() main.uc3.checkAndAddFolder(docs))
        Dim storedFile = Function(rel As String) Path.Combine(stored, rel)
        Assert.True(Gui.WaitFor(Function() File.Exists(storedFile("Sub/Deep.txt")) And File.Exists(storedFile("New.txt")) And Not File.Exists(storedFile("Gone.txt"))))
        Assert.True(Gui.WaitFor(Function() File.Exists(storedFile("Memo.txt")) And Directory.Exists(storedFile("Pic")) And Not File.Exists(storedFile("Plan.txt")) And Not Directory.Exists(storedFile("Art"))), "prefix names")
        Assert.Equal("AAAA", File.ReadAllText(storedFile("Same.txt")))
        Assert.True(Gui.WaitFor(Function() File.ReadAllText(storedFile("Diff.txt")) = "local"))
        Dim folder As SyncFolder = mdlConfig.syncfol(0)
        ' The folder's remaining-items label is hidden once the start-up pass is done, so the live
        ' changes below are not mixed with it.
        Assert.True(Gui.WaitFor(Function() Not CType(Harness.Part(folder, "displaypanel_label_remaining"), Label).Visible))

        ' Live changes: created, changed, renamed, deleted.
        File.WriteAllText(Path.Combine(docs, "Live.txt"), "live")
        Assert.True(Gui.WaitFor(Function() File.Exists(storedFile("Live.txt"))), "created")
        ' These characters must survive the query string of the upload request, where each would
        ' otherwise change its meaning.
        File.WriteAllText(Path.Combine(docs, "A&B #1+.txt"), "amp")
        Assert.True(Gui.WaitFor(Function() File.Exists(storedFile("A&B #1+.txt"))), "a name with &, # and +")
        File.WriteAllText(Path.Combine(docs, "New.txt"), "changed")
        Assert.True(Gui.WaitFor(Function() File.ReadAllText(storedFile("New.txt")) = "changed"), "changed")
        ' A rename must show up on the server as the new name added and the old one gone.
        File.Move(Path.Combine(docs, "Old.txt"), Path.Combine(docs, "Renamed.txt"))
        Assert.True(Gui.WaitFor(Function() File.Exists(storedFile("Renamed.txt")) And Not File.Exists(storedFile("Old.txt"))), "renamed")
        Directory.Delete(Path.Combine(docs, "Sub"), True)
        Assert.True(Gui.WaitFor(Function() Not Directory.Exists(storedFile("Sub"))), "deleted")

        ' A big file goes up in 8 MiB chunks: First, Middle and Last here.
        Dim big As String = Path.Combine(Path.GetDirectoryName(docs), "big.bin")
        ' 20 × 1048576 bytes = 20 MiB, which 8 MiB chunks split into 8 + 8 + 4. The fixed seed
        ' makes the content the same on every run.
        Dim data(20 * 1048576 - 1) As Byte
        Call New Random(7).NextBytes(data)
        File.WriteAllBytes(big, data)
        Gui.Run(Sub()
                    folder.initBigUpload()
                    folder.uploadBigFile(Harness.ServerUrl & "/vb/v-1.2.3/uploader_big.php?filepath=" & Path.Combine(docs, "Big.bin") & "&memberid=" & mdlConfig.memberid & "&localpath=" & docs & "&uniquefolder=" & mdlConfig.uniquefolder & "&displaysyncname=Docs", big)
                End Sub)
        Assert.True(Gui.WaitFor(Function() File.Exists(storedFile("Big.bin"))))
        ' A byte-for-byte match shows that the chunks were joined in order.
        Assert.Equal(data, File.ReadAllBytes(storedFile("Big.bin")))
    End Sub

    <Fact>
    Public Sub J11_failed_uploads_are_logged_and_sent_again_and_a_start_without_lists_still_compares()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.SyncedFolder(main)
        ' The error log is named after the member id and the display name; its current length is
        ' the baseline for the later growth check.
        Dim log As String = Path.Combine(Application.StartupPath, mdlConfig.memberid & "_Docs.log")
        Dim logged As Long = New FileInfo(log).Length
        ' While the server is away the window does not restart (J15), and what the size check saw
        ' then is forgotten.
        Gui.Run(Sub() main.inettimer.Enabled = False)
        ' Puts back the connectivity flags that the program changes while the server is away, so
        ' that uploads resume once the server is back.
        Dim online = Sub() Gui.Run(Sub()
                                       mdlConfig.isinternetavailable = True
                                       mdlConfig.attemptreconnect = False
                                   End Sub)
        Harness.ServerOnline(False)
        Try
            ' A chunk that fails ends the big upload and is logged.
            Gui.Run(Sub() mdlConfig.syncfol(0).uploadBigFile(Harness.ServerUrl & "/vb/v-1.2.3/uploader_big.php?filepath=" & Path.Combine(docs, "Big.bin") & "&memberid=" & mdlConfig.memberid & "&localpath=" & docs & "&uniquefolder=" & mdlConfig.uniquefolder & "&displaysyncname=Docs", Path.Combine(docs, "a.txt")))
            ' a.txt is passed as the big file; the chunk request fails because nothing is
            ' listening.
            Assert.True(Gui.WaitFor(Function() New FileInfo(log).Length > logged), "big upload error logged")
            ' A file that fails to go up is sent again once the server is back.
            File.WriteAllText(Path.Combine(docs, "b.txt"), "b")
            ' The watcher has picked up b.txt as the current upload. The pause lets the upload
            ' attempt fail before the server comes back.
            Assert.True(Gui.WaitFor(Function() CStr(Harness.Part(mdlConfig.syncfol(0), "currentuploadaction")).EndsWith("b.txt")))
            Threading.Thread.Sleep(1000)
        Finally
            ' The server and flags are restored even when an assertion above fails, so the
            ' following tests are not left offline.
            Harness.ServerOnline(True)
            online()
        End Try
        Assert.True(Gui.WaitFor(Function() File.Exists(Path.Combine(Harness.Stored("Docs"), "b.txt"))), "sent again")

        ' The first start of a folder while the server does not answer: there are no lists yet,
        ' and what is here goes up once the server answers.
        Dim name As String = "New" & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim fresh As String = Harness.LocalFolder(name, "first.txt", "1")
        Gui.Run(Sub()
                    ' Port 1 has no listener, so the new folder starts without any server lists.
                    mdlConfig.myRemoteURL = "http://127.0.0.1:1"
                    main.uc3.checkAndAddFolder(fresh)
                End Sub)
        ' Items in the local-file list show that the comparison ran even without lists from the
        ' server.
        Dim compared As ListBox = Harness.Part(mdlConfig.syncfol(1), "lst_local_file")
        Try
            Assert.True(Gui.WaitFor(Function() compared.Items.Count > 0), "compared")
        Finally
            ' Restored before the final wait, so first.txt can go up to the real server.
            mdlConfig.myRemoteURL = Harness.ServerUrl
            online()
        End Try
        Assert.True(Gui.WaitFor(Function() File.Exists(Path.Combine(Harness.Stored(name), "first.txt"))))
    End Sub

    <Fact>
    Public Sub J12_sync_down_applies_the_servers_changes_inside_the_folder_only()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.SyncedFolder(main)
        Dim stored As String = Harness.Stored("Docs")

        ' Another device places a folder with a file, and removes a.txt.
        Directory.CreateDirectory(Path.Combine(stored, "Web"))
        ' Names with # and & must survive the download request; the first wait allows 45 seconds
        ' for the sync-down timer to pick up the changes.
        File.WriteAllText(Path.Combine(stored, "Web", "FromWeb.txt"), "web")
        File.WriteAllText(Path.Combine(stored, "Web", "#2 & more.txt"), "hash")
        File.Delete(Path.Combine(stored, "a.txt"))
        Assert.True(Gui.WaitFor(Function() File.Exists(Path.Combine(docs, "Web", "FromWeb.txt")) And Not File.Exists(Path.Combine(docs, "a.txt")), 45))
        Assert.True(Gui.WaitFor(Function() File.Exists(Path.Combine(docs, "Web", "#2 & more.txt"))), "a name with # and &")
        Assert.Equal("web", File.ReadAllText(Path.Combine(docs, "Web", "FromWeb.txt")))

        ' An action whose path leads out of the sync folder is not applied.
        Dim receive As Reflection.MethodInfo = GetType(SyncFolder).GetMethod("receiveActionFromServer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The member's storage prefix for Docs as the server reports paths; the "/../Escaped"
        ' appended below would resolve to a sibling of docs.
        Dim prefix As String = "nas/uploads/" & mdlConfig.memberid & "/sync/" & mdlConfig.uniquefolder & "/Docs"
        ' The action line has the form "Added|Dir|path|0", passed straight to the private handler,
        ' bypassing the timer.
        receive.Invoke(mdlConfig.syncfol(0), {"Added|Dir|" & prefix & "/../Escaped|0"})
        Assert.False(Directory.Exists(Path.Combine(Path.GetDirectoryName(docs), "Escaped")))
    End Sub

    <Fact>
    Public Sub J13_remove_asks_and_on_yes_removes_the_servers_copy_the_line_and_the_panel()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.SyncedFolder(main)
        ' The folder panel's remove icon, taken from the SyncFolder's private fields.
        Dim remove As PictureBox = Harness.Part(mdlConfig.syncfol(0), "displaypanel_pic_removeoption")
        Gui.Post(Sub() Gui.Click(remove))
        ' Answering No leaves the sync list unchanged.
        Assert.Equal("Do you wish to remove this sync folder", Gui.Answer(DialogResult.No))
        Assert.Equal({docs & "|Docs"}, SyncLines())

        ' While the server does not answer, the removal is asked again after a pause, not at once;
        ' the window does not restart meanwhile (J15).
        Gui.Run(Sub() main.inettimer.Enabled = False)
        ' This listener accepts each connection and closes it at once, counting it, so the server
        ' seems reachable but never answers.
        Dim away As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        away.Start()
        Dim asked As Integer = 0
        Dim refuse As New Threading.Thread(Sub()
                                               Try
                                                   While True
                                                       away.AcceptTcpClient().Close()
                                                       Threading.Interlocked.Increment(asked)
                                                   End While
                                               Catch ex As Exception
                                               End Try
                                           End Sub)
        refuse.IsBackground = True
        refuse.Start()
        mdlConfig.myRemoteURL = "http://127.0.0.1:" & CType(away.LocalEndpoint, Net.IPEndPoint).Port
        Gui.Post(Sub() Gui.Click(remove))
        ' After Yes, three seconds pass. Between 1 and 4 connections means the removal was retried
        ' after a pause rather than in a tight loop.
        Gui.Answer(DialogResult.Yes)
        Threading.Thread.Sleep(3000)
        away.Stop()
        ' With the real server back, the pending removal can succeed.
        Gui.Run(Sub()
                    mdlConfig.myRemoteURL = Harness.ServerUrl
                    mdlConfig.isinternetavailable = True
                    mdlConfig.attemptreconnect = False
                End Sub)
        Assert.InRange(asked, 1, 4)
        Assert.True(Gui.WaitFor(Function() main.uc3.Panel2.Controls.Count = 0))
        ' The server's copy and the sync list file are gone, since the only line was removed, but
        ' the local files stay.
        Assert.False(Directory.Exists(Harness.Stored("Docs")))
        Assert.False(File.Exists(mdlConfig.usersyncfile))
        Assert.True(File.Exists(Path.Combine(docs, "a.txt")))
    End Sub

    <Fact>
    Public Sub J14_over_quota_pauses_uploads_and_shows_the_alert_and_large_allotments_show_GB()
        ' An allotment of 0.001, with a 10240-byte file placed in the member's storage, puts the
        ' member over quota.
        Dim main As frmMain = Harness.Login("0.001")
        Directory.CreateDirectory(Harness.Stored("Web"))
        File.WriteAllBytes(Path.Combine(Harness.Stored("Web"), "full.bin"), New Byte(10239) {})
        ' Over quota, the upgrade alert takes the place of the folder panel.
        Assert.True(Gui.WaitFor(Function() main.uc3.ugrade_alert_panel.Visible And Not main.uc3.Panel2.Visible, 25))
        Dim docs As String = Harness.LocalFolder("Docs", "wait.txt", "w")
        Gui.Run(Sub() main.uc3.checkAndAddFolder(docs))
        Dim remaining As Label = Harness.Part(mdlConfig.syncfol(0), "displaypanel_label_remaining")
        ' The " Items" count shows that files are queued. After two more seconds wait.txt is still
        ' not stored, so uploads are paused.
        Assert.True(Gui.WaitFor(Function() remaining.Text.EndsWith(" Items")))
        Threading.Thread.Sleep(2000)
        Assert.False(File.Exists(Path.Combine(Harness.Stored("Docs"), "wait.txt")))

        ' A new member with an allotment of 10240 and nothing stored: 10240 / 1024 = 10, shown as
        ' "0 GB of 10 GB".
        main = Harness.Login("10240")
        Assert.True(Gui.WaitFor(Function() main.lblSizeInfo.Text = "0 GB of 10 GB"))
    End Sub
End Class
