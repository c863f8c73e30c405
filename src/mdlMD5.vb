' Hashes strings to MD5 hex and stores or restores remembered login details. setRememberDetails
' writes the user name and password on two lines, encrypted for the current Windows user, into a
' file beside the program; getRememberDetails reads it back and fills the login form.
Imports System.Security.Cryptography
Imports System
Imports System.IO

Module mdlMD5

    Public isdirectlogin As Boolean = False

    ''' <summary>
    ''' Text is read as ASCII, so characters outside it hash as '?'; the 16-byte digest becomes 32
    ''' lowercase hex characters.
    ''' </summary>
    Public Function makeMD5Hash(ByVal strToHash As String) As String
        Dim md5Obj As New MD5CryptoServiceProvider()
        Dim bytesToHash() As Byte = System.Text.Encoding.ASCII.GetBytes(strToHash)
        bytesToHash = md5Obj.ComputeHash(bytesToHash)
        Dim strResult As String = ""

        For Each b As Byte In bytesToHash
            ' "x2" pads each byte to two digits, so 10 becomes "0a", not "a".
            strResult &= b.ToString("x2")
        Next

        Return strResult
    End Function


    Public Sub setRememberDetails(ByVal tuser As String, ByVal tpwd As String, ByVal isrem As Boolean)
        Dim remfilepath As String = Application.StartupPath & "\lld.dbg"
        ' Declining to remember removes any earlier saved file.
        If isrem = False Then
            If File.Exists(remfilepath) Then
                File.Delete(remfilepath)
            End If
            Exit Sub
        End If
        Dim rembytes As Byte() = System.Text.Encoding.UTF8.GetBytes(tuser & Environment.NewLine & tpwd)
        File.WriteAllBytes(remfilepath, ProtectedData.Protect(rembytes, Nothing, DataProtectionScope.CurrentUser))
    End Sub

    Public Function getRememberDetails()
        Dim remfilepath As String = Application.StartupPath & "\lld.dbg"
        If File.Exists(remfilepath) Then
            Dim remtext As String
            Try
                remtext = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(File.ReadAllBytes(remfilepath), Nothing, DataProtectionScope.CurrentUser))
            Catch ex As CryptographicException
                ' A file that cannot be decrypted, such as one saved in plain text, is read as it
                ' is.
                remtext = File.ReadAllText(remfilepath)
            End Try
            ' The first line is the user name and the second is the password. Without a second line
            ' nothing is remembered.
            Dim getarr As Array = Split(remtext, Environment.NewLine)
            If getarr.Length < 2 Then Return False
            frmLoad.uc3.screen1_uc3_username.Text = getarr(0)
            frmLoad.uc3.screen1_uc3_password.Text = getarr(1)
            frmLoad.uc3.screen1_uc3_keepmelogged.Checked = True
            Return True
        Else
            Return False
        End If

    End Function


End Module
