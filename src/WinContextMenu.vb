' Adds and removes a per-user Explorer context-menu entry for folders under
' HKEY_CURRENT_USER\Software\Classes\Folder\Shell. AddContext writes the menu text and a Command
' key that launches this executable with the clicked folder; RemoveContext deletes those keys,
' child first. Both show any exception in a message box and return Nothing.
Imports Microsoft.Win32

Module WinContextMenu
    Dim contextname As String = "Add Folder To Brabezo"
    ''' <summary>
    ''' Explorer replaces %1 with the folder path, and the quotes keep a path with spaces as one
    ''' argument.
    ''' </summary>
    Dim applicationName As String = Application.ExecutablePath & " " & ControlChars.Quote & "%1" & ControlChars.Quote
    Public Function AddContext()

        Dim rootKey1, rootKey2 As RegistryKey
        rootKey1 = Nothing
        rootKey2 = Nothing
        Try

            Registry.CurrentUser.CreateSubKey("Software\Classes\Folder").Close()
            Registry.CurrentUser.CreateSubKey("Software\Classes\Folder\Shell").Close()
            rootKey1 = Registry.CurrentUser.CreateSubKey("Software\Classes\Folder\Shell\Brabezo")
            If rootKey1 IsNot Nothing Then
                rootKey1.SetValue("", contextname)
            End If
            rootKey2 = Registry.CurrentUser.CreateSubKey("Software\Classes\Folder\Shell\Brabezo\Command")
            If rootKey2 IsNot Nothing Then
                rootKey2.SetValue("", applicationName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even when a write threw, so every key opened so far is released.
            If rootKey1 IsNot Nothing Then
                rootKey1.Close()
            End If
            If rootKey2 IsNot Nothing Then
                rootKey2.Close()
            End If
        End Try
        Return Nothing
    End Function
    Public Function RemoveContext()
        Dim rootKey1 As RegistryKey

        Try
            ' Opening first checks that the key exists, because DeleteSubKey throws on a missing
            ' key. Command is deleted before its parent because DeleteSubKey refuses a key that
            ' still has subkeys.
            rootKey1 = Registry.CurrentUser.OpenSubKey("Software\Classes\Folder\Shell\Brabezo\Command")
            If rootKey1 IsNot Nothing Then
                rootKey1.Close()
                Registry.CurrentUser.DeleteSubKey("Software\Classes\Folder\Shell\Brabezo\Command")
            End If
            rootKey1 = Registry.CurrentUser.OpenSubKey("Software\Classes\Folder\Shell\Brabezo")
            If rootKey1 IsNot Nothing Then
                rootKey1.Close()
                Registry.CurrentUser.DeleteSubKey("Software\Classes\Folder\Shell\Brabezo")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Nothing
    End Function
End Module
