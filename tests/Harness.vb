Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Xml

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds Form1 as the program does, on a config and a hosts file of its own in a new temporary
''' folder, and drives the windows it opens from a timer on the test's thread.
''' </summary>
Friend Module Harness

    Friend ReadOnly StubsFolder As String = FindStubsFolder()

    Private Function FindStubsFolder() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(folder, "stubs"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return Path.Combine(folder, "stubs")
    End Function

    Friend Function NewForm1(ByVal config As String, Optional ByVal hosts As String = "") As Form1
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "l2connector.config"), "<L2ConnectorSchema>" & config & "</L2ConnectorSchema>")
        File.WriteAllText(Path.Combine(folder, "hosts"), hosts)
        ' The program's folder, where config/interfacetext.config lies, is this one, not the test host's.
        GetType([Global]).GetField("_Application_Dir", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, AppDomain.CurrentDomain.BaseDirectory)
        Dim form As New Form1()
        Field("_ConfigFile").SetValue(form, Path.Combine(folder, "l2connector.config"))
        Field("_HostFile").SetValue(form, Path.Combine(folder, "hosts"))
        Environment.SetEnvironmentVariable("L2_HOSTS_FILE", Path.Combine(folder, "hosts"))
        Environment.SetEnvironmentVariable("L2_STANDIN_LOG", Path.Combine(folder, "standin.log"))
        Return form
    End Function

    Friend Function Field(ByVal name As String) As FieldInfo
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    Friend Function Server(ByVal name As String, Optional ByVal isDefault As Boolean = False, Optional ByVal isFavorite As Boolean = False, Optional ByVal newsFeedUrl As String = "") As String
        Return String.Format("<Server><Icon /><IpAddress>127.0.0.1</IpAddress><IsDefault>{1}</IsDefault><IsFavorite>{2}</IsFavorite><Name>{0}</Name><NewsFeedUrl>{3}</NewsFeedUrl></Server>",
                             name, isDefault.ToString().ToLower(), isFavorite.ToString().ToLower(), newsFeedUrl)
    End Function

    ''' <summary>The settings row, with the stand-ins' paths when asked for.</summary>
    Friend Function Settings(Optional ByVal withClient As Boolean = True, Optional ByVal withUpdater As Boolean = False, Optional ByVal autoConnect As Boolean = False) As String
        Return String.Format("<AppSetting><AutoConnect>{0}</AutoConnect><L2ExecutablePath>{1}</L2ExecutablePath><L2UpdaterPath>{2}</L2UpdaterPath><MinimizeOnConnect>false</MinimizeOnConnect></AppSetting>",
                             autoConnect.ToString().ToLower(), If(withClient, Path.Combine(StubsFolder, "l2client"), ""), If(withUpdater, Path.Combine(StubsFolder, "l2updater"), ""))
    End Function

    Friend Function SavedConfig(ByVal form As Form1) As XmlDocument
        Dim document As New XmlDocument()
        document.Load(CStr(Field("_ConfigFile").GetValue(form)))
        Return document
    End Function

    Friend Function SavedServers(ByVal form As Form1, ByVal column As String) As String()
        Return SavedConfig(form).SelectNodes("//Server/" & column).Cast(Of XmlNode).Select(Function(node) node.InnerText).ToArray()
    End Function

    Friend Function Hosts(ByVal form As Form1) As String
        Return File.ReadAllText(CStr(Field("_HostFile").GetValue(form)))
    End Function

    Friend Function StandInLog() As String
        Dim log As String = Environment.GetEnvironmentVariable("L2_STANDIN_LOG")
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function

    ''' <summary>A user's click: it reaches an enabled link only.</summary>
    Friend Sub Click(ByVal link As LinkLabel)
        If Not link.Enabled Then Return
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>Pumps the test thread's messages until the condition holds, or ten seconds pass.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(10)
        While Not condition() AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' Runs the action while each window that it opens (but the main and Connecting ones) is
    ''' handed once to the handler; message boxes are closed. Gives the windows' titles.
    ''' </summary>
    Friend Function Windows(ByVal action As Action, Optional ByVal handler As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of Form)
        Dim titles As New List(Of String)
        Dim timer As New Timer()
        timer.Interval = 100
        AddHandler timer.Tick, Sub()
                                   For Each window As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If TypeOf window Is Form1 OrElse TypeOf window Is Connecting OrElse seen.Contains(window) Then Continue For
                                       seen.Add(window)
                                       titles.Add(window.Text)
                                       If window.GetType().Name = "MessageBoxForm" OrElse handler Is Nothing Then window.Close() Else handler(window)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return titles
    End Function

    ''' <summary>A stand-in for the game's login server: a listener on 127.0.0.1:2106.</summary>
    Friend Sub WithLoginServer(ByVal action As Action)
        Dim listener As New TcpListener(IPAddress.Loopback, 2106)
        listener.Start()
        Try
            action()
        Finally
            listener.Stop()
        End Try
    End Sub

End Module
