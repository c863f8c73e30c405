<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnectionSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.proxy_domain = New System.Windows.Forms.TextBox
        Me.proxy_password = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.proxy_username = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.proxy_port = New System.Windows.Forms.TextBox
        Me.proxy_url = New System.Windows.Forms.TextBox
        Me.connectiontype1 = New System.Windows.Forms.RadioButton
        Me.connectiontype = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdSave = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(111, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Connection Settings"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(72, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(255, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Specify how you connect to the internet"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Azure
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.proxy_domain)
        Me.Panel1.Controls.Add(Me.proxy_password)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.proxy_username)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.proxy_port)
        Me.Panel1.Controls.Add(Me.proxy_url)
        Me.Panel1.Controls.Add(Me.connectiontype1)
        Me.Panel1.Controls.Add(Me.connectiontype)
        Me.Panel1.Location = New System.Drawing.Point(36, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(323, 255)
        Me.Panel1.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Domain"
        '
        'proxy_domain
        '
        Me.proxy_domain.Location = New System.Drawing.Point(15, 221)
        Me.proxy_domain.Name = "proxy_domain"
        Me.proxy_domain.Size = New System.Drawing.Size(289, 20)
        Me.proxy_domain.TabIndex = 10
        '
        'proxy_password
        '
        Me.proxy_password.Location = New System.Drawing.Point(15, 176)
        Me.proxy_password.Name = "proxy_password"
        Me.proxy_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.proxy_password.Size = New System.Drawing.Size(289, 20)
        Me.proxy_password.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Password"
        '
        'proxy_username
        '
        Me.proxy_username.Location = New System.Drawing.Point(15, 137)
        Me.proxy_username.Name = "proxy_username"
        Me.proxy_username.Size = New System.Drawing.Size(289, 20)
        Me.proxy_username.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Username"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(225, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Authentication Information (if any)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(243, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Port"
        '
        'proxy_port
        '
        Me.proxy_port.Location = New System.Drawing.Point(246, 73)
        Me.proxy_port.Name = "proxy_port"
        Me.proxy_port.Size = New System.Drawing.Size(58, 20)
        Me.proxy_port.TabIndex = 3
        '
        'proxy_url
        '
        Me.proxy_url.Location = New System.Drawing.Point(15, 73)
        Me.proxy_url.Name = "proxy_url"
        Me.proxy_url.Size = New System.Drawing.Size(225, 20)
        Me.proxy_url.TabIndex = 2
        '
        'connectiontype1
        '
        Me.connectiontype1.AutoSize = True
        Me.connectiontype1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.connectiontype1.Location = New System.Drawing.Point(15, 50)
        Me.connectiontype1.Name = "connectiontype1"
        Me.connectiontype1.Size = New System.Drawing.Size(114, 22)
        Me.connectiontype1.TabIndex = 1
        Me.connectiontype1.Text = "Proxy Address"
        Me.connectiontype1.UseVisualStyleBackColor = True
        '
        'connectiontype
        '
        Me.connectiontype.AutoSize = True
        Me.connectiontype.Checked = True
        Me.connectiontype.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.connectiontype.Location = New System.Drawing.Point(15, 18)
        Me.connectiontype.Name = "connectiontype"
        Me.connectiontype.Size = New System.Drawing.Size(259, 22)
        Me.connectiontype.TabIndex = 0
        Me.connectiontype.TabStop = True
        Me.connectiontype.Text = "No Proxy (Direct Internet Connection)"
        Me.connectiontype.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.close_btn1
        Me.PictureBox1.Location = New System.Drawing.Point(367, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Image = My.Resources.Resources.save_btn
        Me.cmdSave.Location = New System.Drawing.Point(119, 344)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(69, 37)
        Me.cmdSave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.close_btn2
        Me.PictureBox2.Location = New System.Drawing.Point(211, 344)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(69, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'frmConnectionSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.application_feature_bg
        Me.ClientSize = New System.Drawing.Size(399, 386)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConnectionSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmConnectionSettings"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents proxy_port As System.Windows.Forms.TextBox
    Friend WithEvents proxy_url As System.Windows.Forms.TextBox
    Friend WithEvents connectiontype1 As System.Windows.Forms.RadioButton
    Friend WithEvents connectiontype As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents proxy_domain As System.Windows.Forms.TextBox
    Friend WithEvents proxy_password As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents proxy_username As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSave As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
