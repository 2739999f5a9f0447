<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows on the test's own thread under Xvfb, with the site stand-in, and a
''' registry and settings in a folder of their own. Each test disposes every window it leaves.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "capslock-tests-" & Guid.NewGuid().ToString("N"))
    Friend Shared ReadOnly Settings As Caps_Lock_Key_Version_1.My.MySettings = Caps_Lock_Key_Version_1.My.MySettings.Default
    Protected Const RunKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    Private Shared ReadOnly BrowserLog As String = IO.Path.Combine(Folder, "browser.log")

    Friend Window As CaPNotifier
    Protected LoadedState As FormWindowState
    ''' <summary>Title and text of each balloon shown from the tray icon, in order.</summary>
    Protected ReadOnly Balloons As New List(Of String)
    Private Watcher As Timer
    Private LastBalloon As Form

    Shared Sub New()
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "registry/LocalMachine/software/microsoft/windows/currentversion/run"))
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "www/software/CaPNotifier/download"))
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(Folder, "registry"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Path.Combine(Folder, "data"))
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:18071/")
        ' Web pages open in the browser stand-in stubs/xdg-open, which notes each address in BROWSER_LOG.
        Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("BROWSER_LOG", BrowserLog)
        Dim listener = Site.Listen("18071")
        Dim server As New Threading.Thread(Sub() Site.Serve(listener, IO.Path.Combine(Folder, "www")))
        server.IsBackground = True
        server.Start()
    End Sub

    ''' <summary>Each test starts with the site serving the program's own version.</summary>
    Protected Sub New()
        SiteVersion("1.1.1.0")
    End Sub

    ''' <summary>Sets the version text that the site stand-in serves. With Nothing it serves none and answers 404.</summary>
    Protected Shared Sub SiteVersion(ByVal text As String)
        Dim file = IO.Path.Combine(Folder, "www/software/CaPNotifier/download/Version.txt")
        If text Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllText(file, text)
    End Sub

    ''' <summary>
    ''' Sets Runonce and ticks the named settings ("yes", the others empty), then shows the main
    ''' window as My.Application does, and returns the texts of the message boxes it showed.
    ''' </summary>
    Protected Function Start(ByVal runonce As String, ParamArray watched() As String) As List(Of String)
        For Each name In {"NUMSet", "CAPsSet", "SCROLLSet", "CONTROLSet", "SHIFTSet", "ALTSet", "STARTUPSet"}
            Settings(name) = If(watched.Contains(name), "yes", "")
        Next
        Settings.Runonce = runonce
        Window = New CaPNotifier
        ' Without a window manager, X reports every shown window as Normal: read the state Load set.
        AddHandler Window.Load, Sub() LoadedState = Window.WindowState
        ' Each new balloon from the tray icon is noted as "title: text".
        Watcher = New Timer With {.Interval = 20}
        AddHandler Watcher.Tick, Sub()
                                     Dim balloon = Open("BalloonWindow").LastOrDefault()
                                     If balloon IsNot Nothing AndAlso balloon IsNot LastBalloon Then
                                         LastBalloon = balloon
                                         Balloons.Add(Field(balloon, "title") & ": " & Field(balloon, "text"))
                                     End If
                                 End Sub
        Watcher.Start()
        Return Answer(AddressOf Window.Show)
    End Function

    ''' <summary>
    ''' Runs the action while a timer reads and closes each message box it shows. The message of an
    ''' exception that escapes a window's handler, which Windows shows in a box of its own, is noted too.
    ''' </summary>
    Protected Shared Function Answer(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim thrown As Threading.ThreadExceptionEventHandler = Sub(sender, e) texts.Add(e.Exception.Message)
        AddHandler Application.ThreadException, thrown
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box In Open("MessageBoxForm")
                                           texts.Add(Field(box, "msgbox_text"))
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        RemoveHandler Application.ThreadException, thrown
        Return texts
    End Function

    ''' <summary>Runs the click and returns the addresses that the web browser was given, once one comes.</summary>
    Protected Shared Function Browsed(ByVal click As Action) As String()
        IO.File.Delete(BrowserLog)
        click()
        Dim until = Date.Now.AddSeconds(3)
        Do Until IO.File.Exists(BrowserLog) OrElse Date.Now > until
            Pump(50)
        Loop
        Pump(200)
        Return If(IO.File.Exists(BrowserLog), IO.File.ReadAllLines(BrowserLog), {})
    End Function

    ''' <summary>The open windows whose class has this name.</summary>
    Protected Shared Function Open(ByVal name As String) As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = name).ToList()
    End Function

    Protected Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>The Run key's value named after the program's product, as the program sets it.</summary>
    Protected Shared Function RunValue() As Object
        Using key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RunKey)
            Return key.GetValue(GetType(CaPNotifier).Assembly.GetName().Name)
        End Using
    End Function

    ''' <summary>Presses or holds keys on the X server as a keyboard does, then pumps.</summary>
    Protected Shared Sub Press(ByVal arguments As String)
        Shell("xdotool " & arguments, AppWinStyle.Hide, True)
        Pump()
    End Sub

    ''' <summary>Lets the window's timer tick and its events run for a while.</summary>
    Protected Shared Sub Pump(Optional ByVal milliseconds As Integer = 500)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        If Window IsNot Nothing Then Window.Dispose()
        If Watcher IsNot Nothing Then Watcher.Dispose()
    End Sub

End Class
