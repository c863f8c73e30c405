Imports System.IO

Public Class DirectoryRecList
    Private recursivedirstack As Stack(Of String)

    Public Sub New(ByRef rstack As Stack(Of String))
        ' Keeps the caller's stack itself, so folders pushed here reach the caller.
        recursivedirstack = rstack
    End Sub

    Public Function GetFilesRecursive(ByVal initial As String) As List(Of String)

        ' This list stores the results.
        Dim result As New List(Of String)

        ' This stack stores the directories to process.
        Dim stack As New Stack(Of String)

        ' Add the initial directory
        stack.Push(initial)
        recursivedirstack.Push(initial)

        ' Continue processing for each stacked directory
        Do While (stack.Count > 0)

            ' Get top directory string
            Dim dir As String = stack.Pop
            ' An unreadable folder is skipped; it stays in recursivedirstack but its subfolders
            ' are never listed.
            Try
                ' Add all immediate file paths
                result.AddRange(Directory.GetFiles(dir, "*.*"))

                ' Loop through all subdirectories and add them to the stack.
                Dim directoryName As String
                ' If GetDirectories returns B then C, C is popped and walked first.
                For Each directoryName In Directory.GetDirectories(dir)
                    stack.Push(directoryName)
                    recursivedirstack.Push(directoryName)
                Next

            Catch ex As Exception
            End Try
        Loop

        ' Return the list of files
        Return result

    End Function
End Class
