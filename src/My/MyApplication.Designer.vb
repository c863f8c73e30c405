Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = true
            Me.EnableVisualStyles = true
            Me.SaveMySettingsOnExit = true
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.frmLoad
        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Try
                My.Application.OpenForms("frmMain").Show()
                My.Application.OpenForms("frmMain").WindowState = System.Windows.Forms.FormWindowState.Normal
                My.Application.OpenForms("frmMain").Activate()
                If e.CommandLine.Count > 0 Then My.Forms.frmMain.showActiveControl(My.Forms.frmMain.uc3)
                For Each a As String In e.CommandLine
                    If System.IO.Directory.Exists(a) Then My.Forms.frmMain.uc3.checkAndAddFolder(a)
                Next
            Catch ex As Exception
            End Try
        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\upd.dll") And System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\l_brabezo.exe") Then
                Rename(System.Windows.Forms.Application.StartupPath & "\brabezo.exe", System.Windows.Forms.Application.StartupPath & "\brabezo_old.exe")
                Rename(System.Windows.Forms.Application.StartupPath & "\l_brabezo.exe", System.Windows.Forms.Application.StartupPath & "\brabezo.exe")
                System.IO.File.Delete(System.Windows.Forms.Application.StartupPath & "\upd.dll")
            End If
            If mdlConfig.appexitmode = "signout" Then System.Windows.Forms.Application.Restart()
        End Sub
    End Class
End Namespace
