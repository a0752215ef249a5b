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

End Class
