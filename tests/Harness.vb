Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32
Imports BrabezoServer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Every test class is in this one collection; after the last test the UI thread ends.</summary>
<CollectionDefinition("UI")>
Public Class UICollection
    Implements ICollectionFixture(Of UIShutdown)
End Class

Public Class UIShutdown
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        Gui.Shutdown()
    End Sub
End Class

''' <summary>
''' Mono's WinForms wants one UI thread: every form and control of the program is created and
''' driven on this one, and the test thread waits on it.
''' </summary>
Friend Module Gui
    Private ui As Control

    Private uiThread As Threading.Thread

    ''' <summary>Closes every form and ends the UI thread, so the runner exits cleanly.</summary>
    Sub Shutdown()
        If ui Is Nothing Then Return
        ' The program's dialogs are closed but not disposed; a form left to the finalizer after
        ' the display is gone takes Mono down.
        ' So is a control that no form holds (the screens not on show): all of them are let go and
        ' finalized while the display is still there.
        Dim defaults As Object = WindowsApplication1.My.MyProject.Forms
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf f Is frmMain Then CType(f, frmMain).exitmode = ""
                    f.Dispose()
                Next
                For Each field As FieldInfo In defaults.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
                    If TypeOf field.GetValue(defaults) Is frmMain Then CType(field.GetValue(defaults), frmMain).exitmode = ""
                    field.SetValue(defaults, Nothing)
                Next
                mdlConfig.syncfol = Nothing
            End Sub)
        For i As Integer = 1 To 3
            GC.Collect()
            GC.WaitForPendingFinalizers()
        Next
        Run(Sub() Application.ExitThread())
        uiThread.Join(10000)
    End Sub

    Private Sub EnsureStarted()
        If ui IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                ' An exception in an event of the program is reported, not answered by closing
                                ' every form (which asks "Are you sure you wish to Exit" and waits).
                                AddHandler Application.ThreadException, Sub(sender, e) Console.Error.WriteLine(e.Exception)
                                ui = New Control()
                                ui.CreateControl()
                                ready.Set()
                                Application.Run()
                            End Sub)
        uiThread = t
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs f on the UI thread; a dialog that it opens unexpectedly is closed and fails the test.</summary>
    Function Run(Of T)(ByVal f As Func(Of T)) As T
        EnsureStarted()
        Dim pending As IAsyncResult = ui.BeginInvoke(f)
        If Not pending.AsyncWaitHandle.WaitOne(60000) Then
            Dim shown As New List(Of String)
            ui.Invoke(Sub()
                          For Each open As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal).ToList()
                              shown.Add(DialogText(open))
                              open.DialogResult = DialogResult.Cancel
                          Next
                      End Sub)
            Throw New TimeoutException("the UI did not return; open dialogs: " & String.Join(" / ", shown))
        End If
        Return CType(ui.EndInvoke(pending), T)
    End Function

    Sub Run(ByVal a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    ''' <summary>A message box's text (Mono keeps it in a field), or a form's title.</summary>
    Private Function DialogText(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, f.Text, CStr(field.GetValue(f)))
    End Function

    ''' <summary>Starts an action that may open a modal dialog, without waiting for it.</summary>
    Sub Post(ByVal a As Action)
        EnsureStarted()
        ui.BeginInvoke(a)
    End Sub

    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            If Run(condition) Then Return True
            Thread.Sleep(100)
        End While
        Return False
    End Function

    ''' <summary>Raises a control's Click the way a mouse click does.</summary>
    Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Function OpenForm(ByVal typeName As String) As Form
        Dim found As Form = Nothing
        Assert.True(WaitFor(Function()
                                found = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = typeName AndAlso f.Visible)
                                Return found IsNot Nothing
                            End Function), "no " & typeName & " opened")
        Return found
    End Function

    ''' <summary>Waits for an open dialog (a message box or a modal form), answers it and returns its text.</summary>
    Function Answer(Optional ByVal result As DialogResult = DialogResult.OK, Optional ByVal typeName As String = "MessageBoxForm") As String
        Dim text As String = Nothing
        Dim answered As Form = Nothing
        Assert.True(WaitFor(Function()
                                For Each f As Form In Application.OpenForms
                                    If f.GetType().Name = typeName AndAlso f.Visible Then
                                        text = DialogText(f)
                                        f.DialogResult = result
                                        answered = f
                                        Return True
                                    End If
                                Next
                                Return False
                            End Function), "no " & typeName & " opened")
        ' Once it is gone, the code that opened it has gone on before the test's next step.
        WaitFor(Function() Not answered.Visible)
        Return text
    End Function
End Module

''' <summary>The storage stand-in on this machine, the program pointed at it, and a clean start for each test.</summary>
Friend Module Harness
    Private server As StorageServer
    Public DataDir As String
    Public ServerUrl As String

    ''' <summary>The URLs handed to the desktop's opener (xdg-open) since the run began.</summary>
    Function Opened() As String()
        Dim log As String = Path.Combine(DataDir, "opened.txt")
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    ''' <summary>Adds a member to the stand-in's data and returns the id.</summary>
    Function AddMember(ByVal email As String, ByVal password As String, Optional ByVal allotted As String = "5120") As Long
        Dim members As String = Path.Combine(DataDir, "members.txt")
        Dim id As Long = If(File.Exists(members), File.ReadAllLines(members).Count(Function(l) l <> ""), 0) + 1
        File.AppendAllText(members, id & "|" & email & "|" & mdlMD5.makeMD5Hash(password) & "|First|Last|" & allotted & vbLf)
        Return id
    End Function

    ''' <summary>Takes the stand-in off line, or back on line at the same address.</summary>
    Sub ServerOnline(ByVal online As Boolean)
        If online Then
            server = New StorageServer(New Uri(ServerUrl).Port, DataDir)
            server.Start()
        Else
            server.Stop()
        End If
    End Sub

    Sub Fresh()
        If server Is Nothing Then
            DataDir = Path.Combine(Path.GetTempPath(), "brabezo-data-" & Guid.NewGuid().ToString("N"))
            Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            server = New StorageServer(port, DataDir)
            server.Start()
            ServerUrl = server.Url
            ' A recording opener first on PATH: Process.Start hands URLs to xdg-open.
            Dim opener As String = Path.Combine(DataDir, "bin")
            Directory.CreateDirectory(opener)
            File.WriteAllText(Path.Combine(opener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> " & Path.Combine(DataDir, "opened.txt") & vbLf)
            Process.Start("chmod", "+x " & Path.Combine(opener, "xdg-open")).WaitForExit()
            Environment.SetEnvironmentVariable("PATH", opener & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        WindowsApplication1.My.MySettings.Default("RemoteURL") = ServerUrl
        For Each f As String In {"uc.dbg", "lld.dbg"}.Concat(Directory.GetFiles(Application.StartupPath, "syncfile_*.dbg").Select(AddressOf Path.GetFileName))
            File.Delete(Path.Combine(Application.StartupPath, f))
        Next
        Reset()
    End Sub

    ''' <summary>The state of a program not started yet: no forms, no sync folders, no member.</summary>
    Sub Reset()
        ' A transfer still running reports its progress to a panel that is about to go: let it end.
        Dim folders As SyncFolder() = If(mdlConfig.syncfol, New SyncFolder() {}).Where(Function(f) f IsNot Nothing).ToArray()
        Run(Sub()
                For Each folder As SyncFolder In folders
                    StopSync(folder)
                Next
            End Sub)
        WaitFor(Function() folders.All(Function(f) f.getTransferInProgress() = ""), 15)
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Hide()
                Next
                mdlConfig.syncfol = Nothing
                mdlConfig.count_index = 0
                mdlConfig.totalsizealloted = 5120
                mdlConfig.totalsizeconsumed = 0
                mdlConfig.totalsizeunit = "MB"
                mdlConfig.appexitmode = ""
                mdlConfig.memberid = 0
                mdlConfig.isinternetavailable = True
                mdlConfig.attemptreconnect = False
                mdlMD5.isdirectlogin = False
                WindowsApplication1.My.MyProject.Forms.frmLoad = Nothing
                WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
            End Sub)
    End Sub

    ''' <summary>
    ''' Mono's WebBrowser has no engine here, so its Navigate cannot go anywhere; this puts a
    ''' recording engine in its place and returns the URLs that the program navigates to.
    ''' </summary>
    Function RecordNavigation(ByVal browser As WebBrowser) As List(Of String)
        Dim urls As New List(Of String)
        Dim webHost As FieldInfo = GetType(WebBrowserBase).GetField("webHost", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim navigation As Object = New Engine(webHost.FieldType.Assembly.GetType("Mono.WebBrowser.DOM.INavigation"),
                                              Function(called)
                                                  If called.MethodName = "Go" Then urls.Add(CStr(called.Args(0)))
                                                  Return Nothing
                                              End Function).GetTransparentProxy()
        webHost.SetValue(browser, New Engine(webHost.FieldType, Function(called) If(called.MethodName = "get_Navigation", navigation, Nothing)).GetTransparentProxy())
        Return urls
    End Function

    Private Class Engine
        Inherits Runtime.Remoting.Proxies.RealProxy
        Private ReadOnly answer As Func(Of Runtime.Remoting.Messaging.IMethodCallMessage, Object)

        Sub New(ByVal face As Type, ByVal answer As Func(Of Runtime.Remoting.Messaging.IMethodCallMessage, Object))
            MyBase.New(face)
            Me.answer = answer
        End Sub

        Public Overrides Function Invoke(ByVal msg As Runtime.Remoting.Messaging.IMessage) As Runtime.Remoting.Messaging.IMessage
            Dim called As Runtime.Remoting.Messaging.IMethodCallMessage = msg
            Dim result As Object = answer(called)
            Dim returns As Type = CType(called.MethodBase, MethodInfo).ReturnType
            If result Is Nothing AndAlso returns.IsValueType AndAlso returns IsNot GetType(Void) Then result = Activator.CreateInstance(returns)
            Return New Runtime.Remoting.Messaging.ReturnMessage(result, Nothing, 0, called.LogicalCallContext, called)
        End Function
    End Class

    ''' <summary>A SyncFolder's private part, such as its timers, watcher or display panel.</summary>
    Function Part(ByVal folder As SyncFolder, ByVal name As String) As Object
        Return GetType(SyncFolder).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(folder)
    End Function

    Private Sub StopSync(ByVal folder As SyncFolder)
        CType(Part(folder, "tmrupload"), Windows.Forms.Timer).Enabled = False
        CType(Part(folder, "tmrdownload"), Windows.Forms.Timer).Enabled = False
        Try
            CType(Part(folder, "fsw"), FileSystemWatcher).EnableRaisingEvents = False
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>Logs a new member in through the login screen and returns the main window.</summary>
    Function Login(Optional ByVal allotted As String = "5120") As frmMain
        Fresh()
        Dim email As String = Guid.NewGuid().ToString("N").Substring(0, 8) & "@example.com"
        AddMember(email, "pw", allotted)
        Dim load As frmLoad = StartProgram()
        Run(Sub()
                load.uc3.screen1_uc3_username.Text = email
                load.uc3.screen1_uc3_password.Text = "pw"
                Click(load.uc3.screen1_uc3_loginbutton)
            End Sub)
        Dim main As frmMain = Run(Function() WindowsApplication1.My.MyProject.Forms.frmMain)
        Assert.True(Run(Function() main.Visible))
        Return main
    End Function

    ''' <summary>The member's stored copy of a sync folder on the stand-in.</summary>
    Function Stored(ByVal name As String) As String
        Return Path.Combine(DataDir, "nas", "uploads", CStr(mdlConfig.memberid), "sync", mdlConfig.uniquefolder, name)
    End Function

    ''' <summary>A new local folder, with the files given as relative path and content.</summary>
    Function LocalFolder(ByVal name As String, ParamArray ByVal files As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "brabezo-local-" & Guid.NewGuid().ToString("N"), name)
        Directory.CreateDirectory(folder)
        For i As Integer = 0 To files.Length - 1 Step 2
            Dim target As String = Path.Combine(folder, files(i))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.WriteAllText(target, files(i + 1))
        Next
        Return folder
    End Function

    ''' <summary>Adds a new local folder Docs holding a.txt through Add Folder, once the server holds it.</summary>
    Function SyncedFolder(ByVal main As frmMain) As String
        Dim docs As String = LocalFolder("Docs", "a.txt", "a")
        Run(Sub() main.uc3.checkAndAddFolder(docs))
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(Stored("Docs"), "a.txt"))))
        Return docs
    End Function

    ''' <summary>Shows frmLoad the way the application framework does at start.</summary>
    Function StartProgram() As frmLoad
        Return Run(Function()
                       Dim app As New StartedApp()
                       Dim main As Form = app.CreateMainForm()
                       main.Show()
                       Return CType(main, frmLoad)
                   End Function)
    End Function

    ''' <summary>What the framework does in the running program when the program is started again with args.</summary>
    Sub SecondStart(ParamArray ByVal args As String())
        Dim app As New StartedApp()
        app.NextInstance(args)
    End Sub

    Private Class StartedApp
        Inherits WindowsApplication1.My.MyApplication
        Sub NextInstance(ByVal args As String())
            OnStartupNextInstance(New ApplicationServices.StartupNextInstanceEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(args), True))
        End Sub

        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class
End Module
