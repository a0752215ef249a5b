Imports SpeechSupport.Tests.TestSetup

''' <summary>
''' Checks free sentences and scene phrases. Buttons are clicked through TestSetup.Click and menu
''' items with PerformClick. A second MainForm on the same database copy shows what was stored,
''' apart from the open form.
''' </summary>
Public Class SentenceTests
    Inherits MainFormTest

    ' A sentence saved into a slot shows there, loads back, goes with delete, and the
    ' database keeps each change.
    <Test()> _
    Public Sub FreeSentenceIsSavedLoadedAndDeleted()
        form.txtSpeechText.Text = "水をください"
        Click(form.btnRecord)
        ' With the text set and Record clicked, the menu item for slot 3 saves the text into that
        ' slot.
        form.tsmiFreeSentence3.PerformClick()
        Assert.That(form.rdoFreeSentence3.Text, [Is].EqualTo("3: 水をください"))
        Assert.That(form.tsmiFreeSentence3.Text, [Is].EqualTo("3: 水をください"))

        ' A new form reads the slots from the database, so this shows that the save was stored.
        Using again As New MainForm()
            Assert.That(again.rdoFreeSentence3.Text, [Is].EqualTo("3: 水をください"))
        End Using
        Click(form.btnClear)
        ' Slot 3 is chosen first, because Edit loads the selected slot into the cleared text.
        Click(form.rdoFreeSentence3)
        Click(form.btnEditFreeSentence)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("水をください"))

        ' Slot 3 is still selected, so Unrecord empties it, leaving only its number.
        Click(form.btnUnrecord)
        Assert.That(form.rdoFreeSentence3.Text, [Is].EqualTo("3: "))
        Using again As New MainForm()
            Assert.That(again.tsmiFreeSentence3.Text, [Is].EqualTo("3: "))
        End Using
    End Sub

    <Test()> _
    Public Sub NoSlotSelectedOrNoTextShowsAMessageAndChangesNothing()
        ' Each of the three actions opens a message box, which RunClosingWindows closes and
        ' records in order.
        Dim messages As List(Of String) = RunClosingWindows( _
            Sub()
                Click(form.btnEditFreeSentence)
                Click(form.btnUnrecord)
                form.tsmiFreeSentence1.PerformClick()
            End Sub)
        Assert.That(messages, [Is].EqualTo(New String() {"フリー文を選んでください。", "フリー文を選んでください。", "登録する文章がありません。"}))
        Assert.That(form.rdoFreeSentence1.Text, [Is].EqualTo("1: "))
        Assert.That(form.txtSpeechText.Text, [Is].Empty)
    End Sub

    ' A scene phrase goes in at the caret.
    <Test()> _
    Public Sub ScenePhraseIsInsertedAtTheCaret()
        Assert.That(form.lsvScene.Items(2).Text, [Is].EqualTo("トイレに行きたいです。"))
        form.txtSpeechText.Text = "あい"
        ' Puts the caret between あ and い, with nothing selected.
        form.txtSpeechText.Select(1, 0)
        form.tbcInputPanel.SelectedTab = form.tbpScene
        form.lsvScene.Items(2).Selected = True
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("あトイレに行きたいです。い"))
        ' The list is expected to have no selection left after the phrase is inserted.
        Assert.That(form.lsvScene.SelectedItems.Count, [Is].EqualTo(0))
    End Sub

End Class
