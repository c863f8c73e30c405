Imports System.Net
Imports System.IO
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text.Encoding

Module mdlFunctions

    ''' <summary>
    ''' Returns an empty string when the request fails or the body is empty. Otherwise it returns
    ''' the whole body, since ReadToEnd consumes the stream on the first pass. The response is closed,
    ''' error replies and failed reads included, so that its connection serves the next request.
    ''' </summary>
    Public Function xHT_getResponseText(ByVal surl As String) As Object
        Dim myHttp As System.Net.HttpWebRequest
        Dim myResponse As System.Net.HttpWebResponse
        Dim dataStream As Stream
        Dim readStream As StreamReader
        xHT_getResponseText = ""
        myHttp = WebRequest.Create(surl)
        myHttp.Proxy = getProxyInUse()
        myHttp.Method = "GET"

        Try
            myResponse = myHttp.GetResponse
        Catch ex As Exception
            ' An error reply (such as 404 or 500) holds its connection too until it is closed.
            If TypeOf ex Is WebException AndAlso CType(ex, WebException).Response IsNot Nothing Then CType(ex, WebException).Response.Close()
            Return ""
        End Try

        dataStream = myResponse.GetResponseStream
        readStream = New StreamReader(dataStream)

        Try
            While (readStream.Peek >= 0)
                xHT_getResponseText = readStream.ReadToEnd
            End While
        Finally
            readStream.Close()
            myResponse.Close()
        End Try

        Return xHT_getResponseText.ToString
    End Function

    ''' <summary>
    ''' userconnfile holds fields split on "^^^^^": flag, host, port, user, password, domain. A flag
    ''' of 0 returns a WebProxy with no address, so requests go direct. The password is kept
    ''' encrypted (protectSetting).
    ''' </summary>
    Public Function getProxyInUse()
        Dim webproxy As New WebProxy
        Dim userconnectarr As String()
        Dim userconnectstring As String
        userconnectstring = File.ReadAllText(userconnfile)
        userconnectarr = Split(userconnectstring, "^^^^^", Compare:=vbBinaryCompare)
        If userconnectarr(0) = 0 Then
            Return webproxy
        Else
            userconnectarr(1) = Replace(userconnectarr(1), "http://", "")
            webproxy.Address = New System.Uri("http://" & userconnectarr(1) & ":" & userconnectarr(2))
            If userconnectarr(3) <> "" Then
                ' An empty domain field uses the two-argument credential.
                If userconnectarr(5) = "" Then
                    webproxy.Credentials = New System.Net.NetworkCredential(userconnectarr(3), unprotectSetting(userconnectarr(4)))
                Else
                    webproxy.Credentials = New System.Net.NetworkCredential(userconnectarr(3), unprotectSetting(userconnectarr(4)), userconnectarr(5))
                End If

            End If
            Return webproxy
        End If
    End Function

    ''' <summary>
    ''' A saved secret is encrypted for the current Windows user and kept as Base64.
    ''' </summary>
    Public Function protectSetting(ByVal plain As String) As String
        Return System.Convert.ToBase64String(ProtectedData.Protect(UTF8.GetBytes(plain), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' A value that cannot be decrypted, such as one saved in plain text before, comes back as it is.
    ''' </summary>
    Public Function unprotectSetting(ByVal stored As String) As String
        Try
            Return UTF8.GetString(ProtectedData.Unprotect(System.Convert.FromBase64String(stored), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return stored
        End Try
    End Function


    ''' <summary>
    ''' Expects a reply like "x|allotted|consumed"; only fields 1 and 2 are read. On any failure the
    ''' previous totals are kept.
    ''' </summary>
    Public Sub setSpaceConsumed()
        Dim sizegetstring As String = ""
        Try
            ' The Rnd value makes each request URL differ.
            sizegetstring = xHT_getResponseText(myRemoteURL & "/vb/v-" & currentversion & "/sizegetter.php?memberid=" & memberid & "&rnd=" & Rnd(99999))
            Dim sizegetarr As Array = Split(sizegetstring, "|")
            totalsizealloted = sizegetarr(1)
            totalsizeconsumed = Math.Round(CDbl(sizegetarr(2)), 2)
            totalsizeunit = "MB"
            ' Above 5120, both figures are shown in GB. For example, 10240 becomes 10 and 2560.5
            ' becomes 2.5.
            If totalsizealloted > 5120 Then
                totalsizealloted = Math.Round((totalsizealloted / 1024), 2)
                totalsizeunit = "GB"
                ' Divides the raw field, not the value already rounded above, so it is rounded
                ' only once.
                totalsizeconsumed = Math.Round((sizegetarr(2) / 1024), 2)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Public Sub setSizeInfo()
        If totalsizeconsumed > totalsizealloted Then
            frmMain.uc3.Panel1.Visible = False
            frmMain.uc3.Panel2.Visible = False
            frmMain.uc3.ugrade_alert_panel.Visible = True
            frmMain.uc3.picmessage.ImageLocation = "http://www.brabezo.example/vb/images/upgradealert.jpg"
        Else
            frmMain.uc3.Panel1.Visible = True
            frmMain.uc3.Panel2.Visible = True
            frmMain.uc3.ugrade_alert_panel.Visible = False

        End If
        frmMain.lblSizeInfo.Text = totalsizeconsumed & " " & totalsizeunit & " of " & totalsizealloted & " " & totalsizeunit
        ' The bar is that share of PictureBox2's width. For example, 2.5 of 10 gives 25 percent.
        Dim tper As Double = totalsizeconsumed / totalsizealloted * 100
        frmMain.progress_sizeinfo.Width = frmMain.PictureBox2.Width * tper / 100
    End Sub


    ''' <summary>
    ''' Each line is "path|name". The first line whose path occurs anywhere in dpath wins, so line
    ''' order matters.
    ''' </summary>
    Public Function getCurrentSyncPath(ByVal dpath As String)
        Dim synclocfile As Array = File.ReadAllLines(usersyncfile)
        Dim tarr As Array
        For i = 0 To synclocfile.Length - 1
            tarr = Split(synclocfile(i), "|")
            If dpath.IndexOf(tarr(0)) <> -1 Then
                Return tarr(0)
            End If
        Next
        Return dpath
    End Function

    ''' <summary>
    ''' Needs an exact path match, unlike getCurrentSyncPath. With no match, dpath comes back
    ''' unchanged.
    ''' </summary>
    Public Function getDisplaySyncName(ByVal dpath As String)
        Dim synclocfile As Array = File.ReadAllLines(usersyncfile)
        Dim tarr As Array
        For i = 0 To synclocfile.Length - 1
            tarr = Split(synclocfile(i), "|")
            If tarr(0) = dpath Then
                Return tarr(1)
            End If
        Next
        Return dpath
    End Function

    Public Function getLocalSyncName(ByVal dpath As String)
        Dim synclocfile As Array = File.ReadAllLines(usersyncfile)
        Dim tarr As Array
        For i = 0 To synclocfile.Length - 1
            tarr = Split(synclocfile(i), "|")
            If dpath = tarr(0) Then
                Return tarr(1)
            End If
        Next
        Return dpath
    End Function

    Public Sub exploreSyncFolder(ByVal efolpath As String)
        Dim myProcess As New System.Diagnostics.Process
        With myProcess
            .StartInfo.FileName = "explorer.exe"
            ' The quotes keep paths with spaces as a single argument.
            .StartInfo.Arguments = "/e, """ & efolpath & """"
            .StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        End With
        myProcess.Start()
    End Sub

    Public Function IsValidEmail(ByVal strIn As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(strIn, "^([\w-\.]+)@((\[[0-9]{1,3}\." & _
                   "[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")
    End Function

End Module
