Imports Microsoft.Data.Sqlite

Public Class BaseDao

    ''' <summary>
    ''' Returns a new, unopened connection on each call, and the caller opens and disposes it.
    ''' </summary>
    Protected Function getConnection() As SqliteConnection
        Return New SqliteConnection(My.Settings.ConnectionString)
    End Function

    ''' <summary>
    ''' Brackets each LIKE wildcard so it matches literally, e.g. "50%" becomes "50[%]".
    ''' </summary>
    Protected Function LikeEscape(param As String) As String
        '先に[をreplaceしないと[が複合してしまう
        param = Replace(param, "[", "[[]")
        param = Replace(param, "?", "[?]")
        param = Replace(param, "_", "[_]")
        param = Replace(param, "*", "[*]")
        param = Replace(param, "%", "[%]")
        param = Replace(param, "#", "[#]")
        Return param
    End Function

    ''' <summary>
    ''' Runs the SQL with its parameters, given as name and value pairs, and hands each row that
    ''' it reads to read. A database failure is thrown as a SpeechSupportException with the
    ''' message.
    ''' </summary>
    Protected Sub Execute(ByVal message As String, ByVal sql As String, ByVal read As Action(Of SqliteDataReader), ByVal ParamArray parameters As Object())
        Try
            Using connection As SqliteConnection = Me.getConnection(), command As SqliteCommand = connection.CreateCommand()
                connection.Open()
                command.CommandText = sql
                For i As Integer = 0 To parameters.Length - 1 Step 2
                    command.Parameters.AddWithValue(CStr(parameters(i)), parameters(i + 1))
                Next
                Using reader As SqliteDataReader = command.ExecuteReader()
                    Do While reader.Read()
                        read(reader)
                    Loop
                End Using
            End Using
        Catch ex As SqliteException
            Throw New SpeechSupportException(message, ex)
        End Try
    End Sub

End Class
