''' <summary>
''' Hosts a web browser control whose document-completed handler takes no action.
''' </summary>
Public Class screen2_uc2

    Private Sub screen2_uc2_webrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles screen2_uc2_webrowser.DocumentCompleted

    End Sub
End Class
