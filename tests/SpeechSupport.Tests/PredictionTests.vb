Imports Microsoft.Data.Sqlite
Imports SpeechSupport.Tests.TestSetup

''' <summary>
''' Checks the prediction list: readings typed or settled by the IME, lookups through the keys and
''' DictionaryDao on the test's copy of the database, and database failures. Candidates reads what
''' the list shows, and Execute changes the copy directly to tell database results apart from a kept
''' list.
''' </summary>
Public Class PredictionTests
    Inherits MainFormTest

    Private Function Candidates() As String()
        ' Keeps the display order, so each assertion also checks the order of the candidates.
        Return Me.form.lsvPrediction.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray()
    End Function

    Private Sub Execute(ByVal sql As String)
        ' Opens a new connection to this test's copy on each call, and Using disposes the command
        ' and the connection.
        Using connection As New SqliteConnection("Data Source=" & Me.database), command As SqliteCommand = connection.CreateCommand()
            connection.Open()
            command.CommandText = sql
            command.ExecuteNonQuery()
        End Using
    End Sub

    ' Typing a reading lists its words when the timer ticks, and a chosen word takes the
    ' place of the reading.
    <Test()> _
    Public Sub TypedReadingListsItsWordsAndAChosenOneReplacesIt()
        ' The reading is only あつ on the second line; the お before the line break is not part of
        ' it.
        Press(form.btnHiraO, form.btnEnter3, form.btnHiraA, form.btnHiraTu)
        ' Candidates appear on a timer tick, so WaitFor pumps messages for up to two seconds.
        Assert.That(WaitFor(Function() form.lsvPrediction.Items.Count > 0), [Is].True)
        Assert.That(Candidates(), [Is].EqualTo(New String() {"暑い", "熱い"}))
        ' Selecting 熱い replaces only あつ, keeps お and the line break, and empties the list.
        form.lsvPrediction.Items(1).Selected = True
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("お" & Environment.NewLine & "熱い"))
        Assert.That(Candidates(), [Is].Empty)
        Press(form.btnPredictionConversion3)
        Assert.That(Candidates(), [Is].Empty)
    End Sub

    ' The reading that the IME settles is predicted from as a typed one.
    <Test()> _
    Public Sub ReadingFromTheImeListsItsWords()
        ' Calling OnResultReading directly hands the text box a reading that the IME settled.
        form.txtSpeechText.OnResultReading("くすり")
        Assert.That(WaitFor(Function() form.lsvPrediction.Items.Count > 0), [Is].True)
        Assert.That(Candidates(), [Is].EqualTo(New String() {"薬"}))
    End Sub

    ' The dictionary key lists the exact readings only.
    <Test()> _
    Public Sub DictionaryConversionListsTheExactReadingOnly()
        ' The prediction key lists at once, without the timer, every word whose reading starts
        ' with あい.
        Press(form.btnHiraA, form.btnHiraI, form.btnPredictionConversion3)
        Assert.That(Candidates(), [Is].EqualTo(New String() {"愛", "挨拶"}))
        ' The dictionary key drops 挨拶, whose reading only starts with あい.
        Press(form.btnDictionaryConversion3)
        Assert.That(Candidates(), [Is].EqualTo(New String() {"愛"}))
        form.lsvPrediction.Items(0).Selected = True
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("愛"))
    End Sub

    <Test()> _
    Public Sub AWildcardInTheReadingMatchesOnlyItself()
        ' Each reading holds %, _ or [, which pattern matching can treat as special, so each
        ' prefix must return its own row alone.
        Execute("INSERT INTO Dictionary (Kana, Kanji) VALUES ('あ%い', '百分'), ('あ_', '下線'), ('あ[い', '括弧')")
        Dim dao As New DictionaryDao()
        Assert.That(dao.GetPredictions("あ%").Select(Function(entry) entry.Kanji), [Is].EqualTo(New String() {"百分"}))
        Assert.That(dao.GetPredictions("あ_").Select(Function(entry) entry.Kanji), [Is].EqualTo(New String() {"下線"}))
        Assert.That(dao.GetPredictions("あ[").Select(Function(entry) entry.Kanji), [Is].EqualTo(New String() {"括弧"}))
    End Sub

    <Test()> _
    Public Sub ASecondLookupOfAReadingComesFromTheKeptList()
        Press(form.btnHiraLineKa, form.btnPredictionConversion1)
        Assert.That(Candidates(), [Is].EqualTo(New String() {"家族", "紙", "髪", "看護師"}))
        ' After the table is emptied, the same four words come back, so a second lookup of か does
        ' not query the database again.
        Execute("DELETE FROM Dictionary")
        Press(form.btnEscape1, form.btnHiraLineKa, form.btnPredictionConversion1)
        Assert.That(Candidates(), [Is].EqualTo(New String() {"家族", "紙", "髪", "看護師"}))
    End Sub

    ' A database failure is shown as its message and the program goes on.
    <Test()> _
    Public Sub AMissingDatabaseIsShownAndTheFormStaysOpen()
        IO.File.Delete(Me.database)
        ' Clears the pooled connections so that no open one outlives the deleted file.
        SqliteConnection.ClearAllPools()
        ' RunClosingWindows closes the message box, so the click returns and its text is
        ' collected.
        Dim messages As List(Of String) = RunClosingWindows(Sub() Press(form.btnHiraLineKa, form.btnDictionaryConversion1))
        Assert.That(messages, [Is].EqualTo(New String() {"辞書を読み込めませんでした。"}))
        Assert.That(form.Visible, [Is].True)
    End Sub

    <Test()> _
    Public Sub AFormattedErrorMessageTakesEveryArgument()
        Dim args As Object() = {"b", "c"}
        ' "a" fills {0} and the array's elements fill {1} and {2}; the overloads with Me and True
        ' must build the same message.
        Assert.That(New SpeechSupportException("{0}{1}{2}", "a", args).Message, [Is].EqualTo("abc"))
        Assert.That(New SpeechSupportException("{0}{1}{2}", "a", args, Me).Message, [Is].EqualTo("abc"))
        Assert.That(New SpeechSupportException("{0}{1}{2}", "a", args, Me, True).Message, [Is].EqualTo("abc"))
    End Sub

End Class
