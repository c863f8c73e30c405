<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen1_uc4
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
        Me.screen1_uc4_Label4 = New System.Windows.Forms.Label
        Me.screen1_uc4_Label1 = New System.Windows.Forms.Label
        Me.screen1_uc4_agreetopolicy = New System.Windows.Forms.CheckBox
        Me.screen1_uc4_label3 = New System.Windows.Forms.Label
        Me.screen1_uc4_label2 = New System.Windows.Forms.Label
        Me.screen1_uc4_policy = New System.Windows.Forms.Label
        Me.screen1_uc4_username = New System.Windows.Forms.TextBox
        Me.screen1_uc4_password = New System.Windows.Forms.TextBox
        Me.screen1_uc4_firstname = New System.Windows.Forms.TextBox
        Me.screen1_uc4_Label6 = New System.Windows.Forms.Label
        Me.screen1_uc4_lastname = New System.Windows.Forms.TextBox
        Me.screen1_uc4_Label5 = New System.Windows.Forms.Label
        Me.screen1_uc4_PictureBox7 = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_PictureBox5 = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_PictureBox4 = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_PictureBox2 = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_PictureBox3 = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_createaccount = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_PictureBox1 = New System.Windows.Forms.PictureBox
        Me.screen1_uc4_connectionsettings = New System.Windows.Forms.Label
        Me.picboxbeta = New System.Windows.Forms.PictureBox
        CType(Me.screen1_uc4_PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc4_PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc4_PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc4_PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc4_PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc4_createaccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc4_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen1_uc4_Label4
        '
        Me.screen1_uc4_Label4.AutoSize = True
        Me.screen1_uc4_Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_Label4.Location = New System.Drawing.Point(36, 232)
        Me.screen1_uc4_Label4.Name = "screen1_uc4_Label4"
        Me.screen1_uc4_Label4.Size = New System.Drawing.Size(95, 18)
        Me.screen1_uc4_Label4.TabIndex = 10
        Me.screen1_uc4_Label4.Text = "Email Address"
        Me.screen1_uc4_Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'screen1_uc4_Label1
        '
        Me.screen1_uc4_Label1.AutoSize = True
        Me.screen1_uc4_Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_Label1.Location = New System.Drawing.Point(64, 279)
        Me.screen1_uc4_Label1.Name = "screen1_uc4_Label1"
        Me.screen1_uc4_Label1.Size = New System.Drawing.Size(67, 18)
        Me.screen1_uc4_Label1.TabIndex = 11
        Me.screen1_uc4_Label1.Text = "Password"
        Me.screen1_uc4_Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'screen1_uc4_agreetopolicy
        '
        Me.screen1_uc4_agreetopolicy.AutoSize = True
        Me.screen1_uc4_agreetopolicy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc4_agreetopolicy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_agreetopolicy.Location = New System.Drawing.Point(138, 326)
        Me.screen1_uc4_agreetopolicy.Name = "screen1_uc4_agreetopolicy"
        Me.screen1_uc4_agreetopolicy.Size = New System.Drawing.Size(99, 18)
        Me.screen1_uc4_agreetopolicy.TabIndex = 29
        Me.screen1_uc4_agreetopolicy.Text = "I agree to the"
        Me.screen1_uc4_agreetopolicy.UseVisualStyleBackColor = True
        '
        'screen1_uc4_label3
        '
        Me.screen1_uc4_label3.AutoSize = True
        Me.screen1_uc4_label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_label3.Location = New System.Drawing.Point(97, 460)
        Me.screen1_uc4_label3.Name = "screen1_uc4_label3"
        Me.screen1_uc4_label3.Size = New System.Drawing.Size(165, 18)
        Me.screen1_uc4_label3.TabIndex = 16
        Me.screen1_uc4_label3.Text = "Already have an account?"
        '
        'screen1_uc4_label2
        '
        Me.screen1_uc4_label2.AutoSize = True
        Me.screen1_uc4_label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc4_label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_label2.ForeColor = System.Drawing.Color.Red
        Me.screen1_uc4_label2.Location = New System.Drawing.Point(263, 460)
        Me.screen1_uc4_label2.Name = "screen1_uc4_label2"
        Me.screen1_uc4_label2.Size = New System.Drawing.Size(41, 18)
        Me.screen1_uc4_label2.TabIndex = 17
        Me.screen1_uc4_label2.Text = "Login"
        '
        'screen1_uc4_policy
        '
        Me.screen1_uc4_policy.AutoSize = True
        Me.screen1_uc4_policy.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_policy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc4_policy.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_policy.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.screen1_uc4_policy.Location = New System.Drawing.Point(231, 326)
        Me.screen1_uc4_policy.Name = "screen1_uc4_policy"
        Me.screen1_uc4_policy.Size = New System.Drawing.Size(96, 15)
        Me.screen1_uc4_policy.TabIndex = 18
        Me.screen1_uc4_policy.Text = "Brabezo Policy"
        '
        'screen1_uc4_username
        '
        Me.screen1_uc4_username.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc4_username.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_username.Location = New System.Drawing.Point(144, 231)
        Me.screen1_uc4_username.Name = "screen1_uc4_username"
        Me.screen1_uc4_username.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc4_username.TabIndex = 27
        '
        'screen1_uc4_password
        '
        Me.screen1_uc4_password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc4_password.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_password.Location = New System.Drawing.Point(143, 279)
        Me.screen1_uc4_password.Name = "screen1_uc4_password"
        Me.screen1_uc4_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.screen1_uc4_password.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc4_password.TabIndex = 28
        '
        'screen1_uc4_firstname
        '
        Me.screen1_uc4_firstname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc4_firstname.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_firstname.Location = New System.Drawing.Point(144, 138)
        Me.screen1_uc4_firstname.Name = "screen1_uc4_firstname"
        Me.screen1_uc4_firstname.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc4_firstname.TabIndex = 25
        '
        'screen1_uc4_Label6
        '
        Me.screen1_uc4_Label6.AutoSize = True
        Me.screen1_uc4_Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_Label6.Location = New System.Drawing.Point(56, 139)
        Me.screen1_uc4_Label6.Name = "screen1_uc4_Label6"
        Me.screen1_uc4_Label6.Size = New System.Drawing.Size(75, 18)
        Me.screen1_uc4_Label6.TabIndex = 23
        Me.screen1_uc4_Label6.Text = "First Name"
        Me.screen1_uc4_Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'screen1_uc4_lastname
        '
        Me.screen1_uc4_lastname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.screen1_uc4_lastname.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_lastname.Location = New System.Drawing.Point(143, 184)
        Me.screen1_uc4_lastname.Name = "screen1_uc4_lastname"
        Me.screen1_uc4_lastname.Size = New System.Drawing.Size(195, 24)
        Me.screen1_uc4_lastname.TabIndex = 26
        '
        'screen1_uc4_Label5
        '
        Me.screen1_uc4_Label5.AutoSize = True
        Me.screen1_uc4_Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_Label5.Location = New System.Drawing.Point(59, 185)
        Me.screen1_uc4_Label5.Name = "screen1_uc4_Label5"
        Me.screen1_uc4_Label5.Size = New System.Drawing.Size(72, 18)
        Me.screen1_uc4_Label5.TabIndex = 26
        Me.screen1_uc4_Label5.Text = "Last Name"
        Me.screen1_uc4_Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'screen1_uc4_PictureBox7
        '
        Me.screen1_uc4_PictureBox7.Image = My.Resources.Resources.text_seprator
        Me.screen1_uc4_PictureBox7.Location = New System.Drawing.Point(32, 436)
        Me.screen1_uc4_PictureBox7.Name = "screen1_uc4_PictureBox7"
        Me.screen1_uc4_PictureBox7.Size = New System.Drawing.Size(336, 15)
        Me.screen1_uc4_PictureBox7.TabIndex = 29
        Me.screen1_uc4_PictureBox7.TabStop = False
        '
        'screen1_uc4_PictureBox5
        '
        Me.screen1_uc4_PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_PictureBox5.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc4_PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc4_PictureBox5.Location = New System.Drawing.Point(137, 178)
        Me.screen1_uc4_PictureBox5.Name = "screen1_uc4_PictureBox5"
        Me.screen1_uc4_PictureBox5.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc4_PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc4_PictureBox5.TabIndex = 27
        Me.screen1_uc4_PictureBox5.TabStop = False
        '
        'screen1_uc4_PictureBox4
        '
        Me.screen1_uc4_PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_PictureBox4.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc4_PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc4_PictureBox4.Location = New System.Drawing.Point(138, 132)
        Me.screen1_uc4_PictureBox4.Name = "screen1_uc4_PictureBox4"
        Me.screen1_uc4_PictureBox4.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc4_PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc4_PictureBox4.TabIndex = 24
        Me.screen1_uc4_PictureBox4.TabStop = False
        '
        'screen1_uc4_PictureBox2
        '
        Me.screen1_uc4_PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_PictureBox2.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc4_PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc4_PictureBox2.Location = New System.Drawing.Point(138, 272)
        Me.screen1_uc4_PictureBox2.Name = "screen1_uc4_PictureBox2"
        Me.screen1_uc4_PictureBox2.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc4_PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc4_PictureBox2.TabIndex = 21
        Me.screen1_uc4_PictureBox2.TabStop = False
        '
        'screen1_uc4_PictureBox3
        '
        Me.screen1_uc4_PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_PictureBox3.BackgroundImage = My.Resources.Resources.text_box
        Me.screen1_uc4_PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.screen1_uc4_PictureBox3.Location = New System.Drawing.Point(138, 225)
        Me.screen1_uc4_PictureBox3.Name = "screen1_uc4_PictureBox3"
        Me.screen1_uc4_PictureBox3.Size = New System.Drawing.Size(206, 42)
        Me.screen1_uc4_PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc4_PictureBox3.TabIndex = 19
        Me.screen1_uc4_PictureBox3.TabStop = False
        '
        'screen1_uc4_createaccount
        '
        Me.screen1_uc4_createaccount.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_createaccount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc4_createaccount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc4_createaccount.Image = My.Resources.Resources.create_btn
        Me.screen1_uc4_createaccount.Location = New System.Drawing.Point(137, 363)
        Me.screen1_uc4_createaccount.Name = "screen1_uc4_createaccount"
        Me.screen1_uc4_createaccount.Size = New System.Drawing.Size(207, 42)
        Me.screen1_uc4_createaccount.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.screen1_uc4_createaccount.TabIndex = 15
        Me.screen1_uc4_createaccount.TabStop = False
        '
        'screen1_uc4_PictureBox1
        '
        Me.screen1_uc4_PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc4_PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc4_PictureBox1.Image = My.Resources.Resources.data_bagg_logo
        Me.screen1_uc4_PictureBox1.Location = New System.Drawing.Point(61, 32)
        Me.screen1_uc4_PictureBox1.Name = "screen1_uc4_PictureBox1"
        Me.screen1_uc4_PictureBox1.Size = New System.Drawing.Size(282, 91)
        Me.screen1_uc4_PictureBox1.TabIndex = 9
        Me.screen1_uc4_PictureBox1.TabStop = False
        '
        'screen1_uc4_connectionsettings
        '
        Me.screen1_uc4_connectionsettings.AutoSize = True
        Me.screen1_uc4_connectionsettings.BackColor = System.Drawing.Color.LightCyan
        Me.screen1_uc4_connectionsettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc4_connectionsettings.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc4_connectionsettings.Location = New System.Drawing.Point(227, 418)
        Me.screen1_uc4_connectionsettings.Name = "screen1_uc4_connectionsettings"
        Me.screen1_uc4_connectionsettings.Size = New System.Drawing.Size(115, 15)
        Me.screen1_uc4_connectionsettings.TabIndex = 30
        Me.screen1_uc4_connectionsettings.Text = "Connection Settings"
        '
        'picboxbeta
        '
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(334, 48)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 31
        Me.picboxbeta.TabStop = False
        '
        'screen1_uc4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.picboxbeta)
        Me.Controls.Add(Me.screen1_uc4_connectionsettings)
        Me.Controls.Add(Me.screen1_uc4_PictureBox7)
        Me.Controls.Add(Me.screen1_uc4_lastname)
        Me.Controls.Add(Me.screen1_uc4_PictureBox5)
        Me.Controls.Add(Me.screen1_uc4_Label5)
        Me.Controls.Add(Me.screen1_uc4_firstname)
        Me.Controls.Add(Me.screen1_uc4_PictureBox4)
        Me.Controls.Add(Me.screen1_uc4_Label6)
        Me.Controls.Add(Me.screen1_uc4_password)
        Me.Controls.Add(Me.screen1_uc4_PictureBox2)
        Me.Controls.Add(Me.screen1_uc4_username)
        Me.Controls.Add(Me.screen1_uc4_PictureBox3)
        Me.Controls.Add(Me.screen1_uc4_policy)
        Me.Controls.Add(Me.screen1_uc4_label2)
        Me.Controls.Add(Me.screen1_uc4_label3)
        Me.Controls.Add(Me.screen1_uc4_createaccount)
        Me.Controls.Add(Me.screen1_uc4_agreetopolicy)
        Me.Controls.Add(Me.screen1_uc4_Label1)
        Me.Controls.Add(Me.screen1_uc4_Label4)
        Me.Controls.Add(Me.screen1_uc4_PictureBox1)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Name = "screen1_uc4"
        Me.Size = New System.Drawing.Size(400, 509)
        CType(Me.screen1_uc4_PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc4_PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc4_PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc4_PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc4_PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc4_createaccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc4_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents screen1_uc4_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_Label4 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_Label1 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_agreetopolicy As System.Windows.Forms.CheckBox
    Friend WithEvents screen1_uc4_createaccount As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_label3 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_label2 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_policy As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_username As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc4_PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_password As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc4_firstname As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc4_PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_Label6 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_lastname As System.Windows.Forms.TextBox
    Friend WithEvents screen1_uc4_PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_Label5 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc4_PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc4_connectionsettings As System.Windows.Forms.Label
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox

End Class
