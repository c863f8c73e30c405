' Stand-in for the storage service that the client talks to, which cannot be had here. An
' HttpListener on 127.0.0.1 that keeps members, stored files and lists in a data folder:
'   members.txt           a line per member: id|email|md5 of password|first name|last name[|allotted MB]
'   mail/<email>.txt      the last mail sent to a member
'   nas/uploads/...       the stored files, served as they are
'   vb/lists/*.cfg        the file and folder lists written by structure_creator.php
Imports System.Globalization
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Module Program
    ''' <summary>server.exe PORT DATAFOLDER</summary>
    Public Sub Main(ByVal args As String())
        Dim server As New StorageServer(CInt(args(0)), args(1))
        server.Start()
        Console.WriteLine("Storage stand-in on " & server.Url & ", data in " & Path.GetFullPath(args(1)))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class StorageServer
    Private ReadOnly listener As New HttpListener
    Private ReadOnly dataDir As String
    Private ReadOnly gate As New Object
    ' Per stored sync folder, what the client last knew of it: relative path -> is a folder.
    Private ReadOnly known As New Dictionary(Of String, Dictionary(Of String, Boolean))
    Public ReadOnly Url As String

    Public Sub New(ByVal port As Integer, ByVal dataFolder As String)
        dataDir = Path.GetFullPath(dataFolder)
        Directory.CreateDirectory(dataDir)
        Url = "http://127.0.0.1:" & port
        listener.Prefixes.Add(Url & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        Dim loopThread As New Thread(AddressOf Serve)
        loopThread.IsBackground = True
        loopThread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Try
                Dim ctx As HttpListenerContext = listener.GetContext()
                ThreadPool.QueueUserWorkItem(Sub() Answer(ctx))
            Catch ex As Exception
            End Try
        End While
    End Sub

    Private Sub Answer(ByVal ctx As HttpListenerContext)
        Try
            Dim body As Byte() = Nothing
            SyncLock gate
                body = Handle(ctx.Request)
            End SyncLock
            If body Is Nothing Then
                ctx.Response.StatusCode = 404
                body = New Byte() {}
            End If
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString)
            ctx.Response.StatusCode = 500
        End Try
        ctx.Response.Close()
    End Sub

    Private Function Handle(ByVal req As HttpListenerRequest) As Byte()
        Dim q As Specialized.NameValueCollection = req.QueryString
        ' The raw path: Mono's req.Url is unescaped already, so a "#" in a stored name would cut it.
        Dim page As String = req.RawUrl.Split("?"c)(0)
        Dim script As String = page.Substring(page.LastIndexOf("/"c) + 1)
        If Not script.EndsWith(".php") Then
            Dim served As String = Path.Combine(dataDir, Uri.UnescapeDataString(page).TrimStart("/"c))
            If Not Path.GetFullPath(served).StartsWith(dataDir) OrElse Not File.Exists(served) Then Return Nothing
            Return File.ReadAllBytes(served)
        End If
        Return Encoding.UTF8.GetBytes(Reply(script, q, req))
    End Function

    Private Function Reply(ByVal script As String, ByVal q As Specialized.NameValueCollection, ByVal req As HttpListenerRequest) As String
        Select Case script
            Case "checkinet.php"
                Return "1"
            Case "processings.php"
                Return Account(q)
            Case "sizegetter.php"
                Dim allotted As String = "5120"
                For Each m As String() In Members()
                    If m(0) = q("memberid") AndAlso m.Length > 5 Then allotted = m(5)
                Next
                Dim stored As String = Path.Combine(dataDir, "nas", "uploads", q("memberid"))
                Dim bytes As Long = 0
                If Directory.Exists(stored) Then bytes = Directory.GetFiles(stored, "*", SearchOption.AllDirectories).Sum(Function(f) New FileInfo(f).Length)
                Return "1|" & allotted & "|" & (bytes / 1048576).ToString(CultureInfo.InvariantCulture)
            Case "structure_creator.php"
                Return CreateStructure(q)
            Case "downloadactioncreater.php"
                Return Actions(q)
        End Select

        Dim root As String = SyncRoot(q)
        Select Case script
            Case "uploader.php"
                Dim rel As String = Relative(q, q("filepath"))
                SaveUpload(req, Path.Combine(root, rel))
                Track(root, rel)
            Case "uploader_big.php"
                Dim rel As String = Relative(q, q("filepath"))
                Dim token As String() = q("utoken").Split("_"c)
                Dim part As String = Path.Combine(dataDir, "tmp", token(0) & ".part")
                Directory.CreateDirectory(Path.GetDirectoryName(part))
                Using chunk As New FileStream(part, If(token(1) = "1", FileMode.Create, FileMode.Append))
                    req.InputStream.CopyTo(chunk)
                End Using
                If token(2) = "Last" Then
                    Dim target As String = Path.Combine(root, rel)
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    If File.Exists(target) Then File.Delete(target)
                    File.Move(part, target)
                    Track(root, rel)
                End If
            Case "dircreater.php"
                Dim rel As String = Relative(q, q("dirpath"))
                Directory.CreateDirectory(Path.Combine(root, rel))
                Track(root, rel)
            Case "renamer.php"
                Dim relOld As String = Relative(q, q("oldfile"))
                Dim relNew As String = Relative(q, q("newfile"))
                Dim source As String = Path.Combine(root, relOld), target As String = Path.Combine(root, relNew)
                If Directory.Exists(source) Then
                    Directory.Move(source, target)
                ElseIf File.Exists(source) Then
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    File.Move(source, target)
                End If
                Track(root, relOld)
                Track(root, relNew)
            Case "deleter.php", "deleter_cleanup.php"
                Dim rel As String = Relative(q, q("filepath"))
                If rel = "" Then
                    ' The sync folder itself: the whole stored copy and its lists go.
                    If Directory.Exists(root) Then Directory.Delete(root, True)
                    For Each kind As String In {"f_", "d_"}
                        File.Delete(ListPath(kind, q))
                    Next
                    known.Remove(root)
                    Return "1|1"
                End If
                Dim target As String = Path.Combine(root, rel)
                If Directory.Exists(target) Then Directory.Delete(target, True)
                If File.Exists(target) Then File.Delete(target)
                Track(root, rel)
                Return "1|1"
            Case Else
                Return "0"
        End Select
        Return "1"
    End Function

    ' ---------------------------------------------------------------- members

    Private Function Members() As List(Of String())
        Dim file As String = Path.Combine(dataDir, "members.txt")
        If Not IO.File.Exists(file) Then Return New List(Of String())
        Return IO.File.ReadAllLines(file).Where(Function(l) l <> "").Select(Function(l) l.Split("|"c)).ToList()
    End Function

    Private Function Account(ByVal q As Specialized.NameValueCollection) As String
        Dim email As String = q("username")
        Dim member As String() = Members().FirstOrDefault(Function(m) String.Equals(m(1), email, StringComparison.OrdinalIgnoreCase))
        Select Case q("dowhat")
            Case "login"
                If member IsNot Nothing AndAlso member(2) = q("password") Then Return member(0)
            Case "register"
                If member Is Nothing AndAlso email <> "" Then
                    Dim id As Long = Members().Select(Function(m) CLng(m(0))).DefaultIfEmpty(0).Max() + 1
                    File.AppendAllText(Path.Combine(dataDir, "members.txt"), String.Join("|", {CStr(id), email, MD5Hex(q("password")), q("firstname"), q("lastname")}) & vbLf)
                    Return CStr(id)
                End If
            Case "getpassword"
                If member IsNot Nothing Then
                    ' Only the hash is kept, so the member is sent a new password.
                    Dim newPassword As String = Guid.NewGuid().ToString("N").Substring(0, 10)
                    Dim lines As List(Of String) = File.ReadAllLines(Path.Combine(dataDir, "members.txt")).ToList()
                    member(2) = MD5Hex(newPassword)
                    lines(lines.FindIndex(Function(l) l.StartsWith(member(0) & "|"))) = String.Join("|", member)
                    File.WriteAllLines(Path.Combine(dataDir, "members.txt"), lines)
                    Directory.CreateDirectory(Path.Combine(dataDir, "mail"))
                    File.WriteAllText(Path.Combine(dataDir, "mail", member(1) & ".txt"), "To: " & member(1) & vbLf & "Subject: Your Brabezo password" & vbLf & vbLf & "Your new password is " & newPassword & vbLf)
                    Return member(0)
                End If
        End Select
        Return "0"
    End Function

    Private Shared Function MD5Hex(ByVal text As String) As String
        Using md5 As MD5 = MD5.Create()
            Return String.Concat(md5.ComputeHash(Encoding.ASCII.GetBytes(text)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ' ---------------------------------------------------------------- sync folders

    Private Function SyncRoot(ByVal q As Specialized.NameValueCollection) As String
        Return Path.Combine(dataDir, "nas", "uploads", q("memberid"), "sync", q("uniquefolder"), q("displaysyncname"))
    End Function

    Private Function ListPath(ByVal kind As String, ByVal q As Specialized.NameValueCollection) As String
        Return Path.Combine(dataDir, "vb", "lists", kind & q("memberid") & "_" & q("uniquefolder") & "_" & q("displaysyncname") & ".cfg")
    End Function

    ''' <summary>
    ''' The part of a local path after localpath ("\" sent as "|"), matched without regard to case:
    ''' each part names the stored entry that differs from it only in case, where there is one.
    ''' </summary>
    Private Function Relative(ByVal q As Specialized.NameValueCollection, ByVal localFile As String) As String
        Dim localRoot As String = q("localpath")
        If Not localFile.StartsWith(localRoot, StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("outside the sync folder: " & localFile)
        Dim folder As String = SyncRoot(q)
        Dim parts As New List(Of String)
        For Each sent As String In localFile.Substring(localRoot.Length).Replace("|"c, "/"c).Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim part As String = sent
            Dim exact As String = Path.Combine(folder, sent)
            If Directory.Exists(folder) AndAlso Not File.Exists(exact) AndAlso Not Directory.Exists(exact) Then
                part = If(Directory.GetFileSystemEntries(folder).Select(AddressOf Path.GetFileName).FirstOrDefault(Function(n) String.Equals(n, sent, StringComparison.OrdinalIgnoreCase)), sent)
            End If
            parts.Add(part)
            folder = Path.Combine(folder, part)
        Next
        Return String.Join("/", parts)
    End Function

    Private Shared Function Scan(ByVal root As String) As Dictionary(Of String, Boolean)
        Dim entries As New Dictionary(Of String, Boolean)
        If Directory.Exists(root) Then
            For Each entry As String In Directory.GetFileSystemEntries(root, "*", SearchOption.AllDirectories)
                entries(entry.Substring(root.Length + 1).Replace("\"c, "/"c)) = Directory.Exists(entry)
            Next
        End If
        Return entries
    End Function

    Private Function CreateStructure(ByVal q As Specialized.NameValueCollection) As String
        Dim root As String = SyncRoot(q)
        Directory.CreateDirectory(root)
        Dim prefix As String = "../nas/uploads/" & q("memberid") & "/sync/" & q("uniquefolder") & "/" & q("displaysyncname")
        Dim entries As Dictionary(Of String, Boolean) = Scan(root)
        Dim files As New List(Of String), dirs As New List(Of String) From {prefix & "|0"}
        For Each entry As KeyValuePair(Of String, Boolean) In entries
            If entry.Value Then
                dirs.Add(prefix & "/" & entry.Key & "|0")
            Else
                files.Add(prefix & "/" & entry.Key & "|" & New FileInfo(Path.Combine(root, entry.Key)).Length)
            End If
        Next
        Directory.CreateDirectory(Path.Combine(dataDir, "vb", "lists"))
        File.WriteAllText(ListPath("f_", q), String.Join(vbLf, files))
        File.WriteAllText(ListPath("d_", q), String.Join(vbLf, dirs))
        known(root) = entries
        Return "1"
    End Function

    ''' <summary>Brings what the client knows of rel (and all below it) up to date after the client changed it.</summary>
    Private Sub Track(ByVal root As String, ByVal rel As String)
        If Not known.ContainsKey(root) Then known(root) = Scan(root)
        Dim entries As Dictionary(Of String, Boolean) = known(root)
        For Each key As String In entries.Keys.Where(Function(k) k = rel OrElse k.StartsWith(rel & "/")).ToList()
            entries.Remove(key)
        Next
        Dim full As String = Path.Combine(root, rel)
        If Directory.Exists(full) Then
            entries(rel) = True
            For Each entry As KeyValuePair(Of String, Boolean) In Scan(full)
                entries(rel & "/" & entry.Key) = entry.Value
            Next
        ElseIf File.Exists(full) Then
            entries(rel) = False
        End If
        Dim parent As String = Path.GetDirectoryName(rel).Replace("\"c, "/"c)
        While parent <> ""
            entries(parent) = True
            parent = Path.GetDirectoryName(parent).Replace("\"c, "/"c)
        End While
    End Sub

    ''' <summary>What another hand changed in the stored folder since the client last knew it, reported once.</summary>
    Private Function Actions(ByVal q As Specialized.NameValueCollection) As String
        Dim root As String = SyncRoot(q)
        Dim now As Dictionary(Of String, Boolean) = Scan(root)
        If Not known.ContainsKey(root) Then known(root) = now
        Dim before As Dictionary(Of String, Boolean) = known(root)
        Dim prefix As String = "nas/uploads/" & q("memberid") & "/sync/" & q("uniquefolder") & "/" & q("displaysyncname") & "/"
        Dim result As New List(Of String)
        ' Folders before the files in them when added, and after them when deleted.
        For Each entry As KeyValuePair(Of String, Boolean) In now.Where(Function(e) Not before.ContainsKey(e.Key)).OrderBy(Function(e) e.Key.Length)
            result.Add("Added|" & If(entry.Value, "Dir|", "File|") & prefix & entry.Key & "|" & If(entry.Value, 0, New FileInfo(Path.Combine(root, entry.Key)).Length))
        Next
        For Each entry As KeyValuePair(Of String, Boolean) In before.Where(Function(e) Not now.ContainsKey(e.Key)).OrderByDescending(Function(e) e.Key.Length)
            result.Add("Deleted|" & If(entry.Value, "Dir|", "File|") & prefix & entry.Key & "|0")
        Next
        known(root) = now
        Return String.Join("\/", result)
    End Function

    ''' <summary>Stores the file part of the multipart body that WebClient.UploadFile sends.</summary>
    Private Shared Sub SaveUpload(ByVal req As HttpListenerRequest, ByVal target As String)
        Dim body As Byte()
        Using buffer As New MemoryStream
            req.InputStream.CopyTo(buffer)
            body = buffer.ToArray()
        End Using
        Dim boundary As String = req.ContentType.Substring(req.ContentType.IndexOf("boundary=") + 9).Trim(""""c)
        Dim text As String = Encoding.GetEncoding(28591).GetString(body)
        Dim start As Integer = text.IndexOf(vbCrLf & vbCrLf) + 4
        Dim finish As Integer = text.LastIndexOf(vbCrLf & "--" & boundary)
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        Using stored As New FileStream(target, FileMode.Create)
            stored.Write(body, start, finish - start)
        End Using
    End Sub
End Class
