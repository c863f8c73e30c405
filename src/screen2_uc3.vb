' Lets the user choose folders to sync, saving each as a "path|name" line in usersyncfile and
' showing each as a SyncFolder on Panel2. A new folder must pass a drive-root check, a fixed list
' of system folders, and isValidPathToAdd. getNewSyncName then picks a unique display name, and
' the folder is attached only after its line is appended. On load, each stored line whose
' directory still exists is attached again.
Imports System.IO
Public Class screen2_uc3

    Private Sub screen2_uc3_addfolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen2_uc3_addfolder.Click
        If browsefolder_addfolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A drive root such as "C:\" is three characters long, so whole drives are refused
            ' before any file work.
            If browsefolder_addfolder.SelectedPath.Length = 3 Then
                MsgBox("You must select a folder intead of drive")
                Exit Sub
            End If
            checkAndAddFolder(browsefolder_addfolder.SelectedPath)
        Else

        End If

    End Sub

    Public Sub checkAndAddFolder(ByVal foltoadd As String)


        Dim dr As DirectoryInfo = New DirectoryInfo(foltoadd)

        ' Only exact matches against these paths are refused, so a subfolder of Program Files or
        ' of the Windows directory passes on to the duplicate test.
        If foltoadd = Environment.GetFolderPath(Environment.SpecialFolder.MyComputer) _
            Or foltoadd = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) _
            Or foltoadd = Environment.GetFolderPath(Environment.SpecialFolder.Programs) _
            Or foltoadd = Environment.GetFolderPath(Environment.SpecialFolder.System) _
            Or foltoadd = Environment.GetEnvironmentVariable("windir") Then
            MsgBox("You do not have permission to add system folder")
        ElseIf Not addDisplayFolder(foltoadd) Then
            MsgBox("Folder already in MyBrabezo")
        Else

            attachFileSystemObject(foltoadd)


        End If

    End Sub
    Private Sub screen2_uc3_addfolder_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen2_uc3_addfolder.MouseHover
        screen2_uc3_addfolder.ForeColor = Color.LightSeaGreen
    End Sub
    Private Sub screen2_uc3_addfolder_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen2_uc3_addfolder.MouseLeave
        screen2_uc3_addfolder.ForeColor = Color.Gray
    End Sub
    Private Function addDisplayFolder(ByVal dpath As String)
        Dim lines As Array
        If File.Exists(usersyncfile) = False Then
            File.Create(usersyncfile).Close()
        End If
        lines = IO.File.ReadAllLines(usersyncfile)

        If Not isValidPathToAdd(dpath, lines) Then
            Return False
        Else
            Dim newname As String = getNewSyncName(dpath, lines)
            ' The first entry gets no leading newline, so the file never starts with a blank line,
            ' which has no second field for getNewSyncName's arrsplit(1) to read.
            If lines.Length = 0 Then
                IO.File.AppendAllText(usersyncfile, dpath & "|" & newname)
            Else
                IO.File.AppendAllText(usersyncfile, vbNewLine & dpath & "|" & newname)
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Takes the last path segment as the base name and tries it, then "base (1)", "base (2)" and
    ''' so on, until the upper-cased candidate occurs nowhere in the comma-joined, upper-cased
    ''' existing names. Adding C:\Work\Photos when "Photos" exists gives "Photos (1)". The loop can
    ''' only end through Return.
    ''' </summary>
    Private Function getNewSyncName(ByVal dpath As String, ByVal arr As Array)
        Dim arrsplit As Array = Split(dpath, Path.DirectorySeparatorChar)
        Dim newname As String = arrsplit(arrsplit.Length - 1)
        Dim basename As String = newname
        Dim newsuffix As Integer = 0
        Dim full_synname As String = ""
        For i = 0 To arr.Length - 1
            arrsplit = Split(arr(i), "|")
            If full_synname = "" Then
                full_synname = arrsplit(1)
            Else
                full_synname &= "," & arrsplit(1)
            End If
        Next
        Dim firstcheck As Boolean = False
        newsuffix = 0
        Do Until firstcheck = True
            If newsuffix <> 0 Then
                newname = basename & " (" & newsuffix & ")"
            End If

            If UCase(full_synname).IndexOf(UCase(newname)) = -1 Then
                Return newname
            End If
            newsuffix += 1
        Loop

        Return ""
    End Function
    ''' <summary>
    ''' Returns False when a stored path equals dpath or one of its ancestors, or when a stored path
    ''' lies under dpath. With C:\Users\Me stored, adding C:\Users\Me\Docs fails at the prefix
    ''' C:\Users\Me, and adding C:\Users fails because C:\USERS\ occurs in C:\USERS\ME.
    ''' </summary>
    Public Function isValidPathToAdd(ByVal dpath As String, ByVal arrfull As Array)
        Dim arrCurrent(0) As Object
        Dim arrpathtoadd As Array = Split(dpath, Path.DirectorySeparatorChar)
        Dim pathtoadd As String = ""
        For i = 0 To arrfull.Length - 1

            Dim arr As Array = Split(arrfull(i), "|")

            ReDim Preserve arrCurrent(i)
            arrCurrent(i) = arr(0)

        Next
        For i = 1 To arrpathtoadd.Length - 1
            pathtoadd = ""
            For y = 0 To i
                If y > 0 Then
                    pathtoadd &= Path.DirectorySeparatorChar
                End If
                pathtoadd &= arrpathtoadd(y)
            Next

            For x = 0 To arrCurrent.Length - 1
                If UCase(arrCurrent(x)) = UCase(pathtoadd) Or UCase(arrCurrent(x)).ToString.IndexOf(UCase(dpath) & Path.DirectorySeparatorChar) <> -1 Then
                    Return False
                End If
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Grows syncfol to hold slot count_index and fills it, then advances count_index so the next
    ''' folder takes the next slot.
    ''' </summary>
    Private Sub attachFileSystemObject(ByVal dpath As String)
        ReDim Preserve syncfol(count_index)
        syncfol(count_index) = New SyncFolder(count_index, dpath)

        syncfol(count_index).setDisplayPanel(Panel2)
        count_index += 1
    End Sub

    Private Sub screen2_uc3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lines As Array
        Dim arrsplit As Array
        If File.Exists(usersyncfile) = False Then
            File.Create(usersyncfile).Close()
        End If
        lines = IO.File.ReadAllLines(usersyncfile)



        For i = 0 To lines.Length - 1
            arrsplit = Split(lines(i), "|")
            ' Entries whose directory no longer exists are skipped but stay in the file.
            If Directory.Exists(arrsplit(0)) Then
                attachFileSystemObject(arrsplit(0))
            End If
        Next

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub lblAllPcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAllPcs.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Shows the uc2 browser first, then loads the web sync page with memberid in the query
        ' string.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.brabezo.example/user/app_index.php?name_page=app_sync&member_id=" & memberid)
    End Sub

    Private Sub ugrade_alert_panel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ugrade_alert_panel.MouseClick

    End Sub

    Private Sub ugrade_alert_panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ugrade_alert_panel.Paint

    End Sub


    Private Sub picmessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picmessage.Click
        Process.Start("http://www.brabezo.example/software_pricinglink.html")
    End Sub
End Class
