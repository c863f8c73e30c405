<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen2_uc1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.screen2_uc1_link_help = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_setting = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_contact = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_video = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_music = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_picture = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_brabezo = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_sync = New System.Windows.Forms.PictureBox()
        Me.screen2_uc1_link_share = New System.Windows.Forms.PictureBox()
        CType(Me.screen2_uc1_link_help, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_setting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_contact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_video, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_music, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_brabezo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_sync, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen2_uc1_link_share, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen2_uc1_link_help
        '
        Me.screen2_uc1_link_help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_help.Image = Global.WindowsApplication1.My.Resources.Resources.help_icon_light
        Me.screen2_uc1_link_help.Location = New System.Drawing.Point(266, 226)
        Me.screen2_uc1_link_help.Name = "screen2_uc1_link_help"
        Me.screen2_uc1_link_help.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_help.TabIndex = 8
        Me.screen2_uc1_link_help.TabStop = False
        '
        'screen2_uc1_link_setting
        '
        Me.screen2_uc1_link_setting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_setting.Image = Global.WindowsApplication1.My.Resources.Resources.mysetting_icon_light
        Me.screen2_uc1_link_setting.Location = New System.Drawing.Point(133, 226)
        Me.screen2_uc1_link_setting.Name = "screen2_uc1_link_setting"
        Me.screen2_uc1_link_setting.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_setting.TabIndex = 7
        Me.screen2_uc1_link_setting.TabStop = False
        '
        'screen2_uc1_link_contact
        '
        Me.screen2_uc1_link_contact.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_contact.Image = Global.WindowsApplication1.My.Resources.Resources.contact_icon_light
        Me.screen2_uc1_link_contact.Location = New System.Drawing.Point(0, 226)
        Me.screen2_uc1_link_contact.Name = "screen2_uc1_link_contact"
        Me.screen2_uc1_link_contact.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_contact.TabIndex = 4
        Me.screen2_uc1_link_contact.TabStop = False
        '
        'screen2_uc1_link_video
        '
        Me.screen2_uc1_link_video.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_video.Image = Global.WindowsApplication1.My.Resources.Resources.myvideos_light_icon_
        Me.screen2_uc1_link_video.Location = New System.Drawing.Point(266, 113)
        Me.screen2_uc1_link_video.Name = "screen2_uc1_link_video"
        Me.screen2_uc1_link_video.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_video.TabIndex = 3
        Me.screen2_uc1_link_video.TabStop = False
        '
        'screen2_uc1_link_music
        '
        Me.screen2_uc1_link_music.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_music.Image = Global.WindowsApplication1.My.Resources.Resources.mymusic_light_icon
        Me.screen2_uc1_link_music.Location = New System.Drawing.Point(134, 113)
        Me.screen2_uc1_link_music.Name = "screen2_uc1_link_music"
        Me.screen2_uc1_link_music.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_music.TabIndex = 1
        Me.screen2_uc1_link_music.TabStop = False
        '
        'screen2_uc1_link_picture
        '
        Me.screen2_uc1_link_picture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_picture.Image = Global.WindowsApplication1.My.Resources.Resources.mypicture_light_icon
        Me.screen2_uc1_link_picture.Location = New System.Drawing.Point(1, 113)
        Me.screen2_uc1_link_picture.Name = "screen2_uc1_link_picture"
        Me.screen2_uc1_link_picture.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_picture.TabIndex = 2
        Me.screen2_uc1_link_picture.TabStop = False
        '
        'screen2_uc1_link_brabezo
        '
        Me.screen2_uc1_link_brabezo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_brabezo.Image = Global.WindowsApplication1.My.Resources.Resources.mydata_bagg_light_icon_
        Me.screen2_uc1_link_brabezo.Location = New System.Drawing.Point(133, 0)
        Me.screen2_uc1_link_brabezo.Name = "screen2_uc1_link_brabezo"
        Me.screen2_uc1_link_brabezo.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_brabezo.TabIndex = 0
        Me.screen2_uc1_link_brabezo.TabStop = False
        '
        'screen2_uc1_link_sync
        '
        Me.screen2_uc1_link_sync.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_sync.Image = Global.WindowsApplication1.My.Resources.Resources.sync_folder_light
        Me.screen2_uc1_link_sync.Location = New System.Drawing.Point(0, 0)
        Me.screen2_uc1_link_sync.Name = "screen2_uc1_link_sync"
        Me.screen2_uc1_link_sync.Size = New System.Drawing.Size(134, 117)
        Me.screen2_uc1_link_sync.TabIndex = 5
        Me.screen2_uc1_link_sync.TabStop = False
        '
        'screen2_uc1_link_share
        '
        Me.screen2_uc1_link_share.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc1_link_share.Image = Global.WindowsApplication1.My.Resources.Resources.shared_light_icon
        Me.screen2_uc1_link_share.Location = New System.Drawing.Point(266, 0)
        Me.screen2_uc1_link_share.Name = "screen2_uc1_link_share"
        Me.screen2_uc1_link_share.Size = New System.Drawing.Size(133, 117)
        Me.screen2_uc1_link_share.TabIndex = 6
        Me.screen2_uc1_link_share.TabStop = False
        '
        'screen2_uc1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.Controls.Add(Me.screen2_uc1_link_help)
        Me.Controls.Add(Me.screen2_uc1_link_setting)
        Me.Controls.Add(Me.screen2_uc1_link_contact)
        Me.Controls.Add(Me.screen2_uc1_link_video)
        Me.Controls.Add(Me.screen2_uc1_link_music)
        Me.Controls.Add(Me.screen2_uc1_link_picture)
        Me.Controls.Add(Me.screen2_uc1_link_brabezo)
        Me.Controls.Add(Me.screen2_uc1_link_sync)
        Me.Controls.Add(Me.screen2_uc1_link_share)
        Me.Name = "screen2_uc1"
        Me.Size = New System.Drawing.Size(400, 340)
        CType(Me.screen2_uc1_link_help, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_setting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_contact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_video, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_music, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_picture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_brabezo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_sync, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen2_uc1_link_share, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents screen2_uc1_link_brabezo As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_music As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_picture As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_video As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_contact As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_sync As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_share As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_setting As System.Windows.Forms.PictureBox
    Friend WithEvents screen2_uc1_link_help As System.Windows.Forms.PictureBox

End Class
