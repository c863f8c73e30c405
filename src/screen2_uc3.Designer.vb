<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen2_uc3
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.screen2_uc3_addfolder = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.browsefolder_addfolder = New System.Windows.Forms.FolderBrowserDialog
        Me.Panel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.lblAllPcs = New System.Windows.Forms.Label
        Me.ugrade_alert_panel = New System.Windows.Forms.Panel
        Me.picmessage = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugrade_alert_panel.SuspendLayout()
        CType(Me.picmessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.screen2_uc3_addfolder)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 287)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 53)
        Me.Panel1.TabIndex = 0
        '
        'screen2_uc3_addfolder
        '
        Me.screen2_uc3_addfolder.AutoSize = True
        Me.screen2_uc3_addfolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen2_uc3_addfolder.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen2_uc3_addfolder.ForeColor = System.Drawing.Color.Gray
        Me.screen2_uc3_addfolder.Location = New System.Drawing.Point(92, 13)
        Me.screen2_uc3_addfolder.Name = "screen2_uc3_addfolder"
        Me.screen2_uc3_addfolder.Size = New System.Drawing.Size(217, 26)
        Me.screen2_uc3_addfolder.TabIndex = 0
        Me.screen2_uc3_addfolder.Text = "Add Folder To Brabezo"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.WindowsApplication1.My.Resources.Resources.icon_sharing1
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(58, 55)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Location = New System.Drawing.Point(0, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(397, 262)
        Me.Panel2.TabIndex = 1
        '
        'lblAllPcs
        '
        Me.lblAllPcs.AutoSize = True
        Me.lblAllPcs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAllPcs.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllPcs.Location = New System.Drawing.Point(298, 1)
        Me.lblAllPcs.Name = "lblAllPcs"
        Me.lblAllPcs.Size = New System.Drawing.Size(96, 15)
        Me.lblAllPcs.TabIndex = 2
        Me.lblAllPcs.Text = "View All Devices"
        '
        'ugrade_alert_panel
        '
        Me.ugrade_alert_panel.Controls.Add(Me.picmessage)
        Me.ugrade_alert_panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ugrade_alert_panel.Location = New System.Drawing.Point(0, 19)
        Me.ugrade_alert_panel.Name = "ugrade_alert_panel"
        Me.ugrade_alert_panel.Size = New System.Drawing.Size(400, 321)
        Me.ugrade_alert_panel.TabIndex = 3
        '
        'picmessage
        '
        Me.picmessage.ImageLocation = "http://www.brabezo.example/vb/images/upgradealert.jpg"
        Me.picmessage.Location = New System.Drawing.Point(1, 0)
        Me.picmessage.Name = "picmessage"
        Me.picmessage.Size = New System.Drawing.Size(398, 318)
        Me.picmessage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picmessage.TabIndex = 0
        Me.picmessage.TabStop = False
        '
        'screen2_uc3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.ugrade_alert_panel)
        Me.Controls.Add(Me.lblAllPcs)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "screen2_uc3"
        Me.Size = New System.Drawing.Size(400, 340)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugrade_alert_panel.ResumeLayout(False)
        CType(Me.picmessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents screen2_uc3_addfolder As System.Windows.Forms.Label
    Friend WithEvents browsefolder_addfolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblAllPcs As System.Windows.Forms.Label
    Friend WithEvents ugrade_alert_panel As System.Windows.Forms.Panel
    Friend WithEvents picmessage As System.Windows.Forms.PictureBox

End Class
