' Runs the main window of a desktop client that shows one of four user controls at a time in
' Panel2, swapping them through showActiveControl. Menu and tray items either switch the visible
' control or point uc2's web browser at an account page keyed by memberid. The window is dragged
' by its form_panel_move panel rather than a title bar. The close button only hides the form,
' which stays reachable from the tray icon. The shared exitmode string, set before Me.Close(),
' picks what FormClosing does: prompt, sign out, restart or reconnect.
Imports System.Net.Mail
Imports System.IO
Imports System.Net.Sockets
Imports System.Management
Imports System.IO.IsolatedStorage



Public Class frmMain

    ''' <summary>
    ''' Each control is created once and reused, so switching screens keeps its state, such as the
    ''' page loaded in uc2's browser.
    ''' </summary>
    Public uc1 As New screen2_uc1
    Public uc2 As New screen2_uc2
    Public uc3 As New screen2_uc3
    Public uc4 As New screen2_uc4
    Public fsw() As IO.FileSystemWatcher
    Public count_fsw As Long
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hides instead of closing, so the app keeps running and the tray icon can bring the
        ' window back.
        Me.Hide()
    End Sub

    Private Sub cmdMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds the sync file path from the startup folder and memberid, so memberid must already
        ' be set when this form loads.
        lblversiontag.Text = "V " + currentversion
        Panel2.Controls.Add(uc1)
        MenuStrip1.ForeColor = Color.AliceBlue
        usersyncfile = Application.StartupPath + "\syncfile_" & memberid & ".dbg"
        Dim sg As New SizeGetter
        AddContext()
        ' Replaces the uc1 added above, so uc3 is the first screen the user sees.
        showActiveControl(uc3)

    End Sub
    Public Sub setUserImage(ByVal usrimg As String, ByVal usrname As String)
        Me.userphoto.ImageLocation = usrimg
        Me.userwelcomename.Text = usrname
    End Sub

    ''' <summary>
    ''' Read by FormClosing to decide how to shut down; any value other than the five it tests lets
    ''' the close go ahead with no extra steps.
    ''' </summary>
    Public exitmode As String = "exit"

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only "exit" asks for confirmation; answering No sets e.Cancel and the form stays open.
        If exitmode = "exit" Then
            Dim res As Boolean = (MsgBox("Are you sure you wish to Exit", MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
            If res = True Then
                RemoveContext()
                frmLoad.Close()
            Else
                e.Cancel = True
            End If
        ElseIf exitmode = "signout" Then
            RemoveContext()
            Me.NotifyIcon1.Dispose()
            Me.DestroyHandle()
            Me.Dispose()
            frmLoad.Close()
            appexitmode = Me.exitmode
        ElseIf exitmode = "signoutdiff" Then
            RemoveContext()
            Me.NotifyIcon1.Dispose()
            Me.DestroyHandle()
            Me.Dispose()
            setRememberDetails("", "", False)
            frmLoad.Close()
            appexitmode = "signout"
        ElseIf exitmode = "restart" Then
            RemoveContext()
            frmLoad.Close()
        ElseIf exitmode = "reconnecting" Then
            RemoveContext()
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Drag state: startX and startY hold the mouse point inside form_panel_move at MouseDown, in
    ''' that panel's own coordinates.
    ''' </summary>
    Private ismoving As Boolean = False
    Private startX As Integer = 0
    Private startY As Integer = 0
    Private endX As Integer = 0
    Private endY As Integer = 0
    Private Sub form_panel_move_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles form_panel_move.MouseDown
        ismoving = True
        startX = e.X
        startY = e.Y
    End Sub

    Private Sub form_panel_move_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles form_panel_move.MouseMove
        If ismoving = True Then
            ' e.X and e.Y are relative to the panel, which moves with the form, so their offset
            ' from the start point is the distance still to move.
            setWindowPosition(e.X, e.Y)
        End If
    End Sub
    ''' <summary>
    ''' Moves the form by the offset from the start point. For example, a start of (10,5) and a
    ''' mouse at (14,2) gives l=4 and t=-3, so Left grows by 4 and Top shrinks by 3. While dragging,
    ''' an edge crossed horizontally ends the method early, which also skips the vertical move for
    ''' that event. Once ismoving is False, each axis is clamped to the primary screen instead.
    ''' </summary>
    Private Sub setWindowPosition(ByVal x As Integer, ByVal y As Integer)
        Dim l As Integer
        endX = x
        l = endX - startX
        Dim t As Integer
        endY = y
        t = endY - startY
        If l < 0 Then
            Me.Left = Me.Left - Math.Abs(l)
            If ismoving = True Then
                If Me.Left < 0 Then Exit Sub
            Else
                If Me.Left < 0 Then Me.Left = 0
            End If

        Else
            Me.Left = Me.Left + l
            If ismoving = True Then
                If Me.Left > Screen.PrimaryScreen.Bounds.Width - Me.Width Then Exit Sub
            Else
                If Me.Left > Screen.PrimaryScreen.Bounds.Width - Me.Width Then Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
            End If
        End If
        If t < 0 Then
            Me.Top = Me.Top - Math.Abs(t)
            If ismoving = True Then
                If Me.Top < 0 Then Exit Sub
            Else
                If Me.Top < 0 Then Me.Top = 0
            End If
        Else
            Me.Top = Me.Top + t
            If ismoving = True Then
                If Me.Top > Screen.PrimaryScreen.Bounds.Height - Me.Height Then Exit Sub
            Else
                If Me.Top > Screen.PrimaryScreen.Bounds.Height - Me.Height Then Me.Top = Screen.PrimaryScreen.Bounds.Height - Me.Height
            End If
        End If
    End Sub

    Private Sub form_panel_move_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles form_panel_move.MouseUp
        ' Cleared before the final move so setWindowPosition clamps rather than exits; the four
        ' checks below then keep the whole form on the primary screen.
        ismoving = False
        setWindowPosition(e.X, e.Y)
        If Me.Top < 0 Then Me.Top = 0
        If Me.Top + Me.Height > Screen.PrimaryScreen.Bounds.Height Then Me.Top = Screen.PrimaryScreen.Bounds.Height - Me.Height
        If Me.Left < 0 Then Me.Left = 0
        If Me.Left + Me.Width > Screen.PrimaryScreen.Bounds.Width Then Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
    End Sub
    Dim inuploadprogress As Boolean = False
    Dim recalculate As Boolean = True

    Private Sub lbl_getmorespace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_getmorespace.Click
        System.Diagnostics.Process.Start("http://www.cloudlocker.example/software_pricinglink.html")
    End Sub

    Private Sub mnu_help_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_help_about.Click
        Form_AboutBrabezo.ShowDialog()
    End Sub

    Private Sub mnu_help_helptopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_help_helptopics.Click
        System.Diagnostics.Process.Start("http://www.cloudlocker.example/how-works.html")
    End Sub

    Private Sub mnu_Brabezo_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Brabezo_exit.Click
        Me.Hide()
    End Sub

    Private Sub mnu_Brabezo_sync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Brabezo_sync.Click
        showActiveControl(uc3)
    End Sub

    Private Sub mnu_Brabezo_Pictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Brabezo_Pictures.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mycollection&type=picture&member_id=" & memberid)
    End Sub

    Private Sub mnu_Brabezo_Music_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Brabezo_Music.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mycollection&type=music&member_id=" & memberid)

    End Sub

    Private Sub mnu_Brabezo_Videos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Brabezo_Videos.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mycollection&type=video&member_id=" & memberid)
    End Sub

    Private Sub backtohome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backtohome.Click
        showActiveControl(uc1)
    End Sub

    Private Sub MyBrabezoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBrabezoToolStripMenuItem.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_mybrabezo&member_id=" & memberid)
    End Sub

    Private Sub mnu_Tools_TransferStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Tools_TransferStatus.Click
        frmTransferStatus.ShowDialog()
    End Sub

    ''' <summary>
    ''' STAThread gives the UI thread the single-threaded apartment that Windows Forms needs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' Restores a hidden or minimised window from the tray; Activate brings it to the front.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        Me.Activate()

    End Sub

    Private Sub NotifyMenuContextStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NotifyMenuContextStrip.Opening

    End Sub

    Private Sub notify_mnuclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notify_mnuclose.Click
        ' Forces the confirming "exit" path, even after an earlier hide.
        exitmode = "exit"
        Me.Close()
    End Sub

    Private Sub mnu_brabezo_shared_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_brabezo_shared.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_sharedbrabezo&member_id=" & memberid)
    End Sub

    Private Sub notify_mnuopenfolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notify_mnuopenfolder.Click
        exploreSyncFolder(defaultLocalFolder)
    End Sub

    Private Sub notify_showbrabezo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notify_showbrabezo.Click
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub notify_openbrabezowebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notify_openbrabezowebsite.Click
        System.Diagnostics.Process.Start("http://www.cloudlocker.example")
    End Sub

    Private Sub notify_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notify_help.Click
        System.Diagnostics.Process.Start("http://www.cloudlocker.example/how-works.html")
    End Sub

    ''' <summary>
    ''' Removes Panel2's children by index before a new control is shown; an exception on any single
    ''' removal is caught and the loop carries on.
    ''' </summary>
    Public Sub hideAllControls()
        For a = 0 To Panel2.Controls.Count - 1
            Try
                Panel2.Controls.Remove(Panel2.Controls.Item(a))
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Clears the panel first so the new control is not stacked on the previous one; a failure
    ''' while adding is swallowed.
    ''' </summary>
    Public Sub showActiveControl(ByVal cntrl As Object)
        hideAllControls()
        Try
            Panel2.Controls.Add(cntrl)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub userphoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userphoto.Click
        ' Clicking the user photo opens the same settings page as the menu item.
        SettingsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        backtohome_Click(sender, e)
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Each navigation handler switches to uc2 first so the browser is visible, then loads the page
    ''' with memberid in the query string.
    ''' </summary>
    Private Sub MySettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MySettingsToolStripMenuItem.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_contacts&member_id=" & memberid)
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        showActiveControl(uc2)
        uc2.screen2_uc2_webrowser.Navigate("http://www.cloudlocker.example/user/app_index.php?name_page=app_settings&member_id=" & memberid)
    End Sub

    Private Sub mnuBrabezo_signout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBrabezo_signout.Click
        ' Signing out from the menu or the tray (via notify_signout) goes through the
        ' "signoutdiff" close path.
        exitmode = "signoutdiff"
        Me.Close()
    End Sub

    Private Sub notify_signout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notify_signout.Click
        mnuBrabezo_signout_Click(sender, e)
    End Sub

    Private Sub frmMain_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed

    End Sub
    Public centralizedfolder_process As Process
    ''' <summary>
    ''' Stops the helper process if it is still running; if it was never started, the Nothing
    ''' reference throws and the catch ignores it.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If centralizedfolder_process.HasExited = False Then centralizedfolder_process.Kill()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub button_chat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_chat.Click

    End Sub

    Private Sub button_chat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_chat.MouseEnter
        ' Static keeps one ToolTip per button across hovers rather than creating a new one on
        ' every mouse enter.
        Static tp As New ToolTip
        tp.SetToolTip(button_chat, "Chat Coming Soon...")
    End Sub

    Private Sub button_av_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_av.Click

    End Sub

    Private Sub button_av_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles button_av.MouseEnter
        Static tp As New ToolTip
        tp.SetToolTip(button_av, "Audio Video Coming Soon...")
    End Sub

    Private Sub form_panel_move_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles form_panel_move.Paint

    End Sub

    ''' <summary>
    ''' Polls the attemptreconnect and isinternetavailable flags. When both are set it closes with
    ''' "signout", so FormClosing disposes the form and hands control back through frmLoad. When the
    ''' connection is down it shows uc4 instead.
    ''' </summary>
    Private Sub inettimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inettimer.Tick
        If attemptreconnect = True And isinternetavailable = True Then
            exitmode = "signout"
            Me.Close()
        ElseIf isinternetavailable = False Then
            showActiveControl(uc4)
        End If
    End Sub

End Class
