''' <summary>
''' Hosts the start-up screen and lets the user move the window by dragging form_panel_move. On load
''' it calls initSettings and passes the executable path to StartUpEntry.RunAtStartup. When the form
''' is shown, Panel2 gets uc3, with its login click run at once, if getRememberDetails returns True;
''' otherwise it gets uc1. A drag works in three steps that share ismoving and the start point:
''' MouseDown records the start, MouseMove shifts the window, and MouseUp clears the flag, applies
''' the last shift and clamps the window to the primary screen.
''' </summary>
Public Class frmLoad
    ''' <summary>
    ''' These controls are created with the form and are public; in this file only uc1 and uc3 are
    ''' placed in Panel2.
    ''' </summary>
    Public uc1 As New screen1_uc1
    Public uc2 As New screen1_uc2
    Public uc3 As New screen1_uc3
    Public uc4 As New screen1_uc4
    Public uc5 As New screen1_uc5
    Public uc6 As New screen1_uc6

    'variable used to move form
    Private ismoving As Boolean = False
    ''' <summary>
    ''' The start and end points are in form_panel_move client coordinates, not screen coordinates.
    ''' </summary>
    Private startX As Integer = 0
    Private startY As Integer = 0
    Private endX As Integer = 0
    Private endY As Integer = 0

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub frmLoad_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub frmLoad_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' RemoveContext runs on every close, whatever triggered it.
        RemoveContext()
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call initSettings()
        Call StartUpEntry.RunAtStartup("Brabezo", Application.ExecutablePath) 'run at startup
    End Sub

    Private Sub form_panel_move_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles form_panel_move.MouseDown
        ' Without this flag, plain hovering over the panel would also move the window.
        ismoving = True
        'GET INITIAL MOUSE POINTS
        startX = e.X
        startY = e.Y
    End Sub

    Private Sub form_panel_move_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles form_panel_move.MouseMove
        'get current mouse position after moving
        'pass to next function
        If (ismoving = True) Then
            ' The panel moves with the window, so each offset from the start point is the step
            ' since the last event. For example, pressing at (10,5) and moving to (14,5) moves the
            ' window 4 right, which puts the pointer back at (10,5) within the panel.
            setWindowPosition(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' While ismoving is True, an off-screen Left only skips the vertical step. When it is False,
    ''' each edge is clamped instead.
    ''' </summary>
    Private Sub setWindowPosition(ByVal x As Integer, ByVal y As Integer)
        'get new left
        endX = x
        Dim dx As Integer = endX - startX

        'get new top
        endY = y
        Dim dy As Integer = endY - startY

        ' Subtracting Abs(dx) when dx is negative is the same as adding dx. For example, dx = -3
        ' with Left 2 gives Left -1, and during a drag the sub then exits before Top changes.
        If (dx < 0) Then
            Me.Left = Me.Left - (Math.Abs(dx))
            If ismoving = True Then
                If (Me.Left < 0) Then
                    Exit Sub
                End If
            Else
                ' This branch only runs from MouseUp, after ismoving has been cleared.
                If (Me.Left < 0) Then
                    Me.Left = 0
                End If
            End If
        Else
            Me.Left = Me.Left + dx
            If ismoving = True Then
                If (Me.Left > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width) Then
                    Exit Sub
                End If
            Else
                If (Me.Left > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width) Then
                    Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width
                End If
            End If
        End If

        ' The vertical step mirrors the horizontal one, using the primary screen's height.
        If (dy < 0) Then
            Me.Top = Me.Top - (Math.Abs(dy))
            If ismoving = True Then
                If (Me.Top < 0) Then
                    Exit Sub
                End If
            Else
                If (Me.Top < 0) Then
                    Me.Top = 0
                End If
            End If
        Else
            Me.Top = Me.Top + dy
            If ismoving = True Then
                If (Me.Top > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - Me.Height) Then
                    Exit Sub
                End If
            Else
                If (Me.Top > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - Me.Height) Then
                    Me.Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - Me.Height
                End If
            End If
        End If


    End Sub

    Private Sub form_panel_move_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles form_panel_move.MouseUp
        ' The flag is cleared before the final call so setWindowPosition clamps rather than
        ' exiting early.
        ismoving = False
        'get last mouse positon
        setWindowPosition(e.X, e.Y)

        'NOW MONITOR ALL CORNERS POSITION
        'get the top position
        If Me.Top < 0 Then
            Me.Top = 0
        End If
        If Me.Top + Me.Height > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
            Me.Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - Me.Height
        End If

        'get the left position
        If Me.Left < 0 Then
            Me.Left = 0
        End If
        If Me.Left + Me.Width > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Then
            Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width
        End If

    End Sub

    Private Sub frmLoad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' This forces a full redraw after every size change.
        Me.Refresh()
    End Sub

    Private Sub form_panel_move_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles form_panel_move.Paint

    End Sub

    Private Sub frmLoad_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'check if users marked RememberDetails
        If getRememberDetails() = True Then
            isdirectlogin = True
            Panel2.Controls.Add(uc3)
            uc3.screen1_uc3_loginbutton_Click(sender, e)
        Else
            Panel2.Controls.Add(uc1)
        End If

    End Sub
End Class
