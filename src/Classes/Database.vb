Namespace Passwordstate

    ''' <summary>
    ''' Runs statements on the application's database, named by the connection string
    ''' "Database" in web.config.
    ''' </summary>
    Friend Module Database

        Friend Sub ExecuteNonQuery(ByVal sql As String, ParamArray parameters As SqliteParameter())
            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                connection.Open()
                Using command As New SqliteCommand(sql, connection)
                    command.Parameters.AddRange(parameters)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Module

End Namespace
