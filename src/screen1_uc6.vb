''' <summary>
''' Shows a five-slide carousel of feature screenshots, each with a caption, stepped forward and
''' backward by two clickable images. A shared counter holds the current slide and wraps at both
''' ends. Each click sets the main picture, the "n / 5" label and the caption taken from the array
''' filled on Load. A fourth image hides frmLoad and shows frmMain.
''' </summary>
Public Class screen1_uc6

    ''' <summary>
    ''' Current slide number, kept in the range 1 to 5 by the wrap checks and also used as the
    ''' caption index.
    ''' </summary>
    Dim uc6_lastimage As Integer = 1
    ''' <summary>
    ''' Only indexes 1 to 5 are filled, so slot 0 stays empty and slide n reads uc6_arr(n).
    ''' </summary>
    Dim uc6_arr(5) As String


    Private Sub screen1_uc6_PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc6_PictureBox3.Click
        ' Forward step with wraparound: from 5 the increment gives 6, which resets to 1.
        uc6_lastimage += 1
        If uc6_lastimage > 5 Then
            uc6_lastimage = 1
        End If


        If uc6_lastimage = 1 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen1
        ElseIf uc6_lastimage = 2 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen2
        ElseIf uc6_lastimage = 3 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen3
        ElseIf uc6_lastimage = 4 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen4
        ElseIf uc6_lastimage = 5 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen5
        Else
            uc6_lastimage = 0
        End If

        screen1_uc6_1of5.Text = uc6_lastimage & " / 5"
        screen1_uc6_text.Text = uc6_arr(uc6_lastimage)
    End Sub

    Private Sub screen1_uc6_PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc6_PictureBox2.Click
        ' Backward step with wraparound: from 1 the decrement gives 0, which becomes 5.
        uc6_lastimage -= 1
        If uc6_lastimage = 0 Then
            uc6_lastimage = 5
        End If


        If uc6_lastimage = 1 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen1
        ElseIf uc6_lastimage = 2 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen2
        ElseIf uc6_lastimage = 3 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen3
        ElseIf uc6_lastimage = 4 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen4
        ElseIf uc6_lastimage = 5 Then
            screen1_uc6_PictureBox1.Image = My.Resources.feature_screen5
        Else
            uc6_lastimage = 6
        End If

        screen1_uc6_1of5.Text = uc6_lastimage & " / 5"
        screen1_uc6_text.Text = uc6_arr(uc6_lastimage)
    End Sub

    Private Sub screen1_uc6_1of5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc6_1of5.Click

    End Sub

    Private Sub screen1_uc6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are stored by slide number, so feature_screen n appears with the caption at
        ' index n.
        uc6_arr(1) = "INSTANT AUTO-SYNC WITH YOUR PC, LAPTOP, SMARTPHONE & TABLET"
        uc6_arr(2) = "AUTO-BACKUP, EVEN WHEN YOU ARE SLEEPING"
        uc6_arr(3) = "ULTRA-TIGHT SECURITY MECHANISM YOUR DATA IS ALWAYS SAFE"
        uc6_arr(4) = "GLOBAL ACCESS OF YOUR DIGITAL WORLD ANYWHERE ANYTIME"
        uc6_arr(5) = "SUPER EASY TO SHARE INFORMATION WITH YOUR FRIENDS, FAMILY AND COLLEAGUES"
    End Sub

    Private Sub screen1_uc6_PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screen1_uc6_PictureBox4.Click
        frmLoad.Hide()
        frmMain.Show()
    End Sub
End Class
