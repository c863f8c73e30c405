' Holds the application's shared state as module fields and sets the startup values. initSettings
' must run before myRemoteURL, userconnfile or uniquefolder are read. It copies the remote URL
' from settings, makes sure uc.dbg exists, deletes a leftover old executable, and builds
' uniquefolder from drive C.
Imports System.IO, System.Management
Module mdlConfig

    Public fileclipboarditems As New ArrayList
    Public fileclipmode As String = ""
    Public count_index As Int64 = 0
    Public syncfol() As SyncFolder
    Public displaysyncname As String
    ''' <summary>
    ''' The allotment is read in the unit held by totalsizeunit, so the default means 5120 MB.
    ''' </summary>
    Public totalsizealloted As Double = 5120
    Public totalsizeconsumed As Double
    Public totalsizeunit As String = "MB"
    Public memberid As Long
    Public usersyncfile As String = ""
    Public userconnfile As String = ""
    Public myRemoteURL As String
    Public uniquefolder As String
    Public defaultLocalFolder As String
    ''' <summary>
    ''' Part of the server path, as in /vb/v-1.2.3/checkinet.php in frmReconnect.
    ''' </summary>
    Public currentversion As String = "1.2.3"
    Public appexitmode As String = ""
    Public isinternetavailable As Boolean = True
    Public attemptreconnect As Boolean = False


    Public Sub initSettings()

        myRemoteURL = My.Settings.RemoteURL
        ' uc.dbg is written with "0" only when missing, so an existing file keeps its content.
        If File.Exists(Application.StartupPath & "\uc.dbg") = False Then
            File.WriteAllText(Application.StartupPath & "\uc.dbg", "0")
        End If
        If File.Exists(Application.StartupPath & "\brabezo_old.exe") Then
            File.Delete(Application.StartupPath & "\brabezo_old.exe")
        End If

        userconnfile = Application.StartupPath & "\uc.dbg"
        uniquefolder = getUniqueFolder("C")

    End Sub

    ''' <summary>
    ''' The letter test is case-sensitive, so "c" returns Nothing. "AB" passes IndexOf but fails the
    ''' length check and returns "".
    ''' </summary>
    Public Function getUniqueFolder(ByVal DriveLetter As String)
        Dim uniqueid As String = ""
        Dim drStr As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        If drStr.IndexOf(DriveLetter) <> -1 Then
            If DriveLetter.Length = 1 Then

                Dim disk As New ManagementObject("Win32_LogicalDisk.DeviceID=""" & DriveLetter & ":""")
                For Each prop As PropertyData In disk.Properties
                    ' SystemName replaces the text and the serial is appended, so the serial
                    ' follows the name only when SystemName is enumerated first.
                    If prop.Name = "SystemName" Then
                        uniqueid = prop.Value.ToString
                    ElseIf prop.Name = "VolumeSerialNumber" Then
                        uniqueid &= prop.Value.ToString
                    End If
                Next
            End If
            Return uniqueid
        Else
            Return Nothing
        End If
    End Function

End Module
