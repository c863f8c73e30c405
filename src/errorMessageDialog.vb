''' <summary>
''' Offers two exits: Cancel only closes the dialog, while the proxy button shows
''' frmConnectionSettings modally and closes this dialog once that window returns.
''' </summary>
Public Class errorMessageDialog

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdProxySettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProxySettings.Click
        Call frmConnectionSettings.ShowDialog()
        Me.Close()
    End Sub
End Class
