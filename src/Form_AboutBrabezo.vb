''' <summary>
''' Shows the program's version, taken from currentversion, in the About box, and the OK button
''' closes it.
''' </summary>
Public Class Form_AboutBrabezo

    Private Sub Form_AboutBrabezo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & currentversion
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
