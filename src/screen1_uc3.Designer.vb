<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen1_uc3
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
        Me.screen1_uc3_Label4 = New System.Windows.Forms.Label
        Me.screen1_uc3_Label1 = New System.Windows.Forms.Label
        Me.screen1_uc3_keepmelogged = New System.Windows.Forms.CheckBox
        Me.screen1_uc3_label3 = New System.Windows.Forms.Label
        Me.screen1_uc3_label2 = New System.Windows.Forms.Label
        Me.screen1_uc3_forgotpassword = New System.Windows.Forms.Label
        Me.screen1_uc3_username = New System.Windows.Forms.TextBox
        Me.screen1_uc3_password = New System.Windows.Forms.TextBox
        Me.screen1_uc3_PictureBox4 = New System.Windows.Forms.PictureBox
        Me.screen1_uc3_PictureBox2 = New System.Windows.Forms.PictureBox
        Me.screen1_uc3_PictureBox3 = New System.Windows.Forms.PictureBox
        Me.screen1_uc3_loginbutton = New System.Windows.Forms.PictureBox
        Me.screen1_uc3_PictureBox1 = New System.Windows.Forms.PictureBox
        Me.screen1_uc3_connectionsettings = New System.Windows.Forms.Label
        Me.picboxbeta = New System.Windows.Forms.PictureBox
        CType(Me.screen1_uc3_PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc3_PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc3_PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc3_loginbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc3_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen1_uc3_Label4
        '
        Me.screen1_uc3_Label4.AutoSize = True
        Me.screen1_uc3_Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_Label4.Location = New System.Drawing.Point(40, 161)
        Me.screen1_uc3_Label4.Name = "screen1_uc3_Label4"
        Me.screen1_uc3_Label4.Size = New System.Drawing.Size(95, 18)
        Me.screen1_uc3_Label4.TabIndex = 10
        Me.screen1_uc3_Label4.Text = "Email Address"
        '
        'screen1_uc3_Label1
        '
        Me.screen1_uc3_Label1.AutoSize = True
        Me.screen1_uc3_Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_Label1.Location = New System.Drawing.Point(65, 206)
        Me.screen1_uc3_Label1.Name = "screen1_uc3_Label1"
        Me.screen1_uc3_Label1.Size = New System.Drawing.Size(67, 18)
        Me.screen1_uc3_Label1.TabIndex = 11
        Me.screen1_uc3_Label1.Text = "Password"
        '
        'screen1_uc3_keepmelogged
        '
        Me.screen1_uc3_keepmelogged.AutoSize = True
        Me.screen1_uc3_keepmelogged.Checked = True
        Me.screen1_uc3_keepmelogged.CheckState = System.Windows.Forms.CheckState.Checked
        Me.screen1_uc3_keepmelogged.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc3_keepmelogged.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_keepmelogged.Location = New System.Drawing.Point(138, 258)
        Me.screen1_uc3_keepmelogged.Name = "screen1_uc3_keepmelogged"
        Me.screen1_uc3_keepmelogged.Size = New System.Drawing.Size(127, 18)
        Me.screen1_uc3_keepmelogged.TabIndex = 22
        Me.screen1_uc3_keepmelogged.Text = "Keep me logged in"
        Me.screen1_uc3_keepmelogged.UseVisualStyleBackColor = True
        Me.screen1_uc3_keepmelogged.Visible = False
        '
        'screen1_uc3_label3
        '
        Me.screen1_uc3_label3.AutoSize = True
        Me.screen1_uc3_label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_label3.Location = New System.Drawing.Point(72, 460)
        Me.screen1_uc3_label3.Name = "screen1_uc3_label3"
        Me.screen1_uc3_label3.Size = New System.Drawing.Size(219, 18)
        Me.screen1_uc3_label3.TabIndex = 16
        Me.screen1_uc3_label3.Text = "Don't have an account? Sign up for"
        '
        'screen1_uc3_label2
        '
        Me.screen1_uc3_label2.AutoSize = True
        Me.screen1_uc3_label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc3_label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_label2.ForeColor = System.Drawing.Color.Red
        Me.screen1_uc3_label2.Location = New System.Drawing.Point(289, 460)
        Me.screen1_uc3_label2.Name = "screen1_uc3_label2"
        Me.screen1_uc3_label2.Size = New System.Drawing.Size(34, 18)
        Me.screen1_uc3_label2.TabIndex = 17
        Me.screen1_uc3_label2.Text = "free"
        '
        'screen1_uc3_forgotpassword
        '
        Me.screen1_uc3_forgotpassword.AutoSize = True
        Me.screen1_uc3_forgotpassword.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc3_forgotpassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc3_forgotpassword.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_forgotpassword.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.screen1_uc3_forgotpassword.Location = New System.Drawing.Point(134, 353)
        Me.screen1_uc3_forgotpassword.Name = "screen1_uc3_forgotpassword"
        Me.screen1_uc3_forgotpassword.Size = New System.Drawing.Size(110, 18)
        Me.screen1_uc3_forgotpassword.TabIndex = 18
        Me.screen1_uc3_forgotpassword.Text = "Forgot Password"
        '
        'screen1_uc3_username
        '
        Me.screen1_uc3_username.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc3_username.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_username.Location = New System.Drawing.Point(144, 160)
        Me.screen1_uc3_username.Name = "screen1_uc3_username"
        Me.screen1_uc3_username.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc3_username.TabIndex = 20
        '
        'screen1_uc3_password
        '
        Me.screen1_uc3_password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc3_password.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_password.Location = New System.Drawing.Point(143, 211)
        Me.screen1_uc3_password.Name = "screen1_uc3_password"
        Me.screen1_uc3_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.screen1_uc3_password.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc3_password.TabIndex = 21
        '
        'screen1_uc3_PictureBox4
        '
        Me.screen1_uc3_PictureBox4.Image = My.Resources.Resources.text_seprator
        Me.screen1_uc3_PictureBox4.Location = New System.Drawing.Point(32, 442)
        Me.screen1_uc3_PictureBox4.Name = "screen1_uc3_PictureBox4"
        Me.screen1_uc3_PictureBox4.Size = New System.Drawing.Size(336, 15)
        Me.screen1_uc3_PictureBox4.TabIndex = 23
        Me.screen1_uc3_PictureBox4.TabStop = False
        '
        'screen1_uc3_PictureBox2
        '
        Me.screen1_uc3_PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc3_PictureBox2.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc3_PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc3_PictureBox2.Location = New System.Drawing.Point(138, 204)
        Me.screen1_uc3_PictureBox2.Name = "screen1_uc3_PictureBox2"
        Me.screen1_uc3_PictureBox2.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc3_PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc3_PictureBox2.TabIndex = 21
        Me.screen1_uc3_PictureBox2.TabStop = False
        '
        'screen1_uc3_PictureBox3
        '
        Me.screen1_uc3_PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc3_PictureBox3.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc3_PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc3_PictureBox3.Location = New System.Drawing.Point(138, 154)
        Me.screen1_uc3_PictureBox3.Name = "screen1_uc3_PictureBox3"
        Me.screen1_uc3_PictureBox3.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc3_PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc3_PictureBox3.TabIndex = 19
        Me.screen1_uc3_PictureBox3.TabStop = False
        '
        'screen1_uc3_loginbutton
        '
        Me.screen1_uc3_loginbutton.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc3_loginbutton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc3_loginbutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc3_loginbutton.Image = My.Resources.Resources.login_btn
        Me.screen1_uc3_loginbutton.Location = New System.Drawing.Point(138, 288)
        Me.screen1_uc3_loginbutton.Name = "screen1_uc3_loginbutton"
        Me.screen1_uc3_loginbutton.Size = New System.Drawing.Size(141, 51)
        Me.screen1_uc3_loginbutton.TabIndex = 15
        Me.screen1_uc3_loginbutton.TabStop = False
        '
        'screen1_uc3_PictureBox1
        '
        Me.screen1_uc3_PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc3_PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc3_PictureBox1.Image = My.Resources.Resources.data_bagg_logo
        Me.screen1_uc3_PictureBox1.Location = New System.Drawing.Point(61, 32)
        Me.screen1_uc3_PictureBox1.Name = "screen1_uc3_PictureBox1"
        Me.screen1_uc3_PictureBox1.Size = New System.Drawing.Size(282, 91)
        Me.screen1_uc3_PictureBox1.TabIndex = 9
        Me.screen1_uc3_PictureBox1.TabStop = False
        '
        'screen1_uc3_connectionsettings
        '
        Me.screen1_uc3_connectionsettings.AutoSize = True
        Me.screen1_uc3_connectionsettings.BackColor = System.Drawing.Color.LightCyan
        Me.screen1_uc3_connectionsettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc3_connectionsettings.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc3_connectionsettings.Location = New System.Drawing.Point(252, 413)
        Me.screen1_uc3_connectionsettings.Name = "screen1_uc3_connectionsettings"
        Me.screen1_uc3_connectionsettings.Size = New System.Drawing.Size(115, 15)
        Me.screen1_uc3_connectionsettings.TabIndex = 24
        Me.screen1_uc3_connectionsettings.Text = "Connection Settings"
        '
        'picboxbeta
        '
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(336, 48)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 25
        Me.picboxbeta.TabStop = False
        '
        'screen1_uc3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.picboxbeta)
        Me.Controls.Add(Me.screen1_uc3_connectionsettings)
        Me.Controls.Add(Me.screen1_uc3_PictureBox4)
        Me.Controls.Add(Me.screen1_uc3_password)
        Me.Controls.Add(Me.screen1_uc3_PictureBox2)
        Me.Controls.Add(Me.screen1_uc3_username)
        Me.Controls.Add(Me.screen1_uc3_PictureBox3)
        Me.Controls.Add(Me.screen1_uc3_forgotpassword)
        Me.Controls.Add(Me.screen1_uc3_label2)
        Me.Controls.Add(Me.screen1_uc3_label3)
        Me.Controls.Add(Me.screen1_uc3_loginbutton)
        Me.Controls.Add(Me.screen1_uc3_keepmelogged)
        Me.Controls.Add(Me.screen1_uc3_Label1)
        Me.Controls.Add(Me.screen1_uc3_Label4)
        Me.Controls.Add(Me.screen1_uc3_PictureBox1)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Name = "screen1_uc3"
        Me.Size = New System.Drawing.Size(400, 509)
        CType(Me.screen1_uc3_PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc3_PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc3_PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc3_loginbutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc3_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents screen1_uc3_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc3_Label4 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc3_Label1 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc3_keepmelogged As System.Windows.Forms.CheckBox
    Friend WithEvents screen1_uc3_loginbutton As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc3_label3 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc3_label2 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc3_forgotpassword As System.Windows.Forms.Label
    Friend WithEvents screen1_uc3_PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc3_username As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc3_PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc3_password As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc3_PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc3_connectionsettings As System.Windows.Forms.Label
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox

End Class
