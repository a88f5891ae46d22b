Namespace Passwordstate

    Public Class Upgrade

        ''' <summary>
        ''' Deletes every row of the debug info table.
        ''' </summary>
        Public Shared Sub EmptyDebugInfoTable()
            ExecuteNonQuery("DELETE FROM DebugInfo")
        End Sub

        ''' <summary>
        ''' Deletes the upgrade log named by the appSettings value UpgradeLogFile. A web.config from
        ''' before this build lacks the setting, and then there is no known log to delete. The value
        ''' is read from web.config itself, so a setting that BuildUpdate_ApplyWebConfigChanges has
        ''' just added counts before the application restarts.
        ''' </summary>
        Public Shared Sub DeleteUpgradeLogFile()
            Dim logFile As KeyValueConfigurationElement = WebConfigurationManager.OpenWebConfiguration("~").AppSettings.Settings("UpgradeLogFile")
            If logFile Is Nothing Then Return

            Dim logPath As String = System.Web.Hosting.HostingEnvironment.MapPath(logFile.Value)
            If System.IO.File.Exists(logPath) Then
                System.IO.File.Delete(logPath)
            End If
        End Sub

        ''' <summary>
        ''' Brings the site's web.config up to this build. It is saved only when a setting was
        ''' added, because a save restarts the application.
        ''' </summary>
        Public Shared Sub BuildUpdate_ApplyWebConfigChanges()
            Dim config As System.Configuration.Configuration = WebConfigurationManager.OpenWebConfiguration("~")
            If config.AppSettings.Settings("UpgradeLogFile") Is Nothing Then
                config.AppSettings.Settings.Add("UpgradeLogFile", "~/App_Data/upgradelog.txt")
                config.Save(ConfigurationSaveMode.Modified)
            End If
        End Sub

    End Class

End Namespace
