Imports Microsoft.Win32

''' <summary>
''' A first start after Fresh: frmLoad puts the welcome control uc1 in Panel2 with the version text,
''' writes "0" to uc.dbg, and stores the executable path under the current user's Run key.
''' </summary>
<Collection("UI")>
Public Class StartTests
    <Fact>
    Public Sub J1_start_shows_the_welcome_screen_seeds_uc_dbg_and_registers_run_at_startup()
        Harness.Fresh()
        Dim load As frmLoad = Harness.StartProgram()
        Assert.True(Gui.WaitFor(Function() load.Panel2.Controls.Contains(load.uc1)))
        Assert.Equal("Version 1.2.3", Gui.Run(Function() load.uc1.screen1_uc1_lblversion.Text))
        Assert.Equal("0", File.ReadAllText(Path.Combine(Application.StartupPath, "uc.dbg")))
        Dim run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        Assert.Equal(Application.ExecutablePath, run.GetValue("Brabezo"))
    End Sub
End Class
