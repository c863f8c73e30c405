<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen1_uc6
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
        Me.screen1_uc6_text = New System.Windows.Forms.Label()
        Me.screen1_uc6_1of5 = New System.Windows.Forms.Label()
        Me.screen1_uc6_PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc6_PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc6_PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc6_PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc6_PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.picboxbeta = New System.Windows.Forms.PictureBox()
        CType(Me.screen1_uc6_PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc6_PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc6_PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc6_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc6_PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen1_uc6_text
        '
        Me.screen1_uc6_text.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc6_text.Location = New System.Drawing.Point(16, 117)
        Me.screen1_uc6_text.Name = "screen1_uc6_text"
        Me.screen1_uc6_text.Size = New System.Drawing.Size(369, 49)
        Me.screen1_uc6_text.TabIndex = 12
        Me.screen1_uc6_text.Text = "INSTANT AUTO-SYNC WITH YOUR PC, LAPTOP, SMARTPHONE & TABLET"
        Me.screen1_uc6_text.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.screen1_uc6_text.UseMnemonic = False
        '
        'screen1_uc6_1of5
        '
        Me.screen1_uc6_1of5.AutoSize = True
        Me.screen1_uc6_1of5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc6_1of5.Location = New System.Drawing.Point(187, 430)
        Me.screen1_uc6_1of5.Name = "screen1_uc6_1of5"
        Me.screen1_uc6_1of5.Size = New System.Drawing.Size(45, 23)
        Me.screen1_uc6_1of5.TabIndex = 17
        Me.screen1_uc6_1of5.Text = "1 / 5"
        Me.screen1_uc6_1of5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.screen1_uc6_1of5.UseMnemonic = False
        '
        'screen1_uc6_PictureBox4
        '
        Me.screen1_uc6_PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc6_PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc6_PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc6_PictureBox4.Image = My.Resources.Resources.start_btn
        Me.screen1_uc6_PictureBox4.Location = New System.Drawing.Point(171, 469)
        Me.screen1_uc6_PictureBox4.Name = "screen1_uc6_PictureBox4"
        Me.screen1_uc6_PictureBox4.Size = New System.Drawing.Size(72, 37)
        Me.screen1_uc6_PictureBox4.TabIndex = 16
        Me.screen1_uc6_PictureBox4.TabStop = False
        '
        'screen1_uc6_PictureBox3
        '
        Me.screen1_uc6_PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc6_PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc6_PictureBox3.Image = My.Resources.Resources.next_btn_light
        Me.screen1_uc6_PictureBox3.Location = New System.Drawing.Point(311, 409)
        Me.screen1_uc6_PictureBox3.Name = "screen1_uc6_PictureBox3"
        Me.screen1_uc6_PictureBox3.Size = New System.Drawing.Size(72, 37)
        Me.screen1_uc6_PictureBox3.TabIndex = 15
        Me.screen1_uc6_PictureBox3.TabStop = False
        '
        'screen1_uc6_PictureBox2
        '
        Me.screen1_uc6_PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc6_PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc6_PictureBox2.Image = My.Resources.Resources.back_btn_light
        Me.screen1_uc6_PictureBox2.Location = New System.Drawing.Point(20, 409)
        Me.screen1_uc6_PictureBox2.Name = "screen1_uc6_PictureBox2"
        Me.screen1_uc6_PictureBox2.Size = New System.Drawing.Size(72, 37)
        Me.screen1_uc6_PictureBox2.TabIndex = 14
        Me.screen1_uc6_PictureBox2.TabStop = False
        '
        'screen1_uc6_PictureBox1
        '
        Me.screen1_uc6_PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc6_PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc6_PictureBox1.Image = My.Resources.Resources.feature_screen1
        Me.screen1_uc6_PictureBox1.Location = New System.Drawing.Point(97, 167)
        Me.screen1_uc6_PictureBox1.Name = "screen1_uc6_PictureBox1"
        Me.screen1_uc6_PictureBox1.Size = New System.Drawing.Size(203, 241)
        Me.screen1_uc6_PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.screen1_uc6_PictureBox1.TabIndex = 13
        Me.screen1_uc6_PictureBox1.TabStop = False
        '
        'screen1_uc6_PictureBox5
        '
        Me.screen1_uc6_PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc6_PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc6_PictureBox5.Image = My.Resources.Resources.data_bagg_logo
        Me.screen1_uc6_PictureBox5.Location = New System.Drawing.Point(60, 18)
        Me.screen1_uc6_PictureBox5.Name = "screen1_uc6_PictureBox5"
        Me.screen1_uc6_PictureBox5.Size = New System.Drawing.Size(282, 91)
        Me.screen1_uc6_PictureBox5.TabIndex = 11
        Me.screen1_uc6_PictureBox5.TabStop = False
        '
        'picboxbeta
        '
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(335, 34)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 18
        Me.picboxbeta.TabStop = False
        '
        'screen1_uc6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.picboxbeta)
        Me.Controls.Add(Me.screen1_uc6_1of5)
        Me.Controls.Add(Me.screen1_uc6_PictureBox4)
        Me.Controls.Add(Me.screen1_uc6_PictureBox3)
        Me.Controls.Add(Me.screen1_uc6_PictureBox2)
        Me.Controls.Add(Me.screen1_uc6_PictureBox1)
        Me.Controls.Add(Me.screen1_uc6_text)
        Me.Controls.Add(Me.screen1_uc6_PictureBox5)
        Me.Name = "screen1_uc6"
        Me.Size = New System.Drawing.Size(400, 509)
        CType(Me.screen1_uc6_PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc6_PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc6_PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc6_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc6_PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents screen1_uc6_PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc6_text As System.Windows.Forms.Label
    Friend WithEvents screen1_uc6_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc6_PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc6_PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc6_PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc6_1of5 As System.Windows.Forms.Label
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox

End Class
