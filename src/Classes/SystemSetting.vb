Namespace Passwordstate

    Public Class SystemSetting

        ''' <summary>
        ''' Turns the site's maintenance mode off.
        ''' </summary>
        Public Shared Sub DisableMaintenanceMode()
            ExecuteNonQuery("UPDATE SystemSettings SET MaintenanceMode = 0")
        End Sub

    End Class

End Namespace
