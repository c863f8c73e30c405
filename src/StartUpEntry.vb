Imports Microsoft.Win32

Module StartUpEntry
    ''' <summary>
    ''' Writes name = path under the current user's Run key, so Windows starts the program at logon.
    ''' </summary>
    Public Sub RunAtStartup(ByVal name As String, ByVal path As String)
        Dim runKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        If runKey IsNot Nothing Then
            runKey.SetValue(name, path)
            runKey.Close()
        End If
    End Sub
End Module
