Imports System.IO
Imports System.Reflection
Imports SpeechSupport.Tests.TestSetup

''' <summary>
''' Checks speaking. The spoken text is expected on standard output, which SetUp redirects into a
''' StringWriter and TearDown restores, so each test can compare it. The caret and selection show
''' where the speech is, and picSpeaking shows while it runs.
''' </summary>
Public Class SpeechTests
    Inherits MainFormTest

    Private spoken As StringWriter
    ''' <summary>
    ''' Holds the original writer so that TearDown can restore it.
    ''' </summary>
    Private console As TextWriter

    <SetUp()> _
    Public Sub CaptureTheVoice()
        Me.console = System.Console.Out
        Me.spoken = New StringWriter()
        System.Console.SetOut(Me.spoken)
    End Sub

    <TearDown()> _
    Public Sub ReleaseTheVoice()
        System.Console.SetOut(Me.console)
    End Sub

    ' The text goes to the voice, and the picture shows while it speaks.
    <Test()> _
    Public Sub SpeakingHandsTheTextToTheVoiceAndShowsThePicture()
        form.txtSpeechText.Text = "こんにちは"
        Click(form.btnSpeechStart)
        ' One call to the voice yields the text and one line break.
        Assert.That(spoken.ToString(), [Is].EqualTo("こんにちは" & Environment.NewLine))
        Assert.That(WaitFor(Function() form.picSpeaking.Visible), [Is].True)
        Assert.That(WaitFor(Function() Not form.picSpeaking.Visible), [Is].True)
    End Sub

    <Test()> _
    Public Sub ASelectionIsSpokenAloneAndTheSpokenCharacterIsSelected()
        form.txtSpeechText.Text = "おはよう"
        ' Selects よう, indexes 2 and 3 of おはよう.
        form.txtSpeechText.Select(2, 2)
        Click(form.btnSpeechStart)
        Assert.That(spoken.ToString(), [Is].EqualTo("よう" & Environment.NewLine))
        ' While it speaks, the character being spoken is selected: う at index 3. After that the
        ' caret rests at 4, the end of the selection.
        Assert.That(WaitFor(Function() form.txtSpeechText.SelectionStart = 3 AndAlso form.txtSpeechText.SelectionLength = 1), [Is].True)
        Assert.That(WaitFor(Function() form.txtSpeechText.SelectionLength = 0), [Is].True)
        Assert.That(form.txtSpeechText.SelectionStart, [Is].EqualTo(4))
    End Sub

    <Test()> _
    Public Sub PauseResumesWithF1AndStopEndsAPausedSpeech()
        form.txtSpeechText.Text = "ありがとうございます"
        Click(form.btnSpeechStart)
        ' Waits until speaking has selected a character, so the pause lands mid-speech.
        Assert.That(WaitFor(Function() form.txtSpeechText.SelectionLength = 1), [Is].True)
        Click(form.btnSpeechPause)
        Assert.That(form.btnSpeechPause.Tag, [Is].EqualTo("再生 [F1]"))
        Dim pausedAt As Integer = form.txtSpeechText.SelectionStart
        ' While paused, the caret must not move for the whole two-second wait.
        Assert.That(WaitFor(Function() form.txtSpeechText.SelectionStart <> pausedAt), [Is].False)

        ' OnKeyDown is protected, so reflection raises F1 on the form as a key press would.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {New KeyEventArgs(Keys.F1)})
        Assert.That(form.btnSpeechPause.Tag, [Is].EqualTo("一時停止 [F1]"))
        Assert.That(WaitFor(Function() form.txtSpeechText.SelectionStart <> pausedAt), [Is].True)

        ' Pausing again before Stop checks that a paused speech can be ended and the pause label
        ' reset.
        Click(form.btnSpeechPause)
        Click(form.btnSpeechStop)
        Assert.That(form.picSpeaking.Visible, [Is].False)
        Assert.That(form.btnSpeechPause.Text, [Is].EqualTo("一時停止 [F1]"))
        form.txtSpeechText.Text = "はい"
        Click(form.btnSpeechStart)
        ' A new speech starts normally afterwards, reaching い at index 1 of はい.
        Assert.That(WaitFor(Function() form.txtSpeechText.SelectionStart = 1 AndAlso form.txtSpeechText.SelectionLength = 1), [Is].True)
    End Sub

    <Test()> _
    Public Sub AnEmptyTextSpeaksNothing()
        Click(form.btnSpeechStart)
        ' Nothing is spoken, so the picture never shows within the wait.
        Assert.That(WaitFor(Function() form.picSpeaking.Visible), [Is].False)
        Assert.That(spoken.ToString(), [Is].Empty)
    End Sub

    ' The voice's own settings.
    <Test()> _
    Public Sub VoiceSettingOpensTheVoicesOwnSettings()
        Click(form.btnVoiceSetting)
        Assert.That(spoken.ToString(), [Is].EqualTo("音声設定" & Environment.NewLine))
    End Sub

End Class
