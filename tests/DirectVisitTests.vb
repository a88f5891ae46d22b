Imports System.IO
Imports Xunit

''' <summary>A site whose web.config is from before this build: it lacks UpgradeLogFile.</summary>
Public Class OldWebConfigSite
    Inherits SiteFixture

    Public Sub New()
        ' Copies web.config without any line that mentions UpgradeLogFile, so the page has to add
        ' the setting itself.
        MyBase.New(lacksUpgradeLogFile:=True)
    End Sub
End Class

Public Class DirectVisitTests
    Inherits PageTests
    Implements IClassFixture(Of OldWebConfigSite)

    Public Sub New(site As OldWebConfigSite)
        MyBase.New(site)
    End Sub

    <Fact>
    Public Sub DirectVisit_RedirectsHomeAndCompletesWebConfigOnce()
        Dim webConfig As String = _site.SitePath("web.config")

        ' With no OldBuildNo at all, the page clears maintenance mode, keeps both notification
        ' types and adds the setting before it redirects.
        AssertRedirectsHome(GetPage())

        Assert.Equal("0", _site.Sql("SELECT MaintenanceMode FROM SystemSettings"))
        Assert.Equal("New Build,Password Expiry", _site.Sql("SELECT group_concat(NotificationType) FROM Notifications"))
        Assert.Contains("<add key=""UpgradeLogFile"" value=""~/App_Data/upgradelog.txt"" />", File.ReadAllText(webConfig))

        Dim written As Date = File.GetLastWriteTimeUtc(webConfig)
        _site.Sql("UPDATE SystemSettings SET MaintenanceMode = 1")

        ' With the setting now present, an empty OldBuildNo still clears maintenance mode, and
        ' web.config keeps its write time, so it is not saved a second time.
        AssertRedirectsHome(GetPage("?OldBuildNo="))

        Assert.Equal("0", _site.Sql("SELECT MaintenanceMode FROM SystemSettings"))
        Assert.Equal(written, File.GetLastWriteTimeUtc(webConfig))
    End Sub

End Class
