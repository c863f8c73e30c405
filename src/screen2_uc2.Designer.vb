<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen2_uc2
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
        Me.screen2_uc2_webrowser = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'screen2_uc2_webrowser
        '
        Me.screen2_uc2_webrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.screen2_uc2_webrowser.IsWebBrowserContextMenuEnabled = False
        Me.screen2_uc2_webrowser.Location = New System.Drawing.Point(0, 0)
        Me.screen2_uc2_webrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.screen2_uc2_webrowser.Name = "screen2_uc2_webrowser"
        Me.screen2_uc2_webrowser.Size = New System.Drawing.Size(390, 340)
        Me.screen2_uc2_webrowser.TabIndex = 0
        '
        'screen2_uc2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.screen2_uc2_webrowser)
        Me.Location = New System.Drawing.Point(8, 0)
        Me.Name = "screen2_uc2"
        Me.Size = New System.Drawing.Size(390, 340)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents screen2_uc2_webrowser As System.Windows.Forms.WebBrowser

End Class
