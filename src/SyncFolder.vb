' Keeps one local folder in two-way sync with a remote server and shows its state in a small
' panel. On creation, a one-off scan compares the server's file and directory lists with the local
' tree. It queues uploads in actionlist and server-side deletions in deleteactionlist, and a
' FileSystemWatcher appends live changes to the same queue. A 100 ms timer restarts the upload
' worker, which sends one queued action at a time behind the lasteventcompleted gate; files over
' 500 MiB go out in 8 MiB PUT chunks. A 10 s timer reruns the download worker, which applies
' server-issued add and delete actions only to paths inside the folder, and removing the folder
' stops all of this and retries a server removal until it is confirmed.
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Public Class SyncFolder
    ''' <summary>
    ''' Runs the comparison scan exactly once, started from the constructor; its completion is what
    ''' launches deleteworker.
    ''' </summary>
    Dim bgworker As New BackgroundWorker
    Dim uploadworker As New BackgroundWorker
    ''' <summary>
    ''' Position of this instance in syncfol, used to finalize it once the server confirms the
    ''' folder's removal.
    ''' </summary>
    Dim indexnum As Integer
    Dim folpath, folname As String
    ''' <summary>
    ''' Both arrays grow one slot at a time with ReDim Preserve during the scan; the same strings
    ''' are pushed onto actionlist, which is what the upload worker actually reads.
    ''' </summary>
    Dim tobeadded(), tobeaddedfiles() As String
    ''' <summary>
    ''' Used as a first-in, first-out queue of "Mode|path" strings (Renamed adds "|oldpath"). It is
    ''' filled by the scan, the watcher and requeueFailedAction and emptied from the front by the
    ''' upload worker.
    ''' </summary>
    Dim actionlist As New ListBox
    Dim fsw As New FileSystemWatcher
    Dim lst_web_dir As New ListBox
    Dim lst_local_dir As New ListBox
    Dim lst_web_file As New ListBox
    Dim lst_local_file As New ListBox
    ''' <summary>
    ''' Gate for uploads: set False when an action starts and back to True by whichever branch or
    ''' callback finishes it, so only one action is ever in flight; a path that never resets it
    ''' would stall the queue.
    ''' </summary>
    Dim lasteventcompleted As Boolean = True
    Dim downloadworker As New BackgroundWorker
    Dim download_lasteventcompleted As Boolean = True
    Dim download_actionlist As New ListBox
    ''' <summary>
    ''' Windows Forms timers, so their Tick handlers run on the UI thread and may touch the panel
    ''' controls directly.
    ''' </summary>
    Dim tmrupload, tmrdownload As New Timer
    ''' <summary>
    ''' Reset to 0 when an action starts and set to the raw WebClient percentage by the
    ''' single-request upload path only.
    ''' </summary>
    Public upprogress As Long
    Dim displaypanel As New Panel
    Dim displaypanel_picbox As New PictureBox
    Dim displaypanel_label As New Label
    Dim displaypanel_syncpic As New PictureBox
    ''' <summary>
    ''' Tracks which image the sync icon shows, so the timer swaps in the sync image only on the
    ''' change from idle to busy.
    ''' </summary>
    Dim usingsyncimage As Boolean = True
    Dim displaypanel_label_remaining As New Label
    Dim displaypanel_pic_shareoption, displaypanel_pic_removeoption As New PictureBox
    ''' <summary>
    ''' Filled by DirectoryRecList during the scan and read back afterwards as the list of local
    ''' directories.
    ''' </summary>
    Dim recursivedirstack As New Stack(Of String)
    Dim progbar As New ProgressBar
    Dim lblFileStatus As New Label
    ''' <summary>
    ''' The full action string being sent; the status label, getTransferInProgress and the requeue
    ''' on failure all read it.
    ''' </summary>
    Dim currentuploadaction As String
    Dim ttip As New ToolTip
    Dim logfilepath As String

    Private Sub writeToLogFile(logmsg As String)
        ' Each line is the current time followed directly by the message; callers prefix a small
        ' number (1 to 8) or a word that tells which call site logged it.
        System.IO.File.AppendAllText(logfilepath, Now & logmsg & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Sets up one sync folder. The lists are cleared and the folder name is taken before the scan
    ''' worker starts, because the scan reads folpath and folname. The watcher, both workers and
    ''' both timers then start, so uploads can begin while the scan is still queuing.
    ''' </summary>
    Sub New(instanceid As Integer, fpath As String)
        indexnum = instanceid
        actionlist.Items.Clear()
        lst_local_dir.Items.Clear()
        lst_local_file.Items.Clear()
        lst_web_dir.Items.Clear()
        lst_web_file.Items.Clear()
        folpath = fpath
        folname = getLocalSyncName(folpath)
        createBgWorkerObj_LTR()
        setFileSystemWatcher(folpath)
        startUploadWorker()
        startDownloadWorker()
        startUploadTimer()
        startDownloadTimer()
        ' One log per member and folder, kept beside the executable, e.g.
        ' "<startup>\<memberid>_Docs.log".
        logfilepath = Application.StartupPath & "\" & memberid & "_" & folname & ".log"
        writeToLogFile("1 Successfully Initiated")
    End Sub

    Private Sub createBgWorkerObj_LTR()
        AddHandler bgworker.DoWork, AddressOf bgworker_start
        AddHandler bgworker.RunWorkerCompleted, AddressOf bgworker_completed
        ' The scan runs off the UI thread; the constructor returns without waiting for it.
        bgworker.RunWorkerAsync()
    End Sub

    Private Sub bgworker_start(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Both lists are built before any comparison. Directories are compared before files, so in
        ' the first-in, first-out actionlist every directory create from this scan goes out ahead
        ' of the file uploads.
        generateSyncFileList()
        compareDirStructure()
        compareFileStructure()
    End Sub

    Private Sub bgworker_completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' The comparison has collected what was deleted locally; the server cleans it up.
        AddHandler deleteworker.DoWork, AddressOf deleteworker_start
        AddHandler deleteworker.RunWorkerCompleted, AddressOf deleteworker_completed
        ' Started only after the scan completes, so deleteactionlist already holds every server
        ' entry found missing locally when the cleanup requests begin.
        deleteworker.RunWorkerAsync()
    End Sub

    Private Sub generateSyncFileList()
        Dim syncpath As String = getSyncPathQuery()
        Dim rt As String = ""
        ' The reply decides whether fresh cfg lists are fetched, as the existing comment below
        ' explains; syncpath names the folder on the server.
        rt = xHT_getResponseText(myRemoteURL & "/vb/structure_creator.php?t=1" & syncpath)
        ' Unless the server gives a numeric, non-zero reply, the cfg lists from an earlier
        ' download are read as they are; with none yet, the server is taken to hold nothing.
        If Trim(rt) = "" Then

        Else
            If Not IsNumeric(rt) Or Trim(rt) = "0" Then

            Else
                ' Sets the process-wide default proxy before the two downloads, so every later
                ' request that uses the default proxy goes the same way.
                System.Net.GlobalProxySelection.Select = getProxyInUse()
                ' Positional arguments of My.Computer.Network.DownloadFile: no user name or
                ' password, no progress UI, a 1,000,000 ms timeout, and overwrite enabled so an
                ' older cfg is replaced.
                My.Computer.Network.DownloadFile(myRemoteURL & "/vb/lists/f_" & memberid & "_" & uniquefolder & "_" & Uri.EscapeDataString(folname) & ".cfg", Application.StartupPath & "\f_" & memberid & "_" & uniquefolder & "_" & folname & ".cfg", "", "", False, 1000000, True)
                My.Computer.Network.DownloadFile(myRemoteURL & "/vb/lists/d_" & memberid & "_" & uniquefolder & "_" & Uri.EscapeDataString(folname) & ".cfg", Application.StartupPath & "\d_" & memberid & "_" & uniquefolder & "_" & folname & ".cfg", "", "", False, 1000000, True)
            End If
        End If

        ' Each line is a server path and a size separated by "|". The server prefix is replaced
        ' with the local folder, and the result is lowercased; the comparisons ignore case, so the
        ' local entries keep their real case.
        Dim listfile As String = Application.StartupPath & "\f_" & memberid & "_" & uniquefolder & "_" & folname & ".cfg"
        ' Starts as an empty array, so a missing cfg file yields no web entries. Empty pieces,
        ' such as the one after a final line feed, are skipped below.
        Dim tobesplit As Object = New String() {}
        If File.Exists(listfile) Then tobesplit = File.ReadAllText(listfile).Split(ControlChars.Lf)
        For Each item As String In tobesplit
            If Not item = "" Then
                Dim webitem As String = item
                ' With folpath "C:\Docs" and folname "Docs",
                ' "../nas/uploads/<memberid>/sync/<uniquefolder>/Docs/a/b.txt|120" becomes
                ' "c:\docs\a\b.txt|120" once the slashes are turned and the text is lowercased.
                webitem = webitem.Replace("../nas/uploads/" & memberid & "/sync/" & uniquefolder & "/" & folname, folpath)
                webitem = webitem.Replace("/", Path.DirectorySeparatorChar)
                lst_web_file.Items.Add(webitem.ToLower)
            End If
        Next

        Dim drc As New DirectoryRecList(recursivedirstack)
        Dim rec As List(Of String) = drc.GetFilesRecursive(folpath)
        For Each item As String In rec
            ' Local entries use the same "path|size" form as the web entries, so
            ' compareFileStructure can compare the sizes after the "|".
            lst_local_file.Items.Add(item & "|" & New IO.FileInfo(item).Length)
        Next


        listfile = Application.StartupPath & "\d_" & memberid & "_" & uniquefolder & "_" & folname & ".cfg"
        tobesplit = New String() {}
        If File.Exists(listfile) Then tobesplit = File.ReadAllText(listfile).Split(ControlChars.Lf)
        For Each item As String In tobesplit
            If Not item = "" Then
                Dim webitem As String = item
                webitem = webitem.Replace("../nas/uploads/" & memberid & "/sync/" & uniquefolder & "/" & folname, folpath)
                webitem = webitem.Replace("/", Path.DirectorySeparatorChar)
                ' The folder's own root arrives as "folpath|0" and is dropped, so the folder
                ' itself is never queued for deletion.
                If webitem <> folpath & "|0" Then
                    lst_web_dir.Items.Add(webitem.ToLower)
                End If
            End If
        Next


        tobesplit = recursivedirstack.ToArray
        ' Stack.ToArray lists the most recently pushed item first; the loop walks backwards from
        ' the second-to-last item, so the earliest-pushed entry is left out and the rest are added
        ' in push order.
        For i As Integer = UBound(tobesplit) - 1 To 0 Step -1
            Dim item As String = tobesplit(i)
            lst_local_dir.Items.Add(item & "|0")
        Next
    End Sub

    Sub compareDirStructure()
        Dim tobesplit
        Dim diritem As String = ""
        Dim i As Long = 0
        Dim k As Long
        For k = 0 To lst_local_dir.Items.Count - 1
            tobesplit = Split(lst_local_dir.Items(k), "|")
            diritem = tobesplit(0)
            ' FindString matches by prefix and ignores case; the "|" after the path makes it match
            ' that whole path only.
            If (lst_web_dir.FindString(diritem & "|") = -1) Then
                ' A local directory with no matching web entry becomes an "Added" action and is
                ' also queued for upload right away.
                ReDim Preserve tobeadded(i)
                tobeadded(i) = "Added|" & diritem
                SyncLock actionlist
                    actionlist.Items.Add(tobeadded(i))
                End SyncLock
                i += 1
            End If
        Next


        'DELETE DETECTION STARTS
        i = 0

        ' The reverse check: a directory the server lists but the local tree lacks goes to
        ' deleteactionlist, not actionlist, for the cleanup worker.
        For k = 0 To lst_web_dir.Items.Count - 1
            tobesplit = Split(lst_web_dir.Items(k), "|")
            diritem = tobesplit(0)
            If (lst_local_dir.FindString(diritem & "|") = -1) Then
                ' Counter i restarts at 0, so tobedeleted is rebuilt from the first slot for this
                ' pass.
                ReDim Preserve tobedeleted(i)
                tobedeleted(i) = "Deleted|" & diritem
                deleteactionlist.Items.Add(tobedeleted(i))
                i += 1
            End If
        Next
    End Sub

    Sub compareFileStructure()
        Dim tobesplit
        Dim fileitem As String = ""
        Dim i As Long = 0, j As Long

        Dim filealreadyexists As Boolean = False
        Dim k As Integer = -1
        ' Each local file is looked up by path; a match with a different size is re-uploaded just
        ' like a missing one.
        For j = 0 To lst_local_file.Items.Count - 1
            tobesplit = Split(lst_local_file.Items(j), "|")
            fileitem = tobesplit(0)
            filealreadyexists = False
            k = lst_web_file.FindString(fileitem & "|")
            If k >= 0 Then
                Dim lf As Object = Split(lst_web_file.Items(k), "|")
                ' Local "C:\Docs\a.txt|120" against web "c:\docs\a.txt|100": the sizes differ, so
                ' filealreadyexists becomes True and "Added|C:\Docs\a.txt" is queued.
                If CLng(tobesplit(1)) <> CLng(lf(1)) Then
                    filealreadyexists = True
                End If
            End If

            ' Queued when the path is absent on the server or its size differs; equal sizes count
            ' as already in sync, whatever the contents.
            If (lst_web_file.FindString(fileitem & "|") = -1 Or filealreadyexists = True) Then
                ReDim Preserve tobeaddedfiles(i)
                tobeaddedfiles(i) = "Added|" & fileitem
                SyncLock actionlist
                    actionlist.Items.Add(tobeaddedfiles(i))
                End SyncLock
                i += 1
            End If
        Next


        'DELETE DETECTION STARTS
        i = 0
        ' Web files missing locally are only collected for deleteworker; the lowercased web path
        ' is what gets sent.
        For j = 0 To lst_web_file.Items.Count - 1
            tobesplit = Split(lst_web_file.Items(j), "|")
            fileitem = tobesplit(0)
            If (lst_local_file.FindString(fileitem & "|") = -1) Then
                ReDim Preserve tobedeletedfiles(i)
                tobedeletedfiles(i) = "Deleted|" & fileitem
                deleteactionlist.Items.Add(tobedeletedfiles(i))
                i += 1
            End If
        Next
    End Sub

    Private Sub setFileSystemWatcher(fpath As String)
        AddHandler fsw.Changed, AddressOf fsw_Changed
        AddHandler fsw.Created, AddressOf fsw_Created
        AddHandler fsw.Renamed, AddressOf fsw_Renamed
        AddHandler fsw.Deleted, AddressOf fsw_Deleted
        fsw.Filter = "*.*"
        ' Watches content writes, file and directory names, and attribute changes.
        fsw.NotifyFilter = NotifyFilters.LastWrite Or NotifyFilters.FileName Or NotifyFilters.DirectoryName Or NotifyFilters.Attributes
        fsw.Path = fpath
        ' Subfolders are watched too, so changes anywhere in the tree reach the queue.
        fsw.IncludeSubdirectories = True
        fsw.EnableRaisingEvents = True
    End Sub

    ' The watcher's events come on pool threads while the upload worker takes from the queue, so
    ' every use of actionlist is locked.
    Private Sub fsw_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        SyncLock actionlist
            If actionlist.Items.Count > 0 Then
                ' A change event is dropped when the last queued action is already an Added or
                ' Modified for the same path, which collapses the bursts of change events a single
                ' save raises. Directories are also skipped, because File.Exists is False for
                ' them.
                If actionlist.Items.Item(actionlist.Items.Count - 1) <> "Added|" & e.FullPath And actionlist.Items.Item(actionlist.Items.Count - 1) <> "Modified|" & e.FullPath And IO.File.Exists(e.FullPath) Then
                    actionlist.Items.Add("Modified|" & e.FullPath)
                End If
            Else
                actionlist.Items.Add("Modified|" & e.FullPath)
            End If
        End SyncLock
    End Sub

    Private Sub fsw_Created(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        SyncLock actionlist
            If actionlist.Items.Count > 0 Then
                ' A create that follows a queued Modified for the same path adds nothing, since
                ' that upload already covers the file.
                If actionlist.Items.Item(actionlist.Items.Count - 1) <> "Modified|" & e.FullPath Then
                    actionlist.Items.Add("Added|" & e.FullPath)
                End If
            Else
                actionlist.Items.Add("Added|" & e.FullPath)
            End If
        End SyncLock
    End Sub

    Private Sub fsw_Deleted(ByVal sender As Object, ByVal e As FileSystemEventArgs)
        SyncLock actionlist
            ' Deletes are always queued, even when the same path was just queued as Added.
            actionlist.Items.Add("Deleted|" & e.FullPath)
        End SyncLock
    End Sub

    Private Sub fsw_Renamed(ByVal sender As Object, ByVal e As RenamedEventArgs)
        SyncLock actionlist
            ' Stored as "Renamed|new|old"; sendActionToServer reads the old path from the third
            ' field.
            actionlist.Items.Add("Renamed|" & e.FullPath & "|" & e.OldFullPath)
        End SyncLock
    End Sub

    Private Sub startUploadWorker()
        AddHandler uploadworker.DoWork, AddressOf uploadworker_start
        AddHandler uploadworker.RunWorkerCompleted, AddressOf uploadworker_completed
        ' This first run may find the queue empty; after that, the 100 ms timer restarts the
        ' worker whenever it is idle.
        uploadworker.RunWorkerAsync()
    End Sub

    Private Sub uploadworker_start(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim tosend As String = ""
        SyncLock actionlist
            ' An action is taken only when nothing is in flight, the quota is not used up and the
            ' connection is reported available. Otherwise it stays queued for a later tick.
            If actionlist.Items.Count > 0 And lasteventcompleted = True And totalsizealloted > totalsizeconsumed And isinternetavailable = True Then
                tosend = actionlist.Items.Item(0).ToString
                actionlist.Items.RemoveAt(0)
            End If
        End SyncLock
        If tosend <> "" Then
            upprogress = 0
            ' Cleared before the send starts; every branch of sendActionToServer or its async
            ' callbacks must set it True again.
            lasteventcompleted = False
            currentuploadaction = tosend
            sendActionToServer(tosend)
        End If
    End Sub

    Private Sub uploadworker_completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

    ''' <summary>
    ''' Sends one queued action to the server. The mode picks the request, and each path is sent
    ''' with "\" replaced by "|".
    ''' </summary>
    Private Sub sendActionToServer(fullstr As String)
        Dim tobesplit
        Dim modeofaction As String
        Dim actionitem As String
        Dim selection As Integer = 0
        Dim syncpath As String

        tobesplit = Split(fullstr, "|")
        modeofaction = tobesplit(0)
        actionitem = tobesplit(1)

        ' The type is checked at send time, so a path deleted or replaced since it was queued
        ' comes back as "" or as its new type.
        Dim filetype As String = getFileType(actionitem)

        syncpath = getSyncPathQuery()
        If (modeofaction = "Added" Or modeofaction = "Modified") And filetype = "file" Then
            System.Windows.Forms.Application.DoEvents()
            Try
                Dim myWebClient As New WebClient
                If IO.File.Exists(actionitem) Then
                    ' 524,288,000 bytes is 500 × 1024 × 1024; a larger file goes to the chunked
                    ' uploader.
                    If New FileInfo(actionitem).Length <= 524288000 Then
                        AddHandler myWebClient.UploadProgressChanged, AddressOf WebClient_UploadProgressChanged
                        AddHandler myWebClient.UploadFileCompleted, AddressOf WebClient_UploadFileCompleted
                        ' Returns at once; WebClient_UploadFileCompleted releases the gate when
                        ' the upload ends.
                        myWebClient.UploadFileAsync(New Uri(myRemoteURL & "/vb/uploader.php?filepath=" & Uri.EscapeDataString(actionitem.Replace("\", "|")) & syncpath), actionitem)
                    Else
                        ' Resets the shared chunk state from any earlier large upload before the
                        ' first chunk is read.
                        initBigUpload()
                        uploadBigFile(myRemoteURL & "/vb/v-" & currentversion & "/uploader_big.php?filepath=" & Uri.EscapeDataString(actionitem.Replace("\", "|")) & syncpath, actionitem)
                    End If
                Else
                    ' The file vanished after being queued, so the action is dropped and the gate
                    ' released.
                    lasteventcompleted = True
                End If
            Catch ex As Exception
                writeToLogFile("2 " & ex.Message)
                lasteventcompleted = True
            End Try

        ElseIf modeofaction = "Added" And filetype = "dir" Then

            ' A directory create is a synchronous request, so the gate is released as soon as it
            ' returns.
            xHT_getResponseText(myRemoteURL & "/vb/dircreater.php?dirpath=" & Uri.EscapeDataString(actionitem.Replace("\", "|")) & syncpath)
            lasteventcompleted = True
        ElseIf modeofaction = "Deleted" Then

            xHT_getResponseText(myRemoteURL & "/vb/deleter.php?filepath=" & Uri.EscapeDataString(actionitem.Replace("\", "|")) & syncpath)
            lasteventcompleted = True
        ElseIf modeofaction = "Renamed" Then
            ' Both the new path and the old path from the third field are escaped separately.
            xHT_getResponseText(myRemoteURL & "/vb/renamer.php?newfile=" & Uri.EscapeDataString(actionitem.Replace("\", "|")) & "&oldfile=" & Uri.EscapeDataString(tobesplit(2).ToString.Replace("\", "|")) & syncpath)
            lasteventcompleted = True
        Else
            ' Covers every other case, e.g. Modified on a directory or Added for a path that no
            ' longer exists; these are dropped without a request.
            lasteventcompleted = True
        End If

    End Sub

    ''' <summary>
    ''' The action being sent to the server, or "" while nothing is in progress.
    ''' </summary>
    Public Function getTransferInProgress() As String
        If lasteventcompleted = True Then
            Return ""
        End If
        Return currentuploadaction
    End Function

    ''' <summary>
    ''' The query tail that names this sync folder in every request. Paths go in with "\" replaced by
    ''' "|", escaped so that a name with "&", "#", "+" or a space arrives whole.
    ''' </summary>
    Private Function getSyncPathQuery() As String
        Return "&memberid=" & memberid & "&localpath=" & Uri.EscapeDataString(folpath.Replace("\", "|")) & "&uniquefolder=" & uniquefolder & "&displaysyncname=" & Uri.EscapeDataString(folname)
    End Function

    ''' <summary>
    ''' Returns "" for a path that is neither a file nor a directory, which includes any path
    ''' already deleted.
    ''' </summary>
    Private Function getFileType(dpath As String)
        If IO.File.Exists(dpath) Then
            Return "file"
        ElseIf IO.Directory.Exists(dpath) Then
            Return "dir"
        Else
            Return ""
        End If
    End Function

    Private Sub WebClient_UploadProgressChanged(ByVal sender As Object, ByVal e As UploadProgressChangedEventArgs)
        If isrequestcancelled = True Then
            Dim webc As WebClient = CType(sender, WebClient)
            webc.CancelAsync()
        End If

        ' This is the raw WebClient percentage; UpdateProgress rescales it for the bar.
        upprogress = e.ProgressPercentage
        UpdateProgress(e.ProgressPercentage)
    End Sub

    Private Sub WebClient_UploadFileCompleted(ByVal sender As Object, ByVal e As UploadFileCompletedEventArgs)
        ' A failed upload is logged and queued again, unless the folder is being removed.
        If e.Error IsNot Nothing And isrequestcancelled = False Then
            requeueFailedAction("7 " & e.Error.Message)
        End If
        ' Released after the requeue, so the retried action waits behind everything already
        ' queued.
        lasteventcompleted = True
    End Sub

    ''' <summary>
    ''' Logs why the action being sent failed and puts it back at the end of the queue.
    ''' </summary>
    Private Sub requeueFailedAction(logmsg As String)
        writeToLogFile(logmsg)
        SyncLock actionlist
            ' Appended at the back, not the front, so a file that keeps failing does not block the
            ' rest of the queue.
            actionlist.Items.Add(currentuploadaction)
        End SyncLock
    End Sub

    Private Sub UpdateProgress(progressPercentage As Integer)
        ' Upload callbacks may arrive off the UI thread, so the call is re-run on the bar's own
        ' thread.
        If progbar.InvokeRequired Then
            progbar.Invoke(New Action(Of Integer)(AddressOf UpdateProgress), progressPercentage)
        Else
            Try
                ' Doubling maps 0–50 onto the full bar: 30 shows as 60, and anything past 50 is
                ' capped at 100.
                Dim pct As Double = progressPercentage * 2
                If pct > 100 Then
                    pct = 100
                End If
                ' Assigning the Double to the Integer Value rounds it, and the label is rebuilt
                ' from that rounded value.
                progbar.Value = pct
                lblFileStatus.Text = generateFileStatus(currentuploadaction, progbar.Value)
            Catch ex As Exception
                writeToLogFile("3 " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds "name done of total" for the status label from the action string and a 0–100
    ''' percentage, reading the file's current size from disk.
    ''' </summary>
    Private Function generateFileStatus(cact As String, uppct As Double)
        Dim lblmsg As String = ""
        Dim tobesplit As Array = Split(cact, "|")
        Dim fpath As String = tobesplit(1)
        Dim fsz As Double
        Dim labelstring As String

        Dim unit As String = "B"
        fsz = New FileInfo(fpath).Length
        If fsz >= 1024 Then
            ' The size is reduced step by step: 3,000,000 bytes gives 2930 KB (rounded to whole
            ' KB), then 2.86 MB, which stays in MB.
            fsz = Math.Round(fsz / 1024, 0)
            unit = "KB"
        End If
        If fsz >= 1024 Then
            fsz = Math.Round(fsz / 1024, 2)
            unit = "MB"
        End If
        If fsz >= 1024 Then
            fsz = Math.Round(fsz / 1024, 2)
            unit = "GB"
        End If

        ' The name is the text after the last separator of the whole action string, cut to 20
        ' characters to fit the 210-pixel label. The tooltip keeps the full path.
        tobesplit = Split(cact, Path.DirectorySeparatorChar)
        Dim fnamesplit As String = tobesplit(tobesplit.Length - 1)
        If fnamesplit.Length >= 20 Then
            fnamesplit = fnamesplit.Substring(0, 20)
        End If


        ' The amount done is a share of the rounded size: at 50 percent of 2.86 MB the text reads
        ' "1.43 MB of 2.86 MB".
        labelstring = Math.Round(((fsz / 100) * uppct), 2) & " " & unit & " of " & fsz & " " & unit

        lblmsg = fnamesplit & " " & labelstring
        ' The tooltip carries the full path with the same progress text, since the label shows at
        ' most 20 characters of the name.
        ttip.SetToolTip(lblFileStatus, fpath & " " & labelstring)
        Return lblmsg
    End Function

    ' --------------------------------------------------------------------------------------------------------------------------
    ' ------------------------------------------   DOWNLOAD SUBROUTINES AND FUNCTIONS ------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------
    Private Sub startDownloadWorker()
        AddHandler downloadworker.DoWork, AddressOf downloadworker_start
        AddHandler downloadworker.RunWorkerCompleted, AddressOf downloadworker_completed
        ' Runs once at start; afterwards the 10 s timer starts it again whenever it is idle.
        downloadworker.RunWorkerAsync()

    End Sub

    Private Sub downloadworker_start(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        generateDownloadActionList(folpath, folname)
        Dim tosend As String = ""
        ' The list is rebuilt from the server on every run and then drained front to back, one
        ' action at a time.
        While download_actionlist.Items.Count > 0
            tosend = download_actionlist.Items.Item(0).ToString
            Debug.Print(tosend)
            ' Removed before it is applied, so an action that fails is not retried in this run.
            download_actionlist.Items.RemoveAt(0)
            If tosend <> "" Then
                receiveActionFromServer(tosend)
            End If
        End While
    End Sub

    Private Sub downloadworker_completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

    End Sub

    Private Sub generateDownloadActionList(fpath As String, fname As String)
        ' Asks the server for the pending actions of this member and folder; the reply is one
        ' string.
        Dim t As String = xHT_getResponseText(myRemoteURL & "/vb/downloadactioncreater.php?displaysyncname=" & Uri.EscapeDataString(folname) & "&memberid=" & memberid & "&uniquefolder=" & uniquefolder)
        ' Actions are separated by the two-character sequence "\/", so an empty reply still yields
        ' one empty entry, which is skipped later.
        Dim tobesplit As Array = Split(t, "\/")
        Dim i As Long
        download_actionlist.Items.Clear()
        For i = 0 To tobesplit.Length - 1
            download_actionlist.Items.Add(tobesplit(i))
        Next
    End Sub

    Private Sub receiveActionFromServer(fullstr As String)
        Dim tobesplit As Array = Split(fullstr, "|")
        Dim filepath As String
        ' An entry needs at least four "|" fields (mode, type, server path, more); shorter ones,
        ' including empty entries, are ignored.
        If tobesplit.Length < 4 Then

        Else
            filepath = tobesplit(2).ToString
            ' The server prefix here has no leading "../", unlike the cfg lists, and it is swapped
            ' for folpath before the slashes are turned.
            filepath = filepath.Replace("nas/uploads/" & memberid & "/sync/" & uniquefolder & "/" & folname, folpath)
            filepath = filepath.Replace("/", Path.DirectorySeparatorChar)
            ' A path that resolves outside the sync folder is skipped for every mode.
            If Not isInsideSyncFolder(filepath) Then

            ElseIf tobesplit(0) = "Added" Then
                If tobesplit(1) = "Dir" Then
                    If Not IO.Directory.Exists(filepath) Then
                        IO.Directory.CreateDirectory(filepath)
                    End If
                ElseIf tobesplit(1) = "File" Then
                    ' An existing local file is never overwritten by a server Added action.
                    If Not IO.File.Exists(filepath) Then
                        Try
                            ' Each part of the server path is escaped, so a name with "#" or "&" is
                            ' fetched whole.
                            My.Computer.Network.DownloadFile(myRemoteURL & "/" & String.Join("/", Array.ConvertAll(tobesplit(2).ToString.Split("/"c), AddressOf Uri.EscapeDataString)), filepath)
                        Catch ex As Exception
                            writeToLogFile("4 " & ex.Message)
                        End Try
                    End If
                End If
            ElseIf tobesplit(0) = "Deleted" Then
                If tobesplit(1) = "Dir" Then
                    If IO.Directory.Exists(filepath) Then
                        Try
                            ' Deletes the directory together with everything under it.
                            IO.Directory.Delete(filepath, True)
                        Catch ex As Exception
                            writeToLogFile("5 " & ex.Message)
                        End Try
                    End If
                ElseIf tobesplit(1) = "File" Then
                    If IO.File.Exists(filepath) Then
                        Try
                            IO.File.Delete(filepath)
                        Catch ex As Exception
                            writeToLogFile("6 " & ex.Message)
                        End Try
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves the path and requires it to begin with the folder plus a separator, ignoring case.
    ''' With folpath "C:\Sync", "C:\Sync\..\Windows\x" resolves to "C:\Windows\x" and is rejected;
    ''' "C:\SyncOther\x" fails on the separator; "C:\Sync" itself is not inside.
    ''' </summary>
    Private Function isInsideSyncFolder(p As String) As Boolean
        Try
            Dim basePath As String = Path.GetFullPath(folpath).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
            Dim fullPath As String = Path.GetFullPath(p)
            Return fullPath.StartsWith(basePath & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' A path that GetFullPath cannot handle counts as outside.
            Return False
        End Try
    End Function

    Private Sub startDownloadTimer()
        AddHandler tmrdownload.Tick, AddressOf tmrdownload_run
        ' The server is polled for download actions every 10,000 ms.
        tmrdownload.Interval = 10000
        tmrdownload.Enabled = True
    End Sub

    Private Sub tmrdownload_run(sender As Object, e As System.EventArgs)
        ' A run still in progress is left alone, so download runs never overlap.
        If (downloadworker.IsBusy = False) Then
            downloadworker.RunWorkerAsync()
        End If
    End Sub

    Private Sub startUploadTimer()
        AddHandler tmrupload.Tick, AddressOf tmrupload_run
        ' 100 ms ticks refresh the panel and restart the upload worker quickly after each action.
        tmrupload.Interval = 100
        tmrupload.Enabled = True
    End Sub

    Private Sub tmrupload_run(sender As Object, e As System.EventArgs)
        ' The panel counts as busy while anything is queued or an action is still in flight.
        If actionlist.Items.Count > 0 Or lasteventcompleted = False Then
            If displaypanel_label_remaining.Visible = False Then
                displaypanel_label_remaining.Visible = True
                progbar.Visible = True
                lblFileStatus.Visible = True
            End If

            ' Shows the queue length plus one, e.g. 3 queued actions display "4 Items".
            displaypanel_label_remaining.Text = (actionlist.Items.Count + 1) & " Items"
            If usingsyncimage = False Then
                displaypanel_syncpic.Image = My.Resources.sync
                usingsyncimage = True
            End If
        Else
            displaypanel_label_remaining.Visible = False
            progbar.Visible = False
            lblFileStatus.Visible = False
            ' The done image is assigned on every idle tick; only the switch back to the sync
            ' image is guarded by the flag.
            displaypanel_syncpic.Image = My.Resources.synceddone
            usingsyncimage = False
        End If
        If uploadworker.IsBusy = False Then
            uploadworker.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Builds this folder's fixed-size row (350 × 60) with icon, name, status icon, share and
    ''' remove buttons, progress bar and status label, then adds it to the given flow panel.
    ''' </summary>
    Public Sub setDisplayPanel(flwpanel As FlowLayoutPanel)
        Dim attach_tooltip_displaypanel_syncpic As New ToolTip
        Dim attach_tooltip_displaypanel_pic_remove As New ToolTip

        displaypanel.Width = 350
        displaypanel.BackColor = Color.Transparent
        displaypanel.Height = 60

        displaypanel_picbox.SizeMode = PictureBoxSizeMode.Zoom
        displaypanel_picbox.Width = 30
        displaypanel_picbox.Image = My.Resources.folder_icon
        displaypanel.Controls.Add(displaypanel_picbox)

        displaypanel_label.AutoSize = False
        displaypanel_label.Width = 200
        displaypanel_label.Left = 30
        displaypanel_label.Top = 10
        displaypanel_label.Text = folname
        displaypanel_label.Font = New Font("Calibri", 11, FontStyle.Regular)
        displaypanel_label.ForeColor = Color.Gray
        displaypanel_label.Cursor = Cursors.Hand
        displaypanel.Controls.Add(displaypanel_label)

        AddHandler displaypanel_label.MouseHover, AddressOf label_synfolder_hover
        AddHandler displaypanel_label.MouseLeave, AddressOf label_synfolder_leave
        AddHandler displaypanel_label.Click, AddressOf label_synfolder_click


        displaypanel_syncpic.Top = 5
        displaypanel_syncpic.Left = 250
        displaypanel_syncpic.Width = 20
        displaypanel_syncpic.Height = 20
        displaypanel_syncpic.SizeMode = PictureBoxSizeMode.Zoom
        displaypanel_syncpic.Image = My.Resources.sync
        attach_tooltip_displaypanel_syncpic.SetToolTip(displaypanel_syncpic, "Sync Status")
        displaypanel.Controls.Add(displaypanel_syncpic)

        displaypanel_label_remaining.AutoSize = False
        displaypanel_label_remaining.Width = 80
        displaypanel_label_remaining.Left = 240
        displaypanel_label_remaining.Top = 25
        displaypanel_label_remaining.Text = "Rem: "
        displaypanel_label_remaining.Font = New Font("Calibri", 8, FontStyle.Regular)
        displaypanel_label_remaining.ForeColor = Color.Gray
        displaypanel.Controls.Add(displaypanel_label_remaining)

        displaypanel_pic_shareoption.Top = 5
        displaypanel_pic_shareoption.Left = 290
        displaypanel_pic_shareoption.Width = 20
        displaypanel_pic_shareoption.Height = 20
        displaypanel_pic_shareoption.SizeMode = PictureBoxSizeMode.Zoom
        displaypanel_pic_shareoption.Image = My.Resources.shareoption
        displaypanel_pic_shareoption.Cursor = Cursors.Hand
        attach_tooltip_displaypanel_syncpic.SetToolTip(displaypanel_pic_shareoption, "Share")
        displaypanel.Controls.Add(displaypanel_pic_shareoption)
        AddHandler displaypanel_pic_shareoption.Click, AddressOf label_sharepic_click

        displaypanel_pic_removeoption.Top = 5
        displaypanel_pic_removeoption.Left = 330
        displaypanel_pic_removeoption.Width = 20
        displaypanel_pic_removeoption.Height = 20
        displaypanel_pic_removeoption.SizeMode = PictureBoxSizeMode.Zoom
        displaypanel_pic_removeoption.Image = My.Resources.deleteoption
        displaypanel_pic_removeoption.Cursor = Cursors.Hand
        attach_tooltip_displaypanel_pic_remove.SetToolTip(displaypanel_pic_removeoption, "Remove")
        AddHandler displaypanel_pic_removeoption.Click, AddressOf removeoption_click
        displaypanel.Controls.Add(displaypanel_pic_removeoption)


        ' Range 0–100 matches the percentages that both upload paths compute.
        progbar.Left = 30
        progbar.Top = 33
        progbar.Width = 210
        progbar.Height = 6
        progbar.Maximum = 100
        progbar.Minimum = 0
        progbar.Style = ProgressBarStyle.Continuous
        progbar.Enabled = True
        progbar.ForeColor = Color.Green
        progbar.BackColor = Color.LightGray
        displaypanel.Controls.Add(progbar)

        lblFileStatus.Left = 30
        lblFileStatus.Top = 40
        lblFileStatus.Width = 210
        lblFileStatus.Font = New Font("Calibri", 8, FontStyle.Regular)
        displaypanel.Controls.Add(lblFileStatus)
        ' Starts empty; generateFileStatus fills the tooltip during an upload.
        ttip.SetToolTip(lblFileStatus, "")

        flwpanel.Controls.Add(displaypanel)

    End Sub

    Private Sub label_sharepic_click(sender As Object, e As EventArgs)
        frmMain.showActiveControl(frmMain.uc2)
        ' Opens the share page in the embedded browser, passing the member id and the folder as
        ' uniquefolder plus "|" plus the escaped name.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.syncservice.example/user/app_index.php?name_page=app_sync&member_id=" & memberid & "&sync_dir=" & uniquefolder & "|" & Uri.EscapeDataString(folname))
    End Sub

    Private Sub label_synfolder_hover(sender As Object, e As EventArgs)
        displaypanel_label.BackColor = Color.LightSkyBlue
    End Sub
    Private Sub label_synfolder_leave(sender As Object, e As EventArgs)
        displaypanel_label.BackColor = Color.White
    End Sub
    Private Sub label_synfolder_click(sender As Object, e As EventArgs)
        ' Clicking the name opens the local folder.
        exploreSyncFolder(folpath)
    End Sub

    Private isremovesucceed As Boolean = False
    Dim isrequestcancelled As Boolean = False

    Private Sub removeoption_click(sender As Object, e As EventArgs)
        Dim mb As Object
        ' Only an explicit Yes goes on to remove the folder.
        mb = MsgBox("Do you wish to remove this sync folder", MsgBoxStyle.YesNo)
        If mb = MsgBoxResult.No Then
        Else
            ' Set first, so the progress handlers of an upload in flight cancel it and the
            ' completion handlers skip the requeue.
            isrequestcancelled = True
            tmrupload.Enabled = False
            tmrdownload.Enabled = False
            bgworker.Dispose()
            uploadworker.Dispose()
            downloadworker.Dispose()
            fsw.EnableRaisingEvents = False
            fsw.Dispose()
            ' Local activity is stopped before the server removal worker starts.
            createStopWorkerObj()
        End If
    End Sub

    ''' <summary>
    ''' Rewrites usersyncfile without the line that equals "fpath|fname". With lines "C:\A|A" and
    ''' "C:\B|B", removing C:\A leaves "C:\B|B"; if no line is kept, the file is deleted.
    ''' </summary>
    Private Sub removeSyncFileEntry(ByVal fpath As String, fname As String)

        Dim data As Object = fpath & "|" & fname
        Dim lines As Array = IO.File.ReadAllLines(usersyncfile)
        Dim newLines(0) As String

        Dim found As Boolean = False
        Dim counter As Integer = 0


        For i As Integer = 0 To lines.Length - 1

            ' Every line that differs is kept, so found really means "at least one line remains".
            If lines(i) <> data Then
                ReDim Preserve newLines(counter)
                newLines(counter) = lines(i)
                found = True
                counter = counter + 1

            End If
        Next
        Dim content As String = ""
        ' Kept lines are joined with vbNewLine and no trailing newline.
        If found Then

            For counter2 As Integer = 0 To counter - 1
                If counter2 > 0 Then
                    content = content & vbNewLine
                End If
                content = content & newLines(counter2)
            Next

            ' Delete the file.
            IO.File.Delete(usersyncfile)
            IO.File.WriteAllText(usersyncfile, content)
        Else
            ' Delete the file.
            IO.File.Delete(usersyncfile)
        End If

    End Sub

    ''' <summary>
    ''' Sends the server removal request and repeats it until the server confirms.
    ''' </summary>
    Dim stopworker As New BackgroundWorker

    Sub removeDisplayPanel(flwpanel As FlowLayoutPanel)
        flwpanel.Controls.Remove(displaypanel)
    End Sub

    Private Sub createStopWorkerObj()
        displaypanel.Visible = False
        AddHandler stopworker.DoWork, AddressOf stopworker_start
        AddHandler stopworker.RunWorkerCompleted, AddressOf stopworker_completed
        stopworker.RunWorkerAsync()
    End Sub

    Private tobedeleted() As String
    Private tobedeletedfiles() As String
    Dim deleteactionlist As New ListBox
    Dim deleteworker As New BackgroundWorker

    Private Sub stopworker_start(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Asks the server to remove the whole folder, passing folpath as both localpath and
        ' filepath.
        Dim bt As String = xHT_getResponseText(myRemoteURL & "/vb/deleter.php?localpath=" & Uri.EscapeDataString(folpath.Replace("\", "|")) & "&filepath=" & Uri.EscapeDataString(folpath.Replace("\", "|")) & "&memberid=" & memberid & "&displaysyncname=" & Uri.EscapeDataString(folname) & "&uniquefolder=" & uniquefolder)
        Dim tbs As Array
        Try
            tbs = Split(bt, "|")
            ' Success needs "1" in the second "|" field, e.g. "ok|1"; a reply with no "|" throws,
            ' is caught and counts as failure.
            If tbs(1) = "1" Then
                isremovesucceed = True
            End If
        Catch ex As Exception

        End Try
        ' A failed request waits 10 seconds before stopworker_completed sends it again.
        If isremovesucceed = False Then Threading.Thread.Sleep(10000)
    End Sub

    Private Sub stopworker_completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If isremovesucceed = True Then
            removeSyncFileEntry(folpath, folname)
            removeDisplayPanel(frmMain.uc3.Panel2)
            ' Runs only after a confirmed removal, once the entry and the panel are gone.
            syncfol(indexnum).Finalize()
        Else
            ' A failed removal request is sent again, 10 seconds later, until the server confirms it.
            stopworker.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' State shared between uploadBigFile and its async chunk callbacks for the one large upload in
    ''' flight; initBigUpload resets it for each new file.
    ''' </summary>
    Dim seekpos As Long = 0
    Dim lastchunksent As Boolean = True
    Dim allchunkssent As Boolean = True
    Dim upurl As String = ""
    Dim fstream As FileStream
    Dim bs As BinaryReader
    Dim ftotalsize As Long = 0
    Dim allchunks As Integer = 0
    Dim currentchunk As Integer = 1
    Dim chunksize As Long = 0
    Dim lastchunksize As Long = 0
    Dim maxchunks As Integer = 112
    Dim utoken As String = ""
    Dim chunkidentity As String = "First"
    Dim bsent As Long = 0

    ''' <summary>
    ''' Restores every chunk field to its starting value; run before each large file so that no
    ''' chunk count or position carries over.
    ''' </summary>
    Sub initBigUpload()
        seekpos = 0
        lastchunksent = True
        allchunkssent = True
        upurl = ""
        ftotalsize = 0
        allchunks = 0
        currentchunk = 1
        chunksize = 0
        lastchunksize = 0
        maxchunks = 112
        utoken = ""
        chunkidentity = "First"
        bsent = 0
    End Sub

    ''' <summary>
    ''' Sends one chunk per call. A non-empty path opens the file and sets up the chunk plan; the
    ''' completion handler calls back with "" to send the next chunk, and the stream is closed once
    ''' currentchunk passes allchunks.
    ''' </summary>
    Sub uploadBigFile(url As String, fpath As String)
        Dim myWebClient As New WebClient
        Dim filedata() As Byte
        If fpath <> "" Then
            upurl = url
            fstream = New FileStream(fpath, FileMode.Open, FileAccess.Read)
            bs = New BinaryReader(fstream)
            ftotalsize = New FileInfo(fpath).Length
            ' 8,388,608 bytes is 8 MiB. A 600,000,000-byte file gives 71.52, rounded up to 72
            ' chunks, and any file over the 500 MiB threshold needs at least 63.
            maxchunks = Math.Ceiling(ftotalsize / 8388608)
            chunksize = 8388608
            lastchunksize = chunksize
            allchunks = maxchunks
            ' Date and time parts are joined without padding to form a per-upload token that is
            ' sent with every chunk.
            utoken = Now.Year & Now.Month & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond

        End If

        If currentchunk <= allchunks Then
            Try
                bsent = 0
                Dim tosendSize As Long = chunksize
                ' The last chunk also asks for a full 8 MiB; ReadBytes returns only what is left,
                ' e.g. 4,408,832 bytes for chunk 72 of the 600,000,000-byte file.
                If currentchunk = allchunks Then
                    tosendSize = lastchunksize
                End If
                filedata = bs.ReadBytes(tosendSize)
                AddHandler myWebClient.UploadProgressChanged, AddressOf biguploader_UploadProgressChanged
                AddHandler myWebClient.UploadDataCompleted, AddressOf biguploader_UploadDataCompleted
                ' Chunk 1 is tagged First and chunk allchunks Last, with Middle in between; since
                ' there are always at least 63 chunks, First and Last never fall on the same
                ' chunk.
                If currentchunk = 1 Then
                    chunkidentity = "First"
                ElseIf currentchunk = allchunks Then
                    chunkidentity = "Last"
                Else
                    chunkidentity = "Middle"
                End If

                ' Each chunk is sent as a PUT with its number and tag appended to the token;
                ' memberid is passed as the user state.
                myWebClient.UploadDataAsync(New Uri(url & "&utoken=" & utoken & "_" & currentchunk & "_" & chunkidentity), "PUT", filedata, memberid)
            Catch ex As Exception
                Debug.Print("In big uploader " & ex.Message)
                bs.Close()
                fstream.Close()
                Debug.Print("Bigupload " & ex.Message)
                lasteventcompleted = True
            End Try
        Else
            ' All chunks are done: the file is closed and the gate released.
            bs.Close()
            fstream.Close()
            lasteventcompleted = True

        End If
    End Sub

    Private Sub biguploader_UploadProgressChanged(ByVal sender As Object, ByVal e As UploadProgressChangedEventArgs)
        If isrequestcancelled = True Then
            Dim webc As WebClient = CType(sender, WebClient)
            webc.CancelAsync()
        End If
        bsent = e.BytesSent
        UpdateProgressBigUploader(e.ProgressPercentage)
    End Sub
    Private Sub UpdateProgressBigUploader(progressPercentage As Integer)
        If progbar.InvokeRequired Then
            progbar.Invoke(New Action(Of Integer)(AddressOf UpdateProgressBigUploader), progressPercentage)
        Else
            Try
                ' Progress counts whole earlier chunks plus this chunk's bytes, e.g. on chunk 3
                ' with 4,194,304 bytes sent: (2 × 8,388,608 + 4,194,304) / 600,000,000 ≈ 3.5
                ' percent.
                Dim pct As Double = ((((currentchunk - 1) * chunksize) + bsent) / ftotalsize) * 100
                If pct > 100 Then
                    pct = 100
                End If
                progbar.Value = pct
                lblFileStatus.Text = generateFileStatus(currentuploadaction, progbar.Value)
            Catch ex As Exception
                writeToLogFile("Biguploader " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub biguploader_UploadDataCompleted(sender As Object, e As UploadDataCompletedEventArgs)
        ' A chunk that failed or was cancelled ends the upload: the file is closed and, unless the
        ' folder is being removed, the error is logged and the action queued again.
        If e.Error IsNot Nothing Then
            bs.Close()
            fstream.Close()
            If isrequestcancelled = False Then
                requeueFailedAction("8 " & e.Error.Message)
            End If
            lasteventcompleted = True
            Exit Sub
        End If
        ' Every other completion moves on to the next chunk and re-enters the sender with an empty
        ' path.
        currentchunk = currentchunk + 1
        ' The path is left empty so the sender reuses the open reader and stored URL instead of
        ' reopening the file.
        uploadBigFile(upurl, "")
    End Sub

    ''' <summary>
    ''' Sends one cleanup request per path collected by the scan, running through the list in order.
    ''' </summary>
    Private Sub deleteworker_start(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim tobesplit
        Dim actionitem As String
        Dim syncpath, t As String
        syncpath = getSyncPathQuery()
        For k As Integer = 0 To deleteactionlist.Items.Count - 1
            tobesplit = Split(deleteactionlist.Items.Item(k), "|")
            actionitem = tobesplit(1)
            ' The server path is built the same way as for uploads, with "|" in place of "\" and
            ' the folder query appended.
            t = xHT_getResponseText(myRemoteURL & "/vb/v-" & currentversion & "/deleter_cleanup.php?filepath=" & Uri.EscapeDataString(actionitem.Replace("\", "|")) & syncpath)
        Next
    End Sub

    Private Sub deleteworker_completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)

    End Sub

End Class
