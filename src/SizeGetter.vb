Imports System.ComponentModel

''' <summary>
''' Checks the connection at once and then every 10 seconds. Online, it reads the space figures;
''' offline, it marks a reconnect. The size bar is refreshed on the UI thread after each check.
''' </summary>
Public Class SizeGetter
    Dim sizeworker As New BackgroundWorker
    Dim tmrsize As New Timer

    Sub New()
        AddHandler sizeworker.DoWork, AddressOf sizeworker_start
        AddHandler sizeworker.RunWorkerCompleted, AddressOf sizeworker_completed
        AddHandler tmrsize.Tick, AddressOf tmrsize_run
        tmrsize.Interval = 10000
        tmrsize.Enabled = True
        sizeworker.RunWorkerAsync()
    End Sub

    Private Sub tmrsize_run(sender As Object, e As System.EventArgs)
        If sizeworker.IsBusy = False Then
            sizeworker.RunWorkerAsync()
        End If
    End Sub

    Private Sub sizeworker_start(sender As Object, e As DoWorkEventArgs)
        isinternetavailable = (Trim(xHT_getResponseText(myRemoteURL & "/vb/v-" & currentversion & "/checkinet.php")) = "1")
        If isinternetavailable = False Then
            attemptreconnect = True
        Else
            setSpaceConsumed()
        End If
    End Sub

    Private Sub sizeworker_completed(sender As Object, e As RunWorkerCompletedEventArgs)
        setSizeInfo()
    End Sub
End Class
