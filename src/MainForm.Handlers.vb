' Handles the events of the main form of a text-to-speech aid, where text is built in
' txtSpeechText from on-screen keyboards (a kana 10-key, a table of hiragana and an alphabet),
' from the IME, from scene phrases and from fifteen stored free-sentence slots, and is then read
' aloud by voice. Key handlers edit the text box through InputCharacter and InsertText, then call
' SetReading, which records the reading typed so far in predictionInputReading and restarts
' PredictionStartTimer. When the timer ticks, ShowPredictions asks dictDao for candidates, caches
' them in fixtxtList and lists them in lsvPrediction. Choosing a candidate replaces the reading
' before the caret. Further shared state is canRotate and lastClickedButton for cycling a 10-key,
' and speechStartPosition and historyText for relating speech events to the text. Database calls
' raise SpeechSupportException, which ShowError reports to the user before the form goes on.
Imports log4net
Imports System.Security.Permissions
Imports System.Windows.Forms
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region " Declarations "

    ''' <summary>
    ''' Shared by every instance of the form; ShowError writes database failures to it.
    ''' </summary>
    Private Shared ReadOnly logger As ILog = LogManager.GetLogger(GetType(MainForm))

    '予測変換を行うか否か (入力設定)
    Private usePrediction As Boolean = True

#End Region

#Region " Page Translation FreeSentence "

    ''' <summary>
    ''' Determines the selected free sentence
    ''' </summary>
    Private Function GetSelectedFreeSentenceKind() As Integer
        ' The number returned is the slot key used by sentDao; the checks run from 1 to 15, so the
        ' first checked button wins.
        If Me.rdoFreeSentence1.Checked Then
            Return 1
        ElseIf Me.rdoFreeSentence2.Checked Then
            Return 2
        ElseIf Me.rdoFreeSentence3.Checked Then
            Return 3
        ElseIf Me.rdoFreeSentence4.Checked Then
            Return 4
        ElseIf Me.rdoFreeSentence5.Checked Then
            Return 5
        ElseIf Me.rdoFreeSentence6.Checked Then
            Return 6
        ElseIf Me.rdoFreeSentence7.Checked Then
            Return 7
        ElseIf Me.rdoFreeSentence8.Checked Then
            Return 8
        ElseIf Me.rdoFreeSentence9.Checked Then
            Return 9
        ElseIf Me.rdoFreeSentence10.Checked Then
            Return 10
        ElseIf Me.rdoFreeSentence11.Checked Then
            Return 11
        ElseIf Me.rdoFreeSentence12.Checked Then
            Return 12
        ElseIf Me.rdoFreeSentence13.Checked Then
            Return 13
        ElseIf Me.rdoFreeSentence14.Checked Then
            Return 14
        ElseIf Me.rdoFreeSentence15.Checked Then
            Return 15
        End If

        ' -1 means no slot is selected; WithSelectedFreeSentence tests for this value.
        Return -1
    End Function

    ''' <summary>
    ''' Shows the saved sentences on the slots' buttons and menu items.
    ''' </summary>
    Private Sub ShowFreeSentences()
        Try
            ' The key builds the control names, e.g. key 3 with "Hello" captions both
            ' rdoFreeSentence3 and tsmiFreeSentence3 as "3: Hello".
            For Each slot As KeyValuePair(Of Integer, String) In Me.sentDao.GetFreeSentences()
                Me.FlowLayoutPanel2.Controls("rdoFreeSentence" & slot.Key).Text = slot.Key & ": " & slot.Value
                Me.cmsSaveCategory.Items("tsmiFreeSentence" & slot.Key).Text = slot.Key & ": " & slot.Value
            Next
        Catch ex As SpeechSupportException
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub btnRecord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRecord.Click
        ' Drops the slot menu just below the button's lower-left corner; the chosen item is
        ' handled by tsmiFreeSentence_Click.
        Me.cmsSaveCategory.Show(Me.btnRecord, New Point(0, Me.btnRecord.Height))
    End Sub

    ''' <summary>
    ''' Saves the text into the slot of the chosen menu item.
    ''' </summary>
    Private Sub tsmiFreeSentence_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiFreeSentence1.Click, _
            tsmiFreeSentence2.Click, tsmiFreeSentence3.Click, tsmiFreeSentence4.Click, tsmiFreeSentence5.Click, _
            tsmiFreeSentence6.Click, tsmiFreeSentence7.Click, tsmiFreeSentence8.Click, tsmiFreeSentence9.Click, _
            tsmiFreeSentence10.Click, tsmiFreeSentence11.Click, tsmiFreeSentence12.Click, tsmiFreeSentence13.Click, _
            tsmiFreeSentence14.Click, tsmiFreeSentence15.Click
        ' An empty text box is refused before the database is touched.
        If Me.txtSpeechText.Text = "" Then
            MessageBox.Show("登録する文章がありません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Try
            ' The slot number is the item's position in cmsSaveCategory plus one, not its name,
            ' e.g. the third item (index 2) saves into slot 3, so the fifteen items must come
            ' first in the menu, in order.
            Me.sentDao.SaveFreeSentence(Me.cmsSaveCategory.Items.IndexOf(DirectCast(sender, ToolStripItem)) + 1, Me.txtSpeechText.Text)
        Catch ex As SpeechSupportException
            Me.ShowError(ex)
        End Try
        ' Captions are refreshed even when the save failed, so they show what the database
        ' returns.
        Me.ShowFreeSentences()
    End Sub

    ''' <summary>
    ''' Puts the selected free sentence into the text box.
    ''' </summary>
    Private Sub btnEditFreeSentence_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditFreeSentence.Click
        Me.WithSelectedFreeSentence( _
            Sub(kind)
                ' The whole slot table is read again and indexed by the selected kind.
                Me.txtSpeechText.Text = Me.sentDao.GetFreeSentences()(kind)
                ' MoveCaret puts the caret at the end, scrolls to it and empties the reading, so
                ' the recalled text is not treated as typed input.
                Me.MoveCaret(Me.txtSpeechText.TextLength)
            End Sub)
    End Sub

    Private Sub btnUnrecord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnrecord.Click
        ' AddressOf binds DeleteFreeSentence of the current sentDao to the Action(Of Integer) the
        ' helper expects.
        Me.WithSelectedFreeSentence(AddressOf Me.sentDao.DeleteFreeSentence)
        ' Runs even when nothing was selected and the delete was skipped.
        Me.ShowFreeSentences()
    End Sub

    ''' <summary>
    ''' Hands the kind of the selected free sentence to the action, or asks the user to select one.
    ''' </summary>
    Private Sub WithSelectedFreeSentence(ByVal action As Action(Of Integer))
        ' A kind of -1 stops here with a prompt, so the action only ever receives a slot number
        ' from 1 to 15.
        Dim kind As Integer = Me.GetSelectedFreeSentenceKind()
        If kind = -1 Then
            MessageBox.Show("フリー文を選んでください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Catching here spares every caller its own handling of database failures raised by the
        ' action.
        Try
            action(kind)
        Catch ex As SpeechSupportException
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub ShowScenes()
        Try
            ' Each scene phrase becomes one item, in the order sentDao returns them.
            For Each scene As String In Me.sentDao.GetScenes()
                Me.lsvScene.Items.Add(scene)
            Next
        Catch ex As SpeechSupportException
            Me.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen scene phrase goes in at the caret.
    ''' </summary>
    Private Sub lsvScene_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsvScene.SelectedIndexChanged
        ' Clearing the selection at the end of this handler raises the event again with nothing
        ' selected; this guard ends that second call.
        If Me.lsvScene.SelectedItems.Count = 0 Then Return
        Me.InsertText(Me.lsvScene.SelectedItems(0).Text)
        ' An inserted phrase is settled text, so the reading starts again empty.
        Me.SetReading("")
        ' Clearing the selection lets the same phrase be chosen again at once.
        Me.lsvScene.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' Reset KeyboardInputPanel
    ''' </summary>
    Private Sub ResetKeyboardInputPanel()
        ' Ends any 10-key cycling so the next key press inserts a new character.
        Me.lastClickedButton = Nothing
        Me.canRotate = False
        Me.isKatakana = False

        ' Nothing as the argument puts every 10-key back to the first character of its line.
        Me.ResetKeyRotation(Nothing)

        Me.lblHira1.Text = ""
        Me.lblHira2.Text = ""
        Me.lblHira3.Text = ""
        Me.lblHira4.Text = ""
        Me.lblHira5.Text = ""

        ' The alphabet returns to capital letters; together with isKatakana above, the panel is
        ' back in its starting mode.
        Me.rbtnAlphaLarge.Checked = True

    End Sub

#End Region

#Region " Speech "

    ''' <summary>
    ''' Speaks the selection, or the whole text when nothing is selected.
    ''' </summary>
    Private Sub btnSpeechStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeechStart.Click
        ' Ends 10-key cycling so a later key press inserts a new character rather than replacing
        ' the one before the caret.
        Me.canRotate = False
        Dim text As String = Me.txtSpeechText.SelectedText
        ' The engine counts character positions from the start of the spoken string; voice_Word
        ' adds this offset to map them back to the text box.
        Me.speechStartPosition = Me.txtSpeechText.SelectionStart
        If text = "" Then
            text = Me.txtSpeechText.Text
            ' With no selection the whole text is spoken, so positions count from 0.
            Me.speechStartPosition = 0
        End If
        If text = "" Then Return
        ' Kept so voice_EndStream can put the caret after the spoken text.
        Me.historyText = text
        ' Async returns at once, so the form stays responsive and receives Word events; the purge
        ' flag drops any speech still in progress.
        Me.voice.Speak(text, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync Or SpeechLib.SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
    End Sub

    Private Sub btnSpeechPause_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeechPause.Click
        ' The Tag holds the button's current caption and so tells which action a click performs;
        ' SetPauseKey keeps Tag and Text equal.
        If CStr(Me.btnSpeechPause.Tag) = BTN_SPEECH_PAUSE_TAG Then
            Me.voice.Pause()
            Me.SetPauseKey(BTN_SPEECH_RESUME_TAG)
        Else
            Me.voice.Resume()
            Me.SetPauseKey(BTN_SPEECH_PAUSE_TAG)
        End If
    End Sub

    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            Me.btnSpeechPause_Click(Me.btnSpeechPause, EventArgs.Empty)
            ' Marks F1 as handled so it goes no further once it has toggled the pause.
            e.Handled = True
        End If
    End Sub

    Private Sub btnSpeechStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeechStop.Click
        ' Speaking an empty string with the purge flag drops the speech in progress.
        Me.voice.Speak(String.Empty, SpeechLib.SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
    End Sub

    Private Sub btnVoiceSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVoiceSetting.Click
        ' Shows the speech engine's own properties dialog, owned by this form's window and titled
        ' with the given caption.
        Me.voice.DisplayUI(Me.Handle.ToInt32(), "音声設定", "EngineProperties")
    End Sub

    Private Sub voice_StartStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object) Handles voice.StartStream
        ' Stays visible until voice_EndStream hides it.
        Me.picSpeaking.Visible = True
    End Sub

    ''' <summary>
    ''' Selects the character being spoken.
    ''' </summary>
    Private Sub voice_Word(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal CharacterPosition As Integer, ByVal Length As Integer) Handles voice.Word
        ' Example: speaking from a selection that starts at 10, a word at CharacterPosition 3 of
        ' length 2 selects characters 13 and 14.
        Me.txtSpeechText.Select(Me.speechStartPosition + CharacterPosition, Length)
    End Sub

    ''' <summary>
    ''' The speech ended, or was stopped or replaced: the voice goes on unpaused, and the caret
    ''' goes after the spoken text.
    ''' </summary>
    Private Sub voice_EndStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object) Handles voice.EndStream
        Me.picSpeaking.Visible = False
        ' A paused voice is resumed so the next Speak is not held paused, and the button returns
        ' to its pause caption.
        If CStr(Me.btnSpeechPause.Tag) = BTN_SPEECH_RESUME_TAG Then Me.voice.Resume()
        Me.SetPauseKey(BTN_SPEECH_PAUSE_TAG)
        ' Math.Min keeps the caret inside the text if it became shorter meanwhile, e.g. start 10,
        ' five characters spoken, text now 12 long: the caret goes to 12.
        Me.txtSpeechText.Select(Math.Min(Me.speechStartPosition + Len(Me.historyText), Me.txtSpeechText.TextLength), 0)
    End Sub

    Private Sub SetPauseKey(ByVal tag As String)
        Me.btnSpeechPause.Tag = tag
        Me.btnSpeechPause.Text = tag
    End Sub

#End Region

#Region " Setting "

    ''' <summary>
    ''' Opens the input settings with the current font sizes and prediction switch, and applies
    ''' them on OK.
    ''' </summary>
    Private Sub btnInputSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInputSetting.Click
        ' Using disposes the dialog on every path, including the early Return on cancel.
        Using dialog As New SettingDialog()
            ' CInt rounds to the nearest integer, with halves going to the even one, e.g. 10.5
            ' becomes 10 and 11.5 becomes 12.
            dialog.SpeechTextFontSize = CInt(Me.txtSpeechText.Font.Size)
            dialog.PredictionFontSize = CInt(Me.lsvPrediction.Font.Size)
            dialog.UsePrediction = Me.usePrediction
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return

            ' New Font objects keep each control's font family and take the chosen size.
            Me.txtSpeechText.Font = New Font(Me.txtSpeechText.Font.FontFamily, dialog.SpeechTextFontSize)
            Me.lsvPrediction.Font = New Font(Me.lsvPrediction.Font.FontFamily, dialog.PredictionFontSize)
            ' Lays the text box out in its cell again: Mono shrinks it to one line on a new font.
            Me.tlpSpeech.PerformLayout()
            ' The new switch takes effect at the next SetReading.
            Me.usePrediction = dialog.UsePrediction
            ' The soft keyboard shows only for that input method; otherwise focus goes to the text
            ' box so the IME or physical keyboard types into it.
            Me.tbcCharacterType.Visible = (dialog.Method = SettingDialog.InputMethod.SoftKeyboard)
            If Not Me.tbcCharacterType.Visible Then Me.txtSpeechText.Focus()
        End Using
    End Sub

#End Region

#Region " Prediction "

    ''' <summary>
    ''' The reading of the text that the IME settled: kept, and predicted from.
    ''' </summary>
    Private Sub txtSpeechText_ResultReading(ByVal sender As Object, ByVal reading As String) Handles txtSpeechText.ResultReading
        ' The settled reading is stored, and SetReading starts a prediction for it.
        Me.imeInputText = reading
        Me.SetReading(Me.imeInputText)
    End Sub

    Private Sub PredictionStartTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles PredictionStartTimer.Tick
        ' Stopped first so each restart from SetReading gives a single tick.
        Me.PredictionStartTimer.Stop()
        Me.ShowPredictions()
    End Sub

    Private Sub btnPredictionConversion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPredictionConversion1.Click, _
            btnPredictionConversion3.Click, btnPredictionConversion4.Click
        ' Asks for predictions now, without waiting for the timer, and ends 10-key cycling.
        Me.canRotate = False
        Me.PredictionStartTimer.Stop()
        Me.ShowPredictions()
    End Sub

    ''' <summary>
    ''' Lists the entries whose Kana is the reading.
    ''' </summary>
    Private Sub btnDictionaryConversion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDictionaryConversion1.Click, _
            btnDictionaryConversion3.Click, btnDictionaryConversion4.Click
        Me.canRotate = False
        Me.PredictionStartTimer.Stop()
        Try
            ' An empty reading clears the list without a query; dictionary results are not cached,
            ' unlike predictions.
            Me.ShowCandidates(If(Me.predictionInputReading = "", Nothing, Me.dictDao.GetConversions(Me.predictionInputReading)))
        Catch ex As SpeechSupportException
            Me.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the entries whose Kana starts with the reading, kept in fixtxtList by reading.
    ''' </summary>
    Private Sub ShowPredictions()
        Dim predictions As List(Of PredictionInfo) = Nothing
        Try
            ' TryGetValue fills predictions on a hit, so the database is asked once per reading;
            ' nothing here removes entries, so a reading keeps its first results while the form
            ' lives. An empty reading leaves predictions Nothing and the list is cleared.
            If Me.predictionInputReading <> "" AndAlso Not Me.fixtxtList.TryGetValue(Me.predictionInputReading, predictions) Then
                predictions = Me.dictDao.GetPredictions(Me.predictionInputReading)
                ' Reached only after TryGetValue missed, so Add never meets a duplicate key.
                Me.fixtxtList.Add(Me.predictionInputReading, predictions)
            End If
            Me.ShowCandidates(predictions)
        Catch ex As SpeechSupportException
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub ShowCandidates(ByVal candidates As List(Of PredictionInfo))
        ' Cleared first, so Nothing or an empty list leaves no old candidates behind.
        Me.lsvPrediction.Items.Clear()
        If candidates Is Nothing Then Return
        For Each candidate As PredictionInfo In candidates
            ' The label text is shown, and the whole PredictionInfo goes into Tag so the selection
            ' handler can insert its Kanji.
            Me.lsvPrediction.Items.Add(candidate.KanjiForLabel).Tag = candidate
        Next
    End Sub

    ''' <summary>
    ''' The chosen candidate takes the place of the reading before the caret.
    ''' </summary>
    Private Sub lsvPrediction_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsvPrediction.SelectedIndexChanged
        If Me.lsvPrediction.SelectedItems.Count = 0 Then Return
        Dim candidate As PredictionInfo = DirectCast(Me.lsvPrediction.SelectedItems(0).Tag, PredictionInfo)
        Dim position As Integer = Me.txtSpeechText.SelectionStart
        ' Example: text "きょう" with the caret at 3 and reading "きょう" selects positions 0 to 3 for
        ' replacement; Math.Min keeps the start at or above 0 when the reading is longer than the
        ' text before the caret.
        Dim length As Integer = Math.Min(Len(Me.predictionInputReading), position)
        Me.txtSpeechText.Select(position - length, length)
        Me.InsertText(candidate.Kanji)
        ' Clearing raises this event again with nothing selected, which the guard at the top ends.
        Me.lsvPrediction.Items.Clear()
        ' The candidate settles the input, so the reading starts again empty.
        Me.SetReading("")
    End Sub

    Private Sub btnPredictionScrollUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPredictionScrollUp.Click
        ' WM_VSCROLL with SB_LINEUP scrolls by one line, as the scroll bar's arrow does; the other
        ' three scroll buttons work the same way.
        SendMessage(Me.lsvPrediction.Handle, WM_VSCROLL, New IntPtr(SB_LINEUP), IntPtr.Zero)
    End Sub

    Private Sub btnPredictionScrollDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPredictionScrollDown.Click
        SendMessage(Me.lsvPrediction.Handle, WM_VSCROLL, New IntPtr(SB_LINEDOWN), IntPtr.Zero)
    End Sub

    Private Sub btnSpeechScrollUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeechScrollUp.Click
        SendMessage(Me.txtSpeechText.Handle, WM_VSCROLL, New IntPtr(SB_LINEUP), IntPtr.Zero)
    End Sub

    Private Sub btnSpeechScrollDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeechScrollDown.Click
        SendMessage(Me.txtSpeechText.Handle, WM_VSCROLL, New IntPtr(SB_LINEDOWN), IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Shows a database failure to the user and logs it; the program goes on.
    ''' </summary>
    Private Sub ShowError(ByVal ex As SpeechSupportException)
        ' The exception is logged with its stack trace before the modal message; the caller
        ' carries on afterwards.
        logger.Error(ex.Message, ex)
        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

#End Region

#Region " Keyboard "

    ''' <summary>
    ''' かな10キー: the first press inserts the first character of the key's line, each further
    ''' press of the same key replaces it with the next one, round the line.
    ''' </summary>
    Private Sub btnHiraLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHiraLineA.Click, btnHiraLineKa.Click, _
            btnHiraLineSa.Click, btnHiraLineTa.Click, btnHiraLineNa.Click, btnHiraLineHa.Click, btnHiraLineMa.Click, _
            btnHiraLineYa.Click, btnHiraLineRa.Click, btnHiraLineWa.Click, btnHiraKutouten.Click
        Dim button As MobileKeyboardButton = DirectCast(sender, MobileKeyboardButton)
        ' Cycling happens only when this same key was the last one pressed and nothing since has
        ' set canRotate to False (InsertText, MoveCaret, speaking, conversion and others do).
        If Me.canRotate AndAlso button Is Me.lastClickedButton Then
            button.Rotate()
            ' Example: pressing the first key of a line three times inserts its first character,
            ' then replaces it with the second, then the third.
            Me.ReplaceCharacterBeforeCaret(Me.ToInputCharacter(button.CurrentCharacter))
        Else
            ' Every other key goes back to its first character, so switching keys starts each line
            ' afresh.
            Me.ResetKeyRotation(Nothing)
            Me.InputCharacter(Me.ToInputCharacter(button.CurrentCharacter))
        End If
        ' Set after InputCharacter, whose InsertText sets canRotate to False; reversing this order
        ' would stop cycling altogether.
        Me.lastClickedButton = button
        Me.canRotate = True

        Dim labels As KeyboardLabel() = {Me.lblHira1, Me.lblHira2, Me.lblHira3, Me.lblHira4, Me.lblHira5}
        For i As Integer = 0 To labels.Length - 1
            ' Labels past the end of the key's Characters are emptied.
            labels(i).Text = If(i < button.Characters.Length, button.Characters(i).ToString(), "")
        Next
    End Sub

    ''' <summary>
    ''' ゛゜小: turns the character before the caret into its next form (か→が→か, は→ば→ぱ→は).
    ''' </summary>
    Private Sub btnHiraDakuten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHiraDakuten.Click, btnHiraCharConvert.Click
        Dim position As Integer = Me.txtSpeechText.SelectionStart
        Dim converted As Char
        ' position > 0 guards the index; a character with no entry in ConversionList is left as it
        ' is.
        If position > 0 AndAlso Me.ConversionList.TryGetValue(Me.txtSpeechText.Text(position - 1), converted) Then
            Me.ReplaceCharacterBeforeCaret(converted)
        End If
        Me.canRotate = False
    End Sub

    Private Sub btnHiraToKana_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHiraToKana1.Click, btnHiraToKana2.Click
        ' Only characters typed afterwards change; text already entered keeps its kana.
        Me.isKatakana = Not Me.isKatakana
        Me.canRotate = False
    End Sub

    Private Sub btnHira_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHiraA.Click, btnHiraI.Click, btnHiraU.Click, _
            btnHiraE.Click, btnHiraO.Click, btnHiraKa.Click, btnHiraKi.Click, btnHiraKu.Click, btnHiraKe.Click, btnHiraKo.Click, _
            btnHiraSa.Click, btnHiraSi.Click, btnHiraSu.Click, btnHiraSe.Click, btnHiraSo.Click, btnHiraTa.Click, btnHiraTi.Click, _
            btnHiraTu.Click, btnHiraTe.Click, btnHiraTo.Click, btnHiraNa.Click, btnHiraNi.Click, btnHiraNu.Click, btnHiraNe.Click, _
            btnHiraNo.Click, btnHiraHa.Click, btnHiraHi.Click, btnHiraHu.Click, btnHiraHe.Click, btnHiraHo.Click, btnHiraMa.Click, _
            btnHiraMi.Click, btnHiraMu.Click, btnHiraMe.Click, btnHiraMo.Click, btnHiraYa.Click, btnHiraYu.Click, btnHiraYo.Click, _
            btnHiraRa.Click, btnHiraRi.Click, btnHiraRu.Click, btnHiraRe.Click, btnHiraRo.Click, btnHiraWa.Click, btnHiraWo.Click, _
            btnHiraN.Click
        ' The first character of the button's caption is the hiragana entered.
        Me.InputCharacter(Me.ToInputCharacter(DirectCast(sender, Button).Text(0)))
    End Sub

    Private Sub btnAlpha_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnA.Click, btnB.Click, btnC.Click, btnD.Click, _
            btnE.Click, btnF.Click, btnG.Click, btnH.Click, btnI.Click, btnJ.Click, btnK.Click, btnL.Click, btnM.Click, btnN.Click, _
            btnO.Click, btnP.Click, btnQ.Click, btnR.Click, btnS.Click, btnT.Click, btnU.Click, btnV.Click, btnW.Click, btnX.Click, _
            btnY.Click, btnZ.Click
        Dim letter As String = DirectCast(sender, Button).Text
        ' Captions are used as they stand unless small letters are chosen.
        If Me.rbtnAlphaSmall.Checked Then letter = letter.ToLower()
        Me.InputCharacter(letter)
    End Sub

    Private Sub btnEnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnter1.Click, btnEnter3.Click, btnEnter4.Click
        ' Environment.NewLine is CR LF, which is why MoveCaretByLine splits on LF and trims CR.
        Me.InsertText(Environment.NewLine)
        Me.SetReading("")
    End Sub

    Private Sub btnSpace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpace1.Click, btnSpace3.Click, btnSpace4.Click
        Me.InsertText(" ")
        Me.SetReading("")
    End Sub

    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeft1.Click, btnLeft3.Click, btnLeft4.Click
        Me.MoveCaret(Math.Max(Me.txtSpeechText.SelectionStart - 1, 0))
    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight1.Click, btnRight3.Click, btnRight4.Click
        Me.MoveCaret(Math.Min(Me.txtSpeechText.SelectionStart + 1, Me.txtSpeechText.TextLength))
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp1.Click, btnUp3.Click, btnUp4.Click
        Me.MoveCaretByLine(-1)
    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown1.Click, btnDown3.Click, btnDown4.Click
        Me.MoveCaretByLine(1)
    End Sub

    Private Sub btnBackSpace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackSpace1.Click, btnBackSpace3.Click, btnBackSpace4.Click
        ' With nothing selected, the character before the caret is selected so InsertText("")
        ' deletes it; an existing selection is deleted as it is.
        If Me.txtSpeechText.SelectionLength = 0 AndAlso Me.txtSpeechText.SelectionStart > 0 Then
            Me.txtSpeechText.Select(Me.txtSpeechText.SelectionStart - 1, 1)
        End If
        Me.InsertText("")
        ' The reading loses its last character too, so predictions follow the deletion.
        If Me.predictionInputReading <> "" Then
            Me.SetReading(Me.predictionInputReading.Substring(0, Me.predictionInputReading.Length - 1))
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete1.Click, btnDelete3.Click, btnDelete4.Click
        ' With nothing selected, the character after the caret is selected for deletion; at the
        ' end of the text nothing is.
        If Me.txtSpeechText.SelectionLength = 0 AndAlso Me.txtSpeechText.SelectionStart < Me.txtSpeechText.TextLength Then
            Me.txtSpeechText.SelectionLength = 1
        End If
        Me.InsertText("")
        Me.SetReading("")
    End Sub

    Private Sub btnEscape_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEscape1.Click, btnEscape3.Click, btnEscape4.Click
        Me.lsvPrediction.Items.Clear()
        Me.SetReading("")
        Me.ResetKeyboardInputPanel()
    End Sub

    ''' <summary>
    ''' Copies the selection, or the whole text when nothing is selected.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy1.Click, btnCopy3.Click, btnCopy4.Click
        Dim text As String = Me.txtSpeechText.SelectedText
        If text = "" Then text = Me.txtSpeechText.Text
        ' Clipboard.SetText throws on an empty string, so an empty text box copies nothing.
        If text <> "" Then Clipboard.SetText(text)
        Me.canRotate = False
        Me.SetReading("")
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Me.txtSpeechText.Clear()
        ' The escape handler also clears the candidates, the reading and the keyboard panel.
        Me.btnEscape_Click(sender, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts a typed character at the caret and adds it to the reading of the prediction.
    ''' </summary>
    Private Sub InputCharacter(ByVal character As String)
        Me.InsertText(character)
        ' The character is appended to the reading, so predictions cover everything typed since
        ' the input was last settled.
        Me.SetReading(Me.predictionInputReading & character)
    End Sub

    ''' <summary>
    ''' Inserts text at the caret, in place of the selection, and ends the rotation.
    ''' </summary>
    Private Sub InsertText(ByVal text As String)
        Me.canRotate = False
        ' Assigning SelectedText replaces the selection and leaves the caret after the new text,
        ' so consecutive inserts follow one another.
        Me.txtSpeechText.SelectedText = text
    End Sub

    ''' <summary>
    ''' Replaces the character before the caret, in the text and at the end of the reading.
    ''' </summary>
    Private Sub ReplaceCharacterBeforeCaret(ByVal character As String)
        ' Expects a character before the caret: at position 0, Select would get a negative start
        ' and throw.
        Me.txtSpeechText.Select(Me.txtSpeechText.SelectionStart - 1, 1)
        Me.txtSpeechText.SelectedText = character
        If Me.predictionInputReading <> "" Then
            ' The last character of the reading is swapped as well, so the reading keeps matching
            ' the text.
            Me.SetReading(Me.predictionInputReading.Substring(0, Me.predictionInputReading.Length - 1) & character)
        End If
    End Sub

    Private Sub MoveCaret(ByVal position As Integer)
        Me.canRotate = False
        Me.txtSpeechText.Select(position, 0)
        Me.txtSpeechText.ScrollToCaret()
        ' The text at the new caret position is not the typed reading, so it is emptied.
        Me.SetReading("")
    End Sub

    ''' <summary>
    ''' Moves the caret to its column in the line above (-1) or below (1), or to the end of that
    ''' line when it is shorter; on the first or last line it stays.
    ''' </summary>
    Private Sub MoveCaretByLine(ByVal direction As Integer)
        Dim lines As String() = Me.txtSpeechText.Text.Split(ControlChars.Lf)
        Dim position As Integer = Me.txtSpeechText.SelectionStart
        Dim line As Integer = 0
        Dim lineStart As Integer = 0
        Do While position > lineStart + lines(line).Length
            lineStart += lines(line).Length + 1
            line += 1
        Loop
        ' Clamping keeps the caret on the first or last line when there is none beyond.
        Dim target As Integer = Math.Min(Math.Max(line + direction, 0), lines.Length - 1)
        Dim targetStart As Integer = 0
        For i As Integer = 0 To target - 1
            targetStart += lines(i).Length + 1
        Next
        ' TrimEnd keeps the caret from landing between CR and LF. Continuing the example, moving
        ' up gives column min(2, 2) = 2, so the caret goes to 2, after "b".
        Me.MoveCaret(targetStart + Math.Min(position - lineStart, lines(target).TrimEnd(ControlChars.Cr).Length))
    End Sub

    ''' <summary>
    ''' Keeps the reading typed since the input was last settled and, while prediction is on,
    ''' lists its predictions when the timer ticks.
    ''' </summary>
    Private Sub SetReading(ByVal reading As String)
        Me.predictionInputReading = reading
        If Me.usePrediction Then
            ' Stop then Start restarts the interval, so candidates appear only after typing pauses
            ' for one full interval.
            Me.PredictionStartTimer.Stop()
            Me.PredictionStartTimer.Start()
        End If
    End Sub

    Private Function ToInputCharacter(ByVal character As Char) As String
        ' Converted only in katakana mode; ToKatakana leaves characters other than hiragana
        ' unchanged.
        If Me.isKatakana Then Return ToKatakana(character)
        Return character
    End Function


    ''' <summary>
    ''' Puts every 10-key button but the given one (all of them for Nothing) back to the first
    ''' character of its line.
    ''' </summary>
    Private Sub ResetKeyRotation(ByVal exceptButton As MobileKeyboardButton)
        For Each button As MobileKeyboardButton In New MobileKeyboardButton() {Me.btnHiraLineA, Me.btnHiraLineKa, Me.btnHiraLineSa, _
                Me.btnHiraLineTa, Me.btnHiraLineNa, Me.btnHiraLineHa, Me.btnHiraLineMa, Me.btnHiraLineYa, Me.btnHiraLineRa, _
                Me.btnHiraLineWa, Me.btnHiraKutouten}
            ' Each key but the one given (or every key for Nothing) returns to the first character
            ' of its line.
            If button IsNot exceptButton Then button.ResetRotation()
        Next
    End Sub

    ''' <summary>
    ''' Gives the katakana of a hiragana character, any other character as it is.
    ''' </summary>
    Private Shared Function ToKatakana(ByVal character As Char) As Char
        ' Hiragana from U+3041 to U+3096 sit 0x60 below their katakana, e.g. あ (U+3042) becomes ア
        ' (U+30A2).
        If character >= "ぁ"c AndAlso character <= "ゖ"c Then Return ChrW(AscW(character) + &H60)
        Return character
    End Function

#End Region

End Class
