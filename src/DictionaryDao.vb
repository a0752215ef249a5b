''' <summary>
''' Reads the dictionary of the prediction and the conversion.
''' </summary>
Public Class DictionaryDao
    Inherits BaseDao

    ''' <summary>
    ''' The entries whose Kana starts with the reading; a wildcard in the reading matches only
    ''' itself.
    ''' </summary>
    Public Function GetPredictions(ByVal reading As String) As List(Of PredictionInfo)
        Return Me.Find("SELECT ID, Kana, Kanji FROM Dictionary WHERE Kana GLOB @reading ORDER BY Kana, ID", Me.LikeEscape(reading) & "*")
    End Function

    ''' <summary>
    ''' The entries whose Kana is the reading.
    ''' </summary>
    Public Function GetConversions(ByVal reading As String) As List(Of PredictionInfo)
        Return Me.Find("SELECT ID, Kana, Kanji FROM Dictionary WHERE Kana = @reading ORDER BY ID", reading)
    End Function

    Private Function Find(ByVal sql As String, ByVal reading As String) As List(Of PredictionInfo)
        Dim entries As New List(Of PredictionInfo)
        Me.Execute("辞書を読み込めませんでした。", sql, _
                   Sub(reader) entries.Add(New PredictionInfo(reader.GetInt32(0), reader.GetString(1), reader.GetString(2))), _
                   "@reading", reading)
        Return entries
    End Function

End Class
