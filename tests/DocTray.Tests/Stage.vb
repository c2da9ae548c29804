Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

' The program's forms are one set of windows: the tests take them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test stands on: the feed stand-in serving a copy of stubs/feeds through http_proxy,
''' the launched-program stand-ins on PATH reporting to OPENED_LOG, and a data folder of its own.
''' </summary>
Module Stage

    Public ReadOnly Feeds As String
    Private ReadOnly OpenedLog As String

    Sub New()
        Dim top As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(top, "stubs", "feeds"))
            top = Path.GetDirectoryName(top.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim work As String = Path.Combine(Path.GetTempPath(), "doctray-tests-" & Process.GetCurrentProcess().Id)
        Feeds = Path.Combine(work, "feeds")
        For Each feed As String In Directory.GetFiles(Path.Combine(top, "stubs", "feeds"), "*", SearchOption.AllDirectories)
            Dim copy As String = Feeds & feed.Substring(Path.Combine(top, "stubs", "feeds").Length)
            Directory.CreateDirectory(Path.GetDirectoryName(copy))
            File.Copy(feed, copy)
        Next
        OpenedLog = Path.Combine(work, "opened.log")
        Environment.SetEnvironmentVariable("OPENED_LOG", OpenedLog)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(work, "config"))
        Environment.SetEnvironmentVariable("PATH", Path.Combine(top, "stubs") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        ' The server thread must not wait on this module's initializer: it takes locals only.
        Dim served() As String = {Feeds, port.ToString()}
        Dim server As New Thread(Sub() Global.FeedServer.FeedServer.Main(served)) With {.IsBackground = True}
        server.Start()
        Dim until As Date = Now.AddSeconds(10)
        Do
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As SocketException When Now < until
                Thread.Sleep(100)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' The program's forms as its own code reaches them: My.Forms' default instances.
    ''' </summary>
    Function Forms() As Global.DocTray.My.MyProject.MyForms
        Return Global.DocTray.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Calls a member that a user's action or the framework calls, such as OnMouseDown.
    ''' </summary>
    Function Raise(ByVal target As Object, ByVal member As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(member, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Sub Press(ByVal item As ToolStripItem, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Raise(item, "OnMouseDown", New MouseEventArgs(button, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' Runs action and gives the line that a launched-program stand-in reported, or "" when none
    ''' reported within two seconds.
    ''' </summary>
    Function Opened(ByVal action As Action) As String
        File.Delete(OpenedLog)
        action()
        Dim until As Date = Now.AddSeconds(2)
        Do Until File.Exists(OpenedLog) OrElse Now > until
            Thread.Sleep(50)
        Loop
        Thread.Sleep(100)
        Return If(File.Exists(OpenedLog), File.ReadAllText(OpenedLog).Trim(), "")
    End Function

    ''' <summary>
    ''' Runs action, answers the message box that it shows, and gives that box's title (Nothing
    ''' when it showed none).
    ''' </summary>
    Function Answer(ByVal result As DialogResult, ByVal action As Action) As String
        Dim title As String = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                       title = box.Text
                                       box.DialogResult = result
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return title
    End Function

    ''' <summary>
    ''' Runs action while the stand-in serves the changed feed file (Nothing: no file), then puts
    ''' the file back.
    ''' </summary>
    Sub WithFeed(ByVal feed As String, ByVal change As Func(Of String, String), ByVal action As Action)
        Dim file As String = Path.Combine(Feeds, feed)
        Dim before As String = IO.File.ReadAllText(file)
        Dim after As String = change(before)
        IO.File.Delete(file)
        If after IsNot Nothing Then IO.File.WriteAllText(file, after)
        Try
            action()
        Finally
            IO.File.WriteAllText(file, before)
        End Try
    End Sub

    Public Const Jama As String = "jama.ama-assn.org/rss/current.xml"

    Function NewFirstStory(ByVal feed As String, ByVal title As String, ByVal link As String) As String
        Return feed.Insert(feed.IndexOf("<item>"), "<item><title>" & title & "</title><link>" & link & "</link></item>")
    End Function

    ''' <summary>
    ''' Lets Timer1 tick once, soon, as the message loop runs it.
    ''' </summary>
    Sub TickOnce(ByVal tray As Global.DocTray.DraterioSettingsForm)
        Dim ticked As Boolean = False
        Dim seen As EventHandler = Sub() ticked = True
        AddHandler tray.Timer1.Tick, seen
        tray.Timer1.Interval = 100
        tray.Timer1.Start()
        Dim until As Date = Now.AddSeconds(20)
        Do Until ticked OrElse Now > until
            Application.DoEvents()
        Loop
        tray.Timer1.Stop()
        tray.Timer1.Interval = 3600000
        RemoveHandler tray.Timer1.Tick, seen
    End Sub

End Module
