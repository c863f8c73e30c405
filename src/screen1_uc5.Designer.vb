<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen1_uc5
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
        Me.screen1_uc5_username = New System.Windows.Forms.TextBox()
        Me.screen1_uc5_Label4 = New System.Windows.Forms.Label()
        Me.screen1_uc5_getpassword = New System.Windows.Forms.PictureBox()
        Me.screen1_uc5_PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc5_PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc5_login = New System.Windows.Forms.PictureBox()
        Me.screen1_uc5_signup = New System.Windows.Forms.PictureBox()
        Me.screen1_uc5_PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.picboxbeta = New System.Windows.Forms.PictureBox()
        CType(Me.screen1_uc5_getpassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc5_PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc5_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc5_login, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc5_signup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc5_PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen1_uc5_username
        '
        Me.screen1_uc5_username.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc5_username.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc5_username.Location = New System.Drawing.Point(148, 187)
        Me.screen1_uc5_username.Name = "screen1_uc5_username"
        Me.screen1_uc5_username.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc5_username.TabIndex = 23
        '
        'screen1_uc5_Label4
        '
        Me.screen1_uc5_Label4.AutoSize = True
        Me.screen1_uc5_Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc5_Label4.Location = New System.Drawing.Point(40, 188)
        Me.screen1_uc5_Label4.Name = "screen1_uc5_Label4"
        Me.screen1_uc5_Label4.Size = New System.Drawing.Size(95, 18)
        Me.screen1_uc5_Label4.TabIndex = 21
        Me.screen1_uc5_Label4.Text = "Email Address"
        Me.screen1_uc5_Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'screen1_uc5_getpassword
        '
        Me.screen1_uc5_getpassword.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc5_getpassword.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc5_getpassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc5_getpassword.Image = My.Resources.Resources.get_password
        Me.screen1_uc5_getpassword.Location = New System.Drawing.Point(165, 243)
        Me.screen1_uc5_getpassword.Name = "screen1_uc5_getpassword"
        Me.screen1_uc5_getpassword.Size = New System.Drawing.Size(154, 31)
        Me.screen1_uc5_getpassword.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc5_getpassword.TabIndex = 24
        Me.screen1_uc5_getpassword.TabStop = False
        '
        'screen1_uc5_PictureBox3
        '
        Me.screen1_uc5_PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc5_PictureBox3.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc5_PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc5_PictureBox3.Location = New System.Drawing.Point(142, 181)
        Me.screen1_uc5_PictureBox3.Name = "screen1_uc5_PictureBox3"
        Me.screen1_uc5_PictureBox3.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc5_PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc5_PictureBox3.TabIndex = 22
        Me.screen1_uc5_PictureBox3.TabStop = False
        '
        'screen1_uc5_PictureBox1
        '
        Me.screen1_uc5_PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc5_PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc5_PictureBox1.Image = My.Resources.Resources.data_bagg_logo
        Me.screen1_uc5_PictureBox1.Location = New System.Drawing.Point(61, 32)
        Me.screen1_uc5_PictureBox1.Name = "screen1_uc5_PictureBox1"
        Me.screen1_uc5_PictureBox1.Size = New System.Drawing.Size(282, 91)
        Me.screen1_uc5_PictureBox1.TabIndex = 10
        Me.screen1_uc5_PictureBox1.TabStop = False
        '
        'screen1_uc5_login
        '
        Me.screen1_uc5_login.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc5_login.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc5_login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc5_login.Image = My.Resources.Resources.login_btn
        Me.screen1_uc5_login.Location = New System.Drawing.Point(223, 418)
        Me.screen1_uc5_login.Name = "screen1_uc5_login"
        Me.screen1_uc5_login.Size = New System.Drawing.Size(142, 49)
        Me.screen1_uc5_login.TabIndex = 26
        Me.screen1_uc5_login.TabStop = False
        '
        'screen1_uc5_signup
        '
        Me.screen1_uc5_signup.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc5_signup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc5_signup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc5_signup.Image = My.Resources.Resources.sign_up_btn
        Me.screen1_uc5_signup.Location = New System.Drawing.Point(28, 418)
        Me.screen1_uc5_signup.Name = "screen1_uc5_signup"
        Me.screen1_uc5_signup.Size = New System.Drawing.Size(142, 49)
        Me.screen1_uc5_signup.TabIndex = 25
        Me.screen1_uc5_signup.TabStop = False
        '
        'screen1_uc5_PictureBox2
        '
        Me.screen1_uc5_PictureBox2.Image = My.Resources.Resources.text_seprator
        Me.screen1_uc5_PictureBox2.Location = New System.Drawing.Point(28, 377)
        Me.screen1_uc5_PictureBox2.Name = "screen1_uc5_PictureBox2"
        Me.screen1_uc5_PictureBox2.Size = New System.Drawing.Size(336, 15)
        Me.screen1_uc5_PictureBox2.TabIndex = 30
        Me.screen1_uc5_PictureBox2.TabStop = False
        '
        'picboxbeta
        '
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(334, 47)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 31
        Me.picboxbeta.TabStop = False
        '
        'screen1_uc5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.picboxbeta)
        Me.Controls.Add(Me.screen1_uc5_PictureBox2)
        Me.Controls.Add(Me.screen1_uc5_login)
        Me.Controls.Add(Me.screen1_uc5_signup)
        Me.Controls.Add(Me.screen1_uc5_getpassword)
        Me.Controls.Add(Me.screen1_uc5_username)
        Me.Controls.Add(Me.screen1_uc5_PictureBox3)
        Me.Controls.Add(Me.screen1_uc5_Label4)
        Me.Controls.Add(Me.screen1_uc5_PictureBox1)
        Me.Name = "screen1_uc5"
        Me.Size = New System.Drawing.Size(400, 509)
        CType(Me.screen1_uc5_getpassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc5_PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc5_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc5_login, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc5_signup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc5_PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents screen1_uc5_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc5_username As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc5_PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc5_Label4 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc5_getpassword As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc5_login As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc5_signup As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc5_PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox

End Class
