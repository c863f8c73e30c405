''' <summary>
''' Shows the value of currentversion in the version label on load; clicking the start button
''' removes frmLoad.uc1 from frmLoad.Panel2 and adds frmLoad.uc2, so the panel moves to the next
''' screen.
''' </summary>
Public Class screen1_uc1
    Private Sub screen1_uc1_startnow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc1_startnow.Click
        frmLoad.Panel2.Controls.Remove(frmLoad.uc1)
        frmLoad.Panel2.Controls.Add(frmLoad.uc2)


    End Sub

    Private Sub screen1_uc1_panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles screen1_uc1_panel1.Paint

    End Sub

    Private Sub screen1_uc1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        screen1_uc1_lblversion.Text = "Version " & currentversion
    End Sub
End Class
