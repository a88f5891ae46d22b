Namespace Passwordstate

    Public Class Notification

        ''' <summary>
        ''' Deletes every notification of the given type and leaves the others.
        ''' </summary>
        Public Shared Sub DeleteAllNotificationsByType(ByVal type As String)
            ExecuteNonQuery("DELETE FROM Notifications WHERE NotificationType = @NotificationType",
                            New SqliteParameter("@NotificationType", type))
        End Sub

    End Class

End Namespace
