<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoad))
        Me.cmdMinimize = New System.Windows.Forms.PictureBox
        Me.cmdClose = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.form_panel_move = New System.Windows.Forms.Panel
        CType(Me.cmdMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdMinimize
        '
        Me.cmdMinimize.BackColor = System.Drawing.Color.Transparent
        Me.cmdMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMinimize.Image = My.Resources.Resources.minimize_btn
        Me.cmdMinimize.Location = New System.Drawing.Point(341, 12)
        Me.cmdMinimize.Name = "cmdMinimize"
        Me.cmdMinimize.Size = New System.Drawing.Size(21, 19)
        Me.cmdMinimize.TabIndex = 0
        Me.cmdMinimize.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClose.Image = My.Resources.Resources.close_btn
        Me.cmdClose.Location = New System.Drawing.Point(367, 12)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(21, 19)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Location = New System.Drawing.Point(0, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 514)
        Me.Panel2.TabIndex = 13
        '
        'form_panel_move
        '
        Me.form_panel_move.BackColor = System.Drawing.Color.Transparent
        Me.form_panel_move.Cursor = System.Windows.Forms.Cursors.Default
        Me.form_panel_move.Location = New System.Drawing.Point(0, 0)
        Me.form_panel_move.Name = "form_panel_move"
        Me.form_panel_move.Size = New System.Drawing.Size(400, 31)
        Me.form_panel_move.TabIndex = 14
        '
        'frmLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.application_brabezo
        Me.ClientSize = New System.Drawing.Size(400, 550)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdMinimize)
        Me.Controls.Add(Me.form_panel_move)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRABEZO"
        CType(Me.cmdMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents form_panel_move As System.Windows.Forms.Panel


End Class
