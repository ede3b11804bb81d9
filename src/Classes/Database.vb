Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Passwordstate

    ''' <summary>
    ''' Opens a connection of its own for each call, with the connection string named Database in
    ''' web.config. Values are passed as parameters, in pairs of name and value.
    ''' </summary>
    Friend Module Database

        Private Function OpenCommand(ByVal sql As String, ByVal parameters As Object()) As SqliteCommand
            Dim conn As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
            conn.Open()
            Dim cmd As New SqliteCommand(sql, conn)
            For i As Integer = 0 To parameters.Length - 1 Step 2
                cmd.Parameters.AddWithValue(parameters(i), parameters(i + 1))
            Next
            Return cmd
        End Function

        Function Query(ByVal sql As String, ByVal ParamArray parameters As Object()) As DataTable
            Dim dt As New DataTable
            Using cmd As SqliteCommand = OpenCommand(sql, parameters), conn As SqliteConnection = cmd.Connection
                Using adapter As New SqliteDataAdapter(cmd)
                    adapter.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        Sub Execute(ByVal sql As String, ByVal ParamArray parameters As Object())
            Using cmd As SqliteCommand = OpenCommand(sql, parameters), conn As SqliteConnection = cmd.Connection
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Module

End Namespace
