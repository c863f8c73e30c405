''' <summary>
''' Shown by frmMain.inettimer while the server cannot be reached.
''' </summary>
Public Class screen2_uc4

End Class
