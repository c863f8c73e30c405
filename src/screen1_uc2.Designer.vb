<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen1_uc2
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
        Me.screen1_uc2_Label4 = New System.Windows.Forms.Label()
        Me.screen1_uc2_label1 = New System.Windows.Forms.Label()
        Me.screen1_uc2_signup = New System.Windows.Forms.PictureBox()
        Me.screen1_uc2_PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.screen1_uc2_login = New System.Windows.Forms.PictureBox()
        Me.screen1_uc2_Label2 = New System.Windows.Forms.Label()
        Me.screen1_uc2_terms = New System.Windows.Forms.Label()
        Me.picboxbeta = New System.Windows.Forms.PictureBox()
        CType(Me.screen1_uc2_signup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc2_PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.screen1_uc2_login, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'screen1_uc2_Label4
        '
        Me.screen1_uc2_Label4.AutoSize = True
        Me.screen1_uc2_Label4.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc2_Label4.Location = New System.Drawing.Point(56, 175)
        Me.screen1_uc2_Label4.Name = "screen1_uc2_Label4"
        Me.screen1_uc2_Label4.Size = New System.Drawing.Size(291, 29)
        Me.screen1_uc2_Label4.TabIndex = 11
        Me.screen1_uc2_Label4.Text = "Sign up for a FREE ACCOUNT"
        '
        'screen1_uc2_label1
        '
        Me.screen1_uc2_label1.AutoSize = True
        Me.screen1_uc2_label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc2_label1.Location = New System.Drawing.Point(66, 319)
        Me.screen1_uc2_label1.Name = "screen1_uc2_label1"
        Me.screen1_uc2_label1.Size = New System.Drawing.Size(267, 29)
        Me.screen1_uc2_label1.TabIndex = 12
        Me.screen1_uc2_label1.Text = "Already have an account?"
        '
        'screen1_uc2_signup
        '
        Me.screen1_uc2_signup.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc2_signup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc2_signup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc2_signup.Image = My.Resources.Resources.sign_up_btn
        Me.screen1_uc2_signup.Location = New System.Drawing.Point(130, 222)
        Me.screen1_uc2_signup.Name = "screen1_uc2_signup"
        Me.screen1_uc2_signup.Size = New System.Drawing.Size(142, 49)
        Me.screen1_uc2_signup.TabIndex = 13
        Me.screen1_uc2_signup.TabStop = False
        '
        'screen1_uc2_PictureBox1
        '
        Me.screen1_uc2_PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc2_PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc2_PictureBox1.Image = My.Resources.Resources.data_bagg_logo
        Me.screen1_uc2_PictureBox1.Location = New System.Drawing.Point(61, 32)
        Me.screen1_uc2_PictureBox1.Name = "screen1_uc2_PictureBox1"
        Me.screen1_uc2_PictureBox1.Size = New System.Drawing.Size(282, 91)
        Me.screen1_uc2_PictureBox1.TabIndex = 10
        Me.screen1_uc2_PictureBox1.TabStop = False
        '
        'screen1_uc2_login
        '
        Me.screen1_uc2_login.BackColor = System.Drawing.Color.Transparent
        Me.screen1_uc2_login.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.screen1_uc2_login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc2_login.Image = My.Resources.Resources.login_btn
        Me.screen1_uc2_login.Location = New System.Drawing.Point(130, 365)
        Me.screen1_uc2_login.Name = "screen1_uc2_login"
        Me.screen1_uc2_login.Size = New System.Drawing.Size(142, 49)
        Me.screen1_uc2_login.TabIndex = 14
        Me.screen1_uc2_login.TabStop = False
        '
        'screen1_uc2_Label2
        '
        Me.screen1_uc2_Label2.AutoSize = True
        Me.screen1_uc2_Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc2_Label2.Location = New System.Drawing.Point(98, 480)
        Me.screen1_uc2_Label2.Name = "screen1_uc2_Label2"
        Me.screen1_uc2_Label2.Size = New System.Drawing.Size(93, 15)
        Me.screen1_uc2_Label2.TabIndex = 15
        Me.screen1_uc2_Label2.Text = "Please read our"
        '
        'screen1_uc2_terms
        '
        Me.screen1_uc2_terms.AutoSize = True
        Me.screen1_uc2_terms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.screen1_uc2_terms.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.screen1_uc2_terms.ForeColor = System.Drawing.Color.OliveDrab
        Me.screen1_uc2_terms.Location = New System.Drawing.Point(189, 480)
        Me.screen1_uc2_terms.Name = "screen1_uc2_terms"
        Me.screen1_uc2_terms.Size = New System.Drawing.Size(113, 15)
        Me.screen1_uc2_terms.TabIndex = 16
        Me.screen1_uc2_terms.Text = "Terms & Conditions"
        Me.screen1_uc2_terms.UseMnemonic = False
        '
        'picboxbeta
        '
        Me.picboxbeta.Image = My.Resources.Resources.beta_small
        Me.picboxbeta.Location = New System.Drawing.Point(335, 49)
        Me.picboxbeta.Name = "picboxbeta"
        Me.picboxbeta.Size = New System.Drawing.Size(34, 12)
        Me.picboxbeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picboxbeta.TabIndex = 17
        Me.picboxbeta.TabStop = False
        '
        'screen1_uc2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.picboxbeta)
        Me.Controls.Add(Me.screen1_uc2_terms)
        Me.Controls.Add(Me.screen1_uc2_Label2)
        Me.Controls.Add(Me.screen1_uc2_login)
        Me.Controls.Add(Me.screen1_uc2_signup)
        Me.Controls.Add(Me.screen1_uc2_label1)
        Me.Controls.Add(Me.screen1_uc2_Label4)
        Me.Controls.Add(Me.screen1_uc2_PictureBox1)
        Me.Name = "screen1_uc2"
        Me.Size = New System.Drawing.Size(400, 509)
        CType(Me.screen1_uc2_signup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc2_PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.screen1_uc2_login, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picboxbeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents screen1_uc2_PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc2_Label4 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc2_label1 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc2_signup As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc2_login As System.Windows.Forms.PictureBox
    Friend WithEvents screen1_uc2_Label2 As System.Windows.Forms.Label
    Friend WithEvents screen1_uc2_terms As System.Windows.Forms.Label
    Friend WithEvents picboxbeta As System.Windows.Forms.PictureBox

End Class
