Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

' The tests share each site's database and files, so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts a fresh copy of the site with start.sh, with a fresh database, on free ports of
''' 127.0.0.1, and stops it at the end. Also reads and sets the site's database and files.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public Const PagePath As String = "/upgrades/upgradenotification.aspx"
    Public ReadOnly SiteRoot As String = Path.Combine(Path.GetTempPath(), "site-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly BaseAddress As Uri
    Private ReadOnly _server As Process

    Public Sub New()
        Me.New(lacksUpgradeLogFile:=False)
    End Sub

    Protected Sub New(lacksUpgradeLogFile As Boolean)
        Dim root As String = AppContext.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "start.sh"))
            root = Path.GetDirectoryName(root)
        Loop
        Run("cp", "-r", Path.Combine(root, "src"), SiteRoot)
        Directory.Delete(Path.Combine(SiteRoot, "obj"), True)
        File.Delete(Path.Combine(SiteRoot, "App_Data", "app.db"))
        If lacksUpgradeLogFile Then
            Dim webConfig As String = Path.Combine(SiteRoot, "web.config")
            File.WriteAllLines(webConfig, File.ReadAllLines(webConfig).Where(Function(line) Not line.Contains("UpgradeLogFile")))
        End If

        Dim port As Integer = FreePort()
        BaseAddress = New Uri("http://127.0.0.1:" & port)
        Dim start As New ProcessStartInfo("bash", Path.Combine(root, "start.sh"))
        start.Environment("SITE_ROOT") = SiteRoot
        start.Environment("PORT") = port.ToString()
        start.Environment("FCGI_PORT") = FreePort().ToString()
        start.RedirectStandardOutput = True
        _server = Process.Start(start)
        _server.BeginOutputReadLine()

        ' nginx answers 502 until the FastCGI server is up.
        Using client As New HttpClient()
            For attempt As Integer = 1 To 120
                Try
                    If client.GetAsync(BaseAddress).Result.StatusCode <> HttpStatusCode.BadGateway Then Return
                Catch ex As AggregateException
                End Try
                Threading.Thread.Sleep(1000)
            Next
        End Using
        Throw New TimeoutException("The site did not start.")
    End Sub

    Private Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    Private Shared Function Run(fileName As String, ParamArray args As String()) As String
        Dim start As New ProcessStartInfo(fileName, args)
        start.RedirectStandardOutput = True
        Using p As Process = Process.Start(start)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException(fileName & " failed")
            Return output.Trim()
        End Using
    End Function

    ''' <summary>Runs SQL on the site's database and returns what it prints.</summary>
    Public Function Sql(statement As String) As String
        Return Run("sqlite3", Path.Combine(SiteRoot, "App_Data", "app.db"), statement)
    End Function

    Public Function SitePath(relative As String) As String
        Return Path.Combine(SiteRoot, relative)
    End Function

    ''' <summary>
    ''' The state after an upgrade: maintenance mode on, notifications of two types, debug info
    ''' and an upgrade log.
    ''' </summary>
    Public Sub SeedUpgradedSite()
        Sql("UPDATE SystemSettings SET MaintenanceMode = 1; DELETE FROM Notifications; DELETE FROM DebugInfo;" &
            "INSERT INTO Notifications (NotificationType, Message) VALUES ('New Build', 'a'), ('Password Expiry', 'b');" &
            "INSERT INTO DebugInfo (Details) VALUES ('x'), ('y');")
        File.WriteAllText(SitePath("App_Data/upgradelog.txt"), "log")
    End Sub

    Public Function NewClient() As HttpClient
        Dim handler As New HttpClientHandler()
        handler.AllowAutoRedirect = False
        Return New HttpClient(handler) With {.BaseAddress = BaseAddress}
    End Function

    ''' <summary>The hidden form fields of a page.</summary>
    Public Shared Function HiddenFields(html As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(html, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""")
            fields(m.Groups(1).Value) = m.Groups(2).Value
        Next
        Return fields
    End Function

    ''' <summary>
    ''' The parts of an ASP.NET AJAX delta (length|type|id|content|...), keyed by type and id;
    ''' hidden fields are also written into fields.
    ''' </summary>
    Public Shared Function ParseDelta(delta As String, fields As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim parts As New Dictionary(Of String, String)
        Dim i As Integer = 0
        Do While i < delta.Length
            Dim bar1 As Integer = delta.IndexOf("|"c, i)
            Dim bar2 As Integer = delta.IndexOf("|"c, bar1 + 1)
            Dim bar3 As Integer = delta.IndexOf("|"c, bar2 + 1)
            Dim length As Integer = CInt(delta.Substring(i, bar1 - i))
            Dim type As String = delta.Substring(bar1 + 1, bar2 - bar1 - 1)
            Dim id As String = delta.Substring(bar2 + 1, bar3 - bar2 - 1)
            Dim content As String = delta.Substring(bar3 + 1, length)
            parts(type & "|" & id) = content
            If type = "hiddenField" Then fields(id) = content
            i = bar3 + 1 + length + 1
        Loop
        Return parts
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' start.sh stops both servers when it is stopped.
        Run("kill", "-TERM", _server.Id.ToString())
        _server.WaitForExit()
        Directory.Delete(SiteRoot, True)
    End Sub

End Class
