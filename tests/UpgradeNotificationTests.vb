Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports Xunit

''' <summary>
''' What the tests of the page share: a client of the site, started as the fixture says, after
''' an upgrade.
''' </summary>
Public MustInherit Class PageTests

    Protected ReadOnly _site As SiteFixture
    Protected ReadOnly _client As HttpClient

    ''' <summary>
    ''' xUnit builds a new instance for each test while the class fixture keeps one site, so seeding
    ''' here resets the database and the log before every test; the client does not follow
    ''' redirects, so a 302 stays visible.
    ''' </summary>
    Protected Sub New(site As SiteFixture)
        _site = site
        _client = site.NewClient()
        _site.SeedUpgradedSite()
    End Sub

    Protected Function GetPage(Optional query As String = "") As HttpResponseMessage
        Return _client.GetAsync(SiteFixture.PagePath & query).Result
    End Function

    Protected Function Html(response As HttpResponseMessage) As String
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' Going home is checked as a 302 whose Location header is the bare path / as sent.
    ''' </summary>
    Protected Sub AssertRedirectsHome(response As HttpResponseMessage)
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/", response.Headers.Location.OriginalString)
    End Sub

End Class

''' <summary>
''' The page's jobs, then the rules that they rest on, through the page as the site serves it.
''' </summary>
Public Class UpgradeNotificationTests
    Inherits PageTests
    Implements IClassFixture(Of SiteFixture)

    Public Sub New(site As SiteFixture)
        MyBase.New(site)
    End Sub

    ''' <summary>
    ''' Returns the build numbers of the Build N Information headings, in page order.
    ''' </summary>
    Private Function Notes(html As String) As String()
        Return Text.RegularExpressions.Regex.Matches(html, "Build (\d+) Information").Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ''' <summary>Posts the form back; async sends it as the browser's ASP.NET AJAX script does.</summary>
    Private Function PostBack(fields As Dictionary(Of String, String), target As String, checked As Boolean, async As Boolean) As HttpResponseMessage
        ' Copies the fields so the extra keys stay out of the caller's dictionary; an unticked box
        ' sends no IAgreeCheckbox key, as a browser leaves it out.
        Dim form As New Dictionary(Of String, String)(fields)
        form("__EVENTTARGET") = target
        If checked Then form("IAgreeCheckbox") = "on"
        Dim request As New HttpRequestMessage(HttpMethod.Post, SiteFixture.PagePath & "?OldBuildNo=8300")
        If async Then
            ' The script manager field carries the updating panel and the source control as
            ' panel|control; the panel ID is the control's ID plus Panel, as RadAjaxManager names
            ' it.
            form("RadScriptManager1") = "IAgreeCheckboxPanel|" & target
            form("__ASYNCPOST") = "true"
            ' This header and __ASYNCPOST make the site answer with a delta instead of the whole
            ' page.
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        End If
        request.Content = New FormUrlEncodedContent(form)
        Return _client.SendAsync(request).Result
    End Function

    ''' <summary>
    ''' Housekeeping means maintenance mode off, only New Build notifications gone, debug info
    ''' emptied and the upgrade log file deleted.
    ''' </summary>
    Private Sub AssertHousekeepingDone()
        Assert.Equal("0", _site.Sql("SELECT MaintenanceMode FROM SystemSettings"))
        Assert.Equal("Password Expiry", _site.Sql("SELECT group_concat(NotificationType) FROM Notifications"))
        Assert.Equal("0", _site.Sql("SELECT count(*) FROM DebugInfo"))
        Assert.False(File.Exists(_site.SitePath("App_Data/upgradelog.txt")))
    End Sub

    <Fact>
    Public Sub NotesAfterUpgrade_ShowLaterBuildsAndCleanUp()
        ' Leftover files from older builds that a visit from 8300 should remove.
        Directory.CreateDirectory(_site.SitePath("images"))
        File.WriteAllText(_site.SitePath("images/folder.png"), "old")
        Directory.CreateDirectory(_site.SitePath("passwords/browser"))
        File.WriteAllText(_site.SitePath("bin/App_Web_viewpassword.aspx.408d15b8.dll"), "old")
        ' Lets a Mono that watches bin restart the site for the new dll before the page is asked for.
        Threading.Thread.Sleep(2000)

        Dim response As HttpResponseMessage = GetPage("?OldBuildNo=8300")

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Dim page As String = Html(response)
        ' Only builds after 8300 are listed, in ascending order.
        Assert.Equal({"8411", "8449", "8488", "8491"}, Notes(page))
        ' The Start link renders disabled, with no href, until the agreement is ticked.
        Assert.Contains("<a id=""StartButton"" class=""aspNetDisabled stLink2_Disabled"" style=""margin-right: 20px;"">", page)
        AssertHousekeepingDone()
        Assert.False(File.Exists(_site.SitePath("images/folder.png")))
        Assert.False(Directory.Exists(_site.SitePath("passwords/browser")))
        Assert.False(File.Exists(_site.SitePath("bin/App_Web_viewpassword.aspx.408d15b8.dll")))
    End Sub

    <Fact>
    Public Sub UpToDate_RedirectsHomeAfterHousekeeping()
        ' 8491 is the last note listed above, so a site already on it is sent home, yet the
        ' housekeeping still runs.
        AssertRedirectsHome(GetPage("?OldBuildNo=8491"))
        AssertHousekeepingDone()
    End Sub

    <Fact>
    Public Sub Agreement_TickingEnablesStartAndUntickingDisablesIt()
        Dim page As String = Html(GetPage("?OldBuildNo=8300"))
        Dim fields As Dictionary(Of String, String) = SiteFixture.HiddenFields(page)
        ' Every script resource must load, or a browser could not send the async postbacks below;
        ' the src is HTML-encoded, hence the decode.
        Dim scripts = Text.RegularExpressions.Regex.Matches(page, "src=""(/ScriptResource\.axd[^""]+)""")
        Assert.NotEmpty(scripts)
        For Each script As Text.RegularExpressions.Match In scripts
            Assert.Equal(HttpStatusCode.OK, _client.GetAsync(WebUtility.HtmlDecode(script.Groups(1).Value)).Result.StatusCode)
        Next

        ' ParseDelta also writes the delta's new hidden fields into fields, so the unticking
        ' postback builds on the ticked state.
        Dim ticked As Dictionary(Of String, String) = SiteFixture.ParseDelta(Html(PostBack(fields, "IAgreeCheckbox", True, True)), fields)
        Assert.StartsWith("<a id=""StartButton"" class=""stLink2"" OnClick="""" href=""javascript:__doPostBack(&#39;StartButton&#39;,&#39;&#39;)""",
                          ticked("updatePanel|StartButtonPanel"))

        Dim unticked As Dictionary(Of String, String) = SiteFixture.ParseDelta(Html(PostBack(fields, "IAgreeCheckbox", False, True)), fields)
        Assert.Contains("class=""aspNetDisabled stLink2_Disabled""", unticked("updatePanel|StartButtonPanel"))
        Assert.DoesNotContain("href", unticked("updatePanel|StartButtonPanel"))
    End Sub

    <Fact>
    Public Sub Start_AfterTickingRedirectsHome()
        Dim fields As Dictionary(Of String, String) = SiteFixture.HiddenFields(Html(GetPage("?OldBuildNo=8300")))
        ' Merging the delta's hidden fields means the full postback carries the state in which
        ' Start is enabled.
        SiteFixture.ParseDelta(Html(PostBack(fields, "IAgreeCheckbox", True, True)), fields)

        AssertRedirectsHome(PostBack(fields, "StartButton", True, False))
    End Sub

    <Fact>
    Public Sub Print_CallsPrintWindowThatTheHeadDefines()
        Dim page As String = Html(GetPage("?OldBuildNo=8300"))

        ' The print link runs Print_Window, which has to be defined in the head.
        Assert.Contains("<a id=""PrintButton"" class=""stLink2"" onclick=""Print_Window();""", page)
        Assert.Contains("function Print_Window() {", page.Substring(0, page.IndexOf("</head>")))
    End Sub

    <Fact>
    Public Sub CutOffs_NewBuildNotificationsFrom8000AndCleanupBefore8627()
        ' Below 8000, New Build notifications are kept.
        GetPage("?OldBuildNo=7999")
        Assert.Equal("New Build,Password Expiry", _site.Sql("SELECT group_concat(NotificationType) FROM Notifications"))

        File.WriteAllText(_site.SitePath("images/folder.png"), "old")
        ' From 8627 on, the old-file cleanup is skipped, so folder.png survives.
        AssertRedirectsHome(GetPage("?OldBuildNo=8627"))
        Assert.True(File.Exists(_site.SitePath("images/folder.png")))
    End Sub

    <Fact>
    Public Sub Notes_FirstAndLastCases()
        ' From 6999 all fourteen notes are shown; from 8488 only the later 8491.
        Assert.Equal(14, Notes(Html(GetPage("?OldBuildNo=6999"))).Length)
        Assert.Equal({"8491"}, Notes(Html(GetPage("?OldBuildNo=8488"))))
    End Sub

    <Fact>
    Public Sub NonNumericOldBuildNo_EndsInAnError()
        ' An OldBuildNo that is not a number ends in a 500 rather than a page.
        Assert.Equal(HttpStatusCode.InternalServerError, GetPage("?OldBuildNo=abc").StatusCode)
    End Sub

End Class
