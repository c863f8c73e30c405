Public Class frmTransferStatus
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Set the return value to OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Close the dialog box. 
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Set the return value to Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' Close the dialog box (Me).
        Me.Close()
    End Sub

    Private Sub frmTransferStatus_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' One line for each sync folder that is sending an action, with how far it has got.
        lstTransfer.Items.Clear()
        For Each sf As SyncFolder In If(syncfol, New SyncFolder() {})
            Dim transfer As String = If(sf Is Nothing, "", sf.getTransferInProgress())
            If transfer <> "" Then
                lstTransfer.Items.Add(transfer & "  " & sf.upprogress & "%")
            End If
        Next
    End Sub

    ''' <summary>
    ''' closebutton is a PictureBox with no DialogResult of its own, so the click closes the form
    ''' directly.
    ''' </summary>
    Private Sub closebutton_Click(sender As Object, e As System.EventArgs) Handles closebutton.Click
        Me.Close()
    End Sub
End Class
