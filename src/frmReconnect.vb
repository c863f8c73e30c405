''' <summary>
''' Polls for a connection by fetching checkinet.php under myRemoteURL and the version path, once on
''' load and again on each tmrcheck tick. A response equal to 1 stops the timer, closes this form
''' and shows frmMain. Exceptions from that comparison are swallowed, so polling continues. Cancel
''' closes this form and frmLoad.
''' </summary>
Public Class frmReconnect

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
        frmLoad.Close()
    End Sub

    Private Sub frmReconnect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        checkInternet()
    End Sub

    Private Sub checkInternet()
        Application.DoEvents()
        Dim res As Object = xHT_getResponseText(myRemoteURL & "/vb/v-" & currentversion & "/checkinet.php")
        Try
            If res = 1 Then
                tmrcheck.Enabled = False
                Me.Close()
                frmMain.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub tmrcheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrcheck.Tick
        checkInternet()
    End Sub
End Class
