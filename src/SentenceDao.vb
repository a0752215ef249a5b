''' <summary>
''' Reads and writes the free sentences and reads the scene phrases.
''' </summary>
Public Class SentenceDao
    Inherits BaseDao

    Private Const FAILURE_MESSAGE As String = "文章を読み書きできませんでした。"

    ''' <summary>
    ''' The sentence of each free-sentence slot by its kind (1 to 15), "" for an empty slot.
    ''' </summary>
    Public Function GetFreeSentences() As Dictionary(Of Integer, String)
        Dim sentences As New Dictionary(Of Integer, String)
        Me.Execute(FAILURE_MESSAGE, "SELECT Kind, Sentence FROM FreeSentence ORDER BY Kind", _
                   Sub(reader) sentences.Add(reader.GetInt32(0), reader.GetString(1)))
        Return sentences
    End Function

    Public Sub SaveFreeSentence(ByVal kind As Integer, ByVal sentence As String)
        Me.Execute(FAILURE_MESSAGE, "UPDATE FreeSentence SET Sentence = @sentence WHERE Kind = @kind", Nothing, _
                   "@sentence", sentence, "@kind", kind)
    End Sub

    Public Sub DeleteFreeSentence(ByVal kind As Integer)
        Me.Execute(FAILURE_MESSAGE, "UPDATE FreeSentence SET Sentence = '' WHERE Kind = @kind", Nothing, "@kind", kind)
    End Sub

    Public Function GetScenes() As List(Of String)
        Dim scenes As New List(Of String)
        Me.Execute(FAILURE_MESSAGE, "SELECT Sentence FROM Scene ORDER BY ID", Sub(reader) scenes.Add(reader.GetString(0)))
        Return scenes
    End Function

End Class
