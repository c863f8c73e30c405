Imports System.IO.IsolatedStorage

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdMinimize = New System.Windows.Forms.PictureBox
        Me.cmdClose = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblversiontag = New System.Windows.Forms.Label
        Me.lbl_getmorespace = New System.Windows.Forms.Label
        Me.lblSizeInfo = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.progress_sizeinfo = New System.Windows.Forms.PictureBox
        Me.frameProgress = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.form_panel_move = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnu_Brabezo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Brabezo_sync = New System.Windows.Forms.ToolStripMenuItem
        Me.MyBrabezoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_brabezo_shared = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Brabezo_Pictures = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Brabezo_Music = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Brabezo_Videos = New System.Windows.Forms.ToolStripMenuItem
        Me.MySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBrabezo_signout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Brabezo_exit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Tools_TransferStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Help = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_help_helptopics = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnu_help_about = New System.Windows.Forms.ToolStripMenuItem
        Me.frameProgress_old = New System.Windows.Forms.GroupBox
        Me.backtohome = New System.Windows.Forms.PictureBox
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyMenuContextStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.notify_showbrabezo = New System.Windows.Forms.ToolStripMenuItem
        Me.notify_mnuopenfolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.notify_openbrabezowebsite = New System.Windows.Forms.ToolStripMenuItem
        Me.notify_help = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.notify_signout = New System.Windows.Forms.ToolStripMenuItem
        Me.notify_mnuclose = New System.Windows.Forms.ToolStripMenuItem
        Me.userphoto = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.userwelcomename = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.button_chat = New System.Windows.Forms.PictureBox
        Me.picboxbeta = New System.Windows.Forms.PictureBox
        Me.button_av = New System.Windows.Forms.PictureBox
        Me.inettimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.cmdMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progress_sizeinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.form_panel_move.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.backtohome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NotifyMenuContextStrip.SuspendLayout()
        CType(Me.userphoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.button_chat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.button_av, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdMinimize
        '
        Me.cmdMinimize.BackColor = System.Drawing.Color.Transparent
        Me.cmdMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMinimize.Image = My.Resources.Resources.minimize_btn1
        Me.cmdMinimize.Location = New System.Drawing.Point(345, 4)
        Me.cmdMinimize.Name = "cmdMinimize"
        Me.cmdMinimize.Size = New System.Drawing.Size(20, 19)
        Me.cmdMinimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdMinimize.TabIndex = 0
        Me.cmdMinimize.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClose.Image = My.Resources.Resources.close_btn1
        Me.cmdClose.Location = New System.Drawing.Point(372, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(20, 19)
        Me.cmdClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.data_bagg_logo
        Me.PictureBox1.Location = New System.Drawing.Point(95, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(211, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblversiontag)
        Me.Panel1.Controls.Add(Me.lbl_getmorespace)
        Me.Panel1.Controls.Add(Me.lblSizeInfo)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.progress_sizeinfo)
        Me.Panel1.Controls.Add(Me.frameProgress)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Location = New System.Drawing.Point(5, 507)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 40)
        Me.Panel1.TabIndex = 3
        '
        'lblversiontag
        '
        Me.lblversiontag.AutoSize = True
        Me.lblversiontag.BackColor = System.Drawing.Color.Transparent
        Me.lblversiontag.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversiontag.ForeColor = System.Drawing.Color.Silver
        Me.lblversiontag.Location = New System.Drawing.Point(349, -1)
        Me.lblversiontag.Name = "lblversiontag"
        Me.lblversiontag.Size = New System.Drawing.Size(15, 13)
        Me.lblversiontag.TabIndex = 29
        Me.lblversiontag.Text = "V "
        '
        'lbl_getmorespace
        '
        Me.lbl_getmorespace.AutoSize = True
        Me.lbl_getmorespace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_getmorespace.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_getmorespace.ForeColor = System.Drawing.Color.LightGreen
        Me.lbl_getmorespace.Location = New System.Drawing.Point(269, 20)
        Me.lbl_getmorespace.Name = "lbl_getmorespace"
        Me.lbl_getmorespace.Size = New System.Drawing.Size(92, 14)
        Me.lbl_getmorespace.TabIndex = 8
        Me.lbl_getmorespace.Text = "Get More Space"
        '
        'lblSizeInfo
        '
        Me.lblSizeInfo.AutoSize = True
        Me.lblSizeInfo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSizeInfo.ForeColor = System.Drawing.Color.Silver
        Me.lblSizeInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblSizeInfo.Name = "lblSizeInfo"
        Me.lblSizeInfo.Size = New System.Drawing.Size(127, 13)
        Me.lblSizeInfo.TabIndex = 7
        Me.lblSizeInfo.Text = "Calculating Please Wait..."
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.sync
        Me.PictureBox4.Location = New System.Drawing.Point(340, -5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 18)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'progress_sizeinfo
        '
        Me.progress_sizeinfo.BackColor = System.Drawing.Color.Transparent
        Me.progress_sizeinfo.Image = My.Resources.Resources.fill_bar
        Me.progress_sizeinfo.Location = New System.Drawing.Point(6, 22)
        Me.progress_sizeinfo.Name = "progress_sizeinfo"
        Me.progress_sizeinfo.Size = New System.Drawing.Size(1, 8)
        Me.progress_sizeinfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.progress_sizeinfo.TabIndex = 6
        Me.progress_sizeinfo.TabStop = False
        '
        'frameProgress
        '
        Me.frameProgress.AutoSize = True
        Me.frameProgress.BackColor = System.Drawing.Color.Transparent
        Me.frameProgress.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameProgress.ForeColor = System.Drawing.Color.Transparent
        Me.frameProgress.Location = New System.Drawing.Point(264, -9)
        Me.frameProgress.Name = "frameProgress"
        Me.frameProgress.Size = New System.Drawing.Size(22, 14)
        Me.frameProgress.TabIndex = 20
        Me.frameProgress.Text = "....."
        Me.frameProgress.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.increase_bar
        Me.PictureBox2.Location = New System.Drawing.Point(5, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(253, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.ProgressBar1.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(264, 7)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(103, 10)
        Me.ProgressBar1.TabIndex = 19
        Me.ProgressBar1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Location = New System.Drawing.Point(0, 111)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(402, 340)
        Me.Panel2.TabIndex = 4
        '
        'form_panel_move
        '
        Me.form_panel_move.BackColor = System.Drawing.Color.Transparent
        Me.form_panel_move.Controls.Add(Me.Panel3)
        Me.form_panel_move.Cursor = System.Windows.Forms.Cursors.Default
        Me.form_panel_move.Location = New System.Drawing.Point(2, 2)
        Me.form_panel_move.Name = "form_panel_move"
        Me.form_panel_move.Size = New System.Drawing.Size(400, 26)
        Me.form_panel_move.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MenuStrip1)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(1, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(176, 23)
        Me.Panel3.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Brabezo, Me.ToolsToolStripMenuItem, Me.mnu_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(176, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnu_Brabezo
        '
        Me.mnu_Brabezo.BackColor = System.Drawing.Color.Transparent
        Me.mnu_Brabezo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Brabezo_sync, Me.MyBrabezoToolStripMenuItem, Me.mnu_brabezo_shared, Me.mnu_Brabezo_Pictures, Me.mnu_Brabezo_Music, Me.mnu_Brabezo_Videos, Me.MySettingsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ToolStripMenuItem1, Me.mnuBrabezo_signout, Me.mnu_Brabezo_exit})
        Me.mnu_Brabezo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnu_Brabezo.Name = "mnu_Brabezo"
        Me.mnu_Brabezo.Size = New System.Drawing.Size(71, 20)
        Me.mnu_Brabezo.Text = "Brabezo"
        '
        'mnu_Brabezo_sync
        '
        Me.mnu_Brabezo_sync.Name = "mnu_Brabezo_sync"
        Me.mnu_Brabezo_sync.Size = New System.Drawing.Size(135, 22)
        Me.mnu_Brabezo_sync.Text = "Sync Folder"
        '
        'MyBrabezoToolStripMenuItem
        '
        Me.MyBrabezoToolStripMenuItem.Name = "MyBrabezoToolStripMenuItem"
        Me.MyBrabezoToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MyBrabezoToolStripMenuItem.Text = "Brabezo"
        '
        'mnu_brabezo_shared
        '
        Me.mnu_brabezo_shared.Name = "mnu_brabezo_shared"
        Me.mnu_brabezo_shared.Size = New System.Drawing.Size(135, 22)
        Me.mnu_brabezo_shared.Text = "Shared"
        '
        'mnu_Brabezo_Pictures
        '
        Me.mnu_Brabezo_Pictures.Name = "mnu_Brabezo_Pictures"
        Me.mnu_Brabezo_Pictures.Size = New System.Drawing.Size(135, 22)
        Me.mnu_Brabezo_Pictures.Text = "Pictures"
        '
        'mnu_Brabezo_Music
        '
        Me.mnu_Brabezo_Music.Name = "mnu_Brabezo_Music"
        Me.mnu_Brabezo_Music.Size = New System.Drawing.Size(135, 22)
        Me.mnu_Brabezo_Music.Text = "Music"
        '
        'mnu_Brabezo_Videos
        '
        Me.mnu_Brabezo_Videos.Name = "mnu_Brabezo_Videos"
        Me.mnu_Brabezo_Videos.Size = New System.Drawing.Size(135, 22)
        Me.mnu_Brabezo_Videos.Text = "Videos"
        '
        'MySettingsToolStripMenuItem
        '
        Me.MySettingsToolStripMenuItem.Name = "MySettingsToolStripMenuItem"
        Me.MySettingsToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MySettingsToolStripMenuItem.Text = "Contacts"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(132, 6)
        '
        'mnuBrabezo_signout
        '
        Me.mnuBrabezo_signout.Name = "mnuBrabezo_signout"
        Me.mnuBrabezo_signout.Size = New System.Drawing.Size(135, 22)
        Me.mnuBrabezo_signout.Text = "Sign Out"
        '
        'mnu_Brabezo_exit
        '
        Me.mnu_Brabezo_exit.Name = "mnu_Brabezo_exit"
        Me.mnu_Brabezo_exit.Size = New System.Drawing.Size(135, 22)
        Me.mnu_Brabezo_exit.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Tools_TransferStatus, Me.PreferencesToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        Me.ToolsToolStripMenuItem.Visible = False
        '
        'mnu_Tools_TransferStatus
        '
        Me.mnu_Tools_TransferStatus.Name = "mnu_Tools_TransferStatus"
        Me.mnu_Tools_TransferStatus.Size = New System.Drawing.Size(155, 22)
        Me.mnu_Tools_TransferStatus.Text = "Transfer Status"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        Me.PreferencesToolStripMenuItem.Visible = False
        '
        'mnu_Help
        '
        Me.mnu_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_help_helptopics, Me.ToolStripMenuItem2, Me.mnu_help_about})
        Me.mnu_Help.Name = "mnu_Help"
        Me.mnu_Help.Size = New System.Drawing.Size(45, 20)
        Me.mnu_Help.Text = "Help"
        '
        'mnu_help_helptopics
        '
        Me.mnu_help_helptopics.Name = "mnu_help_helptopics"
        Me.mnu_help_helptopics.Size = New System.Drawing.Size(161, 22)
        Me.mnu_help_helptopics.Text = "Help Topics"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(158, 6)
        '
        'mnu_help_about
        '
        Me.mnu_help_about.Name = "mnu_help_about"
        Me.mnu_help_about.Size = New System.Drawing.Size(161, 22)
        Me.mnu_help_about.Text = "About Brabezo"
        '
        'frameProgress_old
        '
        Me.frameProgress_old.BackColor = System.Drawing.Color.Transparent
        Me.frameProgress_old.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameProgress_old.ForeColor = System.Drawing.Color.GreenYellow
        Me.frameProgress_old.Location = New System.Drawing.Point(134, 486)
        Me.frameProgress_old.Name = "frameProgress_old"
        Me.frameProgress_old.Size = New System.Drawing.Size(129, 34)
        Me.frameProgress_old.TabIndex = 18
        Me.frameProgress_old.TabStop = False
        Me.frameProgress_old.Visible = False
        '
        'backtohome
        '
        Me.backtohome.BackColor = System.Drawing.Color.Transparent
        Me.backtohome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.backtohome.Image = My.Resources.Resources.home_icon
        Me.backtohome.Location = New System.Drawing.Point(22, 454)
        Me.backtohome.Name = "backtohome"
        Me.backtohome.Size = New System.Drawing.Size(28, 23)
        Me.backtohome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.backtohome.TabIndex = 21
        Me.backtohome.TabStop = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipText = "Brabezo"
        Me.NotifyIcon1.ContextMenuStrip = Me.NotifyMenuContextStrip
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Brabezo"
        Me.NotifyIcon1.Visible = True
        '
        'NotifyMenuContextStrip
        '
        Me.NotifyMenuContextStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.notify_showbrabezo, Me.notify_mnuopenfolder, Me.ToolStripMenuItem3, Me.notify_openbrabezowebsite, Me.notify_help, Me.ToolStripMenuItem5, Me.notify_signout, Me.notify_mnuclose})
        Me.NotifyMenuContextStrip.Name = "NotifyMenuContextStrip"
        Me.NotifyMenuContextStrip.Size = New System.Drawing.Size(174, 148)
        '
        'notify_showbrabezo
        '
        Me.notify_showbrabezo.Name = "notify_showbrabezo"
        Me.notify_showbrabezo.Size = New System.Drawing.Size(173, 22)
        Me.notify_showbrabezo.Text = "Show Brabezo"
        '
        'notify_mnuopenfolder
        '
        Me.notify_mnuopenfolder.Name = "notify_mnuopenfolder"
        Me.notify_mnuopenfolder.Size = New System.Drawing.Size(173, 22)
        Me.notify_mnuopenfolder.Text = "Open Sync Folder"
        Me.notify_mnuopenfolder.Visible = False
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(170, 6)
        '
        'notify_openbrabezowebsite
        '
        Me.notify_openbrabezowebsite.Name = "notify_openbrabezowebsite"
        Me.notify_openbrabezowebsite.Size = New System.Drawing.Size(173, 22)
        Me.notify_openbrabezowebsite.Text = "Open Brabezo.com"
        '
        'notify_help
        '
        Me.notify_help.Name = "notify_help"
        Me.notify_help.Size = New System.Drawing.Size(173, 22)
        Me.notify_help.Text = "Help"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(170, 6)
        '
        'notify_signout
        '
        Me.notify_signout.Name = "notify_signout"
        Me.notify_signout.Size = New System.Drawing.Size(173, 22)
        Me.notify_signout.Text = "Sign Out"
        '
        'notify_mnuclose
        '
        Me.notify_mnuclose.Name = "notify_mnuclose"
        Me.notify_mnuclose.Size = New System.Drawing.Size(173, 22)
        Me.notify_mnuclose.Text = "Exit Brabezo"
        '
        'userphoto
        '
        Me.userphoto.BackColor = System.Drawing.Color.Transparent
        Me.userphoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.userphoto.Location = New System.Drawing.Point(328, 451)
        Me.userphoto.Name = "userphoto"
        Me.userphoto.Size = New System.Drawing.Size(71, 50)
        Me.userphoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.userphoto.TabIndex = 22
        Me.userphoto.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(205, 455)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 14)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Welcome To Brabezo"
        '
        'userwelcomename
        '
        Me.userwelcomename.AutoSize = True
        Me.userwelcomename.BackColor = System.Drawing.Color.Transparent
        Me.userwelcomename.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userwelcomename.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.userwelcomename.Location = New System.Drawing.Point(206, 470)
        Me.userwelcomename.Name = "userwelcomename"
        Me.userwelcomename.Size = New System.Drawing.Size(16, 14)
        Me.userwelcomename.TabIndex = 24
        Me.userwelcomename.Text = "..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(9, 480)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 14)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Main Menu"
        '
        'button_chat
        '
        Me.button_chat.BackColor = System.Drawing.Color.Transparent
        Me.button_chat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.button_chat.Image = My.Resources.Resources.icon_chat1
        Me.button_chat.Location = New System.Drawing.Point(168, 455)
        Me.button_chat.Name = "button_chat"
        Me.button_chat.Size = New System.Drawing.Size(36, 31)
        Me.button_chat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.button_chat.TabIndex = 26
        Me.button_chat.TabStop = False
        Me.button_chat.Tag = ""
        '
        'picboxbeta
        '
        Me.picboxbeta.BackColor = System.Drawing.Color.Transparent
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(308, 47)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 27
        Me.picboxbeta.TabStop = False
        '
        'button_av
        '
        Me.button_av.BackColor = System.Drawing.Color.Transparent
        Me.button_av.Cursor = System.Windows.Forms.Cursors.Hand
        Me.button_av.Image = My.Resources.Resources.avicon
        Me.button_av.Location = New System.Drawing.Point(126, 455)
        Me.button_av.Name = "button_av"
        Me.button_av.Size = New System.Drawing.Size(36, 31)
        Me.button_av.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.button_av.TabIndex = 28
        Me.button_av.TabStop = False
        Me.button_av.Tag = ""
        Me.button_av.Visible = False
        '
        'inettimer
        '
        Me.inettimer.Enabled = True
        Me.inettimer.Interval = 10000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.application_feature_bg
        Me.ClientSize = New System.Drawing.Size(400, 550)
        Me.Controls.Add(Me.button_av)
        Me.Controls.Add(Me.picboxbeta)
        Me.Controls.Add(Me.button_chat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.userwelcomename)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.userphoto)
        Me.Controls.Add(Me.backtohome)
        Me.Controls.Add(Me.frameProgress_old)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdMinimize)
        Me.Controls.Add(Me.form_panel_move)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brabezo"
        CType(Me.cmdMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progress_sizeinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.form_panel_move.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.backtohome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NotifyMenuContextStrip.ResumeLayout(False)
        CType(Me.userphoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.button_chat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.button_av, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblSizeInfo As System.Windows.Forms.Label
    Friend WithEvents progress_sizeinfo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_getmorespace As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents form_panel_move As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnu_Brabezo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Brabezo_sync As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyBrabezoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_brabezo_shared As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Brabezo_Pictures As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Brabezo_Music As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Brabezo_Videos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MySettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Brabezo_exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Tools_TransferStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_help_helptopics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_help_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents frameProgress_old As System.Windows.Forms.GroupBox
    Friend WithEvents frameProgress As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents backtohome As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyMenuContextStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents notify_mnuclose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents notify_mnuopenfolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents notify_showbrabezo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents notify_openbrabezowebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents notify_help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents userphoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents userwelcomename As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mnuBrabezo_signout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents notify_signout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents button_chat As System.Windows.Forms.PictureBox
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox
    Friend WithEvents button_av As System.Windows.Forms.PictureBox
    Friend WithEvents lblversiontag As System.Windows.Forms.Label
    Friend WithEvents inettimer As System.Windows.Forms.Timer
End Class
