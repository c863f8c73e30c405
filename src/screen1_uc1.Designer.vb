<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen1_uc1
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
        Me.screen1_uc1_panel1 = New System.Windows.Forms.Panel()
        Me.picboxbeta = New System.Windows.Forms.PictureBox()
        Me.screen1_uc1_lblversion = New System.Windows.Forms.Label()
        Me.screen1_uc1_startnow = New System.Windows.Forms.PictureBox()
        Me.screen1_uc1_PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc1_PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc1_panel1.SuspendLayout()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc1_startnow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc1_PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc1_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen1_uc1_panel1
        '
        Me.screen1_uc1_panel1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc1_panel1.Controls.Add(Me.picboxbeta)
        Me.screen1_uc1_panel1.Controls.Add(Me.screen1_uc1_lblversion)
        Me.screen1_uc1_panel1.Controls.Add(Me.screen1_uc1_startnow)
        Me.screen1_uc1_panel1.Controls.Add(Me.screen1_uc1_PictureBox2)
        Me.screen1_uc1_panel1.Controls.Add(Me.screen1_uc1_PictureBox1)
        Me.screen1_uc1_panel1.Location = New System.Drawing.Point(3, 3)
        Me.screen1_uc1_panel1.Name = "screen1_uc1_panel1"
        Me.screen1_uc1_panel1.Size = New System.Drawing.Size(400, 509)
        Me.screen1_uc1_panel1.TabIndex = 12
        '
        'picboxbeta
        '
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(333, 300)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 13
        Me.picboxbeta.TabStop = False
        '
        'screen1_uc1_lblversion
        '
        Me.screen1_uc1_lblversion.AutoSize = True
        Me.screen1_uc1_lblversion.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc1_lblversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc1_lblversion.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.screen1_uc1_lblversion.Location = New System.Drawing.Point(152, 484)
        Me.screen1_uc1_lblversion.Name = "screen1_uc1_lblversion"
        Me.screen1_uc1_lblversion.Size = New System.Drawing.Size(89, 20)
        Me.screen1_uc1_lblversion.TabIndex = 12
        Me.screen1_uc1_lblversion.Text = "Version 1.0"
        '
        'screen1_uc1_startnow
        '
        Me.screen1_uc1_startnow.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc1_startnow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc1_startnow.Image = My.Resources.Resources.start_now_btn
        Me.screen1_uc1_startnow.Location = New System.Drawing.Point(110, 396)
        Me.screen1_uc1_startnow.Name = "screen1_uc1_startnow"
        Me.screen1_uc1_startnow.Size = New System.Drawing.Size(182, 60)
        Me.screen1_uc1_startnow.TabIndex = 11
        Me.screen1_uc1_startnow.TabStop = False
        '
        'screen1_uc1_PictureBox2
        '
        Me.screen1_uc1_PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc1_PictureBox2.Image = My.Resources.Resources.data_bagg_logo
        Me.screen1_uc1_PictureBox2.Location = New System.Drawing.Point(60, 285)
        Me.screen1_uc1_PictureBox2.Name = "screen1_uc1_PictureBox2"
        Me.screen1_uc1_PictureBox2.Size = New System.Drawing.Size(274, 84)
        Me.screen1_uc1_PictureBox2.TabIndex = 9
        Me.screen1_uc1_PictureBox2.TabStop = False
        '
        'screen1_uc1_PictureBox1
        '
        Me.screen1_uc1_PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc1_PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc1_PictureBox1.Image = My.Resources.Resources.screen_img
        Me.screen1_uc1_PictureBox1.Location = New System.Drawing.Point(49, 3)
        Me.screen1_uc1_PictureBox1.Name = "screen1_uc1_PictureBox1"
        Me.screen1_uc1_PictureBox1.Size = New System.Drawing.Size(304, 276)
        Me.screen1_uc1_PictureBox1.TabIndex = 8
        Me.screen1_uc1_PictureBox1.TabStop = False
        '
        'screen1_uc1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.screen1_uc1_panel1)
        Me.Name = "screen1_uc1"
        Me.Size = New System.Drawing.Size(405, 514)
        Me.screen1_uc1_panel1.ResumeLayout(False)
        Me.screen1_uc1_panel1.PerformLayout()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc1_startnow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc1_PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc1_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents screen1_uc1_panel1 As System.Windows.Forms.Panel
    Friend WithEvents screen1_uc1_lblversion As System.Windows.Forms.Label
    Friend WithEvents screen1_uc1_startnow As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc1_PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc1_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox

End Class
