Imports SpeechSupport.Tests.TestSetup

''' <summary>
''' Checks the setting dialog. Setting clicks btnInputSetting inside RunClosingWindows, and its
''' callback, run from the timer while the modal dialog is open, reads the dialog's values, applies
''' the change and sets the result before the dialog is closed.
''' </summary>
Public Class SettingTests
    Inherits MainFormTest

    ''' <summary>
    ''' Opens the dialog, records what it shows, lets change it, and closes it with OK or Cancel.
    ''' </summary>
    Private Function Setting(ByVal change As Action(Of SettingDialog), ByVal button As DialogResult) As String
        ' Set inside the callback, which runs during the click, so it holds the shown values once
        ' RunClosingWindows returns.
        Dim shown As String = Nothing
        RunClosingWindows(Sub() Click(form.btnInputSetting), _
            Sub(window)
                Dim dialog As SettingDialog = DirectCast(window, SettingDialog)
                shown = dialog.SpeechTextFontSize & "/" & dialog.PredictionFontSize & "/" & dialog.UsePrediction
                change(dialog)
                ' Decides what the dialog returns, and RunClosingWindows then closes it.
                dialog.DialogResult = button
            End Sub)
        Return shown
    End Function

    ' OK applies the sizes and the prediction switch, Cancel leaves them alone.
    <Test()> _
    Public Sub OkAppliesTheSettingsAndCancelLeavesThemAlone()
        Dim change As Action(Of SettingDialog) = _
            Sub(dialog)
                dialog.SpeechTextFontSize = 28
                dialog.PredictionFontSize = 12
                dialog.UsePrediction = False
            End Sub
        ' The defaults are 20, 16 and True; after Cancel the next opening shows them unchanged.
        Assert.That(Setting(change, DialogResult.Cancel), [Is].EqualTo("20/16/True"))
        Assert.That(Setting(change, DialogResult.OK), [Is].EqualTo("20/16/True"))
        Assert.That(form.txtSpeechText.Font.Size, [Is].EqualTo(28))
        Assert.That(form.lsvPrediction.Font.Size, [Is].EqualTo(12))
        ' An empty change with Cancel just reads back what OK stored.
        Assert.That(Setting(Sub(dialog) Return, DialogResult.Cancel), [Is].EqualTo("28/12/False"))

        Click(form.btnHiraLineKa)
        ' With prediction off, typing lists nothing within two seconds, yet the prediction key
        ' still lists all four words for か.
        Assert.That(WaitFor(Function() form.lsvPrediction.Items.Count > 0), [Is].False)
        Click(form.btnPredictionConversion1)
        Assert.That(form.lsvPrediction.Items.Count, [Is].EqualTo(4))
    End Sub

    <Test()> _
    Public Sub TheInputMethodHidesAndShowsTheOnScreenKeyboard()
        ' Keyboard input hides the character-type tabs, and the soft keyboard shows them again.
        Setting(Sub(dialog) dialog.rbtnKeyboard.Checked = True, DialogResult.OK)
        Assert.That(form.tbcCharacterType.Visible, [Is].False)
        Setting(Sub(dialog) dialog.rbtnSoftKeyboard.Checked = True, DialogResult.OK)
        Assert.That(form.tbcCharacterType.Visible, [Is].True)
    End Sub

End Class
