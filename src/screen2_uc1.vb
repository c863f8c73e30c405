''' <summary>
''' Forms a menu panel of image links, each with a click handler plus a MouseHover/MouseLeave pair
''' that swaps its picture between two resources. Clicking sync switches frmMain to its uc3 panel.
''' The brabezo, share, picture, music, video, contact and setting links switch to uc2, then point
''' that panel's screen2_uc2_webrowser at a page chosen by a name_page query value, with memberid
''' appended last as member_id. The help link alone leaves the form and opens a page through the
''' shell. Navigation state lives in frmMain and the shared memberid value; this control keeps none
''' of its own.
''' </summary>
Public Class screen2_uc1

    Private Sub screen2_uc1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub screen2_uc1_link_sync_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_sync.Click
        ' Only switches the visible panel to uc3; unlike the page links, no address is loaded
        ' here.
        frmMain.showActiveControl(frmMain.uc3)

    End Sub

    ''' <summary>
    ''' MouseHover is raised only after the pointer rests briefly over the control, so the highlight
    ''' image appears after a short delay; the MouseLeave handler below puts the other image back.
    ''' </summary>
    Private Sub screen2_uc1_link_sync_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_sync.MouseHover
        screen2_uc1_link_sync.Image = My.Resources.sync_folder_icon
    End Sub

    ''' <summary>
    ''' MouseLeave fires even if the pointer leaves before MouseHover was raised, so the link always
    ''' ends on this image once the pointer is gone.
    ''' </summary>
    Private Sub screen2_uc1_link_sync_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_sync.MouseLeave
        screen2_uc1_link_sync.Image = My.Resources.sync_folder_light
    End Sub


    Private Sub screen2_uc1_link_brabezo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_brabezo.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' The panel is shown first and its browser is then told to load. memberid is concatenated
        ' as is at the very end of the query, so with memberid 42 the request ends in
        ' member_id=42.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mybrabezo&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_brabezo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_brabezo.MouseHover
        screen2_uc1_link_brabezo.Image = My.Resources.mydata_bagg_icon_1
    End Sub

    Private Sub screen2_uc1_link_brabezo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_brabezo.MouseLeave
        screen2_uc1_link_brabezo.Image = My.Resources.mydata_bagg_light_icon_
    End Sub


    Private Sub screen2_uc1_link_share_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_share.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Same flow as the brabezo link, differing only in the name_page value sent.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_sharedbrabezo&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_share_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_share.MouseHover
        screen2_uc1_link_share.Image = My.Resources.shared_icon
    End Sub

    Private Sub screen2_uc1_link_share_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_share.MouseLeave
        screen2_uc1_link_share.Image = My.Resources.shared_light_icon
    End Sub




    Private Sub screen2_uc1_link_picture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_picture.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Picture, music and video send one shared name_page value and are told apart by the extra
        ' type parameter placed before member_id, keeping member_id last in every query this
        ' control builds.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mycollection&type=picture&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_picture_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_picture.MouseHover
        screen2_uc1_link_picture.Image = My.Resources.mypicture_icon
    End Sub

    Private Sub screen2_uc1_link_picture_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_picture.MouseLeave
        screen2_uc1_link_picture.Image = My.Resources.mypicture_light_icon
    End Sub


    Private Sub screen2_uc1_link_music_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_music.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Identical to the picture handler except that type is music.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mycollection&type=music&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_music_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_music.MouseHover
        screen2_uc1_link_music.Image = My.Resources.mymusic_icon
    End Sub

    Private Sub screen2_uc1_link_music_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_music.MouseLeave
        screen2_uc1_link_music.Image = My.Resources.mymusic_light_icon
    End Sub

    Private Sub screen2_uc1_link_video_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_video.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Identical to the picture handler except that type is video.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mycollection&type=video&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_video_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_video.MouseHover
        screen2_uc1_link_video.Image = My.Resources.myvideos_icon_
    End Sub

    Private Sub screen2_uc1_link_video_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_video.MouseLeave
        screen2_uc1_link_video.Image = My.Resources.myvideos_light_icon_
    End Sub


    Private Sub screen2_uc1_link_contact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_contact.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Contacts use their own name_page value and send no type parameter.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_contacts&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_contact_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_contact.MouseHover
        screen2_uc1_link_contact.Image = My.Resources.contact_icon

    End Sub

    Private Sub screen2_uc1_link_contact_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_contact.MouseLeave
        screen2_uc1_link_contact.Image = My.Resources.contact_icon_light
    End Sub


    Private Sub screen2_uc1_link_setting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_setting.Click
        frmMain.showActiveControl(frmMain.uc2)
        ' Settings also open inside the embedded browser on uc2, so the user stays within the
        ' application for them.
        frmMain.uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_settings&member_id=" & memberid)
    End Sub

    Private Sub screen2_uc1_link_setting_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_setting.MouseHover
        screen2_uc1_link_setting.Image = My.Resources.mysetting_icon
    End Sub

    Private Sub screen2_uc1_link_setting_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_setting.MouseLeave
        screen2_uc1_link_setting.Image = My.Resources.mysetting_icon_light
    End Sub


    Private Sub screen2_uc1_link_help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_help.Click
        ' Unlike the other links, this bypasses uc2 entirely. Process.Start hands the address to
        ' the shell, which opens it outside the application, and no member_id is sent.
        System.Diagnostics.Process.Start("http://www.cloudlocker.example/how-works.html")
    End Sub

    Private Sub screen2_uc1_link_help_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_help.MouseHover
        screen2_uc1_link_help.Image = My.Resources.help_icon

    End Sub

    Private Sub screen2_uc1_link_help_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles screen2_uc1_link_help.MouseLeave
        ' Pairs with the hover handler above. Both images of every link are strongly typed
        ' My.Resources properties, so renaming or removing one breaks compilation rather than
        ' failing at run time.
        screen2_uc1_link_help.Image = My.Resources.help_icon_light
    End Sub
End Class
