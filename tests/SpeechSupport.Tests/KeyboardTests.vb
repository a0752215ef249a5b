Imports SpeechSupport.Tests.TestSetup

''' <summary>
''' Exercises the on-screen keyboard by clicking its buttons in order through the inherited Press,
''' then checks the speech text box, its caret and the kana labels. Each test gets a new, shown,
''' empty MainForm from MainFormTest, so each expected string is the whole text.
''' </summary>
Public Class KeyboardTests
    Inherits MainFormTest

    ' The 10-key rotates through its line, ゛ converts, and another key starts anew.
    <Test()> _
    Public Sub TenKeyRotatesThroughItsLine()
        ' Three presses of the か-line key rotate か, き, く in place, so the text holds one
        ' character, not three.
        Press(form.btnHiraLineKa, form.btnHiraLineKa, form.btnHiraLineKa)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("く"))
        ' The two labels are expected to show the first and fifth kana of the line just used.
        Assert.That(form.lblHira1.Text & form.lblHira5.Text, [Is].EqualTo("かこ"))
        Press(form.btnHiraDakuten)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ぐ"))
        ' Another key ends the rotation: あ is inserted as a new character, and the next か press
        ' starts again at か instead of going on from ぐ.
        Press(form.btnHiraLineA, form.btnHiraLineKa)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ぐあか"))
    End Sub

    <Test()> _
    Public Sub RotationWrapsRoundTheLineAndStopsAfterAnotherKey()
        ' Four presses land back on や, so the rotation wraps after the line's last kana.
        Press(form.btnHiraLineYa, form.btnHiraLineYa, form.btnHiraLineYa, form.btnHiraLineYa)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("や"))
        ' Moving the caret left and right in between also ends the rotation, so the next press
        ' appends a new や.
        Press(form.btnLeft1, form.btnRight1, form.btnHiraLineYa)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("やや"))
    End Sub

    <Test()> _
    Public Sub DakutenCyclesTheFormsAndLeavesOtherCharactersAlone()
        ' ゛ cycles は, ば, ぱ and back to は.
        Press(form.btnHiraLineHa, form.btnHiraDakuten)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ば"))
        Press(form.btnHiraDakuten)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ぱ"))
        Press(form.btnHiraDakuten)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("は"))
        ' Three わ-line presses give ん, which ゛ leaves as it is.
        Press(form.btnHiraLineWa, form.btnHiraLineWa, form.btnHiraLineWa, form.btnHiraDakuten)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("はん"))
    End Sub

    <Test()> _
    Public Sub KatakanaModeInsertsAndRotatesKatakana()
        ' The first button turns katakana on, so the た line rotates in katakana, and ゛ turns the
        ' result into ッ.
        Press(form.btnHiraToKana1, form.btnHiraLineTa, form.btnHiraLineTa, form.btnHiraLineTa, form.btnHiraDakuten)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ッ"))
        ' Pressing the same button again turns katakana off, so the next た is hiragana.
        Press(form.btnHiraToKana1, form.btnHiraLineTa)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ッた"))
    End Sub

    ' The 50-on keys insert their kana, katakana while it is on.
    <Test()> _
    Public Sub FiftyOnKeysInsertTheirKana()
        ' The convert key acts on the character just inserted: こ becomes ご, and after katakana is
        ' on, ア becomes ァ.
        Press(form.btnHiraKo, form.btnHiraCharConvert, form.btnHiraToKana2, form.btnHiraA, form.btnHiraCharConvert)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("ごァ"))
    End Sub

    ' Letters in the chosen case.
    <Test()> _
    Public Sub AlphabetKeysInsertTheirLetterInTheChosenCase()
        ' The first A comes before small letters are chosen, so it is uppercase.
        Press(form.btnA, form.rbtnAlphaSmall, form.btnA, form.btnB)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("Aab"))
    End Sub

    ' The editing keys.
    <Test()> _
    Public Sub EditingKeysEditTheTextAtTheCaret()
        ' The text is あいう, a line break and え, with the caret at the end, index 6 (three kana, CR
        ' and LF, one kana).
        Press(form.btnHiraA, form.btnHiraI, form.btnHiraU, form.btnEnter3, form.btnHiraE)
        Press(form.btnUp3)
        ' Up keeps the column: え sits at column 1 of the second line, so the caret goes to index
        ' 1.
        Assert.That(form.txtSpeechText.SelectionStart, [Is].EqualTo(1))
        Press(form.btnDown4, form.btnLeft4, form.btnLeft4)
        ' Down returns to 6, and the two lefts give 5 and then 3, because one step crosses the CR
        ' LF pair.
        Assert.That(form.txtSpeechText.SelectionStart, [Is].EqualTo(3))
        ' From 3, BackSpace removes う, Delete removes the whole line break, and Space goes in
        ' between, giving あい え.
        Press(form.btnBackSpace1, form.btnDelete1, form.btnSpace1)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("あい え"))
        ' With nothing selected, Copy puts the whole text on the clipboard.
        Press(form.btnCopy1)
        Assert.That(Clipboard.GetText(), [Is].EqualTo("あい え"))
        ' The selection covers い and the space, and Delete removes both of them.
        form.txtSpeechText.Select(1, 2)
        Press(form.btnDelete1)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("あえ"))
        ' Clear is expected to empty the text and also turn katakana off, as the next あ shows.
        Press(form.btnHiraToKana1, form.btnClear)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo(""))
        Press(form.btnHiraLineA)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo("あ"))
        ' Close disposes the form, and the fixture's TearDown then disposes it once more.
        Press(form.btnClose)
        Assert.That(form.IsDisposed, [Is].True)
    End Sub

    <Test()> _
    Public Sub BackSpaceAndDeleteOnAnEmptyTextAreHarmless()
        Press(form.btnBackSpace1, form.btnDelete1, form.btnLeft1, form.btnUp1)
        Assert.That(form.txtSpeechText.Text, [Is].EqualTo(""))
    End Sub

End Class
