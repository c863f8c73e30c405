<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class screen2_uc4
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
        Me.lblNoConnection = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblNoConnection
        '
        Me.lblNoConnection.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoConnection.ForeColor = System.Drawing.Color.Gray
        Me.lblNoConnection.Location = New System.Drawing.Point(20, 120)
        Me.lblNoConnection.Name = "lblNoConnection"
        Me.lblNoConnection.Size = New System.Drawing.Size(360, 80)
        Me.lblNoConnection.TabIndex = 0
        Me.lblNoConnection.Text = "There is no connection to the Brabezo server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Brabezo reconnects by itself as soon as the connection is back."
        Me.lblNoConnection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'screen2_uc4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.lblNoConnection)
        Me.Name = "screen2_uc4"
        Me.Size = New System.Drawing.Size(400, 340)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNoConnection As System.Windows.Forms.Label

End Class
