Public Class SyncTests
    Private Function SyncLines() As String()
        Return File.ReadAllLines(mdlConfig.usersyncfile)
    End Function

    <Fact>
    Public Sub J10_add_folder_names_clashes_refuses_overlaps_and_attaches_again_after_a_restart()
        Dim main As frmMain = Harness.Login()
        Dim docs As String = Harness.LocalFolder("Docs", "a.txt", "a")
        Dim other As String = Harness.LocalFolder("Docs")
        Gui.Run(Sub() main.uc3.checkAndAddFolder(docs))
        Assert.Equal({docs & "|Docs"}, SyncLines())
        Assert.Equal(1, Gui.Run(Function() main.uc3.Panel2.Controls.Count))

        For Each overlap As String In {docs, Path.Combine(docs, "Sub"), Path.GetDirectoryName(docs)}
            Directory.CreateDirectory(overlap)
            Gui.Post(Sub() main.uc3.checkAndAddFolder(overlap))
            Assert.Equal("Folder already in MyBrabezo", Gui.Answer())
        Next

        ' A second start of the program with a folder argument adds it to the running one.
        Gui.Run(Sub() Harness.SecondStart(other))
        Assert.Equal({docs & "|Docs", other & "|Docs (1)"}, SyncLines())
        Assert.Equal(2, Gui.Run(Function() main.uc3.Panel2.Controls.Count))
        Assert.True(Gui.WaitFor(Function() File.Exists(Path.Combine(Harness.Stored("Docs"), "a.txt"))))

        ' The next start attaches both folders again.
        Dim id As Long = mdlConfig.memberid
        Gui.Run(Sub()
                    main.exitmode = ""
                    main.Close()
                End Sub)
        Harness.Reset()
        mdlConfig.memberid = id
        Dim again As frmMain = Gui.Run(Function()
                                           Dim m As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain
                                           m.Show()
                                           Return m
                                       End Function)
        Assert.Equal(2, Gui.Run(Function() again.uc3.Panel2.Controls.Count))
        Assert.Equal(2, mdlConfig.syncfol.Length)
    End Sub
End Class
