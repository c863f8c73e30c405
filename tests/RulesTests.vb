''' <summary>
''' Calls config and function rules directly, with no form shown; the module-wide mdlConfig fields
''' they set depend on the UI collection running tests one at a time.
''' </summary>
<Collection("UI")>
Public Class RulesTests
    <Fact>
    Public Sub Unique_folder_takes_one_uppercase_drive_letter()
        Assert.Null(mdlConfig.getUniqueFolder("c"))
        Assert.Equal("", mdlConfig.getUniqueFolder("CD"))
        Assert.Equal(Environment.MachineName, Left(mdlConfig.getUniqueFolder("C"), Environment.MachineName.Length))
    End Sub

    <Fact>
    Public Sub Space_figures_are_kept_when_the_server_does_not_answer()
        mdlConfig.totalsizealloted = 7
        mdlConfig.totalsizeconsumed = 3
        ' Nothing listens on loopback port 1, so the space request fails.
        mdlConfig.myRemoteURL = "http://127.0.0.1:1"
        mdlFunctions.setSpaceConsumed()
        Assert.Equal(7.0, mdlConfig.totalsizealloted)
        Assert.Equal(3.0, mdlConfig.totalsizeconsumed)
    End Sub

    <Fact>
    Public Sub Sync_path_lookups_match_by_containment_or_exactly()
        mdlConfig.usersyncfile = Path.Combine(Application.StartupPath, "syncfile_rules.dbg")
        File.WriteAllLines(mdlConfig.usersyncfile, {"/data/Docs|Docs", "/data/Docs2|Docs (1)"})
        ' a.txt under Docs2 also starts with the first line's /data/Docs, which this lookup
        ' returns. Display names match only an exact path; any other path comes back as given.
        Assert.Equal("/data/Docs", mdlFunctions.getCurrentSyncPath("/data/Docs2/a.txt"))
        Assert.Equal("Docs (1)", mdlFunctions.getDisplaySyncName("/data/Docs2"))
        Assert.Equal("/data/Other", mdlFunctions.getDisplaySyncName("/data/Other"))
    End Sub
End Class
